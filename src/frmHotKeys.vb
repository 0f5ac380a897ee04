''' <summary>
''' Lets the user assign an action, either a keystroke sequence or a program path, to four named
''' hotkeys, nine gestures, two SB slots and a scroll-tap button, and persists them in the
''' "FunctionKeys" settings table. On Load, loadSettings copies each stored entry into a per-slot
''' data string, an is-program flag and the slot's text boxes. The button handlers then change those
''' fields through the frmNewHotkey dialog, the file picker or the clear buttons. Nothing is written
''' until Done, when saveSettings rebuilds every entry from the fields and saves the table together
''' with the middle-mouse option; Cancel only closes. A slot is tied to its tag only by the matching
''' calls in loadSettings and saveSettings, so adding a slot means editing both.
''' </summary>
Public Class frmHotKeys
    'Variable that stores whether the hotkey data is about a program (true) or key sequence (false)
    Dim key1isProgram As Boolean
    Dim key2isProgram As Boolean
    Dim key3isProgram As Boolean
    Dim key4isProgram As Boolean
    ''' <summary>
    ''' Flag for the scroll-tap button, paired with STData and stored under tag "B1".
    ''' </summary>
    Dim buttonkey1isProgram As Boolean
    ''' <summary>
    ''' Gesture flags g1 to g9 follow the tag order used in loadSettings and saveSettings, from
    ''' FOURFINGERSWIPELEFT through THREEFINGERDOUBLETAP.
    ''' </summary>
    Dim g1isProgram As Boolean
    Dim g2isProgram As Boolean
    Dim g3isProgram As Boolean
    Dim g4isProgram As Boolean
    Dim g5isProgram As Boolean
    Dim g6isProgram As Boolean
    Dim g7isProgram As Boolean
    Dim g8isProgram As Boolean
    Dim g9isProgram As Boolean

    'Current settings
    Dim mySettings As Hashtable

    'Currently selected hotkey data ("keystroke1,keystroke2,..." or path of program as a string.
    Dim HK1Data As String
    ''' <summary>
    ''' Each data string stays Nothing until loadSetting finds a stored entry or the user picks
    ''' something, and it is set to "" by the matching clear button.
    ''' </summary>
    Dim HK2Data As String
    Dim HK3Data As String
    Dim HK4Data As String
    ''' <summary>
    ''' Data for the scroll-tap button under tag "B1".
    ''' </summary>
    Dim STData As String
    Dim G1Data As String
    Dim G2Data As String
    Dim G3Data As String
    Dim G4Data As String
    Dim G5Data As String
    Dim G6Data As String
    Dim G7Data As String
    Dim G8Data As String
    Dim G9Data As String
    ''' <summary>
    ''' The SB slots have no is-program flag, because saveSettings always stores them as keystrokes.
    ''' </summary>
    Dim SB1Data As String
    Dim SB2Data As String

    Private Sub frmHotKeys_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Must run before any button handler, since every handler and saveSettings work on the
        ' fields and the mySettings table filled here.
        loadSettings()
    End Sub

    Private Sub loadSettings()
        'get keys previously stored in settings object
        mySettings = SettingsMod.getSettingsForKey("FunctionKeys") 'Set private hashtable variable to Hashtable retrieved from Settings
        'Load settings from mySettings
        key1isProgram = loadSetting(HK1Data, "HK1", txtHotkey1, txtHotkeyName1)
        key2isProgram = loadSetting(HK2Data, "HK2", txtHotkey2, txtHotkeyName2)
        key3isProgram = loadSetting(HK3Data, "HK3", txtHotkey3, txtHotkeyName3)
        key4isProgram = loadSetting(HK4Data, "HK4", txtHotkey4, txtHotkeyName4)
        ' Gesture slots pass no name box, so their names come from the fixed labels in
        ' saveSettings.
        g1isProgram = loadSetting(G1Data, "FOURFINGERSWIPELEFT", txtGestureHotkey1)
        g2isProgram = loadSetting(G2Data, "FOURFINGERSWIPERIGHT", txtGestureHotkey2)
        g3isProgram = loadSetting(G3Data, "FOURFINGERSWIPEUP", txtGestureHotkey3)
        g4isProgram = loadSetting(G4Data, "FOURFINGERSWIPEDOWN", txtGestureHotkey4)
        g5isProgram = loadSetting(G5Data, "FOURFINGERPINCH", txtGestureHotkey5)
        g6isProgram = loadSetting(G6Data, "FOURFINGERSPREAD", txtGestureHotkey6)
        g7isProgram = loadSetting(G7Data, "THREEFINGERSINGLETAP", txtGestureHotkey7)
        g8isProgram = loadSetting(G8Data, "TWOFINGERDOUBLETAP", txtGestureHotkey8)
        g9isProgram = loadSetting(G9Data, "THREEFINGERDOUBLETAP", txtGestureHotkey9)
        ' The returned flag is discarded for the SB slots, and only their data string and text box
        ' are filled.
        loadSetting(SB1Data, "SB1", txtSBHotkey1)
        loadSetting(SB2Data, "SB2", txtSBHotkey2)
        buttonkey1isProgram = loadSetting(STData, "B1", txtButtonKey1)
        ' When the middle-mouse option is on, the scroll-tap panel is disabled.
        ' chkMiddleMouse_Click applies the same rule when the box is clicked.
        chkMiddleMouse.Checked = My.Settings.EnableMiddleMouseButton
        panelScrollTap.Enabled = Not chkMiddleMouse.Checked
    End Sub

    ''' <summary>
    ''' Fills one slot from mySettings. It sets the ByRef data variable and the text boxes, and
    ''' returns whether the entry is a program. Both boxes are cleared first, so a missing tag shows
    ''' blank. If the tag is absent, keyVar is left untouched and the function returns False, the
    ''' default value of isProgram.
    ''' </summary>
    Private Function loadSetting(ByRef keyVar As String, ByVal tag As String, ByVal txtBox As TextBox, Optional ByVal txtBoxName As TextBox = Nothing) As Boolean
        If Not txtBoxName Is Nothing Then
            txtBoxName.Text = ""
        End If
        txtBox.Text = ""
        Dim isProgram As Boolean
        ' Tags are looked up in lower case, so "HK1" reads the entry stored under "hk1".
        If mySettings.ContainsKey(tag.ToLower) Then
            Dim setting As HashMap = DirectCast(mySettings.Item(tag.ToLower), HashMap)
            If Not txtBoxName Is Nothing Then
                txtBoxName.Text = setting("Name")
            End If
            ' The stored "isProgram" value chooses which of the two stored strings holds the
            ' slot's data.
            If setting("isProgram") Then
                keyVar = setting("ProgramString")
                txtBox.Text = setting("ProgramString")
                isProgram = True
            Else
                keyVar = setting("KeyString")
                Dim keyString As String = setting("KeyString")
                Dim command As String = ""
                ' For a key string that Utils.stringIsCode accepts, the box shows
                ' Globals.SCRIPT_DISPLAY_TAG instead of the raw text. keyVar still holds the full
                ' string, so saving writes it back unchanged.
                If Utils.stringIsCode(keyString, command) Then
                    txtBox.Text = Globals.SCRIPT_DISPLAY_TAG
                Else
                    txtBox.Text = setting("KeyString")
                End If
                isProgram = False
            End If
        End If
        Return isProgram
    End Function

    ''' <summary>
    ''' Rebuilds each slot's entry in mySettings from the form fields, then saves the table under
    ''' "FunctionKeys", then saves the middle-mouse option through My.Settings.
    ''' </summary>
    Private Sub saveSettings()
        storeSettingsForTag("HK1", HK1Data, txtHotkeyName1.Text, key1isProgram)
        storeSettingsForTag("HK2", HK2Data, txtHotkeyName2.Text, key2isProgram)
        storeSettingsForTag("HK3", HK3Data, txtHotkeyName3.Text, key3isProgram)
        storeSettingsForTag("HK4", HK4Data, txtHotkeyName4.Text, key4isProgram)
        ' Gesture names are fixed labels, so a gesture entry passes the name check in
        ' storeSettingsForTag whenever its data is non-empty.
        storeSettingsForTag("FOURFINGERSWIPELEFT", G1Data, "Guesture 1", g1isProgram)
        storeSettingsForTag("FOURFINGERSWIPERIGHT", G2Data, "Guesture 2", g2isProgram)
        storeSettingsForTag("FOURFINGERSWIPEUP", G3Data, "Guesture 3", g3isProgram)
        storeSettingsForTag("FOURFINGERSWIPEDOWN", G4Data, "Guesture 4", g4isProgram)
        storeSettingsForTag("FOURFINGERPINCH", G5Data, "Guesture 5", g5isProgram)
        storeSettingsForTag("FOURFINGERSPREAD", G6Data, "Guesture 6", g6isProgram)
        storeSettingsForTag("THREEFINGERSINGLETAP", G7Data, "Guesture 7", g7isProgram)
        storeSettingsForTag("TWOFINGERDOUBLETAP", G8Data, "Guesture 8", g8isProgram)
        storeSettingsForTag("THREEFINGERDOUBLETAP", G9Data, "Guesture 9", g9isProgram)
        ' SB entries are always stored with isProgram False.
        storeSettingsForTag("SB1", SB1Data, txtSBHotkey1.Text, False)
        storeSettingsForTag("SB2", SB2Data, txtSBHotkey2.Text, False)
        storeSettingsForTag("B1", STData, "Scroll Tap", buttonkey1isProgram)
        ' DirectCast only succeeds if the object loaded in loadSettings is really a HashMap at
        ' runtime; otherwise it throws InvalidCastException and nothing is saved.
        SettingsMod.saveSettingsForKey("FunctionKeys", DirectCast(mySettings, HashMap))
        My.Settings.EnableMiddleMouseButton = chkMiddleMouse.Checked
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Replaces one tag's entry in mySettings. The old entry is always removed first, and a new
    ''' HashMap with Name, isProgram, ProgramString and KeyString is added only when the data passes
    ''' the check below.
    ''' </summary>
    Private Sub storeSettingsForTag(ByVal tag As String, ByVal keystring As String, ByVal name As String, ByVal isProgram As Boolean)
        Dim setting As New HashMap
        If mySettings.ContainsKey(tag.ToLower) Then
            mySettings.Remove(tag.ToLower)
        End If
        ' Both the data and the name must be non-empty. For example, HK1 with keystrokes but an
        ' empty txtHotkeyName1 ends up with no entry, because the old one was already removed
        ' above. This is also how a cleared slot is deleted.
        If Not keystring Is Nothing AndAlso keystring.Length > 0 And name.Length > 0 Then
            setting.setValue("Name", name)
            setting.setValue("isProgram", isProgram)
            ' The unused one of the two strings is stored as "", so each saved entry carries both
            ' keys for loadSetting to read.
            If isProgram Then
                setting.setValue("ProgramString", keystring)
                setting.setValue("KeyString", "")
            Else
                setting.setValue("ProgramString", "")
                setting.setValue("KeyString", keystring)
            End If
            mySettings.Add(tag, setting)
        End If
    End Sub

    ''' <summary>
    ''' Closes without calling saveSettings, so neither mySettings nor My.Settings is written.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Close()
    End Sub

    Private Sub cmdDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDone.Click
        saveSettings()
        Close()
    End Sub

    Private Sub cmdKeys1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKeys1.Click
        setHotKeys(HK1Data, txtHotkey1, key1isProgram)
    End Sub

    Private Sub cmdKeys2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKeys2.Click
        setHotKeys(HK2Data, txtHotkey2, key2isProgram)
    End Sub

    Private Sub cmdKeys3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKeys3.Click
        setHotKeys(HK3Data, txtHotkey3, key3isProgram)
    End Sub

    Private Sub cmdKeys4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKeys4.Click
        setHotKeys(HK4Data, txtHotkey4, key4isProgram)
    End Sub

    Private Sub cmdButtonKeys1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdButtonKeys1.Click
        setHotKeys(STData, txtButtonKey1, buttonkey1isProgram)
    End Sub

    ''' <summary>
    ''' Opens frmNewHotkey to edit one slot's keystrokes. It updates the ByRef data string and
    ''' program flag only when the dialog is not canceled.
    ''' </summary>
    Private Function setHotKeys(ByRef dataVar As String, ByVal textField As TextBox, ByRef isProgField As Boolean) As String
        Dim returnVal = False
        ' Pre-fills the dialog only when the slot currently holds keystrokes, so a program path is
        ' never handed to the dialog as key data.
        If Not isProgField Then
            frmNewHotkey.setHotkeyData(dataVar)
        End If
        frmNewHotkey.ShowDialog()
        ' If the dialog is canceled, the slot keeps its old data, text and flag.
        If Not frmNewHotkey.canceled Then
            textField.Text = frmNewHotkey.getDisplayText()
            dataVar = frmNewHotkey.getDataString()
            ' Clearing the flag makes a slot that held a program get saved as keystrokes from now
            ' on.
            isProgField = False
            returnVal = True
        End If
        ' Closes the dialog instance after reading its results.
        frmNewHotkey.Close()
        Return returnVal
    End Function

    Private Sub cmdProg1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdProg1.Click
        addProgram(HK1Data, txtHotkey1, key1isProgram)
    End Sub

    Private Sub cmdProg2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdProg2.Click
        addProgram(HK2Data, txtHotkey2, key2isProgram)
    End Sub

    Private Sub cmdProg3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdProg3.Click
        addProgram(HK3Data, txtHotkey3, key3isProgram)
    End Sub

    Private Sub cmdProg4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdProg4.Click
        addProgram(HK4Data, txtHotkey4, key4isProgram)
    End Sub

    Private Sub cmdButtonProgram1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdButtonProgram1.Click
        addProgram(STData, txtButtonKey1, buttonkey1isProgram)
    End Sub

    ''' <summary>
    ''' Lets the user pick an .exe or .bat file and stores its full path as the slot's data, marking
    ''' the slot as a program.
    ''' </summary>
    Private Sub addProgram(ByRef dataVar As String, ByVal textField As TextBox, ByRef isProgBool As Boolean)
        ' Resetting FileName stops a path chosen on an earlier call from being taken as a new
        ' selection.
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Executables|*.exe;*.bat"
        OpenFileDialog1.ShowDialog()
        ' The dialog's result is ignored. Canceling leaves FileName as "", so the slot keeps its
        ' old values.
        If Not OpenFileDialog1.FileName = "" Then
            textField.Text = OpenFileDialog1.FileName
            dataVar = OpenFileDialog1.FileName
            isProgBool = True
        End If
    End Sub

    Private Sub cmdClear1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear1.Click
        ' Only the text and data are cleared, and the program flag keeps its value. Because
        ' storeSettingsForTag drops entries with empty data, this slot is deleted on save.
        txtHotkey1.Text = ""
        HK1Data = ""
    End Sub

    Private Sub cmdClear2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear2.Click
        txtHotkey2.Text = ""
        HK2Data = ""
    End Sub

    Private Sub cmdClear3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear3.Click
        txtHotkey3.Text = ""
        HK3Data = ""
    End Sub

    Private Sub cmdClear4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear4.Click
        txtHotkey4.Text = ""
        HK4Data = ""
    End Sub

    Private Sub cmdButtonClear1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdButtonClear1.Click
        txtButtonKey1.Text = ""
        STData = ""
    End Sub

    Private Sub chkMiddleMouse_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMiddleMouse.CheckedChanged
    End Sub

    ''' <summary>
    ''' Handled on Click, so the panel follows the user's clicks. loadSettings sets the initial
    ''' state itself.
    ''' </summary>
    Private Sub chkMiddleMouse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMiddleMouse.Click
        panelScrollTap.Enabled = Not chkMiddleMouse.Checked
    End Sub

    ''' <summary>
    ''' Gesture program buttons use the same addProgram flow as the hotkeys, each with its own
    ''' gesture's data, box and flag.
    ''' </summary>
    Private Sub cmdGestureProgram1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGestureProgram1.Click
        addProgram(G1Data, txtGestureHotkey1, g1isProgram)
    End Sub

    Private Sub cmdGestureProgram2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGestureProgram2.Click
        addProgram(G2Data, txtGestureHotkey2, g2isProgram)
    End Sub

    Private Sub cmdGestureProgram3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGestureProgram3.Click
        addProgram(G3Data, txtGestureHotkey3, g3isProgram)
    End Sub

    Private Sub cmdGestureProgram4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGestureProgram4.Click
        addProgram(G4Data, txtGestureHotkey4, g4isProgram)
    End Sub

    Private Sub cmdGestureProgram5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGestureProgram5.Click
        addProgram(G5Data, txtGestureHotkey5, g5isProgram)
    End Sub

    Private Sub cmdGestureProgram6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGestureProgram6.Click
        addProgram(G6Data, txtGestureHotkey6, g6isProgram)
    End Sub

    Private Sub cmdGestureProgram7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGestureProgram7.Click
        addProgram(G7Data, txtGestureHotkey7, g7isProgram)
    End Sub

    Private Sub cmdGestureProgram8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGestureProgram8.Click
        addProgram(G8Data, txtGestureHotkey8, g8isProgram)
    End Sub

    Private Sub cmdGestureProgram9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGestureProgram9.Click
        addProgram(G9Data, txtGestureHotkey9, g9isProgram)
    End Sub

    Private Sub cmdGestureKeys1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGestureKeys1.Click
        ' Gesture key buttons edit keystrokes through setHotKeys, which clears the gesture's
        ' program flag on success.
        setHotKeys(G1Data, txtGestureHotkey1, g1isProgram)
    End Sub

    Private Sub cmdGestureKeys2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGestureKeys2.Click
        setHotKeys(G2Data, txtGestureHotkey2, g2isProgram)
    End Sub

    Private Sub cmdGestureKeys3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGestureKeys3.Click
        setHotKeys(G3Data, txtGestureHotkey3, g3isProgram)
    End Sub

    Private Sub cmdGestureKeys4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGestureKeys4.Click
        setHotKeys(G4Data, txtGestureHotkey4, g4isProgram)
    End Sub

    Private Sub cmdGestureKeys5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGestureKeys5.Click
        setHotKeys(G5Data, txtGestureHotkey5, g5isProgram)
    End Sub

    Private Sub cmdGestureKeys6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGestureKeys6.Click
        setHotKeys(G6Data, txtGestureHotkey6, g6isProgram)
    End Sub

    Private Sub cmdGestureKeys7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGestureKeys7.Click
        setHotKeys(G7Data, txtGestureHotkey7, g7isProgram)
    End Sub

    Private Sub cmdGestureKeys8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGestureKeys8.Click
        setHotKeys(G8Data, txtGestureHotkey8, g8isProgram)
    End Sub

    Private Sub cmdGestureKeys9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGestureKeys9.Click
        setHotKeys(G9Data, txtGestureHotkey9, g9isProgram)
    End Sub

    Private Sub cmdGestureClear1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGestureClear1.Click
        ' Like the hotkey clear buttons, the gesture's entry is removed on save because its data
        ' is now empty.
        txtGestureHotkey1.Text = ""
        G1Data = ""
    End Sub

    Private Sub cmdGestureClear2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGestureClear2.Click
        txtGestureHotkey2.Text = ""
        G2Data = ""
    End Sub

    Private Sub cmdGestureClear3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGestureClear3.Click
        txtGestureHotkey3.Text = ""
        G3Data = ""
    End Sub

    Private Sub cmdGestureClear4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGestureClear4.Click
        txtGestureHotkey4.Text = ""
        G4Data = ""
    End Sub

    Private Sub cmdGestureClear5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGestureClear5.Click
        txtGestureHotkey5.Text = ""
        G5Data = ""
    End Sub

    Private Sub cmdGestureClear6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGestureClear6.Click
        txtGestureHotkey6.Text = ""
        G6Data = ""
    End Sub

    Private Sub cmdGestureClear7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGestureClear7.Click
        txtGestureHotkey7.Text = ""
        G7Data = ""
    End Sub

    Private Sub cmdGestureClear8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGestureClear8.Click
        txtGestureHotkey8.Text = ""
        G8Data = ""
    End Sub

    Private Sub cmdGestureClear9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGestureClear9.Click
        txtGestureHotkey9.Text = ""
        G9Data = ""
    End Sub

    Private Sub cmdSb1Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSb1Clear.Click
        ' Emptying SB1Data makes storeSettingsForTag drop the "SB1" entry on save.
        txtSBHotkey1.Text = ""
        SB1Data = ""
    End Sub

    Private Sub cmdSB2Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSB2Clear.Click
        txtSBHotkey2.Text = ""
        SB2Data = ""
    End Sub

    Private Sub cmdSB1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSB1.Click
        ' The literal False is passed ByRef as a temporary copy. The dialog is therefore always
        ' pre-filled with SB1Data, and the flag set by setHotKeys is discarded.
        setHotKeys(SB1Data, txtSBHotkey1, False)
    End Sub

    Private Sub cmdSB2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSB2.Click
        setHotKeys(SB2Data, txtSBHotkey2, False)
    End Sub
End Class
