<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNewHotkey
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.radioKeyboard = New System.Windows.Forms.RadioButton()
        Me.radioScript = New System.Windows.Forms.RadioButton()
        Me.fraKeyboard = New System.Windows.Forms.GroupBox()
        Me.cmbKeys = New System.Windows.Forms.ComboBox()
        Me.chkShift = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkAlt = New System.Windows.Forms.CheckBox()
        Me.chkWin = New System.Windows.Forms.CheckBox()
        Me.chkCtrl = New System.Windows.Forms.CheckBox()
        Me.fraCode = New System.Windows.Forms.GroupBox()
        Me.cmdTestcode = New System.Windows.Forms.Button()
        Me.txtCode = New System.Windows.Forms.TextBox()
        Me.fraButtons = New System.Windows.Forms.Panel()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.fraKeyboard.SuspendLayout()
        Me.fraCode.SuspendLayout()
        Me.fraButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'radioKeyboard
        '
        Me.radioKeyboard.AutoSize = True
        Me.radioKeyboard.Checked = True
        Me.radioKeyboard.Location = New System.Drawing.Point(19, 12)
        Me.radioKeyboard.Name = "radioKeyboard"
        Me.radioKeyboard.Size = New System.Drawing.Size(113, 17)
        Me.radioKeyboard.TabIndex = 14
        Me.radioKeyboard.TabStop = True
        Me.radioKeyboard.Text = "Keyboard Shortcut"
        Me.radioKeyboard.UseVisualStyleBackColor = True
        '
        'radioScript
        '
        Me.radioScript.AutoSize = True
        Me.radioScript.Location = New System.Drawing.Point(170, 12)
        Me.radioScript.Name = "radioScript"
        Me.radioScript.Size = New System.Drawing.Size(66, 17)
        Me.radioScript.TabIndex = 15
        Me.radioScript.Text = "VBScript"
        Me.radioScript.UseVisualStyleBackColor = True
        '
        'fraKeyboard
        '
        Me.fraKeyboard.Controls.Add(Me.cmbKeys)
        Me.fraKeyboard.Controls.Add(Me.chkShift)
        Me.fraKeyboard.Controls.Add(Me.Label1)
        Me.fraKeyboard.Controls.Add(Me.chkAlt)
        Me.fraKeyboard.Controls.Add(Me.chkWin)
        Me.fraKeyboard.Controls.Add(Me.chkCtrl)
        Me.fraKeyboard.Location = New System.Drawing.Point(19, 35)
        Me.fraKeyboard.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.fraKeyboard.Name = "fraKeyboard"
        Me.fraKeyboard.Size = New System.Drawing.Size(449, 76)
        Me.fraKeyboard.TabIndex = 18
        Me.fraKeyboard.TabStop = False
        '
        'cmbKeys
        '
        Me.cmbKeys.FormattingEnabled = True
        Me.cmbKeys.Location = New System.Drawing.Point(342, 31)
        Me.cmbKeys.Name = "cmbKeys"
        Me.cmbKeys.Size = New System.Drawing.Size(80, 21)
        Me.cmbKeys.TabIndex = 0
        '
        'chkShift
        '
        Me.chkShift.AutoSize = True
        Me.chkShift.Location = New System.Drawing.Point(234, 30)
        Me.chkShift.Name = "chkShift"
        Me.chkShift.Size = New System.Drawing.Size(56, 17)
        Me.chkShift.TabIndex = 10
        Me.chkShift.Text = "Shift +"
        Me.chkShift.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(301, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Action:"
        '
        'chkAlt
        '
        Me.chkAlt.AutoSize = True
        Me.chkAlt.Location = New System.Drawing.Point(170, 30)
        Me.chkAlt.Name = "chkAlt"
        Me.chkAlt.Size = New System.Drawing.Size(47, 17)
        Me.chkAlt.TabIndex = 7
        Me.chkAlt.Text = "Alt +"
        Me.chkAlt.UseVisualStyleBackColor = True
        '
        'chkWin
        '
        Me.chkWin.AutoSize = True
        Me.chkWin.Location = New System.Drawing.Point(77, 30)
        Me.chkWin.Name = "chkWin"
        Me.chkWin.Size = New System.Drawing.Size(75, 17)
        Me.chkWin.TabIndex = 6
        Me.chkWin.Text = "Win Key +"
        Me.chkWin.UseVisualStyleBackColor = True
        '
        'chkCtrl
        '
        Me.chkCtrl.AutoSize = True
        Me.chkCtrl.Location = New System.Drawing.Point(18, 30)
        Me.chkCtrl.Name = "chkCtrl"
        Me.chkCtrl.Size = New System.Drawing.Size(50, 17)
        Me.chkCtrl.TabIndex = 5
        Me.chkCtrl.Text = "Ctrl +"
        Me.chkCtrl.UseVisualStyleBackColor = True
        '
        'fraCode
        '
        Me.fraCode.Controls.Add(Me.cmdTestcode)
        Me.fraCode.Controls.Add(Me.txtCode)
        Me.fraCode.Location = New System.Drawing.Point(16, 229)
        Me.fraCode.Name = "fraCode"
        Me.fraCode.Size = New System.Drawing.Size(452, 261)
        Me.fraCode.TabIndex = 19
        Me.fraCode.TabStop = False
        Me.fraCode.Visible = False
        '
        'cmdTestcode
        '
        Me.cmdTestcode.Location = New System.Drawing.Point(373, 230)
        Me.cmdTestcode.Name = "cmdTestcode"
        Me.cmdTestcode.Size = New System.Drawing.Size(64, 22)
        Me.cmdTestcode.TabIndex = 17
        Me.cmdTestcode.Text = "Test"
        Me.cmdTestcode.UseVisualStyleBackColor = True
        '
        'txtCode
        '
        Me.txtCode.Location = New System.Drawing.Point(18, 18)
        Me.txtCode.Multiline = True
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(419, 206)
        Me.txtCode.TabIndex = 16
        '
        'fraButtons
        '
        Me.fraButtons.Controls.Add(Me.cmdCancel)
        Me.fraButtons.Controls.Add(Me.cmdOK)
        Me.fraButtons.Location = New System.Drawing.Point(323, 128)
        Me.fraButtons.Name = "fraButtons"
        Me.fraButtons.Size = New System.Drawing.Size(161, 35)
        Me.fraButtons.TabIndex = 20
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(78, 0)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(72, 24)
        Me.cmdCancel.TabIndex = 8
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(0, 0)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(72, 24)
        Me.cmdOK.TabIndex = 7
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'frmNewHotkey
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(482, 504)
        Me.ControlBox = False
        Me.Controls.Add(Me.fraButtons)
        Me.Controls.Add(Me.fraCode)
        Me.Controls.Add(Me.fraKeyboard)
        Me.Controls.Add(Me.radioKeyboard)
        Me.Controls.Add(Me.radioScript)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNewHotkey"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "New Action"
        Me.fraKeyboard.ResumeLayout(False)
        Me.fraKeyboard.PerformLayout()
        Me.fraCode.ResumeLayout(False)
        Me.fraCode.PerformLayout()
        Me.fraButtons.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents radioKeyboard As System.Windows.Forms.RadioButton
    Friend WithEvents radioScript As System.Windows.Forms.RadioButton
    Friend WithEvents fraKeyboard As System.Windows.Forms.GroupBox
    Friend WithEvents cmbKeys As System.Windows.Forms.ComboBox
    Friend WithEvents chkShift As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkAlt As System.Windows.Forms.CheckBox
    Friend WithEvents chkWin As System.Windows.Forms.CheckBox
    Friend WithEvents chkCtrl As System.Windows.Forms.CheckBox
    Friend WithEvents fraCode As System.Windows.Forms.GroupBox
    Friend WithEvents cmdTestcode As System.Windows.Forms.Button
    Friend WithEvents txtCode As System.Windows.Forms.TextBox
    Friend WithEvents fraButtons As System.Windows.Forms.Panel
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
End Class
