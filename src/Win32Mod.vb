' Win32Mod: the user32 calls, structures and constants through which the program drives Windows.
Imports System.Runtime.InteropServices

Module Win32Mod

#Region "Constants"
    Public Const MOUSEEVENTF_MOVE As Integer = &H1
    Public Const MOUSEEVENTF_LEFTDOWN As Integer = &H2
    Public Const MOUSEEVENTF_LEFTUP As Integer = &H4
    Public Const MOUSEEVENTF_RIGHTDOWN As Integer = &H8
    Public Const MOUSEEVENTF_RIGHTUP As Integer = &H10
    Public Const MOUSEEVENTF_MIDDLEDOWN As Integer = &H20
    Public Const MOUSEEVENTF_MIDDLEUP As Integer = &H40
    Public Const MOUSEEVENTF_WHEEL As Integer = &H800
    Public Const MOUSEEVENTF_HWHEEL As Integer = &H1000

    Public Const INPUT_KEYBOARD As Integer = 1
    Public Const KEYEVENTF_KEYUP As Integer = &H2
    Public Const KEYEVENTF_UNICODE As Integer = &H4

    Public Const VK_SHIFT As Integer = &H10
    Public Const VK_CONTROL As Integer = &H11
    Public Const VK_MENU As Integer = &H12
    Public Const VK_LWIN As Integer = &H5B

    Public Const WM_APPCOMMAND As Integer = &H319
    Public Const APPCOMMAND_VOLUME_MUTE As Integer = &H80000

    Public Const SW_MAXIMIZE As Integer = 3
    Public Const SW_MINIMIZE As Integer = 6
    Public Const SW_RESTORE As Integer = 9

    Public Const IDC_HAND As Integer = 32649
#End Region

#Region "Structures"
    <StructLayout(LayoutKind.Sequential)> _
    Public Structure MOUSEINPUT
        Public dx As Integer
        Public dy As Integer
        Public mouseData As Integer
        Public dwFlags As Integer
        Public dwtime As Integer
        Public dwExtraInfo As IntPtr
    End Structure

    <StructLayout(LayoutKind.Sequential)> _
    Public Structure INPUT_TYPE
        Public dwType As Integer
        Public xi As MOUSEINPUT
    End Structure

    ' The keyboard form of INPUT; the padding makes it as large as the mouse form.
    <StructLayout(LayoutKind.Sequential)> _
    Public Structure KEYBDINPUT
        Public wVk As UShort
        Public wScan As UShort
        Public dwFlags As Integer
        Public time As Integer
        Public dwExtraInfo As IntPtr
        Public padding1 As Integer
        Public padding2 As Integer
    End Structure

    <StructLayout(LayoutKind.Sequential)> _
    Public Structure KEYBD_INPUT_TYPE
        Public dwType As Integer
        Public ki As KEYBDINPUT
    End Structure

    <StructLayout(LayoutKind.Sequential)> _
    Public Structure CURSORINFO
        Public cbSize As Integer
        Public flags As Integer
        Public hCursor As IntPtr
        Public x As Integer
        Public y As Integer
    End Structure
#End Region

#Region "APIs"
    <DllImport("user32.dll")> _
    Public Function SendInput(ByVal nInputs As Integer, ByRef pInputs As INPUT_TYPE, ByVal cbSize As Integer) As Integer
    End Function
    <DllImport("user32.dll")> _
    Public Function SendInput(ByVal nInputs As Integer, ByRef pInputs As KEYBD_INPUT_TYPE, ByVal cbSize As Integer) As Integer
    End Function
    <DllImport("user32.dll")> _
    Public Sub mouse_event(ByVal dwFlags As Integer, ByVal dx As Integer, ByVal dy As Integer, ByVal dwData As Integer, ByVal dwExtraInfo As IntPtr)
    End Sub
    <DllImport("user32.dll")> _
    Public Sub keybd_event(ByVal bVk As Byte, ByVal bScan As Byte, ByVal dwFlags As Integer, ByVal dwExtraInfo As IntPtr)
    End Sub
    <DllImport("user32.dll")> _
    Public Function VkKeyScan(ByVal ch As Char) As Short
    End Function
    <DllImport("user32.dll")> _
    Public Function SendMessage(ByVal hWnd As IntPtr, ByVal Msg As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr
    End Function
    <DllImport("user32.dll")> _
    Public Function FindWindow(ByVal lpClassName As String, ByVal lpWindowName As String) As IntPtr
    End Function
    <DllImport("user32.dll")> _
    Public Function GetTopWindow(ByVal hWnd As IntPtr) As IntPtr
    End Function
    <DllImport("user32.dll")> _
    Public Function GetForegroundWindow() As IntPtr
    End Function
    <DllImport("user32.dll")> _
    Public Function GetWindowThreadProcessId(ByVal hWnd As IntPtr, ByRef lpdwProcessId As Integer) As Integer
    End Function
    <DllImport("user32.dll")> _
    Public Function IsIconic(ByVal hWnd As IntPtr) As Boolean
    End Function
    <DllImport("user32.dll")> _
    Public Function ShowWindow(ByVal hWnd As IntPtr, ByVal nCmdShow As Integer) As Boolean
    End Function
    <DllImport("user32.dll")> _
    Public Function SetForegroundWindow(ByVal hWnd As IntPtr) As Boolean
    End Function
    <DllImport("user32.dll")> _
    Public Function GetCursorInfo(ByRef pci As CURSORINFO) As Boolean
    End Function
    <DllImport("user32.dll")> _
    Public Function LoadCursor(ByVal hInstance As IntPtr, ByVal lpCursorName As IntPtr) As IntPtr
    End Function
#End Region
End Module
