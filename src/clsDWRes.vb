''' <summary>
''' Changes the primary display to Width x Height: reads the current mode, sets its size and applies
''' it.
''' </summary>
Public Class clsDWRes
    ''' <summary>
    ''' Mode number that makes EnumDisplaySettings fill in the display's current mode instead of an
    ''' entry from its list of modes.
    ''' </summary>
    Private Const ENUM_CURRENT_SETTINGS As Integer = -1
    ''' <summary>
    ''' Flag for ChangeDisplaySettings to apply the mode now and also store it in the registry, so
    ''' it holds after a restart.
    ''' </summary>
    Private Const CDS_UPDATEREGISTRY As Integer = &H1
    ''' <summary>
    ''' The two dmFields bits that tell the driver that only the width and height members carry new
    ''' values.
    ''' </summary>
    Private Const DM_PELSWIDTH As Integer = &H80000
    Private Const DM_PELSHEIGHT As Integer = &H100000

    ''' <summary>
    ''' Sequential ANSI layout so the structure matches the native DEVMODE that the A-suffixed entry
    ''' points read; the field order and the 32-character strings must not change.
    ''' </summary>
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, CharSet:=Runtime.InteropServices.CharSet.Ansi)> _
    Private Structure DEVMODE
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=32)> Public dmDeviceName As String
        Public dmSpecVersion As Short
        Public dmDriverVersion As Short
        Public dmSize As Short
        Public dmDriverExtra As Short
        Public dmFields As Integer
        Public dmPositionX As Integer
        Public dmPositionY As Integer
        Public dmDisplayOrientation As Integer
        Public dmDisplayFixedOutput As Integer
        Public dmColor As Short
        Public dmDuplex As Short
        Public dmYResolution As Short
        Public dmTTOption As Short
        Public dmCollate As Short
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=32)> Public dmFormName As String
        Public dmLogPixels As Short
        Public dmBitsPerPel As Integer
        Public dmPelsWidth As Integer
        Public dmPelsHeight As Integer
        Public dmDisplayFlags As Integer
        Public dmDisplayFrequency As Integer
    End Structure

    Private Declare Function EnumDisplaySettings Lib "user32" Alias "EnumDisplaySettingsA" _
      (<Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpszDeviceName As String, ByVal iModeNum As Integer, ByRef lpDevMode As DEVMODE) As Integer
    Private Declare Function ChangeDisplaySettings Lib "user32" Alias "ChangeDisplaySettingsA" _
      (ByRef lpDevMode As DEVMODE, ByVal dwFlags As Integer) As Integer

    Public Sub New(ByVal Width As Integer, ByVal Height As Integer)
        Dim DevM As New DEVMODE
        ' dmSize must hold the structure's marshalled size before the enumeration call, which uses
        ' it to know how much of the structure it may fill.
        DevM.dmSize = CShort(Runtime.InteropServices.Marshal.SizeOf(DevM))
        ' Nothing as the device name selects the current display; reading its mode first fills the
        ' other members, such as colour depth and frequency.
        EnumDisplaySettings(Nothing, ENUM_CURRENT_SETTINGS, DevM)
        ' Overwriting dmFields means only width and height are applied; the other values read
        ' above are passed along untouched, so New(1280, 720) changes the size and nothing else.
        DevM.dmFields = DM_PELSWIDTH Or DM_PELSHEIGHT
        DevM.dmPelsWidth = Width
        DevM.dmPelsHeight = Height
        ChangeDisplaySettings(DevM, CDS_UPDATEREGISTRY)
    End Sub
End Class
