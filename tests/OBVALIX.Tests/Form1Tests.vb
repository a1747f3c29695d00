''' <summary>The main window's jobs, through its own menu items, buttons and handlers.</summary>
Public Class Form1Tests

    ''' <summary>
    ''' Form1's default instance, owned by the thread that UI.Run starts; every access goes through
    ''' My.Forms, which makes a new form once the old one is disposed.
    ''' </summary>
    Private Shared ReadOnly Property Main As OBVALIX.Form1
        Get
            Return OBVALIX.My.Forms.Form1
        End Get
    End Property

    Private Shared Sub DoubleClickTrayIcon()
        ' The handler is private, so reflection calls it directly with the tray icon as sender and
        ' a left-button, two-click event, as a real double click would arrive.
        GetType(OBVALIX.Form1).GetMethod("NotifyIcon1_MouseDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic) _
            .Invoke(Main, {UI.TrayIcon(Main), New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)})
    End Sub

    ''' <summary>Captures the region under the frame, as choosing the menu item twice does.</summary>
    Private Shared Sub CaptureRegion()
        ' Showing the window first lets the menu items act as for a user; the first click opens
        ' the frame (Form7) and the second captures the area under it.
        Main.Show()
        Main.CaptureSelectedRegionToolStripMenuItem.PerformClick()
        Main.CaptureSelectedRegionToolStripMenuItem.PerformClick()
    End Sub

    ''' <summary>Answers the save dialog with this file name; then, if given, runs before its Save is clicked.</summary>
    Private Shared Sub SaveAs(ByVal path As String, Optional ByVal [then] As Action = Nothing)
        ' SaveAs only queues the answer, so it must be called before the click that opens the
        ' dialog; the file name goes into the dialog's only editable drop-down combo box.
        UI.Answer("Save", Sub(dialog)
                              UI.Controls(dialog).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                              ' [then] runs while the save dialog is still open, so an Answer
                              ' queued there starts polling only now and catches the box that
                              ' follows the save.
                              [then]?.Invoke()
                          End Sub)
    End Sub

    <Fact>
    Sub Hide_HidesTheWindowAndShowsTheTrayIcon()
        UI.Run(Sub()
                   Main.Show()
                   ' BtnHide hides the window rather than closing it, so the tray icon must then
                   ' be visible; WaitFor lets the message loop process the hide.
                   Main.BtnHide.PerformClick()
                   Assert.True(UI.WaitFor(Function() Not Main.Visible))
                   Assert.True(UI.TrayIcon(Main).Visible)
               End Sub)
    End Sub

    <Fact>
    Sub DoubleClickOnTheTrayIcon_CapturesTheScreenIntoBothPictures_AndBringsTheWindowBack()
        UI.Run(Sub()
                   Main.Show()
                   Main.HideToolStripMenuItem.PerformClick()
                   Assert.True(UI.WaitFor(Function() Not Main.Visible))

                   ' The window is hidden at this point, so only the tray double click can bring
                   ' it back.
                   DoubleClickTrayIcon()

                   ' The capture covers the whole primary screen, and the very same Image object
                   ' goes into Form6's picture, which Assert.Same checks by reference.
                   Assert.True(UI.WaitFor(Function() Main.Visible AndAlso Main.WindowState = FormWindowState.Normal))
                   Assert.Equal(Screen.PrimaryScreen.Bounds.Size, Main.PictureBox1.Image.Size)
                   Assert.Same(Main.PictureBox1.Image, OBVALIX.My.Forms.Form6.Picture.Image)
               End Sub)
    End Sub

    <Fact>
    Sub DetectScreenResolutionFromTheTray_ClosedAgain_OneDoubleClickBringsTheWindowBack()
        UI.Run(Sub()
                   Main.Show()
                   Main.HideToolStripMenuItem.PerformClick()
                   Assert.True(UI.WaitFor(Function() Not Main.Visible))
                   ' ToolStripMenuItem2 opens Form3 while the main window is still hidden, as the
                   ' tray menu does.
                   Main.ToolStripMenuItem2.PerformClick()
                   Dim resolution = OBVALIX.My.Forms.Form3
                   Assert.True(UI.WaitFor(Function() resolution.ContainsFocus))
                   ' Closing Form3 shows the main window again; after the one-second pause a
                   ' single tray double click must still bring the window back in normal state.
                   resolution.QButton1.PerformClick()
                   ' The message loop runs on while the window manager maps the main window again.
                   UI.WaitFor(Function() False, 1)

                   DoubleClickTrayIcon()

                   Assert.True(UI.WaitFor(Function() Main.Visible AndAlso Main.WindowState = FormWindowState.Normal))
                   Assert.Equal(Screen.PrimaryScreen.Bounds.Size, Main.PictureBox1.Image.Size)
               End Sub)
    End Sub

    <Fact>
    Sub CaptureSelectedRegion_ShowsTheFrame_ThenCapturesItsArea()
        UI.Run(Sub()
                   Main.Show()
                   Main.CaptureSelectedRegionToolStripMenuItem.PerformClick()
                   Dim frame = OBVALIX.My.Forms.Form7
                   Assert.True(frame.Visible)
                   ' The first click only shows the frame; no capture exists yet.
                   Assert.Null(Main.PictureBox1.Image)
                   ' The expected capture is read before the second click: the frame's size plus
                   ' 15 in width and 25 in height, so a 300 x 200 frame gives a 315 x 225 image.
                   Dim expected = New Size(frame.Width + 15, frame.Height + 25)

                   Main.CaptureSelectedRegionToolStripMenuItem.PerformClick()

                   Assert.Equal(expected, Main.PictureBox1.Image.Size)
                   Assert.Equal(expected, OBVALIX.My.Forms.Form6.Picture.Image.Size)
               End Sub)
    End Sub

    <Fact>
    Sub CaptureSelectedRegion_FrameClosedByTheUser_LeavesTheProgramRunning_AndTheItemOpensItAgain()
        UI.Run(Sub()
                   Main.Show()
                   Main.CaptureSelectedRegionToolStripMenuItem.PerformClick()
                   ' Closing the frame from code mirrors a click on its close box; the program
                   ' must keep running afterwards.
                   OBVALIX.My.Forms.Form7.Close()
                   ' The message loop runs on, as it does after a click on the frame's close box.
                   UI.WaitFor(Function() False, 1)
                   Assert.True(Main.Visible)

                   ' The closed frame is disposed, so My.Forms hands out a new Form7 that this
                   ' click must show.
                   Main.CaptureSelectedRegionToolStripMenuItem.PerformClick()
                   Assert.True(OBVALIX.My.Forms.Form7.Visible)
               End Sub)
    End Sub

    <Fact>
    Sub SaveItems_WriteTheirFormat_AndSaveImageWritesTheFormatOfTheNamesExtension()
        UI.Run(Sub()
                   CaptureRegion()
                   ' Each save item is paired with the bytes its format's files begin with.
                   Dim saves = {(Main.SaveFileAsJPEGToolStripMenuItem, New Byte() {&HFF, &HD8}),
                                (Main.SaveFileToolStripMenuItem, New Byte() {AscW("B"c), AscW("M"c)}),
                                (Main.SaveFileAsPNGToolStripMenuItem, New Byte() {&H89, AscW("P"c), AscW("N"c), AscW("G"c)}),
                                (Main.SaveFileAsGIFToolStripMenuItem, New Byte() {AscW("G"c), AscW("I"c), AscW("F"c)})}
                   For Each save In saves
                       ' GetTempFileName creates the file, so it is deleted; the bytes read
                       ' afterwards can then only come from the save.
                       Dim path = IO.Path.GetTempFileName()
                       File.Delete(path)
                       ' The read right after the click relies on the modal dialog and the save
                       ' having finished inside PerformClick.
                       SaveAs(path)
                       save.Item1.PerformClick()
                       Assert.Equal(save.Item2, File.ReadAllBytes(path).Take(save.Item2.Length))
                   Next

                   ' QButton1 saves by the name's extension: a .png name must give PNG bytes, and
                   ' the name without an extension below must give a bitmap.
                   Dim named = IO.Path.GetTempFileName() & ".png"
                   SaveAs(named)
                   Main.QButton1.PerformClick()
                   Assert.Equal(New Byte() {&H89, AscW("P"c), AscW("N"c), AscW("G"c)}, File.ReadAllBytes(named).Take(4))

                   Dim plain = IO.Path.GetTempFileName()
                   File.Delete(plain)
                   SaveAs(plain)
                   Main.QButton1.PerformClick()
                   Assert.Equal(New Byte() {AscW("B"c), AscW("M"c)}, File.ReadAllBytes(plain).Take(2))
               End Sub)
    End Sub

    <Fact>
    Sub CloseImage_EmptiesThePicture_AndSaveThenWritesNothingAndSaysSo()
        UI.Run(Sub()
                   CaptureRegion()
                   Main.CloseImageToolStripMenuItem.PerformClick()
                   Assert.Null(Main.PictureBox1.Image)

                   Dim path = IO.Path.GetTempFileName()
                   File.Delete(path)
                   Dim shown As List(Of String) = Nothing
                   ' The message box after the save dialog is answered from inside that dialog's
                   ' fill; shown collects the box's title and texts.
                   SaveAs(path, Sub() shown = UI.Answer("OK"))
                   Main.SaveFileAsPNGToolStripMenuItem.PerformClick()
                   ' With no picture, nothing may be written, yet some message must have been
                   ' shown.
                   Assert.False(File.Exists(path))
                   Assert.NotEmpty(shown)
               End Sub)
    End Sub

    <Fact>
    Sub CopyImageToClipboard_FromMenuAndPicture_CopiesAndSaysSo_AndWithoutPictureDoesNothing()
        UI.Run(Sub()
                   CaptureRegion()
                   ' Both the menu item and ToolStripMenuItem3 must copy the picture and confirm
                   ' with the same message.
                   For Each item In {Main.CopyImageToClipboardToolStripMenuItem, Main.ToolStripMenuItem3}
                       ' Clearing first ensures that the image found afterwards came from this
                       ' click.
                       Clipboard.Clear()
                       Dim shown = UI.Answer("OK")
                       item.PerformClick()
                       Assert.Contains("Your screenshot has been added to the clipboard", shown)
                       ' Mono's clipboard gives no image back to its own process, so only its presence is seen.
                       Assert.True(Clipboard.ContainsImage())
                   Next

                   ' No answer is queued for these clicks, so a message box shown here would block
                   ' until UI.Run's time limit; without a picture, both items must copy nothing.
                   Main.CloseImageToolStripMenuItem.PerformClick()
                   Clipboard.Clear()
                   Main.CopyImageToClipboardToolStripMenuItem.PerformClick()
                   Main.ToolStripMenuItem3.PerformClick()
                   Assert.False(Clipboard.ContainsImage())
               End Sub)
    End Sub

    <Fact>
    Sub ViewImage_ShowsTheCaptureInForm6()
        UI.Run(Sub()
                   CaptureRegion()
                   Main.ViewToolStripMenuItem.PerformClick()
                   Assert.True(OBVALIX.My.Forms.Form6.Visible)
                   Assert.Equal(Main.PictureBox1.Image.Size, OBVALIX.My.Forms.Form6.Picture.Image.Size)
               End Sub)
    End Sub

    <Fact>
    Sub AboutUs_YesHandsTheSiteToTheOpener_NoDoesNothing()
        UI.Run(Sub()
                   ' The opener on PATH records each address handed to it; the No click must
                   ' record nothing and the Yes click exactly one line.
                   Dim opened = UI.FakeOpener()
                   UI.Answer("No")
                   Main.AboutUsToolStripMenuItem.PerformClick()
                   UI.Answer("Yes")
                   Main.AboutUsToolStripMenuItem.PerformClick()
                   ' The opener runs as a separate process, hence the wait for its file.
                   Assert.True(UI.WaitFor(Function() File.Exists(opened)))
                   Assert.Equal({"http://www.evorapps.example"}, File.ReadAllLines(opened))
               End Sub)
    End Sub

    <Fact>
    Sub Exit_AsksFirst_CancelKeepsTheWindow_OkClosesIt()
        UI.Run(Sub()
                   ' The instance is kept in a local because Main would hand back a new form once
                   ' this one is disposed, and IsDisposed must be checked on this one.
                   Dim form = Main
                   form.Show()
                   Dim shown = UI.Answer("Cancel")
                   ' The two exit items are tried in turn: Cancel to the question must leave the
                   ' form alive, OK must close and dispose it.
                   form.ExitToolStripMenuItem1.PerformClick()
                   Assert.Contains("Confirm close?", shown)
                   Assert.False(form.IsDisposed)

                   UI.Answer("OK")
                   form.ExitToolStripMenuItem.PerformClick()
                   Assert.True(UI.WaitFor(Function() form.IsDisposed))
               End Sub)
    End Sub

End Class
