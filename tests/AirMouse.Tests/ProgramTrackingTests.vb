' ProgramTrackingTests: the foreground program's mode and keys, the media player on incoming calls, and the clipboard.
Imports System.Reflection

Public Class ProgramTrackingTests
    Inherits ProgramTest

    ''' <summary>
    ''' Stores a MEDIA program under a title that differs in case from its process name.
    ''' </summary>
    Private Shared Sub storeMediaProgram(ByVal title As String, ByVal path As String, ByVal ParamArray keys() As String)
        Dim program As New HashMap
        program.setValue("TYPE", "MEDIA")
        program.setValue("PATH", path)
        program.setValue("DESCRIPTION", "Media Player")
        For i As Integer = 0 To keys.Length - 1 Step 2
            program.setValue(keys(i), keys(i + 1))
        Next
        Dim programs As New HashMap
        programs.setValue(title, program)
        SettingsMod.saveSettingsForKey("ProgramKeys", programs)
    End Sub

    <Fact>
    Public Sub foregroundChangeReachesThePhoneAndSwitchModeBringsTheProgramBack()
        Dim player As Process = startForegroundProcess("mediaplayer")
        storeMediaProgram("MediaPlayer", player.MainModule.FileName, "MEDIACUSTOMKEYNAME1", "Shuffle", "MEDIACUSTOMKEYNAME3", "Repeat")
        Try
            Using host As New ProgramHost, phone As Phone = host.connectPhone()
                Assert.Equal({"SWITCHMODE", "MEDIA", "mediaplayer", "mediaplayer", CStr(player.Id)}, phone.waitFor("SWITCHMODE"))
                Assert.Equal({"MEDIACUSTOMKEYS", "Shuffle", "Repeat"}, phone.waitFor("MEDIACUSTOMKEYS"))

                makeForeground(Process.GetCurrentProcess().Id)
                Assert.Equal("OTHER", phone.waitFor("SWITCHMODE")(1))

                phone.send("SWITCHMODE", "MEDIA")
                Assert.Equal({"SetForegroundWindow 0"}, waitForCalls(1, "SetForegroundWindow"))
            End Using
        Finally
            player.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub programKeyPlaysTheMappingOrElseTheStandardKey()
        Dim player As Process = startForegroundProcess("mediaplayer")
        storeMediaProgram("MediaPlayer", player.MainModule.FileName, "PLAYPAUSE", "Control+P")
        Try
            Using host As New ProgramHost, phone As Phone = host.connectPhone()
                Assert.Equal("MEDIA", phone.waitFor("SWITCHMODE")(1))
                phone.send("PROGRAMKEY", "PLAYPAUSE")
                Assert.Equal({"keybd_event 17 0 0", "keybd_event 80 0 0", "keybd_event 80 0 2", "keybd_event 17 0 2"},
                             waitForCalls(4, "keybd_event"))

                makeForeground(Process.GetCurrentProcess().Id)
                Assert.Equal("OTHER", phone.waitFor("SWITCHMODE")(1))
                clearUser32Log()
                phone.send("PROGRAMKEY", "PLAYPAUSE")
                Assert.Equal({"keybd_event 179 0 0", "keybd_event 179 0 2"}, waitForCalls(2, "keybd_event"))
            End Using
        Finally
            player.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub incomingCallPausesAndResumesThePlayerOrElseMutes()
        Dim player As Process = startForegroundProcess("iTunes")
        Dim iTunes As Object = CreateObject("iTunes.Application")
        iTunes.Play()
        Try
            Using host As New ProgramHost, phone As Phone = host.connectPhone()
                Dim trayIcon As NotifyIcon = GetType(frmMain).GetProperty("NotifyIcon1", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(host.form)
                phone.send("KEY", "VOLMUTE", "ALT")
                Assert.True(waitUntil(Function() iTunes.PlayerState = 0))
                Assert.Equal("Pausing Media", host.onUI(Function() trayIcon.BalloonTipText))
                ' Another program is in front when the call ends: the paused player resumes.
                makeForeground(Process.GetCurrentProcess().Id)
                phone.send("KEY", "VOLMUTE", "ALT+CTRL")
                Assert.True(waitUntil(Function() iTunes.PlayerState = 1))
                Assert.Equal("Resuming Playback", host.onUI(Function() trayIcon.BalloonTipText))

                phone.send("KEY", "VOLMUTE", "ALT")
                ' WM_APPCOMMAND with APPCOMMAND_VOLUME_MUTE, to and from the settings window.
                Assert.Matches("^SendMessage (\d+) 793 \1 524288$", waitForCalls(1, "SendMessage").Single())
                Assert.Equal(1, iTunes.PlayerState)
            End Using
        Finally
            player.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub clipboardTextReachesThePhoneAsOneMessage()
        Dim text As String = "Dear Ann," & vbNewLine & "see you at 5"
        Using host As New ProgramHost, phone As Phone = host.connectPhone()
            host.onUI(Sub() Clipboard.SetText(text))
            Dim message() As String = phone.waitFor("CLIPBOARD")
            Assert.Equal(text, Web.HttpUtility.UrlDecode(message(1)))
        End Using
    End Sub

    <Fact>
    Public Sub clipboardTextReachesNoConnectionBeforeItsConnect()
        Using host As New ProgramHost, phone As Phone = host.connectPhone()
            ' Just after a heartbeat, so that the clipboard poll looks before the next one stops it.
            phone.waitFor("1")
            phone.send("DISCONNECT")
            Assert.True(waitUntil(Function() Not host.onUI(Function() host.form.isConnected())))
            Using newcomer As New Phone(settings.Port)
                host.onUI(Sub() Clipboard.SetText("copied after the phone left"))
                Thread.Sleep(1500)
                newcomer.sendLine("CONNECT;?password=&name=phone&device=1")
                Dim line As String = newcomer.readLine()
                While line <> "CONNECTED"
                    Assert.DoesNotContain("CLIPBOARD", line)
                    line = newcomer.readLine()
                End While
            End Using
        End Using
    End Sub
End Class
