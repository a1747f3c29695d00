''' <summary>The help window (About > Help).</summary>
Public Class Form5Tests

    <Fact>
    Sub Help_OpensTheHelpWindow_AndItsExitBringsTheMainWindowBack()
        UI.Run(Sub()
                   Dim main = OBVALIX.My.Forms.Form1
                   main.Show()
                   main.HelpToolStripMenuItem.PerformClick()
                   Dim help = OBVALIX.My.Forms.Form5
                   Assert.True(help.Visible)
                   ' The media player control must be visible inside the help window.
                   Assert.True(help.AxWindowsMediaPlayer1.Visible)

                   ' The test hides the main window itself, so that the help window's QButton1 can
                   ' be seen to show it again.
                   main.Hide()
                   help.QButton1.PerformClick()
                   Assert.True(help.IsDisposed)
                   Assert.True(main.Visible)
               End Sub)
    End Sub

    <Fact>
    Sub GalvarenHelp_YesHandsTheChannelToTheOpener()
        UI.Run(Sub()
                   Dim opened = UI.FakeOpener()
                   OBVALIX.My.Forms.Form5.Show()
                   UI.Answer("Yes")
                   ' QButton2 asks first; Yes must hand exactly the channel's address to the
                   ' opener.
                   OBVALIX.My.Forms.Form5.QButton2.PerformClick()
                   Assert.True(UI.WaitFor(Function() File.Exists(opened)))
                   Assert.Equal({"https://www.youtube.com/user/sampleapps?feature=mhee"}, File.ReadAllLines(opened))
               End Sub)
    End Sub

End Class
