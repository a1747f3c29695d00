''' <summary>
''' Form6 shows an image in the PictureBox named Picture and lets ribbon buttons rotate it, clear
''' it, change its size mode, open Form4 and resize or close the window. The rotate handlers change
''' the Image object in place and then swap the box's width and height. The window size comes from
''' Dialog1's two text boxes or from the fixed 829 by 562 default, which the close handler also
''' restores along with the dialog boxes.
''' </summary>
Public Class Form6
    Private Sub QCompositeButton3_ItemActivated(ByVal sender As Object, ByVal e As Qios.DevSuite.Components.QCompositeEventArgs)

        ' The box's width and height are read before rotating and written back swapped, so a 300
        ' by 200 box becomes 200 by 300; this swap happens even for a 180-degree turn.
        Dim Image_Ydim As Integer = Picture.Width
        Dim Image_Xdim As Integer = Picture.Height
        ' RotateFlip changes the bitmap in place rather than assigning a new Image, so Refresh is
        ' needed to repaint; if Picture holds no image, this call throws a NullReferenceException.
        Picture.Image.RotateFlip(RotateFlipType.Rotate180FlipNone)

        Picture.Width = Image_Xdim
        Picture.Height = Image_Ydim
        Picture.Refresh()

    End Sub

    Private Sub QCompositeButton4_ItemActivated(ByVal sender As Object, ByVal e As Qios.DevSuite.Components.QCompositeEventArgs)

        Dim Image_Ydim As Integer = Picture.Width
        Dim Image_Xdim As Integer = Picture.Height
        ' A quarter turn makes the image's own width and height trade places, which the box swap
        ' below follows.
        Picture.Image.RotateFlip(RotateFlipType.Rotate90FlipNone)

        Picture.Width = Image_Xdim
        Picture.Height = Image_Ydim
        Picture.Refresh()

    End Sub

    Private Sub QCompositeButton5_ItemActivated(ByVal sender As Object, ByVal e As Qios.DevSuite.Components.QCompositeEventArgs) Handles QCompositeButton5.ItemActivated
        ' After this, both rotate handlers fail until a new image is loaded.
        Picture.Image = Nothing
    End Sub

    Private Sub QCompositeButton7_ItemActivated(ByVal sender As Object, ByVal e As Qios.DevSuite.Components.QCompositeEventArgs) Handles QCompositeButton7.ItemActivated
        Form4.Show()
    End Sub

    Private Sub QCompositeButton8_ItemActivated(ByVal sender As Object, ByVal e As Qios.DevSuite.Components.QCompositeEventArgs) Handles QCompositeButton8.ItemActivated
        ' StretchImage fills the box and may distort the aspect ratio, while Zoom below keeps it
        ' and Normal draws the image unscaled from the top-left corner.
        Picture.SizeMode = PictureBoxSizeMode.StretchImage
    End Sub

    Private Sub QCompositeButton9_ItemActivated(ByVal sender As Object, ByVal e As Qios.DevSuite.Components.QCompositeEventArgs) Handles QCompositeButton9.ItemActivated
        Picture.SizeMode = PictureBoxSizeMode.Zoom
    End Sub

    Private Sub QCompositeButton1_ItemActivated(ByVal sender As Object, ByVal e As Qios.DevSuite.Components.QCompositeEventArgs) Handles QCompositeButton1.ItemActivated
        Picture.SizeMode = PictureBoxSizeMode.Normal
    End Sub


    Private Sub MenuStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs)

    End Sub

    Private Sub QRibbonLaunchBarHost1_ItemActivated(ByVal sender As Object, ByVal e As Qios.DevSuite.Components.QCompositeEventArgs) Handles QRibbonLaunchBarHost1.ItemActivated

    End Sub

    Private Sub QCompositeButton2_ItemActivated(ByVal sender As Object, ByVal e As Qios.DevSuite.Components.QCompositeEventArgs)
        Me.Close()
    End Sub

    Private Sub Form6_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub QCompositeButton3_ItemActivated_1(ByVal sender As Object, ByVal e As Qios.DevSuite.Components.QCompositeEventArgs) Handles QCompositeButton3.ItemActivated
        ' ShowDialog blocks until the dialog closes, so the text boxes hold the user's entries;
        ' the window is resized only when OK closes it and both boxes hold whole numbers.
        Dim newHeight, newWidth As Integer
        If Dialog1.ShowDialog() = DialogResult.OK AndAlso Integer.TryParse(Dialog1.TextBox2.Text, newHeight) AndAlso Integer.TryParse(Dialog1.TextBox1.Text, newWidth) Then
            Me.Height = newHeight
            Me.Width = newWidth
        End If
    End Sub


    Private Sub QCompositeButton6_ItemActivated(ByVal sender As Object, ByVal e As Qios.DevSuite.Components.QCompositeEventArgs) Handles QCompositeButton6.ItemActivated
        ' 829 by 562 is the same size the close handler restores.
        Me.Width = 829
        Me.Height = 562
    End Sub

    Private Sub QCompositeButton2_ItemActivated_1(ByVal sender As Object, ByVal e As Qios.DevSuite.Components.QCompositeEventArgs) Handles QCompositeButton2.ItemActivated
        Me.Close()
        ' Integer 0 is converted to the text "0", so the dialog reopens with both boxes showing 0,
        ' and statements after Close still run.
        Dialog1.TextBox1.Text = 0
        Dialog1.TextBox2.Text = 0
        Me.Width = 829
        Me.Height = 562
    End Sub
End Class
