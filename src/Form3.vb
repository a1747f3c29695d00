' Reports the primary screen's current resolution and lets the user pick a target resolution from
' a list, which is handed to a new clsDWRes when the change button is clicked. The list handler
' stores the chosen width and height in form fields, and the change button reads them. A selection
' should therefore come before the click, or both fields are still 0. Closing the form by any
' route shows Form1 again.
Imports System.Environment

Public Class Form3

    Dim DWChangeRes As clsDWRes
    Dim DWNewResHeight As Integer
    Dim DWNewResWidth As Integer


    Private Sub btnGetRes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetRes.Click
        Dim DWGetHorizRes As Short
        Dim DWGetVertRes As Short

        ' CShort throws OverflowException for values above 32767, so these conversions assume
        ' screen sizes within Short range.
        DWGetHorizRes = CShort(Screen.PrimaryScreen.Bounds.Width)
        DWGetVertRes = CShort(Screen.PrimaryScreen.Bounds.Height)

        ' NewLine comes from the System.Environment import and splits the two values onto separate
        ' lines.
        MessageBox.Show("Horizontal Resolution = " & DWGetHorizRes.ToString & NewLine & "Vertical Resolution = " & DWGetVertRes.ToString, "Desktop Wizard", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    Private Sub lstResolution_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstResolution.SelectedIndexChanged
        Dim SelectedIndex As Integer

        ' With no item selected the index is -1, so SelectedIndex keeps its default 0 and case 0
        ' applies, giving 640 x 480.
        If lstResolution.SelectedIndex > -1 Then
            SelectedIndex = lstResolution.SelectedIndex
        End If

        ' An index above 12 matches no case, leaving the previously stored width and height in
        ' place.
        Select Case SelectedIndex
            Case 0
                DWNewResWidth = 640
                DWNewResHeight = 480

            Case 1
                DWNewResWidth = 800
                DWNewResHeight = 600

            Case 2
                DWNewResWidth = 832
                DWNewResHeight = 624

            Case 3
                DWNewResWidth = 1024
                DWNewResHeight = 768

            Case 4
                DWNewResWidth = 1152
                DWNewResHeight = 864

            Case 5
                DWNewResWidth = 1280
                DWNewResHeight = 600

            Case 6
                DWNewResWidth = 1280
                DWNewResHeight = 720

            Case 7
                DWNewResWidth = 1280
                DWNewResHeight = 768

            Case 8
                DWNewResWidth = 1280
                DWNewResHeight = 800

            Case 9
                DWNewResWidth = 1280
                DWNewResHeight = 960

            Case 10
                DWNewResWidth = 1280
                DWNewResHeight = 1024

            Case 11
                DWNewResWidth = 1600
                DWNewResHeight = 900

            Case 12
                DWNewResWidth = 1920
                DWNewResHeight = 1080

        End Select

    End Sub

    Private Sub btnChangeRes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeRes.Click
        ' Built from whatever the last list selection stored, for example 1024 and 768 after
        ' picking index 3.
        DWChangeRes = New clsDWRes(DWNewResWidth, DWNewResHeight)
    End Sub

    Private Sub Form_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Me.Close in QButton1_Click also raises this event, so Form1 reappears on every close
        ' path.
        My.Forms.Form1.Show()
    End Sub

    Private Sub grpScreenRes_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grpScreenRes.Enter

    End Sub

    Private Sub QButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QButton1.Click
        Me.Close()
    End Sub
End Class
