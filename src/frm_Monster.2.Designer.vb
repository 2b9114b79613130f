Partial Class frm_Monster
    Inherits System.Windows.Forms.Form

    'Hinweis: die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tb_Monster_ShapeFile = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.tb_Monster_ZhoonFilePath = New System.Windows.Forms.TextBox()
        Me.gb_Monster_ItemInfo = New System.Windows.Forms.GroupBox()
        Me.cb_ShowImages = New System.Windows.Forms.CheckBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.tb_Monster_DropCount = New System.Windows.Forms.TextBox()
        Me.tb_Monster_EventDropItem = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.dgv_DropList = New System.Windows.Forms.DataGridView()
        Me.lblMoModelPath = New System.Windows.Forms.Label()
        Me.gb_Monster_Attack = New System.Windows.Forms.GroupBox()
        Me.tb_Monster_Stunrate = New System.Windows.Forms.TextBox()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.tb_Monster_AttackRateSkill = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.tb_Monster_AttackRangeSkill = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.tb_Monster_AttackRange = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.tb_Monster_AttackCurseSkill = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.tb_Monster_AttackPowerSkillMax = New System.Windows.Forms.TextBox()
        Me.tb_Monster_AttackPowerMax = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.tb_Monster_AttackPerfectRating = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.tb_Monster_AttackSpeed = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.tb_Monster_AttackRating = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.tb_Monster_AttackCritical = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.tb_Monster_AttackPowerSkillMin = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.tb_Monster_AttackPowerMin = New System.Windows.Forms.TextBox()
        Me.tb_Monster_Preliminary_Model = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tb_Monster_ZhoonName = New System.Windows.Forms.TextBox()
        Me.gb_Monster_Settings = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tb_Monster_Name = New System.Windows.Forms.TextBox()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.tb_Monster_RateOfPotions = New System.Windows.Forms.TextBox()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.tb_Monster_Rank = New System.Windows.Forms.TextBox()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.tb_Monster_Properties = New System.Windows.Forms.TextBox()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.tb_Monster_NumberOfPotions = New System.Windows.Forms.TextBox()
        Me.lb_Monster_MapName = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.tb_Monster_MoveSpeed = New System.Windows.Forms.TextBox()
        Me.tb_Monster_szName = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.tb_Monster_EventInformation = New System.Windows.Forms.TextBox()
        Me.tb_Monster_KeyStoneCorrectionValue2 = New System.Windows.Forms.TextBox()
        Me.tb_Monster_KeyStoneCorrectionValue1 = New System.Windows.Forms.TextBox()
        Me.cb_Monster_IsEnemy = New System.Windows.Forms.CheckBox()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.tb_Monster_EventCode = New System.Windows.Forms.TextBox()
        Me.tb_Monster_ActivityTime = New System.Windows.Forms.ComboBox()
        Me.tb_Monster_ApperingCountMax = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.tb_Monster_Exp = New System.Windows.Forms.TextBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.cb_Monster_Glow = New System.Windows.Forms.CheckBox()
        Me.tb_Monster_Size = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.tb_Monster_SizeLevel = New System.Windows.Forms.ComboBox()
        Me.tb_Monster_SoundEffect = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.tb_Monster_MoveType = New System.Windows.Forms.TextBox()
        Me.lb_Monster_MovementSpeed = New System.Windows.Forms.Label()
        Me.tb_Monster_MovementSpeed = New System.Windows.Forms.TextBox()
        Me.lb_Monster_HealPoints = New System.Windows.Forms.Label()
        Me.tb_Monster_HealPoints = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.lb_Monster_VisionRange = New System.Windows.Forms.Label()
        Me.tb_Monster_VisionRange = New System.Windows.Forms.TextBox()
        Me.tb_Monster_Type = New System.Windows.Forms.ComboBox()
        Me.lb_Monster_Character = New System.Windows.Forms.Label()
        Me.tb_Monster_Character = New System.Windows.Forms.TextBox()
        Me.lb_Monster_Intelligence = New System.Windows.Forms.Label()
        Me.tb_Monster_Intelligence = New System.Windows.Forms.TextBox()
        Me.lb_Monster_ApperingCount = New System.Windows.Forms.Label()
        Me.tb_Monster_ApperingCountMin = New System.Windows.Forms.TextBox()
        Me.lb_Monster_SpecialCode = New System.Windows.Forms.Label()
        Me.tb_Monster_SpecialCode = New System.Windows.Forms.TextBox()
        Me.lb_Monster_Level = New System.Windows.Forms.Label()
        Me.tb_Monster_Level = New System.Windows.Forms.TextBox()
        Me.gb_Monster_Defence = New System.Windows.Forms.GroupBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.tb_Monster_ResistenceMagic = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.tb_Monster_ResistencePoison = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.tb_Monster_ResistenceFire = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.tb_Monster_ResistenceIce = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.tb_Monster_ResistenceLighting = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.tb_Monster_ResistenceOrganism = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.tb_Monster_Block = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.tb_Monster_Defence = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.tb_Monster_Absorb = New System.Windows.Forms.TextBox()
        Me.MS_frm_Monster = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TextoptionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SwitchToToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ANSIOEMKoreanUnifiedHangulCodeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ANSILatin1WesternEuropeanWindowsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TC_Monster = New System.Windows.Forms.TabControl()
        Me.tp_MonsterSettings = New System.Windows.Forms.TabPage()
        Me.gb_MonsterFileInfo = New System.Windows.Forms.GroupBox()
        Me.tp_Items = New System.Windows.Forms.TabPage()
        Me.tp_Map = New System.Windows.Forms.TabPage()
        Me.tp_TextFile = New System.Windows.Forms.TabPage()
        Me.tb_MonsterFile = New System.Windows.Forms.TextBox()
        Me.tp_Log = New System.Windows.Forms.TabPage()
        Me.dgw_Log = New System.Windows.Forms.DataGridView()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.lbl_Status = New System.Windows.Forms.ToolStripStatusLabel()
        Me.gb_Monster_ItemInfo.SuspendLayout()
        CType(Me.dgv_DropList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb_Monster_Attack.SuspendLayout()
        Me.gb_Monster_Settings.SuspendLayout()
        Me.gb_Monster_Defence.SuspendLayout()
        Me.MS_frm_Monster.SuspendLayout()
        Me.TC_Monster.SuspendLayout()
        Me.tp_MonsterSettings.SuspendLayout()
        Me.gb_MonsterFileInfo.SuspendLayout()
        Me.tp_Items.SuspendLayout()
        Me.tp_TextFile.SuspendLayout()
        Me.tp_Log.SuspendLayout()
        CType(Me.dgw_Log, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tb_Monster_ShapeFile
        '
        Me.tb_Monster_ShapeFile.Location = New System.Drawing.Point(83, 83)
        Me.tb_Monster_ShapeFile.Name = "tb_Monster_ShapeFile"
        Me.tb_Monster_ShapeFile.Size = New System.Drawing.Size(304, 20)
        Me.tb_Monster_ShapeFile.TabIndex = 80
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(20, 16)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(57, 13)
        Me.Label35.TabIndex = 78
        Me.Label35.Text = "Zhoon file:"
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(21, 86)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(57, 13)
        Me.Label119.TabIndex = 79
        Me.Label119.Text = "Shape file:"
        '
        'tb_Monster_ZhoonFilePath
        '
        Me.tb_Monster_ZhoonFilePath.Location = New System.Drawing.Point(83, 13)
        Me.tb_Monster_ZhoonFilePath.Name = "tb_Monster_ZhoonFilePath"
        Me.tb_Monster_ZhoonFilePath.Size = New System.Drawing.Size(123, 20)
        Me.tb_Monster_ZhoonFilePath.TabIndex = 77
        '
        'gb_Monster_ItemInfo
        '
        Me.gb_Monster_ItemInfo.Controls.Add(Me.cb_ShowImages)
        Me.gb_Monster_ItemInfo.Controls.Add(Me.Label30)
        Me.gb_Monster_ItemInfo.Controls.Add(Me.tb_Monster_DropCount)
        Me.gb_Monster_ItemInfo.Controls.Add(Me.tb_Monster_EventDropItem)
        Me.gb_Monster_ItemInfo.Controls.Add(Me.Label9)
        Me.gb_Monster_ItemInfo.Controls.Add(Me.dgv_DropList)
        Me.gb_Monster_ItemInfo.Location = New System.Drawing.Point(6, 6)
        Me.gb_Monster_ItemInfo.Name = "gb_Monster_ItemInfo"
        Me.gb_Monster_ItemInfo.Size = New System.Drawing.Size(805, 441)
        Me.gb_Monster_ItemInfo.TabIndex = 74
        Me.gb_Monster_ItemInfo.TabStop = False
        Me.gb_Monster_ItemInfo.Text = "Item Info"
        '
        'cb_ShowImages
        '
        Me.cb_ShowImages.AutoSize = True
        Me.cb_ShowImages.Location = New System.Drawing.Point(650, 15)
        Me.cb_ShowImages.Name = "cb_ShowImages"
        Me.cb_ShowImages.Size = New System.Drawing.Size(149, 17)
        Me.cb_ShowImages.TabIndex = 59
        Me.cb_ShowImages.Text = "Show Images (if available)"
        Me.cb_ShowImages.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(228, 16)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(63, 13)
        Me.Label30.TabIndex = 58
        Me.Label30.Text = "Drop count:"
        '
        'tb_Monster_DropCount
        '
        Me.tb_Monster_DropCount.Location = New System.Drawing.Point(297, 13)
        Me.tb_Monster_DropCount.Name = "tb_Monster_DropCount"
        Me.tb_Monster_DropCount.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_DropCount.TabIndex = 57
        '
        'tb_Monster_EventDropItem
        '
        Me.tb_Monster_EventDropItem.Location = New System.Drawing.Point(73, 13)
        Me.tb_Monster_EventDropItem.Name = "tb_Monster_EventDropItem"
        Me.tb_Monster_EventDropItem.Size = New System.Drawing.Size(149, 20)
        Me.tb_Monster_EventDropItem.TabIndex = 56
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(61, 13)
        Me.Label9.TabIndex = 55
        Me.Label9.Text = "Quest Drop"
        '
        'dgv_DropList
        '
        Me.dgv_DropList.AllowDrop = True
        Me.dgv_DropList.AllowUserToResizeRows = False
        Me.dgv_DropList.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgv_DropList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_DropList.Location = New System.Drawing.Point(6, 39)
        Me.dgv_DropList.MultiSelect = False
        Me.dgv_DropList.Name = "dgv_DropList"
        Me.dgv_DropList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgv_DropList.ShowEditingIcon = False
        Me.dgv_DropList.Size = New System.Drawing.Size(793, 399)
        Me.dgv_DropList.TabIndex = 54
        '
        'lblMoModelPath
        '
        Me.lblMoModelPath.AutoSize = True
        Me.lblMoModelPath.Location = New System.Drawing.Point(22, 64)
        Me.lblMoModelPath.Name = "lblMoModelPath"
        Me.lblMoModelPath.Size = New System.Drawing.Size(55, 13)
        Me.lblMoModelPath.TabIndex = 75
        Me.lblMoModelPath.Text = "Model file:"
        '
        'gb_Monster_Attack
        '
        Me.gb_Monster_Attack.Controls.Add(Me.tb_Monster_Stunrate)
        Me.gb_Monster_Attack.Controls.Add(Me.Label120)
        Me.gb_Monster_Attack.Controls.Add(Me.tb_Monster_AttackRateSkill)
        Me.gb_Monster_Attack.Controls.Add(Me.Label40)
        Me.gb_Monster_Attack.Controls.Add(Me.tb_Monster_AttackRangeSkill)
        Me.gb_Monster_Attack.Controls.Add(Me.Label39)
        Me.gb_Monster_Attack.Controls.Add(Me.tb_Monster_AttackRange)
        Me.gb_Monster_Attack.Controls.Add(Me.Label38)
        Me.gb_Monster_Attack.Controls.Add(Me.tb_Monster_AttackCurseSkill)
        Me.gb_Monster_Attack.Controls.Add(Me.Label31)
        Me.gb_Monster_Attack.Controls.Add(Me.tb_Monster_AttackPowerSkillMax)
        Me.gb_Monster_Attack.Controls.Add(Me.tb_Monster_AttackPowerMax)
        Me.gb_Monster_Attack.Controls.Add(Me.Label15)
        Me.gb_Monster_Attack.Controls.Add(Me.tb_Monster_AttackPerfectRating)
        Me.gb_Monster_Attack.Controls.Add(Me.Label14)
        Me.gb_Monster_Attack.Controls.Add(Me.tb_Monster_AttackSpeed)
        Me.gb_Monster_Attack.Controls.Add(Me.Label13)
        Me.gb_Monster_Attack.Controls.Add(Me.tb_Monster_AttackRating)
        Me.gb_Monster_Attack.Controls.Add(Me.Label12)
        Me.gb_Monster_Attack.Controls.Add(Me.tb_Monster_AttackCritical)
        Me.gb_Monster_Attack.Controls.Add(Me.Label11)
        Me.gb_Monster_Attack.Controls.Add(Me.tb_Monster_AttackPowerSkillMin)
        Me.gb_Monster_Attack.Controls.Add(Me.Label10)
        Me.gb_Monster_Attack.Controls.Add(Me.tb_Monster_AttackPowerMin)
        Me.gb_Monster_Attack.Location = New System.Drawing.Point(398, 6)
        Me.gb_Monster_Attack.Name = "gb_Monster_Attack"
        Me.gb_Monster_Attack.Size = New System.Drawing.Size(200, 260)
        Me.gb_Monster_Attack.TabIndex = 71
        Me.gb_Monster_Attack.TabStop = False
        Me.gb_Monster_Attack.Text = "Monster Attack"
        '
        'tb_Monster_Stunrate
        '
        Me.tb_Monster_Stunrate.Location = New System.Drawing.Point(92, 233)
        Me.tb_Monster_Stunrate.Name = "tb_Monster_Stunrate"
        Me.tb_Monster_Stunrate.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_Stunrate.TabIndex = 41
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(8, 236)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(50, 13)
        Me.Label120.TabIndex = 40
        Me.Label120.Text = "Stun rate"
        '
        'tb_Monster_AttackRateSkill
        '
        Me.tb_Monster_AttackRateSkill.Location = New System.Drawing.Point(92, 189)
        Me.tb_Monster_AttackRateSkill.Name = "tb_Monster_AttackRateSkill"
        Me.tb_Monster_AttackRateSkill.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_AttackRateSkill.TabIndex = 39
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(6, 192)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(71, 13)
        Me.Label40.TabIndex = 38
        Me.Label40.Text = "Atk Rate Skill"
        '
        'tb_Monster_AttackRangeSkill
        '
        Me.tb_Monster_AttackRangeSkill.Location = New System.Drawing.Point(92, 167)
        Me.tb_Monster_AttackRangeSkill.Name = "tb_Monster_AttackRangeSkill"
        Me.tb_Monster_AttackRangeSkill.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_AttackRangeSkill.TabIndex = 37
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(6, 170)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(80, 13)
        Me.Label39.TabIndex = 36
        Me.Label39.Text = "Atk Range Skill"
        '
        'tb_Monster_AttackRange
        '
        Me.tb_Monster_AttackRange.Location = New System.Drawing.Point(92, 145)
        Me.tb_Monster_AttackRange.Name = "tb_Monster_AttackRange"
        Me.tb_Monster_AttackRange.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_AttackRange.TabIndex = 35
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(6, 148)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(73, 13)
        Me.Label38.TabIndex = 34
        Me.Label38.Text = "Attack Range"
        '
        'tb_Monster_AttackCurseSkill
        '
        Me.tb_Monster_AttackCurseSkill.Location = New System.Drawing.Point(92, 211)
        Me.tb_Monster_AttackCurseSkill.Name = "tb_Monster_AttackCurseSkill"
        Me.tb_Monster_AttackCurseSkill.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_AttackCurseSkill.TabIndex = 33
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(6, 214)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(56, 13)
        Me.Label31.TabIndex = 32
        Me.Label31.Text = "Curse Skill"
        '
        'tb_Monster_AttackPowerSkillMax
        '
        Me.tb_Monster_AttackPowerSkillMax.Location = New System.Drawing.Point(132, 57)
        Me.tb_Monster_AttackPowerSkillMax.Name = "tb_Monster_AttackPowerSkillMax"
        Me.tb_Monster_AttackPowerSkillMax.Size = New System.Drawing.Size(35, 20)
        Me.tb_Monster_AttackPowerSkillMax.TabIndex = 31
        '
        'tb_Monster_AttackPowerMax
        '
        Me.tb_Monster_AttackPowerMax.Location = New System.Drawing.Point(132, 35)
        Me.tb_Monster_AttackPowerMax.Name = "tb_Monster_AttackPowerMax"
        Me.tb_Monster_AttackPowerMax.Size = New System.Drawing.Size(35, 20)
        Me.tb_Monster_AttackPowerMax.TabIndex = 30
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(6, 126)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(78, 13)
        Me.Label15.TabIndex = 29
        Me.Label15.Text = "Perfect Rating:"
        '
        'tb_Monster_AttackPerfectRating
        '
        Me.tb_Monster_AttackPerfectRating.Location = New System.Drawing.Point(92, 123)
        Me.tb_Monster_AttackPerfectRating.Name = "tb_Monster_AttackPerfectRating"
        Me.tb_Monster_AttackPerfectRating.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_AttackPerfectRating.TabIndex = 28
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(6, 16)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(75, 13)
        Me.Label14.TabIndex = 27
        Me.Label14.Text = "Attack Speed:"
        '
        'tb_Monster_AttackSpeed
        '
        Me.tb_Monster_AttackSpeed.Location = New System.Drawing.Point(92, 13)
        Me.tb_Monster_AttackSpeed.Name = "tb_Monster_AttackSpeed"
        Me.tb_Monster_AttackSpeed.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_AttackSpeed.TabIndex = 26
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(6, 104)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(75, 13)
        Me.Label13.TabIndex = 25
        Me.Label13.Text = "Attack Rating:"
        '
        'tb_Monster_AttackRating
        '
        Me.tb_Monster_AttackRating.Location = New System.Drawing.Point(92, 101)
        Me.tb_Monster_AttackRating.Name = "tb_Monster_AttackRating"
        Me.tb_Monster_AttackRating.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_AttackRating.TabIndex = 24
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 82)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(75, 13)
        Me.Label12.TabIndex = 23
        Me.Label12.Text = "Critical Attack:"
        '
        'tb_Monster_AttackCritical
        '
        Me.tb_Monster_AttackCritical.Location = New System.Drawing.Point(92, 79)
        Me.tb_Monster_AttackCritical.Name = "tb_Monster_AttackCritical"
        Me.tb_Monster_AttackCritical.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_AttackCritical.TabIndex = 22
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 60)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(62, 13)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "Skill Power:"
        '
        'tb_Monster_AttackPowerSkillMin
        '
        Me.tb_Monster_AttackPowerSkillMin.Location = New System.Drawing.Point(92, 57)
        Me.tb_Monster_AttackPowerSkillMin.Name = "tb_Monster_AttackPowerSkillMin"
        Me.tb_Monster_AttackPowerSkillMin.Size = New System.Drawing.Size(35, 20)
        Me.tb_Monster_AttackPowerSkillMin.TabIndex = 20
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 38)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(74, 13)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "Attack Power:"
        '
        'tb_Monster_AttackPowerMin
        '
        Me.tb_Monster_AttackPowerMin.Location = New System.Drawing.Point(92, 35)
        Me.tb_Monster_AttackPowerMin.Name = "tb_Monster_AttackPowerMin"
        Me.tb_Monster_AttackPowerMin.Size = New System.Drawing.Size(35, 20)
        Me.tb_Monster_AttackPowerMin.TabIndex = 18
        '
        'tb_Monster_Preliminary_Model
        '
        Me.tb_Monster_Preliminary_Model.Location = New System.Drawing.Point(83, 61)
        Me.tb_Monster_Preliminary_Model.Name = "tb_Monster_Preliminary_Model"
        Me.tb_Monster_Preliminary_Model.Size = New System.Drawing.Size(304, 20)
        Me.tb_Monster_Preliminary_Model.TabIndex = 76
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 13)
        Me.Label1.TabIndex = 69
        Me.Label1.Text = "Zhoon Name:"
        '
        'tb_Monster_ZhoonName
        '
        Me.tb_Monster_ZhoonName.Location = New System.Drawing.Point(83, 35)
        Me.tb_Monster_ZhoonName.Name = "tb_Monster_ZhoonName"
        Me.tb_Monster_ZhoonName.Size = New System.Drawing.Size(123, 20)
        Me.tb_Monster_ZhoonName.TabIndex = 68
        '
        'gb_Monster_Settings
        '
        Me.gb_Monster_Settings.Controls.Add(Me.Label2)
        Me.gb_Monster_Settings.Controls.Add(Me.tb_Monster_Name)
        Me.gb_Monster_Settings.Controls.Add(Me.Label117)
        Me.gb_Monster_Settings.Controls.Add(Me.tb_Monster_RateOfPotions)
        Me.gb_Monster_Settings.Controls.Add(Me.Label103)
        Me.gb_Monster_Settings.Controls.Add(Me.tb_Monster_Rank)
        Me.gb_Monster_Settings.Controls.Add(Me.Label100)
        Me.gb_Monster_Settings.Controls.Add(Me.tb_Monster_Properties)
        Me.gb_Monster_Settings.Controls.Add(Me.Label95)
        Me.gb_Monster_Settings.Controls.Add(Me.tb_Monster_NumberOfPotions)
        Me.gb_Monster_Settings.Controls.Add(Me.lb_Monster_MapName)
        Me.gb_Monster_Settings.Controls.Add(Me.Label43)
        Me.gb_Monster_Settings.Controls.Add(Me.tb_Monster_MoveSpeed)
        Me.gb_Monster_Settings.Controls.Add(Me.tb_Monster_szName)
        Me.gb_Monster_Settings.Controls.Add(Me.Label42)
        Me.gb_Monster_Settings.Controls.Add(Me.tb_Monster_EventInformation)
        Me.gb_Monster_Settings.Controls.Add(Me.tb_Monster_KeyStoneCorrectionValue2)
        Me.gb_Monster_Settings.Controls.Add(Me.tb_Monster_KeyStoneCorrectionValue1)
        Me.gb_Monster_Settings.Controls.Add(Me.cb_Monster_IsEnemy)
        Me.gb_Monster_Settings.Controls.Add(Me.Label118)
        Me.gb_Monster_Settings.Controls.Add(Me.Label41)
        Me.gb_Monster_Settings.Controls.Add(Me.tb_Monster_EventCode)
        Me.gb_Monster_Settings.Controls.Add(Me.tb_Monster_ActivityTime)
        Me.gb_Monster_Settings.Controls.Add(Me.tb_Monster_ApperingCountMax)
        Me.gb_Monster_Settings.Controls.Add(Me.Label28)
        Me.gb_Monster_Settings.Controls.Add(Me.Label102)
        Me.gb_Monster_Settings.Controls.Add(Me.tb_Monster_Exp)
        Me.gb_Monster_Settings.Controls.Add(Me.Label80)
        Me.gb_Monster_Settings.Controls.Add(Me.cb_Monster_Glow)
        Me.gb_Monster_Settings.Controls.Add(Me.tb_Monster_Size)
        Me.gb_Monster_Settings.Controls.Add(Me.Label27)
        Me.gb_Monster_Settings.Controls.Add(Me.tb_Monster_SizeLevel)
        Me.gb_Monster_Settings.Controls.Add(Me.tb_Monster_SoundEffect)
        Me.gb_Monster_Settings.Controls.Add(Me.Label16)
        Me.gb_Monster_Settings.Controls.Add(Me.Label34)
        Me.gb_Monster_Settings.Controls.Add(Me.tb_Monster_MoveType)
        Me.gb_Monster_Settings.Controls.Add(Me.lb_Monster_MovementSpeed)
        Me.gb_Monster_Settings.Controls.Add(Me.tb_Monster_MovementSpeed)
        Me.gb_Monster_Settings.Controls.Add(Me.lb_Monster_HealPoints)
        Me.gb_Monster_Settings.Controls.Add(Me.tb_Monster_HealPoints)
        Me.gb_Monster_Settings.Controls.Add(Me.Label26)
        Me.gb_Monster_Settings.Controls.Add(Me.lb_Monster_VisionRange)
        Me.gb_Monster_Settings.Controls.Add(Me.tb_Monster_VisionRange)
        Me.gb_Monster_Settings.Controls.Add(Me.tb_Monster_Type)
        Me.gb_Monster_Settings.Controls.Add(Me.lb_Monster_Character)
        Me.gb_Monster_Settings.Controls.Add(Me.tb_Monster_Character)
        Me.gb_Monster_Settings.Controls.Add(Me.lb_Monster_Intelligence)
        Me.gb_Monster_Settings.Controls.Add(Me.tb_Monster_Intelligence)
        Me.gb_Monster_Settings.Controls.Add(Me.lb_Monster_ApperingCount)
        Me.gb_Monster_Settings.Controls.Add(Me.tb_Monster_ApperingCountMin)
        Me.gb_Monster_Settings.Controls.Add(Me.lb_Monster_SpecialCode)
        Me.gb_Monster_Settings.Controls.Add(Me.tb_Monster_SpecialCode)
        Me.gb_Monster_Settings.Controls.Add(Me.lb_Monster_Level)
        Me.gb_Monster_Settings.Controls.Add(Me.tb_Monster_Level)
        Me.gb_Monster_Settings.Location = New System.Drawing.Point(6, 6)
        Me.gb_Monster_Settings.Name = "gb_Monster_Settings"
        Me.gb_Monster_Settings.Size = New System.Drawing.Size(386, 389)
        Me.gb_Monster_Settings.TabIndex = 70
        Me.gb_Monster_Settings.TabStop = False
        Me.gb_Monster_Settings.Text = "Monster Settings"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(5, 67)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 13)
        Me.Label2.TabIndex = 85
        Me.Label2.Text = "Name:"
        '
        'tb_Monster_Name
        '
        Me.tb_Monster_Name.Location = New System.Drawing.Point(99, 64)
        Me.tb_Monster_Name.Name = "tb_Monster_Name"
        Me.tb_Monster_Name.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_Name.TabIndex = 84
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Location = New System.Drawing.Point(188, 235)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(61, 13)
        Me.Label117.TabIndex = 81
        Me.Label117.Text = "Potion rate:"
        '
        'tb_Monster_RateOfPotions
        '
        Me.tb_Monster_RateOfPotions.Location = New System.Drawing.Point(282, 232)
        Me.tb_Monster_RateOfPotions.Name = "tb_Monster_RateOfPotions"
        Me.tb_Monster_RateOfPotions.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_RateOfPotions.TabIndex = 80
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(188, 279)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(36, 13)
        Me.Label103.TabIndex = 79
        Me.Label103.Text = "Rank:"
        '
        'tb_Monster_Rank
        '
        Me.tb_Monster_Rank.Location = New System.Drawing.Point(282, 276)
        Me.tb_Monster_Rank.Name = "tb_Monster_Rank"
        Me.tb_Monster_Rank.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_Rank.TabIndex = 78
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(188, 257)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(57, 13)
        Me.Label100.TabIndex = 77
        Me.Label100.Text = "Properties:"
        '
        'tb_Monster_Properties
        '
        Me.tb_Monster_Properties.Location = New System.Drawing.Point(282, 254)
        Me.tb_Monster_Properties.Name = "tb_Monster_Properties"
        Me.tb_Monster_Properties.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_Properties.TabIndex = 76
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(188, 213)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(85, 13)
        Me.Label95.TabIndex = 75
        Me.Label95.Text = "Number Potions:"
        '
        'tb_Monster_NumberOfPotions
        '
        Me.tb_Monster_NumberOfPotions.Location = New System.Drawing.Point(282, 210)
        Me.tb_Monster_NumberOfPotions.Name = "tb_Monster_NumberOfPotions"
        Me.tb_Monster_NumberOfPotions.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_NumberOfPotions.TabIndex = 74
        '
        'lb_Monster_MapName
        '
        Me.lb_Monster_MapName.AutoSize = True
        Me.lb_Monster_MapName.Location = New System.Drawing.Point(6, 45)
        Me.lb_Monster_MapName.Name = "lb_Monster_MapName"
        Me.lb_Monster_MapName.Size = New System.Drawing.Size(62, 13)
        Me.lb_Monster_MapName.TabIndex = 13
        Me.lb_Monster_MapName.Text = "Map Name:"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(6, 288)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(69, 13)
        Me.Label43.TabIndex = 73
        Me.Label43.Text = "Move speed:"
        '
        'tb_Monster_MoveSpeed
        '
        Me.tb_Monster_MoveSpeed.Location = New System.Drawing.Point(99, 285)
        Me.tb_Monster_MoveSpeed.Name = "tb_Monster_MoveSpeed"
        Me.tb_Monster_MoveSpeed.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_MoveSpeed.TabIndex = 72
        '
        'tb_Monster_szName
        '
        Me.tb_Monster_szName.Location = New System.Drawing.Point(99, 42)
        Me.tb_Monster_szName.Name = "tb_Monster_szName"
        Me.tb_Monster_szName.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_szName.TabIndex = 12
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(189, 147)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(90, 13)
        Me.Label42.TabIndex = 71
        Me.Label42.Text = "EventInformation:"
        '
        'tb_Monster_EventInformation
        '
        Me.tb_Monster_EventInformation.Location = New System.Drawing.Point(282, 144)
        Me.tb_Monster_EventInformation.Name = "tb_Monster_EventInformation"
        Me.tb_Monster_EventInformation.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_EventInformation.TabIndex = 70
        '
        'tb_Monster_KeyStoneCorrectionValue2
        '
        Me.tb_Monster_KeyStoneCorrectionValue2.Location = New System.Drawing.Point(322, 188)
        Me.tb_Monster_KeyStoneCorrectionValue2.Name = "tb_Monster_KeyStoneCorrectionValue2"
        Me.tb_Monster_KeyStoneCorrectionValue2.Size = New System.Drawing.Size(35, 20)
        Me.tb_Monster_KeyStoneCorrectionValue2.TabIndex = 68
        '
        'tb_Monster_KeyStoneCorrectionValue1
        '
        Me.tb_Monster_KeyStoneCorrectionValue1.Location = New System.Drawing.Point(282, 188)
        Me.tb_Monster_KeyStoneCorrectionValue1.Name = "tb_Monster_KeyStoneCorrectionValue1"
        Me.tb_Monster_KeyStoneCorrectionValue1.Size = New System.Drawing.Size(35, 20)
        Me.tb_Monster_KeyStoneCorrectionValue1.TabIndex = 67
        '
        'cb_Monster_IsEnemy
        '
        Me.cb_Monster_IsEnemy.AutoSize = True
        Me.cb_Monster_IsEnemy.Enabled = False
        Me.cb_Monster_IsEnemy.Location = New System.Drawing.Point(8, 18)
        Me.cb_Monster_IsEnemy.Name = "cb_Monster_IsEnemy"
        Me.cb_Monster_IsEnemy.Size = New System.Drawing.Size(67, 17)
        Me.cb_Monster_IsEnemy.TabIndex = 69
        Me.cb_Monster_IsEnemy.Text = "is enemy"
        Me.cb_Monster_IsEnemy.UseVisualStyleBackColor = True
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Location = New System.Drawing.Point(189, 191)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(54, 13)
        Me.Label118.TabIndex = 66
        Me.Label118.Text = "Keystone:"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(189, 125)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(66, 13)
        Me.Label41.TabIndex = 43
        Me.Label41.Text = "Event Code:"
        '
        'tb_Monster_EventCode
        '
        Me.tb_Monster_EventCode.Location = New System.Drawing.Point(282, 122)
        Me.tb_Monster_EventCode.Name = "tb_Monster_EventCode"
        Me.tb_Monster_EventCode.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_EventCode.TabIndex = 42
        '
        'tb_Monster_ActivityTime
        '
        Me.tb_Monster_ActivityTime.FormattingEnabled = True
        Me.tb_Monster_ActivityTime.Location = New System.Drawing.Point(282, 53)
        Me.tb_Monster_ActivityTime.Name = "tb_Monster_ActivityTime"
        Me.tb_Monster_ActivityTime.Size = New System.Drawing.Size(92, 21)
        Me.tb_Monster_ActivityTime.TabIndex = 41
        '
        'tb_Monster_ApperingCountMax
        '
        Me.tb_Monster_ApperingCountMax.Location = New System.Drawing.Point(140, 153)
        Me.tb_Monster_ApperingCountMax.Name = "tb_Monster_ApperingCountMax"
        Me.tb_Monster_ApperingCountMax.Size = New System.Drawing.Size(35, 20)
        Me.tb_Monster_ApperingCountMax.TabIndex = 36
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(6, 332)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(63, 13)
        Me.Label28.TabIndex = 35
        Me.Label28.Text = "Experience:"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(189, 79)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(72, 13)
        Me.Label102.TabIndex = 40
        Me.Label102.Text = "Shadow Size:"
        '
        'tb_Monster_Exp
        '
        Me.tb_Monster_Exp.Location = New System.Drawing.Point(99, 329)
        Me.tb_Monster_Exp.Name = "tb_Monster_Exp"
        Me.tb_Monster_Exp.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_Exp.TabIndex = 34
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(188, 169)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(71, 13)
        Me.Label80.TabIndex = 53
        Me.Label80.Text = "Monster Size:"
        '
        'cb_Monster_Glow
        '
        Me.cb_Monster_Glow.AutoSize = True
        Me.cb_Monster_Glow.Location = New System.Drawing.Point(82, 19)
        Me.cb_Monster_Glow.Name = "cb_Monster_Glow"
        Me.cb_Monster_Glow.Size = New System.Drawing.Size(50, 17)
        Me.cb_Monster_Glow.TabIndex = 54
        Me.cb_Monster_Glow.Text = "Glow"
        Me.cb_Monster_Glow.UseVisualStyleBackColor = True
        '
        'tb_Monster_Size
        '
        Me.tb_Monster_Size.Location = New System.Drawing.Point(282, 166)
        Me.tb_Monster_Size.Name = "tb_Monster_Size"
        Me.tb_Monster_Size.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_Size.TabIndex = 52
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(6, 310)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(72, 13)
        Me.Label27.TabIndex = 33
        Me.Label27.Text = "Sound Effekt:"
        '
        'tb_Monster_SizeLevel
        '
        Me.tb_Monster_SizeLevel.FormattingEnabled = True
        Me.tb_Monster_SizeLevel.Location = New System.Drawing.Point(282, 76)
        Me.tb_Monster_SizeLevel.Name = "tb_Monster_SizeLevel"
        Me.tb_Monster_SizeLevel.Size = New System.Drawing.Size(92, 21)
        Me.tb_Monster_SizeLevel.TabIndex = 39
        '
        'tb_Monster_SoundEffect
        '
        Me.tb_Monster_SoundEffect.Location = New System.Drawing.Point(99, 307)
        Me.tb_Monster_SoundEffect.Name = "tb_Monster_SoundEffect"
        Me.tb_Monster_SoundEffect.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_SoundEffect.TabIndex = 32
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(6, 266)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(87, 13)
        Me.Label16.TabIndex = 19
        Me.Label16.Text = "Movement Type:"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(189, 56)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(66, 13)
        Me.Label34.TabIndex = 38
        Me.Label34.Text = "Activity time:"
        '
        'tb_Monster_MoveType
        '
        Me.tb_Monster_MoveType.Location = New System.Drawing.Point(99, 263)
        Me.tb_Monster_MoveType.Name = "tb_Monster_MoveType"
        Me.tb_Monster_MoveType.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_MoveType.TabIndex = 18
        '
        'lb_Monster_MovementSpeed
        '
        Me.lb_Monster_MovementSpeed.AutoSize = True
        Me.lb_Monster_MovementSpeed.Location = New System.Drawing.Point(6, 244)
        Me.lb_Monster_MovementSpeed.Name = "lb_Monster_MovementSpeed"
        Me.lb_Monster_MovementSpeed.Size = New System.Drawing.Size(92, 13)
        Me.lb_Monster_MovementSpeed.TabIndex = 17
        Me.lb_Monster_MovementSpeed.Text = "Movement speed:"
        '
        'tb_Monster_MovementSpeed
        '
        Me.tb_Monster_MovementSpeed.Location = New System.Drawing.Point(99, 241)
        Me.tb_Monster_MovementSpeed.Name = "tb_Monster_MovementSpeed"
        Me.tb_Monster_MovementSpeed.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_MovementSpeed.TabIndex = 16
        '
        'lb_Monster_HealPoints
        '
        Me.lb_Monster_HealPoints.AutoSize = True
        Me.lb_Monster_HealPoints.Location = New System.Drawing.Point(5, 134)
        Me.lb_Monster_HealPoints.Name = "lb_Monster_HealPoints"
        Me.lb_Monster_HealPoints.Size = New System.Drawing.Size(25, 13)
        Me.lb_Monster_HealPoints.TabIndex = 15
        Me.lb_Monster_HealPoints.Text = "HP:"
        '
        'tb_Monster_HealPoints
        '
        Me.tb_Monster_HealPoints.Location = New System.Drawing.Point(99, 131)
        Me.tb_Monster_HealPoints.Name = "tb_Monster_HealPoints"
        Me.tb_Monster_HealPoints.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_HealPoints.TabIndex = 14
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(188, 102)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(53, 13)
        Me.Label26.TabIndex = 31
        Me.Label26.Text = "Race typ:"
        '
        'lb_Monster_VisionRange
        '
        Me.lb_Monster_VisionRange.AutoSize = True
        Me.lb_Monster_VisionRange.Location = New System.Drawing.Point(6, 222)
        Me.lb_Monster_VisionRange.Name = "lb_Monster_VisionRange"
        Me.lb_Monster_VisionRange.Size = New System.Drawing.Size(63, 13)
        Me.lb_Monster_VisionRange.TabIndex = 13
        Me.lb_Monster_VisionRange.Text = "View range:"
        '
        'tb_Monster_VisionRange
        '
        Me.tb_Monster_VisionRange.Location = New System.Drawing.Point(99, 219)
        Me.tb_Monster_VisionRange.Name = "tb_Monster_VisionRange"
        Me.tb_Monster_VisionRange.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_VisionRange.TabIndex = 12
        '
        'tb_Monster_Type
        '
        Me.tb_Monster_Type.FormattingEnabled = True
        Me.tb_Monster_Type.Location = New System.Drawing.Point(282, 99)
        Me.tb_Monster_Type.Name = "tb_Monster_Type"
        Me.tb_Monster_Type.Size = New System.Drawing.Size(92, 21)
        Me.tb_Monster_Type.TabIndex = 30
        '
        'lb_Monster_Character
        '
        Me.lb_Monster_Character.AutoSize = True
        Me.lb_Monster_Character.Location = New System.Drawing.Point(6, 200)
        Me.lb_Monster_Character.Name = "lb_Monster_Character"
        Me.lb_Monster_Character.Size = New System.Drawing.Size(56, 13)
        Me.lb_Monster_Character.TabIndex = 11
        Me.lb_Monster_Character.Text = "Character:"
        '
        'tb_Monster_Character
        '
        Me.tb_Monster_Character.Location = New System.Drawing.Point(99, 197)
        Me.tb_Monster_Character.Name = "tb_Monster_Character"
        Me.tb_Monster_Character.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_Character.TabIndex = 10
        '
        'lb_Monster_Intelligence
        '
        Me.lb_Monster_Intelligence.AutoSize = True
        Me.lb_Monster_Intelligence.Location = New System.Drawing.Point(6, 178)
        Me.lb_Monster_Intelligence.Name = "lb_Monster_Intelligence"
        Me.lb_Monster_Intelligence.Size = New System.Drawing.Size(64, 13)
        Me.lb_Monster_Intelligence.TabIndex = 9
        Me.lb_Monster_Intelligence.Text = "Intelligence:"
        '
        'tb_Monster_Intelligence
        '
        Me.tb_Monster_Intelligence.Location = New System.Drawing.Point(99, 175)
        Me.tb_Monster_Intelligence.Name = "tb_Monster_Intelligence"
        Me.tb_Monster_Intelligence.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_Intelligence.TabIndex = 8
        '
        'lb_Monster_ApperingCount
        '
        Me.lb_Monster_ApperingCount.AutoSize = True
        Me.lb_Monster_ApperingCount.Location = New System.Drawing.Point(6, 156)
        Me.lb_Monster_ApperingCount.Name = "lb_Monster_ApperingCount"
        Me.lb_Monster_ApperingCount.Size = New System.Drawing.Size(52, 13)
        Me.lb_Monster_ApperingCount.TabIndex = 7
        Me.lb_Monster_ApperingCount.Text = "Appering:"
        '
        'tb_Monster_ApperingCountMin
        '
        Me.tb_Monster_ApperingCountMin.Location = New System.Drawing.Point(99, 153)
        Me.tb_Monster_ApperingCountMin.Name = "tb_Monster_ApperingCountMin"
        Me.tb_Monster_ApperingCountMin.Size = New System.Drawing.Size(35, 20)
        Me.tb_Monster_ApperingCountMin.TabIndex = 6
        '
        'lb_Monster_SpecialCode
        '
        Me.lb_Monster_SpecialCode.AutoSize = True
        Me.lb_Monster_SpecialCode.Location = New System.Drawing.Point(6, 112)
        Me.lb_Monster_SpecialCode.Name = "lb_Monster_SpecialCode"
        Me.lb_Monster_SpecialCode.Size = New System.Drawing.Size(73, 13)
        Me.lb_Monster_SpecialCode.TabIndex = 5
        Me.lb_Monster_SpecialCode.Text = "Special Code:"
        '
        'tb_Monster_SpecialCode
        '
        Me.tb_Monster_SpecialCode.Location = New System.Drawing.Point(99, 109)
        Me.tb_Monster_SpecialCode.Name = "tb_Monster_SpecialCode"
        Me.tb_Monster_SpecialCode.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_SpecialCode.TabIndex = 4
        '
        'lb_Monster_Level
        '
        Me.lb_Monster_Level.AutoSize = True
        Me.lb_Monster_Level.Location = New System.Drawing.Point(6, 90)
        Me.lb_Monster_Level.Name = "lb_Monster_Level"
        Me.lb_Monster_Level.Size = New System.Drawing.Size(36, 13)
        Me.lb_Monster_Level.TabIndex = 3
        Me.lb_Monster_Level.Text = "Level:"
        '
        'tb_Monster_Level
        '
        Me.tb_Monster_Level.Location = New System.Drawing.Point(99, 87)
        Me.tb_Monster_Level.Name = "tb_Monster_Level"
        Me.tb_Monster_Level.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_Level.TabIndex = 2
        '
        'gb_Monster_Defence
        '
        Me.gb_Monster_Defence.Controls.Add(Me.Label25)
        Me.gb_Monster_Defence.Controls.Add(Me.tb_Monster_ResistenceMagic)
        Me.gb_Monster_Defence.Controls.Add(Me.Label24)
        Me.gb_Monster_Defence.Controls.Add(Me.tb_Monster_ResistencePoison)
        Me.gb_Monster_Defence.Controls.Add(Me.Label23)
        Me.gb_Monster_Defence.Controls.Add(Me.tb_Monster_ResistenceFire)
        Me.gb_Monster_Defence.Controls.Add(Me.Label22)
        Me.gb_Monster_Defence.Controls.Add(Me.tb_Monster_ResistenceIce)
        Me.gb_Monster_Defence.Controls.Add(Me.Label21)
        Me.gb_Monster_Defence.Controls.Add(Me.tb_Monster_ResistenceLighting)
        Me.gb_Monster_Defence.Controls.Add(Me.Label20)
        Me.gb_Monster_Defence.Controls.Add(Me.tb_Monster_ResistenceOrganism)
        Me.gb_Monster_Defence.Controls.Add(Me.Label19)
        Me.gb_Monster_Defence.Controls.Add(Me.tb_Monster_Block)
        Me.gb_Monster_Defence.Controls.Add(Me.Label18)
        Me.gb_Monster_Defence.Controls.Add(Me.tb_Monster_Defence)
        Me.gb_Monster_Defence.Controls.Add(Me.Label17)
        Me.gb_Monster_Defence.Controls.Add(Me.tb_Monster_Absorb)
        Me.gb_Monster_Defence.Location = New System.Drawing.Point(604, 9)
        Me.gb_Monster_Defence.Name = "gb_Monster_Defence"
        Me.gb_Monster_Defence.Size = New System.Drawing.Size(200, 257)
        Me.gb_Monster_Defence.TabIndex = 72
        Me.gb_Monster_Defence.TabStop = False
        Me.gb_Monster_Defence.Text = "Monster Defensive"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(6, 230)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(66, 13)
        Me.Label25.TabIndex = 37
        Me.Label25.Text = "Resi. Magic:"
        '
        'tb_Monster_ResistenceMagic
        '
        Me.tb_Monster_ResistenceMagic.Location = New System.Drawing.Point(93, 227)
        Me.tb_Monster_ResistenceMagic.Name = "tb_Monster_ResistenceMagic"
        Me.tb_Monster_ResistenceMagic.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_ResistenceMagic.TabIndex = 36
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(6, 204)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(69, 13)
        Me.Label24.TabIndex = 35
        Me.Label24.Text = "Resi. Poison:"
        '
        'tb_Monster_ResistencePoison
        '
        Me.tb_Monster_ResistencePoison.Location = New System.Drawing.Point(93, 201)
        Me.tb_Monster_ResistencePoison.Name = "tb_Monster_ResistencePoison"
        Me.tb_Monster_ResistencePoison.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_ResistencePoison.TabIndex = 34
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(6, 178)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(54, 13)
        Me.Label23.TabIndex = 33
        Me.Label23.Text = "Resi. Fire:"
        '
        'tb_Monster_ResistenceFire
        '
        Me.tb_Monster_ResistenceFire.Location = New System.Drawing.Point(93, 175)
        Me.tb_Monster_ResistenceFire.Name = "tb_Monster_ResistenceFire"
        Me.tb_Monster_ResistenceFire.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_ResistenceFire.TabIndex = 32
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(6, 152)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(52, 13)
        Me.Label22.TabIndex = 31
        Me.Label22.Text = "Resi. Ice:"
        '
        'tb_Monster_ResistenceIce
        '
        Me.tb_Monster_ResistenceIce.Location = New System.Drawing.Point(93, 149)
        Me.tb_Monster_ResistenceIce.Name = "tb_Monster_ResistenceIce"
        Me.tb_Monster_ResistenceIce.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_ResistenceIce.TabIndex = 30
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(6, 126)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(74, 13)
        Me.Label21.TabIndex = 29
        Me.Label21.Text = "Resi. Lighting:"
        '
        'tb_Monster_ResistenceLighting
        '
        Me.tb_Monster_ResistenceLighting.Location = New System.Drawing.Point(93, 123)
        Me.tb_Monster_ResistenceLighting.Name = "tb_Monster_ResistenceLighting"
        Me.tb_Monster_ResistenceLighting.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_ResistenceLighting.TabIndex = 28
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(6, 100)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(81, 13)
        Me.Label20.TabIndex = 27
        Me.Label20.Text = "Resi. Organism:"
        '
        'tb_Monster_ResistenceOrganism
        '
        Me.tb_Monster_ResistenceOrganism.Location = New System.Drawing.Point(93, 97)
        Me.tb_Monster_ResistenceOrganism.Name = "tb_Monster_ResistenceOrganism"
        Me.tb_Monster_ResistenceOrganism.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_ResistenceOrganism.TabIndex = 26
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(6, 74)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(37, 13)
        Me.Label19.TabIndex = 25
        Me.Label19.Text = "Block:"
        '
        'tb_Monster_Block
        '
        Me.tb_Monster_Block.Location = New System.Drawing.Point(93, 71)
        Me.tb_Monster_Block.Name = "tb_Monster_Block"
        Me.tb_Monster_Block.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_Block.TabIndex = 24
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(6, 22)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(51, 13)
        Me.Label18.TabIndex = 23
        Me.Label18.Text = "Defence:"
        '
        'tb_Monster_Defence
        '
        Me.tb_Monster_Defence.Location = New System.Drawing.Point(93, 19)
        Me.tb_Monster_Defence.Name = "tb_Monster_Defence"
        Me.tb_Monster_Defence.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_Defence.TabIndex = 22
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 48)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(43, 13)
        Me.Label17.TabIndex = 21
        Me.Label17.Text = "Absorb:"
        '
        'tb_Monster_Absorb
        '
        Me.tb_Monster_Absorb.Location = New System.Drawing.Point(93, 45)
        Me.tb_Monster_Absorb.Name = "tb_Monster_Absorb"
        Me.tb_Monster_Absorb.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_Absorb.TabIndex = 20
        '
        'MS_frm_Monster
        '
        Me.MS_frm_Monster.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.TextoptionToolStripMenuItem})
        Me.MS_frm_Monster.Location = New System.Drawing.Point(0, 0)
        Me.MS_frm_Monster.Name = "MS_frm_Monster"
        Me.MS_frm_Monster.Size = New System.Drawing.Size(840, 24)
        Me.MS_frm_Monster.TabIndex = 81
        Me.MS_frm_Monster.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.CloseToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.SaveToolStripMenuItem.Text = "Save"
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.SaveAsToolStripMenuItem.Text = "Save as"
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.CloseToolStripMenuItem.Text = "Close"
        '
        'TextoptionToolStripMenuItem
        '
        Me.TextoptionToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SwitchToToolStripMenuItem})
        Me.TextoptionToolStripMenuItem.Name = "TextoptionToolStripMenuItem"
        Me.TextoptionToolStripMenuItem.Size = New System.Drawing.Size(76, 20)
        Me.TextoptionToolStripMenuItem.Text = "Textoption"
        Me.TextoptionToolStripMenuItem.Visible = False
        '
        'SwitchToToolStripMenuItem
        '
        Me.SwitchToToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ANSIOEMKoreanUnifiedHangulCodeToolStripMenuItem, Me.ANSILatin1WesternEuropeanWindowsToolStripMenuItem})
        Me.SwitchToToolStripMenuItem.Name = "SwitchToToolStripMenuItem"
        Me.SwitchToToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.SwitchToToolStripMenuItem.Text = "Codepage"
        '
        'ANSIOEMKoreanUnifiedHangulCodeToolStripMenuItem
        '
        Me.ANSIOEMKoreanUnifiedHangulCodeToolStripMenuItem.Name = "ANSIOEMKoreanUnifiedHangulCodeToolStripMenuItem"
        Me.ANSIOEMKoreanUnifiedHangulCodeToolStripMenuItem.Size = New System.Drawing.Size(300, 22)
        Me.ANSIOEMKoreanUnifiedHangulCodeToolStripMenuItem.Text = "" & Global.Microsoft.VisualBasic.ChrW(9) & "ANSI/OEM Korean (Unified Hangul Code)"
        '
        'ANSILatin1WesternEuropeanWindowsToolStripMenuItem
        '
        Me.ANSILatin1WesternEuropeanWindowsToolStripMenuItem.Name = "ANSILatin1WesternEuropeanWindowsToolStripMenuItem"
        Me.ANSILatin1WesternEuropeanWindowsToolStripMenuItem.Size = New System.Drawing.Size(300, 22)
        Me.ANSILatin1WesternEuropeanWindowsToolStripMenuItem.Text = "ANSI Latin 1; Western European (Windows)"
        '
        'TC_Monster
        '
        Me.TC_Monster.Controls.Add(Me.tp_MonsterSettings)
        Me.TC_Monster.Controls.Add(Me.tp_Items)
        Me.TC_Monster.Controls.Add(Me.tp_Map)
        Me.TC_Monster.Controls.Add(Me.tp_TextFile)
        Me.TC_Monster.Controls.Add(Me.tp_Log)
        Me.TC_Monster.Location = New System.Drawing.Point(12, 27)
        Me.TC_Monster.MaximumSize = New System.Drawing.Size(825, 476)
        Me.TC_Monster.Name = "TC_Monster"
        Me.TC_Monster.SelectedIndex = 0
        Me.TC_Monster.Size = New System.Drawing.Size(825, 476)
        Me.TC_Monster.TabIndex = 82
        '
        'tp_MonsterSettings
        '
        Me.tp_MonsterSettings.Controls.Add(Me.gb_MonsterFileInfo)
        Me.tp_MonsterSettings.Controls.Add(Me.gb_Monster_Settings)
        Me.tp_MonsterSettings.Controls.Add(Me.gb_Monster_Defence)
        Me.tp_MonsterSettings.Controls.Add(Me.gb_Monster_Attack)
        Me.tp_MonsterSettings.Location = New System.Drawing.Point(4, 22)
        Me.tp_MonsterSettings.Name = "tp_MonsterSettings"
        Me.tp_MonsterSettings.Padding = New System.Windows.Forms.Padding(3)
        Me.tp_MonsterSettings.Size = New System.Drawing.Size(817, 450)
        Me.tp_MonsterSettings.TabIndex = 0
        Me.tp_MonsterSettings.Text = "Settings"
        Me.tp_MonsterSettings.UseVisualStyleBackColor = True
        '
        'gb_MonsterFileInfo
        '
        Me.gb_MonsterFileInfo.Controls.Add(Me.Label35)
        Me.gb_MonsterFileInfo.Controls.Add(Me.tb_Monster_Preliminary_Model)
        Me.gb_MonsterFileInfo.Controls.Add(Me.tb_Monster_ShapeFile)
        Me.gb_MonsterFileInfo.Controls.Add(Me.Label1)
        Me.gb_MonsterFileInfo.Controls.Add(Me.tb_Monster_ZhoonName)
        Me.gb_MonsterFileInfo.Controls.Add(Me.tb_Monster_ZhoonFilePath)
        Me.gb_MonsterFileInfo.Controls.Add(Me.lblMoModelPath)
        Me.gb_MonsterFileInfo.Controls.Add(Me.Label119)
        Me.gb_MonsterFileInfo.Location = New System.Drawing.Point(398, 272)
        Me.gb_MonsterFileInfo.Name = "gb_MonsterFileInfo"
        Me.gb_MonsterFileInfo.Size = New System.Drawing.Size(406, 123)
        Me.gb_MonsterFileInfo.TabIndex = 81
        Me.gb_MonsterFileInfo.TabStop = False
        Me.gb_MonsterFileInfo.Text = "Monster Files"
        '
        'tp_Items
        '
        Me.tp_Items.Controls.Add(Me.gb_Monster_ItemInfo)
        Me.tp_Items.Location = New System.Drawing.Point(4, 22)
        Me.tp_Items.Name = "tp_Items"
        Me.tp_Items.Padding = New System.Windows.Forms.Padding(3)
        Me.tp_Items.Size = New System.Drawing.Size(817, 450)
        Me.tp_Items.TabIndex = 1
        Me.tp_Items.Text = "Drops"
        Me.tp_Items.UseVisualStyleBackColor = True
        '
        'tp_Map
        '
        Me.tp_Map.Location = New System.Drawing.Point(4, 22)
        Me.tp_Map.Name = "tp_Map"
        Me.tp_Map.Size = New System.Drawing.Size(817, 450)
        Me.tp_Map.TabIndex = 2
        Me.tp_Map.Text = "Map"
        Me.tp_Map.UseVisualStyleBackColor = True
        '
        'tp_TextFile
        '
        Me.tp_TextFile.Controls.Add(Me.tb_MonsterFile)
        Me.tp_TextFile.Location = New System.Drawing.Point(4, 22)
        Me.tp_TextFile.Name = "tp_TextFile"
        Me.tp_TextFile.Size = New System.Drawing.Size(817, 450)
        Me.tp_TextFile.TabIndex = 3
        Me.tp_TextFile.Text = "File"
        Me.tp_TextFile.UseVisualStyleBackColor = True
        '
        'tb_MonsterFile
        '
        Me.tb_MonsterFile.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tb_MonsterFile.Location = New System.Drawing.Point(0, 0)
        Me.tb_MonsterFile.Multiline = True
        Me.tb_MonsterFile.Name = "tb_MonsterFile"
        Me.tb_MonsterFile.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.tb_MonsterFile.Size = New System.Drawing.Size(817, 450)
        Me.tb_MonsterFile.TabIndex = 0
        Me.tb_MonsterFile.WordWrap = False
        '
        'tp_Log
        '
        Me.tp_Log.Controls.Add(Me.dgw_Log)
        Me.tp_Log.Location = New System.Drawing.Point(4, 22)
        Me.tp_Log.Name = "tp_Log"
        Me.tp_Log.Size = New System.Drawing.Size(817, 450)
        Me.tp_Log.TabIndex = 4
        Me.tp_Log.Text = "ErrorLog"
        Me.tp_Log.UseVisualStyleBackColor = True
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
        Me.dgw_Log.Size = New System.Drawing.Size(817, 450)
        Me.dgw_Log.TabIndex = 1
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lbl_Status})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 505)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(840, 22)
        Me.StatusStrip1.TabIndex = 83
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lbl_Status
        '
        Me.lbl_Status.Name = "lbl_Status"
        Me.lbl_Status.Size = New System.Drawing.Size(0, 17)
        '
        'frm_Monster
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(840, 527)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.TC_Monster)
        Me.Controls.Add(Me.MS_frm_Monster)
        Me.MainMenuStrip = Me.MS_frm_Monster
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(856, 565)
        Me.Name = "frm_Monster"
        Me.Text = "Monster"
        Me.gb_Monster_ItemInfo.ResumeLayout(False)
        Me.gb_Monster_ItemInfo.PerformLayout()
        CType(Me.dgv_DropList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb_Monster_Attack.ResumeLayout(False)
        Me.gb_Monster_Attack.PerformLayout()
        Me.gb_Monster_Settings.ResumeLayout(False)
        Me.gb_Monster_Settings.PerformLayout()
        Me.gb_Monster_Defence.ResumeLayout(False)
        Me.gb_Monster_Defence.PerformLayout()
        Me.MS_frm_Monster.ResumeLayout(False)
        Me.MS_frm_Monster.PerformLayout()
        Me.TC_Monster.ResumeLayout(False)
        Me.tp_MonsterSettings.ResumeLayout(False)
        Me.gb_MonsterFileInfo.ResumeLayout(False)
        Me.gb_MonsterFileInfo.PerformLayout()
        Me.tp_Items.ResumeLayout(False)
        Me.tp_TextFile.ResumeLayout(False)
        Me.tp_TextFile.PerformLayout()
        Me.tp_Log.ResumeLayout(False)
        CType(Me.dgw_Log, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
