''' <summary>View Image (Form6) and the buttons of its launch bar.</summary>
Public Class Form6Tests

    ''' <summary>Shows the window with a capture in it and clicks the launch bar button with this title.</summary>
    Private Shared Function Launch(ByVal title As String) As OBVALIX.Form6
        Dim view = OBVALIX.My.Forms.Form6
        ' An empty picture gets a blank 40 x 30 bitmap, so the buttons that act on an image have
        ' one to work on.
        If view.Picture.Image Is Nothing Then view.Picture.Image = New Bitmap(40, 30)
        view.Show()
        ' Single fails the test when no button, or more than one, carries this title.
        view.QRibbonLaunchBarHost1.Controls.OfType(Of Button)().Single(Function(b) b.Text = title).PerformClick()
        Return view
    End Function

    <Fact>
    Sub SizeModes_StretchAspectRatioAndMaintainImageSize()
        UI.Run(Sub()
                   Assert.Equal(PictureBoxSizeMode.StretchImage, Launch("Stretch Image").Picture.SizeMode)
                   Assert.Equal(PictureBoxSizeMode.Zoom, Launch("Aspect Ratio").Picture.SizeMode)
                   Assert.Equal(PictureBoxSizeMode.Normal, Launch("Maintain Image Size").Picture.SizeMode)
               End Sub)
    End Sub

    <Fact>
    Sub CloseImage_EmptiesThePicture()
        UI.Run(Sub()
                   Assert.Null(Launch("Close Image").Picture.Image)
               End Sub)
    End Sub

    <Fact>
    Sub SetWindowSize_AsksWidthAndHeight_CancelOrAnEmptyBoxKeepsTheSize_ResetWindowSizeRestoresIt()
        UI.Run(Sub()
                   ' The size button reads Dialog1's default instance, so the fill sets its two
                   ' boxes before OK is pressed.
                   Dim sizes = OBVALIX.My.Forms.Dialog1
                   UI.Answer("OK", Sub()
                                       sizes.TextBox1.Text = "600"
                                       sizes.TextBox2.Text = "400"
                                   End Sub)
                   Dim view = Launch("Set Window Size")
                   ' OK with 600 and 400 resizes the view to exactly 600 x 400.
                   Assert.Equal(New Size(600, 400), view.Size)

                   ' Cancel must ignore the new width, and OK with an empty height box must keep
                   ' the size too.
                   UI.Answer("Cancel", Sub() sizes.TextBox1.Text = "300")
                   Launch("Set Window Size")
                   Assert.Equal(New Size(600, 400), view.Size)
                   UI.Answer("OK", Sub() sizes.TextBox2.Text = "")
                   Launch("Set Window Size")
                   Assert.Equal(New Size(600, 400), view.Size)

                   Launch("Reset Window Size")
                   ' Reset brings the window back to 829 x 562, whatever size was set before.
                   Assert.Equal(New Size(829, 562), view.Size)
               End Sub)
    End Sub

    <Fact>
    Sub Exit_ClosesTheWindowAndClearsTheSizeDialog_ViewImageOpensItAgain()
        UI.Run(Sub()
                   Dim view = Launch("Exit")
                   ' Exit disposes the view and sets both size boxes to "0".
                   Assert.True(view.IsDisposed)
                   Assert.Equal("0", OBVALIX.My.Forms.Dialog1.TextBox1.Text)
                   Assert.Equal("0", OBVALIX.My.Forms.Dialog1.TextBox2.Text)

                   Dim main = OBVALIX.My.Forms.Form1
                   main.Show()
                   ' The old Form6 is disposed, so My.Forms makes a new one for the view item to
                   ' show.
                   main.ViewToolStripMenuItem.PerformClick()
                   Assert.True(OBVALIX.My.Forms.Form6.Visible)
               End Sub)
    End Sub

End Class
