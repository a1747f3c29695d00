''' <summary>
''' The Windows shell and display calls that the program makes, declared again so that a test can
''' read what the program changed (the stand-in in stubs/native keeps it).
''' </summary>
Friend Module Shell

    Declare Function FindWindow Lib "user32.dll" Alias "FindWindowA" (<Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpClassName As String, <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpWindowName As String) As Integer
    Declare Function FindWindowEx Lib "user32.dll" Alias "FindWindowExA" (ByVal hWnd1 As Integer, ByVal hWnd2 As Integer, <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpsz1 As String, <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpsz2 As String) As Integer
    Declare Function ShowWindow Lib "user32.dll" (ByVal hwnd As Integer, ByVal nCmdShow As Integer) As Integer
    Declare Function SHAppBarMessage Lib "shell32" (ByVal dwMessage As Integer, ByVal pData As IntPtr) As Integer
    Declare Function EnumDisplaySettings Lib "user32" Alias "EnumDisplaySettingsA" (<Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpszDeviceName As String, ByVal iModeNum As Integer, ByVal lpDevMode As Byte()) As Integer

    ''' <summary>Whether the window is shown; asking with the state expected leaves it as it is.</summary>
    Function Shown(ByVal handle As Integer, ByVal expected As Boolean) As Boolean
        Return ShowWindow(handle, If(expected, 1, 0)) <> 0
    End Function

    Function AppBarState() As Integer
        Return SHAppBarMessage(&H4, IntPtr.Zero)
    End Function

    ''' <summary>The display's width and height (DEVMODE's dmPelsWidth and dmPelsHeight).</summary>
    Function DisplayMode() As Size
        Dim devMode(155) As Byte
        EnumDisplaySettings(Nothing, -1, devMode)
        Return New Size(BitConverter.ToInt32(devMode, 108), BitConverter.ToInt32(devMode, 112))
    End Function

End Module
