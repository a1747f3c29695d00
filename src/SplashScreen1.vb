''' <summary>
''' Splash screen driven by Timer1: loading starts it, each tick advances ProgressBar1 by 10, and at
''' full it stops the timer, shows Form1 and closes itself.
''' </summary>
Public NotInheritable Class SplashScreen1
    Private Sub SplashScreen1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '
        'Processbar ~ Timer
        Timer1.Start()

    End Sub

    ''' <summary>
    ''' Increment clamps at Maximum, so the equality test is reached even when Maximum isn't a
    ''' multiple of 10.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        'Trigger the PrgBar
        ProgressBar1.Increment(10)

        'Check if progressbar if complete

        If ProgressBar1.Value = ProgressBar1.Maximum Then

            Timer1.Stop()
            Form1.Show()
            Close()

        End If
    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
