' Lets the user toggle parts of the Windows shell from a form: the taskbar clock, the taskbar's
' rebar contents, the desktop's Progman window and taskbar auto-hide. Each handler locates a shell
' window by class name with FindWindow and FindWindowEx, then calls ShowWindow with 0 to hide it
' or with 1 or 5 to show it. For the toggle buttons, the button's caption holds the toggle state:
' Select Case matches the current text and the branch rewrites it, so designer captions must match
' these strings exactly. Auto-hide goes through the nested TBAppBar, which reads the taskbar state
' once and writes it back through SHAppBarMessage.
Imports System.Configuration
Imports System.Runtime.InteropServices
Imports Microsoft.Win32

Public Class Form4

#Region "Declarations"
    ''' <summary>
    ''' Created with the form, so the taskbar state is read once at that moment; the auto-hide
    ''' button later writes through this same instance.
    ''' </summary>
    Private AB As New TBAppBar
    Private Declare Function SystemParametersInfo Lib "user32" _
  Alias "SystemParametersInfoA" (ByVal uAction As Integer, _
  ByVal uParam As Integer, ByVal lpvParam As String, _
  ByVal fuWinIni As Integer) As Integer
    Private Const SPI_SETDESKWALLPAPER = 20
    Private Const SPIF_UPDATEINIFILE = &H1
    Private Const WM_WININICHANGE = &H1A

    ' declare your API's
    Private Declare Function FindWindow Lib "user32.dll" Alias "FindWindowA" _
      (<MarshalAs(UnmanagedType.LPStr)> ByVal lpClassName As String, <MarshalAs(UnmanagedType.LPStr)> ByVal lpWindowName As String) As Integer
    ' declare your API's
    Private Declare Function FindWindowEx Lib "user32.dll" Alias "FindWindowExA" _
        (ByVal hWnd1 As Integer, ByVal hWnd2 As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal lpsz1 As String, _
        <MarshalAs(UnmanagedType.LPStr)> ByVal lpsz2 As String) As Integer
    Private Declare Function ShowWindow Lib "user32.dll" (ByVal hwnd As Integer, ByVal nCmdShow As Integer) As Integer
    Private Declare Function PostMessage Lib "user32.dll" Alias "PostMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    Private Declare Function EnableWindow Lib "user32.dll" (ByVal hwnd As Integer, ByVal fEnable As Integer) As Integer
    Private Declare Function SendMessageSTRING Lib "user32.dll" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As String) As Integer
    Declare Auto Function SendMessageTimeout Lib "User32" Alias "SendMessageTimeout" (ByVal hWnd As Integer, ByVal Msg As UInteger, ByVal wParam As Integer, ByVal lParam As Integer, ByVal fuFlags As UInteger, ByVal uTimeout As UInteger, ByRef lpdwResult As IntPtr) As Long

    Private Declare Function SendMessage Lib "user32.dll" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    Private Declare Function GetDesktopWindow Lib "user32" () As IntPtr
    Const WM_COMMAND = &H111
    Private Const WM_USER = &H400
    Private Const WM_SETTEXT = &HC
    Private Const WM_GETTEXT = &HD
    Const WM_SETTINGCHANGE As Int32 = &H1A
    Const HWND_BROADCAST As Long = &HFFFF&
    Const SMTO_ABORTIFHUNG As Int32 = &H2

#End Region

#Region "Taskbar Options"
    ''' <summary>
    ''' Broadcasts WM_SETTINGCHANGE to all top-level windows with wParam and lParam both 0;
    ''' SMTO_ABORTIFHUNG and the 2000 ms timeout keep a hung window from blocking the call
    ''' indefinitely. Neither the return value nor lpdwResult is examined.
    ''' </summary>
    Public Sub EnvRefresh()
        Dim lpdwResult As IntPtr
        SendMessageTimeout(HWND_BROADCAST, _
            WM_SETTINGCHANGE, _
            0, _
            0, _
            SMTO_ABORTIFHUNG, _
            2000, _
            lpdwResult)

    End Sub
    Private Sub btnClock_Click(sender As Object, e As System.EventArgs) Handles btnClock.Click
        ' Answering No leaves both the clock window and the button caption untouched.
        Dim result As DialogResult = MessageBox.Show("Are you sure you want to apply this setting to Windows?, This setting can be disabled when not needed by clicking the button again.", "Message", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)

        If result = Windows.Forms.DialogResult.Yes Then
            Dim hClockHwnd As Long


            ' The caption doubles as state: "Hide Clock" calls ShowWindow with 0 and flips the
            ' caption, "Show Clock" uses 1 and flips it back. Any other caption matches neither
            ' case and nothing happens.
            Select Case btnClock.Text
                Case "Hide Clock"
                    Dim hTaskBarHwnd As Long
                    Dim hTrayHwnd As Long
                    ' The clock is reached by walking down Shell_TrayWnd, then TrayNotifyWnd, then
                    ' TrayClockWClass; each step uses the previous handle as parent. The caption
                    ' changes whether or not a handle was found, since ShowWindow's result is not
                    ' checked.
                    hTaskBarHwnd = FindWindow("Shell_TrayWnd", vbNullString)
                    hTrayHwnd = FindWindowEx(hTaskBarHwnd, 0, "TrayNotifyWnd", vbNullString)
                    hClockHwnd = FindWindowEx(hTrayHwnd, 0, "TrayClockWClass", vbNullString)
                    ShowWindow(hClockHwnd, 0)  ' hide clock
                    btnClock.Text = "Show Clock"
                Case "Show Clock"
                    Dim hTaskBarHwnd As Long
                    Dim hTrayHwnd As Long
                    hTaskBarHwnd = FindWindow("Shell_TrayWnd", vbNullString)
                    hTrayHwnd = FindWindowEx(hTaskBarHwnd, 0, "TrayNotifyWnd", vbNullString)
                    hClockHwnd = FindWindowEx(hTrayHwnd, 0, "TrayClockWClass", vbNullString)
                    ShowWindow(hClockHwnd, 1)  ' show clock
                    btnClock.Text = "Hide Clock"
            End Select
        Else

        End If

    End Sub

    Private Sub btnContents_Click(sender As Object, e As System.EventArgs) Handles btnContents.Click
        Dim result As DialogResult = MessageBox.Show("Are you sure you want to apply this setting to Windows?, This setting can be disabled when not needed by clicking the button again.", "Message", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)

        If result = Windows.Forms.DialogResult.Yes Then


            ' Same caption-as-state toggle as the clock, applied to the ReBarWindow32 child found
            ' directly under Shell_TrayWnd.
            Select Case btnContents.Text
                Case "Show TaskBar Contents"
                    Dim hTaskBarHwnd As Long
                    Dim hWindow As Long
                    hTaskBarHwnd = FindWindow("Shell_TrayWnd", vbNullString)
                    hWindow = FindWindowEx(hTaskBarHwnd, 0, "ReBarWindow32", vbNullString)
                    ShowWindow(hWindow, 1)  ' show 
                    btnContents.Text = "Hide TaskBar Contents"
                Case "Hide TaskBar Contents"
                    Dim hTaskBarHwnd As Long
                    Dim hWindow As Long
                    hTaskBarHwnd = FindWindow("Shell_TrayWnd", vbNullString)
                    hWindow = FindWindowEx(hTaskBarHwnd, 0, "ReBarWindow32", vbNullString)
                    ShowWindow(hWindow, 0)  ' hide win
                    btnContents.Text = "Show TaskBar Contents"
            End Select
        Else

        End If
    End Sub

    Private Sub btnAutoHide_Click(sender As Object, e As System.EventArgs) Handles btnAutoHide.Click
        Dim result As DialogResult = MessageBox.Show("Are you sure you want to apply this setting to Windows?, This setting can be disabled when not needed by clicking the button again.", "Message", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)

        If result = Windows.Forms.DialogResult.Yes Then

            ' Assigning AB.AutoHide stores the flag and immediately sends ABM_SETSTATE. The
            ' always-on-top flag read when AB was created is sent along with it.
            Select Case btnAutoHide.Text
                Case "Auto Hide TaskBar"
                    btnAutoHide.Text = "Auto Hide TaskBar Off"
                    AB.AutoHide = True
                Case "Auto Hide TaskBar Off"
                    btnAutoHide.Text = "Auto Hide TaskBar"
                    AB.AutoHide = False
            End Select
        Else

        End If
    End Sub

    ''' <summary>
    ''' Runs for every close, whether from QButton1 or the window's close box, and each time shows
    ''' the Form1 default instance again.
    ''' </summary>
    Private Sub Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Form1.Show()
    End Sub

    Private Sub Form4_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Hides the first top-level window of class Progman; FindWindowEx with parent 0 searches the
    ''' desktop's children. There is no caption toggle here, and btnShowIcon reverses it.
    ''' </summary>
    Private Sub btnHideIcon_Click(sender As Object, e As System.EventArgs) Handles btnHideIcon.Click
        Dim result As DialogResult = MessageBox.Show("Are you sure you want to apply this setting to Windows?, This setting can be disabled when not needed by clicking the button again.", "Message", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)

        If result = Windows.Forms.DialogResult.Yes Then
            Dim hProgHwnd As Long
            ' get program manager
            hProgHwnd = FindWindowEx(0, 0, "Progman", vbNullString)
            ' hide desktop icons
            ShowWindow(hProgHwnd, 0)
        Else

        End If
    End Sub

    ''' <summary>
    ''' Restores the Progman window with 5. Unlike the hide button, it asks for no confirmation.
    ''' </summary>
    Private Sub btnShowIcon_Click(sender As Object, e As System.EventArgs) Handles btnShowIcon.Click
        Dim hProgHwnd As Long
        ' get program manager
        hProgHwnd = FindWindowEx(0, 0, "Progman", vbNullString)
        ' show desktop icons
        ShowWindow(hProgHwnd, 5)
    End Sub

    Private Sub QButton1_Click_1(sender As System.Object, e As System.EventArgs) Handles QButton1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Keeps a local copy of the taskbar's auto-hide and always-on-top flags. The getters return
    ''' that copy without querying the shell, so outside changes made after construction are not
    ''' seen. Each setter updates its copy and then sends both flags together.
    ''' </summary>
    Public Class TBAppBar
        Private Const ABM_GETSTATE As Integer = &H4
        Private Const ABM_GETTASKBARPOS As Integer = &H5
        Private Const ABM_SETSTATE As Integer = &HA
        Private Const ABS_AUTOHIDE As Integer = &H1
        Private Const ABS_ALWAYSONTOP As Integer = &H2
        ''' <summary>
        ''' This declaration and SetAppBarMessage alias the same SHAppBarMessage entry point; the
        ''' two names only separate reads from writes.
        ''' </summary>
        Private Declare Function GetAppBarMessage Lib "shell32" _
        Alias "SHAppBarMessage" (ByVal dwMessage As Integer,
        ByRef pData As APPBARDATA) As Integer
        Private Declare Function SetAppBarMessage Lib "shell32" _
        Alias "SHAppBarMessage" (ByVal dwMessage As Integer,
        ByRef pData As APPBARDATA) As Integer

        ' APPBARDATA to set and get properties.
        Private Structure APPBARDATA
            Public cbSize As Integer
            Public hwnd As Integer
            Public uCallbackMessage As Integer
            Public uEdge As Integer
            ''' <summary>
            ''' Occupies the four-Integer space of the native rectangle field; this class never
            ''' reads or sets it.
            ''' </summary>
            Public rc As Rectangle
            ''' <summary>
            ''' For ABM_SETSTATE this carries the ABS_ state bits built in SetState.
            ''' </summary>
            Public lParam As Integer ' message specific.
        End Structure
        ' Private vars to hold HIDE and ONTOP values.
        Private TBAppBarAutoHide As Boolean
        Private TBAppBarAlwaysOnTop As Boolean
        ' Set vars at startup.
        Public Sub New()
            ' Reads the state at creation, so both properties start from the taskbar's actual
            ' settings.
            GetState()
        End Sub
        ' EFFECTS: gets the state of the TaskBar and sets the Member 
        ' vars appropriately.
        Private Sub GetState()
            Dim appBD As New APPBARDATA()
            ' cbSize must carry the marshalled size of the structure before SHAppBarMessage is
            ' called, here and in SetState.
            appBD.cbSize = Marshal.SizeOf(appBD)
            ' The result is a bit mask: 3 (auto-hide plus always-on-top) falls into Case Else, and
            ' in Case ABS_AUTOHIDE TBAppBarAlwaysOnTop keeps its previous value.
            Select Case GetAppBarMessage(ABM_GETSTATE, appBD)
                ' 0 means the taskbar has neither auto-hide nor always-on-top set.
                Case 0
                    TBAppBarAutoHide = False
                    TBAppBarAlwaysOnTop = False
                Case ABS_ALWAYSONTOP
                    TBAppBarAutoHide = False
                    TBAppBarAlwaysOnTop = True
                Case ABS_AUTOHIDE
                    TBAppBarAutoHide = True
                Case Else
                    TBAppBarAutoHide = True
                    TBAppBarAlwaysOnTop = True
            End Select
        End Sub
        ' Effects: Sets the state for the Taskbar. This allows the TaskBar 
        ' Be set to AutoHide and/or Always On Top.
        Private Sub SetState()
            Dim appBD As New APPBARDATA()
            appBD.cbSize = Marshal.SizeOf(appBD)
            ' Builds the mask from the stored flags. For example, AutoHide True and AlwaysOnTop
            ' True give 1 Or 2 = 3, and both False leave lParam at 0.
            If AutoHide Then appBD.lParam = ABS_AUTOHIDE
            If AlwaysOnTop Then appBD.lParam = appBD.lParam Or ABS_ALWAYSONTOP
            SetAppBarMessage(ABM_SETSTATE, appBD)
        End Sub
        ' Property to let the Set the state of the TaskBar. Like StayOnTop property
        Public Property AutoHide() As Boolean
            Get
                Return (TBAppBarAutoHide)
            End Get
            Set(ByVal newValue As Boolean)
                ' The copy is updated first because SetState reads the properties. Assigning the
                ' same value again still sends ABM_SETSTATE.
                TBAppBarAutoHide = newValue
                Call SetState()
            End Set
        End Property
        Public Property AlwaysOnTop() As Boolean
            Get
                Return (TBAppBarAlwaysOnTop)
            End Get
            Set(ByVal newValue As Boolean)
                ' Changing AlwaysOnTop resends the current AutoHide value as well, because
                ' SetState always builds the mask from both flags.
                TBAppBarAlwaysOnTop = newValue
                Call SetState()
            End Set
        End Property
    End Class


#End Region
End Class
