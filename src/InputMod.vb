' InputMod: presses keys, plays stored key strings and modifiers through user32, and reads the system cursor.
Imports System.Runtime.InteropServices

Module InputMod

    ''' <summary>
    ''' The virtual key of a key name (ENTER, ESCAPE, TAB, BACKSPACE, DELETE, SPACE, the arrows,
    ''' HOME, END, PGUP, PGDN, F1 to F12, in any case); 0 for any other name.
    ''' </summary>
    Private Function getVirtualKey(ByVal keyName As String) As Integer
        Select Case UCase(keyName)
            Case "ENTER" : Return &HD
            Case "ESCAPE" : Return &H1B
            Case "TAB" : Return &H9
            Case "BACKSPACE" : Return &H8
            Case "DELETE" : Return &H2E
            Case "SPACE" : Return &H20
            Case "LEFT" : Return &H25
            Case "UP" : Return &H26
            Case "RIGHT" : Return &H27
            Case "DOWN" : Return &H28
            Case "HOME" : Return &H24
            Case "END" : Return &H23
            Case "PGUP" : Return &H21
            Case "PGDN" : Return &H22
        End Select
        Dim functionKey As String = Mid(keyName, 2)
        If UCase(Left(keyName, 1)) = "F" And IsNumeric(functionKey) Then
            If Val(functionKey) >= 1 And Val(functionKey) <= 12 Then Return &H70 + Val(functionKey) - 1
        End If
        Return 0
    End Function

    Private Sub pressKey(ByVal keyCode As Integer)
        If keyCode <= 0 Then Exit Sub
        keybd_event(keyCode, 0, 0, 0)
        keybd_event(keyCode, 0, KEYEVENTF_KEYUP, 0)
    End Sub

    Private Sub sendUnicodeKey(ByVal character As Char, ByVal flags As Integer)
        Dim keyInput As New KEYBD_INPUT_TYPE
        keyInput.dwType = INPUT_KEYBOARD
        keyInput.ki.wScan = AscW(character)
        keyInput.ki.dwFlags = KEYEVENTF_UNICODE Or flags
        SendInput(1, keyInput, Marshal.SizeOf(keyInput))
    End Sub

    ''' <summary>
    ''' A character goes as the virtual key of the active keyboard layout, with the shift state
    ''' it needs; with Non-US Keyboard checked, or where the layout has no key for it, as Unicode.
    ''' </summary>
    Private Sub sendCharacter(ByVal character As Char)
        Dim keyScan As Integer = VkKeyScan(character)
        If My.Settings.NonUSKeyboard Or keyScan = -1 Then
            sendUnicodeKey(character, 0)
            sendUnicodeKey(character, KEYEVENTF_KEYUP)
        Else
            Dim shiftState As String = ""
            If (keyScan And &H100) <> 0 Then shiftState &= "+SHIFT"
            If (keyScan And &H200) <> 0 Then shiftState &= "+CTRL"
            If (keyScan And &H400) <> 0 Then shiftState &= "+ALT"
            applyKeyModifiers(shiftState, False)
            pressKey(keyScan And &HFF)
            applyKeyModifiers(shiftState, True)
        End If
    End Sub

    ''' <summary>
    ''' Presses and releases one key with the modifiers held. keyCode is a virtual key; with -1 or 0
    ''' the key comes from keyString, a key name or a single character.
    ''' </summary>
    Public Sub sendKey(ByVal keyCode As Integer, ByVal keyString As String, ByVal modifiers As String)
        applyKeyModifiers(modifiers, False)
        If keyCode > 0 Then
            pressKey(keyCode)
        ElseIf Len(keyString) = 1 Then
            sendCharacter(keyString)
        Else
            pressKey(getVirtualKey(keyString))
        End If
        applyKeyModifiers(modifiers, True)
    End Sub

    ''' <summary>
    ''' Presses (release False) or releases the modifiers named in a "+" joined list: CTRL or
    ''' Control, ALT, SHIFT, and OPT or WIN for the Windows key, in any case.
    ''' </summary>
    Public Sub applyKeyModifiers(ByVal modifiers As String, ByVal release As Boolean)
        For Each modifier As String In Split(UCase(modifiers), "+")
            Dim keyCode As Integer = 0
            Select Case Trim(modifier)
                Case "CTRL", "CONTROL" : keyCode = VK_CONTROL
                Case "ALT" : keyCode = VK_MENU
                Case "SHIFT" : keyCode = VK_SHIFT
                Case "OPT", "WIN" : keyCode = VK_LWIN
            End Select
            If keyCode <> 0 Then keybd_event(keyCode, 0, If(release, KEYEVENTF_KEYUP, 0), 0)
        Next
    End Sub

    ''' <summary>
    ''' Plays a key string as frmNewHotkey stores it ("Control+Alt+F4"), several joined by ","
    ''' in turn. Click clicks the left button; Minimize and Maximize act on the foreground window.
    ''' </summary>
    Public Sub sendFormattedKeys(ByVal keyString As String)
        For Each keyPress As String In Split(keyString, ",")
            Dim keyStart As Integer = InStrRev(keyPress, "+")
            Dim key As String = Mid(keyPress, keyStart + 1)
            Dim modifiers As String = Left(keyPress, Math.Max(keyStart - 1, 0))
            Select Case UCase(key)
                Case "CLICK"
                    applyKeyModifiers(modifiers, False)
                    mouse_event(MOUSEEVENTF_LEFTDOWN, 0, 0, 0, 0)
                    mouse_event(MOUSEEVENTF_LEFTUP, 0, 0, 0, 0)
                    applyKeyModifiers(modifiers, True)
                Case "MINIMIZE"
                    ShowWindow(GetForegroundWindow(), SW_MINIMIZE)
                Case "MAXIMIZE"
                    ShowWindow(GetForegroundWindow(), SW_MAXIMIZE)
                Case Else
                    ' A letter names its key, as in "Control+P": the shift state comes from the
                    ' modifiers alone.
                    sendKey(-1, If(Len(key) = 1, LCase(key), key), modifiers)
            End Select
        Next
    End Sub

    ''' <summary>
    ''' The current system cursor; Cursors.Hand where it is the hand shown over a link.
    ''' </summary>
    Public Function getCursorType() As Cursor
        Dim info As New CURSORINFO
        info.cbSize = Marshal.SizeOf(info)
        If Not GetCursorInfo(info) OrElse info.hCursor = IntPtr.Zero Then Return Cursors.Default
        If info.hCursor = LoadCursor(IntPtr.Zero, New IntPtr(IDC_HAND)) Then Return Cursors.Hand
        Return New Cursor(info.hCursor)
    End Function
End Module
