<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form6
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
        Me.QRibbonCaption1 = New Qios.DevSuite.Components.Ribbon.QRibbonCaption
        Me.QRibbonLaunchBarHost1 = New Qios.DevSuite.Components.Ribbon.QRibbonLaunchBarHost
        Me.QCompositeButton5 = New Qios.DevSuite.Components.QCompositeButton
        Me.QCompositeImage1 = New Qios.DevSuite.Components.QCompositeImage
        Me.QCompositeItemControl1 = New Qios.DevSuite.Components.QCompositeItemControl
        Me.QCompositeButton8 = New Qios.DevSuite.Components.QCompositeButton
        Me.QCompositeButton9 = New Qios.DevSuite.Components.QCompositeButton
        Me.QCompositeButton1 = New Qios.DevSuite.Components.QCompositeButton
        Me.QCompositeButton3 = New Qios.DevSuite.Components.QCompositeButton
        Me.QCompositeButton6 = New Qios.DevSuite.Components.QCompositeButton
        Me.QRibbonLaunchBar3 = New Qios.DevSuite.Components.Ribbon.QRibbonLaunchBar
        Me.QCompositeButton7 = New Qios.DevSuite.Components.QCompositeButton
        Me.QRibbonLaunchBar1 = New Qios.DevSuite.Components.Ribbon.QRibbonLaunchBar
        Me.Grayscale = New Qios.DevSuite.Components.QCompositeButton
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Picture = New System.Windows.Forms.PictureBox
        Me.QRibbonSeparator1 = New Qios.DevSuite.Components.Ribbon.QRibbonSeparator
        Me.QCompositeButton2 = New Qios.DevSuite.Components.QCompositeButton
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QRibbonLaunchBarHost1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'QRibbonCaption1
        '
        Me.QRibbonCaption1.LocalFont = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QRibbonCaption1.Location = New System.Drawing.Point(0, 0)
        Me.QRibbonCaption1.Name = "QRibbonCaption1"
        Me.QRibbonCaption1.Size = New System.Drawing.Size(813, 22)
        Me.QRibbonCaption1.TabIndex = 0
        Me.QRibbonCaption1.Text = "View Image"
        '
        'QRibbonLaunchBarHost1
        '
        Me.QRibbonLaunchBarHost1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.QRibbonLaunchBarHost1.Items.Add(Me.QCompositeButton5)
        Me.QRibbonLaunchBarHost1.Items.Add(Me.QCompositeImage1)
        Me.QRibbonLaunchBarHost1.Items.Add(Me.QCompositeItemControl1)
        Me.QRibbonLaunchBarHost1.Items.Add(Me.QCompositeButton8)
        Me.QRibbonLaunchBarHost1.Items.Add(Me.QCompositeButton9)
        Me.QRibbonLaunchBarHost1.Items.Add(Me.QCompositeButton1)
        Me.QRibbonLaunchBarHost1.Items.Add(Me.QCompositeButton3)
        Me.QRibbonLaunchBarHost1.Items.Add(Me.QCompositeButton6)
        Me.QRibbonLaunchBarHost1.Items.Add(Me.QRibbonSeparator1)
        Me.QRibbonLaunchBarHost1.Items.Add(Me.QCompositeButton2)
        Me.QRibbonLaunchBarHost1.LaunchBar = Me.QRibbonLaunchBar3
        Me.QRibbonLaunchBarHost1.Location = New System.Drawing.Point(0, 518)
        Me.QRibbonLaunchBarHost1.Name = "QRibbonLaunchBarHost1"
        Me.QRibbonLaunchBarHost1.Size = New System.Drawing.Size(813, 28)
        Me.QRibbonLaunchBarHost1.TabIndex = 8
        Me.QRibbonLaunchBarHost1.Text = "QRibbonLaunchBarHost1"
        '
        'QCompositeButton5
        '
        Me.QCompositeButton5.Title = "Close Image"
        '
        'QCompositeImage1
        '
        '
        'QCompositeItemControl1
        '
        '
        'QCompositeButton8
        '
        Me.QCompositeButton8.Title = "Stretch Image"
        '
        'QCompositeButton9
        '
        Me.QCompositeButton9.Title = "Aspect Ratio"
        '
        'QCompositeButton1
        '
        Me.QCompositeButton1.Title = "Maintain Image Size"
        '
        'QCompositeButton3
        '
        Me.QCompositeButton3.Title = "Set Window Size"
        '
        'QCompositeButton6
        '
        Me.QCompositeButton6.Title = "Reset Window Size"
        '
        'QRibbonLaunchBar3
        '
        '
        'QCompositeButton7
        '
        Me.QCompositeButton7.Title = "Set Image as Wallpaper"
        '
        'QRibbonLaunchBar1
        '
        '
        'Grayscale
        '
        Me.Grayscale.Title = "Grayscale"
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(52, -140)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(100, 50)
        Me.PictureBox2.TabIndex = 9
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        '
        'Picture
        '
        Me.Picture.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Picture.ImageLocation = ""
        Me.Picture.Location = New System.Drawing.Point(0, 28)
        Me.Picture.Name = "Picture"
        Me.Picture.Size = New System.Drawing.Size(813, 484)
        Me.Picture.TabIndex = 1
        Me.Picture.TabStop = False
        '
        'QRibbonSeparator1
        '
        '
        'QCompositeButton2
        '
        Me.QCompositeButton2.Title = "Exit"
        '
        'Form6
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = False
        Me.ClientSize = New System.Drawing.Size(813, 546)
        Me.ControlBox = False
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.QRibbonLaunchBarHost1)
        Me.Controls.Add(Me.Picture)
        Me.Controls.Add(Me.QRibbonCaption1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "Form6"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QRibbonLaunchBarHost1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents QRibbonCaption1 As Qios.DevSuite.Components.Ribbon.QRibbonCaption
    Public WithEvents Picture As System.Windows.Forms.PictureBox
    Friend WithEvents QRibbonLaunchBarHost1 As Qios.DevSuite.Components.Ribbon.QRibbonLaunchBarHost
    Friend WithEvents QCompositeButton5 As Qios.DevSuite.Components.QCompositeButton
    Friend WithEvents QCompositeImage1 As Qios.DevSuite.Components.QCompositeImage
    Friend WithEvents QCompositeItemControl1 As Qios.DevSuite.Components.QCompositeItemControl
    Friend WithEvents QCompositeButton7 As Qios.DevSuite.Components.QCompositeButton
    Friend WithEvents QCompositeButton8 As Qios.DevSuite.Components.QCompositeButton
    Friend WithEvents QCompositeButton9 As Qios.DevSuite.Components.QCompositeButton
    Friend WithEvents QRibbonLaunchBar3 As Qios.DevSuite.Components.Ribbon.QRibbonLaunchBar
    Friend WithEvents QCompositeButton1 As Qios.DevSuite.Components.QCompositeButton
    Friend WithEvents QRibbonLaunchBar1 As Qios.DevSuite.Components.Ribbon.QRibbonLaunchBar
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Grayscale As Qios.DevSuite.Components.QCompositeButton
    Friend WithEvents QCompositeButton3 As Qios.DevSuite.Components.QCompositeButton
    Friend WithEvents QCompositeButton6 As Qios.DevSuite.Components.QCompositeButton
    Friend WithEvents QRibbonSeparator1 As Qios.DevSuite.Components.Ribbon.QRibbonSeparator
    Friend WithEvents QCompositeButton2 As Qios.DevSuite.Components.QCompositeButton
End Class
