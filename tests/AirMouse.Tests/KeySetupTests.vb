' KeySetupTests: the Hot Key Setup and Program Setup dialogs, opened from the settings window, and what the phone's commands then use.
Imports System.Reflection

Public Class KeySetupTests
    Inherits ProgramTest

    ''' <summary>
    ''' Picks a file in Mono's open-file dialog, shown by a click that startOnUI began.
    ''' </summary>
    Private Shared Sub chooseFile(ByVal host As ProgramHost, ByVal dialog As OpenFileDialog, ByVal fileName As String)
        waitForForm(Of Form)(host, Function(shown) shown.GetType().Namespace = "System.Windows.Forms")
        Dim field As Func(Of String, Object) = Function(name) GetType(FileDialog).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog)
        host.onUI(Sub()
                      DirectCast(field("fileNameComboBox"), ComboBox).Text = fileName
                      DirectCast(field("openSaveButton"), Button).PerformClick()
                  End Sub)
    End Sub

    ''' <summary>
    ''' Adds a file through a Program Setup dialog's Add button. The program list and its buttons
    ''' sit hidden in the designer, so Add is clicked through its handler.
    ''' </summary>
    Private Shared Sub addFile(ByVal host As ProgramHost, ByVal dialog As Form, ByVal openFile As OpenFileDialog, ByVal fileName As String)
        host.startOnUI(Sub() dialog.GetType().GetMethod("cmdAdd_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(dialog, {Nothing, EventArgs.Empty}))
        chooseFile(host, openFile, fileName)
    End Sub

    ''' <summary>
    ''' Adds a file without version information, and closes the message that refuses it.
    ''' </summary>
    Private Shared Sub addFileWithoutDescription(ByVal host As ProgramHost, ByVal dialog As Form, ByVal openFile As OpenFileDialog)
        Dim noDescription As String = Path.Combine(Path.GetTempPath(), "nodescription.exe")
        File.WriteAllText(noDescription, "not a program")
        addFile(host, dialog, openFile, noDescription)
        Dim message As Form = waitForForm(Of Form)(host, Function(shown) shown.GetType().Name = "MessageBoxForm")
        host.onUI(Sub() message.Close())
    End Sub

    Private Shared Function storedProgram(ByVal description As String, ByVal ParamArray keys() As String) As HashMap
        Dim program As New HashMap
        program.setValue("TYPE", "WEB")
        program.setValue("DESCRIPTION", description)
        program.setValue("PATH", "/usr/bin/" & description)
        For i As Integer = 0 To keys.Length - 1 Step 2
            program.setValue(keys(i), keys(i + 1))
        Next
        Return program
    End Function

    <Fact>
    Public Sub hotkeyStoredThroughTheDialogIsReadBackAndPlayed()
        Using host As New ProgramHost
            Dim hotkeys As frmHotKeys = openDialog(Of frmHotKeys)(host, host.form.cmdShowHotkeys)
            host.onUI(Sub() hotkeys.txtHotkeyName1.Text = "Refresh")
            Dim editor As frmNewHotkey = openDialog(Of frmNewHotkey)(host, hotkeys.cmdKeys1)
            host.onUI(Sub()
                          editor.radioKeyboard.Checked = True
                          editor.chkCtrl.Checked = True
                          editor.cmbKeys.Text = "F5"
                          editor.cmdOK.PerformClick()
                      End Sub)
            Assert.True(waitUntil(Function() host.onUI(Function() hotkeys.txtHotkey1.Text) = "Control+F5"))
            closeDialog(host, hotkeys.cmdDone)

            Dim reopened As frmHotKeys = openDialog(Of frmHotKeys)(host, host.form.cmdShowHotkeys)
            Assert.Equal({"Refresh", "Control+F5"}, host.onUI(Function() {reopened.txtHotkeyName1.Text, reopened.txtHotkey1.Text}))
            closeDialog(host, reopened.cmdCancel)

            Using phone As Phone = host.connectPhone()
                Assert.Equal({"HOTKEYS", "Refresh", "2", "3", "4"}, phone.waitFor("HOTKEYS"))
                phone.send("HOTKEY", "hk1")
                Assert.Equal({"keybd_event 17 0 0", "keybd_event 116 0 0", "keybd_event 116 0 2", "keybd_event 17 0 2"},
                             waitForCalls(4, "keybd_event"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub mediaProgramAddedKeyedSavedAndListedAgain()
        Dim programs As New HashMap
        programs.setValue("oldplayer", storedProgram("oldplayer", "PLAYPAUSE", "Space"))
        programs("oldplayer")("TYPE") = "MEDIA"
        SettingsMod.saveSettingsForKey("ProgramKeys", programs)
        ' Any file with version information will do; its description names it in the list.
        Dim newPlayer As String = Path.Combine(Path.GetTempPath(), "newplayer.exe")
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "AirMouse.Stubs.dll"), newPlayer, True)
        Using host As New ProgramHost
            host.onUI(Sub() host.form.cmdProgramSetup.PerformClick())
            Dim media As frmMediaKeys = openDialog(Of frmMediaKeys)(host, host.form.cmdShowMediaKeys)
            host.onUI(Sub() media.listPrograms.SelectedIndex = 0)
            ' A file that is refused leaves the program shown the current one.
            addFileWithoutDescription(host, media, media.OpenFileDialog1)
            addFile(host, media, media.OpenFileDialog1, newPlayer)
            Assert.True(waitUntil(Function() host.onUI(Function() media.listPrograms.Items.Count) = 2))
            Assert.Equal("AirMouse.Stubs", host.onUI(Function() media.listPrograms.SelectedItem))
            chooseEnter(host, media.cmdKeys1)
            Assert.True(waitUntil(Function() host.onUI(Function() media.txtPlayHotkey.Text) = "Enter"))
            closeDialog(host, media.cmdDone)

            Dim stored As HashMap = SettingsMod.getSettingsForKey("ProgramKeys")
            Assert.Equal(2, stored.Count)
            Assert.Equal({"Enter", "MEDIA", newPlayer}, {stored("newplayer")("PLAYPAUSE"), stored("newplayer")("TYPE"), stored("newplayer")("PATH")})
            Assert.Equal({"Space", "/usr/bin/oldplayer"}, {stored("oldplayer")("PLAYPAUSE"), stored("oldplayer")("PATH")})

            Dim reopened As frmMediaKeys = openDialog(Of frmMediaKeys)(host, host.form.cmdShowMediaKeys)
            host.onUI(Sub() reopened.listPrograms.SelectedItem = "AirMouse.Stubs")
            Assert.Equal("Enter", host.onUI(Function() reopened.txtPlayHotkey.Text))
            closeDialog(host, reopened.cmdCancel)
        End Using
    End Sub

    ''' <summary>
    ''' Presses Enter in the New Action dialog that the key button opens.
    ''' </summary>
    Private Shared Sub chooseEnter(ByVal host As ProgramHost, ByVal keyButton As Button)
        Dim editor As frmNewHotkey = openDialog(Of frmNewHotkey)(host, keyButton)
        host.onUI(Sub()
                      editor.radioKeyboard.Checked = True
                      editor.cmbKeys.Text = "Enter"
                      editor.cmdOK.PerformClick()
                  End Sub)
    End Sub

    <Fact>
    Public Sub programLastInFrontIsSetUpAsMediaAndPlayedByThePhone()
        Dim player As Process = startForegroundProcess("vlc")
        Try
            Using host As New ProgramHost, phone As Phone = host.connectPhone()
                Assert.Equal({"OTHER", "vlc"}, phone.waitFor("SWITCHMODE").Skip(1).Take(2))
                ' The settings window comes to the front to set the program up.
                makeForeground(Process.GetCurrentProcess().Id)
                Assert.NotEqual("vlc", phone.waitFor("SWITCHMODE")(3))
                host.onUI(Sub() host.form.cmdProgramSetup.PerformClick())
                Dim media As frmMediaKeys = openDialog(Of frmMediaKeys)(host, host.form.cmdShowMediaKeys)
                chooseEnter(host, media.cmdKeys1)
                Assert.True(waitUntil(Function() host.onUI(Function() media.txtPlayHotkey.Text) = "Enter"))
                closeDialog(host, media.cmdDone)

                makeForeground(player.Id)
                Assert.Equal({"MEDIA", "vlc"}, phone.waitFor("SWITCHMODE").Skip(1).Take(2))
                clearUser32Log()
                phone.send("PROGRAMKEY", "PLAYPAUSE")
                Assert.Equal({"keybd_event 13 0 0", "keybd_event 13 0 2"}, waitForCalls(2, "keybd_event"))
            End Using
        Finally
            player.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub webDialogWithNoProgramTakesKeysAndStoresNothing()
        Using host As New ProgramHost
            host.onUI(Sub() host.form.cmdProgramSetup.PerformClick())
            Dim web As frmWebKeys = openDialog(Of frmWebKeys)(host, host.form.cmdShowWebKeys)
            chooseEnter(host, web.cmdKeys1)
            Assert.True(waitUntil(Function() host.onUI(Function() web.txtKey1.Text) = "Enter"))
            addFileWithoutDescription(host, web, web.OpenFileDialog1)
            closeDialog(host, web.cmdDone)
            Assert.Empty(SettingsMod.getSettingsForKey("ProgramKeys"))
        End Using
    End Sub

    <Fact>
    Public Sub webProgramKeysAreLoadedWhenItIsSelected()
        Dim browser As Process = startForegroundProcess("browsera")
        Dim programs As New HashMap
        programs.setValue("BrowserA", storedProgram("browsera", "BROWSERHOME", "Alt+Home"))
        programs.setValue("browserb", storedProgram("browserb", "BROWSERHOME", "Control+H"))
        SettingsMod.saveSettingsForKey("ProgramKeys", programs)
        Try
            Using host As New ProgramHost
                Using phone As Phone = host.connectPhone()
                    Assert.Equal("WEB", phone.waitFor("SWITCHMODE")(1))
                End Using
                host.onUI(Sub() host.form.cmdProgramSetup.PerformClick())
                Dim web As frmWebKeys = openDialog(Of frmWebKeys)(host, host.form.cmdShowWebKeys)
                Assert.Equal({"browsera", "Alt+Home"}, host.onUI(Function() {CStr(web.cmbPrograms.SelectedItem), web.txtKey1.Text}))
                host.onUI(Sub() web.cmbPrograms.SelectedItem = "browserb")
                Assert.Equal("Control+H", host.onUI(Function() web.txtKey1.Text))
                closeDialog(host, web.cmdCancel)
            End Using
        Finally
            browser.Kill()
        End Try
    End Sub
End Class
