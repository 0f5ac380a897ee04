<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHotKeys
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
        Me.cmdDone = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.chkMiddleMouse = New System.Windows.Forms.CheckBox
        Me.panelScrollTap = New System.Windows.Forms.Panel
        Me.txtButtonKey1 = New System.Windows.Forms.TextBox
        Me.cmdButtonClear1 = New System.Windows.Forms.Button
        Me.cmdButtonKeys1 = New System.Windows.Forms.Button
        Me.cmdButtonProgram1 = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.tabControl = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.cmdClear4 = New System.Windows.Forms.Button
        Me.cmdProg1 = New System.Windows.Forms.Button
        Me.cmdClear3 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdClear2 = New System.Windows.Forms.Button
        Me.txtHotkey1 = New System.Windows.Forms.TextBox
        Me.cmdClear1 = New System.Windows.Forms.Button
        Me.cmdKeys1 = New System.Windows.Forms.Button
        Me.txtHotkeyName4 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtHotkeyName3 = New System.Windows.Forms.TextBox
        Me.cmdProg2 = New System.Windows.Forms.Button
        Me.txtHotkeyName2 = New System.Windows.Forms.TextBox
        Me.txtHotkey2 = New System.Windows.Forms.TextBox
        Me.txtHotkeyName1 = New System.Windows.Forms.TextBox
        Me.cmdKeys2 = New System.Windows.Forms.Button
        Me.cmdKeys4 = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtHotkey4 = New System.Windows.Forms.TextBox
        Me.cmdProg3 = New System.Windows.Forms.Button
        Me.cmdProg4 = New System.Windows.Forms.Button
        Me.txtHotkey3 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cmdKeys3 = New System.Windows.Forms.Button
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.cmdGestureClear9 = New System.Windows.Forms.Button
        Me.cmdGestureClear8 = New System.Windows.Forms.Button
        Me.cmdGestureKeys9 = New System.Windows.Forms.Button
        Me.txtGestureHotkey9 = New System.Windows.Forms.TextBox
        Me.cmdGestureProgram8 = New System.Windows.Forms.Button
        Me.cmdGestureProgram9 = New System.Windows.Forms.Button
        Me.txtGestureHotkey8 = New System.Windows.Forms.TextBox
        Me.cmdGestureKeys8 = New System.Windows.Forms.Button
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.cmdGestureClear7 = New System.Windows.Forms.Button
        Me.cmdGestureKeys7 = New System.Windows.Forms.Button
        Me.txtGestureHotkey7 = New System.Windows.Forms.TextBox
        Me.cmdGestureProgram7 = New System.Windows.Forms.Button
        Me.cmdGestureClear6 = New System.Windows.Forms.Button
        Me.cmdGestureClear5 = New System.Windows.Forms.Button
        Me.cmdGestureKeys6 = New System.Windows.Forms.Button
        Me.txtGestureHotkey6 = New System.Windows.Forms.TextBox
        Me.cmdGestureProgram5 = New System.Windows.Forms.Button
        Me.cmdGestureProgram6 = New System.Windows.Forms.Button
        Me.txtGestureHotkey5 = New System.Windows.Forms.TextBox
        Me.cmdGestureKeys5 = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.cmdGestureClear4 = New System.Windows.Forms.Button
        Me.cmdGestureProgram1 = New System.Windows.Forms.Button
        Me.cmdGestureClear3 = New System.Windows.Forms.Button
        Me.cmdGestureClear2 = New System.Windows.Forms.Button
        Me.txtGestureHotkey1 = New System.Windows.Forms.TextBox
        Me.cmdGestureClear1 = New System.Windows.Forms.Button
        Me.cmdGestureKeys1 = New System.Windows.Forms.Button
        Me.cmdGestureProgram2 = New System.Windows.Forms.Button
        Me.txtGestureHotkey2 = New System.Windows.Forms.TextBox
        Me.cmdGestureKeys2 = New System.Windows.Forms.Button
        Me.cmdGestureKeys4 = New System.Windows.Forms.Button
        Me.txtGestureHotkey4 = New System.Windows.Forms.TextBox
        Me.cmdGestureProgram3 = New System.Windows.Forms.Button
        Me.cmdGestureProgram4 = New System.Windows.Forms.Button
        Me.txtGestureHotkey3 = New System.Windows.Forms.TextBox
        Me.cmdGestureKeys3 = New System.Windows.Forms.Button
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.cmdSB2Clear = New System.Windows.Forms.Button
        Me.txtSBHotkey1 = New System.Windows.Forms.TextBox
        Me.cmdSb1Clear = New System.Windows.Forms.Button
        Me.cmdSB1 = New System.Windows.Forms.Button
        Me.txtSBHotkey2 = New System.Windows.Forms.TextBox
        Me.cmdSB2 = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.panelScrollTap.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.tabControl.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdDone
        '
        Me.cmdDone.Location = New System.Drawing.Point(4, 3)
        Me.cmdDone.Name = "cmdDone"
        Me.cmdDone.Size = New System.Drawing.Size(86, 28)
        Me.cmdDone.TabIndex = 18
        Me.cmdDone.Text = "OK"
        Me.cmdDone.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'chkMiddleMouse
        '
        Me.chkMiddleMouse.AutoSize = True
        Me.chkMiddleMouse.Location = New System.Drawing.Point(99, 66)
        Me.chkMiddleMouse.Name = "chkMiddleMouse"
        Me.chkMiddleMouse.Size = New System.Drawing.Size(163, 17)
        Me.chkMiddleMouse.TabIndex = 49
        Me.chkMiddleMouse.Text = "Use As Middle Mouse Button"
        Me.chkMiddleMouse.UseVisualStyleBackColor = True
        '
        'panelScrollTap
        '
        Me.panelScrollTap.Controls.Add(Me.txtButtonKey1)
        Me.panelScrollTap.Controls.Add(Me.cmdButtonClear1)
        Me.panelScrollTap.Controls.Add(Me.cmdButtonKeys1)
        Me.panelScrollTap.Controls.Add(Me.cmdButtonProgram1)
        Me.panelScrollTap.Location = New System.Drawing.Point(98, 28)
        Me.panelScrollTap.Name = "panelScrollTap"
        Me.panelScrollTap.Size = New System.Drawing.Size(348, 28)
        Me.panelScrollTap.TabIndex = 45
        '
        'txtButtonKey1
        '
        Me.txtButtonKey1.BackColor = System.Drawing.Color.White
        Me.txtButtonKey1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtButtonKey1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtButtonKey1.Location = New System.Drawing.Point(1, 3)
        Me.txtButtonKey1.Name = "txtButtonKey1"
        Me.txtButtonKey1.ReadOnly = True
        Me.txtButtonKey1.Size = New System.Drawing.Size(192, 21)
        Me.txtButtonKey1.TabIndex = 46
        '
        'cmdButtonClear1
        '
        Me.cmdButtonClear1.Location = New System.Drawing.Point(198, 0)
        Me.cmdButtonClear1.Name = "cmdButtonClear1"
        Me.cmdButtonClear1.Size = New System.Drawing.Size(20, 23)
        Me.cmdButtonClear1.TabIndex = 48
        Me.cmdButtonClear1.Text = "X"
        Me.cmdButtonClear1.UseVisualStyleBackColor = True
        '
        'cmdButtonKeys1
        '
        Me.cmdButtonKeys1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdButtonKeys1.Location = New System.Drawing.Point(223, -1)
        Me.cmdButtonKeys1.Name = "cmdButtonKeys1"
        Me.cmdButtonKeys1.Size = New System.Drawing.Size(37, 25)
        Me.cmdButtonKeys1.TabIndex = 47
        Me.cmdButtonKeys1.Text = "..."
        Me.cmdButtonKeys1.UseVisualStyleBackColor = True
        '
        'cmdButtonProgram1
        '
        Me.cmdButtonProgram1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdButtonProgram1.Location = New System.Drawing.Point(266, -1)
        Me.cmdButtonProgram1.Name = "cmdButtonProgram1"
        Me.cmdButtonProgram1.Size = New System.Drawing.Size(73, 25)
        Me.cmdButtonProgram1.TabIndex = 45
        Me.cmdButtonProgram1.Text = "Program..."
        Me.cmdButtonProgram1.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(35, 33)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(58, 13)
        Me.Label6.TabIndex = 44
        Me.Label6.Text = "Scroll Tap:"
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(95, 3)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(86, 28)
        Me.cmdCancel.TabIndex = 22
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cmdCancel)
        Me.Panel1.Controls.Add(Me.cmdDone)
        Me.Panel1.Location = New System.Drawing.Point(314, 342)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(188, 37)
        Me.Panel1.TabIndex = 23
        '
        'tabControl
        '
        Me.tabControl.Controls.Add(Me.TabPage1)
        Me.tabControl.Controls.Add(Me.TabPage2)
        Me.tabControl.Controls.Add(Me.TabPage3)
        Me.tabControl.Controls.Add(Me.TabPage4)
        Me.tabControl.Location = New System.Drawing.Point(12, 12)
        Me.tabControl.Name = "tabControl"
        Me.tabControl.SelectedIndex = 0
        Me.tabControl.Size = New System.Drawing.Size(490, 323)
        Me.tabControl.TabIndex = 24
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage1.Controls.Add(Me.cmdClear4)
        Me.TabPage1.Controls.Add(Me.cmdProg1)
        Me.TabPage1.Controls.Add(Me.cmdClear3)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.cmdClear2)
        Me.TabPage1.Controls.Add(Me.txtHotkey1)
        Me.TabPage1.Controls.Add(Me.cmdClear1)
        Me.TabPage1.Controls.Add(Me.cmdKeys1)
        Me.TabPage1.Controls.Add(Me.txtHotkeyName4)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.txtHotkeyName3)
        Me.TabPage1.Controls.Add(Me.cmdProg2)
        Me.TabPage1.Controls.Add(Me.txtHotkeyName2)
        Me.TabPage1.Controls.Add(Me.txtHotkey2)
        Me.TabPage1.Controls.Add(Me.txtHotkeyName1)
        Me.TabPage1.Controls.Add(Me.cmdKeys2)
        Me.TabPage1.Controls.Add(Me.cmdKeys4)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.txtHotkey4)
        Me.TabPage1.Controls.Add(Me.cmdProg3)
        Me.TabPage1.Controls.Add(Me.cmdProg4)
        Me.TabPage1.Controls.Add(Me.txtHotkey3)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.cmdKeys3)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(482, 297)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Hotkeys"
        '
        'cmdClear4
        '
        Me.cmdClear4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClear4.Location = New System.Drawing.Point(327, 127)
        Me.cmdClear4.Name = "cmdClear4"
        Me.cmdClear4.Size = New System.Drawing.Size(20, 22)
        Me.cmdClear4.TabIndex = 41
        Me.cmdClear4.Text = "X"
        Me.cmdClear4.UseVisualStyleBackColor = True
        '
        'cmdProg1
        '
        Me.cmdProg1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdProg1.Location = New System.Drawing.Point(394, 18)
        Me.cmdProg1.Name = "cmdProg1"
        Me.cmdProg1.Size = New System.Drawing.Size(73, 25)
        Me.cmdProg1.TabIndex = 19
        Me.cmdProg1.Text = "Program..."
        Me.cmdProg1.UseVisualStyleBackColor = True
        '
        'cmdClear3
        '
        Me.cmdClear3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClear3.Location = New System.Drawing.Point(327, 91)
        Me.cmdClear3.Name = "cmdClear3"
        Me.cmdClear3.Size = New System.Drawing.Size(20, 22)
        Me.cmdClear3.TabIndex = 40
        Me.cmdClear3.Text = "X"
        Me.cmdClear3.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(19, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(17, 13)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "1:"
        '
        'cmdClear2
        '
        Me.cmdClear2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClear2.Location = New System.Drawing.Point(327, 56)
        Me.cmdClear2.Name = "cmdClear2"
        Me.cmdClear2.Size = New System.Drawing.Size(20, 22)
        Me.cmdClear2.TabIndex = 39
        Me.cmdClear2.Text = "X"
        Me.cmdClear2.UseVisualStyleBackColor = True
        '
        'txtHotkey1
        '
        Me.txtHotkey1.BackColor = System.Drawing.Color.White
        Me.txtHotkey1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtHotkey1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHotkey1.Location = New System.Drawing.Point(129, 20)
        Me.txtHotkey1.Name = "txtHotkey1"
        Me.txtHotkey1.ReadOnly = True
        Me.txtHotkey1.Size = New System.Drawing.Size(192, 21)
        Me.txtHotkey1.TabIndex = 20
        '
        'cmdClear1
        '
        Me.cmdClear1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClear1.Location = New System.Drawing.Point(327, 20)
        Me.cmdClear1.Name = "cmdClear1"
        Me.cmdClear1.Size = New System.Drawing.Size(20, 22)
        Me.cmdClear1.TabIndex = 38
        Me.cmdClear1.Text = "X"
        Me.cmdClear1.UseVisualStyleBackColor = True
        '
        'cmdKeys1
        '
        Me.cmdKeys1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdKeys1.Location = New System.Drawing.Point(352, 18)
        Me.cmdKeys1.Name = "cmdKeys1"
        Me.cmdKeys1.Size = New System.Drawing.Size(36, 25)
        Me.cmdKeys1.TabIndex = 21
        Me.cmdKeys1.Text = "..."
        Me.cmdKeys1.UseVisualStyleBackColor = True
        '
        'txtHotkeyName4
        '
        Me.txtHotkeyName4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHotkeyName4.Location = New System.Drawing.Point(42, 127)
        Me.txtHotkeyName4.MaxLength = 15
        Me.txtHotkeyName4.Name = "txtHotkeyName4"
        Me.txtHotkeyName4.Size = New System.Drawing.Size(81, 21)
        Me.txtHotkeyName4.TabIndex = 37
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(19, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(17, 13)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "2:"
        '
        'txtHotkeyName3
        '
        Me.txtHotkeyName3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHotkeyName3.Location = New System.Drawing.Point(41, 90)
        Me.txtHotkeyName3.MaxLength = 15
        Me.txtHotkeyName3.Name = "txtHotkeyName3"
        Me.txtHotkeyName3.Size = New System.Drawing.Size(81, 21)
        Me.txtHotkeyName3.TabIndex = 36
        '
        'cmdProg2
        '
        Me.cmdProg2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdProg2.Location = New System.Drawing.Point(394, 53)
        Me.cmdProg2.Name = "cmdProg2"
        Me.cmdProg2.Size = New System.Drawing.Size(73, 25)
        Me.cmdProg2.TabIndex = 23
        Me.cmdProg2.Text = "Program..."
        Me.cmdProg2.UseVisualStyleBackColor = True
        '
        'txtHotkeyName2
        '
        Me.txtHotkeyName2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHotkeyName2.Location = New System.Drawing.Point(41, 57)
        Me.txtHotkeyName2.MaxLength = 15
        Me.txtHotkeyName2.Name = "txtHotkeyName2"
        Me.txtHotkeyName2.Size = New System.Drawing.Size(81, 21)
        Me.txtHotkeyName2.TabIndex = 35
        '
        'txtHotkey2
        '
        Me.txtHotkey2.BackColor = System.Drawing.Color.White
        Me.txtHotkey2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtHotkey2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHotkey2.Location = New System.Drawing.Point(129, 56)
        Me.txtHotkey2.Name = "txtHotkey2"
        Me.txtHotkey2.ReadOnly = True
        Me.txtHotkey2.Size = New System.Drawing.Size(192, 21)
        Me.txtHotkey2.TabIndex = 24
        '
        'txtHotkeyName1
        '
        Me.txtHotkeyName1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHotkeyName1.Location = New System.Drawing.Point(42, 19)
        Me.txtHotkeyName1.MaxLength = 15
        Me.txtHotkeyName1.Name = "txtHotkeyName1"
        Me.txtHotkeyName1.Size = New System.Drawing.Size(81, 21)
        Me.txtHotkeyName1.TabIndex = 34
        '
        'cmdKeys2
        '
        Me.cmdKeys2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdKeys2.Location = New System.Drawing.Point(352, 53)
        Me.cmdKeys2.Name = "cmdKeys2"
        Me.cmdKeys2.Size = New System.Drawing.Size(36, 25)
        Me.cmdKeys2.TabIndex = 25
        Me.cmdKeys2.Text = "..."
        Me.cmdKeys2.UseVisualStyleBackColor = True
        '
        'cmdKeys4
        '
        Me.cmdKeys4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdKeys4.Location = New System.Drawing.Point(352, 124)
        Me.cmdKeys4.Name = "cmdKeys4"
        Me.cmdKeys4.Size = New System.Drawing.Size(36, 25)
        Me.cmdKeys4.TabIndex = 33
        Me.cmdKeys4.Text = "..."
        Me.cmdKeys4.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(19, 95)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(17, 13)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "3:"
        '
        'txtHotkey4
        '
        Me.txtHotkey4.BackColor = System.Drawing.Color.White
        Me.txtHotkey4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtHotkey4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHotkey4.Location = New System.Drawing.Point(129, 127)
        Me.txtHotkey4.Name = "txtHotkey4"
        Me.txtHotkey4.ReadOnly = True
        Me.txtHotkey4.Size = New System.Drawing.Size(192, 21)
        Me.txtHotkey4.TabIndex = 32
        '
        'cmdProg3
        '
        Me.cmdProg3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdProg3.Location = New System.Drawing.Point(394, 88)
        Me.cmdProg3.Name = "cmdProg3"
        Me.cmdProg3.Size = New System.Drawing.Size(73, 25)
        Me.cmdProg3.TabIndex = 27
        Me.cmdProg3.Text = "Program..."
        Me.cmdProg3.UseVisualStyleBackColor = True
        '
        'cmdProg4
        '
        Me.cmdProg4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdProg4.Location = New System.Drawing.Point(394, 124)
        Me.cmdProg4.Name = "cmdProg4"
        Me.cmdProg4.Size = New System.Drawing.Size(73, 25)
        Me.cmdProg4.TabIndex = 31
        Me.cmdProg4.Text = "Program..."
        Me.cmdProg4.UseVisualStyleBackColor = True
        '
        'txtHotkey3
        '
        Me.txtHotkey3.BackColor = System.Drawing.Color.White
        Me.txtHotkey3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtHotkey3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHotkey3.Location = New System.Drawing.Point(129, 91)
        Me.txtHotkey3.Name = "txtHotkey3"
        Me.txtHotkey3.ReadOnly = True
        Me.txtHotkey3.Size = New System.Drawing.Size(192, 21)
        Me.txtHotkey3.TabIndex = 28
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(19, 131)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 13)
        Me.Label4.TabIndex = 30
        Me.Label4.Text = "4:"
        '
        'cmdKeys3
        '
        Me.cmdKeys3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdKeys3.Location = New System.Drawing.Point(352, 88)
        Me.cmdKeys3.Name = "cmdKeys3"
        Me.cmdKeys3.Size = New System.Drawing.Size(36, 25)
        Me.cmdKeys3.TabIndex = 29
        Me.cmdKeys3.Text = "..."
        Me.cmdKeys3.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage2.Controls.Add(Me.chkMiddleMouse)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.panelScrollTap)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(482, 297)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Buttons"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage3.Controls.Add(Me.cmdGestureClear9)
        Me.TabPage3.Controls.Add(Me.cmdGestureClear8)
        Me.TabPage3.Controls.Add(Me.cmdGestureKeys9)
        Me.TabPage3.Controls.Add(Me.txtGestureHotkey9)
        Me.TabPage3.Controls.Add(Me.cmdGestureProgram8)
        Me.TabPage3.Controls.Add(Me.cmdGestureProgram9)
        Me.TabPage3.Controls.Add(Me.txtGestureHotkey8)
        Me.TabPage3.Controls.Add(Me.cmdGestureKeys8)
        Me.TabPage3.Controls.Add(Me.Label12)
        Me.TabPage3.Controls.Add(Me.Label13)
        Me.TabPage3.Controls.Add(Me.Label14)
        Me.TabPage3.Controls.Add(Me.cmdGestureClear7)
        Me.TabPage3.Controls.Add(Me.cmdGestureKeys7)
        Me.TabPage3.Controls.Add(Me.txtGestureHotkey7)
        Me.TabPage3.Controls.Add(Me.cmdGestureProgram7)
        Me.TabPage3.Controls.Add(Me.cmdGestureClear6)
        Me.TabPage3.Controls.Add(Me.cmdGestureClear5)
        Me.TabPage3.Controls.Add(Me.cmdGestureKeys6)
        Me.TabPage3.Controls.Add(Me.txtGestureHotkey6)
        Me.TabPage3.Controls.Add(Me.cmdGestureProgram5)
        Me.TabPage3.Controls.Add(Me.cmdGestureProgram6)
        Me.TabPage3.Controls.Add(Me.txtGestureHotkey5)
        Me.TabPage3.Controls.Add(Me.cmdGestureKeys5)
        Me.TabPage3.Controls.Add(Me.Label11)
        Me.TabPage3.Controls.Add(Me.Label10)
        Me.TabPage3.Controls.Add(Me.Label9)
        Me.TabPage3.Controls.Add(Me.Label8)
        Me.TabPage3.Controls.Add(Me.Label7)
        Me.TabPage3.Controls.Add(Me.Label5)
        Me.TabPage3.Controls.Add(Me.cmdGestureClear4)
        Me.TabPage3.Controls.Add(Me.cmdGestureProgram1)
        Me.TabPage3.Controls.Add(Me.cmdGestureClear3)
        Me.TabPage3.Controls.Add(Me.cmdGestureClear2)
        Me.TabPage3.Controls.Add(Me.txtGestureHotkey1)
        Me.TabPage3.Controls.Add(Me.cmdGestureClear1)
        Me.TabPage3.Controls.Add(Me.cmdGestureKeys1)
        Me.TabPage3.Controls.Add(Me.cmdGestureProgram2)
        Me.TabPage3.Controls.Add(Me.txtGestureHotkey2)
        Me.TabPage3.Controls.Add(Me.cmdGestureKeys2)
        Me.TabPage3.Controls.Add(Me.cmdGestureKeys4)
        Me.TabPage3.Controls.Add(Me.txtGestureHotkey4)
        Me.TabPage3.Controls.Add(Me.cmdGestureProgram3)
        Me.TabPage3.Controls.Add(Me.cmdGestureProgram4)
        Me.TabPage3.Controls.Add(Me.txtGestureHotkey3)
        Me.TabPage3.Controls.Add(Me.cmdGestureKeys3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(482, 297)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Gestures"
        '
        'cmdGestureClear9
        '
        Me.cmdGestureClear9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGestureClear9.Location = New System.Drawing.Point(320, 265)
        Me.cmdGestureClear9.Name = "cmdGestureClear9"
        Me.cmdGestureClear9.Size = New System.Drawing.Size(20, 22)
        Me.cmdGestureClear9.TabIndex = 85
        Me.cmdGestureClear9.Text = "X"
        Me.cmdGestureClear9.UseVisualStyleBackColor = True
        '
        'cmdGestureClear8
        '
        Me.cmdGestureClear8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGestureClear8.Location = New System.Drawing.Point(320, 235)
        Me.cmdGestureClear8.Name = "cmdGestureClear8"
        Me.cmdGestureClear8.Size = New System.Drawing.Size(20, 22)
        Me.cmdGestureClear8.TabIndex = 84
        Me.cmdGestureClear8.Text = "X"
        Me.cmdGestureClear8.UseVisualStyleBackColor = True
        '
        'cmdGestureKeys9
        '
        Me.cmdGestureKeys9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGestureKeys9.Location = New System.Drawing.Point(345, 262)
        Me.cmdGestureKeys9.Name = "cmdGestureKeys9"
        Me.cmdGestureKeys9.Size = New System.Drawing.Size(36, 25)
        Me.cmdGestureKeys9.TabIndex = 83
        Me.cmdGestureKeys9.Text = "..."
        Me.cmdGestureKeys9.UseVisualStyleBackColor = True
        '
        'txtGestureHotkey9
        '
        Me.txtGestureHotkey9.BackColor = System.Drawing.Color.White
        Me.txtGestureHotkey9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGestureHotkey9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGestureHotkey9.Location = New System.Drawing.Point(144, 265)
        Me.txtGestureHotkey9.Name = "txtGestureHotkey9"
        Me.txtGestureHotkey9.ReadOnly = True
        Me.txtGestureHotkey9.Size = New System.Drawing.Size(170, 21)
        Me.txtGestureHotkey9.TabIndex = 82
        '
        'cmdGestureProgram8
        '
        Me.cmdGestureProgram8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGestureProgram8.Location = New System.Drawing.Point(387, 232)
        Me.cmdGestureProgram8.Name = "cmdGestureProgram8"
        Me.cmdGestureProgram8.Size = New System.Drawing.Size(73, 25)
        Me.cmdGestureProgram8.TabIndex = 78
        Me.cmdGestureProgram8.Text = "Program..."
        Me.cmdGestureProgram8.UseVisualStyleBackColor = True
        '
        'cmdGestureProgram9
        '
        Me.cmdGestureProgram9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGestureProgram9.Location = New System.Drawing.Point(387, 262)
        Me.cmdGestureProgram9.Name = "cmdGestureProgram9"
        Me.cmdGestureProgram9.Size = New System.Drawing.Size(73, 25)
        Me.cmdGestureProgram9.TabIndex = 81
        Me.cmdGestureProgram9.Text = "Program..."
        Me.cmdGestureProgram9.UseVisualStyleBackColor = True
        '
        'txtGestureHotkey8
        '
        Me.txtGestureHotkey8.BackColor = System.Drawing.Color.White
        Me.txtGestureHotkey8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGestureHotkey8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGestureHotkey8.Location = New System.Drawing.Point(144, 235)
        Me.txtGestureHotkey8.Name = "txtGestureHotkey8"
        Me.txtGestureHotkey8.ReadOnly = True
        Me.txtGestureHotkey8.Size = New System.Drawing.Size(170, 21)
        Me.txtGestureHotkey8.TabIndex = 79
        '
        'cmdGestureKeys8
        '
        Me.cmdGestureKeys8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGestureKeys8.Location = New System.Drawing.Point(345, 232)
        Me.cmdGestureKeys8.Name = "cmdGestureKeys8"
        Me.cmdGestureKeys8.Size = New System.Drawing.Size(36, 25)
        Me.cmdGestureKeys8.TabIndex = 80
        Me.cmdGestureKeys8.Text = "..."
        Me.cmdGestureKeys8.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(16, 267)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(105, 13)
        Me.Label12.TabIndex = 77
        Me.Label12.Text = "Double tap 3 fingers:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(16, 237)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(105, 13)
        Me.Label13.TabIndex = 76
        Me.Label13.Text = "Double tap 2 fingers:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(16, 205)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(100, 13)
        Me.Label14.TabIndex = 75
        Me.Label14.Text = "Single tap 3 fingers:"
        '
        'cmdGestureClear7
        '
        Me.cmdGestureClear7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGestureClear7.Location = New System.Drawing.Point(320, 203)
        Me.cmdGestureClear7.Name = "cmdGestureClear7"
        Me.cmdGestureClear7.Size = New System.Drawing.Size(20, 22)
        Me.cmdGestureClear7.TabIndex = 74
        Me.cmdGestureClear7.Text = "X"
        Me.cmdGestureClear7.UseVisualStyleBackColor = True
        '
        'cmdGestureKeys7
        '
        Me.cmdGestureKeys7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGestureKeys7.Location = New System.Drawing.Point(345, 200)
        Me.cmdGestureKeys7.Name = "cmdGestureKeys7"
        Me.cmdGestureKeys7.Size = New System.Drawing.Size(36, 25)
        Me.cmdGestureKeys7.TabIndex = 73
        Me.cmdGestureKeys7.Text = "..."
        Me.cmdGestureKeys7.UseVisualStyleBackColor = True
        '
        'txtGestureHotkey7
        '
        Me.txtGestureHotkey7.BackColor = System.Drawing.Color.White
        Me.txtGestureHotkey7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGestureHotkey7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGestureHotkey7.Location = New System.Drawing.Point(144, 203)
        Me.txtGestureHotkey7.Name = "txtGestureHotkey7"
        Me.txtGestureHotkey7.ReadOnly = True
        Me.txtGestureHotkey7.Size = New System.Drawing.Size(170, 21)
        Me.txtGestureHotkey7.TabIndex = 72
        '
        'cmdGestureProgram7
        '
        Me.cmdGestureProgram7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGestureProgram7.Location = New System.Drawing.Point(387, 200)
        Me.cmdGestureProgram7.Name = "cmdGestureProgram7"
        Me.cmdGestureProgram7.Size = New System.Drawing.Size(73, 25)
        Me.cmdGestureProgram7.TabIndex = 71
        Me.cmdGestureProgram7.Text = "Program..."
        Me.cmdGestureProgram7.UseVisualStyleBackColor = True
        '
        'cmdGestureClear6
        '
        Me.cmdGestureClear6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGestureClear6.Location = New System.Drawing.Point(320, 173)
        Me.cmdGestureClear6.Name = "cmdGestureClear6"
        Me.cmdGestureClear6.Size = New System.Drawing.Size(20, 22)
        Me.cmdGestureClear6.TabIndex = 70
        Me.cmdGestureClear6.Text = "X"
        Me.cmdGestureClear6.UseVisualStyleBackColor = True
        '
        'cmdGestureClear5
        '
        Me.cmdGestureClear5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGestureClear5.Location = New System.Drawing.Point(320, 143)
        Me.cmdGestureClear5.Name = "cmdGestureClear5"
        Me.cmdGestureClear5.Size = New System.Drawing.Size(20, 22)
        Me.cmdGestureClear5.TabIndex = 69
        Me.cmdGestureClear5.Text = "X"
        Me.cmdGestureClear5.UseVisualStyleBackColor = True
        '
        'cmdGestureKeys6
        '
        Me.cmdGestureKeys6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGestureKeys6.Location = New System.Drawing.Point(345, 170)
        Me.cmdGestureKeys6.Name = "cmdGestureKeys6"
        Me.cmdGestureKeys6.Size = New System.Drawing.Size(36, 25)
        Me.cmdGestureKeys6.TabIndex = 68
        Me.cmdGestureKeys6.Text = "..."
        Me.cmdGestureKeys6.UseVisualStyleBackColor = True
        '
        'txtGestureHotkey6
        '
        Me.txtGestureHotkey6.BackColor = System.Drawing.Color.White
        Me.txtGestureHotkey6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGestureHotkey6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGestureHotkey6.Location = New System.Drawing.Point(144, 173)
        Me.txtGestureHotkey6.Name = "txtGestureHotkey6"
        Me.txtGestureHotkey6.ReadOnly = True
        Me.txtGestureHotkey6.Size = New System.Drawing.Size(170, 21)
        Me.txtGestureHotkey6.TabIndex = 67
        '
        'cmdGestureProgram5
        '
        Me.cmdGestureProgram5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGestureProgram5.Location = New System.Drawing.Point(387, 140)
        Me.cmdGestureProgram5.Name = "cmdGestureProgram5"
        Me.cmdGestureProgram5.Size = New System.Drawing.Size(73, 25)
        Me.cmdGestureProgram5.TabIndex = 63
        Me.cmdGestureProgram5.Text = "Program..."
        Me.cmdGestureProgram5.UseVisualStyleBackColor = True
        '
        'cmdGestureProgram6
        '
        Me.cmdGestureProgram6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGestureProgram6.Location = New System.Drawing.Point(387, 170)
        Me.cmdGestureProgram6.Name = "cmdGestureProgram6"
        Me.cmdGestureProgram6.Size = New System.Drawing.Size(73, 25)
        Me.cmdGestureProgram6.TabIndex = 66
        Me.cmdGestureProgram6.Text = "Program..."
        Me.cmdGestureProgram6.UseVisualStyleBackColor = True
        '
        'txtGestureHotkey5
        '
        Me.txtGestureHotkey5.BackColor = System.Drawing.Color.White
        Me.txtGestureHotkey5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGestureHotkey5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGestureHotkey5.Location = New System.Drawing.Point(144, 143)
        Me.txtGestureHotkey5.Name = "txtGestureHotkey5"
        Me.txtGestureHotkey5.ReadOnly = True
        Me.txtGestureHotkey5.Size = New System.Drawing.Size(170, 21)
        Me.txtGestureHotkey5.TabIndex = 64
        '
        'cmdGestureKeys5
        '
        Me.cmdGestureKeys5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGestureKeys5.Location = New System.Drawing.Point(345, 140)
        Me.cmdGestureKeys5.Name = "cmdGestureKeys5"
        Me.cmdGestureKeys5.Size = New System.Drawing.Size(36, 25)
        Me.cmdGestureKeys5.TabIndex = 65
        Me.cmdGestureKeys5.Text = "..."
        Me.cmdGestureKeys5.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(16, 175)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 13)
        Me.Label11.TabIndex = 62
        Me.Label11.Text = "Spread w/4 fingers:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(16, 145)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(93, 13)
        Me.Label10.TabIndex = 61
        Me.Label10.Text = "Pinch w/4 fingers:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(16, 114)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(124, 13)
        Me.Label9.TabIndex = 60
        Me.Label9.Text = "Swipe down w/4 fingers:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(16, 85)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(110, 13)
        Me.Label8.TabIndex = 59
        Me.Label8.Text = "Swipe up w/4 fingers:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(16, 55)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(118, 13)
        Me.Label7.TabIndex = 59
        Me.Label7.Text = "Swipe right w/4 fingers:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(16, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(112, 13)
        Me.Label5.TabIndex = 58
        Me.Label5.Text = "Swipe left w/4 fingers:"
        '
        'cmdGestureClear4
        '
        Me.cmdGestureClear4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGestureClear4.Location = New System.Drawing.Point(320, 112)
        Me.cmdGestureClear4.Name = "cmdGestureClear4"
        Me.cmdGestureClear4.Size = New System.Drawing.Size(20, 22)
        Me.cmdGestureClear4.TabIndex = 57
        Me.cmdGestureClear4.Text = "X"
        Me.cmdGestureClear4.UseVisualStyleBackColor = True
        '
        'cmdGestureProgram1
        '
        Me.cmdGestureProgram1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGestureProgram1.Location = New System.Drawing.Point(387, 21)
        Me.cmdGestureProgram1.Name = "cmdGestureProgram1"
        Me.cmdGestureProgram1.Size = New System.Drawing.Size(73, 25)
        Me.cmdGestureProgram1.TabIndex = 42
        Me.cmdGestureProgram1.Text = "Program..."
        Me.cmdGestureProgram1.UseVisualStyleBackColor = True
        '
        'cmdGestureClear3
        '
        Me.cmdGestureClear3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGestureClear3.Location = New System.Drawing.Point(320, 82)
        Me.cmdGestureClear3.Name = "cmdGestureClear3"
        Me.cmdGestureClear3.Size = New System.Drawing.Size(20, 22)
        Me.cmdGestureClear3.TabIndex = 56
        Me.cmdGestureClear3.Text = "X"
        Me.cmdGestureClear3.UseVisualStyleBackColor = True
        '
        'cmdGestureClear2
        '
        Me.cmdGestureClear2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGestureClear2.Location = New System.Drawing.Point(320, 53)
        Me.cmdGestureClear2.Name = "cmdGestureClear2"
        Me.cmdGestureClear2.Size = New System.Drawing.Size(20, 22)
        Me.cmdGestureClear2.TabIndex = 55
        Me.cmdGestureClear2.Text = "X"
        Me.cmdGestureClear2.UseVisualStyleBackColor = True
        '
        'txtGestureHotkey1
        '
        Me.txtGestureHotkey1.BackColor = System.Drawing.Color.White
        Me.txtGestureHotkey1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGestureHotkey1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGestureHotkey1.Location = New System.Drawing.Point(144, 23)
        Me.txtGestureHotkey1.Name = "txtGestureHotkey1"
        Me.txtGestureHotkey1.ReadOnly = True
        Me.txtGestureHotkey1.Size = New System.Drawing.Size(170, 21)
        Me.txtGestureHotkey1.TabIndex = 43
        '
        'cmdGestureClear1
        '
        Me.cmdGestureClear1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGestureClear1.Location = New System.Drawing.Point(320, 23)
        Me.cmdGestureClear1.Name = "cmdGestureClear1"
        Me.cmdGestureClear1.Size = New System.Drawing.Size(20, 22)
        Me.cmdGestureClear1.TabIndex = 54
        Me.cmdGestureClear1.Text = "X"
        Me.cmdGestureClear1.UseVisualStyleBackColor = True
        '
        'cmdGestureKeys1
        '
        Me.cmdGestureKeys1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGestureKeys1.Location = New System.Drawing.Point(345, 21)
        Me.cmdGestureKeys1.Name = "cmdGestureKeys1"
        Me.cmdGestureKeys1.Size = New System.Drawing.Size(36, 25)
        Me.cmdGestureKeys1.TabIndex = 44
        Me.cmdGestureKeys1.Text = "..."
        Me.cmdGestureKeys1.UseVisualStyleBackColor = True
        '
        'cmdGestureProgram2
        '
        Me.cmdGestureProgram2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGestureProgram2.Location = New System.Drawing.Point(387, 50)
        Me.cmdGestureProgram2.Name = "cmdGestureProgram2"
        Me.cmdGestureProgram2.Size = New System.Drawing.Size(73, 25)
        Me.cmdGestureProgram2.TabIndex = 45
        Me.cmdGestureProgram2.Text = "Program..."
        Me.cmdGestureProgram2.UseVisualStyleBackColor = True
        '
        'txtGestureHotkey2
        '
        Me.txtGestureHotkey2.BackColor = System.Drawing.Color.White
        Me.txtGestureHotkey2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGestureHotkey2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGestureHotkey2.Location = New System.Drawing.Point(144, 53)
        Me.txtGestureHotkey2.Name = "txtGestureHotkey2"
        Me.txtGestureHotkey2.ReadOnly = True
        Me.txtGestureHotkey2.Size = New System.Drawing.Size(170, 21)
        Me.txtGestureHotkey2.TabIndex = 46
        '
        'cmdGestureKeys2
        '
        Me.cmdGestureKeys2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGestureKeys2.Location = New System.Drawing.Point(345, 50)
        Me.cmdGestureKeys2.Name = "cmdGestureKeys2"
        Me.cmdGestureKeys2.Size = New System.Drawing.Size(36, 25)
        Me.cmdGestureKeys2.TabIndex = 47
        Me.cmdGestureKeys2.Text = "..."
        Me.cmdGestureKeys2.UseVisualStyleBackColor = True
        '
        'cmdGestureKeys4
        '
        Me.cmdGestureKeys4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGestureKeys4.Location = New System.Drawing.Point(345, 109)
        Me.cmdGestureKeys4.Name = "cmdGestureKeys4"
        Me.cmdGestureKeys4.Size = New System.Drawing.Size(36, 25)
        Me.cmdGestureKeys4.TabIndex = 53
        Me.cmdGestureKeys4.Text = "..."
        Me.cmdGestureKeys4.UseVisualStyleBackColor = True
        '
        'txtGestureHotkey4
        '
        Me.txtGestureHotkey4.BackColor = System.Drawing.Color.White
        Me.txtGestureHotkey4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGestureHotkey4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGestureHotkey4.Location = New System.Drawing.Point(144, 112)
        Me.txtGestureHotkey4.Name = "txtGestureHotkey4"
        Me.txtGestureHotkey4.ReadOnly = True
        Me.txtGestureHotkey4.Size = New System.Drawing.Size(170, 21)
        Me.txtGestureHotkey4.TabIndex = 52
        '
        'cmdGestureProgram3
        '
        Me.cmdGestureProgram3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGestureProgram3.Location = New System.Drawing.Point(387, 79)
        Me.cmdGestureProgram3.Name = "cmdGestureProgram3"
        Me.cmdGestureProgram3.Size = New System.Drawing.Size(73, 25)
        Me.cmdGestureProgram3.TabIndex = 48
        Me.cmdGestureProgram3.Text = "Program..."
        Me.cmdGestureProgram3.UseVisualStyleBackColor = True
        '
        'cmdGestureProgram4
        '
        Me.cmdGestureProgram4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGestureProgram4.Location = New System.Drawing.Point(387, 109)
        Me.cmdGestureProgram4.Name = "cmdGestureProgram4"
        Me.cmdGestureProgram4.Size = New System.Drawing.Size(73, 25)
        Me.cmdGestureProgram4.TabIndex = 51
        Me.cmdGestureProgram4.Text = "Program..."
        Me.cmdGestureProgram4.UseVisualStyleBackColor = True
        '
        'txtGestureHotkey3
        '
        Me.txtGestureHotkey3.BackColor = System.Drawing.Color.White
        Me.txtGestureHotkey3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGestureHotkey3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGestureHotkey3.Location = New System.Drawing.Point(144, 82)
        Me.txtGestureHotkey3.Name = "txtGestureHotkey3"
        Me.txtGestureHotkey3.ReadOnly = True
        Me.txtGestureHotkey3.Size = New System.Drawing.Size(170, 21)
        Me.txtGestureHotkey3.TabIndex = 49
        '
        'cmdGestureKeys3
        '
        Me.cmdGestureKeys3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGestureKeys3.Location = New System.Drawing.Point(345, 79)
        Me.cmdGestureKeys3.Name = "cmdGestureKeys3"
        Me.cmdGestureKeys3.Size = New System.Drawing.Size(36, 25)
        Me.cmdGestureKeys3.TabIndex = 50
        Me.cmdGestureKeys3.Text = "..."
        Me.cmdGestureKeys3.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.cmdSB2Clear)
        Me.TabPage4.Controls.Add(Me.txtSBHotkey1)
        Me.TabPage4.Controls.Add(Me.cmdSb1Clear)
        Me.TabPage4.Controls.Add(Me.cmdSB1)
        Me.TabPage4.Controls.Add(Me.txtSBHotkey2)
        Me.TabPage4.Controls.Add(Me.cmdSB2)
        Me.TabPage4.Controls.Add(Me.PictureBox1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(482, 297)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Stylus"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'cmdSB2Clear
        '
        Me.cmdSB2Clear.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSB2Clear.Location = New System.Drawing.Point(277, 179)
        Me.cmdSB2Clear.Name = "cmdSB2Clear"
        Me.cmdSB2Clear.Size = New System.Drawing.Size(20, 22)
        Me.cmdSB2Clear.TabIndex = 61
        Me.cmdSB2Clear.Text = "X"
        Me.cmdSB2Clear.UseVisualStyleBackColor = True
        '
        'txtSBHotkey1
        '
        Me.txtSBHotkey1.BackColor = System.Drawing.Color.White
        Me.txtSBHotkey1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSBHotkey1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSBHotkey1.Location = New System.Drawing.Point(101, 149)
        Me.txtSBHotkey1.Name = "txtSBHotkey1"
        Me.txtSBHotkey1.ReadOnly = True
        Me.txtSBHotkey1.Size = New System.Drawing.Size(170, 21)
        Me.txtSBHotkey1.TabIndex = 56
        '
        'cmdSb1Clear
        '
        Me.cmdSb1Clear.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSb1Clear.Location = New System.Drawing.Point(277, 149)
        Me.cmdSb1Clear.Name = "cmdSb1Clear"
        Me.cmdSb1Clear.Size = New System.Drawing.Size(20, 22)
        Me.cmdSb1Clear.TabIndex = 60
        Me.cmdSb1Clear.Text = "X"
        Me.cmdSb1Clear.UseVisualStyleBackColor = True
        '
        'cmdSB1
        '
        Me.cmdSB1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSB1.Location = New System.Drawing.Point(302, 147)
        Me.cmdSB1.Name = "cmdSB1"
        Me.cmdSB1.Size = New System.Drawing.Size(36, 25)
        Me.cmdSB1.TabIndex = 57
        Me.cmdSB1.Text = "..."
        Me.cmdSB1.UseVisualStyleBackColor = True
        '
        'txtSBHotkey2
        '
        Me.txtSBHotkey2.BackColor = System.Drawing.Color.White
        Me.txtSBHotkey2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSBHotkey2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSBHotkey2.Location = New System.Drawing.Point(101, 179)
        Me.txtSBHotkey2.Name = "txtSBHotkey2"
        Me.txtSBHotkey2.ReadOnly = True
        Me.txtSBHotkey2.Size = New System.Drawing.Size(170, 21)
        Me.txtSBHotkey2.TabIndex = 58
        '
        'cmdSB2
        '
        Me.cmdSB2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSB2.Location = New System.Drawing.Point(302, 176)
        Me.cmdSB2.Name = "cmdSB2"
        Me.cmdSB2.Size = New System.Drawing.Size(36, 25)
        Me.cmdSB2.TabIndex = 59
        Me.cmdSB2.Text = "..."
        Me.cmdSB2.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.AirMouse.My.Resources.Resources.stylusSettings
        Me.PictureBox1.Location = New System.Drawing.Point(59, 43)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(47, 218)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'frmHotKeys
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(502, 380)
        Me.ControlBox = False
        Me.Controls.Add(Me.tabControl)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmHotKeys"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Hotkey Setup"
        Me.panelScrollTap.ResumeLayout(False)
        Me.panelScrollTap.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.tabControl.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdDone As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cmdButtonClear1 As System.Windows.Forms.Button
    Friend WithEvents cmdButtonKeys1 As System.Windows.Forms.Button
    Friend WithEvents txtButtonKey1 As System.Windows.Forms.TextBox
    Friend WithEvents cmdButtonProgram1 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents chkMiddleMouse As System.Windows.Forms.CheckBox
    Friend WithEvents panelScrollTap As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents tabControl As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents cmdClear4 As System.Windows.Forms.Button
    Friend WithEvents cmdProg1 As System.Windows.Forms.Button
    Friend WithEvents cmdClear3 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdClear2 As System.Windows.Forms.Button
    Friend WithEvents txtHotkey1 As System.Windows.Forms.TextBox
    Friend WithEvents cmdClear1 As System.Windows.Forms.Button
    Friend WithEvents cmdKeys1 As System.Windows.Forms.Button
    Friend WithEvents txtHotkeyName4 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtHotkeyName3 As System.Windows.Forms.TextBox
    Friend WithEvents cmdProg2 As System.Windows.Forms.Button
    Friend WithEvents txtHotkeyName2 As System.Windows.Forms.TextBox
    Friend WithEvents txtHotkey2 As System.Windows.Forms.TextBox
    Friend WithEvents txtHotkeyName1 As System.Windows.Forms.TextBox
    Friend WithEvents cmdKeys2 As System.Windows.Forms.Button
    Friend WithEvents cmdKeys4 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtHotkey4 As System.Windows.Forms.TextBox
    Friend WithEvents cmdProg3 As System.Windows.Forms.Button
    Friend WithEvents cmdProg4 As System.Windows.Forms.Button
    Friend WithEvents txtHotkey3 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmdKeys3 As System.Windows.Forms.Button
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmdGestureClear4 As System.Windows.Forms.Button
    Friend WithEvents cmdGestureProgram1 As System.Windows.Forms.Button
    Friend WithEvents cmdGestureClear3 As System.Windows.Forms.Button
    Friend WithEvents cmdGestureClear2 As System.Windows.Forms.Button
    Friend WithEvents txtGestureHotkey1 As System.Windows.Forms.TextBox
    Friend WithEvents cmdGestureClear1 As System.Windows.Forms.Button
    Friend WithEvents cmdGestureKeys1 As System.Windows.Forms.Button
    Friend WithEvents cmdGestureProgram2 As System.Windows.Forms.Button
    Friend WithEvents txtGestureHotkey2 As System.Windows.Forms.TextBox
    Friend WithEvents cmdGestureKeys2 As System.Windows.Forms.Button
    Friend WithEvents cmdGestureKeys4 As System.Windows.Forms.Button
    Friend WithEvents txtGestureHotkey4 As System.Windows.Forms.TextBox
    Friend WithEvents cmdGestureProgram3 As System.Windows.Forms.Button
    Friend WithEvents cmdGestureProgram4 As System.Windows.Forms.Button
    Friend WithEvents txtGestureHotkey3 As System.Windows.Forms.TextBox
    Friend WithEvents cmdGestureKeys3 As System.Windows.Forms.Button
    Friend WithEvents cmdGestureClear6 As System.Windows.Forms.Button
    Friend WithEvents cmdGestureClear5 As System.Windows.Forms.Button
    Friend WithEvents cmdGestureKeys6 As System.Windows.Forms.Button
    Friend WithEvents txtGestureHotkey6 As System.Windows.Forms.TextBox
    Friend WithEvents cmdGestureProgram5 As System.Windows.Forms.Button
    Friend WithEvents cmdGestureProgram6 As System.Windows.Forms.Button
    Friend WithEvents txtGestureHotkey5 As System.Windows.Forms.TextBox
    Friend WithEvents cmdGestureKeys5 As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmdGestureClear9 As System.Windows.Forms.Button
    Friend WithEvents cmdGestureClear8 As System.Windows.Forms.Button
    Friend WithEvents cmdGestureKeys9 As System.Windows.Forms.Button
    Friend WithEvents txtGestureHotkey9 As System.Windows.Forms.TextBox
    Friend WithEvents cmdGestureProgram8 As System.Windows.Forms.Button
    Friend WithEvents cmdGestureProgram9 As System.Windows.Forms.Button
    Friend WithEvents txtGestureHotkey8 As System.Windows.Forms.TextBox
    Friend WithEvents cmdGestureKeys8 As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cmdGestureClear7 As System.Windows.Forms.Button
    Friend WithEvents cmdGestureKeys7 As System.Windows.Forms.Button
    Friend WithEvents txtGestureHotkey7 As System.Windows.Forms.TextBox
    Friend WithEvents cmdGestureProgram7 As System.Windows.Forms.Button
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdSB2Clear As System.Windows.Forms.Button
    Friend WithEvents txtSBHotkey1 As System.Windows.Forms.TextBox
    Friend WithEvents cmdSb1Clear As System.Windows.Forms.Button
    Friend WithEvents cmdSB1 As System.Windows.Forms.Button
    Friend WithEvents txtSBHotkey2 As System.Windows.Forms.TextBox
    Friend WithEvents cmdSB2 As System.Windows.Forms.Button

End Class
