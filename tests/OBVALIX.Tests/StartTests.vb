''' <summary>
''' Runs the whole program through its application object while a timer polls the open forms, notes
''' the splash screen, and once a visible main window appears queues OK and clicks Exit. Run returns
''' only after the program ends; by then the splash bar must have reached its maximum and both forms
''' must be disposed.
''' </summary>
Public Class StartTests

    <Fact>
    Sub Start_ShowsTheSplashUntilItsBarIsFull_ThenTheMainWindow_AndExitEndsTheProgram()
        UI.Run(Sub()
                   Dim splash As OBVALIX.SplashScreen1 = Nothing
                   Dim main As OBVALIX.Form1 = Nothing
                   Dim poll As New Timer With {.Interval = 20}
                   AddHandler poll.Tick, Sub()
                                             Dim open = Application.OpenForms.Cast(Of Form)()
                                             If splash Is Nothing Then splash = open.OfType(Of OBVALIX.SplashScreen1)().FirstOrDefault()
                                             main = open.OfType(Of OBVALIX.Form1)().FirstOrDefault(Function(f) f.Visible)
                                             If main Is Nothing Then Return
                                             poll.Stop()
                                             UI.Answer("OK")
                                             main.ExitToolStripMenuItem.PerformClick()
                                         End Sub
                   poll.Start()

                   ' The timer was started before Run so that it ticks inside the program's own
                   ' message loop.
                   Call New OBVALIX.My.MyApplication().Run(New String() {})

                   Assert.NotNull(splash)
                   Assert.Equal(splash.ProgressBar1.Maximum, splash.ProgressBar1.Value)
                   Assert.True(splash.IsDisposed)
                   Assert.True(main.IsDisposed)
               End Sub)
    End Sub

End Class
