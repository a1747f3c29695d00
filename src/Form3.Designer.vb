<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form3))
        Me.grpScreenRes = New System.Windows.Forms.GroupBox()
        Me.lstResolution = New System.Windows.Forms.ListBox()
        Me.btnChangeRes = New System.Windows.Forms.Button()
        Me.btnGetRes = New System.Windows.Forms.Button()
        Me.QRibbonCaption1 = New Qios.DevSuite.Components.Ribbon.QRibbonCaption()
        Me.QButton1 = New Qios.DevSuite.Components.QButton()
        Me.grpScreenRes.SuspendLayout()
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpScreenRes
        '
        Me.grpScreenRes.Controls.Add(Me.lstResolution)
        Me.grpScreenRes.Controls.Add(Me.btnChangeRes)
        Me.grpScreenRes.Controls.Add(Me.btnGetRes)
        Me.grpScreenRes.Location = New System.Drawing.Point(0, 34)
        Me.grpScreenRes.Name = "grpScreenRes"
        Me.grpScreenRes.Size = New System.Drawing.Size(310, 251)
        Me.grpScreenRes.TabIndex = 1
        Me.grpScreenRes.TabStop = False
        Me.grpScreenRes.Text = "Display Resolution Settings"
        '
        'lstResolution
        '
        Me.lstResolution.FormattingEnabled = True
        Me.lstResolution.Items.AddRange(New Object() {"640 x 480", "800 x 600", "832 x 624", "1024 x 768", "1152 x 864", "1280 x 600", "1280 x 720", "1280 x 768", "1280 x 800", "1280 x 960", "1280 x 1024", "1600 x 900", "1920 x 1080"})
        Me.lstResolution.Location = New System.Drawing.Point(6, 45)
        Me.lstResolution.MultiColumn = True
        Me.lstResolution.Name = "lstResolution"
        Me.lstResolution.Size = New System.Drawing.Size(292, 199)
        Me.lstResolution.TabIndex = 2
        '
        'btnChangeRes
        '
        Me.btnChangeRes.Location = New System.Drawing.Point(143, 16)
        Me.btnChangeRes.Name = "btnChangeRes"
        Me.btnChangeRes.Size = New System.Drawing.Size(155, 23)
        Me.btnChangeRes.TabIndex = 1
        Me.btnChangeRes.Text = "Change Screen Resolution"
        Me.btnChangeRes.UseVisualStyleBackColor = True
        '
        'btnGetRes
        '
        Me.btnGetRes.Location = New System.Drawing.Point(3, 16)
        Me.btnGetRes.Name = "btnGetRes"
        Me.btnGetRes.Size = New System.Drawing.Size(134, 23)
        Me.btnGetRes.TabIndex = 0
        Me.btnGetRes.Text = "Get Screen Resolution"
        Me.btnGetRes.UseVisualStyleBackColor = True
        '
        'QRibbonCaption1
        '
        Me.QRibbonCaption1.Location = New System.Drawing.Point(0, 0)
        Me.QRibbonCaption1.Name = "QRibbonCaption1"
        Me.QRibbonCaption1.Size = New System.Drawing.Size(310, 22)
        Me.QRibbonCaption1.TabIndex = 2
        Me.QRibbonCaption1.Text = "Detect Display Resolution"
        '
        'QButton1
        '
        Me.QButton1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.QButton1.Image = Nothing
        Me.QButton1.Location = New System.Drawing.Point(0, 290)
        Me.QButton1.Name = "QButton1"
        Me.QButton1.Size = New System.Drawing.Size(310, 23)
        Me.QButton1.TabIndex = 3
        Me.QButton1.Text = "Exit"
        '
        'Form3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(310, 313)
        Me.ControlBox = False
        Me.Controls.Add(Me.QButton1)
        Me.Controls.Add(Me.QRibbonCaption1)
        Me.Controls.Add(Me.grpScreenRes)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(326, 329)
        Me.MinimumSize = New System.Drawing.Size(326, 329)
        Me.Name = "Form3"
        Me.grpScreenRes.ResumeLayout(False)
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpScreenRes As System.Windows.Forms.GroupBox
    Friend WithEvents lstResolution As System.Windows.Forms.ListBox
    Friend WithEvents btnChangeRes As System.Windows.Forms.Button
    Friend WithEvents btnGetRes As System.Windows.Forms.Button
    Friend WithEvents QRibbonCaption1 As Qios.DevSuite.Components.Ribbon.QRibbonCaption
    Friend WithEvents QButton1 As Qios.DevSuite.Components.QButton
End Class
