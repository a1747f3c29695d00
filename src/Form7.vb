Public Class Form7

    Private Sub Form7_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Pixels painted in the form's back colour become see-through.
        TransparencyKey = BackColor 'I'm doing this if one day I need to remove the need to throw a 2nd border for the close button.

        TopMost = True
        MinimizeBox = False
        MaximizeBox = False
        ' Values above 1 are outside the 0 to 1 range that Opacity takes.
        Opacity = 75
        Text = "Snapshot View"
        ShowInTaskbar = False
    End Sub
End Class
