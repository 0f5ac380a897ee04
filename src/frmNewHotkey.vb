''' <summary>
''' Dialog for editing one hotkey action, which is either a keyboard combination or a script. A
''' caller can fill it from a stored string with setHotkeyData and show it. It then checks canceled
''' or DialogResult and reads the result with getDataString and getDisplayText. Keyboard data is
''' modifier names joined by plus signs with the key last, the same layout setHotkeyData parses
''' back. The checked radio button decides which format both readers produce.
''' </summary>
Public Class frmNewHotkey
    ''' <summary>
    ''' Set True by Cancel and False by a valid OK; closing the form any other way leaves its
    ''' starting value of False.
    ''' </summary>
    Public canceled As Boolean
    Private hotkeyIndex As Integer
    Private datasource As HashMap

    ''' <param name="data">either script or keyboard shortcut</param>
    Public Sub setHotkeyData(ByVal data As String)
        ' A Nothing argument leaves every control as it is.
        If data Is Nothing Then Exit Sub

        Dim code As String = ""

        ' When stringIsCode accepts the data, the text it returns through code fills the script
        ' box; anything else is read as a keyboard combination.
        If stringIsCode(data, code) Then
            Me.radioScript.Checked = True
            Me.txtCode.Text = code
        Else
            Me.radioKeyboard.Checked = True
            ' Modifiers are found by substring search, and boxes are only checked here, never
            ' cleared; "Control+Alt+F5" checks Ctrl and Alt.
            If data.IndexOf("Control") >= 0 Then Me.chkCtrl.Checked = True
            If data.IndexOf("Win") >= 0 Then Me.chkWin.Checked = True
            If data.IndexOf("Alt") >= 0 Then Me.chkAlt.Checked = True
            If data.IndexOf("Shift") >= 0 Then Me.chkShift.Checked = True

            ' Split returns at least one piece for a non-null string, so the last piece is the
            ' key: "Control+Alt+F5" gives "F5", and "Tab" gives "Tab".
            Dim sparse() As String = data.Split("+"c)
            If UBound(sparse) >= 0 Then Me.cmbKeys.Text = sparse(sparse.Length - 1)
        End If
    End Sub

    Private Sub frmNewHotkey_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.cmbKeys.Items.Add("Enter")
        Me.cmbKeys.Items.Add("Delete")
        Me.cmbKeys.Items.Add("Backspace")
        Me.cmbKeys.Items.Add("Escape")
        Me.cmbKeys.Items.Add("Tab")
        Me.cmbKeys.Items.Add("Space")
        Me.cmbKeys.Items.Add("Left")
        Me.cmbKeys.Items.Add("Right")
        Me.cmbKeys.Items.Add("Up")
        Me.cmbKeys.Items.Add("Down")
        Me.cmbKeys.Items.Add("Home")
        Me.cmbKeys.Items.Add("End")
        Me.cmbKeys.Items.Add("PgUp")
        Me.cmbKeys.Items.Add("PgDn")
        Me.cmbKeys.Items.Add("End")
        Me.cmbKeys.Items.Add("F1")
        Me.cmbKeys.Items.Add("F2")
        Me.cmbKeys.Items.Add("F3")
        Me.cmbKeys.Items.Add("F4")
        Me.cmbKeys.Items.Add("F5")
        Me.cmbKeys.Items.Add("F6")
        Me.cmbKeys.Items.Add("F7")
        Me.cmbKeys.Items.Add("F8")
        Me.cmbKeys.Items.Add("F9")
        Me.cmbKeys.Items.Add("F10")
        Me.cmbKeys.Items.Add("F11")
        Me.cmbKeys.Items.Add("F12")
        Me.cmbKeys.Items.Add("Click")
        Me.cmbKeys.Items.Add("Minimize")
        Me.cmbKeys.Items.Add("Maximize")
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim validEntry As Boolean = False

        If Me.radioKeyboard.Checked Then
            If Me.cmbKeys.Text <> "" Then
                validEntry = True
                Me.cmbKeys.Focus()
            Else
                MsgBox("Please enter a key")
            End If
        ElseIf Me.radioScript.Checked Then
            If Me.txtCode.Text <> "" Then
                validEntry = True
                Me.txtCode.Focus()
            Else
                MsgBox("Please enter a script")
            End If
        End If

        ' Without a valid entry DialogResult stays unset, so the dialog remains open.
        If validEntry Then
            Me.canceled = False
            Me.DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.canceled = True
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub saveHotKey()
    End Sub

    Public Sub setHotkeyIndex(ByVal index As Integer)
        Me.hotkeyIndex = index
    End Sub
    ''' <summary>
    ''' Return keys that have to be held down
    ''' </summary>
    Private Function getModifierString() As String
        ' Names are added in a fixed order (Control, Win, Alt, Shift), whatever order the boxes
        ' were clicked; Shift and Ctrl give "Control+Shift", none gives an empty string.
        Dim modifiers As String = ""

        If Me.chkCtrl.Checked Then
            If modifiers <> "" Then modifiers += "+"
            modifiers += "Control"
        End If
        If Me.chkWin.Checked Then
            If modifiers <> "" Then modifiers += "+"
            modifiers += "Win"
        End If
        If Me.chkAlt.Checked Then
            If modifiers <> "" Then modifiers += "+"
            modifiers += "Alt"
        End If
        If Me.chkShift.Checked Then
            If modifiers <> "" Then modifiers += "+"
            modifiers += "Shift"
        End If
        Return modifiers
    End Function
    ''' <summary>
    ''' get keys entered by user
    ''' </summary>
    Public Function getDisplayText() As String
        Dim keyText As String = ""

        ' With no modifiers the plus is skipped, giving just "F5"; Ctrl with "Tab" gives
        ' "Control+Tab". If neither radio is checked the result is empty.
        If Me.radioKeyboard.Checked Then
            keyText = getModifierString()
            ' Add the other key if there is one
            If keyText <> "" Then keyText += "+"
            keyText += Me.cmbKeys.Text
        ElseIf Me.radioScript.Checked Then
            keyText = SCRIPT_DISPLAY_TAG
        End If

        Return keyText
    End Function

    Public Function getDataString() As String
        Dim data As String = ""
        If Me.radioKeyboard.Checked Then
            ' Keyboard data is stored in its display form, which setHotkeyData parses back.
            data = getDisplayText()
        ElseIf Me.radioScript.Checked Then
            data = SCRIPT_TAG & Me.txtCode.Text
        End If
        Return data
    End Function

    ''' <summary>
    ''' Shows the keyboard panel 35 pixels down, aligned with the radio buttons, and keeps the
    ''' button panel 10 pixels below it.
    ''' </summary>
    Private Sub radioKeyboard_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioKeyboard.CheckedChanged
        Me.fraKeyboard.Top = 35
        Me.fraKeyboard.Left = radioKeyboard.Left
        Me.fraKeyboard.Visible = True
        Me.fraCode.Visible = False
        Me.fraButtons.Top = Me.fraKeyboard.Top + fraKeyboard.Height + 10
    End Sub

    ''' <summary>
    ''' Mirrors the keyboard layout for the script panel.
    ''' </summary>
    Private Sub radioScript_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioScript.CheckedChanged
        Me.fraCode.Top = 35
        Me.fraCode.Left = radioKeyboard.Left
        Me.fraCode.Visible = True
        Me.fraKeyboard.Visible = False
        Me.fraButtons.Top = Me.fraCode.Top + fraCode.Height + 10
    End Sub

    Private Sub cmdTestcode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTestcode.Click
        ' A confirmation appears only when runScript returns True.
        If runScript(Me.txtCode.Text, True) Then
            MsgBox("Script ran without errors")
        End If
    End Sub

End Class
