<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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

    #Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuName = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuQuit = New System.Windows.Forms.ToolStripMenuItem
        Me.clickDelayTimer = New System.Windows.Forms.Timer(Me.components)
        Me.cmdShowWebKeys = New System.Windows.Forms.Button
        Me.cmdShowMediaKeys = New System.Windows.Forms.Button
        Me.appPollingTimer = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ResetSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBonjour = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuNonUSKeyboard = New System.Windows.Forms.ToolStripMenuItem
        Me.CheckForUpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.iconImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.mainApplicationPollingTimer = New System.Windows.Forms.Timer(Me.components)
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.txtPass = New System.Windows.Forms.TextBox
        Me.txtPort = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.chkIPAll = New System.Windows.Forms.CheckBox
        Me.cmbIP = New System.Windows.Forms.ComboBox
        Me.lblName = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.lblIP = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Label14 = New System.Windows.Forms.Label
        Me.trackAccelerationAir = New System.Windows.Forms.TrackBar
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.trackPointerSpeedAirY = New System.Windows.Forms.TrackBar
        Me.trackPointerSpeedAirX = New System.Windows.Forms.TrackBar
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Label15 = New System.Windows.Forms.Label
        Me.trackAccelerationTouch = New System.Windows.Forms.TrackBar
        Me.Label16 = New System.Windows.Forms.Label
        Me.trackPointerSpeedTouch = New System.Windows.Forms.TrackBar
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Label17 = New System.Windows.Forms.Label
        Me.trackScrollXSpeed = New System.Windows.Forms.TrackBar
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.trackScrollYSpeed = New System.Windows.Forms.TrackBar
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.radioUseApplicationsFromDir = New System.Windows.Forms.RadioButton
        Me.radioUsePinnedApplications = New System.Windows.Forms.RadioButton
        Me.cmdSelectApplicationDir = New System.Windows.Forms.Button
        Me.txtApplicationDir = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblStatus = New System.Windows.Forms.Label
        Me.btnDone = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.keyGroup = New System.Windows.Forms.GroupBox
        Me.cmdShowHotkeys = New System.Windows.Forms.Button
        Me.cmdProgramSetup = New System.Windows.Forms.Button
        Me.lblUrlHelp = New System.Windows.Forms.LinkLabel
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblVersion = New System.Windows.Forms.Label
        Me.btnApply = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.PresentationTimer = New System.Windows.Forms.Timer(Me.components)
        Me.closeNotificationTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.trackAccelerationAir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trackPointerSpeedAirY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trackPointerSpeedAirX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.trackAccelerationTouch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trackPointerSpeedTouch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.trackScrollXSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trackScrollYSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        Me.keyGroup.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        'NotifyIcon1
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "Server Settings"
        Me.NotifyIcon1.Visible = True
        'ContextMenuStrip1
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuName, Me.ToolStripSeparator1, Me.mnuQuit})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(114, 54)
        'mnuName
        Me.mnuName.Name = "mnuName"
        Me.mnuName.Size = New System.Drawing.Size(113, 22)
        Me.mnuName.Text = "Restore"
        'ToolStripSeparator1
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(110, 6)
        'mnuQuit
        Me.mnuQuit.Name = "mnuQuit"
        Me.mnuQuit.Size = New System.Drawing.Size(113, 22)
        Me.mnuQuit.Text = "Exit"
        'cmdShowWebKeys
        Me.cmdShowWebKeys.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdShowWebKeys.Location = New System.Drawing.Point(248, 524)
        Me.cmdShowWebKeys.Name = "cmdShowWebKeys"
        Me.cmdShowWebKeys.Size = New System.Drawing.Size(86, 25)
        Me.cmdShowWebKeys.TabIndex = 20
        Me.cmdShowWebKeys.Text = "Web"
        Me.cmdShowWebKeys.UseVisualStyleBackColor = True
        Me.cmdShowWebKeys.Visible = False
        'cmdShowMediaKeys
        Me.cmdShowMediaKeys.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdShowMediaKeys.Location = New System.Drawing.Point(156, 524)
        Me.cmdShowMediaKeys.Name = "cmdShowMediaKeys"
        Me.cmdShowMediaKeys.Size = New System.Drawing.Size(86, 25)
        Me.cmdShowMediaKeys.TabIndex = 19
        Me.cmdShowMediaKeys.Text = "Media"
        Me.cmdShowMediaKeys.UseVisualStyleBackColor = True
        Me.cmdShowMediaKeys.Visible = False
        'MenuStrip1
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(394, 24)
        Me.MenuStrip1.TabIndex = 22
        Me.MenuStrip1.Text = "MenuStrip1"
        'ToolStripMenuItem1
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ResetSettingsToolStripMenuItem, Me.mnuBonjour, Me.mnuNonUSKeyboard, Me.CheckForUpdatesToolStripMenuItem, Me.ToolStripSeparator2, Me.ExitToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(37, 20)
        Me.ToolStripMenuItem1.Text = "File"
        'ResetSettingsToolStripMenuItem
        Me.ResetSettingsToolStripMenuItem.Name = "ResetSettingsToolStripMenuItem"
        Me.ResetSettingsToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.ResetSettingsToolStripMenuItem.Text = "Reset settings..."
        'mnuBonjour
        Me.mnuBonjour.Checked = True
        Me.mnuBonjour.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuBonjour.Name = "mnuBonjour"
        Me.mnuBonjour.Size = New System.Drawing.Size(173, 22)
        Me.mnuBonjour.Text = "Bonjour"
        'mnuNonUSKeyboard
        Me.mnuNonUSKeyboard.CheckOnClick = True
        Me.mnuNonUSKeyboard.Name = "mnuNonUSKeyboard"
        Me.mnuNonUSKeyboard.Size = New System.Drawing.Size(173, 22)
        Me.mnuNonUSKeyboard.Text = "Non-US Keyboard"
        'CheckForUpdatesToolStripMenuItem
        Me.CheckForUpdatesToolStripMenuItem.Name = "CheckForUpdatesToolStripMenuItem"
        Me.CheckForUpdatesToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.CheckForUpdatesToolStripMenuItem.Text = "Check For Updates"
        'ToolStripSeparator2
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(170, 6)
        'ExitToolStripMenuItem
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        'iconImageList
        Me.iconImageList.ImageStream = CType(resources.GetObject("iconImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.iconImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.iconImageList.Images.SetKeyName(0, "WindowsIcon.png")
        'TabControl1
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Location = New System.Drawing.Point(21, 117)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(359, 196)
        Me.TabControl1.TabIndex = 19
        'TabPage4
        Me.TabPage4.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage4.Controls.Add(Me.txtPass)
        Me.TabPage4.Controls.Add(Me.txtPort)
        Me.TabPage4.Controls.Add(Me.Label1)
        Me.TabPage4.Controls.Add(Me.chkIPAll)
        Me.TabPage4.Controls.Add(Me.cmbIP)
        Me.TabPage4.Controls.Add(Me.lblName)
        Me.TabPage4.Controls.Add(Me.Label10)
        Me.TabPage4.Controls.Add(Me.lblIP)
        Me.TabPage4.Controls.Add(Me.Label6)
        Me.TabPage4.Controls.Add(Me.Label3)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(351, 170)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Server"
        'txtPass
        Me.txtPass.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPass.Location = New System.Drawing.Point(81, 104)
        Me.txtPass.MaxLength = 7
        Me.txtPass.Name = "txtPass"
        Me.txtPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPass.Size = New System.Drawing.Size(93, 22)
        Me.txtPass.TabIndex = 18
        Me.txtPass.UseSystemPasswordChar = True
        'txtPort
        Me.txtPort.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPort.Location = New System.Drawing.Point(217, 48)
        Me.txtPort.MaxLength = 5
        Me.txtPort.Name = "txtPort"
        Me.txtPort.Size = New System.Drawing.Size(61, 22)
        Me.txtPort.TabIndex = 10
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(10, 107)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 14)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Password:"
        'chkIPAll
        Me.chkIPAll.AutoSize = True
        Me.chkIPAll.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIPAll.Location = New System.Drawing.Point(48, 76)
        Me.chkIPAll.Name = "chkIPAll"
        Me.chkIPAll.Size = New System.Drawing.Size(99, 18)
        Me.chkIPAll.TabIndex = 16
        Me.chkIPAll.Text = "Listen on any"
        Me.chkIPAll.UseVisualStyleBackColor = True
        'cmbIP
        Me.cmbIP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbIP.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIP.FormattingEnabled = True
        Me.cmbIP.Location = New System.Drawing.Point(48, 45)
        Me.cmbIP.Name = "cmbIP"
        Me.cmbIP.Size = New System.Drawing.Size(125, 22)
        Me.cmbIP.TabIndex = 14
        'lblName
        Me.lblName.AutoSize = True
        Me.lblName.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(64, 19)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(12, 14)
        Me.lblName.TabIndex = 15
        Me.lblName.Text = "-"
        'Label10
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(14, 19)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(42, 14)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "Name:"
        'lblIP
        Me.lblIP.AutoSize = True
        Me.lblIP.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIP.Location = New System.Drawing.Point(49, 51)
        Me.lblIP.Name = "lblIP"
        Me.lblIP.Size = New System.Drawing.Size(67, 14)
        Me.lblIP.TabIndex = 12
        Me.lblIP.Text = "191.1.1.1"
        Me.lblIP.Visible = False
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(14, 51)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(22, 14)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "IP:"
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(179, 51)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 14)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Port:"
        'TabPage1
        Me.TabPage1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.trackAccelerationAir)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.trackPointerSpeedAirY)
        Me.TabPage1.Controls.Add(Me.trackPointerSpeedAirX)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(351, 170)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Air Motion"
        'Label14
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(20, 88)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(66, 13)
        Me.Label14.TabIndex = 8
        Me.Label14.Text = "Acceleration"
        'trackAccelerationAir
        Me.trackAccelerationAir.LargeChange = 1
        Me.trackAccelerationAir.Location = New System.Drawing.Point(15, 105)
        Me.trackAccelerationAir.Minimum = 1
        Me.trackAccelerationAir.Name = "trackAccelerationAir"
        Me.trackAccelerationAir.Size = New System.Drawing.Size(324, 45)
        Me.trackAccelerationAir.TabIndex = 7
        Me.trackAccelerationAir.Value = 1
        'Label13
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(20, 20)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(74, 13)
        Me.Label13.TabIndex = 6
        Me.Label13.Text = "Pointer Speed"
        'Label12
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(311, 37)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(13, 13)
        Me.Label12.TabIndex = 5
        Me.Label12.Text = "Y"
        'Label11
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(161, 37)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(13, 13)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "X"
        'trackPointerSpeedAirY
        Me.trackPointerSpeedAirY.LargeChange = 1
        Me.trackPointerSpeedAirY.Location = New System.Drawing.Point(169, 37)
        Me.trackPointerSpeedAirY.Minimum = 1
        Me.trackPointerSpeedAirY.Name = "trackPointerSpeedAirY"
        Me.trackPointerSpeedAirY.Size = New System.Drawing.Size(149, 45)
        Me.trackPointerSpeedAirY.TabIndex = 3
        Me.trackPointerSpeedAirY.Value = 1
        'trackPointerSpeedAirX
        Me.trackPointerSpeedAirX.LargeChange = 1
        Me.trackPointerSpeedAirX.Location = New System.Drawing.Point(16, 37)
        Me.trackPointerSpeedAirX.Minimum = 1
        Me.trackPointerSpeedAirX.Name = "trackPointerSpeedAirX"
        Me.trackPointerSpeedAirX.Size = New System.Drawing.Size(149, 45)
        Me.trackPointerSpeedAirX.TabIndex = 2
        Me.trackPointerSpeedAirX.Value = 1
        'TabPage2
        Me.TabPage2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.trackAccelerationTouch)
        Me.TabPage2.Controls.Add(Me.Label16)
        Me.TabPage2.Controls.Add(Me.trackPointerSpeedTouch)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(351, 170)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Touch Motion"
        'Label15
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(20, 88)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(66, 13)
        Me.Label15.TabIndex = 8
        Me.Label15.Text = "Acceleration"
        'trackAccelerationTouch
        Me.trackAccelerationTouch.LargeChange = 1
        Me.trackAccelerationTouch.Location = New System.Drawing.Point(15, 105)
        Me.trackAccelerationTouch.Minimum = 1
        Me.trackAccelerationTouch.Name = "trackAccelerationTouch"
        Me.trackAccelerationTouch.Size = New System.Drawing.Size(320, 45)
        Me.trackAccelerationTouch.TabIndex = 7
        Me.trackAccelerationTouch.Value = 1
        'Label16
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(20, 20)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(74, 13)
        Me.Label16.TabIndex = 6
        Me.Label16.Text = "Pointer Speed"
        'trackPointerSpeedTouch
        Me.trackPointerSpeedTouch.LargeChange = 1
        Me.trackPointerSpeedTouch.Location = New System.Drawing.Point(16, 37)
        Me.trackPointerSpeedTouch.Minimum = 1
        Me.trackPointerSpeedTouch.Name = "trackPointerSpeedTouch"
        Me.trackPointerSpeedTouch.Size = New System.Drawing.Size(319, 45)
        Me.trackPointerSpeedTouch.TabIndex = 5
        Me.trackPointerSpeedTouch.Value = 1
        'TabPage3
        Me.TabPage3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage3.Controls.Add(Me.Label17)
        Me.TabPage3.Controls.Add(Me.trackScrollXSpeed)
        Me.TabPage3.Controls.Add(Me.Label18)
        Me.TabPage3.Controls.Add(Me.Label19)
        Me.TabPage3.Controls.Add(Me.trackScrollYSpeed)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(351, 170)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Scrolling"
        'Label17
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(321, 88)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(13, 13)
        Me.Label17.TabIndex = 14
        Me.Label17.Text = "Y"
        'trackScrollXSpeed
        Me.trackScrollXSpeed.LargeChange = 1
        Me.trackScrollXSpeed.Location = New System.Drawing.Point(15, 37)
        Me.trackScrollXSpeed.Minimum = 1
        Me.trackScrollXSpeed.Name = "trackScrollXSpeed"
        Me.trackScrollXSpeed.Size = New System.Drawing.Size(300, 45)
        Me.trackScrollXSpeed.TabIndex = 11
        Me.trackScrollXSpeed.Value = 1
        'Label18
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(321, 37)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(13, 13)
        Me.Label18.TabIndex = 13
        Me.Label18.Text = "X"
        'Label19
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(20, 15)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(37, 13)
        Me.Label19.TabIndex = 10
        Me.Label19.Text = "Speed"
        'trackScrollYSpeed
        Me.trackScrollYSpeed.LargeChange = 1
        Me.trackScrollYSpeed.Location = New System.Drawing.Point(15, 88)
        Me.trackScrollYSpeed.Minimum = 1
        Me.trackScrollYSpeed.Name = "trackScrollYSpeed"
        Me.trackScrollYSpeed.Size = New System.Drawing.Size(300, 45)
        Me.trackScrollYSpeed.TabIndex = 12
        Me.trackScrollYSpeed.Value = 1
        'TabPage5
        Me.TabPage5.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage5.Controls.Add(Me.radioUseApplicationsFromDir)
        Me.TabPage5.Controls.Add(Me.radioUsePinnedApplications)
        Me.TabPage5.Controls.Add(Me.cmdSelectApplicationDir)
        Me.TabPage5.Controls.Add(Me.txtApplicationDir)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(351, 170)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Launcher"
        'radioUseApplicationsFromDir
        Me.radioUseApplicationsFromDir.AutoSize = True
        Me.radioUseApplicationsFromDir.Location = New System.Drawing.Point(13, 40)
        Me.radioUseApplicationsFromDir.Name = "radioUseApplicationsFromDir"
        Me.radioUseApplicationsFromDir.Size = New System.Drawing.Size(241, 17)
        Me.radioUseApplicationsFromDir.TabIndex = 5
        Me.radioUseApplicationsFromDir.Text = "Use applications from the following directory:"
        Me.radioUseApplicationsFromDir.UseVisualStyleBackColor = True
        'radioUsePinnedApplications
        Me.radioUsePinnedApplications.AutoSize = True
        Me.radioUsePinnedApplications.Checked = True
        Me.radioUsePinnedApplications.Location = New System.Drawing.Point(13, 17)
        Me.radioUsePinnedApplications.Name = "radioUsePinnedApplications"
        Me.radioUsePinnedApplications.Size = New System.Drawing.Size(224, 17)
        Me.radioUsePinnedApplications.TabIndex = 4
        Me.radioUsePinnedApplications.TabStop = True
        Me.radioUsePinnedApplications.Text = "Use pinned and Quick Launch applications"
        Me.radioUsePinnedApplications.UseVisualStyleBackColor = True
        'cmdSelectApplicationDir
        Me.cmdSelectApplicationDir.Location = New System.Drawing.Point(244, 76)
        Me.cmdSelectApplicationDir.Name = "cmdSelectApplicationDir"
        Me.cmdSelectApplicationDir.Size = New System.Drawing.Size(37, 19)
        Me.cmdSelectApplicationDir.TabIndex = 3
        Me.cmdSelectApplicationDir.Text = "..."
        Me.cmdSelectApplicationDir.UseVisualStyleBackColor = True
        'txtApplicationDir
        Me.txtApplicationDir.Location = New System.Drawing.Point(29, 76)
        Me.txtApplicationDir.Name = "txtApplicationDir"
        Me.txtApplicationDir.Size = New System.Drawing.Size(209, 21)
        Me.txtApplicationDir.TabIndex = 2
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(137, 79)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(42, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Status:"
        'lblStatus
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.Location = New System.Drawing.Point(188, 79)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(11, 13)
        Me.lblStatus.TabIndex = 9
        Me.lblStatus.Text = "-"
        'btnDone
        Me.btnDone.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDone.Location = New System.Drawing.Point(304, 401)
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Size = New System.Drawing.Size(76, 24)
        Me.btnDone.TabIndex = 11
        Me.btnDone.Text = "Done"
        Me.btnDone.UseVisualStyleBackColor = True
        'Label9
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(20, 46)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(108, 11)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "© Example Software, Inc."
        'keyGroup
        Me.keyGroup.Controls.Add(Me.cmdShowHotkeys)
        Me.keyGroup.Controls.Add(Me.cmdProgramSetup)
        Me.keyGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.keyGroup.Location = New System.Drawing.Point(21, 319)
        Me.keyGroup.Name = "keyGroup"
        Me.keyGroup.Size = New System.Drawing.Size(359, 65)
        Me.keyGroup.TabIndex = 21
        Me.keyGroup.TabStop = False
        Me.keyGroup.Text = "Key Setup"
        'cmdShowHotkeys
        Me.cmdShowHotkeys.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdShowHotkeys.Location = New System.Drawing.Point(17, 25)
        Me.cmdShowHotkeys.Name = "cmdShowHotkeys"
        Me.cmdShowHotkeys.Size = New System.Drawing.Size(160, 25)
        Me.cmdShowHotkeys.TabIndex = 18
        Me.cmdShowHotkeys.Text = "Hot Key Setup"
        Me.cmdShowHotkeys.UseVisualStyleBackColor = True
        'cmdProgramSetup
        Me.cmdProgramSetup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdProgramSetup.Location = New System.Drawing.Point(183, 25)
        Me.cmdProgramSetup.Name = "cmdProgramSetup"
        Me.cmdProgramSetup.Size = New System.Drawing.Size(160, 25)
        Me.cmdProgramSetup.TabIndex = 23
        Me.cmdProgramSetup.Text = "Program Setup"
        Me.cmdProgramSetup.UseVisualStyleBackColor = True
        'lblUrlHelp
        Me.lblUrlHelp.AutoSize = True
        Me.lblUrlHelp.Location = New System.Drawing.Point(352, 19)
        Me.lblUrlHelp.Name = "lblUrlHelp"
        Me.lblUrlHelp.Size = New System.Drawing.Size(28, 13)
        Me.lblUrlHelp.TabIndex = 17
        Me.lblUrlHelp.TabStop = True
        Me.lblUrlHelp.Text = "Help"
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(19, 19)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(209, 23)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Mobile Mouse Server"
        'Label8
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(20, 79)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(46, 13)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Version:"
        'lblVersion
        Me.lblVersion.AutoSize = True
        Me.lblVersion.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.Location = New System.Drawing.Point(75, 79)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(11, 13)
        Me.lblVersion.TabIndex = 16
        Me.lblVersion.Text = "-"
        'btnApply
        Me.btnApply.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApply.Location = New System.Drawing.Point(219, 401)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(76, 24)
        Me.btnApply.TabIndex = 10
        Me.btnApply.Text = "Apply"
        Me.btnApply.UseVisualStyleBackColor = True
        'Panel1
        Me.Panel1.Controls.Add(Me.TabControl1)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.btnApply)
        Me.Panel1.Controls.Add(Me.lblStatus)
        Me.Panel1.Controls.Add(Me.lblVersion)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.btnDone)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.lblUrlHelp)
        Me.Panel1.Controls.Add(Me.keyGroup)
        Me.Panel1.Location = New System.Drawing.Point(0, 27)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(396, 439)
        Me.Panel1.TabIndex = 24
        'frmMain
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.AutoSize = True
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnableAllowFocusChange
        Me.ClientSize = New System.Drawing.Size(394, 467)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cmdShowWebKeys)
        Me.Controls.Add(Me.cmdShowMediaKeys)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMain"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Server Settings"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.trackAccelerationAir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trackPointerSpeedAirY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trackPointerSpeedAirX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.trackAccelerationTouch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trackPointerSpeedTouch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.trackScrollXSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trackScrollYSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.keyGroup.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    #End Region
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuName As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuQuit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents clickDelayTimer As System.Windows.Forms.Timer
    Friend WithEvents cmdShowWebKeys As System.Windows.Forms.Button
    Friend WithEvents cmdShowMediaKeys As System.Windows.Forms.Button
    Friend WithEvents appPollingTimer As System.Windows.Forms.Timer
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResetSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuBonjour As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents iconImageList As System.Windows.Forms.ImageList
    Private WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents txtPass As System.Windows.Forms.TextBox
    Friend WithEvents txtPort As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkIPAll As System.Windows.Forms.CheckBox
    Friend WithEvents cmbIP As System.Windows.Forms.ComboBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblIP As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents trackAccelerationAir As System.Windows.Forms.TrackBar
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents trackPointerSpeedAirY As System.Windows.Forms.TrackBar
    Friend WithEvents trackPointerSpeedAirX As System.Windows.Forms.TrackBar
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents trackAccelerationTouch As System.Windows.Forms.TrackBar
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents trackPointerSpeedTouch As System.Windows.Forms.TrackBar
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents trackScrollXSpeed As System.Windows.Forms.TrackBar
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents trackScrollYSpeed As System.Windows.Forms.TrackBar
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents btnDone As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents keyGroup As System.Windows.Forms.GroupBox
    Friend WithEvents cmdShowHotkeys As System.Windows.Forms.Button
    Friend WithEvents cmdProgramSetup As System.Windows.Forms.Button
    Friend WithEvents lblUrlHelp As System.Windows.Forms.LinkLabel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents cmdSelectApplicationDir As System.Windows.Forms.Button
    Friend WithEvents mnuNonUSKeyboard As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckForUpdatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents radioUseApplicationsFromDir As System.Windows.Forms.RadioButton
    Friend WithEvents radioUsePinnedApplications As System.Windows.Forms.RadioButton
    Friend WithEvents txtApplicationDir As System.Windows.Forms.TextBox
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents PresentationTimer As System.Windows.Forms.Timer
End Class
