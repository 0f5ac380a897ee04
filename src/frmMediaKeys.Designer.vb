<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMediaKeys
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
        Me.chkScrollMapping = New System.Windows.Forms.CheckBox
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cmdShare = New System.Windows.Forms.Button
        Me.listPrograms = New System.Windows.Forms.ListBox
        Me.cmdAdd = New System.Windows.Forms.Button
        Me.cmbPrograms = New System.Windows.Forms.ComboBox
        Me.cmdRemove = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdDone = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.cmdClear8 = New System.Windows.Forms.Button
        Me.cmdClear7 = New System.Windows.Forms.Button
        Me.cmdKeys8 = New System.Windows.Forms.Button
        Me.txtRewindHotkey = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.cmdKeys7 = New System.Windows.Forms.Button
        Me.txtFastForwardHotkey = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.cmdClear6 = New System.Windows.Forms.Button
        Me.cmdClear5 = New System.Windows.Forms.Button
        Me.cmdKeys6 = New System.Windows.Forms.Button
        Me.txtMinusHotkey = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.cmdKeys5 = New System.Windows.Forms.Button
        Me.txtPlusHotkey = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.cmdClear4 = New System.Windows.Forms.Button
        Me.cmdClear3 = New System.Windows.Forms.Button
        Me.cmdClear2 = New System.Windows.Forms.Button
        Me.cmdClear1 = New System.Windows.Forms.Button
        Me.cmdKeys4 = New System.Windows.Forms.Button
        Me.txtMenuHotkey = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cmdKeys3 = New System.Windows.Forms.Button
        Me.txtPreviousHotkey = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmdKeys2 = New System.Windows.Forms.Button
        Me.txtForwardHotKey = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmdKeys1 = New System.Windows.Forms.Button
        Me.txtPlayHotkey = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.txtHotkeyName8 = New System.Windows.Forms.TextBox
        Me.txtHotkeyName7 = New System.Windows.Forms.TextBox
        Me.txtHotkeyName6 = New System.Windows.Forms.TextBox
        Me.txtHotkeyName5 = New System.Windows.Forms.TextBox
        Me.txtHotkeyName4 = New System.Windows.Forms.TextBox
        Me.txtHotkeyName3 = New System.Windows.Forms.TextBox
        Me.txtHotkeyName2 = New System.Windows.Forms.TextBox
        Me.txtHotkeyName1 = New System.Windows.Forms.TextBox
        Me.cmdCustomClear8 = New System.Windows.Forms.Button
        Me.cmdCustomClear7 = New System.Windows.Forms.Button
        Me.cmdCustomKeys8 = New System.Windows.Forms.Button
        Me.txtCustom8 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.cmdCustomKeys7 = New System.Windows.Forms.Button
        Me.txtCustom7 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.cmdCustomClear6 = New System.Windows.Forms.Button
        Me.cmdCustomClear5 = New System.Windows.Forms.Button
        Me.cmdCustomKeys6 = New System.Windows.Forms.Button
        Me.txtCustom6 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.cmdCustomKeys5 = New System.Windows.Forms.Button
        Me.txtCustom5 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.cmdCustomClear4 = New System.Windows.Forms.Button
        Me.cmdCustomClear3 = New System.Windows.Forms.Button
        Me.cmdCustomClear2 = New System.Windows.Forms.Button
        Me.cmdCustomClear1 = New System.Windows.Forms.Button
        Me.cmdCustomKeys4 = New System.Windows.Forms.Button
        Me.txtCustom4 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.cmdCustomKeys3 = New System.Windows.Forms.Button
        Me.txtCustom3 = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.cmdCustomKeys2 = New System.Windows.Forms.Button
        Me.txtCustom2 = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.cmdCustomKeys1 = New System.Windows.Forms.Button
        Me.txtCustom1 = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.fraOptions = New System.Windows.Forms.GroupBox
        Me.GroupBox2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.fraOptions.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkScrollMapping
        '
        Me.chkScrollMapping.AutoSize = True
        Me.chkScrollMapping.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkScrollMapping.Location = New System.Drawing.Point(19, 389)
        Me.chkScrollMapping.Name = "chkScrollMapping"
        Me.chkScrollMapping.Size = New System.Drawing.Size(159, 17)
        Me.chkScrollMapping.TabIndex = 50
        Me.chkScrollMapping.Text = "Enable scroll pad navigation"
        Me.chkScrollMapping.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmdShare)
        Me.GroupBox2.Controls.Add(Me.listPrograms)
        Me.GroupBox2.Controls.Add(Me.cmdAdd)
        Me.GroupBox2.Controls.Add(Me.cmbPrograms)
        Me.GroupBox2.Controls.Add(Me.cmdRemove)
        Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(463, 40)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(219, 495)
        Me.GroupBox2.TabIndex = 23
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Media Programs"
        Me.GroupBox2.Visible = False
        '
        'cmdShare
        '
        Me.cmdShare.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdShare.Location = New System.Drawing.Point(17, 408)
        Me.cmdShare.Name = "cmdShare"
        Me.cmdShare.Size = New System.Drawing.Size(185, 22)
        Me.cmdShare.TabIndex = 3
        Me.cmdShare.Text = "Publish Remote"
        Me.cmdShare.UseVisualStyleBackColor = True
        '
        'listPrograms
        '
        Me.listPrograms.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listPrograms.FormattingEnabled = True
        Me.listPrograms.ItemHeight = 16
        Me.listPrograms.Location = New System.Drawing.Point(17, 29)
        Me.listPrograms.Name = "listPrograms"
        Me.listPrograms.Size = New System.Drawing.Size(185, 340)
        Me.listPrograms.TabIndex = 54
        '
        'cmdAdd
        '
        Me.cmdAdd.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdd.Location = New System.Drawing.Point(17, 380)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(86, 22)
        Me.cmdAdd.TabIndex = 1
        Me.cmdAdd.Text = "Add"
        Me.cmdAdd.UseVisualStyleBackColor = True
        '
        'cmbPrograms
        '
        Me.cmbPrograms.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPrograms.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPrograms.FormattingEnabled = True
        Me.cmbPrograms.Location = New System.Drawing.Point(30, 451)
        Me.cmbPrograms.Name = "cmbPrograms"
        Me.cmbPrograms.Size = New System.Drawing.Size(159, 21)
        Me.cmbPrograms.TabIndex = 0
        '
        'cmdRemove
        '
        Me.cmdRemove.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRemove.Location = New System.Drawing.Point(109, 380)
        Me.cmdRemove.Name = "cmdRemove"
        Me.cmdRemove.Size = New System.Drawing.Size(93, 22)
        Me.cmdRemove.TabIndex = 2
        Me.cmdRemove.Text = "Remove"
        Me.cmdRemove.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cmdCancel)
        Me.Panel1.Controls.Add(Me.cmdDone)
        Me.Panel1.Location = New System.Drawing.Point(183, 448)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(185, 35)
        Me.Panel1.TabIndex = 52
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(91, 0)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(86, 28)
        Me.cmdCancel.TabIndex = 24
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdDone
        '
        Me.cmdDone.Location = New System.Drawing.Point(-1, 0)
        Me.cmdDone.Name = "cmdDone"
        Me.cmdDone.Size = New System.Drawing.Size(86, 28)
        Me.cmdDone.TabIndex = 23
        Me.cmdDone.Text = "OK"
        Me.cmdDone.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(19, 33)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(298, 341)
        Me.TabControl1.TabIndex = 53
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage1.Controls.Add(Me.cmdClear8)
        Me.TabPage1.Controls.Add(Me.cmdClear7)
        Me.TabPage1.Controls.Add(Me.cmdKeys8)
        Me.TabPage1.Controls.Add(Me.txtRewindHotkey)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.cmdKeys7)
        Me.TabPage1.Controls.Add(Me.txtFastForwardHotkey)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.cmdClear6)
        Me.TabPage1.Controls.Add(Me.cmdClear5)
        Me.TabPage1.Controls.Add(Me.cmdKeys6)
        Me.TabPage1.Controls.Add(Me.txtMinusHotkey)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.cmdKeys5)
        Me.TabPage1.Controls.Add(Me.txtPlusHotkey)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.cmdClear4)
        Me.TabPage1.Controls.Add(Me.cmdClear3)
        Me.TabPage1.Controls.Add(Me.cmdClear2)
        Me.TabPage1.Controls.Add(Me.cmdClear1)
        Me.TabPage1.Controls.Add(Me.cmdKeys4)
        Me.TabPage1.Controls.Add(Me.txtMenuHotkey)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.cmdKeys3)
        Me.TabPage1.Controls.Add(Me.txtPreviousHotkey)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.cmdKeys2)
        Me.TabPage1.Controls.Add(Me.txtForwardHotKey)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.cmdKeys1)
        Me.TabPage1.Controls.Add(Me.txtPlayHotkey)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(290, 315)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Media Keys"
        '
        'cmdClear8
        '
        Me.cmdClear8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClear8.Location = New System.Drawing.Point(200, 269)
        Me.cmdClear8.Name = "cmdClear8"
        Me.cmdClear8.Size = New System.Drawing.Size(20, 22)
        Me.cmdClear8.TabIndex = 90
        Me.cmdClear8.Text = "X"
        Me.cmdClear8.UseVisualStyleBackColor = True
        '
        'cmdClear7
        '
        Me.cmdClear7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClear7.Location = New System.Drawing.Point(200, 234)
        Me.cmdClear7.Name = "cmdClear7"
        Me.cmdClear7.Size = New System.Drawing.Size(20, 22)
        Me.cmdClear7.TabIndex = 89
        Me.cmdClear7.Text = "X"
        Me.cmdClear7.UseVisualStyleBackColor = True
        '
        'cmdKeys8
        '
        Me.cmdKeys8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdKeys8.Location = New System.Drawing.Point(224, 267)
        Me.cmdKeys8.Name = "cmdKeys8"
        Me.cmdKeys8.Size = New System.Drawing.Size(29, 25)
        Me.cmdKeys8.TabIndex = 88
        Me.cmdKeys8.Text = "..."
        Me.cmdKeys8.UseVisualStyleBackColor = True
        '
        'txtRewindHotkey
        '
        Me.txtRewindHotkey.BackColor = System.Drawing.Color.White
        Me.txtRewindHotkey.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRewindHotkey.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRewindHotkey.Location = New System.Drawing.Point(129, 270)
        Me.txtRewindHotkey.Name = "txtRewindHotkey"
        Me.txtRewindHotkey.ReadOnly = True
        Me.txtRewindHotkey.Size = New System.Drawing.Size(70, 21)
        Me.txtRewindHotkey.TabIndex = 87
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(72, 274)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(46, 13)
        Me.Label7.TabIndex = 86
        Me.Label7.Text = "Rewind:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdKeys7
        '
        Me.cmdKeys7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdKeys7.Location = New System.Drawing.Point(224, 232)
        Me.cmdKeys7.Name = "cmdKeys7"
        Me.cmdKeys7.Size = New System.Drawing.Size(29, 25)
        Me.cmdKeys7.TabIndex = 85
        Me.cmdKeys7.Text = "..."
        Me.cmdKeys7.UseVisualStyleBackColor = True
        '
        'txtFastForwardHotkey
        '
        Me.txtFastForwardHotkey.BackColor = System.Drawing.Color.White
        Me.txtFastForwardHotkey.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFastForwardHotkey.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFastForwardHotkey.Location = New System.Drawing.Point(129, 235)
        Me.txtFastForwardHotkey.Name = "txtFastForwardHotkey"
        Me.txtFastForwardHotkey.ReadOnly = True
        Me.txtFastForwardHotkey.Size = New System.Drawing.Size(70, 21)
        Me.txtFastForwardHotkey.TabIndex = 84
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(67, 239)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(51, 13)
        Me.Label8.TabIndex = 83
        Me.Label8.Text = "Forward:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdClear6
        '
        Me.cmdClear6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClear6.Location = New System.Drawing.Point(200, 197)
        Me.cmdClear6.Name = "cmdClear6"
        Me.cmdClear6.Size = New System.Drawing.Size(20, 22)
        Me.cmdClear6.TabIndex = 82
        Me.cmdClear6.Text = "X"
        Me.cmdClear6.UseVisualStyleBackColor = True
        '
        'cmdClear5
        '
        Me.cmdClear5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClear5.Location = New System.Drawing.Point(200, 161)
        Me.cmdClear5.Name = "cmdClear5"
        Me.cmdClear5.Size = New System.Drawing.Size(20, 22)
        Me.cmdClear5.TabIndex = 81
        Me.cmdClear5.Text = "X"
        Me.cmdClear5.UseVisualStyleBackColor = True
        '
        'cmdKeys6
        '
        Me.cmdKeys6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdKeys6.Location = New System.Drawing.Point(224, 195)
        Me.cmdKeys6.Name = "cmdKeys6"
        Me.cmdKeys6.Size = New System.Drawing.Size(29, 25)
        Me.cmdKeys6.TabIndex = 80
        Me.cmdKeys6.Text = "..."
        Me.cmdKeys6.UseVisualStyleBackColor = True
        '
        'txtMinusHotkey
        '
        Me.txtMinusHotkey.BackColor = System.Drawing.Color.White
        Me.txtMinusHotkey.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMinusHotkey.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMinusHotkey.Location = New System.Drawing.Point(129, 198)
        Me.txtMinusHotkey.Name = "txtMinusHotkey"
        Me.txtMinusHotkey.ReadOnly = True
        Me.txtMinusHotkey.Size = New System.Drawing.Size(70, 21)
        Me.txtMinusHotkey.TabIndex = 79
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(100, 200)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(18, 13)
        Me.Label5.TabIndex = 78
        Me.Label5.Text = "- :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdKeys5
        '
        Me.cmdKeys5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdKeys5.Location = New System.Drawing.Point(224, 159)
        Me.cmdKeys5.Name = "cmdKeys5"
        Me.cmdKeys5.Size = New System.Drawing.Size(29, 25)
        Me.cmdKeys5.TabIndex = 77
        Me.cmdKeys5.Text = "..."
        Me.cmdKeys5.UseVisualStyleBackColor = True
        '
        'txtPlusHotkey
        '
        Me.txtPlusHotkey.BackColor = System.Drawing.Color.White
        Me.txtPlusHotkey.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPlusHotkey.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPlusHotkey.Location = New System.Drawing.Point(129, 162)
        Me.txtPlusHotkey.Name = "txtPlusHotkey"
        Me.txtPlusHotkey.ReadOnly = True
        Me.txtPlusHotkey.Size = New System.Drawing.Size(70, 21)
        Me.txtPlusHotkey.TabIndex = 76
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(96, 166)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(22, 13)
        Me.Label6.TabIndex = 75
        Me.Label6.Text = "+ :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdClear4
        '
        Me.cmdClear4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClear4.Location = New System.Drawing.Point(200, 126)
        Me.cmdClear4.Name = "cmdClear4"
        Me.cmdClear4.Size = New System.Drawing.Size(20, 22)
        Me.cmdClear4.TabIndex = 74
        Me.cmdClear4.Text = "X"
        Me.cmdClear4.UseVisualStyleBackColor = True
        '
        'cmdClear3
        '
        Me.cmdClear3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClear3.Location = New System.Drawing.Point(200, 90)
        Me.cmdClear3.Name = "cmdClear3"
        Me.cmdClear3.Size = New System.Drawing.Size(20, 22)
        Me.cmdClear3.TabIndex = 73
        Me.cmdClear3.Text = "X"
        Me.cmdClear3.UseVisualStyleBackColor = True
        '
        'cmdClear2
        '
        Me.cmdClear2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClear2.Location = New System.Drawing.Point(200, 55)
        Me.cmdClear2.Name = "cmdClear2"
        Me.cmdClear2.Size = New System.Drawing.Size(20, 22)
        Me.cmdClear2.TabIndex = 72
        Me.cmdClear2.Text = "X"
        Me.cmdClear2.UseVisualStyleBackColor = True
        '
        'cmdClear1
        '
        Me.cmdClear1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClear1.Location = New System.Drawing.Point(200, 19)
        Me.cmdClear1.Name = "cmdClear1"
        Me.cmdClear1.Size = New System.Drawing.Size(20, 22)
        Me.cmdClear1.TabIndex = 71
        Me.cmdClear1.Text = "X"
        Me.cmdClear1.UseVisualStyleBackColor = True
        '
        'cmdKeys4
        '
        Me.cmdKeys4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdKeys4.Location = New System.Drawing.Point(224, 124)
        Me.cmdKeys4.Name = "cmdKeys4"
        Me.cmdKeys4.Size = New System.Drawing.Size(29, 25)
        Me.cmdKeys4.TabIndex = 70
        Me.cmdKeys4.Text = "..."
        Me.cmdKeys4.UseVisualStyleBackColor = True
        '
        'txtMenuHotkey
        '
        Me.txtMenuHotkey.BackColor = System.Drawing.Color.White
        Me.txtMenuHotkey.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMenuHotkey.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMenuHotkey.Location = New System.Drawing.Point(129, 127)
        Me.txtMenuHotkey.Name = "txtMenuHotkey"
        Me.txtMenuHotkey.ReadOnly = True
        Me.txtMenuHotkey.Size = New System.Drawing.Size(70, 21)
        Me.txtMenuHotkey.TabIndex = 69
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(81, 131)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 13)
        Me.Label4.TabIndex = 68
        Me.Label4.Text = "Menu:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdKeys3
        '
        Me.cmdKeys3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdKeys3.Location = New System.Drawing.Point(224, 88)
        Me.cmdKeys3.Name = "cmdKeys3"
        Me.cmdKeys3.Size = New System.Drawing.Size(29, 25)
        Me.cmdKeys3.TabIndex = 67
        Me.cmdKeys3.Text = "..."
        Me.cmdKeys3.UseVisualStyleBackColor = True
        '
        'txtPreviousHotkey
        '
        Me.txtPreviousHotkey.BackColor = System.Drawing.Color.White
        Me.txtPreviousHotkey.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPreviousHotkey.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPreviousHotkey.Location = New System.Drawing.Point(129, 91)
        Me.txtPreviousHotkey.Name = "txtPreviousHotkey"
        Me.txtPreviousHotkey.ReadOnly = True
        Me.txtPreviousHotkey.Size = New System.Drawing.Size(70, 21)
        Me.txtPreviousHotkey.TabIndex = 66
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(66, 95)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 13)
        Me.Label3.TabIndex = 65
        Me.Label3.Text = "Previous:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdKeys2
        '
        Me.cmdKeys2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdKeys2.Location = New System.Drawing.Point(224, 53)
        Me.cmdKeys2.Name = "cmdKeys2"
        Me.cmdKeys2.Size = New System.Drawing.Size(29, 25)
        Me.cmdKeys2.TabIndex = 64
        Me.cmdKeys2.Text = "..."
        Me.cmdKeys2.UseVisualStyleBackColor = True
        '
        'txtForwardHotKey
        '
        Me.txtForwardHotKey.BackColor = System.Drawing.Color.White
        Me.txtForwardHotKey.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtForwardHotKey.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtForwardHotKey.Location = New System.Drawing.Point(129, 56)
        Me.txtForwardHotKey.Name = "txtForwardHotKey"
        Me.txtForwardHotKey.ReadOnly = True
        Me.txtForwardHotKey.Size = New System.Drawing.Size(70, 21)
        Me.txtForwardHotKey.TabIndex = 63
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(81, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 13)
        Me.Label2.TabIndex = 62
        Me.Label2.Text = "Next:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdKeys1
        '
        Me.cmdKeys1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdKeys1.Location = New System.Drawing.Point(224, 18)
        Me.cmdKeys1.Name = "cmdKeys1"
        Me.cmdKeys1.Size = New System.Drawing.Size(29, 25)
        Me.cmdKeys1.TabIndex = 61
        Me.cmdKeys1.Text = "..."
        Me.cmdKeys1.UseVisualStyleBackColor = True
        '
        'txtPlayHotkey
        '
        Me.txtPlayHotkey.BackColor = System.Drawing.Color.White
        Me.txtPlayHotkey.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPlayHotkey.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPlayHotkey.Location = New System.Drawing.Point(129, 20)
        Me.txtPlayHotkey.Name = "txtPlayHotkey"
        Me.txtPlayHotkey.ReadOnly = True
        Me.txtPlayHotkey.Size = New System.Drawing.Size(70, 21)
        Me.txtPlayHotkey.TabIndex = 60
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(54, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 13)
        Me.Label1.TabIndex = 59
        Me.Label1.Text = "Play/Pause:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage2.Controls.Add(Me.txtHotkeyName8)
        Me.TabPage2.Controls.Add(Me.txtHotkeyName7)
        Me.TabPage2.Controls.Add(Me.txtHotkeyName6)
        Me.TabPage2.Controls.Add(Me.txtHotkeyName5)
        Me.TabPage2.Controls.Add(Me.txtHotkeyName4)
        Me.TabPage2.Controls.Add(Me.txtHotkeyName3)
        Me.TabPage2.Controls.Add(Me.txtHotkeyName2)
        Me.TabPage2.Controls.Add(Me.txtHotkeyName1)
        Me.TabPage2.Controls.Add(Me.cmdCustomClear8)
        Me.TabPage2.Controls.Add(Me.cmdCustomClear7)
        Me.TabPage2.Controls.Add(Me.cmdCustomKeys8)
        Me.TabPage2.Controls.Add(Me.txtCustom8)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.cmdCustomKeys7)
        Me.TabPage2.Controls.Add(Me.txtCustom7)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.cmdCustomClear6)
        Me.TabPage2.Controls.Add(Me.cmdCustomClear5)
        Me.TabPage2.Controls.Add(Me.cmdCustomKeys6)
        Me.TabPage2.Controls.Add(Me.txtCustom6)
        Me.TabPage2.Controls.Add(Me.Label11)
        Me.TabPage2.Controls.Add(Me.cmdCustomKeys5)
        Me.TabPage2.Controls.Add(Me.txtCustom5)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.cmdCustomClear4)
        Me.TabPage2.Controls.Add(Me.cmdCustomClear3)
        Me.TabPage2.Controls.Add(Me.cmdCustomClear2)
        Me.TabPage2.Controls.Add(Me.cmdCustomClear1)
        Me.TabPage2.Controls.Add(Me.cmdCustomKeys4)
        Me.TabPage2.Controls.Add(Me.txtCustom4)
        Me.TabPage2.Controls.Add(Me.Label13)
        Me.TabPage2.Controls.Add(Me.cmdCustomKeys3)
        Me.TabPage2.Controls.Add(Me.txtCustom3)
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.cmdCustomKeys2)
        Me.TabPage2.Controls.Add(Me.txtCustom2)
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.cmdCustomKeys1)
        Me.TabPage2.Controls.Add(Me.txtCustom1)
        Me.TabPage2.Controls.Add(Me.Label16)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(290, 315)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Custom Keys"
        '
        'txtHotkeyName8
        '
        Me.txtHotkeyName8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHotkeyName8.Location = New System.Drawing.Point(46, 272)
        Me.txtHotkeyName8.MaxLength = 15
        Me.txtHotkeyName8.Name = "txtHotkeyName8"
        Me.txtHotkeyName8.Size = New System.Drawing.Size(81, 21)
        Me.txtHotkeyName8.TabIndex = 106
        '
        'txtHotkeyName7
        '
        Me.txtHotkeyName7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHotkeyName7.Location = New System.Drawing.Point(45, 235)
        Me.txtHotkeyName7.MaxLength = 15
        Me.txtHotkeyName7.Name = "txtHotkeyName7"
        Me.txtHotkeyName7.Size = New System.Drawing.Size(81, 21)
        Me.txtHotkeyName7.TabIndex = 105
        '
        'txtHotkeyName6
        '
        Me.txtHotkeyName6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHotkeyName6.Location = New System.Drawing.Point(45, 202)
        Me.txtHotkeyName6.MaxLength = 15
        Me.txtHotkeyName6.Name = "txtHotkeyName6"
        Me.txtHotkeyName6.Size = New System.Drawing.Size(81, 21)
        Me.txtHotkeyName6.TabIndex = 104
        '
        'txtHotkeyName5
        '
        Me.txtHotkeyName5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHotkeyName5.Location = New System.Drawing.Point(46, 164)
        Me.txtHotkeyName5.MaxLength = 15
        Me.txtHotkeyName5.Name = "txtHotkeyName5"
        Me.txtHotkeyName5.Size = New System.Drawing.Size(81, 21)
        Me.txtHotkeyName5.TabIndex = 103
        '
        'txtHotkeyName4
        '
        Me.txtHotkeyName4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHotkeyName4.Location = New System.Drawing.Point(45, 128)
        Me.txtHotkeyName4.MaxLength = 15
        Me.txtHotkeyName4.Name = "txtHotkeyName4"
        Me.txtHotkeyName4.Size = New System.Drawing.Size(81, 21)
        Me.txtHotkeyName4.TabIndex = 102
        '
        'txtHotkeyName3
        '
        Me.txtHotkeyName3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHotkeyName3.Location = New System.Drawing.Point(44, 91)
        Me.txtHotkeyName3.MaxLength = 15
        Me.txtHotkeyName3.Name = "txtHotkeyName3"
        Me.txtHotkeyName3.Size = New System.Drawing.Size(81, 21)
        Me.txtHotkeyName3.TabIndex = 101
        '
        'txtHotkeyName2
        '
        Me.txtHotkeyName2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHotkeyName2.Location = New System.Drawing.Point(44, 58)
        Me.txtHotkeyName2.MaxLength = 15
        Me.txtHotkeyName2.Name = "txtHotkeyName2"
        Me.txtHotkeyName2.Size = New System.Drawing.Size(81, 21)
        Me.txtHotkeyName2.TabIndex = 100
        '
        'txtHotkeyName1
        '
        Me.txtHotkeyName1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHotkeyName1.Location = New System.Drawing.Point(45, 20)
        Me.txtHotkeyName1.MaxLength = 15
        Me.txtHotkeyName1.Name = "txtHotkeyName1"
        Me.txtHotkeyName1.Size = New System.Drawing.Size(81, 21)
        Me.txtHotkeyName1.TabIndex = 99
        '
        'cmdCustomClear8
        '
        Me.cmdCustomClear8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCustomClear8.Location = New System.Drawing.Point(206, 271)
        Me.cmdCustomClear8.Name = "cmdCustomClear8"
        Me.cmdCustomClear8.Size = New System.Drawing.Size(20, 22)
        Me.cmdCustomClear8.TabIndex = 98
        Me.cmdCustomClear8.Text = "X"
        Me.cmdCustomClear8.UseVisualStyleBackColor = True
        '
        'cmdCustomClear7
        '
        Me.cmdCustomClear7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCustomClear7.Location = New System.Drawing.Point(206, 236)
        Me.cmdCustomClear7.Name = "cmdCustomClear7"
        Me.cmdCustomClear7.Size = New System.Drawing.Size(20, 22)
        Me.cmdCustomClear7.TabIndex = 97
        Me.cmdCustomClear7.Text = "X"
        Me.cmdCustomClear7.UseVisualStyleBackColor = True
        '
        'cmdCustomKeys8
        '
        Me.cmdCustomKeys8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCustomKeys8.Location = New System.Drawing.Point(232, 269)
        Me.cmdCustomKeys8.Name = "cmdCustomKeys8"
        Me.cmdCustomKeys8.Size = New System.Drawing.Size(29, 25)
        Me.cmdCustomKeys8.TabIndex = 96
        Me.cmdCustomKeys8.Text = "..."
        Me.cmdCustomKeys8.UseVisualStyleBackColor = True
        '
        'txtCustom8
        '
        Me.txtCustom8.BackColor = System.Drawing.Color.White
        Me.txtCustom8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustom8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustom8.Location = New System.Drawing.Point(132, 272)
        Me.txtCustom8.Name = "txtCustom8"
        Me.txtCustom8.ReadOnly = True
        Me.txtCustom8.Size = New System.Drawing.Size(73, 21)
        Me.txtCustom8.TabIndex = 95
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(22, 274)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(17, 13)
        Me.Label9.TabIndex = 94
        Me.Label9.Text = "8:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdCustomKeys7
        '
        Me.cmdCustomKeys7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCustomKeys7.Location = New System.Drawing.Point(232, 234)
        Me.cmdCustomKeys7.Name = "cmdCustomKeys7"
        Me.cmdCustomKeys7.Size = New System.Drawing.Size(29, 25)
        Me.cmdCustomKeys7.TabIndex = 93
        Me.cmdCustomKeys7.Text = "..."
        Me.cmdCustomKeys7.UseVisualStyleBackColor = True
        '
        'txtCustom7
        '
        Me.txtCustom7.BackColor = System.Drawing.Color.White
        Me.txtCustom7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustom7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustom7.Location = New System.Drawing.Point(132, 237)
        Me.txtCustom7.Name = "txtCustom7"
        Me.txtCustom7.ReadOnly = True
        Me.txtCustom7.Size = New System.Drawing.Size(73, 21)
        Me.txtCustom7.TabIndex = 92
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(22, 238)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(17, 13)
        Me.Label10.TabIndex = 91
        Me.Label10.Text = "7:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdCustomClear6
        '
        Me.cmdCustomClear6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCustomClear6.Location = New System.Drawing.Point(206, 199)
        Me.cmdCustomClear6.Name = "cmdCustomClear6"
        Me.cmdCustomClear6.Size = New System.Drawing.Size(20, 22)
        Me.cmdCustomClear6.TabIndex = 90
        Me.cmdCustomClear6.Text = "X"
        Me.cmdCustomClear6.UseVisualStyleBackColor = True
        '
        'cmdCustomClear5
        '
        Me.cmdCustomClear5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCustomClear5.Location = New System.Drawing.Point(206, 163)
        Me.cmdCustomClear5.Name = "cmdCustomClear5"
        Me.cmdCustomClear5.Size = New System.Drawing.Size(20, 22)
        Me.cmdCustomClear5.TabIndex = 89
        Me.cmdCustomClear5.Text = "X"
        Me.cmdCustomClear5.UseVisualStyleBackColor = True
        '
        'cmdCustomKeys6
        '
        Me.cmdCustomKeys6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCustomKeys6.Location = New System.Drawing.Point(232, 197)
        Me.cmdCustomKeys6.Name = "cmdCustomKeys6"
        Me.cmdCustomKeys6.Size = New System.Drawing.Size(29, 25)
        Me.cmdCustomKeys6.TabIndex = 88
        Me.cmdCustomKeys6.Text = "..."
        Me.cmdCustomKeys6.UseVisualStyleBackColor = True
        '
        'txtCustom6
        '
        Me.txtCustom6.BackColor = System.Drawing.Color.White
        Me.txtCustom6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustom6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustom6.Location = New System.Drawing.Point(132, 200)
        Me.txtCustom6.Name = "txtCustom6"
        Me.txtCustom6.ReadOnly = True
        Me.txtCustom6.Size = New System.Drawing.Size(73, 21)
        Me.txtCustom6.TabIndex = 87
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(22, 199)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(17, 13)
        Me.Label11.TabIndex = 86
        Me.Label11.Text = "6:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdCustomKeys5
        '
        Me.cmdCustomKeys5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCustomKeys5.Location = New System.Drawing.Point(232, 161)
        Me.cmdCustomKeys5.Name = "cmdCustomKeys5"
        Me.cmdCustomKeys5.Size = New System.Drawing.Size(29, 25)
        Me.cmdCustomKeys5.TabIndex = 85
        Me.cmdCustomKeys5.Text = "..."
        Me.cmdCustomKeys5.UseVisualStyleBackColor = True
        '
        'txtCustom5
        '
        Me.txtCustom5.BackColor = System.Drawing.Color.White
        Me.txtCustom5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustom5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustom5.Location = New System.Drawing.Point(132, 164)
        Me.txtCustom5.Name = "txtCustom5"
        Me.txtCustom5.ReadOnly = True
        Me.txtCustom5.Size = New System.Drawing.Size(73, 21)
        Me.txtCustom5.TabIndex = 84
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(23, 167)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(17, 13)
        Me.Label12.TabIndex = 83
        Me.Label12.Text = "5:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdCustomClear4
        '
        Me.cmdCustomClear4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCustomClear4.Location = New System.Drawing.Point(206, 128)
        Me.cmdCustomClear4.Name = "cmdCustomClear4"
        Me.cmdCustomClear4.Size = New System.Drawing.Size(20, 22)
        Me.cmdCustomClear4.TabIndex = 82
        Me.cmdCustomClear4.Text = "X"
        Me.cmdCustomClear4.UseVisualStyleBackColor = True
        '
        'cmdCustomClear3
        '
        Me.cmdCustomClear3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCustomClear3.Location = New System.Drawing.Point(206, 92)
        Me.cmdCustomClear3.Name = "cmdCustomClear3"
        Me.cmdCustomClear3.Size = New System.Drawing.Size(20, 22)
        Me.cmdCustomClear3.TabIndex = 81
        Me.cmdCustomClear3.Text = "X"
        Me.cmdCustomClear3.UseVisualStyleBackColor = True
        '
        'cmdCustomClear2
        '
        Me.cmdCustomClear2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCustomClear2.Location = New System.Drawing.Point(206, 57)
        Me.cmdCustomClear2.Name = "cmdCustomClear2"
        Me.cmdCustomClear2.Size = New System.Drawing.Size(20, 22)
        Me.cmdCustomClear2.TabIndex = 80
        Me.cmdCustomClear2.Text = "X"
        Me.cmdCustomClear2.UseVisualStyleBackColor = True
        '
        'cmdCustomClear1
        '
        Me.cmdCustomClear1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCustomClear1.Location = New System.Drawing.Point(206, 19)
        Me.cmdCustomClear1.Name = "cmdCustomClear1"
        Me.cmdCustomClear1.Size = New System.Drawing.Size(20, 22)
        Me.cmdCustomClear1.TabIndex = 79
        Me.cmdCustomClear1.Text = "X"
        Me.cmdCustomClear1.UseVisualStyleBackColor = True
        '
        'cmdCustomKeys4
        '
        Me.cmdCustomKeys4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCustomKeys4.Location = New System.Drawing.Point(232, 126)
        Me.cmdCustomKeys4.Name = "cmdCustomKeys4"
        Me.cmdCustomKeys4.Size = New System.Drawing.Size(29, 25)
        Me.cmdCustomKeys4.TabIndex = 78
        Me.cmdCustomKeys4.Text = "..."
        Me.cmdCustomKeys4.UseVisualStyleBackColor = True
        '
        'txtCustom4
        '
        Me.txtCustom4.BackColor = System.Drawing.Color.White
        Me.txtCustom4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustom4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustom4.Location = New System.Drawing.Point(132, 129)
        Me.txtCustom4.Name = "txtCustom4"
        Me.txtCustom4.ReadOnly = True
        Me.txtCustom4.Size = New System.Drawing.Size(73, 21)
        Me.txtCustom4.TabIndex = 77
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(22, 132)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(17, 13)
        Me.Label13.TabIndex = 76
        Me.Label13.Text = "4:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdCustomKeys3
        '
        Me.cmdCustomKeys3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCustomKeys3.Location = New System.Drawing.Point(232, 90)
        Me.cmdCustomKeys3.Name = "cmdCustomKeys3"
        Me.cmdCustomKeys3.Size = New System.Drawing.Size(29, 25)
        Me.cmdCustomKeys3.TabIndex = 75
        Me.cmdCustomKeys3.Text = "..."
        Me.cmdCustomKeys3.UseVisualStyleBackColor = True
        '
        'txtCustom3
        '
        Me.txtCustom3.BackColor = System.Drawing.Color.White
        Me.txtCustom3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustom3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustom3.Location = New System.Drawing.Point(132, 93)
        Me.txtCustom3.Name = "txtCustom3"
        Me.txtCustom3.ReadOnly = True
        Me.txtCustom3.Size = New System.Drawing.Size(73, 21)
        Me.txtCustom3.TabIndex = 74
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(22, 95)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(17, 13)
        Me.Label14.TabIndex = 73
        Me.Label14.Text = "3:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdCustomKeys2
        '
        Me.cmdCustomKeys2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCustomKeys2.Location = New System.Drawing.Point(232, 55)
        Me.cmdCustomKeys2.Name = "cmdCustomKeys2"
        Me.cmdCustomKeys2.Size = New System.Drawing.Size(29, 25)
        Me.cmdCustomKeys2.TabIndex = 72
        Me.cmdCustomKeys2.Text = "..."
        Me.cmdCustomKeys2.UseVisualStyleBackColor = True
        '
        'txtCustom2
        '
        Me.txtCustom2.BackColor = System.Drawing.Color.White
        Me.txtCustom2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustom2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustom2.Location = New System.Drawing.Point(132, 58)
        Me.txtCustom2.Name = "txtCustom2"
        Me.txtCustom2.ReadOnly = True
        Me.txtCustom2.Size = New System.Drawing.Size(73, 21)
        Me.txtCustom2.TabIndex = 71
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(22, 61)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(17, 13)
        Me.Label15.TabIndex = 70
        Me.Label15.Text = "2:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdCustomKeys1
        '
        Me.cmdCustomKeys1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCustomKeys1.Location = New System.Drawing.Point(232, 18)
        Me.cmdCustomKeys1.Name = "cmdCustomKeys1"
        Me.cmdCustomKeys1.Size = New System.Drawing.Size(29, 25)
        Me.cmdCustomKeys1.TabIndex = 69
        Me.cmdCustomKeys1.Text = "..."
        Me.cmdCustomKeys1.UseVisualStyleBackColor = True
        '
        'txtCustom1
        '
        Me.txtCustom1.BackColor = System.Drawing.Color.White
        Me.txtCustom1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustom1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustom1.Location = New System.Drawing.Point(132, 20)
        Me.txtCustom1.Name = "txtCustom1"
        Me.txtCustom1.ReadOnly = True
        Me.txtCustom1.Size = New System.Drawing.Size(73, 21)
        Me.txtCustom1.TabIndex = 68
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(22, 25)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(17, 13)
        Me.Label16.TabIndex = 67
        Me.Label16.Text = "1:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'fraOptions
        '
        Me.fraOptions.Controls.Add(Me.TabControl1)
        Me.fraOptions.Controls.Add(Me.chkScrollMapping)
        Me.fraOptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraOptions.Location = New System.Drawing.Point(12, 12)
        Me.fraOptions.Name = "fraOptions"
        Me.fraOptions.Size = New System.Drawing.Size(346, 430)
        Me.fraOptions.TabIndex = 54
        Me.fraOptions.TabStop = False
        Me.fraOptions.Text = "Program Options"
        '
        'frmMediaKeys
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(368, 484)
        Me.ControlBox = False
        Me.Controls.Add(Me.fraOptions)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmMediaKeys"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Media Keys Setup"
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.fraOptions.ResumeLayout(False)
        Me.fraOptions.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents chkScrollMapping As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdRemove As System.Windows.Forms.Button
    Friend WithEvents cmdAdd As System.Windows.Forms.Button
    Friend WithEvents cmbPrograms As System.Windows.Forms.ComboBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdDone As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents cmdClear8 As System.Windows.Forms.Button
    Friend WithEvents cmdClear7 As System.Windows.Forms.Button
    Friend WithEvents cmdKeys8 As System.Windows.Forms.Button
    Friend WithEvents txtRewindHotkey As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmdKeys7 As System.Windows.Forms.Button
    Friend WithEvents txtFastForwardHotkey As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmdClear6 As System.Windows.Forms.Button
    Friend WithEvents cmdClear5 As System.Windows.Forms.Button
    Friend WithEvents cmdKeys6 As System.Windows.Forms.Button
    Friend WithEvents txtMinusHotkey As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmdKeys5 As System.Windows.Forms.Button
    Friend WithEvents txtPlusHotkey As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmdClear4 As System.Windows.Forms.Button
    Friend WithEvents cmdClear3 As System.Windows.Forms.Button
    Friend WithEvents cmdClear2 As System.Windows.Forms.Button
    Friend WithEvents cmdClear1 As System.Windows.Forms.Button
    Friend WithEvents cmdKeys4 As System.Windows.Forms.Button
    Friend WithEvents txtMenuHotkey As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmdKeys3 As System.Windows.Forms.Button
    Friend WithEvents txtPreviousHotkey As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmdKeys2 As System.Windows.Forms.Button
    Friend WithEvents txtForwardHotKey As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmdKeys1 As System.Windows.Forms.Button
    Friend WithEvents txtPlayHotkey As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents txtHotkeyName8 As System.Windows.Forms.TextBox
    Friend WithEvents txtHotkeyName7 As System.Windows.Forms.TextBox
    Friend WithEvents txtHotkeyName6 As System.Windows.Forms.TextBox
    Friend WithEvents txtHotkeyName5 As System.Windows.Forms.TextBox
    Friend WithEvents txtHotkeyName4 As System.Windows.Forms.TextBox
    Friend WithEvents txtHotkeyName3 As System.Windows.Forms.TextBox
    Friend WithEvents txtHotkeyName2 As System.Windows.Forms.TextBox
    Friend WithEvents txtHotkeyName1 As System.Windows.Forms.TextBox
    Friend WithEvents cmdCustomClear8 As System.Windows.Forms.Button
    Friend WithEvents cmdCustomClear7 As System.Windows.Forms.Button
    Friend WithEvents cmdCustomKeys8 As System.Windows.Forms.Button
    Friend WithEvents txtCustom8 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmdCustomKeys7 As System.Windows.Forms.Button
    Friend WithEvents txtCustom7 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cmdCustomClear6 As System.Windows.Forms.Button
    Friend WithEvents cmdCustomClear5 As System.Windows.Forms.Button
    Friend WithEvents cmdCustomKeys6 As System.Windows.Forms.Button
    Friend WithEvents txtCustom6 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmdCustomKeys5 As System.Windows.Forms.Button
    Friend WithEvents txtCustom5 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmdCustomClear4 As System.Windows.Forms.Button
    Friend WithEvents cmdCustomClear3 As System.Windows.Forms.Button
    Friend WithEvents cmdCustomClear2 As System.Windows.Forms.Button
    Friend WithEvents cmdCustomClear1 As System.Windows.Forms.Button
    Friend WithEvents cmdCustomKeys4 As System.Windows.Forms.Button
    Friend WithEvents txtCustom4 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cmdCustomKeys3 As System.Windows.Forms.Button
    Friend WithEvents txtCustom3 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cmdCustomKeys2 As System.Windows.Forms.Button
    Friend WithEvents txtCustom2 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cmdCustomKeys1 As System.Windows.Forms.Button
    Friend WithEvents txtCustom1 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cmdShare As System.Windows.Forms.Button
    Friend WithEvents listPrograms As System.Windows.Forms.ListBox
    Friend WithEvents fraOptions As System.Windows.Forms.GroupBox
End Class
