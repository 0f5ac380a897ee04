''' <summary>
''' Keeps a mapping from setting keys to text boxes plus a current key-setting map, and moves values
''' between them. Both maps come from the setters and are used by the other methods, and a box is
''' matched to its key by control name. setHotKeys seeds the hotkey dialog with the stored value
''' and, unless it is cancelled, writes the result to the box and the map. getSettingsForFields
''' fills boxes from the map, and setSettingsForFields copies name boxes back.
''' </summary>
Public Class clsKeySettings
    Private fieldMapping As HashMap
    Private currentKeySetting As HashMap
    Sub New()
        fieldMapping = New HashMap()
    End Sub
    Public Function getCurrentKeySettings()
        Return currentKeySetting
    End Function
    Public Sub setCurrentKeySettings(ByRef keySettings As HashMap)
        currentKeySetting = keySettings
    End Sub
    Public Sub setFieldMapping(ByRef mapping As HashMap)
        fieldMapping = mapping
    End Sub
    Public Function setHotKeys(ByRef editField As TextBox) As String
        Dim fieldKey As String
        Dim errString As String
        fieldKey = getKeyForField(editField)
        errString = ""
        If currentKeySetting(fieldKey) IsNot Nothing Then
            frmNewHotkey.setHotkeyData(CStr(currentKeySetting(fieldKey)))
        End If
        frmNewHotkey.ShowDialog()
        If Not frmNewHotkey.canceled Then
            editField.Text = frmNewHotkey.getDisplayText()
            ' The box shows the dialog's display text, while the map stores its separate data
            ' string, so the two can differ.
            currentKeySetting.setValue(fieldKey, frmNewHotkey.getDataString())
        End If
        frmNewHotkey.Close()
        Return errString
    End Function
    Public Sub clearField(ByRef editField As TextBox, Optional ByRef nameField As TextBox = Nothing)
        Dim fieldKey As String
        fieldKey = getKeyForField(editField)
        editField.Text = ""
        currentKeySetting.setValue(fieldKey, "")
        If nameField IsNot Nothing Then
            nameField.Text = ""
        End If
    End Sub
    Public Function getKeyForField(ByRef editField As TextBox) As String
        Dim de As DictionaryEntry
        Dim tb As TextBox
        Dim key As String
        key = ""
        ' Linear scan where the first entry whose box has the same Name wins, and key stays empty
        ' if none match.
        For Each de In fieldMapping
            tb = fieldMapping(de.Key)
            If editField.Name = tb.Name Then
                key = de.Key
                Exit For
            End If
        Next
        Return key
    End Function
    Public Sub clearAll()
        Dim de As DictionaryEntry
        Dim tb As TextBox
        For Each de In fieldMapping
            tb = fieldMapping(de.Key)
            tb.Text = ""
        Next
    End Sub
    Public Sub setSettingsForFields()
        Dim de As DictionaryEntry
        Dim tb As TextBox
        Dim keySettings As HashMap
        If currentKeySetting Is Nothing Then Exit Sub
        keySettings = currentKeySetting
        For Each de In fieldMapping
            tb = fieldMapping(de.Key)
            ' IndexOf > 0 needs "NAME" after the first character, so "KEY1NAME" (index 4) is
            ' copied but "NAME1" (index 0) is not.
            If de.Key.ToString.IndexOf("NAME") > 0 Then
                keySettings.setValue(de.Key, tb.Text)
            End If
            ' Fills absent keys with an empty string so every mapped key has an entry afterwards.
            If keySettings(de.Key) Is Nothing Then keySettings.setValue(de.Key, "")
        Next
    End Sub
    Public Sub getSettingsForFields()
        Dim de As DictionaryEntry
        Dim tb As TextBox
        Dim value As Object
        For Each de In fieldMapping
            value = currentKeySetting(de.Key)
            If value IsNot Nothing Then
                tb = fieldMapping(de.Key)
                ' Values that stringIsCode accepts show SCRIPT_DISPLAY_TAG instead of their raw
                ' text.
                If stringIsCode(CStr(value), "") Then
                    tb.Text = SCRIPT_DISPLAY_TAG
                Else
                    tb.Text = value
                End If
            End If
        Next
    End Sub
End Class
