' InputTests: the phone's pointer, key and hotkey commands as they reach the user32 stand-in.
Public Class InputTests
    Inherits ProgramTest

    Private Shared Sub storeHotkey(ByVal id As String, ByVal isProgram As Boolean, ByVal data As String)
        Dim hotkey As New HashMap
        hotkey.setValue("Name", id)
        hotkey.setValue("isProgram", isProgram)
        hotkey.setValue("ProgramString", If(isProgram, data, ""))
        hotkey.setValue("KeyString", If(isProgram, "", data))
        Dim hotkeys As HashMap = SettingsMod.getSettingsForKey("FunctionKeys")
        hotkeys.setValue(id, hotkey)
        SettingsMod.saveSettingsForKey("FunctionKeys", hotkeys)
    End Sub

    <Fact>
    Public Sub moveDistanceFollowsTheTouchAndAirSettings()
        Using host As New ProgramHost
            host.onUI(Sub()
                          host.form.trackPointerSpeedTouch.Value = 4
                          host.form.trackAccelerationTouch.Value = 10
                          host.form.trackPointerSpeedAirX.Value = 2
                          host.form.trackPointerSpeedAirY.Value = 6
                          host.form.trackAccelerationAir.Value = 1
                          host.form.btnApply.PerformClick()
                      End Sub)
            Using phone As Phone = host.connectPhone()
                ' Touch: 3 * 3 ^ (10 / 20) * 4 / 4 = 5.2 and 4 * 4 ^ 0.5 = 8.
                phone.send("MOVE", "3", "4")
                ' Air: 3 * 3 ^ (1 / 20) * 2 / 4 = 1.6 and 4 * 4 ^ 0.05 * 6 / 4 = 6.4.
                phone.send("MOVE", "3", "4", "AIR")
                Assert.Equal({"mouse_event 1 5 8 0", "mouse_event 1 2 6 0"}, waitForCalls(2, "mouse_event"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub hotkeyPlaysItsKeyStringWithModifiersAndInTurn()
        storeHotkey("HK1", False, "Control+Alt+F4,Tab")
        Using host As New ProgramHost, phone As Phone = host.connectPhone()
            phone.send("HOTKEY", "hk1")
            Assert.Equal({"keybd_event 17 0 0", "keybd_event 18 0 0", "keybd_event 115 0 0", "keybd_event 115 0 2",
                          "keybd_event 17 0 2", "keybd_event 18 0 2", "keybd_event 9 0 0", "keybd_event 9 0 2"},
                         waitForCalls(8, "keybd_event"))
        End Using
    End Sub

    <Fact>
    Public Sub keyNamesAreReadInAnyCase()
        Using host As New ProgramHost, phone As Phone = host.connectPhone()
            phone.send("KEY", "pgdn")
            phone.send("KEY", "F12", "alt")
            phone.send("KEY", "Escape")
            Assert.Equal({"keybd_event 34 0 0", "keybd_event 34 0 2", "keybd_event 18 0 0", "keybd_event 123 0 0",
                          "keybd_event 123 0 2", "keybd_event 18 0 2", "keybd_event 27 0 0", "keybd_event 27 0 2"},
                         waitForCalls(8, "keybd_event"))
        End Using
    End Sub

    <Fact>
    Public Sub characterGoesAsLayoutKeyOrWithNonUSKeyboardAsUnicode()
        Using host As New ProgramHost, phone As Phone = host.connectPhone()
            phone.send("KEY", "A")
            Assert.Equal({"VkKeyScan 65", "keybd_event 16 0 0", "keybd_event 65 0 0", "keybd_event 65 0 2", "keybd_event 16 0 2"},
                         waitForCalls(5, "VkKeyScan", "keybd_event"))

            host.onUI(Sub() host.form.mnuNonUSKeyboard.PerformClick())
            Assert.True(settings.NonUSKeyboard)
            clearUser32Log()
            phone.send("KEY", "A")
            Assert.Equal({"SendInput keyboard 0 65 4", "SendInput keyboard 0 65 6"}, waitForCalls(2, "SendInput", "keybd_event"))
        End Using
    End Sub

    <Fact>
    Public Sub hotkeyRunsItsProgramOrItsScript()
        Dim running As Process = startForegroundProcess("hotkeyprogram")
        Dim marker As String = Path.GetTempFileName()
        File.Delete(marker)
        Dim starter As String = Path.Combine(Path.GetTempPath(), "hotkeystarter.sh")
        File.WriteAllText(starter, "#!/bin/sh" & vbLf & "touch " & marker & vbLf)
        Process.Start("chmod", "+x " & starter).WaitForExit()
        storeHotkey("HK1", True, running.MainModule.FileName)
        storeHotkey("HK2", True, starter)
        storeHotkey("HK3", False, AirMouse.Globals.SCRIPT_TAG & "MsgBox ""hello""")
        Dim output As New StringWriter
        Dim console As TextWriter = System.Console.Out
        System.Console.SetOut(output)
        Try
            Using host As New ProgramHost, phone As Phone = host.connectPhone()
                phone.send("HOTKEY", "hk1")
                Assert.Equal({"SetForegroundWindow 0"}, waitForCalls(1, "SetForegroundWindow"))
                phone.send("HOTKEY", "hk2")
                Assert.True(waitUntil(Function() File.Exists(marker)))
                phone.send("HOTKEY", "hk3")
                Assert.True(waitUntil(Function() output.ToString().Contains("Script (VBScript): MsgBox ""hello""")))
            End Using
        Finally
            System.Console.SetOut(console)
            running.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub middleButtonOptionTurnsOnlyTheScrollTapIntoAMiddleClick()
        settings.EnableMiddleMouseButton = True
        storeHotkey("HK1", False, "Tab")
        Using host As New ProgramHost, phone As Phone = host.connectPhone()
            phone.send("HOTKEY", "b1")
            phone.send("HOTKEY", "hk1")
            Assert.Equal({"mouse_event 32", "mouse_event 64", "keybd_event 9", "keybd_event 9"},
                         withoutPosition(waitForCalls(4, "mouse_event", "keybd_event")))
        End Using
    End Sub

    <Fact>
    Public Sub scrollTurnsTheWheelAndZoomsWithAltOrCtrl()
        Using host As New ProgramHost, phone As Phone = host.connectPhone()
            phone.send("SCROLL", "0", "3")
            phone.send("SCROLL", "-2", "0")
            Assert.Equal({"mouse_event 2048 0 0 15", "mouse_event 4096 0 0 -10"}, waitForCalls(2, "mouse_event"))
            phone.send("SCROLL", "0", "3", "ctrl")
            Assert.Equal({"keybd_event 91 0 0", "keybd_event 187 0 0", "keybd_event 187 0 2", "keybd_event 91 0 2"},
                         waitForCalls(4, "keybd_event"))
        End Using
    End Sub

    <Fact>
    Public Sub wordZoomAndWindowsKeyReachUser32()
        Using host As New ProgramHost, phone As Phone = host.connectPhone()
            phone.send("WORD", "hi")
            phone.send("ZOOM", "-11")
            phone.send("WINDOWSKEY")
            Assert.Equal({"keybd_event 72 0 0", "keybd_event 72 0 2", "keybd_event 73 0 0", "keybd_event 73 0 2",
                          "keybd_event 91 0 0", "keybd_event 189 0 0", "keybd_event 189 0 2", "keybd_event 91 0 2"},
                         waitForCalls(8, "keybd_event"))
            Assert.Equal({"FindWindow Shell_TrayWnd ", "GetTopWindow 32", "SendMessage 33 513 0 0"},
                         waitForCalls(3, "FindWindow", "GetTopWindow", "SendMessage"))
        End Using
    End Sub
End Class
