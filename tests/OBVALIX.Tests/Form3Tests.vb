''' <summary>Detect Screen Resolution (Form3), from the Extras menu and the tray menu.</summary>
Public Class Form3Tests

    <Fact>
    Sub DetectScreenResolution_AsksFirst_YesHidesTheMainWindowAndOpensForm3_ExitBringsItBack()
        UI.Run(Sub()
                   Dim main = OBVALIX.My.Forms.Form1
                   main.Show()
                   ' No to the question must leave both windows as they were; Yes hides the main
                   ' window and opens Form3.
                   UI.Answer("No")
                   main.ToolStripMenuItem1.PerformClick()
                   Assert.True(main.Visible)
                   Assert.False(OBVALIX.My.Forms.Form3.Visible)

                   UI.Answer("Yes")
                   main.ToolStripMenuItem1.PerformClick()
                   Dim resolution = OBVALIX.My.Forms.Form3
                   Assert.False(main.Visible)
                   Assert.True(resolution.Visible)

                   ' Form3's QButton1 disposes it and shows the main window again.
                   resolution.QButton1.PerformClick()
                   Assert.True(resolution.IsDisposed)
                   Assert.True(main.Visible)
               End Sub)
    End Sub

    <Fact>
    Sub TrayMenuDetectScreenResolution_OpensForm3()
        UI.Run(Sub()
                   ' The tray item works even though the main window was never shown.
                   OBVALIX.My.Forms.Form1.ToolStripMenuItem2.PerformClick()
                   Assert.True(OBVALIX.My.Forms.Form3.Visible)
               End Sub)
    End Sub

    <Fact>
    Sub GetScreenResolution_ShowsThePrimaryScreensSize()
        UI.Run(Sub()
                   Dim resolution = OBVALIX.My.Forms.Form3
                   resolution.Show()
                   ' The answer is queued before the click because the message box is modal and
                   ' PerformClick returns only once it is answered.
                   Dim shown = UI.Answer("OK")
                   resolution.btnGetRes.PerformClick()
                   Dim size = Screen.PrimaryScreen.Bounds.Size
                   Assert.Contains("Desktop Wizard", shown)
                   ' The message gives width and height on two lines, so a 1920 x 1080 screen
                   ' shows "Horizontal Resolution = 1920", a line break, then "Vertical Resolution
                   ' = 1080".
                   Assert.Contains("Horizontal Resolution = " & size.Width & Environment.NewLine & "Vertical Resolution = " & size.Height, shown)
               End Sub)
    End Sub

    <Fact>
    Sub ChangeScreenResolution_AppliesTheChosenSizeToTheDisplay()
        UI.Run(Sub()
                   Dim resolution = OBVALIX.My.Forms.Form3
                   resolution.Show()
                   For Each choice In {"1280 x 720", "800 x 600"}
                       ' Each item reads "width x height"; the mode read back through Shell must
                       ' match it, e.g. 800 x 600 gives width 800 and height 600, and two sizes in
                       ' turn show that each change is applied.
                       resolution.lstResolution.SelectedItem = choice
                       resolution.btnChangeRes.PerformClick()
                       Dim mode = Shell.DisplayMode()
                       Assert.Equal(choice, mode.Width & " x " & mode.Height)
                   Next
               End Sub)
    End Sub

End Class
