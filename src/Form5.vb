''' <summary>
''' A help form that holds a media player. Closing it in any way, including through QButton1, shows
''' Form1 again, and QButton2 asks before opening the YouTube help channel with xdg-open.
''' </summary>
Public Class Form5

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        My.Forms.Form1.Show()
    End Sub

    Private Sub AxWindowsMediaPlayer1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxWindowsMediaPlayer1.Enter

    End Sub

    Private Sub QButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QButton1.Click
        ' Close raises FormClosing, which shows Form1 again, so this handler needs no Show call of
        ' its own.
        Me.Close()
    End Sub

    Private Sub Form_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        My.Forms.Form1.Show()
    End Sub

    Private Sub QButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QButton2.Click
        Dim result As System.Windows.Forms.DialogResult = MessageBox.Show("Would you like to visit our youtube channel for more help videos?", "Message", System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button1)

        ' Only Yes opens the channel; No just dismisses the prompt.
        If result = System.Windows.Forms.DialogResult.Yes Then
            'go to the youtube channel
            Process.Start("xdg-open", "https://www.youtube.com/user/sampleapps?feature=mhee")
        Else
        End If
    End Sub
End Class
