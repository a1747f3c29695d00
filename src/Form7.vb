Public Class Form7

    Private Sub Form7_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Pixels painted in the form's back colour become see-through.
        TransparencyKey = BackColor 'I'm doing this if one day I need to remove the need to throw a 2nd border for the close button.

        TopMost = True
        MinimizeBox = False
        MaximizeBox = False
        Opacity = 0.75
        Text = "Snapshot View"
        ShowInTaskbar = False
    End Sub
End Class
