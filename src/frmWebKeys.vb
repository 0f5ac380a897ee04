''' <summary>
''' Edits the browser hot keys stored for each web program under the ProgramKeys setting, one
''' program at a time. loadSettings reads every stored program and lists those of type WEB in
''' cmbPrograms, keeping each one's settings key at the same position in programProcessNames. It
''' then shows the keys of currentTitle in the ten key fields through keySettingsClass. Changing the
''' selection, adding a program or pressing Done first writes the shown fields back into mySettings
''' under currentTitle, and only Done saves mySettings. loadSettings reads currentTitle when the
''' form loads, so newProgramKey or editProgramKey is called first.
''' </summary>
Public Class frmWebKeys


    Private Sub frmWebKeys_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        loadSettings()
    End Sub

    ''' <summary>
    ''' Maps each program's settings key to its own HashMap of TYPE, PATH, DESCRIPTION and key
    ''' entries. Entries of other types stay in it and are saved back as they were read.
    ''' </summary>
    Private mySettings As HashMap

    Private keySettingsClass As clsKeySettings

    ''' <summary>
    ''' Kept parallel to cmbPrograms.Items. It is a 1-based Collection, so combo index i is item i +
    ''' 1.
    ''' </summary>
    Private programProcessNames As New Collection

    ''' <summary>
    ''' Settings key of the program being edited. An empty string means none, and
    ''' saveKeysForSelectedItem then stores nothing.
    ''' </summary>
    Private currentTitle As String

    Private currentPath As String
    Private currentDescription As String

    ''' <summary>
    ''' Set while the code changes cmbPrograms.SelectedIndex itself, so the change handler does not
    ''' save or reload keys in the middle.
    ''' </summary>
    Private suppressEvents As Boolean

    ''' <summary>
    ''' When the title is already stored, loadSettings replaces the path and description given here
    ''' with the stored ones.
    ''' </summary>
    Public Sub newProgramKey(ByVal title As String, ByVal description As String, ByVal path As String)
        currentDescription = description
        currentTitle = title
        currentPath = path
    End Sub

    ''' <summary>
    ''' The path and description are taken from the stored entry when the form loads.
    ''' </summary>
    Public Sub editProgramKey(ByVal title As String)
        currentTitle = title
    End Sub

    Private Sub loadSettings()
        Dim iEnumerator As System.Collections.IEnumerator
        Dim iMap As HashMap

        keySettingsClass = New clsKeySettings
        mySettings = SettingsMod.getSettingsForKey("ProgramKeys")
        iEnumerator = mySettings.Keys.GetEnumerator
        cmbPrograms.Items.Clear()
        programProcessNames.Clear()
        While iEnumerator.MoveNext()
            iMap = mySettings(iEnumerator.Current)
            ' Only WEB entries are listed. The description goes into the combo and the settings
            ' key goes into programProcessNames, so both lists stay at matching positions.
            If iMap("TYPE") = "WEB" Then
                cmbPrograms.Items.Add(iMap("DESCRIPTION"))
                programProcessNames.Add(iEnumerator.Current)
            End If

        End While
        ' Pairs each stored key name with the text box that shows it. keySettingsClass gets this
        ' pairing before any load or save goes through it.
        Dim fieldMapping As HashMap
        fieldMapping = New HashMap
        fieldMapping.setValue("BROWSERHOME", txtKey1)
        fieldMapping.setValue("BROWSERSEARCH", txtKey2)
        fieldMapping.setValue("BROWSERBACK", txtKey3)
        fieldMapping.setValue("BROWSERNEXT", txtKey4)
        fieldMapping.setValue("BROWSERRELOAD", txtKey5)
        fieldMapping.setValue("BROWSERSTOP", txtKey6)
        fieldMapping.setValue("BROWSERPLUS", txtKey7)
        fieldMapping.setValue("BROWSERMINUS", txtKey8)
        fieldMapping.setValue("BROWSERBOOKMARKS", txtKey9)
        fieldMapping.setValue("BROWSERLOCATION", txtKey10)

        keySettingsClass.setFieldMapping(fieldMapping)
        ' Fields are cleared and the key map emptied before loading, so keys from an earlier
        ' setting never show for a title without stored keys, and with no title the keys still work.
        clearAll()
        ' Example: newProgramKey("mybrowser", ...) with no stored mybrowser entry keeps the
        ' description and path passed in and starts from an empty key map. With a stored entry,
        ' the fields, path and description all come from that entry.
        If currentTitle.Length > 0 Then
            If (mySettings.ContainsKey(currentTitle)) Then
                Dim currentSettings As HashMap
                currentSettings = mySettings(currentTitle)
                keySettingsClass.setCurrentKeySettings(currentSettings)
                keySettingsClass.getSettingsForFields()
                currentPath = currentSettings("PATH")
                currentDescription = currentSettings("DESCRIPTION")
            Else
                ' A new title gets no entry in mySettings here. saveKeysForSelectedItem creates it
                ' later.
                keySettingsClass.setCurrentKeySettings(New HashMap)
            End If
            fraMain.Text = currentDescription & " Setup"
        End If
        ' The program the dialog opens on is shown selected.
        suppressEvents = True
        ' Without the flag, the handler would save the empty fields under currentTitle and reload
        ' them.
        cmbPrograms.SelectedIndex = indexOfName(programProcessNames, currentTitle)
        suppressEvents = False
    End Sub
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDone.Click
        saveSettings()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Copies the fields into the current key map and stamps it as a WEB program with the current
    ''' path and description. It then stores the map under currentTitle, replacing any earlier
    ''' entry. The change is made only in mySettings; saveSettings persists it.
    ''' </summary>
    Private Sub saveKeysForSelectedItem()
        Dim iMap As HashMap
        If currentTitle <> "" Then
            keySettingsClass.setSettingsForFields()
            iMap = keySettingsClass.getCurrentKeySettings()
            iMap.setValue("TYPE", "WEB")
            iMap.setValue("PATH", currentPath)
            iMap.setValue("DESCRIPTION", currentDescription)
            iMap.setValue("ServerManaged", False)

            mySettings.setValue(currentTitle, iMap)
        End If
    End Sub
    ''' <summary>
    ''' Builds a complete WEB entry from separate key strings in a fresh map, so no earlier keys
    ''' survive. Unlike saveKeysForSelectedItem, it sets no ServerManaged value. An empty name
    ''' stores nothing.
    ''' </summary>
    Private Sub storeSettingForApp(ByVal name As String, ByVal homeKey As String, ByVal searchKey As String, ByVal previousKey As String, ByVal forwardKey As String, ByVal reloadKey As String, ByVal stopKey As String, ByVal plusKey As String, ByVal minusKey As String, ByVal bookmarksKey As String, ByVal browserLocation As String, ByVal path As String, ByVal description As String)
        Dim iMap As HashMap
        iMap = New HashMap
        If name.Length > 0 Then

            iMap.setValue("BROWSERHOME", homeKey)
            iMap.setValue("BROWSERSEARCH", searchKey)
            iMap.setValue("BROWSERBACK", previousKey)
            iMap.setValue("BROWSERNEXT", forwardKey)
            iMap.setValue("BROWSERRELOAD", reloadKey)
            iMap.setValue("BROWSERSTOP", stopKey)
            iMap.setValue("BROWSERPLUS", plusKey)
            iMap.setValue("BROWSERMINUS", minusKey)
            iMap.setValue("BROWSERBOOKMARKS", bookmarksKey)
            iMap.setValue("BROWSERLOCATION", browserLocation)
            iMap.setValue("TYPE", "WEB")
            iMap.setValue("PATH", path)
            iMap.setValue("DESCRIPTION", description)
            mySettings.setValue(name, iMap)
        End If
    End Sub

    ''' <summary>
    ''' The fields on screen are captured before the whole map is written back. Cancel closes
    ''' without calling this.
    ''' </summary>
    Private Sub saveSettings()
        saveKeysForSelectedItem()
        SettingsMod.saveSettingsForKey("ProgramKeys", mySettings)
    End Sub
    ''' <summary>
    ''' Makes the program selected in cmbPrograms the current one and shows its keys; with no
    ''' selection there is no current program.
    ''' </summary>
    Private Sub loadKeysForSelectedItem()
        clearAll()
        currentTitle = ""
        If cmbPrograms.SelectedIndex < 0 Then Exit Sub
        ' Example: the third combo entry has SelectedIndex 2, which is Collection item 3.
        currentTitle = programProcessNames.Item(cmbPrograms.SelectedIndex + 1)
        Dim iMap As HashMap = mySettings(currentTitle)
        keySettingsClass.setCurrentKeySettings(iMap)
        keySettingsClass.getSettingsForFields()
        currentPath = iMap("PATH")
        currentDescription = iMap("DESCRIPTION")
        fraMain.Text = currentDescription & " Setup"
    End Sub

    ''' <summary>
    ''' Empties the fields and gives keySettingsClass a new map, so a later save cannot carry the
    ''' previous program's keys into another program.
    ''' </summary>
    Private Sub clearAll()

        keySettingsClass.clearAll()
        keySettingsClass.setCurrentKeySettings(New HashMap)
    End Sub

    ''' <summary>
    ''' Each cmdKeysN button works on the field txtKeyN, which has the same number.
    ''' </summary>
    Private Sub cmdKeys1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKeys1.Click
        keySettingsClass.setHotKeys(txtKey1)
    End Sub
    Private Sub cmdKeys2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKeys2.Click
        keySettingsClass.setHotKeys(txtKey2)
    End Sub

    Private Sub cmdKeys3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKeys3.Click
        keySettingsClass.setHotKeys(txtKey3)

    End Sub
    Private Sub cmdKeys4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKeys4.Click
        keySettingsClass.setHotKeys(txtKey4)
    End Sub

    Private Sub cmdKeys5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKeys5.Click
        keySettingsClass.setHotKeys(txtKey5)

    End Sub

    Private Sub cmdKeys6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKeys6.Click
        keySettingsClass.setHotKeys(txtKey6)
    End Sub

    Private Sub cmdKeys7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKeys7.Click
        keySettingsClass.setHotKeys(txtKey7)
    End Sub

    Private Sub cmdKeys8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKeys8.Click
        keySettingsClass.setHotKeys(txtKey8)

    End Sub

    Private Sub cmdKeys9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKeys9.Click
        keySettingsClass.setHotKeys(txtKey9)
    End Sub

    Private Sub cmdKeys10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKeys10.Click
        keySettingsClass.setHotKeys(txtKey10)
    End Sub

    ''' <summary>
    ''' Each cmdClearN button clears the field txtKeyN, which has the same number.
    ''' </summary>
    Private Sub cmdClear1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear1.Click
        keySettingsClass.clearField(txtKey1, Nothing)
    End Sub

    Private Sub cmdClear2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear2.Click
        keySettingsClass.clearField(txtKey2, Nothing)
    End Sub

    Private Sub cmdClear3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear3.Click
        keySettingsClass.clearField(txtKey3, Nothing)
    End Sub

    Private Sub cmdClear4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear4.Click
        keySettingsClass.clearField(txtKey4, Nothing)
    End Sub

    Private Sub cmdClear5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear5.Click
        keySettingsClass.clearField(txtKey5, Nothing)
    End Sub

    Private Sub cmdClear6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear6.Click
        keySettingsClass.clearField(txtKey6, Nothing)
    End Sub

    Private Sub cmdClear7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear7.Click
        keySettingsClass.clearField(txtKey7, Nothing)

    End Sub

    Private Sub cmdClear8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear8.Click
        keySettingsClass.clearField(txtKey8, Nothing)

    End Sub

    Private Sub cmdClear9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear9.Click
        keySettingsClass.clearField(txtKey9, Nothing)

    End Sub

    Private Sub cmdClear10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear10.Click
        keySettingsClass.clearField(txtKey10, Nothing)
    End Sub


    Private Sub cmbPrograms_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPrograms.SelectedIndexChanged
        If suppressEvents Then
            Exit Sub
        End If
        ' The save must come first, while currentTitle still names the program being left.
        ' Otherwise its edits are lost, and a program just added would have no entry for
        ' loadKeysForSelectedItem to read.
        saveKeysForSelectedItem()
        loadKeysForSelectedItem()
    End Sub

    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        ' The file name is reset so that a cancelled dialog leaves it empty, and nothing is added.
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Executables|*.exe"
        OpenFileDialog1.ShowDialog()
        If OpenFileDialog1.FileName <> "" Then
            ' The previous program's keys are stored before currentTitle is replaced.
            saveKeysForSelectedItem()
            Dim versionInfo As FileVersionInfo = FileVersionInfo.GetVersionInfo(OpenFileDialog1.FileName)
            ' This exit happens before the combo entry is added, while currentTitle and currentPath
            ' still hold the previous program.
            If versionInfo.FileDescription Is Nothing Then
                MsgBox("Error getting application name")
                Exit Sub
            End If
            ' Nothing is saved for the new title until the selection moves away or Done is
            ' pressed.
            currentTitle = Utils.GetFileNameFromPath(OpenFileDialog1.FileName, True)
            currentPath = OpenFileDialog1.FileName
            currentDescription = versionInfo.FileDescription
            ' Falls back to the file-based title when the executable has an empty description.
            If currentDescription = "" Then
                currentDescription = currentTitle
            End If
            ' Without the flag, the handler would save the previous program's fields under the new
            ' title.
            suppressEvents = True
            programProcessNames.Add(currentTitle)
            ' Items.Add returns the new item's index. The entry is appended at the end of both
            ' lists, so they stay parallel.
            cmbPrograms.SelectedIndex = cmbPrograms.Items.Add(currentDescription)
            suppressEvents = False
            clearAll()
        End If

    End Sub


    ''' <summary>
    ''' Example: a program added with cmdAdd and not yet switched away from has no entry in
    ''' mySettings. Removing it then changes nothing except currentTitle.
    ''' </summary>
    Private Sub cmdRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemove.Click
        currentTitle = ""
        If cmbPrograms.SelectedIndex < 0 Then
            Exit Sub
        End If
        currentTitle = programProcessNames.Item(cmbPrograms.SelectedIndex + 1)
        If mySettings.ContainsKey(currentTitle) Then
            mySettings.Remove(currentTitle)
            suppressEvents = True
            ' Both lists drop the item at the same position. The Collection goes first, while
            ' SelectedIndex still points at the removed program.
            programProcessNames.Remove(cmbPrograms.SelectedIndex + 1)
            cmbPrograms.Items.RemoveAt(cmbPrograms.SelectedIndex)
            If cmbPrograms.Items.Count > 0 Then
                ' The last remaining program becomes the selection. With none left,
                ' loadKeysForSelectedItem clears the fields and empties currentTitle.
                cmbPrograms.SelectedIndex = cmbPrograms.Items.Count - 1
            End If
            ' This runs under suppressEvents because the handler would save the fields under the
            ' removed title and put it back into mySettings.
            loadKeysForSelectedItem()
            suppressEvents = False

        End If

    End Sub

End Class
