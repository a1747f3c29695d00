''' <summary>Settings (Form4): its toggles ask first, then change the shell and flip their caption.</summary>
Public Class Form4Tests

    Private Shared Function TaskBar() As Integer
        ' FindWindow returns 0 when no window has this class name.
        Return Shell.FindWindow("Shell_TrayWnd", Nothing)
    End Function

    Private Shared Function Clock() As Integer
        ' The clock is found by walking down from the taskbar to its notification area and from
        ' there to the clock window, each step by class name.
        Return Shell.FindWindowEx(Shell.FindWindowEx(TaskBar(), 0, "TrayNotifyWnd", Nothing), 0, "TrayClockWClass", Nothing)
    End Function

    ''' <summary>Clicks the button on the shown window, answering its question.</summary>
    Private Shared Sub Click(ByVal button As Button, ByVal answer As String)
        ' The button's window is shown first, as for a user, and the answer is queued before the
        ' click because the question is modal and blocks PerformClick.
        button.FindForm().Show()
        UI.Answer(answer)
        button.PerformClick()
    End Sub

    <Fact>
    Sub Settings_HidesTheMainWindowAndOpensForm4_ExitWindowBringsItBack()
        UI.Run(Sub()
                   Dim main = OBVALIX.My.Forms.Form1
                   main.Show()
                   main.SettingsToolStripMenuItem.PerformClick()
                   Dim settings = OBVALIX.My.Forms.Form4
                   Assert.False(main.Visible)
                   ' The settings window replaces the main window, which must be hidden while
                   ' Form4 is open.
                   Assert.True(settings.Visible)

                   ' QButton1 disposes Form4 and shows the main window again.
                   settings.QButton1.PerformClick()
                   Assert.True(settings.IsDisposed)
                   Assert.True(main.Visible)
               End Sub)
    End Sub

    <Fact>
    Sub Clock_YesHidesThenShowsIt_NoOrAnUnknownCaptionChangesNothing()
        UI.Run(Sub()
                   Dim button = OBVALIX.My.Forms.Form4.btnClock
                   ' Yes flips both the caption and the clock's state; No changes neither.
                   Click(button, "Yes")
                   Assert.Equal("Show Clock", button.Text)
                   ' ShowWindow reports whether the window was visible before the call, so Shown
                   ' tells the state the program left, and asking with the expected state does not
                   ' change it.
                   Assert.False(Shell.Shown(Clock(), False))

                   Click(button, "No")
                   Assert.Equal("Show Clock", button.Text)
                   Assert.False(Shell.Shown(Clock(), False))

                   Click(button, "Yes")
                   Assert.Equal("Hide Clock", button.Text)
                   Assert.True(Shell.Shown(Clock(), True))

                   ' A caption that is neither Hide Clock nor Show Clock must leave both caption
                   ' and clock alone, even after Yes.
                   button.Text = "Clock"
                   Click(button, "Yes")
                   Assert.Equal("Clock", button.Text)
                   Assert.True(Shell.Shown(Clock(), True))
               End Sub)
    End Sub

    <Fact>
    Sub TaskBarContents_YesShowsThenHidesThem()
        UI.Run(Sub()
                   Dim button = OBVALIX.My.Forms.Form4.btnContents
                   ' The taskbar's contents are its ReBarWindow32 child window; the first Yes must
                   ' show them and the second hide them again.
                   Dim contents = Shell.FindWindowEx(TaskBar(), 0, "ReBarWindow32", Nothing)
                   Click(button, "Yes")
                   Assert.Equal("Hide TaskBar Contents", button.Text)
                   Assert.True(Shell.Shown(contents, True))

                   Click(button, "Yes")
                   Assert.Equal("Show TaskBar Contents", button.Text)
                   Assert.False(Shell.Shown(contents, False))
               End Sub)
    End Sub

    <Fact>
    Sub AutoHideTaskBar_YesTurnsTheAutoHideStateOnThenOff()
        UI.Run(Sub()
                   Dim button = OBVALIX.My.Forms.Form4.btnAutoHide
                   Click(button, "Yes")
                   Assert.Equal("Auto Hide TaskBar Off", button.Text)
                   ' The shell's app-bar state must read 1 with auto hide on, and 0 once it is
                   ' turned off again.
                   Assert.Equal(1, Shell.AppBarState())

                   Click(button, "Yes")
                   Assert.Equal("Auto Hide TaskBar", button.Text)
                   Assert.Equal(0, Shell.AppBarState())
               End Sub)
    End Sub

    <Fact>
    Sub DesktopIcons_HideAsksFirst_ShowBringsThemBack()
        UI.Run(Sub()
                   Dim settings = OBVALIX.My.Forms.Form4
                   ' The desktop icons are checked through the top-level Progman window; No to the
                   ' hide question must keep them shown.
                   Dim icons = Shell.FindWindowEx(0, 0, "Progman", Nothing)
                   Click(settings.btnHideIcon, "No")
                   Assert.True(Shell.Shown(icons, True))

                   Click(settings.btnHideIcon, "Yes")
                   Assert.False(Shell.Shown(icons, False))

                   ' Showing the icons asks nothing, so no answer is queued before this click.
                   settings.btnShowIcon.PerformClick()
                   Assert.True(Shell.Shown(icons, True))
               End Sub)
    End Sub

End Class
