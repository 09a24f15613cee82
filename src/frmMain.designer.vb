Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveDlg = New System.Windows.Forms.SaveFileDialog
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FunctionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Function1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Function2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Function3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Function4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Function5ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Function6ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Function7ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Function8ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.lblS1 = New System.Windows.Forms.Label
        Me.lblS2 = New System.Windows.Forms.Label
        Me.lblS3 = New System.Windows.Forms.Label
        Me.lblS4 = New System.Windows.Forms.Label
        Me.lblS5 = New System.Windows.Forms.Label
        Me.lblS6 = New System.Windows.Forms.Label
        Me.lblS7 = New System.Windows.Forms.Label
        Me.lblS8 = New System.Windows.Forms.Label
        Me.lblS9 = New System.Windows.Forms.Label
        Me.lblS10 = New System.Windows.Forms.Label
        Me.lblS11 = New System.Windows.Forms.Label
        Me.lblS12 = New System.Windows.Forms.Label
        Me.lblS13 = New System.Windows.Forms.Label
        Me.lblS14 = New System.Windows.Forms.Label
        Me.lblS15 = New System.Windows.Forms.Label
        Me.lblS16 = New System.Windows.Forms.Label
        Me.sV16 = New System.Windows.Forms.Label
        Me.sV15 = New System.Windows.Forms.Label
        Me.sV14 = New System.Windows.Forms.Label
        Me.sV13 = New System.Windows.Forms.Label
        Me.sV12 = New System.Windows.Forms.Label
        Me.sV11 = New System.Windows.Forms.Label
        Me.sV10 = New System.Windows.Forms.Label
        Me.sV9 = New System.Windows.Forms.Label
        Me.sV8 = New System.Windows.Forms.Label
        Me.sV7 = New System.Windows.Forms.Label
        Me.sV6 = New System.Windows.Forms.Label
        Me.sV5 = New System.Windows.Forms.Label
        Me.sV4 = New System.Windows.Forms.Label
        Me.sV3 = New System.Windows.Forms.Label
        Me.sV2 = New System.Windows.Forms.Label
        Me.sV1 = New System.Windows.Forms.Label
        Me.C1 = New System.Windows.Forms.Button
        Me.C2 = New System.Windows.Forms.Button
        Me.C3 = New System.Windows.Forms.Button
        Me.C4 = New System.Windows.Forms.Button
        Me.C5 = New System.Windows.Forms.Button
        Me.C6 = New System.Windows.Forms.Button
        Me.C7 = New System.Windows.Forms.Button
        Me.C8 = New System.Windows.Forms.Button
        Me.C9 = New System.Windows.Forms.Button
        Me.C10 = New System.Windows.Forms.Button
        Me.C11 = New System.Windows.Forms.Button
        Me.C12 = New System.Windows.Forms.Button
        Me.C13 = New System.Windows.Forms.Button
        Me.C14 = New System.Windows.Forms.Button
        Me.C15 = New System.Windows.Forms.Button
        Me.C16 = New System.Windows.Forms.Button
        Me.BtnCAll = New System.Windows.Forms.Button
        Me.BtnHomeAll = New System.Windows.Forms.Button
        Me.BtnSettings = New System.Windows.Forms.Button
        Me.lblStatus = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnConnect = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.CodeFlow = New System.Windows.Forms.DataGridView
        Me.No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Program = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GB1 = New System.Windows.Forms.GroupBox
        Me.chkControllerDelay = New System.Windows.Forms.CheckBox
        Me.txtComment = New System.Windows.Forms.TextBox
        Me.cmbFunction = New System.Windows.Forms.ComboBox
        Me.btnFunction = New System.Windows.Forms.Button
        Me.btnPause = New System.Windows.Forms.Button
        Me.cmbDefDelay = New System.Windows.Forms.ComboBox
        Me.chkStLine = New System.Windows.Forms.CheckBox
        Me.chkLoop = New System.Windows.Forms.CheckBox
        Me.chkDefDly = New System.Windows.Forms.CheckBox
        Me.cmbSpeed = New System.Windows.Forms.ComboBox
        Me.cmbGoto = New System.Windows.Forms.ComboBox
        Me.cmbDelay = New System.Windows.Forms.ComboBox
        Me.btnStop = New System.Windows.Forms.Button
        Me.btnRun = New System.Windows.Forms.Button
        Me.btnClear = New System.Windows.Forms.Button
        Me.btnHome = New System.Windows.Forms.Button
        Me.btnBeep = New System.Windows.Forms.Button
        Me.btnSpeed = New System.Windows.Forms.Button
        Me.btnGoTo = New System.Windows.Forms.Button
        Me.btnDelay = New System.Windows.Forms.Button
        Me.btnRemove = New System.Windows.Forms.Button
        Me.btnAddMove = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cmdClose = New System.Windows.Forms.Button
        Me.cboPort = New System.Windows.Forms.ComboBox
        Me.groupBox3 = New System.Windows.Forms.GroupBox
        Me.rdoText = New System.Windows.Forms.RadioButton
        Me.rdoHex = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.rtbDisplay = New System.Windows.Forms.RichTextBox
        Me.cmdOpen = New System.Windows.Forms.Button
        Me.tmrPortClose = New System.Windows.Forms.Timer(Me.components)
        Me.txtDbg = New System.Windows.Forms.RichTextBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.btnRefreshPorts = New System.Windows.Forms.PictureBox
        Me.cmbComPorts = New System.Windows.Forms.ComboBox
        Me.RadioManualComPort = New System.Windows.Forms.RadioButton
        Me.radioBluetooth = New System.Windows.Forms.RadioButton
        Me.RadioUSB = New System.Windows.Forms.RadioButton
        Me.Pic2Green = New System.Windows.Forms.PictureBox
        Me.Pic1Red = New System.Windows.Forms.PictureBox
        Me.Pic2Red = New System.Windows.Forms.PictureBox
        Me.Pic1Green = New System.Windows.Forms.PictureBox
        Me.tmrDisplayClear = New System.Windows.Forms.Timer(Me.components)
        Me.tmrDelay = New System.Windows.Forms.Timer(Me.components)
        Me.OpenDlg = New System.Windows.Forms.OpenFileDialog
        Me.frmFunctions = New System.Windows.Forms.GroupBox
        Me.cmdFn6 = New System.Windows.Forms.Button
        Me.cmdFn5 = New System.Windows.Forms.Button
        Me.cmdFn7 = New System.Windows.Forms.Button
        Me.cmdFn8 = New System.Windows.Forms.Button
        Me.cmdFn3 = New System.Windows.Forms.Button
        Me.cmdFn4 = New System.Windows.Forms.Button
        Me.cmdFn2 = New System.Windows.Forms.Button
        Me.cmdFn1 = New System.Windows.Forms.Button
        Me.C18 = New System.Windows.Forms.Button
        Me.C17 = New System.Windows.Forms.Button
        Me.sV18 = New System.Windows.Forms.Label
        Me.sV17 = New System.Windows.Forms.Label
        Me.lblS18 = New System.Windows.Forms.Label
        Me.lblS17 = New System.Windows.Forms.Label
        Me.btnResetLabels = New System.Windows.Forms.Button
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.cmdDisAllIdle = New System.Windows.Forms.Button
        Me.chkIdle18 = New System.Windows.Forms.CheckBox
        Me.chkIdle17 = New System.Windows.Forms.CheckBox
        Me.chkIdle16 = New System.Windows.Forms.CheckBox
        Me.chkIdle15 = New System.Windows.Forms.CheckBox
        Me.chkIdle14 = New System.Windows.Forms.CheckBox
        Me.chkIdle13 = New System.Windows.Forms.CheckBox
        Me.chkIdle12 = New System.Windows.Forms.CheckBox
        Me.chkIdle11 = New System.Windows.Forms.CheckBox
        Me.chkIdle10 = New System.Windows.Forms.CheckBox
        Me.chkIdle9 = New System.Windows.Forms.CheckBox
        Me.chkIdle8 = New System.Windows.Forms.CheckBox
        Me.chkIdle7 = New System.Windows.Forms.CheckBox
        Me.chkIdle6 = New System.Windows.Forms.CheckBox
        Me.chkIdle5 = New System.Windows.Forms.CheckBox
        Me.chkIdle4 = New System.Windows.Forms.CheckBox
        Me.chkIdle3 = New System.Windows.Forms.CheckBox
        Me.chkIdle2 = New System.Windows.Forms.CheckBox
        Me.chkIdle1 = New System.Windows.Forms.CheckBox
        Me.cmdOpenFile = New System.Windows.Forms.Button
        Me.cmdSaveFile = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnSaveConfig = New System.Windows.Forms.Button
        Me.btnGenArduinoCode = New System.Windows.Forms.Button
        Me.CM1 = New AxMSCommLib.AxMSComm
        Me.txtArduinoMain = New System.Windows.Forms.RichTextBox
        Me.sld1 = New System.Windows.Forms.TrackBar
        Me.sld2 = New System.Windows.Forms.TrackBar
        Me.sld3 = New System.Windows.Forms.TrackBar
        Me.sld4 = New System.Windows.Forms.TrackBar
        Me.sld5 = New System.Windows.Forms.TrackBar
        Me.sld6 = New System.Windows.Forms.TrackBar
        Me.sld7 = New System.Windows.Forms.TrackBar
        Me.sld8 = New System.Windows.Forms.TrackBar
        Me.sld9 = New System.Windows.Forms.TrackBar
        Me.sld10 = New System.Windows.Forms.TrackBar
        Me.sld11 = New System.Windows.Forms.TrackBar
        Me.sld12 = New System.Windows.Forms.TrackBar
        Me.sld13 = New System.Windows.Forms.TrackBar
        Me.sld14 = New System.Windows.Forms.TrackBar
        Me.sld15 = New System.Windows.Forms.TrackBar
        Me.sld16 = New System.Windows.Forms.TrackBar
        Me.sld17 = New System.Windows.Forms.TrackBar
        Me.sld18 = New System.Windows.Forms.TrackBar
        Me.tmrConnectionAlive = New System.Windows.Forms.Timer(Me.components)
        Me.tmrServoMovementEnd = New System.Windows.Forms.Timer(Me.components)
        Me.btnShowGroups = New System.Windows.Forms.Button
        Me.chkInit = New System.Windows.Forms.CheckBox
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.CodeFlow, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GB1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.groupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.btnRefreshPorts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic2Green, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic1Red, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic2Red, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic1Green, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frmFunctions.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.CM1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sld1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sld2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sld3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sld4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sld5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sld6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sld7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sld8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sld9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sld10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sld11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sld12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sld13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sld14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sld15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sld16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sld17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sld18, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'SaveDlg
        '
        Me.SaveDlg.DefaultExt = "sc2"
        Me.SaveDlg.ShowHelp = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.FunctionsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1279, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OpenToolStripMenuItem, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.NewToolStripMenuItem.Text = "&New"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.OpenToolStripMenuItem.Text = "&Open"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.SaveToolStripMenuItem.Text = "&Save"
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.SaveAsToolStripMenuItem.Text = "Save &As"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'FunctionsToolStripMenuItem
        '
        Me.FunctionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Function1ToolStripMenuItem, Me.Function2ToolStripMenuItem, Me.Function3ToolStripMenuItem, Me.Function4ToolStripMenuItem, Me.Function5ToolStripMenuItem, Me.Function6ToolStripMenuItem, Me.Function7ToolStripMenuItem, Me.Function8ToolStripMenuItem})
        Me.FunctionsToolStripMenuItem.Name = "FunctionsToolStripMenuItem"
        Me.FunctionsToolStripMenuItem.Size = New System.Drawing.Size(71, 20)
        Me.FunctionsToolStripMenuItem.Text = "F&unctions"
        '
        'Function1ToolStripMenuItem
        '
        Me.Function1ToolStripMenuItem.Name = "Function1ToolStripMenuItem"
        Me.Function1ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Up), System.Windows.Forms.Keys)
        Me.Function1ToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.Function1ToolStripMenuItem.Text = "Function 1"
        '
        'Function2ToolStripMenuItem
        '
        Me.Function2ToolStripMenuItem.Name = "Function2ToolStripMenuItem"
        Me.Function2ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Down), System.Windows.Forms.Keys)
        Me.Function2ToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.Function2ToolStripMenuItem.Text = "Function 2"
        '
        'Function3ToolStripMenuItem
        '
        Me.Function3ToolStripMenuItem.Name = "Function3ToolStripMenuItem"
        Me.Function3ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Left), System.Windows.Forms.Keys)
        Me.Function3ToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.Function3ToolStripMenuItem.Text = "Function 3"
        '
        'Function4ToolStripMenuItem
        '
        Me.Function4ToolStripMenuItem.Name = "Function4ToolStripMenuItem"
        Me.Function4ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Right), System.Windows.Forms.Keys)
        Me.Function4ToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.Function4ToolStripMenuItem.Text = "Function 4"
        '
        'Function5ToolStripMenuItem
        '
        Me.Function5ToolStripMenuItem.Name = "Function5ToolStripMenuItem"
        Me.Function5ToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.Function5ToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.Function5ToolStripMenuItem.Text = "Function 5"
        '
        'Function6ToolStripMenuItem
        '
        Me.Function6ToolStripMenuItem.Name = "Function6ToolStripMenuItem"
        Me.Function6ToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.Function6ToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.Function6ToolStripMenuItem.Text = "Function 6"
        '
        'Function7ToolStripMenuItem
        '
        Me.Function7ToolStripMenuItem.Name = "Function7ToolStripMenuItem"
        Me.Function7ToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F7
        Me.Function7ToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.Function7ToolStripMenuItem.Text = "Function 7"
        '
        'Function8ToolStripMenuItem
        '
        Me.Function8ToolStripMenuItem.Name = "Function8ToolStripMenuItem"
        Me.Function8ToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F8
        Me.Function8ToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.Function8ToolStripMenuItem.Text = "Function 8"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpToolStripMenuItem1, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'HelpToolStripMenuItem1
        '
        Me.HelpToolStripMenuItem1.Name = "HelpToolStripMenuItem1"
        Me.HelpToolStripMenuItem1.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.HelpToolStripMenuItem1.Size = New System.Drawing.Size(118, 22)
        Me.HelpToolStripMenuItem1.Text = "Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 668)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1279, 22)
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(48, 17)
        Me.ToolStripStatusLabel1.Text = "Ready..."
        '
        'lblS1
        '
        Me.lblS1.AutoSize = True
        Me.lblS1.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblS1.ForeColor = System.Drawing.Color.Purple
        Me.lblS1.Location = New System.Drawing.Point(11, 36)
        Me.lblS1.Name = "lblS1"
        Me.lblS1.Size = New System.Drawing.Size(39, 15)
        Me.lblS1.TabIndex = 21
        Me.lblS1.Text = "SERVO"
        '
        'lblS2
        '
        Me.lblS2.AutoSize = True
        Me.lblS2.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblS2.ForeColor = System.Drawing.Color.Purple
        Me.lblS2.Location = New System.Drawing.Point(69, 36)
        Me.lblS2.Name = "lblS2"
        Me.lblS2.Size = New System.Drawing.Size(39, 15)
        Me.lblS2.TabIndex = 22
        Me.lblS2.Text = "SERVO"
        '
        'lblS3
        '
        Me.lblS3.AutoSize = True
        Me.lblS3.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblS3.ForeColor = System.Drawing.Color.Purple
        Me.lblS3.Location = New System.Drawing.Point(127, 36)
        Me.lblS3.Name = "lblS3"
        Me.lblS3.Size = New System.Drawing.Size(39, 15)
        Me.lblS3.TabIndex = 23
        Me.lblS3.Text = "SERVO"
        '
        'lblS4
        '
        Me.lblS4.AutoSize = True
        Me.lblS4.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblS4.ForeColor = System.Drawing.Color.Purple
        Me.lblS4.Location = New System.Drawing.Point(185, 36)
        Me.lblS4.Name = "lblS4"
        Me.lblS4.Size = New System.Drawing.Size(39, 15)
        Me.lblS4.TabIndex = 24
        Me.lblS4.Text = "SERVO"
        '
        'lblS5
        '
        Me.lblS5.AutoSize = True
        Me.lblS5.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblS5.ForeColor = System.Drawing.Color.Purple
        Me.lblS5.Location = New System.Drawing.Point(243, 36)
        Me.lblS5.Name = "lblS5"
        Me.lblS5.Size = New System.Drawing.Size(39, 15)
        Me.lblS5.TabIndex = 25
        Me.lblS5.Text = "SERVO"
        '
        'lblS6
        '
        Me.lblS6.AutoSize = True
        Me.lblS6.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblS6.ForeColor = System.Drawing.Color.Purple
        Me.lblS6.Location = New System.Drawing.Point(301, 36)
        Me.lblS6.Name = "lblS6"
        Me.lblS6.Size = New System.Drawing.Size(39, 15)
        Me.lblS6.TabIndex = 26
        Me.lblS6.Text = "SERVO"
        '
        'lblS7
        '
        Me.lblS7.AutoSize = True
        Me.lblS7.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblS7.ForeColor = System.Drawing.Color.Purple
        Me.lblS7.Location = New System.Drawing.Point(359, 36)
        Me.lblS7.Name = "lblS7"
        Me.lblS7.Size = New System.Drawing.Size(39, 15)
        Me.lblS7.TabIndex = 27
        Me.lblS7.Text = "SERVO"
        '
        'lblS8
        '
        Me.lblS8.AutoSize = True
        Me.lblS8.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblS8.ForeColor = System.Drawing.Color.Purple
        Me.lblS8.Location = New System.Drawing.Point(417, 36)
        Me.lblS8.Name = "lblS8"
        Me.lblS8.Size = New System.Drawing.Size(39, 15)
        Me.lblS8.TabIndex = 28
        Me.lblS8.Text = "SERVO"
        '
        'lblS9
        '
        Me.lblS9.AutoSize = True
        Me.lblS9.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblS9.ForeColor = System.Drawing.Color.Purple
        Me.lblS9.Location = New System.Drawing.Point(475, 36)
        Me.lblS9.Name = "lblS9"
        Me.lblS9.Size = New System.Drawing.Size(39, 15)
        Me.lblS9.TabIndex = 29
        Me.lblS9.Text = "SERVO"
        '
        'lblS10
        '
        Me.lblS10.AutoSize = True
        Me.lblS10.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblS10.ForeColor = System.Drawing.Color.Purple
        Me.lblS10.Location = New System.Drawing.Point(533, 36)
        Me.lblS10.Name = "lblS10"
        Me.lblS10.Size = New System.Drawing.Size(39, 15)
        Me.lblS10.TabIndex = 30
        Me.lblS10.Text = "SERVO"
        '
        'lblS11
        '
        Me.lblS11.AutoSize = True
        Me.lblS11.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblS11.ForeColor = System.Drawing.Color.Purple
        Me.lblS11.Location = New System.Drawing.Point(591, 36)
        Me.lblS11.Name = "lblS11"
        Me.lblS11.Size = New System.Drawing.Size(39, 15)
        Me.lblS11.TabIndex = 31
        Me.lblS11.Text = "SERVO"
        '
        'lblS12
        '
        Me.lblS12.AutoSize = True
        Me.lblS12.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblS12.ForeColor = System.Drawing.Color.Purple
        Me.lblS12.Location = New System.Drawing.Point(649, 36)
        Me.lblS12.Name = "lblS12"
        Me.lblS12.Size = New System.Drawing.Size(39, 15)
        Me.lblS12.TabIndex = 32
        Me.lblS12.Text = "SERVO"
        '
        'lblS13
        '
        Me.lblS13.AutoSize = True
        Me.lblS13.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblS13.ForeColor = System.Drawing.Color.Purple
        Me.lblS13.Location = New System.Drawing.Point(707, 36)
        Me.lblS13.Name = "lblS13"
        Me.lblS13.Size = New System.Drawing.Size(39, 15)
        Me.lblS13.TabIndex = 33
        Me.lblS13.Text = "SERVO"
        '
        'lblS14
        '
        Me.lblS14.AutoSize = True
        Me.lblS14.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblS14.ForeColor = System.Drawing.Color.Purple
        Me.lblS14.Location = New System.Drawing.Point(765, 36)
        Me.lblS14.Name = "lblS14"
        Me.lblS14.Size = New System.Drawing.Size(39, 15)
        Me.lblS14.TabIndex = 34
        Me.lblS14.Text = "SERVO"
        '
        'lblS15
        '
        Me.lblS15.AutoSize = True
        Me.lblS15.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblS15.ForeColor = System.Drawing.Color.Purple
        Me.lblS15.Location = New System.Drawing.Point(823, 36)
        Me.lblS15.Name = "lblS15"
        Me.lblS15.Size = New System.Drawing.Size(39, 15)
        Me.lblS15.TabIndex = 35
        Me.lblS15.Text = "SERVO"
        '
        'lblS16
        '
        Me.lblS16.AutoSize = True
        Me.lblS16.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblS16.ForeColor = System.Drawing.Color.Purple
        Me.lblS16.Location = New System.Drawing.Point(881, 36)
        Me.lblS16.Name = "lblS16"
        Me.lblS16.Size = New System.Drawing.Size(39, 15)
        Me.lblS16.TabIndex = 36
        Me.lblS16.Text = "SERVO"
        '
        'sV16
        '
        Me.sV16.AutoSize = True
        Me.sV16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sV16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sV16.Location = New System.Drawing.Point(883, 254)
        Me.sV16.Name = "sV16"
        Me.sV16.Size = New System.Drawing.Size(35, 13)
        Me.sV16.TabIndex = 52
        Me.sV16.Text = "1500"
        '
        'sV15
        '
        Me.sV15.AutoSize = True
        Me.sV15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sV15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sV15.Location = New System.Drawing.Point(825, 254)
        Me.sV15.Name = "sV15"
        Me.sV15.Size = New System.Drawing.Size(35, 13)
        Me.sV15.TabIndex = 51
        Me.sV15.Text = "1500"
        '
        'sV14
        '
        Me.sV14.AutoSize = True
        Me.sV14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sV14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sV14.Location = New System.Drawing.Point(767, 254)
        Me.sV14.Name = "sV14"
        Me.sV14.Size = New System.Drawing.Size(35, 13)
        Me.sV14.TabIndex = 50
        Me.sV14.Text = "1500"
        '
        'sV13
        '
        Me.sV13.AutoSize = True
        Me.sV13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sV13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sV13.Location = New System.Drawing.Point(709, 254)
        Me.sV13.Name = "sV13"
        Me.sV13.Size = New System.Drawing.Size(35, 13)
        Me.sV13.TabIndex = 49
        Me.sV13.Text = "1500"
        '
        'sV12
        '
        Me.sV12.AutoSize = True
        Me.sV12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sV12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sV12.Location = New System.Drawing.Point(651, 254)
        Me.sV12.Name = "sV12"
        Me.sV12.Size = New System.Drawing.Size(35, 13)
        Me.sV12.TabIndex = 48
        Me.sV12.Text = "1500"
        '
        'sV11
        '
        Me.sV11.AutoSize = True
        Me.sV11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sV11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sV11.Location = New System.Drawing.Point(593, 254)
        Me.sV11.Name = "sV11"
        Me.sV11.Size = New System.Drawing.Size(35, 13)
        Me.sV11.TabIndex = 47
        Me.sV11.Text = "1500"
        '
        'sV10
        '
        Me.sV10.AutoSize = True
        Me.sV10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sV10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sV10.Location = New System.Drawing.Point(535, 254)
        Me.sV10.Name = "sV10"
        Me.sV10.Size = New System.Drawing.Size(35, 13)
        Me.sV10.TabIndex = 46
        Me.sV10.Text = "1500"
        '
        'sV9
        '
        Me.sV9.AutoSize = True
        Me.sV9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sV9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sV9.Location = New System.Drawing.Point(477, 254)
        Me.sV9.Name = "sV9"
        Me.sV9.Size = New System.Drawing.Size(35, 13)
        Me.sV9.TabIndex = 45
        Me.sV9.Text = "1500"
        '
        'sV8
        '
        Me.sV8.AutoSize = True
        Me.sV8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sV8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sV8.Location = New System.Drawing.Point(419, 254)
        Me.sV8.Name = "sV8"
        Me.sV8.Size = New System.Drawing.Size(35, 13)
        Me.sV8.TabIndex = 44
        Me.sV8.Text = "1500"
        '
        'sV7
        '
        Me.sV7.AutoSize = True
        Me.sV7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sV7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sV7.Location = New System.Drawing.Point(361, 254)
        Me.sV7.Name = "sV7"
        Me.sV7.Size = New System.Drawing.Size(35, 13)
        Me.sV7.TabIndex = 43
        Me.sV7.Text = "1500"
        '
        'sV6
        '
        Me.sV6.AutoSize = True
        Me.sV6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sV6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sV6.Location = New System.Drawing.Point(303, 254)
        Me.sV6.Name = "sV6"
        Me.sV6.Size = New System.Drawing.Size(35, 13)
        Me.sV6.TabIndex = 42
        Me.sV6.Text = "1500"
        '
        'sV5
        '
        Me.sV5.AutoSize = True
        Me.sV5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sV5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sV5.Location = New System.Drawing.Point(245, 254)
        Me.sV5.Name = "sV5"
        Me.sV5.Size = New System.Drawing.Size(35, 13)
        Me.sV5.TabIndex = 41
        Me.sV5.Text = "1500"
        '
        'sV4
        '
        Me.sV4.AutoSize = True
        Me.sV4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sV4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sV4.Location = New System.Drawing.Point(187, 254)
        Me.sV4.Name = "sV4"
        Me.sV4.Size = New System.Drawing.Size(35, 13)
        Me.sV4.TabIndex = 40
        Me.sV4.Text = "1500"
        '
        'sV3
        '
        Me.sV3.AutoSize = True
        Me.sV3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sV3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sV3.Location = New System.Drawing.Point(129, 254)
        Me.sV3.Name = "sV3"
        Me.sV3.Size = New System.Drawing.Size(35, 13)
        Me.sV3.TabIndex = 39
        Me.sV3.Text = "1500"
        '
        'sV2
        '
        Me.sV2.AutoSize = True
        Me.sV2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sV2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sV2.Location = New System.Drawing.Point(71, 254)
        Me.sV2.Name = "sV2"
        Me.sV2.Size = New System.Drawing.Size(35, 13)
        Me.sV2.TabIndex = 38
        Me.sV2.Text = "1500"
        '
        'sV1
        '
        Me.sV1.AutoSize = True
        Me.sV1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sV1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sV1.Location = New System.Drawing.Point(13, 254)
        Me.sV1.Name = "sV1"
        Me.sV1.Size = New System.Drawing.Size(35, 13)
        Me.sV1.TabIndex = 37
        Me.sV1.Text = "1500"
        '
        'C1
        '
        Me.C1.ForeColor = System.Drawing.Color.Purple
        Me.C1.Location = New System.Drawing.Point(5, 271)
        Me.C1.Name = "C1"
        Me.C1.Size = New System.Drawing.Size(50, 20)
        Me.C1.TabIndex = 231
        Me.C1.Text = "Center"
        Me.C1.UseVisualStyleBackColor = True
        '
        'C2
        '
        Me.C2.ForeColor = System.Drawing.Color.Purple
        Me.C2.Location = New System.Drawing.Point(63, 271)
        Me.C2.Name = "C2"
        Me.C2.Size = New System.Drawing.Size(50, 20)
        Me.C2.TabIndex = 232
        Me.C2.Text = "Center"
        Me.C2.UseVisualStyleBackColor = True
        '
        'C3
        '
        Me.C3.ForeColor = System.Drawing.Color.Purple
        Me.C3.Location = New System.Drawing.Point(121, 271)
        Me.C3.Name = "C3"
        Me.C3.Size = New System.Drawing.Size(50, 20)
        Me.C3.TabIndex = 233
        Me.C3.Text = "Center"
        Me.C3.UseVisualStyleBackColor = True
        '
        'C4
        '
        Me.C4.ForeColor = System.Drawing.Color.Purple
        Me.C4.Location = New System.Drawing.Point(179, 271)
        Me.C4.Name = "C4"
        Me.C4.Size = New System.Drawing.Size(50, 20)
        Me.C4.TabIndex = 234
        Me.C4.Text = "Center"
        Me.C4.UseVisualStyleBackColor = True
        '
        'C5
        '
        Me.C5.ForeColor = System.Drawing.Color.Purple
        Me.C5.Location = New System.Drawing.Point(237, 271)
        Me.C5.Name = "C5"
        Me.C5.Size = New System.Drawing.Size(50, 20)
        Me.C5.TabIndex = 235
        Me.C5.Text = "Center"
        Me.C5.UseVisualStyleBackColor = True
        '
        'C6
        '
        Me.C6.ForeColor = System.Drawing.Color.Purple
        Me.C6.Location = New System.Drawing.Point(295, 271)
        Me.C6.Name = "C6"
        Me.C6.Size = New System.Drawing.Size(50, 20)
        Me.C6.TabIndex = 236
        Me.C6.Text = "Center"
        Me.C6.UseVisualStyleBackColor = True
        '
        'C7
        '
        Me.C7.ForeColor = System.Drawing.Color.Purple
        Me.C7.Location = New System.Drawing.Point(353, 271)
        Me.C7.Name = "C7"
        Me.C7.Size = New System.Drawing.Size(50, 20)
        Me.C7.TabIndex = 237
        Me.C7.Text = "Center"
        Me.C7.UseVisualStyleBackColor = True
        '
        'C8
        '
        Me.C8.ForeColor = System.Drawing.Color.Purple
        Me.C8.Location = New System.Drawing.Point(411, 271)
        Me.C8.Name = "C8"
        Me.C8.Size = New System.Drawing.Size(50, 20)
        Me.C8.TabIndex = 238
        Me.C8.Text = "Center"
        Me.C8.UseVisualStyleBackColor = True
        '
        'C9
        '
        Me.C9.ForeColor = System.Drawing.Color.Purple
        Me.C9.Location = New System.Drawing.Point(469, 271)
        Me.C9.Name = "C9"
        Me.C9.Size = New System.Drawing.Size(50, 20)
        Me.C9.TabIndex = 239
        Me.C9.Text = "Center"
        Me.C9.UseVisualStyleBackColor = True
        '
        'C10
        '
        Me.C10.ForeColor = System.Drawing.Color.Purple
        Me.C10.Location = New System.Drawing.Point(527, 271)
        Me.C10.Name = "C10"
        Me.C10.Size = New System.Drawing.Size(50, 20)
        Me.C10.TabIndex = 240
        Me.C10.Text = "Center"
        Me.C10.UseVisualStyleBackColor = True
        '
        'C11
        '
        Me.C11.ForeColor = System.Drawing.Color.Purple
        Me.C11.Location = New System.Drawing.Point(585, 271)
        Me.C11.Name = "C11"
        Me.C11.Size = New System.Drawing.Size(50, 20)
        Me.C11.TabIndex = 241
        Me.C11.Text = "Center"
        Me.C11.UseVisualStyleBackColor = True
        '
        'C12
        '
        Me.C12.ForeColor = System.Drawing.Color.Purple
        Me.C12.Location = New System.Drawing.Point(643, 271)
        Me.C12.Name = "C12"
        Me.C12.Size = New System.Drawing.Size(50, 20)
        Me.C12.TabIndex = 242
        Me.C12.Text = "Center"
        Me.C12.UseVisualStyleBackColor = True
        '
        'C13
        '
        Me.C13.ForeColor = System.Drawing.Color.Purple
        Me.C13.Location = New System.Drawing.Point(701, 271)
        Me.C13.Name = "C13"
        Me.C13.Size = New System.Drawing.Size(50, 20)
        Me.C13.TabIndex = 243
        Me.C13.Text = "Center"
        Me.C13.UseVisualStyleBackColor = True
        '
        'C14
        '
        Me.C14.ForeColor = System.Drawing.Color.Purple
        Me.C14.Location = New System.Drawing.Point(759, 271)
        Me.C14.Name = "C14"
        Me.C14.Size = New System.Drawing.Size(50, 20)
        Me.C14.TabIndex = 244
        Me.C14.Text = "Center"
        Me.C14.UseVisualStyleBackColor = True
        '
        'C15
        '
        Me.C15.ForeColor = System.Drawing.Color.Purple
        Me.C15.Location = New System.Drawing.Point(817, 271)
        Me.C15.Name = "C15"
        Me.C15.Size = New System.Drawing.Size(50, 20)
        Me.C15.TabIndex = 245
        Me.C15.Text = "Center"
        Me.C15.UseVisualStyleBackColor = True
        '
        'C16
        '
        Me.C16.ForeColor = System.Drawing.Color.Purple
        Me.C16.Location = New System.Drawing.Point(875, 271)
        Me.C16.Name = "C16"
        Me.C16.Size = New System.Drawing.Size(50, 20)
        Me.C16.TabIndex = 246
        Me.C16.Text = "Center"
        Me.C16.UseVisualStyleBackColor = True
        '
        'BtnCAll
        '
        Me.BtnCAll.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCAll.ForeColor = System.Drawing.Color.Purple
        Me.BtnCAll.Location = New System.Drawing.Point(1087, 279)
        Me.BtnCAll.Name = "BtnCAll"
        Me.BtnCAll.Size = New System.Drawing.Size(70, 40)
        Me.BtnCAll.TabIndex = 223
        Me.BtnCAll.Text = "Center All"
        Me.BtnCAll.UseVisualStyleBackColor = True
        Me.BtnCAll.Visible = False
        '
        'BtnHomeAll
        '
        Me.BtnHomeAll.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnHomeAll.ForeColor = System.Drawing.Color.Purple
        Me.BtnHomeAll.Location = New System.Drawing.Point(1056, 229)
        Me.BtnHomeAll.Name = "BtnHomeAll"
        Me.BtnHomeAll.Size = New System.Drawing.Size(70, 40)
        Me.BtnHomeAll.TabIndex = 224
        Me.BtnHomeAll.Text = "Home   All"
        Me.BtnHomeAll.UseVisualStyleBackColor = True
        '
        'BtnSettings
        '
        Me.BtnSettings.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSettings.ForeColor = System.Drawing.Color.Purple
        Me.BtnSettings.Location = New System.Drawing.Point(1056, 141)
        Me.BtnSettings.Name = "BtnSettings"
        Me.BtnSettings.Size = New System.Drawing.Size(70, 40)
        Me.BtnSettings.TabIndex = 222
        Me.BtnSettings.Text = "Settings"
        Me.BtnSettings.UseVisualStyleBackColor = True
        '
        'lblStatus
        '
        Me.lblStatus.AutoEllipsis = True
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblStatus.ForeColor = System.Drawing.Color.Crimson
        Me.lblStatus.Location = New System.Drawing.Point(8, 143)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(100, 16)
        Me.lblStatus.TabIndex = 74
        Me.lblStatus.Text = "No Connection"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(175, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(16, 16)
        Me.Label1.TabIndex = 75
        Me.Label1.Text = "0"
        Me.Label1.Visible = False
        '
        'btnConnect
        '
        Me.btnConnect.ForeColor = System.Drawing.Color.Sienna
        Me.btnConnect.Location = New System.Drawing.Point(83, 100)
        Me.btnConnect.Name = "btnConnect"
        Me.btnConnect.Size = New System.Drawing.Size(115, 23)
        Me.btnConnect.TabIndex = 155
        Me.btnConnect.Text = "Connect"
        Me.btnConnect.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(1053, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 81
        Me.Label2.Text = "Label2"
        Me.Label2.Visible = False
        '
        'CodeFlow
        '
        Me.CodeFlow.AllowUserToAddRows = False
        Me.CodeFlow.AllowUserToDeleteRows = False
        Me.CodeFlow.AllowUserToResizeColumns = False
        Me.CodeFlow.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Bisque
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Yellow
        Me.CodeFlow.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.CodeFlow.BackgroundColor = System.Drawing.Color.LavenderBlush
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Peru
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CodeFlow.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.CodeFlow.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.CodeFlow.ColumnHeadersVisible = False
        Me.CodeFlow.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.No, Me.Program})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.NavajoWhite
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CodeFlow.DefaultCellStyle = DataGridViewCellStyle3
        Me.CodeFlow.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.CodeFlow.GridColor = System.Drawing.Color.Purple
        Me.CodeFlow.Location = New System.Drawing.Point(455, 335)
        Me.CodeFlow.MultiSelect = False
        Me.CodeFlow.Name = "CodeFlow"
        Me.CodeFlow.ReadOnly = True
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CodeFlow.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.CodeFlow.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.CodeFlow.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.CodeFlow.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.CodeFlow.Size = New System.Drawing.Size(702, 328)
        Me.CodeFlow.TabIndex = 404
        '
        'No
        '
        Me.No.HeaderText = "No."
        Me.No.Name = "No"
        Me.No.ReadOnly = True
        Me.No.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.No.Width = 40
        '
        'Program
        '
        Me.Program.HeaderText = "Program"
        Me.Program.Name = "Program"
        Me.Program.ReadOnly = True
        Me.Program.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Program.Width = 790
        '
        'GB1
        '
        Me.GB1.BackColor = System.Drawing.Color.White
        Me.GB1.Controls.Add(Me.chkControllerDelay)
        Me.GB1.Controls.Add(Me.txtComment)
        Me.GB1.Controls.Add(Me.cmbFunction)
        Me.GB1.Controls.Add(Me.btnFunction)
        Me.GB1.Controls.Add(Me.btnPause)
        Me.GB1.Controls.Add(Me.cmbDefDelay)
        Me.GB1.Controls.Add(Me.chkStLine)
        Me.GB1.Controls.Add(Me.chkLoop)
        Me.GB1.Controls.Add(Me.chkDefDly)
        Me.GB1.Controls.Add(Me.cmbSpeed)
        Me.GB1.Controls.Add(Me.cmbGoto)
        Me.GB1.Controls.Add(Me.cmbDelay)
        Me.GB1.Controls.Add(Me.btnStop)
        Me.GB1.Controls.Add(Me.btnRun)
        Me.GB1.Controls.Add(Me.btnClear)
        Me.GB1.Controls.Add(Me.btnHome)
        Me.GB1.Controls.Add(Me.btnBeep)
        Me.GB1.Controls.Add(Me.btnSpeed)
        Me.GB1.Controls.Add(Me.btnGoTo)
        Me.GB1.Controls.Add(Me.btnDelay)
        Me.GB1.Controls.Add(Me.btnRemove)
        Me.GB1.Controls.Add(Me.btnAddMove)
        Me.GB1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB1.ForeColor = System.Drawing.Color.DarkGreen
        Me.GB1.Location = New System.Drawing.Point(215, 291)
        Me.GB1.Name = "GB1"
        Me.GB1.Size = New System.Drawing.Size(234, 372)
        Me.GB1.TabIndex = 402
        Me.GB1.TabStop = False
        Me.GB1.Text = "Servo Sequencer"
        '
        'chkControllerDelay
        '
        Me.chkControllerDelay.AutoSize = True
        Me.chkControllerDelay.Checked = True
        Me.chkControllerDelay.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkControllerDelay.ForeColor = System.Drawing.Color.Indigo
        Me.chkControllerDelay.Location = New System.Drawing.Point(66, 302)
        Me.chkControllerDelay.Name = "chkControllerDelay"
        Me.chkControllerDelay.Size = New System.Drawing.Size(173, 20)
        Me.chkControllerDelay.TabIndex = 319
        Me.chkControllerDelay.Text = "Servo Controller Delay"
        Me.chkControllerDelay.UseVisualStyleBackColor = True
        Me.chkControllerDelay.Visible = False
        '
        'txtComment
        '
        Me.txtComment.Location = New System.Drawing.Point(7, 172)
        Me.txtComment.MaxLength = 20
        Me.txtComment.Name = "txtComment"
        Me.txtComment.Size = New System.Drawing.Size(219, 23)
        Me.txtComment.TabIndex = 105
        Me.txtComment.Text = "Comments for function"
        '
        'cmbFunction
        '
        Me.cmbFunction.FormattingEnabled = True
        Me.cmbFunction.Items.AddRange(New Object() {"1 - Ctrl+Up", "2 - Ctrl+Down", "3 - Ctrl+Left", "4 - Ctrl+Right", "5 - F5", "6 - F6", "7 - F7", "8 - F8"})
        Me.cmbFunction.Location = New System.Drawing.Point(97, 145)
        Me.cmbFunction.Name = "cmbFunction"
        Me.cmbFunction.Size = New System.Drawing.Size(128, 24)
        Me.cmbFunction.TabIndex = 311
        '
        'btnFunction
        '
        Me.btnFunction.ForeColor = System.Drawing.Color.Purple
        Me.btnFunction.Location = New System.Drawing.Point(7, 146)
        Me.btnFunction.Name = "btnFunction"
        Me.btnFunction.Size = New System.Drawing.Size(80, 25)
        Me.btnFunction.TabIndex = 310
        Me.btnFunction.Text = "Function"
        Me.btnFunction.UseVisualStyleBackColor = True
        '
        'btnPause
        '
        Me.btnPause.ForeColor = System.Drawing.Color.Purple
        Me.btnPause.Location = New System.Drawing.Point(154, 115)
        Me.btnPause.Name = "btnPause"
        Me.btnPause.Size = New System.Drawing.Size(66, 25)
        Me.btnPause.TabIndex = 309
        Me.btnPause.Text = "Pause"
        Me.btnPause.UseVisualStyleBackColor = True
        '
        'cmbDefDelay
        '
        Me.cmbDefDelay.FormattingEnabled = True
        Me.cmbDefDelay.Items.AddRange(New Object() {"100", "200", "300", "400", "500", "750", "1000"})
        Me.cmbDefDelay.Location = New System.Drawing.Point(116, 259)
        Me.cmbDefDelay.Name = "cmbDefDelay"
        Me.cmbDefDelay.Size = New System.Drawing.Size(109, 24)
        Me.cmbDefDelay.TabIndex = 316
        Me.cmbDefDelay.Text = "DelayTime"
        '
        'chkStLine
        '
        Me.chkStLine.ForeColor = System.Drawing.Color.Indigo
        Me.chkStLine.Location = New System.Drawing.Point(5, 281)
        Me.chkStLine.Name = "chkStLine"
        Me.chkStLine.Size = New System.Drawing.Size(220, 22)
        Me.chkStLine.TabIndex = 317
        Me.chkStLine.Text = "Start From Current Line"
        Me.chkStLine.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chkStLine.UseVisualStyleBackColor = True
        '
        'chkLoop
        '
        Me.chkLoop.AutoSize = True
        Me.chkLoop.ForeColor = System.Drawing.Color.Indigo
        Me.chkLoop.Location = New System.Drawing.Point(5, 302)
        Me.chkLoop.Name = "chkLoop"
        Me.chkLoop.Size = New System.Drawing.Size(58, 20)
        Me.chkLoop.TabIndex = 318
        Me.chkLoop.Text = "Loop"
        Me.chkLoop.UseVisualStyleBackColor = True
        '
        'chkDefDly
        '
        Me.chkDefDly.AutoSize = True
        Me.chkDefDly.Checked = True
        Me.chkDefDly.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDefDly.ForeColor = System.Drawing.Color.Indigo
        Me.chkDefDly.Location = New System.Drawing.Point(5, 261)
        Me.chkDefDly.Name = "chkDefDly"
        Me.chkDefDly.Size = New System.Drawing.Size(114, 20)
        Me.chkDefDly.TabIndex = 315
        Me.chkDefDly.Text = "Default Delay"
        Me.chkDefDly.UseVisualStyleBackColor = True
        '
        'cmbSpeed
        '
        Me.cmbSpeed.FormattingEnabled = True
        Me.cmbSpeed.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99", "100"})
        Me.cmbSpeed.Location = New System.Drawing.Point(118, 84)
        Me.cmbSpeed.Name = "cmbSpeed"
        Me.cmbSpeed.Size = New System.Drawing.Size(91, 24)
        Me.cmbSpeed.TabIndex = 306
        '
        'cmbGoto
        '
        Me.cmbGoto.FormattingEnabled = True
        Me.cmbGoto.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99", "100", "101", "102", "103", "104", "105", "106", "107", "108", "109", "110", "111", "112", "113", "114", "115", "116", "117", "118", "119", "120", "121", "122", "123", "124", "125", "126", "127", "128", "129", "130", "131", "132", "133", "134", "135", "136", "137", "138", "139", "140", "141", "142", "143", "144", "145", "146", "147", "148", "149", "150", "151", "152", "153", "154", "155", "156", "157", "158", "159", "160", "161", "162", "163", "164", "165", "166", "167", "168", "169", "170", "171", "172", "173", "174", "175", "176", "177", "178", "179", "180", "181", "182", "183", "184", "185", "186", "187", "188", "189", "190", "191", "192", "193", "194", "195", "196", "197", "198", "199", "200", "201", "202", "203", "204", "205", "206", "207", "208", "209", "210", "211", "212", "213", "214", "215", "216", "217", "218", "219", "220", "221", "222", "223", "224", "225", "226", "227", "228", "229", "230", "231", "232", "233", "234", "235", "236", "237", "238", "239", "240", "241", "242", "243", "244", "245", "246", "247", "248", "249", "250", "251", "252", "253", "254", "255", "256", "257", "258", "259", "260", "261", "262", "263", "264", "265", "266", "267", "268", "269", "270", "271", "272", "273", "274", "275", "276", "277", "278", "279", "280", "281", "282", "283", "284", "285", "286", "287", "288", "289", "290", "291", "292", "293", "294", "295", "296", "297", "298", "299", "300", "301", "302", "303", "304", "305", "306", "307", "308", "309", "310", "311", "312", "313", "314", "315", "316", "317", "318", "319", "320", "321", "322", "323", "324", "325", "326", "327", "328", "329", "330", "331", "332", "333", "334", "335", "336", "337", "338", "339", "340", "341", "342", "343", "344", "345", "346", "347", "348", "349", "350", "351", "352", "353", "354", "355", "356", "357", "358", "359", "360", "361", "362", "363", "364", "365", "366", "367", "368", "369", "370", "371", "372", "373", "374", "375", "376", "377", "378", "379", "380", "381", "382", "383", "384", "385", "386", "387", "388", "389", "390", "391", "392", "393", "394", "395", "396", "397", "398", "399", "400", "401", "402", "403", "404", "405", "406", "407", "408", "409", "410", "411", "412", "413", "414", "415", "416", "417", "418", "419", "420", "421", "422", "423", "424", "425", "426", "427", "428", "429", "430", "431", "432", "433", "434", "435", "436", "437", "438", "439", "440", "441", "442", "443", "444", "445", "446", "447", "448", "449", "450", "451", "452", "453", "454", "455", "456", "457", "458", "459", "460", "461", "462", "463", "464", "465", "466", "467", "468", "469", "470", "471", "472", "473", "474", "475", "476", "477", "478", "479", "480", "481", "482", "483", "484", "485", "486", "487", "488", "489", "490", "491", "492", "493", "494", "495", "496", "497", "498", "499", "500", "501", "502", "503", "504", "505", "506", "507", "508", "509", "510", "511", "512", "513", "514", "515", "516", "517", "518", "519", "520", "521", "522", "523", "524", "525", "526", "527", "528", "529", "530", "531", "532", "533", "534", "535", "536", "537", "538", "539", "540", "541", "542", "543", "544", "545", "546", "547", "548", "549", "550", "551", "552", "553", "554", "555", "556", "557", "558", "559", "560", "561", "562", "563", "564", "565", "566", "567", "568", "569", "570", "571", "572", "573", "574", "575", "576", "577", "578", "579", "580", "581", "582", "583", "584", "585", "586", "587", "588", "589", "590", "591", "592", "593", "594", "595", "596", "597", "598", "599", "600", "601", "602", "603", "604", "605", "606", "607", "608", "609", "610", "611", "612", "613", "614", "615", "616", "617", "618", "619", "620", "621", "622", "623", "624", "625", "626", "627", "628", "629", "630", "631", "632", "633", "634", "635", "636", "637", "638", "639", "640", "641", "642", "643", "644", "645", "646", "647", "648", "649", "650", "651", "652", "653", "654", "655", "656", "657", "658", "659", "660", "661", "662", "663", "664", "665", "666", "667", "668", "669", "670", "671", "672", "673", "674", "675", "676", "677", "678", "679", "680", "681", "682", "683", "684", "685", "686", "687", "688", "689", "690", "691", "692", "693", "694", "695", "696", "697", "698", "699", "700", "701", "702", "703", "704", "705", "706", "707", "708", "709", "710", "711", "712", "713", "714", "715", "716", "717", "718", "719", "720", "721", "722", "723", "724", "725", "726", "727", "728", "729", "730", "731", "732", "733", "734", "735", "736", "737", "738", "739", "740", "741", "742", "743", "744", "745", "746", "747", "748", "749", "750", "751", "752", "753", "754", "755", "756", "757", "758", "759", "760", "761", "762", "763", "764", "765", "766", "767", "768", "769", "770", "771", "772", "773", "774", "775", "776", "777", "778", "779", "780", "781", "782", "783", "784", "785", "786", "787", "788", "789", "790", "791", "792", "793", "794", "795", "796", "797", "798", "799", "800", "801", "802", "803", "804", "805", "806", "807", "808", "809", "810", "811", "812", "813", "814", "815", "816", "817", "818", "819", "820", "821", "822", "823", "824", "825", "826", "827", "828", "829", "830", "831", "832", "833", "834", "835", "836", "837", "838", "839", "840", "841", "842", "843", "844", "845", "846", "847", "848", "849", "850", "851", "852", "853", "854", "855", "856", "857", "858", "859", "860", "861", "862", "863", "864", "865", "866", "867", "868", "869", "870", "871", "872", "873", "874", "875", "876", "877", "878", "879", "880", "881", "882", "883", "884", "885", "886", "887", "888", "889", "890", "891", "892", "893", "894", "895", "896", "897", "898", "899", "900", "901", "902", "903", "904", "905", "906", "907", "908", "909", "910", "911", "912", "913", "914", "915", "916", "917", "918", "919", "920", "921", "922", "923", "924", "925", "926", "927", "928", "929", "930", "931", "932", "933", "934", "935", "936", "937", "938", "939", "940", "941", "942", "943", "944", "945", "946", "947", "948", "949", "950", "951", "952", "953", "954", "955", "956", "957", "958", "959", "960", "961", "962", "963", "964", "965", "966", "967", "968", "969", "970", "971", "972", "973", "974", "975", "976", "977", "978", "979", "980", "981", "982", "983", "984", "985", "986", "987", "988", "989", "990", "991", "992", "993", "994", "995", "996", "997", "998", "999", "1000"})
        Me.cmbGoto.Location = New System.Drawing.Point(117, 54)
        Me.cmbGoto.Name = "cmbGoto"
        Me.cmbGoto.Size = New System.Drawing.Size(91, 24)
        Me.cmbGoto.TabIndex = 304
        '
        'cmbDelay
        '
        Me.cmbDelay.FormattingEnabled = True
        Me.cmbDelay.Items.AddRange(New Object() {"100", "200", "300", "400", "500", "600", "700", "800", "900", "1000", "1100", "1200", "1300", "1400", "1500", "1600", "1700", "1800", "1900", "2000"})
        Me.cmbDelay.Location = New System.Drawing.Point(117, 22)
        Me.cmbDelay.Name = "cmbDelay"
        Me.cmbDelay.Size = New System.Drawing.Size(91, 24)
        Me.cmbDelay.TabIndex = 302
        '
        'btnStop
        '
        Me.btnStop.Enabled = False
        Me.btnStop.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStop.ForeColor = System.Drawing.Color.DarkRed
        Me.btnStop.Location = New System.Drawing.Point(6, 328)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(101, 35)
        Me.btnStop.TabIndex = 321
        Me.btnStop.Text = "STOP"
        Me.btnStop.UseVisualStyleBackColor = True
        '
        'btnRun
        '
        Me.btnRun.Location = New System.Drawing.Point(113, 328)
        Me.btnRun.Name = "btnRun"
        Me.btnRun.Size = New System.Drawing.Size(113, 35)
        Me.btnRun.TabIndex = 320
        Me.btnRun.Text = "Run Sequence"
        Me.btnRun.UseVisualStyleBackColor = True
        '
        'btnClear
        '
        Me.btnClear.ForeColor = System.Drawing.Color.Purple
        Me.btnClear.Location = New System.Drawing.Point(119, 230)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(101, 25)
        Me.btnClear.TabIndex = 314
        Me.btnClear.Text = "Clear All"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'btnHome
        '
        Me.btnHome.ForeColor = System.Drawing.Color.Purple
        Me.btnHome.Location = New System.Drawing.Point(79, 115)
        Me.btnHome.Name = "btnHome"
        Me.btnHome.Size = New System.Drawing.Size(66, 25)
        Me.btnHome.TabIndex = 308
        Me.btnHome.Text = "Home"
        Me.btnHome.UseVisualStyleBackColor = True
        '
        'btnBeep
        '
        Me.btnBeep.ForeColor = System.Drawing.Color.Purple
        Me.btnBeep.Location = New System.Drawing.Point(7, 115)
        Me.btnBeep.Name = "btnBeep"
        Me.btnBeep.Size = New System.Drawing.Size(66, 25)
        Me.btnBeep.TabIndex = 307
        Me.btnBeep.Text = "Beep"
        Me.btnBeep.UseVisualStyleBackColor = True
        '
        'btnSpeed
        '
        Me.btnSpeed.ForeColor = System.Drawing.Color.Purple
        Me.btnSpeed.Location = New System.Drawing.Point(6, 84)
        Me.btnSpeed.Name = "btnSpeed"
        Me.btnSpeed.Size = New System.Drawing.Size(101, 25)
        Me.btnSpeed.TabIndex = 305
        Me.btnSpeed.Text = "Speed"
        Me.btnSpeed.UseVisualStyleBackColor = True
        '
        'btnGoTo
        '
        Me.btnGoTo.ForeColor = System.Drawing.Color.Purple
        Me.btnGoTo.Location = New System.Drawing.Point(7, 53)
        Me.btnGoTo.Name = "btnGoTo"
        Me.btnGoTo.Size = New System.Drawing.Size(101, 25)
        Me.btnGoTo.TabIndex = 303
        Me.btnGoTo.Text = "Go to Line"
        Me.btnGoTo.UseVisualStyleBackColor = True
        '
        'btnDelay
        '
        Me.btnDelay.ForeColor = System.Drawing.Color.Purple
        Me.btnDelay.Location = New System.Drawing.Point(6, 22)
        Me.btnDelay.Name = "btnDelay"
        Me.btnDelay.Size = New System.Drawing.Size(101, 25)
        Me.btnDelay.TabIndex = 301
        Me.btnDelay.Text = "Delay"
        Me.btnDelay.UseVisualStyleBackColor = True
        '
        'btnRemove
        '
        Me.btnRemove.ForeColor = System.Drawing.Color.Purple
        Me.btnRemove.Location = New System.Drawing.Point(5, 230)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(101, 25)
        Me.btnRemove.TabIndex = 313
        Me.btnRemove.Text = "Remove Line"
        Me.btnRemove.UseVisualStyleBackColor = True
        '
        'btnAddMove
        '
        Me.btnAddMove.ForeColor = System.Drawing.Color.Purple
        Me.btnAddMove.Location = New System.Drawing.Point(7, 201)
        Me.btnAddMove.Name = "btnAddMove"
        Me.btnAddMove.Size = New System.Drawing.Size(100, 25)
        Me.btnAddMove.TabIndex = 312
        Me.btnAddMove.Text = "Add Move"
        Me.btnAddMove.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmdClose)
        Me.GroupBox1.Controls.Add(Me.cboPort)
        Me.GroupBox1.Controls.Add(Me.groupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.cmdOpen)
        Me.GroupBox1.Location = New System.Drawing.Point(1171, 36)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(316, 597)
        Me.GroupBox1.TabIndex = 91
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        Me.GroupBox1.Visible = False
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(89, 528)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(100, 23)
        Me.cmdClose.TabIndex = 15
        Me.cmdClose.Text = "Close Port"
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'cboPort
        '
        Me.cboPort.FormattingEnabled = True
        Me.cboPort.Location = New System.Drawing.Point(7, 530)
        Me.cboPort.Name = "cboPort"
        Me.cboPort.Size = New System.Drawing.Size(76, 21)
        Me.cboPort.TabIndex = 94
        '
        'groupBox3
        '
        Me.groupBox3.Controls.Add(Me.rdoText)
        Me.groupBox3.Controls.Add(Me.rdoHex)
        Me.groupBox3.Location = New System.Drawing.Point(195, 532)
        Me.groupBox3.Name = "groupBox3"
        Me.groupBox3.Size = New System.Drawing.Size(60, 60)
        Me.groupBox3.TabIndex = 17
        Me.groupBox3.TabStop = False
        Me.groupBox3.Text = "Mode"
        '
        'rdoText
        '
        Me.rdoText.AutoSize = True
        Me.rdoText.Location = New System.Drawing.Point(6, 38)
        Me.rdoText.Name = "rdoText"
        Me.rdoText.Size = New System.Drawing.Size(46, 17)
        Me.rdoText.TabIndex = 1
        Me.rdoText.TabStop = True
        Me.rdoText.Text = "Text"
        Me.rdoText.UseVisualStyleBackColor = True
        '
        'rdoHex
        '
        Me.rdoHex.AutoSize = True
        Me.rdoHex.Location = New System.Drawing.Point(6, 16)
        Me.rdoHex.Name = "rdoHex"
        Me.rdoHex.Size = New System.Drawing.Size(44, 17)
        Me.rdoHex.TabIndex = 0
        Me.rdoHex.TabStop = True
        Me.rdoHex.Text = "Hex"
        Me.rdoHex.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rtbDisplay)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(292, 507)
        Me.GroupBox2.TabIndex = 14
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Serial Port Communication"
        '
        'rtbDisplay
        '
        Me.rtbDisplay.Location = New System.Drawing.Point(6, 19)
        Me.rtbDisplay.Name = "rtbDisplay"
        Me.rtbDisplay.Size = New System.Drawing.Size(280, 482)
        Me.rtbDisplay.TabIndex = 6
        Me.rtbDisplay.Text = ""
        '
        'cmdOpen
        '
        Me.cmdOpen.Location = New System.Drawing.Point(89, 553)
        Me.cmdOpen.Name = "cmdOpen"
        Me.cmdOpen.Size = New System.Drawing.Size(100, 23)
        Me.cmdOpen.TabIndex = 18
        Me.cmdOpen.Text = "Open Port"
        Me.cmdOpen.UseVisualStyleBackColor = True
        '
        'tmrPortClose
        '
        Me.tmrPortClose.Interval = 1000
        '
        'txtDbg
        '
        Me.txtDbg.Location = New System.Drawing.Point(483, 492)
        Me.txtDbg.Name = "txtDbg"
        Me.txtDbg.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.txtDbg.Size = New System.Drawing.Size(579, 142)
        Me.txtDbg.TabIndex = 92
        Me.txtDbg.Text = ""
        Me.txtDbg.Visible = False
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.White
        Me.GroupBox4.Controls.Add(Me.btnRefreshPorts)
        Me.GroupBox4.Controls.Add(Me.cmbComPorts)
        Me.GroupBox4.Controls.Add(Me.RadioManualComPort)
        Me.GroupBox4.Controls.Add(Me.radioBluetooth)
        Me.GroupBox4.Controls.Add(Me.RadioUSB)
        Me.GroupBox4.Controls.Add(Me.Pic2Green)
        Me.GroupBox4.Controls.Add(Me.Pic1Red)
        Me.GroupBox4.Controls.Add(Me.Pic2Red)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.Pic1Green)
        Me.GroupBox4.Controls.Add(Me.btnConnect)
        Me.GroupBox4.Controls.Add(Me.lblStatus)
        Me.GroupBox4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox4.ForeColor = System.Drawing.Color.DarkGreen
        Me.GroupBox4.Location = New System.Drawing.Point(5, 291)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(204, 162)
        Me.GroupBox4.TabIndex = 401
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Connection Type"
        '
        'btnRefreshPorts
        '
        Me.btnRefreshPorts.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRefreshPorts.ErrorImage = My.Resources.Resources.refresh1
        Me.btnRefreshPorts.Image = My.Resources.Resources.refresh1
        Me.btnRefreshPorts.InitialImage = My.Resources.Resources.refresh1
        Me.btnRefreshPorts.Location = New System.Drawing.Point(116, 64)
        Me.btnRefreshPorts.Name = "btnRefreshPorts"
        Me.btnRefreshPorts.Size = New System.Drawing.Size(30, 30)
        Me.btnRefreshPorts.TabIndex = 109
        Me.btnRefreshPorts.TabStop = False
        '
        'cmbComPorts
        '
        Me.cmbComPorts.FormattingEnabled = True
        Me.cmbComPorts.Location = New System.Drawing.Point(6, 68)
        Me.cmbComPorts.Name = "cmbComPorts"
        Me.cmbComPorts.Size = New System.Drawing.Size(96, 24)
        Me.cmbComPorts.TabIndex = 154
        '
        'RadioManualComPort
        '
        Me.RadioManualComPort.AutoSize = True
        Me.RadioManualComPort.ForeColor = System.Drawing.Color.Indigo
        Me.RadioManualComPort.Location = New System.Drawing.Point(7, 42)
        Me.RadioManualComPort.Name = "RadioManualComPort"
        Me.RadioManualComPort.Size = New System.Drawing.Size(159, 20)
        Me.RadioManualComPort.TabIndex = 153
        Me.RadioManualComPort.Text = "Select Port Manually"
        Me.RadioManualComPort.UseVisualStyleBackColor = True
        '
        'radioBluetooth
        '
        Me.radioBluetooth.AutoSize = True
        Me.radioBluetooth.ForeColor = System.Drawing.Color.Indigo
        Me.radioBluetooth.Location = New System.Drawing.Point(65, 22)
        Me.radioBluetooth.Name = "radioBluetooth"
        Me.radioBluetooth.Size = New System.Drawing.Size(89, 20)
        Me.radioBluetooth.TabIndex = 152
        Me.radioBluetooth.Text = "Bluetooth"
        Me.radioBluetooth.UseVisualStyleBackColor = True
        '
        'RadioUSB
        '
        Me.RadioUSB.AutoSize = True
        Me.RadioUSB.ForeColor = System.Drawing.Color.Indigo
        Me.RadioUSB.Location = New System.Drawing.Point(7, 22)
        Me.RadioUSB.Name = "RadioUSB"
        Me.RadioUSB.Size = New System.Drawing.Size(50, 20)
        Me.RadioUSB.TabIndex = 151
        Me.RadioUSB.Text = "USB"
        Me.RadioUSB.UseVisualStyleBackColor = True
        '
        'Pic2Green
        '
        Me.Pic2Green.Image = CType(resources.GetObject("Pic2Green.Image"), System.Drawing.Image)
        Me.Pic2Green.InitialImage = CType(resources.GetObject("Pic2Green.InitialImage"), System.Drawing.Image)
        Me.Pic2Green.Location = New System.Drawing.Point(8, 100)
        Me.Pic2Green.Name = "Pic2Green"
        Me.Pic2Green.Size = New System.Drawing.Size(70, 40)
        Me.Pic2Green.TabIndex = 78
        Me.Pic2Green.TabStop = False
        Me.Pic2Green.Visible = False
        '
        'Pic1Red
        '
        Me.Pic1Red.Image = CType(resources.GetObject("Pic1Red.Image"), System.Drawing.Image)
        Me.Pic1Red.InitialImage = CType(resources.GetObject("Pic1Red.InitialImage"), System.Drawing.Image)
        Me.Pic1Red.Location = New System.Drawing.Point(8, 100)
        Me.Pic1Red.Name = "Pic1Red"
        Me.Pic1Red.Size = New System.Drawing.Size(70, 40)
        Me.Pic1Red.TabIndex = 72
        Me.Pic1Red.TabStop = False
        '
        'Pic2Red
        '
        Me.Pic2Red.Image = CType(resources.GetObject("Pic2Red.Image"), System.Drawing.Image)
        Me.Pic2Red.InitialImage = CType(resources.GetObject("Pic2Red.InitialImage"), System.Drawing.Image)
        Me.Pic2Red.Location = New System.Drawing.Point(8, 100)
        Me.Pic2Red.Name = "Pic2Red"
        Me.Pic2Red.Size = New System.Drawing.Size(70, 40)
        Me.Pic2Red.TabIndex = 73
        Me.Pic2Red.TabStop = False
        '
        'Pic1Green
        '
        Me.Pic1Green.Image = CType(resources.GetObject("Pic1Green.Image"), System.Drawing.Image)
        Me.Pic1Green.InitialImage = CType(resources.GetObject("Pic1Green.InitialImage"), System.Drawing.Image)
        Me.Pic1Green.Location = New System.Drawing.Point(8, 100)
        Me.Pic1Green.Name = "Pic1Green"
        Me.Pic1Green.Size = New System.Drawing.Size(70, 40)
        Me.Pic1Green.TabIndex = 77
        Me.Pic1Green.TabStop = False
        Me.Pic1Green.Visible = False
        '
        'tmrDisplayClear
        '
        Me.tmrDisplayClear.Enabled = True
        Me.tmrDisplayClear.Interval = 10000
        '
        'OpenDlg
        '
        Me.OpenDlg.FileName = "*.sc3"
        Me.OpenDlg.RestoreDirectory = True
        Me.OpenDlg.ShowReadOnly = True
        Me.OpenDlg.Title = "Open Servo Controller File"
        '
        'frmFunctions
        '
        Me.frmFunctions.Controls.Add(Me.cmdFn6)
        Me.frmFunctions.Controls.Add(Me.cmdFn5)
        Me.frmFunctions.Controls.Add(Me.cmdFn7)
        Me.frmFunctions.Controls.Add(Me.cmdFn8)
        Me.frmFunctions.Controls.Add(Me.cmdFn3)
        Me.frmFunctions.Controls.Add(Me.cmdFn4)
        Me.frmFunctions.Controls.Add(Me.cmdFn2)
        Me.frmFunctions.Controls.Add(Me.cmdFn1)
        Me.frmFunctions.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.frmFunctions.ForeColor = System.Drawing.Color.DarkGreen
        Me.frmFunctions.Location = New System.Drawing.Point(5, 513)
        Me.frmFunctions.Name = "frmFunctions"
        Me.frmFunctions.Size = New System.Drawing.Size(200, 150)
        Me.frmFunctions.TabIndex = 405
        Me.frmFunctions.TabStop = False
        Me.frmFunctions.Text = "Function Control"
        '
        'cmdFn6
        '
        Me.cmdFn6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFn6.ForeColor = System.Drawing.Color.Purple
        Me.cmdFn6.Location = New System.Drawing.Point(6, 114)
        Me.cmdFn6.Name = "cmdFn6"
        Me.cmdFn6.Size = New System.Drawing.Size(38, 30)
        Me.cmdFn6.TabIndex = 386
        Me.cmdFn6.Text = "F6"
        Me.cmdFn6.UseVisualStyleBackColor = True
        '
        'cmdFn5
        '
        Me.cmdFn5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFn5.ForeColor = System.Drawing.Color.Purple
        Me.cmdFn5.Location = New System.Drawing.Point(6, 21)
        Me.cmdFn5.Name = "cmdFn5"
        Me.cmdFn5.Size = New System.Drawing.Size(38, 30)
        Me.cmdFn5.TabIndex = 385
        Me.cmdFn5.Text = "F5"
        Me.cmdFn5.UseVisualStyleBackColor = True
        '
        'cmdFn7
        '
        Me.cmdFn7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFn7.ForeColor = System.Drawing.Color.Purple
        Me.cmdFn7.Location = New System.Drawing.Point(147, 21)
        Me.cmdFn7.Name = "cmdFn7"
        Me.cmdFn7.Size = New System.Drawing.Size(38, 30)
        Me.cmdFn7.TabIndex = 387
        Me.cmdFn7.Text = "F7"
        Me.cmdFn7.UseVisualStyleBackColor = True
        '
        'cmdFn8
        '
        Me.cmdFn8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFn8.ForeColor = System.Drawing.Color.Purple
        Me.cmdFn8.Location = New System.Drawing.Point(147, 114)
        Me.cmdFn8.Name = "cmdFn8"
        Me.cmdFn8.Size = New System.Drawing.Size(38, 30)
        Me.cmdFn8.TabIndex = 388
        Me.cmdFn8.Text = "F8"
        Me.cmdFn8.UseVisualStyleBackColor = True
        '
        'cmdFn3
        '
        Me.cmdFn3.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFn3.ForeColor = System.Drawing.Color.Purple
        Me.cmdFn3.Location = New System.Drawing.Point(40, 71)
        Me.cmdFn3.Name = "cmdFn3"
        Me.cmdFn3.Size = New System.Drawing.Size(38, 30)
        Me.cmdFn3.TabIndex = 383
        Me.cmdFn3.Text = "←3"
        Me.cmdFn3.UseVisualStyleBackColor = True
        '
        'cmdFn4
        '
        Me.cmdFn4.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFn4.ForeColor = System.Drawing.Color.Purple
        Me.cmdFn4.Location = New System.Drawing.Point(116, 71)
        Me.cmdFn4.Name = "cmdFn4"
        Me.cmdFn4.Size = New System.Drawing.Size(38, 30)
        Me.cmdFn4.TabIndex = 384
        Me.cmdFn4.Text = "→4"
        Me.cmdFn4.UseVisualStyleBackColor = True
        '
        'cmdFn2
        '
        Me.cmdFn2.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFn2.ForeColor = System.Drawing.Color.Purple
        Me.cmdFn2.Location = New System.Drawing.Point(77, 114)
        Me.cmdFn2.Name = "cmdFn2"
        Me.cmdFn2.Size = New System.Drawing.Size(38, 30)
        Me.cmdFn2.TabIndex = 382
        Me.cmdFn2.Text = "↓2"
        Me.cmdFn2.UseVisualStyleBackColor = True
        '
        'cmdFn1
        '
        Me.cmdFn1.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFn1.ForeColor = System.Drawing.Color.Purple
        Me.cmdFn1.Location = New System.Drawing.Point(77, 35)
        Me.cmdFn1.Name = "cmdFn1"
        Me.cmdFn1.Size = New System.Drawing.Size(38, 30)
        Me.cmdFn1.TabIndex = 381
        Me.cmdFn1.Text = "↑1"
        Me.cmdFn1.UseVisualStyleBackColor = True
        '
        'C18
        '
        Me.C18.ForeColor = System.Drawing.Color.Purple
        Me.C18.Location = New System.Drawing.Point(991, 271)
        Me.C18.Name = "C18"
        Me.C18.Size = New System.Drawing.Size(50, 20)
        Me.C18.TabIndex = 248
        Me.C18.Text = "Center"
        Me.C18.UseVisualStyleBackColor = True
        '
        'C17
        '
        Me.C17.ForeColor = System.Drawing.Color.Purple
        Me.C17.Location = New System.Drawing.Point(933, 271)
        Me.C17.Name = "C17"
        Me.C17.Size = New System.Drawing.Size(50, 20)
        Me.C17.TabIndex = 247
        Me.C17.Text = "Center"
        Me.C17.UseVisualStyleBackColor = True
        '
        'sV18
        '
        Me.sV18.AutoSize = True
        Me.sV18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sV18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sV18.Location = New System.Drawing.Point(999, 254)
        Me.sV18.Name = "sV18"
        Me.sV18.Size = New System.Drawing.Size(35, 13)
        Me.sV18.TabIndex = 101
        Me.sV18.Text = "1500"
        '
        'sV17
        '
        Me.sV17.AutoSize = True
        Me.sV17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sV17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sV17.Location = New System.Drawing.Point(941, 254)
        Me.sV17.Name = "sV17"
        Me.sV17.Size = New System.Drawing.Size(35, 13)
        Me.sV17.TabIndex = 100
        Me.sV17.Text = "1500"
        '
        'lblS18
        '
        Me.lblS18.AutoSize = True
        Me.lblS18.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblS18.ForeColor = System.Drawing.Color.Purple
        Me.lblS18.Location = New System.Drawing.Point(997, 36)
        Me.lblS18.Name = "lblS18"
        Me.lblS18.Size = New System.Drawing.Size(39, 15)
        Me.lblS18.TabIndex = 99
        Me.lblS18.Text = "SERVO"
        '
        'lblS17
        '
        Me.lblS17.AutoSize = True
        Me.lblS17.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblS17.ForeColor = System.Drawing.Color.Purple
        Me.lblS17.Location = New System.Drawing.Point(939, 36)
        Me.lblS17.Name = "lblS17"
        Me.lblS17.Size = New System.Drawing.Size(39, 15)
        Me.lblS17.TabIndex = 98
        Me.lblS17.Text = "SERVO"
        '
        'btnResetLabels
        '
        Me.btnResetLabels.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnResetLabels.ForeColor = System.Drawing.Color.Purple
        Me.btnResetLabels.Location = New System.Drawing.Point(1056, 97)
        Me.btnResetLabels.Name = "btnResetLabels"
        Me.btnResetLabels.Size = New System.Drawing.Size(70, 40)
        Me.btnResetLabels.TabIndex = 221
        Me.btnResetLabels.Text = "Reset Labels"
        Me.btnResetLabels.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.White
        Me.GroupBox5.Controls.Add(Me.cmdDisAllIdle)
        Me.GroupBox5.Controls.Add(Me.chkIdle18)
        Me.GroupBox5.Controls.Add(Me.chkIdle17)
        Me.GroupBox5.Controls.Add(Me.chkIdle16)
        Me.GroupBox5.Controls.Add(Me.chkIdle15)
        Me.GroupBox5.Controls.Add(Me.chkIdle14)
        Me.GroupBox5.Controls.Add(Me.chkIdle13)
        Me.GroupBox5.Controls.Add(Me.chkIdle12)
        Me.GroupBox5.Controls.Add(Me.chkIdle11)
        Me.GroupBox5.Controls.Add(Me.chkIdle10)
        Me.GroupBox5.Controls.Add(Me.chkIdle9)
        Me.GroupBox5.Controls.Add(Me.chkIdle8)
        Me.GroupBox5.Controls.Add(Me.chkIdle7)
        Me.GroupBox5.Controls.Add(Me.chkIdle6)
        Me.GroupBox5.Controls.Add(Me.chkIdle5)
        Me.GroupBox5.Controls.Add(Me.chkIdle4)
        Me.GroupBox5.Controls.Add(Me.chkIdle3)
        Me.GroupBox5.Controls.Add(Me.chkIdle2)
        Me.GroupBox5.Controls.Add(Me.chkIdle1)
        Me.GroupBox5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox5.ForeColor = System.Drawing.Color.DarkGreen
        Me.GroupBox5.Location = New System.Drawing.Point(456, 291)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(657, 42)
        Me.GroupBox5.TabIndex = 403
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Servo Idle"
        '
        'cmdDisAllIdle
        '
        Me.cmdDisAllIdle.ForeColor = System.Drawing.Color.Purple
        Me.cmdDisAllIdle.Location = New System.Drawing.Point(600, 12)
        Me.cmdDisAllIdle.Name = "cmdDisAllIdle"
        Me.cmdDisAllIdle.Size = New System.Drawing.Size(51, 25)
        Me.cmdDisAllIdle.TabIndex = 369
        Me.cmdDisAllIdle.Text = "Clear"
        Me.cmdDisAllIdle.UseVisualStyleBackColor = True
        '
        'chkIdle18
        '
        Me.chkIdle18.AutoSize = True
        Me.chkIdle18.ForeColor = System.Drawing.Color.Indigo
        Me.chkIdle18.Location = New System.Drawing.Point(563, 17)
        Me.chkIdle18.Name = "chkIdle18"
        Me.chkIdle18.Size = New System.Drawing.Size(43, 20)
        Me.chkIdle18.TabIndex = 368
        Me.chkIdle18.Text = "18"
        Me.chkIdle18.UseVisualStyleBackColor = True
        '
        'chkIdle17
        '
        Me.chkIdle17.AutoSize = True
        Me.chkIdle17.ForeColor = System.Drawing.Color.Indigo
        Me.chkIdle17.Location = New System.Drawing.Point(528, 17)
        Me.chkIdle17.Name = "chkIdle17"
        Me.chkIdle17.Size = New System.Drawing.Size(43, 20)
        Me.chkIdle17.TabIndex = 367
        Me.chkIdle17.Text = "17"
        Me.chkIdle17.UseVisualStyleBackColor = True
        '
        'chkIdle16
        '
        Me.chkIdle16.AutoSize = True
        Me.chkIdle16.ForeColor = System.Drawing.Color.Indigo
        Me.chkIdle16.Location = New System.Drawing.Point(493, 17)
        Me.chkIdle16.Name = "chkIdle16"
        Me.chkIdle16.Size = New System.Drawing.Size(43, 20)
        Me.chkIdle16.TabIndex = 366
        Me.chkIdle16.Text = "16"
        Me.chkIdle16.UseVisualStyleBackColor = True
        '
        'chkIdle15
        '
        Me.chkIdle15.AutoSize = True
        Me.chkIdle15.ForeColor = System.Drawing.Color.Indigo
        Me.chkIdle15.Location = New System.Drawing.Point(456, 17)
        Me.chkIdle15.Name = "chkIdle15"
        Me.chkIdle15.Size = New System.Drawing.Size(43, 20)
        Me.chkIdle15.TabIndex = 365
        Me.chkIdle15.Text = "15"
        Me.chkIdle15.UseVisualStyleBackColor = True
        '
        'chkIdle14
        '
        Me.chkIdle14.AutoSize = True
        Me.chkIdle14.ForeColor = System.Drawing.Color.Indigo
        Me.chkIdle14.Location = New System.Drawing.Point(418, 17)
        Me.chkIdle14.Name = "chkIdle14"
        Me.chkIdle14.Size = New System.Drawing.Size(43, 20)
        Me.chkIdle14.TabIndex = 364
        Me.chkIdle14.Text = "14"
        Me.chkIdle14.UseVisualStyleBackColor = True
        '
        'chkIdle13
        '
        Me.chkIdle13.AutoSize = True
        Me.chkIdle13.ForeColor = System.Drawing.Color.Indigo
        Me.chkIdle13.Location = New System.Drawing.Point(381, 17)
        Me.chkIdle13.Name = "chkIdle13"
        Me.chkIdle13.Size = New System.Drawing.Size(43, 20)
        Me.chkIdle13.TabIndex = 363
        Me.chkIdle13.Text = "13"
        Me.chkIdle13.UseVisualStyleBackColor = True
        '
        'chkIdle12
        '
        Me.chkIdle12.AutoSize = True
        Me.chkIdle12.ForeColor = System.Drawing.Color.Indigo
        Me.chkIdle12.Location = New System.Drawing.Point(344, 17)
        Me.chkIdle12.Name = "chkIdle12"
        Me.chkIdle12.Size = New System.Drawing.Size(43, 20)
        Me.chkIdle12.TabIndex = 362
        Me.chkIdle12.Text = "12"
        Me.chkIdle12.UseVisualStyleBackColor = True
        '
        'chkIdle11
        '
        Me.chkIdle11.AutoSize = True
        Me.chkIdle11.ForeColor = System.Drawing.Color.Indigo
        Me.chkIdle11.Location = New System.Drawing.Point(307, 17)
        Me.chkIdle11.Name = "chkIdle11"
        Me.chkIdle11.Size = New System.Drawing.Size(43, 20)
        Me.chkIdle11.TabIndex = 361
        Me.chkIdle11.Text = "11"
        Me.chkIdle11.UseVisualStyleBackColor = True
        '
        'chkIdle10
        '
        Me.chkIdle10.AutoSize = True
        Me.chkIdle10.ForeColor = System.Drawing.Color.Indigo
        Me.chkIdle10.Location = New System.Drawing.Point(272, 17)
        Me.chkIdle10.Name = "chkIdle10"
        Me.chkIdle10.Size = New System.Drawing.Size(43, 20)
        Me.chkIdle10.TabIndex = 360
        Me.chkIdle10.Text = "10"
        Me.chkIdle10.UseVisualStyleBackColor = True
        '
        'chkIdle9
        '
        Me.chkIdle9.AutoSize = True
        Me.chkIdle9.ForeColor = System.Drawing.Color.Indigo
        Me.chkIdle9.Location = New System.Drawing.Point(243, 17)
        Me.chkIdle9.Name = "chkIdle9"
        Me.chkIdle9.Size = New System.Drawing.Size(35, 20)
        Me.chkIdle9.TabIndex = 359
        Me.chkIdle9.Text = "9"
        Me.chkIdle9.UseVisualStyleBackColor = True
        '
        'chkIdle8
        '
        Me.chkIdle8.AutoSize = True
        Me.chkIdle8.ForeColor = System.Drawing.Color.Indigo
        Me.chkIdle8.Location = New System.Drawing.Point(215, 17)
        Me.chkIdle8.Name = "chkIdle8"
        Me.chkIdle8.Size = New System.Drawing.Size(35, 20)
        Me.chkIdle8.TabIndex = 358
        Me.chkIdle8.Text = "8"
        Me.chkIdle8.UseVisualStyleBackColor = True
        '
        'chkIdle7
        '
        Me.chkIdle7.AutoSize = True
        Me.chkIdle7.ForeColor = System.Drawing.Color.Indigo
        Me.chkIdle7.Location = New System.Drawing.Point(185, 17)
        Me.chkIdle7.Name = "chkIdle7"
        Me.chkIdle7.Size = New System.Drawing.Size(35, 20)
        Me.chkIdle7.TabIndex = 357
        Me.chkIdle7.Text = "7"
        Me.chkIdle7.UseVisualStyleBackColor = True
        '
        'chkIdle6
        '
        Me.chkIdle6.AutoSize = True
        Me.chkIdle6.ForeColor = System.Drawing.Color.Indigo
        Me.chkIdle6.Location = New System.Drawing.Point(156, 17)
        Me.chkIdle6.Name = "chkIdle6"
        Me.chkIdle6.Size = New System.Drawing.Size(35, 20)
        Me.chkIdle6.TabIndex = 356
        Me.chkIdle6.Text = "6"
        Me.chkIdle6.UseVisualStyleBackColor = True
        '
        'chkIdle5
        '
        Me.chkIdle5.AutoSize = True
        Me.chkIdle5.ForeColor = System.Drawing.Color.Indigo
        Me.chkIdle5.Location = New System.Drawing.Point(127, 17)
        Me.chkIdle5.Name = "chkIdle5"
        Me.chkIdle5.Size = New System.Drawing.Size(35, 20)
        Me.chkIdle5.TabIndex = 355
        Me.chkIdle5.Text = "5"
        Me.chkIdle5.UseVisualStyleBackColor = True
        '
        'chkIdle4
        '
        Me.chkIdle4.AutoSize = True
        Me.chkIdle4.ForeColor = System.Drawing.Color.Indigo
        Me.chkIdle4.Location = New System.Drawing.Point(98, 17)
        Me.chkIdle4.Name = "chkIdle4"
        Me.chkIdle4.Size = New System.Drawing.Size(35, 20)
        Me.chkIdle4.TabIndex = 354
        Me.chkIdle4.Text = "4"
        Me.chkIdle4.UseVisualStyleBackColor = True
        '
        'chkIdle3
        '
        Me.chkIdle3.AutoSize = True
        Me.chkIdle3.ForeColor = System.Drawing.Color.Indigo
        Me.chkIdle3.Location = New System.Drawing.Point(68, 17)
        Me.chkIdle3.Name = "chkIdle3"
        Me.chkIdle3.Size = New System.Drawing.Size(35, 20)
        Me.chkIdle3.TabIndex = 353
        Me.chkIdle3.Text = "3"
        Me.chkIdle3.UseVisualStyleBackColor = True
        '
        'chkIdle2
        '
        Me.chkIdle2.AutoSize = True
        Me.chkIdle2.ForeColor = System.Drawing.Color.Indigo
        Me.chkIdle2.Location = New System.Drawing.Point(36, 17)
        Me.chkIdle2.Name = "chkIdle2"
        Me.chkIdle2.Size = New System.Drawing.Size(35, 20)
        Me.chkIdle2.TabIndex = 352
        Me.chkIdle2.Text = "2"
        Me.chkIdle2.UseVisualStyleBackColor = True
        '
        'chkIdle1
        '
        Me.chkIdle1.AutoSize = True
        Me.chkIdle1.ForeColor = System.Drawing.Color.Indigo
        Me.chkIdle1.Location = New System.Drawing.Point(6, 17)
        Me.chkIdle1.Name = "chkIdle1"
        Me.chkIdle1.Size = New System.Drawing.Size(35, 20)
        Me.chkIdle1.TabIndex = 351
        Me.chkIdle1.Text = "1"
        Me.chkIdle1.UseVisualStyleBackColor = True
        '
        'cmdOpenFile
        '
        Me.cmdOpenFile.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOpenFile.ForeColor = System.Drawing.Color.Purple
        Me.cmdOpenFile.Location = New System.Drawing.Point(1056, 27)
        Me.cmdOpenFile.Name = "cmdOpenFile"
        Me.cmdOpenFile.Size = New System.Drawing.Size(70, 31)
        Me.cmdOpenFile.TabIndex = 219
        Me.cmdOpenFile.Text = "Open File"
        Me.cmdOpenFile.UseVisualStyleBackColor = True
        '
        'cmdSaveFile
        '
        Me.cmdSaveFile.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSaveFile.ForeColor = System.Drawing.Color.Purple
        Me.cmdSaveFile.Location = New System.Drawing.Point(1056, 62)
        Me.cmdSaveFile.Name = "cmdSaveFile"
        Me.cmdSaveFile.Size = New System.Drawing.Size(70, 31)
        Me.cmdSaveFile.TabIndex = 220
        Me.cmdSaveFile.Text = "Save File"
        Me.cmdSaveFile.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(480, 646)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 13)
        Me.Label3.TabIndex = 109
        Me.Label3.Text = "Debug_Ser_Out"
        Me.Label3.Visible = False
        '
        'btnSaveConfig
        '
        Me.btnSaveConfig.ForeColor = System.Drawing.Color.Purple
        Me.btnSaveConfig.Location = New System.Drawing.Point(6, 459)
        Me.btnSaveConfig.Name = "btnSaveConfig"
        Me.btnSaveConfig.Size = New System.Drawing.Size(203, 25)
        Me.btnSaveConfig.TabIndex = 389
        Me.btnSaveConfig.Text = "Save Configuration to Controller"
        Me.btnSaveConfig.UseVisualStyleBackColor = True
        '
        'btnGenArduinoCode
        '
        Me.btnGenArduinoCode.ForeColor = System.Drawing.Color.Purple
        Me.btnGenArduinoCode.Location = New System.Drawing.Point(6, 488)
        Me.btnGenArduinoCode.Name = "btnGenArduinoCode"
        Me.btnGenArduinoCode.Size = New System.Drawing.Size(203, 25)
        Me.btnGenArduinoCode.TabIndex = 390
        Me.btnGenArduinoCode.Text = "Generate Arduino Code"
        Me.btnGenArduinoCode.UseVisualStyleBackColor = True
        '
        'CM1
        '
        Me.CM1.Enabled = True
        Me.CM1.Location = New System.Drawing.Point(1066, 266)
        Me.CM1.Name = "CM1"
        Me.CM1.OcxState = CType(resources.GetObject("CM1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.CM1.Size = New System.Drawing.Size(38, 38)
        Me.CM1.TabIndex = 111
        '
        'txtArduinoMain
        '
        Me.txtArduinoMain.Location = New System.Drawing.Point(501, 387)
        Me.txtArduinoMain.Name = "txtArduinoMain"
        Me.txtArduinoMain.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.txtArduinoMain.Size = New System.Drawing.Size(579, 94)
        Me.txtArduinoMain.TabIndex = 112
        Me.txtArduinoMain.Text = resources.GetString("txtArduinoMain.Text")
        Me.txtArduinoMain.Visible = False
        '
        'sld1
        '
        Me.sld1.BackColor = System.Drawing.Color.Olive
        Me.sld1.LargeChange = 25
        Me.sld1.Location = New System.Drawing.Point(8, 54)
        Me.sld1.Maximum = 2500
        Me.sld1.Minimum = 500
        Me.sld1.Name = "sld1"
        Me.sld1.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.sld1.Size = New System.Drawing.Size(45, 194)
        Me.sld1.TabIndex = 201
        Me.sld1.TickFrequency = 100
        Me.sld1.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.sld1.Value = 1500
        '
        'sld2
        '
        Me.sld2.BackColor = System.Drawing.Color.Olive
        Me.sld2.Location = New System.Drawing.Point(66, 54)
        Me.sld2.Maximum = 2500
        Me.sld2.Minimum = 500
        Me.sld2.Name = "sld2"
        Me.sld2.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.sld2.Size = New System.Drawing.Size(45, 194)
        Me.sld2.TabIndex = 202
        Me.sld2.TickFrequency = 100
        Me.sld2.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.sld2.Value = 1500
        '
        'sld3
        '
        Me.sld3.BackColor = System.Drawing.Color.Olive
        Me.sld3.Location = New System.Drawing.Point(124, 54)
        Me.sld3.Maximum = 2500
        Me.sld3.Minimum = 500
        Me.sld3.Name = "sld3"
        Me.sld3.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.sld3.Size = New System.Drawing.Size(45, 194)
        Me.sld3.TabIndex = 203
        Me.sld3.TickFrequency = 100
        Me.sld3.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.sld3.Value = 1500
        '
        'sld4
        '
        Me.sld4.BackColor = System.Drawing.Color.Olive
        Me.sld4.Location = New System.Drawing.Point(182, 54)
        Me.sld4.Maximum = 2500
        Me.sld4.Minimum = 500
        Me.sld4.Name = "sld4"
        Me.sld4.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.sld4.Size = New System.Drawing.Size(45, 194)
        Me.sld4.TabIndex = 204
        Me.sld4.TickFrequency = 100
        Me.sld4.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.sld4.Value = 1500
        '
        'sld5
        '
        Me.sld5.BackColor = System.Drawing.Color.Olive
        Me.sld5.Location = New System.Drawing.Point(240, 54)
        Me.sld5.Maximum = 2500
        Me.sld5.Minimum = 500
        Me.sld5.Name = "sld5"
        Me.sld5.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.sld5.Size = New System.Drawing.Size(45, 194)
        Me.sld5.TabIndex = 205
        Me.sld5.TickFrequency = 100
        Me.sld5.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.sld5.Value = 1500
        '
        'sld6
        '
        Me.sld6.BackColor = System.Drawing.Color.Olive
        Me.sld6.Location = New System.Drawing.Point(298, 54)
        Me.sld6.Maximum = 2500
        Me.sld6.Minimum = 500
        Me.sld6.Name = "sld6"
        Me.sld6.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.sld6.Size = New System.Drawing.Size(45, 194)
        Me.sld6.TabIndex = 206
        Me.sld6.TickFrequency = 100
        Me.sld6.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.sld6.Value = 1500
        '
        'sld7
        '
        Me.sld7.BackColor = System.Drawing.Color.Olive
        Me.sld7.Location = New System.Drawing.Point(356, 54)
        Me.sld7.Maximum = 2500
        Me.sld7.Minimum = 500
        Me.sld7.Name = "sld7"
        Me.sld7.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.sld7.Size = New System.Drawing.Size(45, 194)
        Me.sld7.TabIndex = 207
        Me.sld7.TickFrequency = 100
        Me.sld7.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.sld7.Value = 1500
        '
        'sld8
        '
        Me.sld8.BackColor = System.Drawing.Color.Olive
        Me.sld8.Location = New System.Drawing.Point(414, 54)
        Me.sld8.Maximum = 2500
        Me.sld8.Minimum = 500
        Me.sld8.Name = "sld8"
        Me.sld8.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.sld8.Size = New System.Drawing.Size(45, 194)
        Me.sld8.TabIndex = 208
        Me.sld8.TickFrequency = 100
        Me.sld8.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.sld8.Value = 1500
        '
        'sld9
        '
        Me.sld9.BackColor = System.Drawing.Color.Olive
        Me.sld9.Location = New System.Drawing.Point(472, 54)
        Me.sld9.Maximum = 2500
        Me.sld9.Minimum = 500
        Me.sld9.Name = "sld9"
        Me.sld9.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.sld9.Size = New System.Drawing.Size(45, 194)
        Me.sld9.TabIndex = 209
        Me.sld9.TickFrequency = 100
        Me.sld9.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.sld9.Value = 1500
        '
        'sld10
        '
        Me.sld10.BackColor = System.Drawing.Color.Olive
        Me.sld10.Location = New System.Drawing.Point(530, 54)
        Me.sld10.Maximum = 2500
        Me.sld10.Minimum = 500
        Me.sld10.Name = "sld10"
        Me.sld10.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.sld10.Size = New System.Drawing.Size(45, 194)
        Me.sld10.TabIndex = 210
        Me.sld10.TickFrequency = 100
        Me.sld10.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.sld10.Value = 1500
        '
        'sld11
        '
        Me.sld11.BackColor = System.Drawing.Color.Olive
        Me.sld11.Location = New System.Drawing.Point(588, 54)
        Me.sld11.Maximum = 2500
        Me.sld11.Minimum = 500
        Me.sld11.Name = "sld11"
        Me.sld11.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.sld11.Size = New System.Drawing.Size(45, 194)
        Me.sld11.TabIndex = 211
        Me.sld11.TickFrequency = 100
        Me.sld11.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.sld11.Value = 1500
        '
        'sld12
        '
        Me.sld12.BackColor = System.Drawing.Color.Olive
        Me.sld12.Location = New System.Drawing.Point(646, 54)
        Me.sld12.Maximum = 2500
        Me.sld12.Minimum = 500
        Me.sld12.Name = "sld12"
        Me.sld12.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.sld12.Size = New System.Drawing.Size(45, 194)
        Me.sld12.TabIndex = 212
        Me.sld12.TickFrequency = 100
        Me.sld12.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.sld12.Value = 1500
        '
        'sld13
        '
        Me.sld13.BackColor = System.Drawing.Color.Olive
        Me.sld13.Location = New System.Drawing.Point(704, 54)
        Me.sld13.Maximum = 2500
        Me.sld13.Minimum = 500
        Me.sld13.Name = "sld13"
        Me.sld13.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.sld13.Size = New System.Drawing.Size(45, 194)
        Me.sld13.TabIndex = 213
        Me.sld13.TickFrequency = 100
        Me.sld13.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.sld13.Value = 1500
        '
        'sld14
        '
        Me.sld14.BackColor = System.Drawing.Color.Olive
        Me.sld14.Location = New System.Drawing.Point(762, 54)
        Me.sld14.Maximum = 2500
        Me.sld14.Minimum = 500
        Me.sld14.Name = "sld14"
        Me.sld14.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.sld14.Size = New System.Drawing.Size(45, 194)
        Me.sld14.TabIndex = 214
        Me.sld14.TickFrequency = 100
        Me.sld14.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.sld14.Value = 1500
        '
        'sld15
        '
        Me.sld15.BackColor = System.Drawing.Color.Olive
        Me.sld15.Location = New System.Drawing.Point(820, 54)
        Me.sld15.Maximum = 2500
        Me.sld15.Minimum = 500
        Me.sld15.Name = "sld15"
        Me.sld15.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.sld15.Size = New System.Drawing.Size(45, 194)
        Me.sld15.TabIndex = 215
        Me.sld15.TickFrequency = 100
        Me.sld15.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.sld15.Value = 1500
        '
        'sld16
        '
        Me.sld16.BackColor = System.Drawing.Color.Olive
        Me.sld16.Location = New System.Drawing.Point(878, 54)
        Me.sld16.Maximum = 2500
        Me.sld16.Minimum = 500
        Me.sld16.Name = "sld16"
        Me.sld16.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.sld16.Size = New System.Drawing.Size(45, 194)
        Me.sld16.TabIndex = 216
        Me.sld16.TickFrequency = 100
        Me.sld16.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.sld16.Value = 1500
        '
        'sld17
        '
        Me.sld17.BackColor = System.Drawing.Color.Olive
        Me.sld17.Location = New System.Drawing.Point(936, 54)
        Me.sld17.Maximum = 2500
        Me.sld17.Minimum = 500
        Me.sld17.Name = "sld17"
        Me.sld17.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.sld17.Size = New System.Drawing.Size(45, 194)
        Me.sld17.TabIndex = 217
        Me.sld17.TickFrequency = 100
        Me.sld17.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.sld17.Value = 1500
        '
        'sld18
        '
        Me.sld18.BackColor = System.Drawing.Color.Olive
        Me.sld18.Location = New System.Drawing.Point(994, 54)
        Me.sld18.Maximum = 2500
        Me.sld18.Minimum = 500
        Me.sld18.Name = "sld18"
        Me.sld18.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.sld18.Size = New System.Drawing.Size(45, 194)
        Me.sld18.TabIndex = 218
        Me.sld18.TickFrequency = 100
        Me.sld18.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.sld18.Value = 1500
        '
        'tmrConnectionAlive
        '
        Me.tmrConnectionAlive.Interval = 5000
        '
        'tmrServoMovementEnd
        '
        Me.tmrServoMovementEnd.Interval = 15000
        '
        'btnShowGroups
        '
        Me.btnShowGroups.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowGroups.ForeColor = System.Drawing.Color.Purple
        Me.btnShowGroups.Location = New System.Drawing.Point(1056, 185)
        Me.btnShowGroups.Name = "btnShowGroups"
        Me.btnShowGroups.Size = New System.Drawing.Size(70, 40)
        Me.btnShowGroups.TabIndex = 406
        Me.btnShowGroups.Text = "Show Groups"
        Me.btnShowGroups.UseVisualStyleBackColor = True
        '
        'chkInit
        '
        Me.chkInit.AutoSize = True
        Me.chkInit.Location = New System.Drawing.Point(759, 7)
        Me.chkInit.Name = "chkInit"
        Me.chkInit.Size = New System.Drawing.Size(40, 17)
        Me.chkInit.TabIndex = 407
        Me.chkInit.Text = "Init"
        Me.chkInit.UseVisualStyleBackColor = True
        Me.chkInit.Visible = False
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1279, 690)
        Me.Controls.Add(Me.chkInit)
        Me.Controls.Add(Me.btnShowGroups)
        Me.Controls.Add(Me.sld18)
        Me.Controls.Add(Me.sld17)
        Me.Controls.Add(Me.sld16)
        Me.Controls.Add(Me.sld15)
        Me.Controls.Add(Me.sld14)
        Me.Controls.Add(Me.sld13)
        Me.Controls.Add(Me.sld12)
        Me.Controls.Add(Me.sld11)
        Me.Controls.Add(Me.sld10)
        Me.Controls.Add(Me.sld9)
        Me.Controls.Add(Me.sld8)
        Me.Controls.Add(Me.sld7)
        Me.Controls.Add(Me.sld6)
        Me.Controls.Add(Me.sld5)
        Me.Controls.Add(Me.sld4)
        Me.Controls.Add(Me.sld3)
        Me.Controls.Add(Me.sld2)
        Me.Controls.Add(Me.sld1)
        Me.Controls.Add(Me.txtArduinoMain)
        Me.Controls.Add(Me.CM1)
        Me.Controls.Add(Me.btnGenArduinoCode)
        Me.Controls.Add(Me.btnSaveConfig)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmdSaveFile)
        Me.Controls.Add(Me.cmdOpenFile)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.btnResetLabels)
        Me.Controls.Add(Me.C18)
        Me.Controls.Add(Me.C17)
        Me.Controls.Add(Me.sV18)
        Me.Controls.Add(Me.sV17)
        Me.Controls.Add(Me.lblS18)
        Me.Controls.Add(Me.lblS17)
        Me.Controls.Add(Me.frmFunctions)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.txtDbg)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GB1)
        Me.Controls.Add(Me.CodeFlow)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.BtnSettings)
        Me.Controls.Add(Me.BtnHomeAll)
        Me.Controls.Add(Me.BtnCAll)
        Me.Controls.Add(Me.C16)
        Me.Controls.Add(Me.C15)
        Me.Controls.Add(Me.C14)
        Me.Controls.Add(Me.C13)
        Me.Controls.Add(Me.C12)
        Me.Controls.Add(Me.C11)
        Me.Controls.Add(Me.C10)
        Me.Controls.Add(Me.C9)
        Me.Controls.Add(Me.C8)
        Me.Controls.Add(Me.C7)
        Me.Controls.Add(Me.C6)
        Me.Controls.Add(Me.C5)
        Me.Controls.Add(Me.C4)
        Me.Controls.Add(Me.C3)
        Me.Controls.Add(Me.C2)
        Me.Controls.Add(Me.C1)
        Me.Controls.Add(Me.sV16)
        Me.Controls.Add(Me.sV15)
        Me.Controls.Add(Me.sV14)
        Me.Controls.Add(Me.sV13)
        Me.Controls.Add(Me.sV12)
        Me.Controls.Add(Me.sV11)
        Me.Controls.Add(Me.sV10)
        Me.Controls.Add(Me.sV9)
        Me.Controls.Add(Me.sV8)
        Me.Controls.Add(Me.sV7)
        Me.Controls.Add(Me.sV6)
        Me.Controls.Add(Me.sV5)
        Me.Controls.Add(Me.sV4)
        Me.Controls.Add(Me.sV3)
        Me.Controls.Add(Me.sV2)
        Me.Controls.Add(Me.sV1)
        Me.Controls.Add(Me.lblS16)
        Me.Controls.Add(Me.lblS15)
        Me.Controls.Add(Me.lblS14)
        Me.Controls.Add(Me.lblS13)
        Me.Controls.Add(Me.lblS12)
        Me.Controls.Add(Me.lblS11)
        Me.Controls.Add(Me.lblS10)
        Me.Controls.Add(Me.lblS9)
        Me.Controls.Add(Me.lblS8)
        Me.Controls.Add(Me.lblS7)
        Me.Controls.Add(Me.lblS6)
        Me.Controls.Add(Me.lblS5)
        Me.Controls.Add(Me.lblS4)
        Me.Controls.Add(Me.lblS3)
        Me.Controls.Add(Me.lblS2)
        Me.Controls.Add(Me.lblS1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Meltavio USB-BlueTooth 18 Servo Controller"
        Me.TransparencyKey = System.Drawing.Color.Red
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.CodeFlow, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GB1.ResumeLayout(False)
        Me.GB1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.groupBox3.ResumeLayout(False)
        Me.groupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.btnRefreshPorts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic2Green, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic1Red, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic2Red, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic1Green, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frmFunctions.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.CM1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sld1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sld2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sld3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sld4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sld5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sld6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sld7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sld8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sld9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sld10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sld11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sld12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sld13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sld14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sld15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sld16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sld17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sld18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
