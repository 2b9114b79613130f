Partial Class MapControl
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MapControl))
        Me.TC_Map = New System.Windows.Forms.TabControl
        Me.tp_SpawnGeneral = New System.Windows.Forms.TabPage
        Me.dgv_MapBoss = New System.Windows.Forms.DataGridView
        Me.dgv_Col_BossName = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.dgv_Col_BossGuards = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.dgv_Col_NumberOfBossGuards = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgv_Col_AppearingHours = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gb_Info = New System.Windows.Forms.GroupBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.tb_Map_FileName = New System.Windows.Forms.TextBox
        Me.tb_Map_AppearingIntervallMax = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.tb_Map_LimitMax = New System.Windows.Forms.TextBox
        Me.tb_Map_AppearingIntervallMin = New System.Windows.Forms.TextBox
        Me.Label97 = New System.Windows.Forms.Label
        Me.tb_Map_OpenLimit = New System.Windows.Forms.TextBox
        Me.Label98 = New System.Windows.Forms.Label
        Me.dgv_MapMonster = New System.Windows.Forms.DataGridView
        Me.dgv_Col_MonsterName = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.dgv_Col_MonsterProbaility = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tp_SpawnPoints = New System.Windows.Forms.TabPage
        Me.tb_Map_SpawnPointFileName = New System.Windows.Forms.TextBox
        Me.lbl_MapSPPFileName = New System.Windows.Forms.Label
        Me.lbl_SpawnCoordinaten = New System.Windows.Forms.Label
        Me.gb_Spawn_Coordinates = New System.Windows.Forms.GroupBox
        Me.tb_SpawnPointX = New System.Windows.Forms.TextBox
        Me.tb_SpawnPointZ = New System.Windows.Forms.TextBox
        Me.lb_NPC_X = New System.Windows.Forms.Label
        Me.lb_NPC_Z = New System.Windows.Forms.Label
        Me.lb_SpawnPoints = New System.Windows.Forms.ListBox
        Me.pb_SpawnPoints = New System.Windows.Forms.PictureBox
        Me.tp_NPC = New System.Windows.Forms.TabPage
        Me.tb_Map_SpawnCharacterFileName = New System.Windows.Forms.TextBox
        Me.lbl_SpawnCharacterFileName = New System.Windows.Forms.Label
        Me.tb_NPC_spc_NPCName = New System.Windows.Forms.TextBox
        Me.lbl_NPC_spcName = New System.Windows.Forms.Label
        Me.tb_SPC_ModelFile = New System.Windows.Forms.TextBox
        Me.lbl_NPC_ModelFile = New System.Windows.Forms.Label
        Me.tb_SPC_Setup_File = New System.Windows.Forms.TextBox
        Me.lbl_NPC_Setup_File = New System.Windows.Forms.Label
        Me.lb_Map_NPC = New System.Windows.Forms.ListBox
        Me.gb_NPC_Coordinates = New System.Windows.Forms.GroupBox
        Me.lb_NPC_Angle = New System.Windows.Forms.Label
        Me.tb_NPC_spc_NPC_Position_X = New System.Windows.Forms.TextBox
        Me.tb_NPC_spc_NPC_Position_Y = New System.Windows.Forms.TextBox
        Me.tb_NPC_spc_NPC_Position_Z = New System.Windows.Forms.TextBox
        Me.tb_NPC_spc_NPC_Angle = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lb_NPC_Y = New System.Windows.Forms.Label
        Me.lbl_NPC_Coordinaten = New System.Windows.Forms.Label
        Me.pb_NPC_Position = New System.Windows.Forms.PictureBox
        Me.tp_File = New System.Windows.Forms.TabPage
        Me.ptb_File = New PriTaTor.PriTaTorTextBox
        Me.tp_ErrorLog = New System.Windows.Forms.TabPage
        Me.dgw_Log = New System.Windows.Forms.DataGridView
        Me.tb_MapReference = New System.Windows.Forms.TabPage
        Me.lbl_ReferenceHelp = New System.Windows.Forms.Label
        Me.btn_LoadReference = New System.Windows.Forms.Button
        Me.btn_SaveReference = New System.Windows.Forms.Button
        Me.gb_Map_RefP1 = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.tb_Image_ReferenceP1Y = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.tb_Map_ReferenceP1Z = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.tb_Map_ReferenceP1X = New System.Windows.Forms.TextBox
        Me.tb_Image_ReferenceP1X = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.lbl_MapReferencePosition = New System.Windows.Forms.Label
        Me.pb_MapReference = New System.Windows.Forms.PictureBox
        Me.gb_MapRef2 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.tb_Image_ReferenceP2Y = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.tb_Map_ReferenceP2Z = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.tb_Map_ReferenceP2X = New System.Windows.Forms.TextBox
        Me.tb_Image_ReferenceP2X = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.TC_Map.SuspendLayout()
        Me.tp_SpawnGeneral.SuspendLayout()
        CType(Me.dgv_MapBoss, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb_Info.SuspendLayout()
        CType(Me.dgv_MapMonster, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tp_SpawnPoints.SuspendLayout()
        Me.gb_Spawn_Coordinates.SuspendLayout()
        CType(Me.pb_SpawnPoints, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tp_NPC.SuspendLayout()
        Me.gb_NPC_Coordinates.SuspendLayout()
        CType(Me.pb_NPC_Position, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tp_File.SuspendLayout()
        Me.tp_ErrorLog.SuspendLayout()
        CType(Me.dgw_Log, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tb_MapReference.SuspendLayout()
        Me.gb_Map_RefP1.SuspendLayout()
        CType(Me.pb_MapReference, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb_MapRef2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TC_Map
        '
        Me.TC_Map.Controls.Add(Me.tp_SpawnGeneral)
        Me.TC_Map.Controls.Add(Me.tp_SpawnPoints)
        Me.TC_Map.Controls.Add(Me.tp_NPC)
        Me.TC_Map.Controls.Add(Me.tp_File)
        Me.TC_Map.Controls.Add(Me.tp_ErrorLog)
        Me.TC_Map.Controls.Add(Me.tb_MapReference)
        Me.TC_Map.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TC_Map.Location = New System.Drawing.Point(0, 0)
        Me.TC_Map.Name = "TC_Map"
        Me.TC_Map.SelectedIndex = 0
        Me.TC_Map.Size = New System.Drawing.Size(700, 640)
        Me.TC_Map.TabIndex = 70
        '
        'tp_SpawnGeneral
        '
        Me.tp_SpawnGeneral.Controls.Add(Me.dgv_MapBoss)
        Me.tp_SpawnGeneral.Controls.Add(Me.gb_Info)
        Me.tp_SpawnGeneral.Controls.Add(Me.dgv_MapMonster)
        Me.tp_SpawnGeneral.Location = New System.Drawing.Point(4, 22)
        Me.tp_SpawnGeneral.Name = "tp_SpawnGeneral"
        Me.tp_SpawnGeneral.Padding = New System.Windows.Forms.Padding(3)
        Me.tp_SpawnGeneral.Size = New System.Drawing.Size(692, 614)
        Me.tp_SpawnGeneral.TabIndex = 0
        Me.tp_SpawnGeneral.Text = ".spm (Spawn Monster)"
        Me.tp_SpawnGeneral.UseVisualStyleBackColor = True
        '
        'dgv_MapBoss
        '
        Me.dgv_MapBoss.AllowDrop = True
        Me.dgv_MapBoss.BackgroundColor = System.Drawing.SystemColors.Control
        Me.dgv_MapBoss.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_MapBoss.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgv_Col_BossName, Me.dgv_Col_BossGuards, Me.dgv_Col_NumberOfBossGuards, Me.dgv_Col_AppearingHours})
        Me.dgv_MapBoss.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgv_MapBoss.Location = New System.Drawing.Point(6, 405)
        Me.dgv_MapBoss.Name = "dgv_MapBoss"
        Me.dgv_MapBoss.Size = New System.Drawing.Size(612, 131)
        Me.dgv_MapBoss.TabIndex = 66
        '
        'dgv_Col_BossName
        '
        Me.dgv_Col_BossName.HeaderText = "Boss Name"
        Me.dgv_Col_BossName.Name = "dgv_Col_BossName"
        Me.dgv_Col_BossName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv_Col_BossName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.dgv_Col_BossName.Width = 79
        '
        'dgv_Col_BossGuards
        '
        Me.dgv_Col_BossGuards.HeaderText = "Boss Guards"
        Me.dgv_Col_BossGuards.Name = "dgv_Col_BossGuards"
        Me.dgv_Col_BossGuards.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv_Col_BossGuards.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.dgv_Col_BossGuards.Width = 85
        '
        'dgv_Col_NumberOfBossGuards
        '
        Me.dgv_Col_NumberOfBossGuards.HeaderText = "Number of Guards"
        Me.dgv_Col_NumberOfBossGuards.Name = "dgv_Col_NumberOfBossGuards"
        Me.dgv_Col_NumberOfBossGuards.Width = 78
        '
        'dgv_Col_AppearingHours
        '
        Me.dgv_Col_AppearingHours.HeaderText = "Appearing Hours"
        Me.dgv_Col_AppearingHours.Name = "dgv_Col_AppearingHours"
        Me.dgv_Col_AppearingHours.Width = 102
        '
        'gb_Info
        '
        Me.gb_Info.Controls.Add(Me.Label29)
        Me.gb_Info.Controls.Add(Me.tb_Map_FileName)
        Me.gb_Info.Controls.Add(Me.tb_Map_AppearingIntervallMax)
        Me.gb_Info.Controls.Add(Me.Label36)
        Me.gb_Info.Controls.Add(Me.tb_Map_LimitMax)
        Me.gb_Info.Controls.Add(Me.tb_Map_AppearingIntervallMin)
        Me.gb_Info.Controls.Add(Me.Label97)
        Me.gb_Info.Controls.Add(Me.tb_Map_OpenLimit)
        Me.gb_Info.Controls.Add(Me.Label98)
        Me.gb_Info.Location = New System.Drawing.Point(3, 6)
        Me.gb_Info.Name = "gb_Info"
        Me.gb_Info.Size = New System.Drawing.Size(615, 84)
        Me.gb_Info.TabIndex = 67
        Me.gb_Info.TabStop = False
        Me.gb_Info.Text = "Map Info"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(216, 20)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(54, 13)
        Me.Label29.TabIndex = 59
        Me.Label29.Text = "FileName:"
        '
        'tb_Map_FileName
        '
        Me.tb_Map_FileName.Location = New System.Drawing.Point(279, 17)
        Me.tb_Map_FileName.Name = "tb_Map_FileName"
        Me.tb_Map_FileName.Size = New System.Drawing.Size(104, 20)
        Me.tb_Map_FileName.TabIndex = 58
        '
        'tb_Map_AppearingIntervallMax
        '
        Me.tb_Map_AppearingIntervallMax.Location = New System.Drawing.Point(166, 43)
        Me.tb_Map_AppearingIntervallMax.Name = "tb_Map_AppearingIntervallMax"
        Me.tb_Map_AppearingIntervallMax.Size = New System.Drawing.Size(35, 20)
        Me.tb_Map_AppearingIntervallMax.TabIndex = 57
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(69, 20)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(51, 13)
        Me.Label36.TabIndex = 50
        Me.Label36.Text = "LimitMax:"
        '
        'tb_Map_LimitMax
        '
        Me.tb_Map_LimitMax.Location = New System.Drawing.Point(126, 17)
        Me.tb_Map_LimitMax.Name = "tb_Map_LimitMax"
        Me.tb_Map_LimitMax.Size = New System.Drawing.Size(75, 20)
        Me.tb_Map_LimitMax.TabIndex = 49
        '
        'tb_Map_AppearingIntervallMin
        '
        Me.tb_Map_AppearingIntervallMin.Location = New System.Drawing.Point(126, 43)
        Me.tb_Map_AppearingIntervallMin.Name = "tb_Map_AppearingIntervallMin"
        Me.tb_Map_AppearingIntervallMin.Size = New System.Drawing.Size(35, 20)
        Me.tb_Map_AppearingIntervallMin.TabIndex = 51
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(42, 46)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(78, 13)
        Me.Label97.TabIndex = 52
        Me.Label97.Text = "SpawnInterval:"
        '
        'tb_Map_OpenLimit
        '
        Me.tb_Map_OpenLimit.Location = New System.Drawing.Point(279, 43)
        Me.tb_Map_OpenLimit.Name = "tb_Map_OpenLimit"
        Me.tb_Map_OpenLimit.Size = New System.Drawing.Size(104, 20)
        Me.tb_Map_OpenLimit.TabIndex = 53
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(216, 46)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(57, 13)
        Me.Label98.TabIndex = 54
        Me.Label98.Text = "OpenLimit:"
        '
        'dgv_MapMonster
        '
        Me.dgv_MapMonster.AllowDrop = True
        Me.dgv_MapMonster.BackgroundColor = System.Drawing.SystemColors.Control
        Me.dgv_MapMonster.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_MapMonster.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgv_Col_MonsterName, Me.dgv_Col_MonsterProbaility})
        Me.dgv_MapMonster.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgv_MapMonster.Location = New System.Drawing.Point(6, 96)
        Me.dgv_MapMonster.Name = "dgv_MapMonster"
        Me.dgv_MapMonster.Size = New System.Drawing.Size(612, 303)
        Me.dgv_MapMonster.TabIndex = 65
        '
        'dgv_Col_MonsterName
        '
        Me.dgv_Col_MonsterName.HeaderText = "Monster Name"
        Me.dgv_Col_MonsterName.Name = "dgv_Col_MonsterName"
        Me.dgv_Col_MonsterName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv_Col_MonsterName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.dgv_Col_MonsterName.Width = 101
        '
        'dgv_Col_MonsterProbaility
        '
        Me.dgv_Col_MonsterProbaility.HeaderText = "Probability"
        Me.dgv_Col_MonsterProbaility.Name = "dgv_Col_MonsterProbaility"
        Me.dgv_Col_MonsterProbaility.Width = 80
        '
        'tp_SpawnPoints
        '
        Me.tp_SpawnPoints.Controls.Add(Me.tb_Map_SpawnPointFileName)
        Me.tp_SpawnPoints.Controls.Add(Me.lbl_MapSPPFileName)
        Me.tp_SpawnPoints.Controls.Add(Me.lbl_SpawnCoordinaten)
        Me.tp_SpawnPoints.Controls.Add(Me.gb_Spawn_Coordinates)
        Me.tp_SpawnPoints.Controls.Add(Me.lb_SpawnPoints)
        Me.tp_SpawnPoints.Controls.Add(Me.pb_SpawnPoints)
        Me.tp_SpawnPoints.Location = New System.Drawing.Point(4, 22)
        Me.tp_SpawnPoints.Name = "tp_SpawnPoints"
        Me.tp_SpawnPoints.Size = New System.Drawing.Size(692, 614)
        Me.tp_SpawnPoints.TabIndex = 4
        Me.tp_SpawnPoints.Text = ".spp file (Spawn points)"
        Me.tp_SpawnPoints.UseVisualStyleBackColor = True
        '
        'tb_Map_SpawnPointFileName
        '
        Me.tb_Map_SpawnPointFileName.Location = New System.Drawing.Point(229, 17)
        Me.tb_Map_SpawnPointFileName.Name = "tb_Map_SpawnPointFileName"
        Me.tb_Map_SpawnPointFileName.Size = New System.Drawing.Size(110, 20)
        Me.tb_Map_SpawnPointFileName.TabIndex = 98
        '
        'lbl_MapSPPFileName
        '
        Me.lbl_MapSPPFileName.AutoSize = True
        Me.lbl_MapSPPFileName.Location = New System.Drawing.Point(174, 20)
        Me.lbl_MapSPPFileName.Name = "lbl_MapSPPFileName"
        Me.lbl_MapSPPFileName.Size = New System.Drawing.Size(54, 13)
        Me.lbl_MapSPPFileName.TabIndex = 99
        Me.lbl_MapSPPFileName.Text = "FileName:"
        '
        'lbl_SpawnCoordinaten
        '
        Me.lbl_SpawnCoordinaten.AutoSize = True
        Me.lbl_SpawnCoordinaten.Location = New System.Drawing.Point(174, 83)
        Me.lbl_SpawnCoordinaten.Name = "lbl_SpawnCoordinaten"
        Me.lbl_SpawnCoordinaten.Size = New System.Drawing.Size(44, 13)
        Me.lbl_SpawnCoordinaten.TabIndex = 106
        Me.lbl_SpawnCoordinaten.Text = "Position"
        '
        'gb_Spawn_Coordinates
        '
        Me.gb_Spawn_Coordinates.Controls.Add(Me.tb_SpawnPointX)
        Me.gb_Spawn_Coordinates.Controls.Add(Me.tb_SpawnPointZ)
        Me.gb_Spawn_Coordinates.Controls.Add(Me.lb_NPC_X)
        Me.gb_Spawn_Coordinates.Controls.Add(Me.lb_NPC_Z)
        Me.gb_Spawn_Coordinates.Location = New System.Drawing.Point(177, 39)
        Me.gb_Spawn_Coordinates.Name = "gb_Spawn_Coordinates"
        Me.gb_Spawn_Coordinates.Size = New System.Drawing.Size(168, 41)
        Me.gb_Spawn_Coordinates.TabIndex = 104
        Me.gb_Spawn_Coordinates.TabStop = False
        Me.gb_Spawn_Coordinates.Text = "Spawmpoints coordinates"
        '
        'tb_SpawnPointX
        '
        Me.tb_SpawnPointX.Location = New System.Drawing.Point(29, 13)
        Me.tb_SpawnPointX.Name = "tb_SpawnPointX"
        Me.tb_SpawnPointX.Size = New System.Drawing.Size(50, 20)
        Me.tb_SpawnPointX.TabIndex = 92
        Me.tb_SpawnPointX.Text = "0"
        '
        'tb_SpawnPointZ
        '
        Me.tb_SpawnPointZ.Location = New System.Drawing.Point(112, 13)
        Me.tb_SpawnPointZ.Name = "tb_SpawnPointZ"
        Me.tb_SpawnPointZ.Size = New System.Drawing.Size(50, 20)
        Me.tb_SpawnPointZ.TabIndex = 94
        Me.tb_SpawnPointZ.Text = "0"
        '
        'lb_NPC_X
        '
        Me.lb_NPC_X.AutoSize = True
        Me.lb_NPC_X.Location = New System.Drawing.Point(6, 16)
        Me.lb_NPC_X.Name = "lb_NPC_X"
        Me.lb_NPC_X.Size = New System.Drawing.Size(17, 13)
        Me.lb_NPC_X.TabIndex = 95
        Me.lb_NPC_X.Text = "X:"
        '
        'lb_NPC_Z
        '
        Me.lb_NPC_Z.AutoSize = True
        Me.lb_NPC_Z.Location = New System.Drawing.Point(89, 16)
        Me.lb_NPC_Z.Name = "lb_NPC_Z"
        Me.lb_NPC_Z.Size = New System.Drawing.Size(17, 13)
        Me.lb_NPC_Z.TabIndex = 97
        Me.lb_NPC_Z.Text = "Z:"
        '
        'lb_SpawnPoints
        '
        Me.lb_SpawnPoints.FormattingEnabled = True
        Me.lb_SpawnPoints.Location = New System.Drawing.Point(3, 5)
        Me.lb_SpawnPoints.Name = "lb_SpawnPoints"
        Me.lb_SpawnPoints.Size = New System.Drawing.Size(168, 615)
        Me.lb_SpawnPoints.TabIndex = 102
        '
        'pb_SpawnPoints
        '
        Me.pb_SpawnPoints.BackColor = System.Drawing.SystemColors.ControlText
        Me.pb_SpawnPoints.Cursor = System.Windows.Forms.Cursors.Cross
        Me.pb_SpawnPoints.Location = New System.Drawing.Point(177, 99)
        Me.pb_SpawnPoints.Name = "pb_SpawnPoints"
        Me.pb_SpawnPoints.Size = New System.Drawing.Size(512, 512)
        Me.pb_SpawnPoints.TabIndex = 101
        Me.pb_SpawnPoints.TabStop = False
        '
        'tp_NPC
        '
        Me.tp_NPC.Controls.Add(Me.tb_Map_SpawnCharacterFileName)
        Me.tp_NPC.Controls.Add(Me.lbl_SpawnCharacterFileName)
        Me.tp_NPC.Controls.Add(Me.tb_NPC_spc_NPCName)
        Me.tp_NPC.Controls.Add(Me.lbl_NPC_spcName)
        Me.tp_NPC.Controls.Add(Me.tb_SPC_ModelFile)
        Me.tp_NPC.Controls.Add(Me.lbl_NPC_ModelFile)
        Me.tp_NPC.Controls.Add(Me.tb_SPC_Setup_File)
        Me.tp_NPC.Controls.Add(Me.lbl_NPC_Setup_File)
        Me.tp_NPC.Controls.Add(Me.lb_Map_NPC)
        Me.tp_NPC.Controls.Add(Me.gb_NPC_Coordinates)
        Me.tp_NPC.Controls.Add(Me.lbl_NPC_Coordinaten)
        Me.tp_NPC.Controls.Add(Me.pb_NPC_Position)
        Me.tp_NPC.Location = New System.Drawing.Point(4, 22)
        Me.tp_NPC.Name = "tp_NPC"
        Me.tp_NPC.Padding = New System.Windows.Forms.Padding(3)
        Me.tp_NPC.Size = New System.Drawing.Size(692, 614)
        Me.tp_NPC.TabIndex = 3
        Me.tp_NPC.Text = ".spc file (NPC)"
        Me.tp_NPC.UseVisualStyleBackColor = True
        '
        'tb_Map_SpawnCharacterFileName
        '
        Me.tb_Map_SpawnCharacterFileName.Location = New System.Drawing.Point(576, 58)
        Me.tb_Map_SpawnCharacterFileName.Name = "tb_Map_SpawnCharacterFileName"
        Me.tb_Map_SpawnCharacterFileName.Size = New System.Drawing.Size(110, 20)
        Me.tb_Map_SpawnCharacterFileName.TabIndex = 114
        '
        'lbl_SpawnCharacterFileName
        '
        Me.lbl_SpawnCharacterFileName.AutoSize = True
        Me.lbl_SpawnCharacterFileName.Location = New System.Drawing.Point(521, 61)
        Me.lbl_SpawnCharacterFileName.Name = "lbl_SpawnCharacterFileName"
        Me.lbl_SpawnCharacterFileName.Size = New System.Drawing.Size(54, 13)
        Me.lbl_SpawnCharacterFileName.TabIndex = 115
        Me.lbl_SpawnCharacterFileName.Text = "FileName:"
        '
        'tb_NPC_spc_NPCName
        '
        Me.tb_NPC_spc_NPCName.Location = New System.Drawing.Point(516, 19)
        Me.tb_NPC_spc_NPCName.Name = "tb_NPC_spc_NPCName"
        Me.tb_NPC_spc_NPCName.Size = New System.Drawing.Size(170, 20)
        Me.tb_NPC_spc_NPCName.TabIndex = 113
        '
        'lbl_NPC_spcName
        '
        Me.lbl_NPC_spcName.AutoSize = True
        Me.lbl_NPC_spcName.Location = New System.Drawing.Point(513, 3)
        Me.lbl_NPC_spcName.Name = "lbl_NPC_spcName"
        Me.lbl_NPC_spcName.Size = New System.Drawing.Size(105, 13)
        Me.lbl_NPC_spcName.TabIndex = 112
        Me.lbl_NPC_spcName.Text = "NPC name in spc file"
        '
        'tb_SPC_ModelFile
        '
        Me.tb_SPC_ModelFile.Location = New System.Drawing.Point(177, 58)
        Me.tb_SPC_ModelFile.Name = "tb_SPC_ModelFile"
        Me.tb_SPC_ModelFile.Size = New System.Drawing.Size(334, 20)
        Me.tb_SPC_ModelFile.TabIndex = 111
        '
        'lbl_NPC_ModelFile
        '
        Me.lbl_NPC_ModelFile.AutoSize = True
        Me.lbl_NPC_ModelFile.Location = New System.Drawing.Point(174, 42)
        Me.lbl_NPC_ModelFile.Name = "lbl_NPC_ModelFile"
        Me.lbl_NPC_ModelFile.Size = New System.Drawing.Size(76, 13)
        Me.lbl_NPC_ModelFile.TabIndex = 110
        Me.lbl_NPC_ModelFile.Text = "NPC model file"
        '
        'tb_SPC_Setup_File
        '
        Me.tb_SPC_Setup_File.Location = New System.Drawing.Point(177, 19)
        Me.tb_SPC_Setup_File.Name = "tb_SPC_Setup_File"
        Me.tb_SPC_Setup_File.Size = New System.Drawing.Size(334, 20)
        Me.tb_SPC_Setup_File.TabIndex = 109
        '
        'lbl_NPC_Setup_File
        '
        Me.lbl_NPC_Setup_File.AutoSize = True
        Me.lbl_NPC_Setup_File.Location = New System.Drawing.Point(174, 3)
        Me.lbl_NPC_Setup_File.Name = "lbl_NPC_Setup_File"
        Me.lbl_NPC_Setup_File.Size = New System.Drawing.Size(74, 13)
        Me.lbl_NPC_Setup_File.TabIndex = 108
        Me.lbl_NPC_Setup_File.Text = "NPC setup file"
        '
        'lb_Map_NPC
        '
        Me.lb_Map_NPC.FormattingEnabled = True
        Me.lb_Map_NPC.Location = New System.Drawing.Point(6, 97)
        Me.lb_Map_NPC.Name = "lb_Map_NPC"
        Me.lb_Map_NPC.Size = New System.Drawing.Size(162, 511)
        Me.lb_Map_NPC.TabIndex = 107
        '
        'gb_NPC_Coordinates
        '
        Me.gb_NPC_Coordinates.Controls.Add(Me.lb_NPC_Angle)
        Me.gb_NPC_Coordinates.Controls.Add(Me.tb_NPC_spc_NPC_Position_X)
        Me.gb_NPC_Coordinates.Controls.Add(Me.tb_NPC_spc_NPC_Position_Y)
        Me.gb_NPC_Coordinates.Controls.Add(Me.tb_NPC_spc_NPC_Position_Z)
        Me.gb_NPC_Coordinates.Controls.Add(Me.tb_NPC_spc_NPC_Angle)
        Me.gb_NPC_Coordinates.Controls.Add(Me.Label5)
        Me.gb_NPC_Coordinates.Controls.Add(Me.Label6)
        Me.gb_NPC_Coordinates.Controls.Add(Me.lb_NPC_Y)
        Me.gb_NPC_Coordinates.Location = New System.Drawing.Point(6, 6)
        Me.gb_NPC_Coordinates.Name = "gb_NPC_Coordinates"
        Me.gb_NPC_Coordinates.Size = New System.Drawing.Size(162, 85)
        Me.gb_NPC_Coordinates.TabIndex = 106
        Me.gb_NPC_Coordinates.TabStop = False
        Me.gb_NPC_Coordinates.Text = "NPC Coordinates"
        '
        'lb_NPC_Angle
        '
        Me.lb_NPC_Angle.AutoSize = True
        Me.lb_NPC_Angle.Location = New System.Drawing.Point(6, 16)
        Me.lb_NPC_Angle.Name = "lb_NPC_Angle"
        Me.lb_NPC_Angle.Size = New System.Drawing.Size(37, 13)
        Me.lb_NPC_Angle.TabIndex = 99
        Me.lb_NPC_Angle.Text = "Angle:"
        '
        'tb_NPC_spc_NPC_Position_X
        '
        Me.tb_NPC_spc_NPC_Position_X.Location = New System.Drawing.Point(43, 39)
        Me.tb_NPC_spc_NPC_Position_X.Name = "tb_NPC_spc_NPC_Position_X"
        Me.tb_NPC_spc_NPC_Position_X.Size = New System.Drawing.Size(40, 20)
        Me.tb_NPC_spc_NPC_Position_X.TabIndex = 92
        Me.tb_NPC_spc_NPC_Position_X.Text = "0"
        '
        'tb_NPC_spc_NPC_Position_Y
        '
        Me.tb_NPC_spc_NPC_Position_Y.Location = New System.Drawing.Point(112, 13)
        Me.tb_NPC_spc_NPC_Position_Y.Name = "tb_NPC_spc_NPC_Position_Y"
        Me.tb_NPC_spc_NPC_Position_Y.Size = New System.Drawing.Size(40, 20)
        Me.tb_NPC_spc_NPC_Position_Y.TabIndex = 93
        Me.tb_NPC_spc_NPC_Position_Y.Text = "0"
        '
        'tb_NPC_spc_NPC_Position_Z
        '
        Me.tb_NPC_spc_NPC_Position_Z.Location = New System.Drawing.Point(112, 39)
        Me.tb_NPC_spc_NPC_Position_Z.Name = "tb_NPC_spc_NPC_Position_Z"
        Me.tb_NPC_spc_NPC_Position_Z.Size = New System.Drawing.Size(40, 20)
        Me.tb_NPC_spc_NPC_Position_Z.TabIndex = 94
        Me.tb_NPC_spc_NPC_Position_Z.Text = "0"
        '
        'tb_NPC_spc_NPC_Angle
        '
        Me.tb_NPC_spc_NPC_Angle.Location = New System.Drawing.Point(43, 13)
        Me.tb_NPC_spc_NPC_Angle.Name = "tb_NPC_spc_NPC_Angle"
        Me.tb_NPC_spc_NPC_Angle.Size = New System.Drawing.Size(40, 20)
        Me.tb_NPC_spc_NPC_Angle.TabIndex = 98
        Me.tb_NPC_spc_NPC_Angle.Text = "0"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(20, 42)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(17, 13)
        Me.Label5.TabIndex = 95
        Me.Label5.Text = "X:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(89, 42)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(17, 13)
        Me.Label6.TabIndex = 97
        Me.Label6.Text = "Z:"
        '
        'lb_NPC_Y
        '
        Me.lb_NPC_Y.AutoSize = True
        Me.lb_NPC_Y.Location = New System.Drawing.Point(89, 16)
        Me.lb_NPC_Y.Name = "lb_NPC_Y"
        Me.lb_NPC_Y.Size = New System.Drawing.Size(17, 13)
        Me.lb_NPC_Y.TabIndex = 96
        Me.lb_NPC_Y.Text = "Y:"
        '
        'lbl_NPC_Coordinaten
        '
        Me.lbl_NPC_Coordinaten.AutoSize = True
        Me.lbl_NPC_Coordinaten.Location = New System.Drawing.Point(174, 83)
        Me.lbl_NPC_Coordinaten.Name = "lbl_NPC_Coordinaten"
        Me.lbl_NPC_Coordinaten.Size = New System.Drawing.Size(44, 13)
        Me.lbl_NPC_Coordinaten.TabIndex = 105
        Me.lbl_NPC_Coordinaten.Text = "Position"
        '
        'pb_NPC_Position
        '
        Me.pb_NPC_Position.BackColor = System.Drawing.SystemColors.ControlText
        Me.pb_NPC_Position.Cursor = System.Windows.Forms.Cursors.Cross
        Me.pb_NPC_Position.Location = New System.Drawing.Point(177, 99)
        Me.pb_NPC_Position.Name = "pb_NPC_Position"
        Me.pb_NPC_Position.Size = New System.Drawing.Size(512, 512)
        Me.pb_NPC_Position.TabIndex = 104
        Me.pb_NPC_Position.TabStop = False
        '
        'tp_File
        '
        Me.tp_File.Controls.Add(Me.ptb_File)
        Me.tp_File.Location = New System.Drawing.Point(4, 22)
        Me.tp_File.Name = "tp_File"
        Me.tp_File.Padding = New System.Windows.Forms.Padding(3)
        Me.tp_File.Size = New System.Drawing.Size(692, 614)
        Me.tp_File.TabIndex = 1
        Me.tp_File.Text = "File"
        Me.tp_File.UseVisualStyleBackColor = True
        '
        'ptb_File
        '
        Me.ptb_File.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ptb_File.Location = New System.Drawing.Point(3, 3)
        Me.ptb_File.Name = "ptb_File"
        Me.ptb_File.Size = New System.Drawing.Size(686, 608)
        Me.ptb_File.T = Nothing
        Me.ptb_File.TabIndex = 0
        '
        'tp_ErrorLog
        '
        Me.tp_ErrorLog.Controls.Add(Me.dgw_Log)
        Me.tp_ErrorLog.Location = New System.Drawing.Point(4, 22)
        Me.tp_ErrorLog.Name = "tp_ErrorLog"
        Me.tp_ErrorLog.Size = New System.Drawing.Size(692, 614)
        Me.tp_ErrorLog.TabIndex = 2
        Me.tp_ErrorLog.Text = "Error Log"
        Me.tp_ErrorLog.UseVisualStyleBackColor = True
        '
        'dgw_Log
        '
        Me.dgw_Log.AllowUserToAddRows = False
        Me.dgw_Log.AllowUserToDeleteRows = False
        Me.dgw_Log.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgw_Log.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgw_Log.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgw_Log.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgw_Log.Location = New System.Drawing.Point(0, 0)
        Me.dgw_Log.Name = "dgw_Log"
        Me.dgw_Log.ReadOnly = True
        Me.dgw_Log.Size = New System.Drawing.Size(692, 614)
        Me.dgw_Log.TabIndex = 3
        '
        'tb_MapReference
        '
        Me.tb_MapReference.Controls.Add(Me.lbl_ReferenceHelp)
        Me.tb_MapReference.Controls.Add(Me.btn_LoadReference)
        Me.tb_MapReference.Controls.Add(Me.btn_SaveReference)
        Me.tb_MapReference.Controls.Add(Me.gb_Map_RefP1)
        Me.tb_MapReference.Controls.Add(Me.lbl_MapReferencePosition)
        Me.tb_MapReference.Controls.Add(Me.pb_MapReference)
        Me.tb_MapReference.Controls.Add(Me.gb_MapRef2)
        Me.tb_MapReference.Location = New System.Drawing.Point(4, 22)
        Me.tb_MapReference.Name = "tb_MapReference"
        Me.tb_MapReference.Size = New System.Drawing.Size(692, 614)
        Me.tb_MapReference.TabIndex = 5
        Me.tb_MapReference.Text = "Map coordinate reference"
        Me.tb_MapReference.UseVisualStyleBackColor = True
        '
        'lbl_ReferenceHelp
        '
        Me.lbl_ReferenceHelp.AutoSize = True
        Me.lbl_ReferenceHelp.Location = New System.Drawing.Point(174, 5)
        Me.lbl_ReferenceHelp.Margin = New System.Windows.Forms.Padding(10)
        Me.lbl_ReferenceHelp.Name = "lbl_ReferenceHelp"
        Me.lbl_ReferenceHelp.Size = New System.Drawing.Size(343, 65)
        Me.lbl_ReferenceHelp.TabIndex = 114
        Me.lbl_ReferenceHelp.Text = resources.GetString("lbl_ReferenceHelp.Text")
        '
        'btn_LoadReference
        '
        Me.btn_LoadReference.Cursor = System.Windows.Forms.Cursors.Cross
        Me.btn_LoadReference.Location = New System.Drawing.Point(3, 5)
        Me.btn_LoadReference.Name = "btn_LoadReference"
        Me.btn_LoadReference.Size = New System.Drawing.Size(119, 23)
        Me.btn_LoadReference.TabIndex = 113
        Me.btn_LoadReference.Text = "Load reference"
        Me.btn_LoadReference.UseVisualStyleBackColor = True
        '
        'btn_SaveReference
        '
        Me.btn_SaveReference.Location = New System.Drawing.Point(3, 34)
        Me.btn_SaveReference.Name = "btn_SaveReference"
        Me.btn_SaveReference.Size = New System.Drawing.Size(119, 23)
        Me.btn_SaveReference.TabIndex = 112
        Me.btn_SaveReference.Text = "Save reference"
        Me.btn_SaveReference.UseVisualStyleBackColor = True
        '
        'gb_Map_RefP1
        '
        Me.gb_Map_RefP1.Controls.Add(Me.Label8)
        Me.gb_Map_RefP1.Controls.Add(Me.tb_Image_ReferenceP1Y)
        Me.gb_Map_RefP1.Controls.Add(Me.Label7)
        Me.gb_Map_RefP1.Controls.Add(Me.tb_Map_ReferenceP1Z)
        Me.gb_Map_RefP1.Controls.Add(Me.Label2)
        Me.gb_Map_RefP1.Controls.Add(Me.tb_Map_ReferenceP1X)
        Me.gb_Map_RefP1.Controls.Add(Me.tb_Image_ReferenceP1X)
        Me.gb_Map_RefP1.Controls.Add(Me.Label4)
        Me.gb_Map_RefP1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gb_Map_RefP1.Location = New System.Drawing.Point(3, 99)
        Me.gb_Map_RefP1.Name = "gb_Map_RefP1"
        Me.gb_Map_RefP1.Size = New System.Drawing.Size(168, 123)
        Me.gb_Map_RefP1.TabIndex = 111
        Me.gb_Map_RefP1.TabStop = False
        Me.gb_Map_RefP1.Text = "Reference coordinates point1"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(11, 96)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(49, 13)
        Me.Label8.TabIndex = 108
        Me.Label8.Text = "Image Y:"
        '
        'tb_Image_ReferenceP1Y
        '
        Me.tb_Image_ReferenceP1Y.Location = New System.Drawing.Point(66, 93)
        Me.tb_Image_ReferenceP1Y.Name = "tb_Image_ReferenceP1Y"
        Me.tb_Image_ReferenceP1Y.Size = New System.Drawing.Size(64, 20)
        Me.tb_Image_ReferenceP1Y.TabIndex = 107
        Me.tb_Image_ReferenceP1Y.Text = "0"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(19, 44)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 13)
        Me.Label7.TabIndex = 106
        Me.Label7.Text = "Map Z:"
        '
        'tb_Map_ReferenceP1Z
        '
        Me.tb_Map_ReferenceP1Z.Location = New System.Drawing.Point(66, 41)
        Me.tb_Map_ReferenceP1Z.Name = "tb_Map_ReferenceP1Z"
        Me.tb_Map_ReferenceP1Z.Size = New System.Drawing.Size(64, 20)
        Me.tb_Map_ReferenceP1Z.TabIndex = 105
        Me.tb_Map_ReferenceP1Z.Text = "0"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(11, 70)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 13)
        Me.Label2.TabIndex = 102
        Me.Label2.Text = "Image X:"
        '
        'tb_Map_ReferenceP1X
        '
        Me.tb_Map_ReferenceP1X.Location = New System.Drawing.Point(66, 15)
        Me.tb_Map_ReferenceP1X.Name = "tb_Map_ReferenceP1X"
        Me.tb_Map_ReferenceP1X.Size = New System.Drawing.Size(64, 20)
        Me.tb_Map_ReferenceP1X.TabIndex = 100
        Me.tb_Map_ReferenceP1X.Text = "0"
        '
        'tb_Image_ReferenceP1X
        '
        Me.tb_Image_ReferenceP1X.Location = New System.Drawing.Point(66, 67)
        Me.tb_Image_ReferenceP1X.Name = "tb_Image_ReferenceP1X"
        Me.tb_Image_ReferenceP1X.Size = New System.Drawing.Size(64, 20)
        Me.tb_Image_ReferenceP1X.TabIndex = 104
        Me.tb_Image_ReferenceP1X.Text = "0"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(19, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Map X:"
        '
        'lbl_MapReferencePosition
        '
        Me.lbl_MapReferencePosition.AutoSize = True
        Me.lbl_MapReferencePosition.Location = New System.Drawing.Point(174, 83)
        Me.lbl_MapReferencePosition.Name = "lbl_MapReferencePosition"
        Me.lbl_MapReferencePosition.Size = New System.Drawing.Size(44, 13)
        Me.lbl_MapReferencePosition.TabIndex = 110
        Me.lbl_MapReferencePosition.Text = "Position"
        '
        'pb_MapReference
        '
        Me.pb_MapReference.BackColor = System.Drawing.SystemColors.ControlText
        Me.pb_MapReference.Cursor = System.Windows.Forms.Cursors.Cross
        Me.pb_MapReference.Location = New System.Drawing.Point(177, 99)
        Me.pb_MapReference.Name = "pb_MapReference"
        Me.pb_MapReference.Size = New System.Drawing.Size(512, 512)
        Me.pb_MapReference.TabIndex = 109
        Me.pb_MapReference.TabStop = False
        '
        'gb_MapRef2
        '
        Me.gb_MapRef2.Controls.Add(Me.Label1)
        Me.gb_MapRef2.Controls.Add(Me.tb_Image_ReferenceP2Y)
        Me.gb_MapRef2.Controls.Add(Me.Label3)
        Me.gb_MapRef2.Controls.Add(Me.tb_Map_ReferenceP2Z)
        Me.gb_MapRef2.Controls.Add(Me.Label9)
        Me.gb_MapRef2.Controls.Add(Me.tb_Map_ReferenceP2X)
        Me.gb_MapRef2.Controls.Add(Me.tb_Image_ReferenceP2X)
        Me.gb_MapRef2.Controls.Add(Me.Label10)
        Me.gb_MapRef2.Location = New System.Drawing.Point(3, 228)
        Me.gb_MapRef2.Name = "gb_MapRef2"
        Me.gb_MapRef2.Size = New System.Drawing.Size(168, 123)
        Me.gb_MapRef2.TabIndex = 108
        Me.gb_MapRef2.TabStop = False
        Me.gb_MapRef2.Text = "Reference coordinates point2"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 96)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 13)
        Me.Label1.TabIndex = 116
        Me.Label1.Text = "Image Y:"
        '
        'tb_Image_ReferenceP2Y
        '
        Me.tb_Image_ReferenceP2Y.Location = New System.Drawing.Point(67, 93)
        Me.tb_Image_ReferenceP2Y.Name = "tb_Image_ReferenceP2Y"
        Me.tb_Image_ReferenceP2Y.Size = New System.Drawing.Size(64, 20)
        Me.tb_Image_ReferenceP2Y.TabIndex = 115
        Me.tb_Image_ReferenceP2Y.Text = "0"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 13)
        Me.Label3.TabIndex = 114
        Me.Label3.Text = "Map Z:"
        '
        'tb_Map_ReferenceP2Z
        '
        Me.tb_Map_ReferenceP2Z.Location = New System.Drawing.Point(67, 41)
        Me.tb_Map_ReferenceP2Z.Name = "tb_Map_ReferenceP2Z"
        Me.tb_Map_ReferenceP2Z.Size = New System.Drawing.Size(64, 20)
        Me.tb_Map_ReferenceP2Z.TabIndex = 113
        Me.tb_Map_ReferenceP2Z.Text = "0"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 70)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(49, 13)
        Me.Label9.TabIndex = 111
        Me.Label9.Text = "Image X:"
        '
        'tb_Map_ReferenceP2X
        '
        Me.tb_Map_ReferenceP2X.Location = New System.Drawing.Point(67, 15)
        Me.tb_Map_ReferenceP2X.Name = "tb_Map_ReferenceP2X"
        Me.tb_Map_ReferenceP2X.Size = New System.Drawing.Size(64, 20)
        Me.tb_Map_ReferenceP2X.TabIndex = 110
        Me.tb_Map_ReferenceP2X.Text = "0"
        '
        'tb_Image_ReferenceP2X
        '
        Me.tb_Image_ReferenceP2X.Location = New System.Drawing.Point(67, 67)
        Me.tb_Image_ReferenceP2X.Name = "tb_Image_ReferenceP2X"
        Me.tb_Image_ReferenceP2X.Size = New System.Drawing.Size(64, 20)
        Me.tb_Image_ReferenceP2X.TabIndex = 112
        Me.tb_Image_ReferenceP2X.Text = "0"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(20, 18)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(41, 13)
        Me.Label10.TabIndex = 109
        Me.Label10.Text = "Map X:"
        '
        'MapControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TC_Map)
        Me.MaximumSize = New System.Drawing.Size(700, 640)
        Me.MinimumSize = New System.Drawing.Size(700, 640)
        Me.Name = "MapControl"
        Me.Size = New System.Drawing.Size(700, 640)
        Me.TC_Map.ResumeLayout(False)
        Me.tp_SpawnGeneral.ResumeLayout(False)
        CType(Me.dgv_MapBoss, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb_Info.ResumeLayout(False)
        Me.gb_Info.PerformLayout()
        CType(Me.dgv_MapMonster, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tp_SpawnPoints.ResumeLayout(False)
        Me.tp_SpawnPoints.PerformLayout()
        Me.gb_Spawn_Coordinates.ResumeLayout(False)
        Me.gb_Spawn_Coordinates.PerformLayout()
        CType(Me.pb_SpawnPoints, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tp_NPC.ResumeLayout(False)
        Me.tp_NPC.PerformLayout()
        Me.gb_NPC_Coordinates.ResumeLayout(False)
        Me.gb_NPC_Coordinates.PerformLayout()
        CType(Me.pb_NPC_Position, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tp_File.ResumeLayout(False)
        Me.tp_ErrorLog.ResumeLayout(False)
        CType(Me.dgw_Log, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tb_MapReference.ResumeLayout(False)
        Me.tb_MapReference.PerformLayout()
        Me.gb_Map_RefP1.ResumeLayout(False)
        Me.gb_Map_RefP1.PerformLayout()
        CType(Me.pb_MapReference, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb_MapRef2.ResumeLayout(False)
        Me.gb_MapRef2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
