' SettingsWindowTests: the settings window keeps and applies its values, resets them, and shows the status.
Public Class SettingsWindowTests
    Inherits ProgramTest

    <Fact>
    Public Sub appliedValuesAreThereAfterANewStart()
        Using host As New ProgramHost
            host.onUI(Sub()
                          host.form.txtPass.Text = "pw"
                          host.form.trackPointerSpeedAirX.Value = 9
                          host.form.trackScrollYSpeed.Value = 2
                          host.form.radioUseApplicationsFromDir.Checked = True
                          host.form.txtApplicationDir.Text = "/opt/programs"
                          host.form.btnApply.PerformClick()
                      End Sub)
        End Using
        ' A new start reads the kept settings.
        settings.Reload()
        Using host As New ProgramHost
            Assert.Equal({"pw", "9", "2", "False", "/opt/programs"},
                         host.onUI(Function() {host.form.txtPass.Text, CStr(host.form.trackPointerSpeedAirX.Value), CStr(host.form.trackScrollYSpeed.Value),
                                               CStr(host.form.radioUsePinnedApplications.Checked), host.form.txtApplicationDir.Text}))
        End Using
    End Sub

    <Fact>
    Public Sub resetPutsBackTheDefaultsAndClearsTheStoredKeys()
        Dim stored As New HashMap
        stored.setValue("hk1", New HashMap)
        For Each key As String In {"FunctionKeys", "ProgramKeys", "ProgramKeysManaged"}
            SettingsMod.saveSettingsForKey(key, stored)
        Next
        settings.AirSpeedX = 9
        Using host As New ProgramHost
            host.startOnUI(Sub() host.form.ResetSettingsToolStripMenuItem.PerformClick())
            Dim question As Form = waitForForm(Of Form)(host, Function(dialog) TypeOf dialog IsNot frmMain)
            host.onUI(Sub() question.Controls.OfType(Of Button)().First(Function(button) button.Text.Replace("&", "") = "Yes").PerformClick())
            Assert.True(waitUntil(Function() host.onUI(Function() host.form.trackPointerSpeedAirX.Value) = 5))
            For Each key As String In {"FunctionKeys", "ProgramKeys", "ProgramKeysManaged"}
                Assert.Empty(SettingsMod.getSettingsForKey(key))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub applyRestartsTheServerOnlyForPortAddressOrPassword()
        Using host As New ProgramHost, phone As Phone = host.connectPhone()
            host.onUI(Sub()
                          host.form.trackScrollXSpeed.Value = 7
                          host.form.btnApply.PerformClick()
                      End Sub)
            Assert.Equal("1", phone.waitFor("1")(0))
            Assert.True(host.onUI(Function() host.form.isConnected()))

            host.onUI(Sub()
                          host.form.txtPass.Text = "new"
                          host.form.btnApply.PerformClick()
                      End Sub)
            Assert.Throws(Of IOException)(Sub() phone.waitFor("never"))
        End Using
    End Sub

    <Fact>
    Public Sub portOutsideTheRangeIsReportedAndACorrectedOneListensAgain()
        Using host As New ProgramHost
            For Each wrongPort As String In {"99999", ""}
                host.onUI(Sub()
                              host.form.txtPort.Text = wrongPort
                              host.form.btnApply.PerformClick()
                          End Sub)
                Assert.Equal("Cannot listen on port " & Val(wrongPort), host.status())
            Next
            Dim port As Integer = freePort()
            host.onUI(Sub()
                          host.form.txtPort.Text = CStr(port)
                          host.form.btnApply.PerformClick()
                      End Sub)
            Using phone As Phone = host.connectPhone()
                Assert.Equal(port, settings.Port)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub listenOnAnyDisablesTheAddressChoice()
        Using host As New ProgramHost
            Assert.Equal({False, True, False},
                         host.onUI(Function()
                                       Dim enabled As New List(Of Boolean) From {host.form.cmbIP.Enabled}
                                       host.form.chkIPAll.Checked = False
                                       enabled.Add(host.form.cmbIP.Enabled)
                                       host.form.chkIPAll.Checked = True
                                       enabled.Add(host.form.cmbIP.Enabled)
                                       Return enabled
                                   End Function))
        End Using
    End Sub

    <Fact>
    Public Sub statusGoesBackTwoSecondsAfterAnAction()
        Using host As New ProgramHost, phone As Phone = host.connectPhone()
            phone.send("MOVE", "1", "1")
            Assert.True(waitUntil(Function() host.status() = "Mouse Moving"))
            Thread.Sleep(1000)
            Assert.Equal("Mouse Moving", host.status())
            Assert.True(waitUntil(Function() host.status() = "Connected", 3000))
        End Using
    End Sub
End Class
