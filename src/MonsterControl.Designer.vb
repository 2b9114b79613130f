Partial Class MonsterControl
    Inherits System.Windows.Forms.UserControl

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TC_Monster = New System.Windows.Forms.TabControl
        Me.tp_General = New System.Windows.Forms.TabPage
        Me.gb_MonsterFileInfo = New System.Windows.Forms.GroupBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.tb_Monster_szModelName = New System.Windows.Forms.TextBox
        Me.tb_Monster_szModelName2 = New System.Windows.Forms.TextBox
        Me.tb_Monster_szNextFile = New System.Windows.Forms.TextBox
        Me.lblMoModelPath = New System.Windows.Forms.Label
        Me.Label119 = New System.Windows.Forms.Label
        Me.tb_Monster_ArrowPosiValue2 = New System.Windows.Forms.TextBox
        Me.Label118 = New System.Windows.Forms.Label
        Me.tb_Monster_ArrowPosiValue1 = New System.Windows.Forms.TextBox
        Me.gb_Monster_Settings = New System.Windows.Forms.GroupBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.cb_Monster_State = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cb_Monster_Nature = New System.Windows.Forms.ComboBox
        Me.tb_Monster_ZhoonName = New System.Windows.Forms.TextBox
        Me.tb_Monster_lpDialogMessage = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.tb_Monster_IsUndead = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.tb_Monster_Name = New System.Windows.Forms.TextBox
        Me.Label117 = New System.Windows.Forms.Label
        Me.tb_Monster_PotionPercent = New System.Windows.Forms.TextBox
        Me.Label103 = New System.Windows.Forms.Label
        Me.tb_Monster_wPlayClass2 = New System.Windows.Forms.TextBox
        Me.Label95 = New System.Windows.Forms.Label
        Me.tb_Monster_PotionCount = New System.Windows.Forms.TextBox
        Me.lb_Monster_MapName = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.tb_Monster_Move_Speed = New System.Windows.Forms.TextBox
        Me.tb_Monster_szName = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.tb_Monster_EventInfo = New System.Windows.Forms.TextBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.tb_Monster_EventCode = New System.Windows.Forms.TextBox
        Me.cb_Monster_ActiveHour = New System.Windows.Forms.ComboBox
        Me.tb_Monster_GenerateGroupMax = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label102 = New System.Windows.Forms.Label
        Me.tb_Monster_Exp = New System.Windows.Forms.TextBox
        Me.Label80 = New System.Windows.Forms.Label
        Me.cb_Monster_wPlayClass = New System.Windows.Forms.CheckBox
        Me.tb_Monster_Size = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.cb_Monster_SizeLevel = New System.Windows.Forms.ComboBox
        Me.tb_Monster_SoundEffect = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.tb_Monster_MoveRange = New System.Windows.Forms.TextBox
        Me.lb_Monster_HealPoints = New System.Windows.Forms.Label
        Me.tb_Monster_Life = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.lb_Monster_Real_Sight = New System.Windows.Forms.Label
        Me.tb_Monster_Real_Sight = New System.Windows.Forms.TextBox
        Me.cb_Monster_Type = New System.Windows.Forms.ComboBox
        Me.lb_Monster_Intelligence = New System.Windows.Forms.Label
        Me.tb_Monster_IQ = New System.Windows.Forms.TextBox
        Me.lb_Monster_ApperingCount = New System.Windows.Forms.Label
        Me.tb_Monster_GenerateGroupMin = New System.Windows.Forms.TextBox
        Me.lb_Monster_SpecialCode = New System.Windows.Forms.Label
        Me.tb_Monster_ClassCode = New System.Windows.Forms.TextBox
        Me.lb_Monster_Level = New System.Windows.Forms.Label
        Me.tb_Monster_Level = New System.Windows.Forms.TextBox
        Me.tp_More = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.tb_Monster_SkillRange = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.tb_Monster_SkillDamageMin = New System.Windows.Forms.TextBox
        Me.tb_Monster_SkillDamageMax = New System.Windows.Forms.TextBox
        Me.tb_Monster_SkillRating = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.tb_Monster_SkillCurse = New System.Windows.Forms.TextBox
        Me.tb_Monster_SkillDistance = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.tb_Monster_Resistance_sITEMINFO_WIND = New System.Windows.Forms.TextBox
        Me.tb_Monster_Resistance_sITEMINFO_BIONIC = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.tb_Monster_Resistance_sITEMINFO_EARTH = New System.Windows.Forms.TextBox
        Me.tb_Monster_Resistance_sITEMINFO_WATER = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.tb_Monster_Resistance_sITEMINFO_FIRE = New System.Windows.Forms.TextBox
        Me.tb_Monster_Resistance_sITEMINFO_POISON = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.tb_Monster_Resistance_sITEMINFO_ICE = New System.Windows.Forms.TextBox
        Me.tb_Monster_Resistance_sITEMINFO_LIGHTING = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.gb_Monster_Defence = New System.Windows.Forms.GroupBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.tb_Monster_Chance_Block = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.tb_Monster_Defence = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.tb_Monster_Absorb = New System.Windows.Forms.TextBox
        Me.gb_Monster_Attack = New System.Windows.Forms.GroupBox
        Me.tb_Monster_Attack_SpeedMax = New System.Windows.Forms.TextBox
        Me.tb_Monster_DamageStunPers = New System.Windows.Forms.TextBox
        Me.Label120 = New System.Windows.Forms.Label
        Me.tb_Monster_Shooting_Range = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.tb_Monster_Attack_DamageMax = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.tb_Monster_SpAttackPercetage = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.tb_Monster_Attack_SpeedMin = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.tb_Monster_Attack_Rating = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.tb_Monster_AttackCritical = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.tb_Monster_Attack_DamageMin = New System.Windows.Forms.TextBox
        Me.tp_Items = New System.Windows.Forms.TabPage
        Me.gb_Monster_ItemInfo = New System.Windows.Forms.GroupBox
        Me.tb_Monster_FallItems_PlusItem = New System.Windows.Forms.TextBox
        Me.tb_Monster_FallItems_PlusRate = New System.Windows.Forms.TextBox
        Me.lbl_Monster_FallItems_Plus = New System.Windows.Forms.Label
        Me.cb_Monster_AllSeeItem = New System.Windows.Forms.CheckBox
        Me.cb_ShowImages = New System.Windows.Forms.CheckBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.tb_Monster_FallItemMax = New System.Windows.Forms.TextBox
        Me.tb_Monster_dwEvnetItem = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.dgv_DropList = New System.Windows.Forms.DataGridView
        Me.tp_Map = New System.Windows.Forms.TabPage
        Me.dgv_SpawnInMap = New System.Windows.Forms.DataGridView
        Me.tp_TextFile = New System.Windows.Forms.TabPage
        Me.PriTaTorTextBox1 = New PriTaTorTextBox
        Me.tp_Log = New System.Windows.Forms.TabPage
        Me.dgw_Log = New System.Windows.Forms.DataGridView
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReleadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TC_Monster.SuspendLayout()
        Me.tp_General.SuspendLayout()
        Me.gb_MonsterFileInfo.SuspendLayout()
        Me.gb_Monster_Settings.SuspendLayout()
        Me.tp_More.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.gb_Monster_Defence.SuspendLayout()
        Me.gb_Monster_Attack.SuspendLayout()
        Me.tp_Items.SuspendLayout()
        Me.gb_Monster_ItemInfo.SuspendLayout()
        CType(Me.dgv_DropList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tp_Map.SuspendLayout()
        CType(Me.dgv_SpawnInMap, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tp_TextFile.SuspendLayout()
        Me.tp_Log.SuspendLayout()
        CType(Me.dgw_Log, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TC_Monster
        '
        Me.TC_Monster.Controls.Add(Me.tp_General)
        Me.TC_Monster.Controls.Add(Me.tp_More)
        Me.TC_Monster.Controls.Add(Me.tp_Items)
        Me.TC_Monster.Controls.Add(Me.tp_Map)
        Me.TC_Monster.Controls.Add(Me.tp_TextFile)
        Me.TC_Monster.Controls.Add(Me.tp_Log)
        Me.TC_Monster.Location = New System.Drawing.Point(3, 30)
        Me.TC_Monster.MaximumSize = New System.Drawing.Size(625, 586)
        Me.TC_Monster.MinimumSize = New System.Drawing.Size(625, 586)
        Me.TC_Monster.Name = "TC_Monster"
        Me.TC_Monster.SelectedIndex = 0
        Me.TC_Monster.Size = New System.Drawing.Size(625, 586)
        Me.TC_Monster.TabIndex = 83
        '
        'tp_General
        '
        Me.tp_General.Controls.Add(Me.gb_MonsterFileInfo)
        Me.tp_General.Controls.Add(Me.gb_Monster_Settings)
        Me.tp_General.Location = New System.Drawing.Point(4, 22)
        Me.tp_General.Name = "tp_General"
        Me.tp_General.Padding = New System.Windows.Forms.Padding(3)
        Me.tp_General.Size = New System.Drawing.Size(617, 560)
        Me.tp_General.TabIndex = 0
        Me.tp_General.Text = "General"
        Me.tp_General.UseVisualStyleBackColor = True
        '
        'gb_MonsterFileInfo
        '
        Me.gb_MonsterFileInfo.Controls.Add(Me.Label35)
        Me.gb_MonsterFileInfo.Controls.Add(Me.tb_Monster_szModelName)
        Me.gb_MonsterFileInfo.Controls.Add(Me.tb_Monster_szModelName2)
        Me.gb_MonsterFileInfo.Controls.Add(Me.tb_Monster_szNextFile)
        Me.gb_MonsterFileInfo.Controls.Add(Me.lblMoModelPath)
        Me.gb_MonsterFileInfo.Controls.Add(Me.Label119)
        Me.gb_MonsterFileInfo.Controls.Add(Me.tb_Monster_ArrowPosiValue2)
        Me.gb_MonsterFileInfo.Controls.Add(Me.Label118)
        Me.gb_MonsterFileInfo.Controls.Add(Me.tb_Monster_ArrowPosiValue1)
        Me.gb_MonsterFileInfo.Location = New System.Drawing.Point(6, 403)
        Me.gb_MonsterFileInfo.Name = "gb_MonsterFileInfo"
        Me.gb_MonsterFileInfo.Size = New System.Drawing.Size(605, 151)
        Me.gb_MonsterFileInfo.TabIndex = 81
        Me.gb_MonsterFileInfo.TabStop = False
        Me.gb_MonsterFileInfo.Text = "Monster Files"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(51, 68)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(57, 13)
        Me.Label35.TabIndex = 78
        Me.Label35.Text = "Zhoon file:"
        '
        'tb_Monster_szModelName
        '
        Me.tb_Monster_szModelName.Location = New System.Drawing.Point(114, 91)
        Me.tb_Monster_szModelName.Name = "tb_Monster_szModelName"
        Me.tb_Monster_szModelName.Size = New System.Drawing.Size(485, 20)
        Me.tb_Monster_szModelName.TabIndex = 76
        '
        'tb_Monster_szModelName2
        '
        Me.tb_Monster_szModelName2.Location = New System.Drawing.Point(114, 117)
        Me.tb_Monster_szModelName2.Name = "tb_Monster_szModelName2"
        Me.tb_Monster_szModelName2.Size = New System.Drawing.Size(485, 20)
        Me.tb_Monster_szModelName2.TabIndex = 80
        '
        'tb_Monster_szNextFile
        '
        Me.tb_Monster_szNextFile.Location = New System.Drawing.Point(114, 65)
        Me.tb_Monster_szNextFile.Name = "tb_Monster_szNextFile"
        Me.tb_Monster_szNextFile.Size = New System.Drawing.Size(485, 20)
        Me.tb_Monster_szNextFile.TabIndex = 77
        '
        'lblMoModelPath
        '
        Me.lblMoModelPath.AutoSize = True
        Me.lblMoModelPath.Location = New System.Drawing.Point(53, 94)
        Me.lblMoModelPath.Name = "lblMoModelPath"
        Me.lblMoModelPath.Size = New System.Drawing.Size(58, 13)
        Me.lblMoModelPath.TabIndex = 75
        Me.lblMoModelPath.Text = "Model File:"
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(44, 120)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(64, 13)
        Me.Label119.TabIndex = 79
        Me.Label119.Text = "Model File2:"
        '
        'tb_Monster_ArrowPosiValue2
        '
        Me.tb_Monster_ArrowPosiValue2.Location = New System.Drawing.Point(154, 39)
        Me.tb_Monster_ArrowPosiValue2.Name = "tb_Monster_ArrowPosiValue2"
        Me.tb_Monster_ArrowPosiValue2.Size = New System.Drawing.Size(35, 20)
        Me.tb_Monster_ArrowPosiValue2.TabIndex = 68
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Location = New System.Drawing.Point(6, 42)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(107, 13)
        Me.Label118.TabIndex = 66
        Me.Label118.Text = "ArrowPosi(Keystone):"
        '
        'tb_Monster_ArrowPosiValue1
        '
        Me.tb_Monster_ArrowPosiValue1.Location = New System.Drawing.Point(114, 39)
        Me.tb_Monster_ArrowPosiValue1.Name = "tb_Monster_ArrowPosiValue1"
        Me.tb_Monster_ArrowPosiValue1.Size = New System.Drawing.Size(35, 20)
        Me.tb_Monster_ArrowPosiValue1.TabIndex = 67
        '
        'gb_Monster_Settings
        '
        Me.gb_Monster_Settings.Controls.Add(Me.Label29)
        Me.gb_Monster_Settings.Controls.Add(Me.cb_Monster_State)
        Me.gb_Monster_Settings.Controls.Add(Me.Label5)
        Me.gb_Monster_Settings.Controls.Add(Me.Label1)
        Me.gb_Monster_Settings.Controls.Add(Me.cb_Monster_Nature)
        Me.gb_Monster_Settings.Controls.Add(Me.tb_Monster_ZhoonName)
        Me.gb_Monster_Settings.Controls.Add(Me.tb_Monster_lpDialogMessage)
        Me.gb_Monster_Settings.Controls.Add(Me.Label4)
        Me.gb_Monster_Settings.Controls.Add(Me.Label3)
        Me.gb_Monster_Settings.Controls.Add(Me.tb_Monster_IsUndead)
        Me.gb_Monster_Settings.Controls.Add(Me.Label2)
        Me.gb_Monster_Settings.Controls.Add(Me.tb_Monster_Name)
        Me.gb_Monster_Settings.Controls.Add(Me.Label117)
        Me.gb_Monster_Settings.Controls.Add(Me.tb_Monster_PotionPercent)
        Me.gb_Monster_Settings.Controls.Add(Me.Label103)
        Me.gb_Monster_Settings.Controls.Add(Me.tb_Monster_wPlayClass2)
        Me.gb_Monster_Settings.Controls.Add(Me.Label95)
        Me.gb_Monster_Settings.Controls.Add(Me.tb_Monster_PotionCount)
        Me.gb_Monster_Settings.Controls.Add(Me.lb_Monster_MapName)
        Me.gb_Monster_Settings.Controls.Add(Me.Label43)
        Me.gb_Monster_Settings.Controls.Add(Me.tb_Monster_Move_Speed)
        Me.gb_Monster_Settings.Controls.Add(Me.tb_Monster_szName)
        Me.gb_Monster_Settings.Controls.Add(Me.Label42)
        Me.gb_Monster_Settings.Controls.Add(Me.tb_Monster_EventInfo)
        Me.gb_Monster_Settings.Controls.Add(Me.Label41)
        Me.gb_Monster_Settings.Controls.Add(Me.tb_Monster_EventCode)
        Me.gb_Monster_Settings.Controls.Add(Me.cb_Monster_ActiveHour)
        Me.gb_Monster_Settings.Controls.Add(Me.tb_Monster_GenerateGroupMax)
        Me.gb_Monster_Settings.Controls.Add(Me.Label28)
        Me.gb_Monster_Settings.Controls.Add(Me.Label102)
        Me.gb_Monster_Settings.Controls.Add(Me.tb_Monster_Exp)
        Me.gb_Monster_Settings.Controls.Add(Me.Label80)
        Me.gb_Monster_Settings.Controls.Add(Me.cb_Monster_wPlayClass)
        Me.gb_Monster_Settings.Controls.Add(Me.tb_Monster_Size)
        Me.gb_Monster_Settings.Controls.Add(Me.Label27)
        Me.gb_Monster_Settings.Controls.Add(Me.cb_Monster_SizeLevel)
        Me.gb_Monster_Settings.Controls.Add(Me.tb_Monster_SoundEffect)
        Me.gb_Monster_Settings.Controls.Add(Me.Label16)
        Me.gb_Monster_Settings.Controls.Add(Me.Label34)
        Me.gb_Monster_Settings.Controls.Add(Me.tb_Monster_MoveRange)
        Me.gb_Monster_Settings.Controls.Add(Me.lb_Monster_HealPoints)
        Me.gb_Monster_Settings.Controls.Add(Me.tb_Monster_Life)
        Me.gb_Monster_Settings.Controls.Add(Me.Label26)
        Me.gb_Monster_Settings.Controls.Add(Me.lb_Monster_Real_Sight)
        Me.gb_Monster_Settings.Controls.Add(Me.tb_Monster_Real_Sight)
        Me.gb_Monster_Settings.Controls.Add(Me.cb_Monster_Type)
        Me.gb_Monster_Settings.Controls.Add(Me.lb_Monster_Intelligence)
        Me.gb_Monster_Settings.Controls.Add(Me.tb_Monster_IQ)
        Me.gb_Monster_Settings.Controls.Add(Me.lb_Monster_ApperingCount)
        Me.gb_Monster_Settings.Controls.Add(Me.tb_Monster_GenerateGroupMin)
        Me.gb_Monster_Settings.Controls.Add(Me.lb_Monster_SpecialCode)
        Me.gb_Monster_Settings.Controls.Add(Me.tb_Monster_ClassCode)
        Me.gb_Monster_Settings.Controls.Add(Me.lb_Monster_Level)
        Me.gb_Monster_Settings.Controls.Add(Me.tb_Monster_Level)
        Me.gb_Monster_Settings.Location = New System.Drawing.Point(6, 6)
        Me.gb_Monster_Settings.Name = "gb_Monster_Settings"
        Me.gb_Monster_Settings.Size = New System.Drawing.Size(605, 391)
        Me.gb_Monster_Settings.TabIndex = 70
        Me.gb_Monster_Settings.TabStop = False
        Me.gb_Monster_Settings.Text = "Monster Settings"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(401, 160)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(35, 13)
        Me.Label29.TabIndex = 93
        Me.Label29.Text = "State:"
        '
        'cb_Monster_State
        '
        Me.cb_Monster_State.FormattingEnabled = True
        Me.cb_Monster_State.Location = New System.Drawing.Point(495, 157)
        Me.cb_Monster_State.Name = "cb_Monster_State"
        Me.cb_Monster_State.Size = New System.Drawing.Size(92, 21)
        Me.cb_Monster_State.TabIndex = 92
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(401, 133)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(42, 13)
        Me.Label5.TabIndex = 91
        Me.Label5.Text = "Nature:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 45)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 13)
        Me.Label1.TabIndex = 69
        Me.Label1.Text = "Zhoon Name:"
        '
        'cb_Monster_Nature
        '
        Me.cb_Monster_Nature.FormattingEnabled = True
        Me.cb_Monster_Nature.Location = New System.Drawing.Point(495, 130)
        Me.cb_Monster_Nature.Name = "cb_Monster_Nature"
        Me.cb_Monster_Nature.Size = New System.Drawing.Size(92, 21)
        Me.cb_Monster_Nature.TabIndex = 90
        '
        'tb_Monster_ZhoonName
        '
        Me.tb_Monster_ZhoonName.Location = New System.Drawing.Point(99, 45)
        Me.tb_Monster_ZhoonName.Name = "tb_Monster_ZhoonName"
        Me.tb_Monster_ZhoonName.Size = New System.Drawing.Size(107, 20)
        Me.tb_Monster_ZhoonName.TabIndex = 68
        '
        'tb_Monster_lpDialogMessage
        '
        Me.tb_Monster_lpDialogMessage.Location = New System.Drawing.Point(99, 358)
        Me.tb_Monster_lpDialogMessage.Name = "tb_Monster_lpDialogMessage"
        Me.tb_Monster_lpDialogMessage.Size = New System.Drawing.Size(500, 20)
        Me.tb_Monster_lpDialogMessage.TabIndex = 89
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(5, 361)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(86, 13)
        Me.Label4.TabIndex = 88
        Me.Label4.Text = "Dialog Message:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(404, 189)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 13)
        Me.Label3.TabIndex = 87
        Me.Label3.Text = "Is Undead:"
        '
        'tb_Monster_IsUndead
        '
        Me.tb_Monster_IsUndead.Location = New System.Drawing.Point(495, 184)
        Me.tb_Monster_IsUndead.Name = "tb_Monster_IsUndead"
        Me.tb_Monster_IsUndead.Size = New System.Drawing.Size(92, 20)
        Me.tb_Monster_IsUndead.TabIndex = 86
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(5, 74)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 13)
        Me.Label2.TabIndex = 85
        Me.Label2.Text = "Name:"
        '
        'tb_Monster_Name
        '
        Me.tb_Monster_Name.Location = New System.Drawing.Point(99, 71)
        Me.tb_Monster_Name.Name = "tb_Monster_Name"
        Me.tb_Monster_Name.Size = New System.Drawing.Size(107, 20)
        Me.tb_Monster_Name.TabIndex = 84
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Location = New System.Drawing.Point(402, 317)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(80, 13)
        Me.Label117.TabIndex = 81
        Me.Label117.Text = "Potion Percent:"
        '
        'tb_Monster_PotionPercent
        '
        Me.tb_Monster_PotionPercent.Location = New System.Drawing.Point(495, 314)
        Me.tb_Monster_PotionPercent.Name = "tb_Monster_PotionPercent"
        Me.tb_Monster_PotionPercent.Size = New System.Drawing.Size(92, 20)
        Me.tb_Monster_PotionPercent.TabIndex = 80
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(390, 25)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(96, 13)
        Me.Label103.TabIndex = 79
        Me.Label103.Text = "Play Class2(Rank):"
        '
        'tb_Monster_wPlayClass2
        '
        Me.tb_Monster_wPlayClass2.Location = New System.Drawing.Point(495, 22)
        Me.tb_Monster_wPlayClass2.Name = "tb_Monster_wPlayClass2"
        Me.tb_Monster_wPlayClass2.Size = New System.Drawing.Size(92, 20)
        Me.tb_Monster_wPlayClass2.TabIndex = 78
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(402, 291)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(71, 13)
        Me.Label95.TabIndex = 75
        Me.Label95.Text = "Potion Count:"
        '
        'tb_Monster_PotionCount
        '
        Me.tb_Monster_PotionCount.Location = New System.Drawing.Point(495, 288)
        Me.tb_Monster_PotionCount.Name = "tb_Monster_PotionCount"
        Me.tb_Monster_PotionCount.Size = New System.Drawing.Size(92, 20)
        Me.tb_Monster_PotionCount.TabIndex = 74
        '
        'lb_Monster_MapName
        '
        Me.lb_Monster_MapName.AutoSize = True
        Me.lb_Monster_MapName.Location = New System.Drawing.Point(6, 22)
        Me.lb_Monster_MapName.Name = "lb_Monster_MapName"
        Me.lb_Monster_MapName.Size = New System.Drawing.Size(62, 13)
        Me.lb_Monster_MapName.TabIndex = 13
        Me.lb_Monster_MapName.Text = "Map Name:"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(402, 265)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(69, 13)
        Me.Label43.TabIndex = 73
        Me.Label43.Text = "Move speed:"
        '
        'tb_Monster_Move_Speed
        '
        Me.tb_Monster_Move_Speed.Location = New System.Drawing.Point(495, 262)
        Me.tb_Monster_Move_Speed.Name = "tb_Monster_Move_Speed"
        Me.tb_Monster_Move_Speed.Size = New System.Drawing.Size(92, 20)
        Me.tb_Monster_Move_Speed.TabIndex = 72
        '
        'tb_Monster_szName
        '
        Me.tb_Monster_szName.Location = New System.Drawing.Point(99, 19)
        Me.tb_Monster_szName.Name = "tb_Monster_szName"
        Me.tb_Monster_szName.Size = New System.Drawing.Size(107, 20)
        Me.tb_Monster_szName.TabIndex = 12
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(6, 258)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(56, 13)
        Me.Label42.TabIndex = 71
        Me.Label42.Text = "EventInfo:"
        '
        'tb_Monster_EventInfo
        '
        Me.tb_Monster_EventInfo.Location = New System.Drawing.Point(99, 256)
        Me.tb_Monster_EventInfo.Name = "tb_Monster_EventInfo"
        Me.tb_Monster_EventInfo.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_EventInfo.TabIndex = 70
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(6, 232)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(66, 13)
        Me.Label41.TabIndex = 43
        Me.Label41.Text = "Event Code:"
        '
        'tb_Monster_EventCode
        '
        Me.tb_Monster_EventCode.Location = New System.Drawing.Point(99, 230)
        Me.tb_Monster_EventCode.Name = "tb_Monster_EventCode"
        Me.tb_Monster_EventCode.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_EventCode.TabIndex = 42
        '
        'cb_Monster_ActiveHour
        '
        Me.cb_Monster_ActiveHour.FormattingEnabled = True
        Me.cb_Monster_ActiveHour.Location = New System.Drawing.Point(495, 48)
        Me.cb_Monster_ActiveHour.Name = "cb_Monster_ActiveHour"
        Me.cb_Monster_ActiveHour.Size = New System.Drawing.Size(92, 21)
        Me.cb_Monster_ActiveHour.TabIndex = 41
        '
        'tb_Monster_GenerateGroupMax
        '
        Me.tb_Monster_GenerateGroupMax.Location = New System.Drawing.Point(548, 210)
        Me.tb_Monster_GenerateGroupMax.Name = "tb_Monster_GenerateGroupMax"
        Me.tb_Monster_GenerateGroupMax.Size = New System.Drawing.Size(39, 20)
        Me.tb_Monster_GenerateGroupMax.TabIndex = 36
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(6, 311)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(28, 13)
        Me.Label28.TabIndex = 35
        Me.Label28.Text = "Exp:"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(402, 78)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(59, 13)
        Me.Label102.TabIndex = 40
        Me.Label102.Text = "Size Level:"
        '
        'tb_Monster_Exp
        '
        Me.tb_Monster_Exp.Location = New System.Drawing.Point(99, 308)
        Me.tb_Monster_Exp.Name = "tb_Monster_Exp"
        Me.tb_Monster_Exp.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_Exp.TabIndex = 34
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(8, 103)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(30, 13)
        Me.Label80.TabIndex = 53
        Me.Label80.Text = "Size:"
        '
        'cb_Monster_wPlayClass
        '
        Me.cb_Monster_wPlayClass.AutoSize = True
        Me.cb_Monster_wPlayClass.Location = New System.Drawing.Point(276, 24)
        Me.cb_Monster_wPlayClass.Name = "cb_Monster_wPlayClass"
        Me.cb_Monster_wPlayClass.Size = New System.Drawing.Size(108, 17)
        Me.cb_Monster_wPlayClass.TabIndex = 54
        Me.cb_Monster_wPlayClass.Text = "wPlayClass(Boss)"
        Me.cb_Monster_wPlayClass.UseVisualStyleBackColor = True
        '
        'tb_Monster_Size
        '
        Me.tb_Monster_Size.Location = New System.Drawing.Point(99, 100)
        Me.tb_Monster_Size.Name = "tb_Monster_Size"
        Me.tb_Monster_Size.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_Size.TabIndex = 52
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(6, 335)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(72, 13)
        Me.Label27.TabIndex = 33
        Me.Label27.Text = "Sound Effekt:"
        '
        'cb_Monster_SizeLevel
        '
        Me.cb_Monster_SizeLevel.FormattingEnabled = True
        Me.cb_Monster_SizeLevel.Location = New System.Drawing.Point(495, 75)
        Me.cb_Monster_SizeLevel.Name = "cb_Monster_SizeLevel"
        Me.cb_Monster_SizeLevel.Size = New System.Drawing.Size(92, 21)
        Me.cb_Monster_SizeLevel.TabIndex = 39
        '
        'tb_Monster_SoundEffect
        '
        Me.tb_Monster_SoundEffect.Location = New System.Drawing.Point(99, 332)
        Me.tb_Monster_SoundEffect.Name = "tb_Monster_SoundEffect"
        Me.tb_Monster_SoundEffect.Size = New System.Drawing.Size(179, 20)
        Me.tb_Monster_SoundEffect.TabIndex = 32
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(402, 239)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(72, 13)
        Me.Label16.TabIndex = 19
        Me.Label16.Text = "Move Range:"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(402, 51)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(66, 13)
        Me.Label34.TabIndex = 38
        Me.Label34.Text = "Activity time:"
        '
        'tb_Monster_MoveRange
        '
        Me.tb_Monster_MoveRange.Location = New System.Drawing.Point(495, 236)
        Me.tb_Monster_MoveRange.Name = "tb_Monster_MoveRange"
        Me.tb_Monster_MoveRange.Size = New System.Drawing.Size(92, 20)
        Me.tb_Monster_MoveRange.TabIndex = 18
        '
        'lb_Monster_HealPoints
        '
        Me.lb_Monster_HealPoints.AutoSize = True
        Me.lb_Monster_HealPoints.Location = New System.Drawing.Point(6, 155)
        Me.lb_Monster_HealPoints.Name = "lb_Monster_HealPoints"
        Me.lb_Monster_HealPoints.Size = New System.Drawing.Size(27, 13)
        Me.lb_Monster_HealPoints.TabIndex = 15
        Me.lb_Monster_HealPoints.Text = "Life:"
        '
        'tb_Monster_Life
        '
        Me.tb_Monster_Life.Location = New System.Drawing.Point(99, 152)
        Me.tb_Monster_Life.Name = "tb_Monster_Life"
        Me.tb_Monster_Life.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_Life.TabIndex = 14
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(401, 102)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(34, 13)
        Me.Label26.TabIndex = 31
        Me.Label26.Text = "Type:"
        '
        'lb_Monster_Real_Sight
        '
        Me.lb_Monster_Real_Sight.AutoSize = True
        Me.lb_Monster_Real_Sight.Location = New System.Drawing.Point(6, 207)
        Me.lb_Monster_Real_Sight.Name = "lb_Monster_Real_Sight"
        Me.lb_Monster_Real_Sight.Size = New System.Drawing.Size(59, 13)
        Me.lb_Monster_Real_Sight.TabIndex = 13
        Me.lb_Monster_Real_Sight.Text = "Real Sight:"
        '
        'tb_Monster_Real_Sight
        '
        Me.tb_Monster_Real_Sight.Location = New System.Drawing.Point(99, 204)
        Me.tb_Monster_Real_Sight.Name = "tb_Monster_Real_Sight"
        Me.tb_Monster_Real_Sight.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_Real_Sight.TabIndex = 12
        '
        'cb_Monster_Type
        '
        Me.cb_Monster_Type.FormattingEnabled = True
        Me.cb_Monster_Type.Location = New System.Drawing.Point(495, 103)
        Me.cb_Monster_Type.Name = "cb_Monster_Type"
        Me.cb_Monster_Type.Size = New System.Drawing.Size(92, 21)
        Me.cb_Monster_Type.TabIndex = 30
        '
        'lb_Monster_Intelligence
        '
        Me.lb_Monster_Intelligence.AutoSize = True
        Me.lb_Monster_Intelligence.Location = New System.Drawing.Point(5, 181)
        Me.lb_Monster_Intelligence.Name = "lb_Monster_Intelligence"
        Me.lb_Monster_Intelligence.Size = New System.Drawing.Size(21, 13)
        Me.lb_Monster_Intelligence.TabIndex = 9
        Me.lb_Monster_Intelligence.Text = "IQ:"
        '
        'tb_Monster_IQ
        '
        Me.tb_Monster_IQ.Location = New System.Drawing.Point(99, 178)
        Me.tb_Monster_IQ.Name = "tb_Monster_IQ"
        Me.tb_Monster_IQ.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_IQ.TabIndex = 8
        '
        'lb_Monster_ApperingCount
        '
        Me.lb_Monster_ApperingCount.AutoSize = True
        Me.lb_Monster_ApperingCount.Location = New System.Drawing.Point(402, 213)
        Me.lb_Monster_ApperingCount.Name = "lb_Monster_ApperingCount"
        Me.lb_Monster_ApperingCount.Size = New System.Drawing.Size(52, 13)
        Me.lb_Monster_ApperingCount.TabIndex = 7
        Me.lb_Monster_ApperingCount.Text = "Appering:"
        '
        'tb_Monster_GenerateGroupMin
        '
        Me.tb_Monster_GenerateGroupMin.Location = New System.Drawing.Point(495, 210)
        Me.tb_Monster_GenerateGroupMin.Name = "tb_Monster_GenerateGroupMin"
        Me.tb_Monster_GenerateGroupMin.Size = New System.Drawing.Size(39, 20)
        Me.tb_Monster_GenerateGroupMin.TabIndex = 6
        '
        'lb_Monster_SpecialCode
        '
        Me.lb_Monster_SpecialCode.AutoSize = True
        Me.lb_Monster_SpecialCode.Location = New System.Drawing.Point(6, 285)
        Me.lb_Monster_SpecialCode.Name = "lb_Monster_SpecialCode"
        Me.lb_Monster_SpecialCode.Size = New System.Drawing.Size(63, 13)
        Me.lb_Monster_SpecialCode.TabIndex = 5
        Me.lb_Monster_SpecialCode.Text = "Class Code:"
        '
        'tb_Monster_ClassCode
        '
        Me.tb_Monster_ClassCode.Location = New System.Drawing.Point(99, 282)
        Me.tb_Monster_ClassCode.Name = "tb_Monster_ClassCode"
        Me.tb_Monster_ClassCode.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_ClassCode.TabIndex = 4
        '
        'lb_Monster_Level
        '
        Me.lb_Monster_Level.AutoSize = True
        Me.lb_Monster_Level.Location = New System.Drawing.Point(6, 129)
        Me.lb_Monster_Level.Name = "lb_Monster_Level"
        Me.lb_Monster_Level.Size = New System.Drawing.Size(36, 13)
        Me.lb_Monster_Level.TabIndex = 3
        Me.lb_Monster_Level.Text = "Level:"
        '
        'tb_Monster_Level
        '
        Me.tb_Monster_Level.Location = New System.Drawing.Point(99, 126)
        Me.tb_Monster_Level.Name = "tb_Monster_Level"
        Me.tb_Monster_Level.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_Level.TabIndex = 2
        '
        'tp_More
        '
        Me.tp_More.Controls.Add(Me.GroupBox2)
        Me.tp_More.Controls.Add(Me.GroupBox1)
        Me.tp_More.Controls.Add(Me.gb_Monster_Defence)
        Me.tp_More.Controls.Add(Me.gb_Monster_Attack)
        Me.tp_More.Location = New System.Drawing.Point(4, 22)
        Me.tp_More.Name = "tp_More"
        Me.tp_More.Size = New System.Drawing.Size(617, 560)
        Me.tp_More.TabIndex = 5
        Me.tp_More.Text = "More"
        Me.tp_More.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.tb_Monster_SkillRange)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.tb_Monster_SkillDamageMin)
        Me.GroupBox2.Controls.Add(Me.tb_Monster_SkillDamageMax)
        Me.GroupBox2.Controls.Add(Me.tb_Monster_SkillRating)
        Me.GroupBox2.Controls.Add(Me.Label31)
        Me.GroupBox2.Controls.Add(Me.Label40)
        Me.GroupBox2.Controls.Add(Me.tb_Monster_SkillCurse)
        Me.GroupBox2.Controls.Add(Me.tb_Monster_SkillDistance)
        Me.GroupBox2.Controls.Add(Me.Label39)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 213)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(200, 145)
        Me.GroupBox2.TabIndex = 76
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Skills"
        '
        'tb_Monster_SkillRange
        '
        Me.tb_Monster_SkillRange.Location = New System.Drawing.Point(102, 65)
        Me.tb_Monster_SkillRange.Name = "tb_Monster_SkillRange"
        Me.tb_Monster_SkillRange.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_SkillRange.TabIndex = 41
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 68)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 13)
        Me.Label8.TabIndex = 40
        Me.Label8.Text = "Skill Range:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(62, 13)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "Skill Power:"
        '
        'tb_Monster_SkillDamageMin
        '
        Me.tb_Monster_SkillDamageMin.Location = New System.Drawing.Point(102, 13)
        Me.tb_Monster_SkillDamageMin.Name = "tb_Monster_SkillDamageMin"
        Me.tb_Monster_SkillDamageMin.Size = New System.Drawing.Size(35, 20)
        Me.tb_Monster_SkillDamageMin.TabIndex = 20
        '
        'tb_Monster_SkillDamageMax
        '
        Me.tb_Monster_SkillDamageMax.Location = New System.Drawing.Point(142, 13)
        Me.tb_Monster_SkillDamageMax.Name = "tb_Monster_SkillDamageMax"
        Me.tb_Monster_SkillDamageMax.Size = New System.Drawing.Size(35, 20)
        Me.tb_Monster_SkillDamageMax.TabIndex = 31
        '
        'tb_Monster_SkillRating
        '
        Me.tb_Monster_SkillRating.Location = New System.Drawing.Point(102, 91)
        Me.tb_Monster_SkillRating.Name = "tb_Monster_SkillRating"
        Me.tb_Monster_SkillRating.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_SkillRating.TabIndex = 39
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(6, 120)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(59, 13)
        Me.Label31.TabIndex = 32
        Me.Label31.Text = "Skill Curse:"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(6, 94)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(63, 13)
        Me.Label40.TabIndex = 38
        Me.Label40.Text = "Skill Rating:"
        '
        'tb_Monster_SkillCurse
        '
        Me.tb_Monster_SkillCurse.Location = New System.Drawing.Point(102, 117)
        Me.tb_Monster_SkillCurse.Name = "tb_Monster_SkillCurse"
        Me.tb_Monster_SkillCurse.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_SkillCurse.TabIndex = 33
        '
        'tb_Monster_SkillDistance
        '
        Me.tb_Monster_SkillDistance.Location = New System.Drawing.Point(102, 39)
        Me.tb_Monster_SkillDistance.Name = "tb_Monster_SkillDistance"
        Me.tb_Monster_SkillDistance.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_SkillDistance.TabIndex = 37
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(6, 42)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(74, 13)
        Me.Label39.TabIndex = 36
        Me.Label39.Text = "Skill Distance:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.tb_Monster_Resistance_sITEMINFO_WIND)
        Me.GroupBox1.Controls.Add(Me.tb_Monster_Resistance_sITEMINFO_BIONIC)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.tb_Monster_Resistance_sITEMINFO_EARTH)
        Me.GroupBox1.Controls.Add(Me.tb_Monster_Resistance_sITEMINFO_WATER)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.tb_Monster_Resistance_sITEMINFO_FIRE)
        Me.GroupBox1.Controls.Add(Me.tb_Monster_Resistance_sITEMINFO_POISON)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.tb_Monster_Resistance_sITEMINFO_ICE)
        Me.GroupBox1.Controls.Add(Me.tb_Monster_Resistance_sITEMINFO_LIGHTING)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Location = New System.Drawing.Point(209, 109)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(200, 249)
        Me.GroupBox1.TabIndex = 75
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Resistances"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 198)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 13)
        Me.Label7.TabIndex = 41
        Me.Label7.Text = "Resistance WIND:"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(6, 16)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(102, 13)
        Me.Label20.TabIndex = 27
        Me.Label20.Text = "Resistance BIONIC:"
        '
        'tb_Monster_Resistance_sITEMINFO_WIND
        '
        Me.tb_Monster_Resistance_sITEMINFO_WIND.Location = New System.Drawing.Point(129, 195)
        Me.tb_Monster_Resistance_sITEMINFO_WIND.Name = "tb_Monster_Resistance_sITEMINFO_WIND"
        Me.tb_Monster_Resistance_sITEMINFO_WIND.Size = New System.Drawing.Size(60, 20)
        Me.tb_Monster_Resistance_sITEMINFO_WIND.TabIndex = 40
        '
        'tb_Monster_Resistance_sITEMINFO_BIONIC
        '
        Me.tb_Monster_Resistance_sITEMINFO_BIONIC.Location = New System.Drawing.Point(129, 13)
        Me.tb_Monster_Resistance_sITEMINFO_BIONIC.Name = "tb_Monster_Resistance_sITEMINFO_BIONIC"
        Me.tb_Monster_Resistance_sITEMINFO_BIONIC.Size = New System.Drawing.Size(60, 20)
        Me.tb_Monster_Resistance_sITEMINFO_BIONIC.TabIndex = 26
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 172)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(106, 13)
        Me.Label6.TabIndex = 39
        Me.Label6.Text = "Resistance WATER:"
        '
        'tb_Monster_Resistance_sITEMINFO_EARTH
        '
        Me.tb_Monster_Resistance_sITEMINFO_EARTH.Location = New System.Drawing.Point(129, 39)
        Me.tb_Monster_Resistance_sITEMINFO_EARTH.Name = "tb_Monster_Resistance_sITEMINFO_EARTH"
        Me.tb_Monster_Resistance_sITEMINFO_EARTH.Size = New System.Drawing.Size(60, 20)
        Me.tb_Monster_Resistance_sITEMINFO_EARTH.TabIndex = 28
        '
        'tb_Monster_Resistance_sITEMINFO_WATER
        '
        Me.tb_Monster_Resistance_sITEMINFO_WATER.Location = New System.Drawing.Point(129, 169)
        Me.tb_Monster_Resistance_sITEMINFO_WATER.Name = "tb_Monster_Resistance_sITEMINFO_WATER"
        Me.tb_Monster_Resistance_sITEMINFO_WATER.Size = New System.Drawing.Size(60, 20)
        Me.tb_Monster_Resistance_sITEMINFO_WATER.TabIndex = 38
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(6, 42)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(103, 13)
        Me.Label21.TabIndex = 29
        Me.Label21.Text = "Resistance EARTH:"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(6, 146)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(107, 13)
        Me.Label25.TabIndex = 37
        Me.Label25.Text = "Resistance POISON:"
        '
        'tb_Monster_Resistance_sITEMINFO_FIRE
        '
        Me.tb_Monster_Resistance_sITEMINFO_FIRE.Location = New System.Drawing.Point(129, 65)
        Me.tb_Monster_Resistance_sITEMINFO_FIRE.Name = "tb_Monster_Resistance_sITEMINFO_FIRE"
        Me.tb_Monster_Resistance_sITEMINFO_FIRE.Size = New System.Drawing.Size(60, 20)
        Me.tb_Monster_Resistance_sITEMINFO_FIRE.TabIndex = 30
        '
        'tb_Monster_Resistance_sITEMINFO_POISON
        '
        Me.tb_Monster_Resistance_sITEMINFO_POISON.Location = New System.Drawing.Point(129, 143)
        Me.tb_Monster_Resistance_sITEMINFO_POISON.Name = "tb_Monster_Resistance_sITEMINFO_POISON"
        Me.tb_Monster_Resistance_sITEMINFO_POISON.Size = New System.Drawing.Size(60, 20)
        Me.tb_Monster_Resistance_sITEMINFO_POISON.TabIndex = 36
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(6, 68)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(90, 13)
        Me.Label22.TabIndex = 31
        Me.Label22.Text = "Resistance FIRE:"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(6, 120)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(117, 13)
        Me.Label24.TabIndex = 35
        Me.Label24.Text = "Resistance LIGHTING:"
        '
        'tb_Monster_Resistance_sITEMINFO_ICE
        '
        Me.tb_Monster_Resistance_sITEMINFO_ICE.Location = New System.Drawing.Point(129, 91)
        Me.tb_Monster_Resistance_sITEMINFO_ICE.Name = "tb_Monster_Resistance_sITEMINFO_ICE"
        Me.tb_Monster_Resistance_sITEMINFO_ICE.Size = New System.Drawing.Size(60, 20)
        Me.tb_Monster_Resistance_sITEMINFO_ICE.TabIndex = 32
        '
        'tb_Monster_Resistance_sITEMINFO_LIGHTING
        '
        Me.tb_Monster_Resistance_sITEMINFO_LIGHTING.Location = New System.Drawing.Point(129, 117)
        Me.tb_Monster_Resistance_sITEMINFO_LIGHTING.Name = "tb_Monster_Resistance_sITEMINFO_LIGHTING"
        Me.tb_Monster_Resistance_sITEMINFO_LIGHTING.Size = New System.Drawing.Size(60, 20)
        Me.tb_Monster_Resistance_sITEMINFO_LIGHTING.TabIndex = 34
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(6, 94)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(83, 13)
        Me.Label23.TabIndex = 33
        Me.Label23.Text = "Resistance ICE:"
        '
        'gb_Monster_Defence
        '
        Me.gb_Monster_Defence.Controls.Add(Me.Label19)
        Me.gb_Monster_Defence.Controls.Add(Me.tb_Monster_Chance_Block)
        Me.gb_Monster_Defence.Controls.Add(Me.Label18)
        Me.gb_Monster_Defence.Controls.Add(Me.tb_Monster_Defence)
        Me.gb_Monster_Defence.Controls.Add(Me.Label17)
        Me.gb_Monster_Defence.Controls.Add(Me.tb_Monster_Absorb)
        Me.gb_Monster_Defence.Location = New System.Drawing.Point(209, 3)
        Me.gb_Monster_Defence.Name = "gb_Monster_Defence"
        Me.gb_Monster_Defence.Size = New System.Drawing.Size(200, 100)
        Me.gb_Monster_Defence.TabIndex = 74
        Me.gb_Monster_Defence.TabStop = False
        Me.gb_Monster_Defence.Text = "Monster Defensive"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(6, 70)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(77, 13)
        Me.Label19.TabIndex = 25
        Me.Label19.Text = "Chance Block:"
        '
        'tb_Monster_Chance_Block
        '
        Me.tb_Monster_Chance_Block.Location = New System.Drawing.Point(129, 67)
        Me.tb_Monster_Chance_Block.Name = "tb_Monster_Chance_Block"
        Me.tb_Monster_Chance_Block.Size = New System.Drawing.Size(60, 20)
        Me.tb_Monster_Chance_Block.TabIndex = 24
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(6, 20)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(51, 13)
        Me.Label18.TabIndex = 23
        Me.Label18.Text = "Defence:"
        '
        'tb_Monster_Defence
        '
        Me.tb_Monster_Defence.Location = New System.Drawing.Point(129, 15)
        Me.tb_Monster_Defence.Name = "tb_Monster_Defence"
        Me.tb_Monster_Defence.Size = New System.Drawing.Size(60, 20)
        Me.tb_Monster_Defence.TabIndex = 22
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 44)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(43, 13)
        Me.Label17.TabIndex = 21
        Me.Label17.Text = "Absorb:"
        '
        'tb_Monster_Absorb
        '
        Me.tb_Monster_Absorb.Location = New System.Drawing.Point(129, 41)
        Me.tb_Monster_Absorb.Name = "tb_Monster_Absorb"
        Me.tb_Monster_Absorb.Size = New System.Drawing.Size(60, 20)
        Me.tb_Monster_Absorb.TabIndex = 20
        '
        'gb_Monster_Attack
        '
        Me.gb_Monster_Attack.Controls.Add(Me.tb_Monster_Attack_SpeedMax)
        Me.gb_Monster_Attack.Controls.Add(Me.tb_Monster_DamageStunPers)
        Me.gb_Monster_Attack.Controls.Add(Me.Label120)
        Me.gb_Monster_Attack.Controls.Add(Me.tb_Monster_Shooting_Range)
        Me.gb_Monster_Attack.Controls.Add(Me.Label38)
        Me.gb_Monster_Attack.Controls.Add(Me.tb_Monster_Attack_DamageMax)
        Me.gb_Monster_Attack.Controls.Add(Me.Label15)
        Me.gb_Monster_Attack.Controls.Add(Me.tb_Monster_SpAttackPercetage)
        Me.gb_Monster_Attack.Controls.Add(Me.Label14)
        Me.gb_Monster_Attack.Controls.Add(Me.tb_Monster_Attack_SpeedMin)
        Me.gb_Monster_Attack.Controls.Add(Me.Label13)
        Me.gb_Monster_Attack.Controls.Add(Me.tb_Monster_Attack_Rating)
        Me.gb_Monster_Attack.Controls.Add(Me.Label12)
        Me.gb_Monster_Attack.Controls.Add(Me.tb_Monster_AttackCritical)
        Me.gb_Monster_Attack.Controls.Add(Me.Label10)
        Me.gb_Monster_Attack.Controls.Add(Me.tb_Monster_Attack_DamageMin)
        Me.gb_Monster_Attack.Location = New System.Drawing.Point(3, 3)
        Me.gb_Monster_Attack.Name = "gb_Monster_Attack"
        Me.gb_Monster_Attack.Size = New System.Drawing.Size(200, 204)
        Me.gb_Monster_Attack.TabIndex = 73
        Me.gb_Monster_Attack.TabStop = False
        Me.gb_Monster_Attack.Text = "Monster Attack"
        '
        'tb_Monster_Attack_SpeedMax
        '
        Me.tb_Monster_Attack_SpeedMax.Location = New System.Drawing.Point(142, 45)
        Me.tb_Monster_Attack_SpeedMax.Name = "tb_Monster_Attack_SpeedMax"
        Me.tb_Monster_Attack_SpeedMax.Size = New System.Drawing.Size(36, 20)
        Me.tb_Monster_Attack_SpeedMax.TabIndex = 42
        '
        'tb_Monster_DamageStunPers
        '
        Me.tb_Monster_DamageStunPers.Location = New System.Drawing.Point(102, 175)
        Me.tb_Monster_DamageStunPers.Name = "tb_Monster_DamageStunPers"
        Me.tb_Monster_DamageStunPers.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_DamageStunPers.TabIndex = 41
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(6, 178)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(84, 13)
        Me.Label120.TabIndex = 40
        Me.Label120.Text = "Dmg. Stun Pers."
        '
        'tb_Monster_Shooting_Range
        '
        Me.tb_Monster_Shooting_Range.Location = New System.Drawing.Point(102, 123)
        Me.tb_Monster_Shooting_Range.Name = "tb_Monster_Shooting_Range"
        Me.tb_Monster_Shooting_Range.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_Shooting_Range.TabIndex = 35
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(6, 126)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(90, 13)
        Me.Label38.TabIndex = 34
        Me.Label38.Text = "Shooting_Range:"
        '
        'tb_Monster_Attack_DamageMax
        '
        Me.tb_Monster_Attack_DamageMax.Location = New System.Drawing.Point(142, 19)
        Me.tb_Monster_Attack_DamageMax.Name = "tb_Monster_Attack_DamageMax"
        Me.tb_Monster_Attack_DamageMax.Size = New System.Drawing.Size(35, 20)
        Me.tb_Monster_Attack_DamageMax.TabIndex = 30
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(6, 152)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(93, 13)
        Me.Label15.TabIndex = 29
        Me.Label15.Text = "Attack Percetage:"
        '
        'tb_Monster_SpAttackPercetage
        '
        Me.tb_Monster_SpAttackPercetage.Location = New System.Drawing.Point(102, 149)
        Me.tb_Monster_SpAttackPercetage.Name = "tb_Monster_SpAttackPercetage"
        Me.tb_Monster_SpAttackPercetage.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_SpAttackPercetage.TabIndex = 28
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(6, 48)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(75, 13)
        Me.Label14.TabIndex = 27
        Me.Label14.Text = "Attack Speed:"
        '
        'tb_Monster_Attack_SpeedMin
        '
        Me.tb_Monster_Attack_SpeedMin.Location = New System.Drawing.Point(102, 45)
        Me.tb_Monster_Attack_SpeedMin.Name = "tb_Monster_Attack_SpeedMin"
        Me.tb_Monster_Attack_SpeedMin.Size = New System.Drawing.Size(35, 20)
        Me.tb_Monster_Attack_SpeedMin.TabIndex = 26
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(6, 100)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(75, 13)
        Me.Label13.TabIndex = 25
        Me.Label13.Text = "Attack Rating:"
        '
        'tb_Monster_Attack_Rating
        '
        Me.tb_Monster_Attack_Rating.Location = New System.Drawing.Point(102, 97)
        Me.tb_Monster_Attack_Rating.Name = "tb_Monster_Attack_Rating"
        Me.tb_Monster_Attack_Rating.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_Attack_Rating.TabIndex = 24
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 74)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(75, 13)
        Me.Label12.TabIndex = 23
        Me.Label12.Text = "Critical Attack:"
        '
        'tb_Monster_AttackCritical
        '
        Me.tb_Monster_AttackCritical.Location = New System.Drawing.Point(102, 71)
        Me.tb_Monster_AttackCritical.Name = "tb_Monster_AttackCritical"
        Me.tb_Monster_AttackCritical.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_AttackCritical.TabIndex = 22
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(74, 13)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "Attack Power:"
        '
        'tb_Monster_Attack_DamageMin
        '
        Me.tb_Monster_Attack_DamageMin.Location = New System.Drawing.Point(102, 19)
        Me.tb_Monster_Attack_DamageMin.Name = "tb_Monster_Attack_DamageMin"
        Me.tb_Monster_Attack_DamageMin.Size = New System.Drawing.Size(35, 20)
        Me.tb_Monster_Attack_DamageMin.TabIndex = 18
        '
        'tp_Items
        '
        Me.tp_Items.Controls.Add(Me.gb_Monster_ItemInfo)
        Me.tp_Items.Location = New System.Drawing.Point(4, 22)
        Me.tp_Items.Name = "tp_Items"
        Me.tp_Items.Padding = New System.Windows.Forms.Padding(3)
        Me.tp_Items.Size = New System.Drawing.Size(617, 560)
        Me.tp_Items.TabIndex = 1
        Me.tp_Items.Text = "Drops"
        Me.tp_Items.UseVisualStyleBackColor = True
        '
        'gb_Monster_ItemInfo
        '
        Me.gb_Monster_ItemInfo.Controls.Add(Me.tb_Monster_FallItems_PlusItem)
        Me.gb_Monster_ItemInfo.Controls.Add(Me.tb_Monster_FallItems_PlusRate)
        Me.gb_Monster_ItemInfo.Controls.Add(Me.lbl_Monster_FallItems_Plus)
        Me.gb_Monster_ItemInfo.Controls.Add(Me.cb_Monster_AllSeeItem)
        Me.gb_Monster_ItemInfo.Controls.Add(Me.cb_ShowImages)
        Me.gb_Monster_ItemInfo.Controls.Add(Me.Label30)
        Me.gb_Monster_ItemInfo.Controls.Add(Me.tb_Monster_FallItemMax)
        Me.gb_Monster_ItemInfo.Controls.Add(Me.tb_Monster_dwEvnetItem)
        Me.gb_Monster_ItemInfo.Controls.Add(Me.Label9)
        Me.gb_Monster_ItemInfo.Controls.Add(Me.dgv_DropList)
        Me.gb_Monster_ItemInfo.Location = New System.Drawing.Point(6, 6)
        Me.gb_Monster_ItemInfo.Name = "gb_Monster_ItemInfo"
        Me.gb_Monster_ItemInfo.Size = New System.Drawing.Size(605, 538)
        Me.gb_Monster_ItemInfo.TabIndex = 74
        Me.gb_Monster_ItemInfo.TabStop = False
        Me.gb_Monster_ItemInfo.Text = "Item Info"
        '
        'tb_Monster_FallItems_PlusItem
        '
        Me.tb_Monster_FallItems_PlusItem.Location = New System.Drawing.Point(225, 39)
        Me.tb_Monster_FallItems_PlusItem.Name = "tb_Monster_FallItems_PlusItem"
        Me.tb_Monster_FallItems_PlusItem.Size = New System.Drawing.Size(70, 20)
        Me.tb_Monster_FallItems_PlusItem.TabIndex = 63
        '
        'tb_Monster_FallItems_PlusRate
        '
        Me.tb_Monster_FallItems_PlusRate.Location = New System.Drawing.Point(149, 39)
        Me.tb_Monster_FallItems_PlusRate.Name = "tb_Monster_FallItems_PlusRate"
        Me.tb_Monster_FallItems_PlusRate.Size = New System.Drawing.Size(70, 20)
        Me.tb_Monster_FallItems_PlusRate.TabIndex = 62
        '
        'lbl_Monster_FallItems_Plus
        '
        Me.lbl_Monster_FallItems_Plus.AutoSize = True
        Me.lbl_Monster_FallItems_Plus.Location = New System.Drawing.Point(4, 42)
        Me.lbl_Monster_FallItems_Plus.Name = "lbl_Monster_FallItems_Plus"
        Me.lbl_Monster_FallItems_Plus.Size = New System.Drawing.Size(139, 13)
        Me.lbl_Monster_FallItems_Plus.TabIndex = 61
        Me.lbl_Monster_FallItems_Plus.Text = "FallItems_Plus Rate \ Code:"
        '
        'cb_Monster_AllSeeItem
        '
        Me.cb_Monster_AllSeeItem.AutoSize = True
        Me.cb_Monster_AllSeeItem.Location = New System.Drawing.Point(523, 15)
        Me.cb_Monster_AllSeeItem.Name = "cb_Monster_AllSeeItem"
        Me.cb_Monster_AllSeeItem.Size = New System.Drawing.Size(76, 17)
        Me.cb_Monster_AllSeeItem.TabIndex = 60
        Me.cb_Monster_AllSeeItem.Text = "AllSeeItem"
        Me.cb_Monster_AllSeeItem.UseVisualStyleBackColor = True
        '
        'cb_ShowImages
        '
        Me.cb_ShowImages.AutoSize = True
        Me.cb_ShowImages.Location = New System.Drawing.Point(450, 44)
        Me.cb_ShowImages.Name = "cb_ShowImages"
        Me.cb_ShowImages.Size = New System.Drawing.Size(149, 17)
        Me.cb_ShowImages.TabIndex = 59
        Me.cb_ShowImages.Text = "Show Images (if available)"
        Me.cb_ShowImages.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(316, 16)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(66, 13)
        Me.Label30.TabIndex = 58
        Me.Label30.Text = "FallItemMax:"
        '
        'tb_Monster_FallItemMax
        '
        Me.tb_Monster_FallItemMax.Location = New System.Drawing.Point(385, 13)
        Me.tb_Monster_FallItemMax.Name = "tb_Monster_FallItemMax"
        Me.tb_Monster_FallItemMax.Size = New System.Drawing.Size(75, 20)
        Me.tb_Monster_FallItemMax.TabIndex = 57
        '
        'tb_Monster_dwEvnetItem
        '
        Me.tb_Monster_dwEvnetItem.Location = New System.Drawing.Point(84, 13)
        Me.tb_Monster_dwEvnetItem.Name = "tb_Monster_dwEvnetItem"
        Me.tb_Monster_dwEvnetItem.Size = New System.Drawing.Size(70, 20)
        Me.tb_Monster_dwEvnetItem.TabIndex = 56
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(72, 13)
        Me.Label9.TabIndex = 55
        Me.Label9.Text = "dwEvnetItem:"
        '
        'dgv_DropList
        '
        Me.dgv_DropList.AllowDrop = True
        Me.dgv_DropList.AllowUserToResizeRows = False
        Me.dgv_DropList.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgv_DropList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_DropList.Location = New System.Drawing.Point(6, 67)
        Me.dgv_DropList.MultiSelect = False
        Me.dgv_DropList.Name = "dgv_DropList"
        Me.dgv_DropList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgv_DropList.ShowEditingIcon = False
        Me.dgv_DropList.Size = New System.Drawing.Size(593, 465)
        Me.dgv_DropList.TabIndex = 54
        '
        'tp_Map
        '
        Me.tp_Map.Controls.Add(Me.dgv_SpawnInMap)
        Me.tp_Map.Location = New System.Drawing.Point(4, 22)
        Me.tp_Map.Name = "tp_Map"
        Me.tp_Map.Size = New System.Drawing.Size(617, 560)
        Me.tp_Map.TabIndex = 2
        Me.tp_Map.Text = "Map"
        Me.tp_Map.UseVisualStyleBackColor = True
        '
        'dgv_SpawnInMap
        '
        Me.dgv_SpawnInMap.AllowUserToAddRows = False
        Me.dgv_SpawnInMap.AllowUserToDeleteRows = False
        Me.dgv_SpawnInMap.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_SpawnInMap.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgv_SpawnInMap.Location = New System.Drawing.Point(3, 3)
        Me.dgv_SpawnInMap.MultiSelect = False
        Me.dgv_SpawnInMap.Name = "dgv_SpawnInMap"
        Me.dgv_SpawnInMap.ReadOnly = True
        Me.dgv_SpawnInMap.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_SpawnInMap.Size = New System.Drawing.Size(611, 554)
        Me.dgv_SpawnInMap.TabIndex = 0
        '
        'tp_TextFile
        '
        Me.tp_TextFile.Controls.Add(Me.PriTaTorTextBox1)
        Me.tp_TextFile.Location = New System.Drawing.Point(4, 22)
        Me.tp_TextFile.Name = "tp_TextFile"
        Me.tp_TextFile.Size = New System.Drawing.Size(617, 560)
        Me.tp_TextFile.TabIndex = 3
        Me.tp_TextFile.Text = "File"
        Me.tp_TextFile.UseVisualStyleBackColor = True
        '
        'PriTaTorTextBox1
        '
        Me.PriTaTorTextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PriTaTorTextBox1.Location = New System.Drawing.Point(0, 0)
        Me.PriTaTorTextBox1.Name = "PriTaTorTextBox1"
        Me.PriTaTorTextBox1.Size = New System.Drawing.Size(617, 560)
        Me.PriTaTorTextBox1.T = Nothing
        Me.PriTaTorTextBox1.TabIndex = 0
        '
        'tp_Log
        '
        Me.tp_Log.Controls.Add(Me.dgw_Log)
        Me.tp_Log.Location = New System.Drawing.Point(4, 22)
        Me.tp_Log.Name = "tp_Log"
        Me.tp_Log.Size = New System.Drawing.Size(617, 560)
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
        Me.dgw_Log.Size = New System.Drawing.Size(617, 560)
        Me.dgw_Log.TabIndex = 1
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(630, 24)
        Me.MenuStrip1.TabIndex = 84
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReleadToolStripMenuItem, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.CloseToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'ReleadToolStripMenuItem
        '
        Me.ReleadToolStripMenuItem.Name = "ReleadToolStripMenuItem"
        Me.ReleadToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ReleadToolStripMenuItem.Text = "Relead"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.SaveToolStripMenuItem.Text = "Save"
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.SaveAsToolStripMenuItem.Text = "Save as"
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.CloseToolStripMenuItem.Text = "Close"
        '
        'MonsterControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TC_Monster)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MaximumSize = New System.Drawing.Size(630, 620)
        Me.MinimumSize = New System.Drawing.Size(630, 620)
        Me.Name = "MonsterControl"
        Me.Size = New System.Drawing.Size(630, 620)
        Me.TC_Monster.ResumeLayout(False)
        Me.tp_General.ResumeLayout(False)
        Me.gb_MonsterFileInfo.ResumeLayout(False)
        Me.gb_MonsterFileInfo.PerformLayout()
        Me.gb_Monster_Settings.ResumeLayout(False)
        Me.gb_Monster_Settings.PerformLayout()
        Me.tp_More.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gb_Monster_Defence.ResumeLayout(False)
        Me.gb_Monster_Defence.PerformLayout()
        Me.gb_Monster_Attack.ResumeLayout(False)
        Me.gb_Monster_Attack.PerformLayout()
        Me.tp_Items.ResumeLayout(False)
        Me.gb_Monster_ItemInfo.ResumeLayout(False)
        Me.gb_Monster_ItemInfo.PerformLayout()
        CType(Me.dgv_DropList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tp_Map.ResumeLayout(False)
        CType(Me.dgv_SpawnInMap, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tp_TextFile.ResumeLayout(False)
        Me.tp_Log.ResumeLayout(False)
        CType(Me.dgw_Log, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
