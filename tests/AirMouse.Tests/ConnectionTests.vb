' ConnectionTests: the phone's session over TCP: the password, commands before and after CONNECT, a dropped connection, Bonjour.
Public Class ConnectionTests
    Inherits ProgramTest

    <Fact>
    Public Sub rightPasswordStartsTheSession()
        settings.Password = "my pass"
        Using host As New ProgramHost, phone As New Phone(settings.Port)
            phone.sendLine("CONNECT;?password=my%20pass&name=phone&device=1")
            phone.waitFor("CONNECTED")
            Assert.Equal({"HOTKEYS", "1", "2", "3", "4"}, phone.waitFor("HOTKEYS"))
            Assert.Equal("SWITCHMODE", phone.waitFor("SWITCHMODE")(0))
            Assert.Equal("Connected", host.status())
        End Using
    End Sub

    <Fact>
    Public Sub wrongPasswordClosesTheConnection()
        settings.Password = "secret"
        Using host As New ProgramHost, phone As New Phone(settings.Port)
            phone.sendLine("CONNECT;?password=guess&name=phone&device=1")
            Assert.Equal("BADPASSWORD", phone.readLine())
            Assert.Null(phone.readLine())
            Assert.Equal("Wrong password", host.status())
        End Using
    End Sub
    <Fact>
    Public Sub commandsBeforeConnectAreIgnoredAndAfterItReachTheirHandlers()
        Using host As New ProgramHost, phone As New Phone(settings.Port)
            phone.send("KEY", "x")
            phone.sendLine("CONNECT;?password=&name=phone&device=1")
            phone.waitFor("CONNECTED")
            phone.send("CLICK", "RIGHT", "UP", "shift")
            Assert.Equal({"keybd_event 16", "mouse_event 16", "keybd_event 16"},
                         withoutPosition(waitForCalls(3, "keybd_event", "mouse_event", "VkKeyScan")))
        End Using
    End Sub

    <Fact>
    Public Sub droppedConnectionTakesTheStatusBackToIdle()
        Using host As New ProgramHost
            Dim phone As Phone = host.connectPhone()
            Assert.Equal("Connected", host.status())
            phone.Dispose()
            Assert.True(waitUntil(Function() host.status() = "Idle"))
        End Using
    End Sub

    <Fact>
    Public Sub bonjourRegistrationFollowsTheMenu()
        Dim output As New StringWriter
        Dim console As TextWriter = System.Console.Out
        System.Console.SetOut(output)
        Try
            Using host As New ProgramHost
                Dim registration As String = Environment.MachineName & " _airmouse._tcp " & settings.Port
                Assert.Contains("Bonjour: registered " & registration, output.ToString())
                host.onUI(Sub() host.form.mnuBonjour.PerformClick())
                Assert.Contains("Bonjour: stopped " & registration, output.ToString())
                Assert.False(settings.EnableBonjour)
            End Using
        Finally
            System.Console.SetOut(console)
        End Try
    End Sub
End Class
