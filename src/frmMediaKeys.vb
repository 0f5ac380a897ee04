' Edits the media hotkeys stored for each program under the "ProgramKeys" settings entry, and
' writes them back only when Done is pressed. loadSettings reads the whole map into mySettings,
' lists each MEDIA entry, and gives clsKeySettings a table that ties setting names to the key and
' custom-name text boxes. One program is current at a time, named by currentTitle. Every switch of
' selection first saves the current program's boxes into mySettings (saveKeysForSelectedItem),
' then loads the next one (loadKeysForSelectedItem). Callers set currentTitle through
' newProgramKey or editProgramKey before the form loads, because loadSettings opens on that
' program.
Option Strict Off
Option Explicit On

Public Class frmMediaKeys
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The whole "ProgramKeys" map, keyed by program title; each value is a HashMap holding TYPE,
    ''' PATH, DESCRIPTION, SCROLLMAPPING and the mapped key fields.
    ''' </summary>
    Private mySettings As HashMap

    ''' <summary>
    ''' Program titles in the same order as the listPrograms rows; a VB Collection is 1-based, so
    ''' list row n is item n + 1.
    ''' </summary>
    Dim programProcessNames As New Collection
    ''' <summary>
    ''' Key in mySettings of the program being edited; an empty title means no current program, and
    ''' saving is skipped.
    ''' </summary>
    Dim currentTitle As String
    Dim currentPath As String
    Dim currentDescription As String
    ''' <summary>
    ''' Set while the code itself changes a selection, so the selection handlers neither save nor
    ''' reload.
    ''' </summary>
    Dim suppressEvents As Boolean
    Dim keySettingsClass As clsKeySettings

    Dim modifyKey As String

    Private Sub frmMediaKeys_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        loadSettings()
    End Sub

    ''' <summary>
    ''' Sets up a program that may not yet be in mySettings; loadSettings then starts it with an
    ''' empty settings map and keeps this path and description.
    ''' </summary>
    Public Sub newProgramKey(ByVal title As String, ByVal description As String, ByVal path As String)
        currentDescription = description
        currentTitle = title
        currentPath = path
    End Sub

    ''' <summary>
    ''' Names an existing entry; loadSettings takes its path and description from the stored
    ''' settings.
    ''' </summary>
    Public Sub editProgramKey(ByVal title As String)
        currentTitle = title
    End Sub

    ''' <summary>
    ''' Rebuilds the lists from mySettings, binds the editors to clsKeySettings and shows
    ''' currentTitle's keys. Entries whose TYPE is not "MEDIA" stay in mySettings untouched and are
    ''' saved back unchanged.
    ''' </summary>
    Private Sub loadSettings()
        keySettingsClass = New clsKeySettings
        mySettings = SettingsMod.getSettingsForKey("ProgramKeys")
        Dim keys As IEnumerator = mySettings.Keys.GetEnumerator
        cmbPrograms.Items.Clear()
        programProcessNames.Clear()
        listPrograms.Items.Clear()
        While keys.MoveNext
            Dim setting As HashMap = mySettings(keys.Current)
            If setting("TYPE") = "MEDIA" Then
                listPrograms.Items.Add(setting("DESCRIPTION"))
                cmbPrograms.Items.Add(setting("DESCRIPTION"))
                ' Stored in step with the list rows, so a row index maps to its title.
                programProcessNames.Add(keys.Current)
            End If
        End While


        ' Set up some references to the GUI editors in a key settings object
        Dim tmpHashMap As New HashMap
        ' Each key names a setting field and each value the box holding it. clsKeySettings uses
        ' this table in both directions: loading fills the boxes, saving reads them.
        tmpHashMap.setValue("PLAYPAUSE", txtPlayHotkey)
        tmpHashMap.setValue("TRACKNEXT", txtForwardHotKey)
        tmpHashMap.setValue("TRACKPREV", txtPreviousHotkey)
        tmpHashMap.setValue("MEDIAPLUS", txtPlusHotkey)
        tmpHashMap.setValue("MEDIAMINUS", txtMinusHotkey)
        tmpHashMap.setValue("MEDIAMENU", txtMenuHotkey)
        tmpHashMap.setValue("TRACKFORWARD", txtFastForwardHotkey)
        tmpHashMap.setValue("TRACKREWIND", txtRewindHotkey)

        ' Custom Key Buttons
        tmpHashMap.setValue("MEDIACUSTOMKEY1", txtCustom1)
        tmpHashMap.setValue("MEDIACUSTOMKEY2", txtCustom2)
        tmpHashMap.setValue("MEDIACUSTOMKEY3", txtCustom3)
        tmpHashMap.setValue("MEDIACUSTOMKEY4", txtCustom4)
        tmpHashMap.setValue("MEDIACUSTOMKEY5", txtCustom5)
        tmpHashMap.setValue("MEDIACUSTOMKEY6", txtCustom6)
        tmpHashMap.setValue("MEDIACUSTOMKEY7", txtCustom7)
        tmpHashMap.setValue("MEDIACUSTOMKEY8", txtCustom8)

        ' custom key names
        tmpHashMap.setValue("MEDIACUSTOMKEYNAME1", txtHotkeyName1)
        tmpHashMap.setValue("MEDIACUSTOMKEYNAME2", txtHotkeyName2)
        tmpHashMap.setValue("MEDIACUSTOMKEYNAME3", txtHotkeyName3)
        tmpHashMap.setValue("MEDIACUSTOMKEYNAME4", txtHotkeyName4)
        tmpHashMap.setValue("MEDIACUSTOMKEYNAME5", txtHotkeyName5)
        tmpHashMap.setValue("MEDIACUSTOMKEYNAME6", txtHotkeyName6)
        tmpHashMap.setValue("MEDIACUSTOMKEYNAME7", txtHotkeyName7)
        tmpHashMap.setValue("MEDIACUSTOMKEYNAME8", txtHotkeyName8)

        ' This object will automatically obtain values from the GUI
        keySettingsClass.setFieldMapping(tmpHashMap)

        keySettingsClass.clearAll()

        If listPrograms.Items.Count > 0 Then
        End If

        clearAll()

        ' For a title not found in mySettings, the path and description given to newProgramKey are
        ' kept, and the program gets a fresh map.
        If currentTitle.Length > 0 Then
            If mySettings.ContainsKey(currentTitle) Then
                Dim currentSettings As HashMap = mySettings(currentTitle)
                keySettingsClass.setCurrentKeySettings(currentSettings)
                ' setCurrentKeySettings followed by getSettingsForFields is the pair used to show
                ' a stored program's keys; saving uses setSettingsForFields followed by
                ' getCurrentKeySettings.
                keySettingsClass.getSettingsForFields()

                chkScrollMapping.Checked = currentSettings("SCROLLMAPPING")
                currentPath = currentSettings("PATH")
                currentDescription = currentSettings("DESCRIPTION")

            Else
                keySettingsClass.setCurrentKeySettings(New HashMap)
            End If

            fraOptions.Text = currentDescription + " Setup"
        End If

        ' The program the dialog opens on is shown selected.
        suppressEvents = True
        ' Done with events suppressed, so the handler does not save the empty boxes over the entry
        ' before it is shown.
        listPrograms.SelectedIndex = indexOfName(programProcessNames, currentTitle)
        suppressEvents = False

        TabControl1.SelectedTab = TabControl1.TabPages(0)
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Cancel skips this, so edits made in this session are not passed to saveSettingsForKey.
    ''' </summary>
    Private Sub cmdDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDone.Click
        saveSettings()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Folds the current program's boxes into mySettings first, so the persisted map includes the
    ''' edits still on screen.
    ''' </summary>
    Private Sub saveSettings()
        saveKeysForSelectedItem()
        SettingsMod.saveSettingsForKey("ProgramKeys", mySettings)
    End Sub


    ''' <summary>
    ''' Copies the boxes into the current settings map, stamps the fixed fields and stores the map
    ''' under currentTitle, replacing any entry with that title. A program added with cmdAdd first
    ''' enters mySettings here.
    ''' </summary>
    Private Sub saveKeysForSelectedItem()
        If currentTitle = "" Then Exit Sub
        Dim newSetting As HashMap
        ' This must run before getCurrentKeySettings, or the returned map would lack the edits in
        ' the boxes.
        keySettingsClass.setSettingsForFields()
        newSetting = keySettingsClass.getCurrentKeySettings
        If newSetting Is Nothing Then Exit Sub

        newSetting.setValue("SCROLLMAPPING", chkScrollMapping.Checked)
        newSetting.setValue("TYPE", "MEDIA")
        newSetting.setValue("PATH", currentPath)
        newSetting.setValue("DESCRIPTION", currentDescription)
        newSetting.setValue("ServerManaged", False)

        mySettings.setValue(currentTitle, newSetting)
    End Sub

    ''' <summary>
    ''' Button numbers do not follow the order of the mapping table: button 4 is the menu key and
    ''' button 5 is the plus key.
    ''' </summary>
    Private Sub cmdKeys1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKeys1.Click
        keySettingsClass.setHotKeys(txtPlayHotkey)
    End Sub

    Private Sub cmdKeys2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKeys2.Click
        keySettingsClass.setHotKeys(txtForwardHotKey)

    End Sub

    Private Sub cmdKeys3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKeys3.Click
        keySettingsClass.setHotKeys(txtPreviousHotkey)
    End Sub

    Private Sub cmdKeys4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKeys4.Click
        keySettingsClass.setHotKeys(txtMenuHotkey)
    End Sub

    Private Sub cmdKeys5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKeys5.Click
        keySettingsClass.setHotKeys(txtPlusHotkey)

    End Sub

    Private Sub cmdKeys6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKeys6.Click
        keySettingsClass.setHotKeys(txtMinusHotkey)
    End Sub

    Private Sub cmdKeys7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKeys7.Click
        keySettingsClass.setHotKeys(txtFastForwardHotkey)
    End Sub

    Private Sub cmdKeys8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKeys8.Click
        keySettingsClass.setHotKeys(txtRewindHotkey)
    End Sub

    Private Sub cmdClear1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear1.Click
        ' Fixed media keys have no name box, so Nothing is passed as the second field.
        keySettingsClass.clearField(txtPlayHotkey, Nothing)
    End Sub

    Private Sub cmdClear2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear2.Click
        keySettingsClass.clearField(txtForwardHotKey, Nothing)
    End Sub

    Private Sub cmdClear3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear3.Click
        keySettingsClass.clearField(txtPreviousHotkey, Nothing)
    End Sub

    Private Sub cmdClear4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear4.Click
        keySettingsClass.clearField(txtMenuHotkey, Nothing)
    End Sub

    Private Sub cmdClear5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear5.Click
        keySettingsClass.clearField(txtPlusHotkey, Nothing)
    End Sub

    Private Sub cmdClear6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear6.Click
        keySettingsClass.clearField(txtMinusHotkey, Nothing)
    End Sub

    Private Sub cmdClear7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear7.Click
        keySettingsClass.clearField(txtFastForwardHotkey, Nothing)
    End Sub

    Private Sub cmdClear8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear8.Click
        keySettingsClass.clearField(txtRewindHotkey, Nothing)
    End Sub

    Private Sub cmdCustomClear1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCustomClear1.Click
        ' Custom keys pass their name box too, so the key and its label are cleared together.
        keySettingsClass.clearField(txtCustom1, txtHotkeyName1)
    End Sub

    Private Sub cmdCustomClear2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCustomClear2.Click
        keySettingsClass.clearField(txtCustom2, txtHotkeyName2)
    End Sub

    Private Sub cmdCustomClear3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCustomClear3.Click
        keySettingsClass.clearField(txtCustom3, txtHotkeyName3)
    End Sub

    Private Sub cmdCustomClear4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCustomClear4.Click
        keySettingsClass.clearField(txtCustom4, txtHotkeyName4)
    End Sub

    Private Sub cmdCustomClear5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCustomClear5.Click
        keySettingsClass.clearField(txtCustom5, txtHotkeyName5)
    End Sub

    Private Sub cmdCustomClear6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCustomClear6.Click
        keySettingsClass.clearField(txtCustom6, txtHotkeyName6)
    End Sub

    Private Sub cmdCustomClear7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCustomClear7.Click
        keySettingsClass.clearField(txtCustom7, txtHotkeyName7)
    End Sub

    Private Sub cmdCustomClear8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCustomClear8.Click
        keySettingsClass.clearField(txtCustom8, txtHotkeyName8)
    End Sub

    Private Sub cmdCustomKeys1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCustomKeys1.Click
        keySettingsClass.setHotKeys(txtCustom1)
    End Sub

    Private Sub cmdCustomKeys2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCustomKeys2.Click
        keySettingsClass.setHotKeys(txtCustom2)
    End Sub

    Private Sub cmdCustomKeys3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCustomKeys3.Click
        keySettingsClass.setHotKeys(txtCustom3)
    End Sub

    Private Sub cmdCustomKeys4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCustomKeys4.Click
        keySettingsClass.setHotKeys(txtCustom4)
    End Sub

    Private Sub cmdCustomKeys5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCustomKeys5.Click
        keySettingsClass.setHotKeys(txtCustom5)
    End Sub

    Private Sub cmdCustomKeys6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCustomKeys6.Click
        keySettingsClass.setHotKeys(txtCustom6)
    End Sub

    Private Sub cmdCustomKeys7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCustomKeys7.Click
        keySettingsClass.setHotKeys(txtCustom7)
    End Sub

    Private Sub cmdCustomKeys8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCustomKeys8.Click
        keySettingsClass.setHotKeys(txtCustom8)
    End Sub

    ''' <summary>
    ''' Makes the program selected in listPrograms the current one and shows its keys; with no
    ''' selection there is no current program.
    ''' </summary>
    Private Sub loadKeysForSelectedItem()
        ' Blanks the boxes first, so no key from the previous program remains when the selection
        ' is empty.
        clearAll()
        currentTitle = ""
        If listPrograms.SelectedIndex < 0 Then Exit Sub
        ' Converts the 0-based row to the 1-based Collection: row 0 gives programProcessNames(1).
        currentTitle = programProcessNames(listPrograms.SelectedIndex + 1)
        ' Assumes the title is already in mySettings. Programs added with cmdAdd are stored by
        ' saveKeysForSelectedItem before the selection can move back to them.
        Dim currentSettings As HashMap = mySettings(currentTitle)
        keySettingsClass.setCurrentKeySettings(currentSettings)
        keySettingsClass.getSettingsForFields()
        chkScrollMapping.Checked = currentSettings("SCROLLMAPPING")
        currentPath = currentSettings("PATH")
        currentDescription = currentSettings("DESCRIPTION")
        fraOptions.Text = currentDescription + " Setup"
    End Sub

    ''' <summary>
    ''' A missing setting becomes an empty box instead of an error.
    ''' </summary>
    Private Sub assignSettingToField(ByVal txtBox As TextBox, ByVal thisSetting As HashMap, ByVal key As String)
        If thisSetting(key) Is Nothing Then
            txtBox.Text = ""
        Else
            txtBox.Text = thisSetting(key)
        End If
    End Sub

    Private Sub assignFieldToSetting(ByRef txtBox As TextBox, ByRef thisSetting As HashMap, ByVal key As String)
        thisSetting.setValue(key, txtBox.Text)
    End Sub

    ''' <summary>
    ''' Gives the form a new empty settings map, so the next save cannot write into the previous
    ''' program's map.
    ''' </summary>
    Private Sub clearAll()
        keySettingsClass.clearAll()
        keySettingsClass.setCurrentKeySettings(New HashMap)

        chkScrollMapping.Checked = False

    End Sub

    ''' <summary>
    ''' Like the list handler, it saves the outgoing program, then loads whatever listPrograms has
    ''' selected.
    ''' </summary>
    Private Sub cmbPrograms_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPrograms.SelectedIndexChanged
        If suppressEvents Then Exit Sub

        saveKeysForSelectedItem()
        loadKeysForSelectedItem()
    End Sub

    ''' <summary>
    ''' Resetting FileName first makes a cancelled dialog show up as an empty name.
    ''' </summary>
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Executables|*.exe"
        OpenFileDialog1.ShowDialog()
        If OpenFileDialog1.FileName = "" Then Exit Sub

        ' The outgoing program is saved before currentTitle changes, while its boxes still hold
        ' its keys.
        saveKeysForSelectedItem()
        Dim filenameInfo As System.Diagnostics.FileVersionInfo = System.Diagnostics.FileVersionInfo.GetVersionInfo(OpenFileDialog1.FileName)
        ' A file without version information is refused while the previous program is still current.
        If filenameInfo.FileDescription Is Nothing Then
            MsgBox("Error getting application name")
            Exit Sub
        End If
        currentTitle = Utils.GetFileNameFromPath(OpenFileDialog1.FileName, True)
        currentPath = OpenFileDialog1.FileName

        currentDescription = filenameInfo.FileDescription
        ' A version resource with an empty description falls back to the title.
        If currentDescription = "" Then currentDescription = currentTitle

        ' The new row is selected with events suppressed. The handler would otherwise reload from
        ' mySettings, which has no entry for this title yet.
        suppressEvents = True
        programProcessNames.Add(currentTitle)
        cmbPrograms.Items.Add(currentDescription)
        ' ListBox.Items.Add returns the new row's index, and that value selects the row.
        listPrograms.SelectedIndex = listPrograms.Items.Add(currentDescription)
        suppressEvents = False

        ' Starts the new program with blank boxes and a fresh map; its entry appears in mySettings
        ' at the next save.
        clearAll()

    End Sub

    Private Sub cmdRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemove.Click

        ' Cleared first, so a removal with no selection leaves no current program.
        currentTitle = ""

        Dim selectedItem As Integer = listPrograms.SelectedIndex

        If listPrograms.SelectedIndex < 0 Then Exit Sub
        currentTitle = programProcessNames(selectedItem + 1)

        ' A program that was added but never saved has no entry, so nothing is removed.
        If Not mySettings.ContainsKey(currentTitle) Then Exit Sub


        mySettings.Remove(currentTitle)
        ' Events stay suppressed through the reload. Otherwise the selection change would call
        ' saveKeysForSelectedItem while currentTitle still names the removed program, and write it
        ' back.
        suppressEvents = True

        ' The Collection index is one higher than the list index, as in loadKeysForSelectedItem.
        programProcessNames.Remove(selectedItem + 1)
        listPrograms.Items.RemoveAt(selectedItem)
        If listPrograms.Items.Count > 0 Then
            ' Moves the selection to the last remaining row. With nothing selected,
            ' loadKeysForSelectedItem blanks the boxes and clears currentTitle.
            listPrograms.SelectedIndex = listPrograms.Items.Count - 1
        End If
        loadKeysForSelectedItem()
        suppressEvents = False

    End Sub

    Private Sub listPrograms_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listPrograms.SelectedIndexChanged
        ' Runs before the suppressEvents check, so the buttons follow programmatic selection
        ' changes too.
        updateActionButtonStatus()
        If suppressEvents Then Exit Sub

        saveKeysForSelectedItem()
        loadKeysForSelectedItem()
    End Sub

    Private Sub updateActionButtonStatus()
        ' A SelectedIndex of -1 (no row selected) disables the options frame, Remove and Share;
        ' any row from 0 up enables them.
        Dim enabled As Boolean = (listPrograms.SelectedIndex > -1)
        fraOptions.Enabled = enabled
        cmdRemove.Enabled = enabled
        cmdShare.Enabled = enabled

    End Sub

End Class
