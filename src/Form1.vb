''' <summary>
''' Form1 is the main window of a screen-capture program. It keeps the latest capture in PictureBox1
''' and mirrors it into Form6's Picture, saves it in a chosen image format, copies it to the
''' clipboard, and opens the program's other forms. A full-screen capture starts from a double-click
''' on the tray icon. Minimizing goes through the Resize handler, which hides the window and shows
''' that tray icon. Region capture is two steps: the first call shows Form7, and a later call copies
''' the screen area that Form7 covers. Every Close, including both Exit items, first passes the
''' confirmation in FormClosing.
''' </summary>
Public Class Form1
    Private Sub DetectScreenResolutionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        Form3.Show()
    End Sub

    Private Sub SaveFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveFileToolStripMenuItem.Click
        Dim sfd As New SaveFileDialog()
        ' If nothing has been captured, Image.Save throws and no file is written; the message
        ' tells the user.
        Try
            sfd.Title = "Save File"
            sfd.FileName = "*.bmp"
            sfd.Filter = "Bitmap |*.bmp"
            If sfd.ShowDialog() = DialogResult.OK Then
                ' The encoding is fixed by the menu item, not by the extension typed, so a name
                ' like shot.png here still receives bitmap data.
                PictureBox1.Image.Save(sfd.FileName, Imaging.ImageFormat.Bmp)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub SaveFileAsJPEGToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveFileAsJPEGToolStripMenuItem.Click
        Dim fm As New SaveFileDialog()
        ' As in the bitmap item, a missing capture or a failed write lands in the catch as a
        ' message box rather than an unhandled exception.
        Try
            fm.Title = "Save File"
            fm.FileName = "*.jpg"
            fm.Filter = "JPEG |*.jpg"
            If fm.ShowDialog() = DialogResult.OK Then
                PictureBox1.Image.Save(fm.FileName, Imaging.ImageFormat.Jpeg)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub SaveFileAsPNGToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveFileAsPNGToolStripMenuItem.Click
        Dim sd As New SaveFileDialog()
        Try
            sd.Title = "Save File"
            sd.FileName = ".png"
            sd.Filter = "Portable Network Graphics |*.png"
            If sd.ShowDialog() = DialogResult.OK Then
                ' This has the same pattern with PNG encoding; only the format passed to Save
                ' differs between these four menu items.
                PictureBox1.Image.Save(sd.FileName, Imaging.ImageFormat.Png)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub SaveFileAsGIFToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveFileAsGIFToolStripMenuItem.Click
        Dim sg As New SaveFileDialog()
        Try
            sg.Title = "Save File"
            sg.FileName = ".gif"
            sg.Filter = "Graphics Interchange Format |*.gif"
            If sg.ShowDialog() = DialogResult.OK Then
                PictureBox1.Image.Save(sg.FileName, Imaging.ImageFormat.Gif)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs)
        ' This only minimizes; the Resize handler then hides the form and shows the tray icon.
        WindowState = FormWindowState.Minimized
    End Sub

    Private Sub Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Cancel sets e.Cancel and keeps the window open, while OK lets the close go ahead; this
        ' applies to the Exit items and to the window's own close box alike.
        e.Cancel = (MessageBox.Show("Confirm close?", "Closing Window", _
                                    MessageBoxButtons.OKCancel, _
                                    MessageBoxIcon.Question) = _
                              Windows.Forms.DialogResult.Cancel)

    End Sub


    Private Sub ExitToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem1.Click
        ' Close raises FormClosing, so the user is asked to confirm first.
        Me.Close()

    End Sub

    Private Sub Form1_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        Try
            If Me.WindowState = FormWindowState.Minimized Then
                ' Shown again by another window of the program that has the focus as it closes (Form3's
                ' Exit, say) while in the tray: Mono raises this inside Show, before the window manager
                ' maps the window, and hiding it here would leave an empty frame on screen. The Resize
                ' that follows the mapping hides it.
                If Me.Visible AndAlso Application.OpenForms.Cast(Of Form)().Any(Function(f) f IsNot Me AndAlso f.ContainsFocus) Then Exit Sub
                ' While hidden, the tray icon is the way back: double-clicking it shows the form
                ' and takes a new capture.
                Me.Visible = False
                NotifyIcon1.Visible = True
            ElseIf NotifyIcon1.Visible And Not Me.Visible Then
                ' Restored from the tray while still hidden (Mono maps it without showing it).
                Me.Visible = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub NotifyIcon1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        Try
            Dim bmp As Bitmap
            Dim startTime As Date

            ' Setting the state to minimized runs the Resize handler, which can hide the window
            ' again so that it is not among the copied pixels.
            Me.Visible = True
            WindowState = FormWindowState.Minimized

            ' The loop pumps the message queue until five seconds have passed, so the program
            ' keeps repainting and reacting while it waits; the screen is copied only after that.
            startTime = Now.AddSeconds(5)

            Do
                System.Windows.Forms.Application.DoEvents()
            Loop While Date.Compare(Date.Now, startTime) < 0

            ' Only the primary screen is copied. For example, a 1920x1080 primary at (0,0) yields
            ' a 1920x1080 bitmap filled from source (0,0) to destination (0,0).
            Dim bounds As Rectangle = Screen.PrimaryScreen.Bounds
            bmp = New Bitmap(bounds.Width, bounds.Height, System.Drawing.Imaging.PixelFormat.Format32bppArgb)
            Dim graphic As Graphics = Graphics.FromImage(bmp)
            graphic.CopyFromScreen(bounds.X, bounds.Y, 0, 0, bounds.Size, CopyPixelOperation.SourceCopy)
            ' The Graphics is released, but the bitmap is kept because both picture boxes show it.
            graphic.Dispose()
            PictureBox1.Image = bmp
            ' Both boxes hold a reference to the same Bitmap object, so a change to one image is
            ' seen in the other.
            Form6.Picture.Image = bmp

            ' Restoring the state raises Resize again, and its second branch makes the form
            ' visible if it is still hidden.
            WindowState = FormWindowState.Normal

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub HideToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HideToolStripMenuItem.Click
        WindowState = FormWindowState.Minimized
    End Sub


    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click

    End Sub

    Private Sub ToolStripMenuItem1_Click_1(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click

        Dim result As DialogResult = MessageBox.Show("Can cause damage to your system, use at your own risk, would you like to continue", "Message", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)

        If result = Windows.Forms.DialogResult.Yes Then
            ' Form1 is hidden, not closed, so the application keeps running while Form3 is open.
            Me.Hide()
            Form3.Show()
        Else


        End If

    End Sub

    Private Sub SettingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SettingsToolStripMenuItem.Click
        ' The form is hidden the same way while Form4 is shown.
        Me.Hide()
        Form4.Show()

    End Sub

    Private Sub ExtrasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExtrasToolStripMenuItem.Click

    End Sub

    Private Sub AboutUsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutUsToolStripMenuItem.Click

        Dim result As DialogResult = MessageBox.Show("Made by GALVAREN Apps, Would you like to visit our website?", "Message", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)

        If result = Windows.Forms.DialogResult.Yes Then
            ' xdg-open passes the address to the desktop's default handler, so this needs that
            ' command on the path; if the start fails, there is no catch here.
            Process.Start("xdg-open", "http://www.evorapps.example")
        Else


        End If
    End Sub

    Private Sub HelpToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HelpToolStripMenuItem.Click
        Form5.Show()
    End Sub

    Private Sub MenuStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs)

    End Sub


    Private Sub BtnHide_Click(sender As Object, e As EventArgs) Handles BtnHide.Click
        WindowState = FormWindowState.Minimized
    End Sub

    Private Sub QButton1_Click(sender As Object, e As EventArgs) Handles QButton1.Click
        Dim sfd As New SaveFileDialog()
        Try
            sfd.Title = "Save Captured Image"
            sfd.FileName = "Screenshot Image 1"
            ' The filter chosen in the dialog does not set the format; only the extension of the
            ' final name does.
            sfd.Filter = "Select A file Type|*.*|Joint Photographic Experts Group [JPEG]|*.jpg|Bitmap [BMP|*.bmp|Tagged Image File Format [TIFF]|*.tiff|Portable Network Graphics [PNG]|*.png"
            If sfd.ShowDialog() = DialogResult.OK Then
                ' The extension of the chosen name decides the encoding; a name without one of
                ' these is saved as a bitmap.
                Dim format As Imaging.ImageFormat = Imaging.ImageFormat.Bmp
                ' ToLower lets mixed-case names match. For example, "Shot.PNG" gives ".png", which
                ' selects PNG encoding.
                Select Case IO.Path.GetExtension(sfd.FileName).ToLower()
                    Case ".jpg", ".jpeg" : format = Imaging.ImageFormat.Jpeg
                    Case ".tiff", ".tif" : format = Imaging.ImageFormat.Tiff
                    Case ".png" : format = Imaging.ImageFormat.Png
                End Select
                PictureBox1.Image.Save(sfd.FileName, format)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CopyImageToClipboardToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopyImageToClipboardToolStripMenuItem.Click
        ' Without a capture, this returns silently: no clipboard change and no message.
        If PictureBox1.Image Is Nothing Then
            Exit Sub
        End If
        My.Computer.Clipboard.SetImage(PictureBox1.Image)
        MsgBox("Your screenshot has been added to the clipboard", MsgBoxStyle.Information, "CAPTURE")
    End Sub

    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click
        If PictureBox1.Image Is Nothing Then
            Exit Sub
        Else
            My.Computer.Clipboard.SetImage(PictureBox1.Image)
            MsgBox("Your screenshot has been added to the clipboard", MsgBoxStyle.Information, "CAPTURE")
        End If
    End Sub

    Private Sub CloseImageToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CloseImageToolStripMenuItem.Click
        ' Only PictureBox1 is cleared; Form6's Picture keeps its image. Saving after this fails
        ' into the catch handlers.
        PictureBox1.Image = Nothing
    End Sub

    Private Sub ViewToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ViewToolStripMenuItem.Click
        Form6.Show()
    End Sub

    Private Sub CaptureSelectedRegionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CaptureSelectedRegionToolStripMenuItem.Click
        ' The first use shows Form7 so the user can place it. A later use, while Form7 is visible,
        ' captures the screen under it.
        If Form7.Visible = False Then
            Form7.Show()
        Else
            PictureBox1.Image = getSnapshot(Form7)
            ' getSnapshot runs twice, so each box gets its own bitmap, taken by a separate screen
            ' copy.
            Form6.Picture.Image = getSnapshot(Form7)
        End If

    End Sub
    ''' <summary>
    ''' The border is removed, then screen pixels are copied starting at the form's Location with
    ''' the size widened by 15 and heightened by 25, and the border is set back to Sizable. For
    ''' example, a 400x300 form at (100,200) gives a 415x325 bitmap copied from screen point
    ''' (100,200).
    ''' </summary>
    Private Function getSnapshot(ByVal snapshotForm As Form) As Bitmap
        Dim bmpProgram As Bitmap, gProgram As Graphics
        Form7.FormBorderStyle = Windows.Forms.FormBorderStyle.None

        bmpProgram = New Bitmap(snapshotForm.Width + 15, snapshotForm.Height + 25, System.Drawing.Imaging.PixelFormat.Format32bppArgb)
        gProgram = Graphics.FromImage(bmpProgram)
        ' CopyFromScreen reads what is currently drawn on screen at that rectangle, so anything
        ' lying over the form at that moment ends up in the bitmap.
        gProgram.CopyFromScreen(snapshotForm.Location, New Point(0, 0), bmpProgram.Size)
        gProgram.Dispose()
        snapshotForm.FormBorderStyle = FormBorderStyle.Sizable
        Return bmpProgram
    End Function

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub SaveFileDialog1_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        SaveFileDialog1.InitialDirectory = "C:\Program Files\GALVAREN CAPTURE\Saved Screenshots"
    End Sub
    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs)
        If Form7.Visible = False Then
            Form7.Show()
        Else
            ' This uses the same two-step region capture as the menu item above.
            PictureBox1.Image = getSnapshot(Form7)
            Form6.Picture.Image = getSnapshot(Form7)
        End If
    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click

    End Sub
End Class
