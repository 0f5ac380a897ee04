' StartTests: the program starts as My.Application starts it, with its tray icon, its settings window and its server.
Imports System.Net.Sockets
Imports System.Reflection

Public Class StartTests
    Inherits ProgramTest

    <Fact>
    Public Sub programStartsWithTrayIconSettingsWindowAndServer()
        settings.Port = freePort()
        Dim program As New Thread(Sub() AirMouse.My.MyApplication.Main(New String() {}))
        program.SetApartmentState(ApartmentState.STA)
        program.IsBackground = True
        program.Start()

        Dim mainForm As frmMain = Nothing
        Assert.True(waitUntil(Function()
                                  mainForm = Application.OpenForms.OfType(Of frmMain)().FirstOrDefault()
                                  Return mainForm IsNot Nothing AndAlso mainForm.IsHandleCreated AndAlso
                                      CStr(mainForm.Invoke(Function() mainForm.lblStatus.Text)) = "Idle"
                              End Function, 30000))
        Dim trayIcon As NotifyIcon = GetType(frmMain).GetProperty("NotifyIcon1", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(mainForm)
        Assert.True(trayIcon.Visible)
        Using phone As New TcpClient("127.0.0.1", settings.Port)
            Assert.True(phone.Connected)
        End Using

        mainForm.Invoke(Sub() mainForm.ExitToolStripMenuItem.PerformClick())
        Assert.True(program.Join(30000))
    End Sub
End Class
