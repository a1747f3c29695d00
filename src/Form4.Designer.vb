<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form4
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form4))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btnShowIcon = New System.Windows.Forms.Button()
        Me.btnHideIcon = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnAutoHide = New System.Windows.Forms.Button()
        Me.btnContents = New System.Windows.Forms.Button()
        Me.btnClock = New System.Windows.Forms.Button()
        Me.QRibbonCaption1 = New Qios.DevSuite.Components.Ribbon.QRibbonCaption()
        Me.QButton1 = New Qios.DevSuite.Components.QButton()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(185, 309)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.QButton1)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(177, 283)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Settings"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.btnShowIcon)
        Me.GroupBox3.Controls.Add(Me.btnHideIcon)
        Me.GroupBox3.Location = New System.Drawing.Point(4, 128)
        Me.GroupBox3.MaximumSize = New System.Drawing.Size(169, 83)
        Me.GroupBox3.MinimumSize = New System.Drawing.Size(169, 83)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(169, 83)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Desktop Options"
        '
        'btnShowIcon
        '
        Me.btnShowIcon.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnShowIcon.Location = New System.Drawing.Point(6, 48)
        Me.btnShowIcon.Name = "btnShowIcon"
        Me.btnShowIcon.Size = New System.Drawing.Size(156, 23)
        Me.btnShowIcon.TabIndex = 12
        Me.btnShowIcon.Text = "Show Desktop Icons"
        Me.btnShowIcon.UseVisualStyleBackColor = True
        '
        'btnHideIcon
        '
        Me.btnHideIcon.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnHideIcon.Location = New System.Drawing.Point(6, 19)
        Me.btnHideIcon.Name = "btnHideIcon"
        Me.btnHideIcon.Size = New System.Drawing.Size(156, 23)
        Me.btnHideIcon.TabIndex = 12
        Me.btnHideIcon.Text = "Hide Desktop Icons"
        Me.btnHideIcon.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.btnAutoHide)
        Me.GroupBox1.Controls.Add(Me.btnContents)
        Me.GroupBox1.Controls.Add(Me.btnClock)
        Me.GroupBox1.Location = New System.Drawing.Point(5, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(170, 116)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Taskbar Options"
        '
        'btnAutoHide
        '
        Me.btnAutoHide.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAutoHide.Location = New System.Drawing.Point(6, 82)
        Me.btnAutoHide.Name = "btnAutoHide"
        Me.btnAutoHide.Size = New System.Drawing.Size(157, 23)
        Me.btnAutoHide.TabIndex = 3
        Me.btnAutoHide.Text = "Auto Hide TaskBar"
        Me.btnAutoHide.UseVisualStyleBackColor = True
        '
        'btnContents
        '
        Me.btnContents.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnContents.Location = New System.Drawing.Point(6, 50)
        Me.btnContents.Name = "btnContents"
        Me.btnContents.Size = New System.Drawing.Size(157, 23)
        Me.btnContents.TabIndex = 1
        Me.btnContents.Text = "Show TaskBar Contents"
        Me.btnContents.UseVisualStyleBackColor = True
        '
        'btnClock
        '
        Me.btnClock.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClock.Location = New System.Drawing.Point(6, 19)
        Me.btnClock.Name = "btnClock"
        Me.btnClock.Size = New System.Drawing.Size(157, 23)
        Me.btnClock.TabIndex = 0
        Me.btnClock.Text = "Hide Clock"
        Me.btnClock.UseVisualStyleBackColor = True
        '
        'QRibbonCaption1
        '
        Me.QRibbonCaption1.Location = New System.Drawing.Point(0, 0)
        Me.QRibbonCaption1.Name = "QRibbonCaption1"
        Me.QRibbonCaption1.Size = New System.Drawing.Size(185, 22)
        Me.QRibbonCaption1.TabIndex = 1
        Me.QRibbonCaption1.Text = "Settings"
        '
        'QButton1
        '
        Me.QButton1.Image = Nothing
        Me.QButton1.Location = New System.Drawing.Point(5, 254)
        Me.QButton1.Name = "QButton1"
        Me.QButton1.Size = New System.Drawing.Size(168, 23)
        Me.QButton1.TabIndex = 3
        Me.QButton1.Text = "Exit Window"
        '
        'Form4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(185, 309)
        Me.ControlBox = False
        Me.Controls.Add(Me.QRibbonCaption1)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(187, 311)
        Me.MinimumSize = New System.Drawing.Size(187, 311)
        Me.Name = "Form4"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnClock As System.Windows.Forms.Button
    Friend WithEvents btnContents As System.Windows.Forms.Button
    Friend WithEvents btnAutoHide As System.Windows.Forms.Button
    Friend WithEvents QRibbonCaption1 As Qios.DevSuite.Components.Ribbon.QRibbonCaption
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btnHideIcon As System.Windows.Forms.Button
    Friend WithEvents btnShowIcon As System.Windows.Forms.Button
    Friend WithEvents QButton1 As Qios.DevSuite.Components.QButton
End Class
