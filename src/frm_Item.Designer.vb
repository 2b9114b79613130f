Partial Class frm_Item
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tb_Item_FileName = New System.Windows.Forms.TextBox()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.tb_Item_ZhoonFile = New System.Windows.Forms.TextBox()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.tb_Item_RequirementLevel = New System.Windows.Forms.TextBox()
        Me.tb_Item_RequirementStrengh = New System.Windows.Forms.TextBox()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.tb_Item_RequirementSpirit = New System.Windows.Forms.TextBox()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.tb_Item_RequirementTalent = New System.Windows.Forms.TextBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.tb_Item_RequirementAgility = New System.Windows.Forms.TextBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.tb_Item_RequirementHealth = New System.Windows.Forms.TextBox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.tb_Item_RegenerationHealthMax = New System.Windows.Forms.TextBox()
        Me.tb_Item_RegenerationManaMax = New System.Windows.Forms.TextBox()
        Me.tb_Item_RegenerationStimanaMax = New System.Windows.Forms.TextBox()
        Me.tb_Item_AdditionHealthMax = New System.Windows.Forms.TextBox()
        Me.tb_Item_AdditionManaMax = New System.Windows.Forms.TextBox()
        Me.tb_Item_AdditionStimanaMax = New System.Windows.Forms.TextBox()
        Me.tb_Item_MagicalSkillMax = New System.Windows.Forms.TextBox()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.tb_Item_RegenerationHealthMin = New System.Windows.Forms.TextBox()
        Me.tb_Item_RegenerationManaMin = New System.Windows.Forms.TextBox()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.tb_Item_RegenerationStimanaMin = New System.Windows.Forms.TextBox()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.tb_Item_AdditionHealthMin = New System.Windows.Forms.TextBox()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.tb_Item_AdditionManaMin = New System.Windows.Forms.TextBox()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.tb_Item_AdditionStimanaMin = New System.Windows.Forms.TextBox()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.tb_Item_MagicalSkillMin = New System.Windows.Forms.TextBox()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.tb_Item_MoveSpeedMax = New System.Windows.Forms.TextBox()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.tb_Item_MoveSpeedMin = New System.Windows.Forms.TextBox()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.tb_Item_SpecialRegenerationStimanaMax = New System.Windows.Forms.TextBox()
        Me.tb_Item_SpecialRegenerationStimanaMin = New System.Windows.Forms.TextBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.tb_Item_SpecialAttackRange = New System.Windows.Forms.TextBox()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.tb_Item_SpecialMagicalSkillMax = New System.Windows.Forms.TextBox()
        Me.tb_Item_SpecialMagicalSkillMin = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.tb_Item_SpecialRegenerationHealthMax = New System.Windows.Forms.TextBox()
        Me.tb_Item_SpecialRegenerationManaMax = New System.Windows.Forms.TextBox()
        Me.tb_Item_SpecialMoveSpeedMax = New System.Windows.Forms.TextBox()
        Me.tb_Item_SpecialAttackPowerLevelMax = New System.Windows.Forms.TextBox()
        Me.tb_Item_SpecialAttackRatingLevelMax = New System.Windows.Forms.TextBox()
        Me.tb_Item_SpecialAbsoptionMax = New System.Windows.Forms.TextBox()
        Me.tb_Item_SpecialDefenceMax = New System.Windows.Forms.TextBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.tb_Item_SpecialAttackSpeed = New System.Windows.Forms.TextBox()
        Me.tb_Item_SpecialAttackCritical = New System.Windows.Forms.TextBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.tb_Item_SpecialAttackPowerLevelMin = New System.Windows.Forms.TextBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.tb_Item_SpecialAttackRatingLevelMin = New System.Windows.Forms.TextBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.tb_Item_SpecialAbsoptionMin = New System.Windows.Forms.TextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.tb_Item_SpecialDefenceMin = New System.Windows.Forms.TextBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.tb_Item_SpecialBlock = New System.Windows.Forms.TextBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.tb_Item_SpecialRegenerationHealthMin = New System.Windows.Forms.TextBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.tb_Item_SpecialRegenerationManaMin = New System.Windows.Forms.TextBox()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.tb_Item_SpecialMoveSpeedMin = New System.Windows.Forms.TextBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.tb_Item_AbsorptionMax = New System.Windows.Forms.TextBox()
        Me.tb_Item_DefenceMax = New System.Windows.Forms.TextBox()
        Me.tb_Item_BlockMax = New System.Windows.Forms.TextBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.tb_Item_AbsorptionMin = New System.Windows.Forms.TextBox()
        Me.tb_Item_DefenceMin = New System.Windows.Forms.TextBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.tb_Item_BlockMin = New System.Windows.Forms.TextBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.tb_Item_ZhoonName = New System.Windows.Forms.TextBox()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.tb_Item_AttackRatingMax = New System.Windows.Forms.TextBox()
        Me.tb_Item_AttackPowerMaxMax = New System.Windows.Forms.TextBox()
        Me.tb_Item_AttackPowerMinMax = New System.Windows.Forms.TextBox()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.tb_Item_AttackPowerMaxMin = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.tb_Item_AttackPowerMinMin = New System.Windows.Forms.TextBox()
        Me.tb_Item_AttackRange = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.tb_Item_AttackSpeed = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.tb_Item_AttackRatingMin = New System.Windows.Forms.TextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.tb_Item_AttackCritical = New System.Windows.Forms.TextBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.tb_Item_PotionRegenerationStimanaMax = New System.Windows.Forms.TextBox()
        Me.tb_Item_PotionRegenerationManaMax = New System.Windows.Forms.TextBox()
        Me.tb_Item_PotionRegenerationHealthMax = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.tb_Item_PotionRegenerationHealthMin = New System.Windows.Forms.TextBox()
        Me.tb_Item_PotionRegenerationManaMin = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.tb_Item_PotionRegenerationStimanaMin = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.tb_Item_PotionStore = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.tb_Item_IntegrityMax = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.tb_Item_IntegrityMin = New System.Windows.Forms.TextBox()
        Me.tb_Item_Weight = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.tb_Item_Price = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.tb_Item_FireMax = New System.Windows.Forms.TextBox()
        Me.tb_Item_IceMax = New System.Windows.Forms.TextBox()
        Me.tb_Item_LightingMax = New System.Windows.Forms.TextBox()
        Me.tb_Item_PoisionMax = New System.Windows.Forms.TextBox()
        Me.tb_Item_OrganismMax = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.tb_Item_OrganismMin = New System.Windows.Forms.TextBox()
        Me.tb_Item_FireMin = New System.Windows.Forms.TextBox()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.tb_Item_IceMin = New System.Windows.Forms.TextBox()
        Me.tb_Item_LightingMin = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.tb_Item_PoisionMin = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.cb_Item_AdditionSpecialMechanican = New System.Windows.Forms.CheckBox()
        Me.cb_Item_AdditionSpecialMagican = New System.Windows.Forms.CheckBox()
        Me.cb_Item_AdditionSpecialFighter = New System.Windows.Forms.CheckBox()
        Me.cb_Item_AdditionSpecialPriestess = New System.Windows.Forms.CheckBox()
        Me.cb_Item_AdditionSpecialPikeman = New System.Windows.Forms.CheckBox()
        Me.cb_Item_AdditionSpecialAtalanta = New System.Windows.Forms.CheckBox()
        Me.cb_Item_AdditionSpecialArcher = New System.Windows.Forms.CheckBox()
        Me.cb_Item_AdditionSpecialKnight = New System.Windows.Forms.CheckBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.cb_Item_PrimarySpecialMechanican = New System.Windows.Forms.CheckBox()
        Me.cb_Item_PrimarySpecialMagican = New System.Windows.Forms.CheckBox()
        Me.cb_Item_PrimarySpecialFighter = New System.Windows.Forms.CheckBox()
        Me.cb_Item_PrimarySpecialPriestess = New System.Windows.Forms.CheckBox()
        Me.cb_Item_PrimarySpecialPikeman = New System.Windows.Forms.CheckBox()
        Me.cb_Item_PrimarySpecialAtalanta = New System.Windows.Forms.CheckBox()
        Me.cb_Item_PrimarySpecialArcher = New System.Windows.Forms.CheckBox()
        Me.cb_Item_PrimarySpecialKnight = New System.Windows.Forms.CheckBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.tb_Item_Occurrence_Limit = New System.Windows.Forms.TextBox()
        Me.tb_Item_UniqueType = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tb_Item_MaximunAmount = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tb_Item_Effect_Settings = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.tb_Item_Name = New System.Windows.Forms.TextBox()
        Me.tb_Item_EnglishName = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.tb_Item_QuestID = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.tb_Item_Code = New System.Windows.Forms.TextBox()
        Me.tb_Item_EffectColorBlinkTime = New System.Windows.Forms.TextBox()
        Me.tb_Item_EffectColorAlpha = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tb_Item_EffectColorRed = New System.Windows.Forms.TextBox()
        Me.tb_Item_EffectColorGreen = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.tb_Item_EffectColorBlue = New System.Windows.Forms.TextBox()
        Me.cb_Item_Enable_Wind = New System.Windows.Forms.CheckBox()
        Me.cb_Item_Enable_Water = New System.Windows.Forms.CheckBox()
        Me.cb_Item_Enable_Nature = New System.Windows.Forms.CheckBox()
        Me.cb_Item_Enable_HealthRaise = New System.Windows.Forms.CheckBox()
        Me.cb_Item_Enable_StimanaRaise = New System.Windows.Forms.CheckBox()
        Me.cb_Item_Enable_ManaRaise = New System.Windows.Forms.CheckBox()
        Me.cb_Item_Enable_Is_Technical_Skill = New System.Windows.Forms.CheckBox()
        Me.cb_Item_Enable_Is_Magical_Skill = New System.Windows.Forms.CheckBox()
        Me.cb_Item_Enable_Regeneration_Mana = New System.Windows.Forms.CheckBox()
        Me.cb_Item_Enable_Regeneration_Health = New System.Windows.Forms.CheckBox()
        Me.cb_Item_Enable_AddMana = New System.Windows.Forms.CheckBox()
        Me.cb_Item_Enable_AddHealth = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.pb_GlowColor = New System.Windows.Forms.PictureBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TP_General = New System.Windows.Forms.TabPage()
        Me.TP_Options = New System.Windows.Forms.TabPage()
        Me.gb_FileInformation = New System.Windows.Forms.GroupBox()
        Me.tp_DropInformation = New System.Windows.Forms.TabPage()
        Me.dgw_DropInformation = New System.Windows.Forms.DataGridView()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.pb_GlowColor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TP_General.SuspendLayout()
        Me.TP_Options.SuspendLayout()
        Me.gb_FileInformation.SuspendLayout()
        Me.tp_DropInformation.SuspendLayout()
        CType(Me.dgw_DropInformation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tb_Item_FileName
        '
        Me.tb_Item_FileName.Location = New System.Drawing.Point(69, 42)
        Me.tb_Item_FileName.Name = "tb_Item_FileName"
        Me.tb_Item_FileName.Size = New System.Drawing.Size(343, 20)
        Me.tb_Item_FileName.TabIndex = 195
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Location = New System.Drawing.Point(6, 45)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(57, 13)
        Me.Label122.TabIndex = 196
        Me.Label122.Text = "File Name:"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(6, 18)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(57, 13)
        Me.Label104.TabIndex = 194
        Me.Label104.Text = "Zhoon file:"
        '
        'tb_Item_ZhoonFile
        '
        Me.tb_Item_ZhoonFile.Location = New System.Drawing.Point(69, 15)
        Me.tb_Item_ZhoonFile.Name = "tb_Item_ZhoonFile"
        Me.tb_Item_ZhoonFile.Size = New System.Drawing.Size(343, 20)
        Me.tb_Item_ZhoonFile.TabIndex = 193
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.Label86)
        Me.GroupBox19.Controls.Add(Me.tb_Item_RequirementLevel)
        Me.GroupBox19.Controls.Add(Me.tb_Item_RequirementStrengh)
        Me.GroupBox19.Controls.Add(Me.Label85)
        Me.GroupBox19.Controls.Add(Me.tb_Item_RequirementSpirit)
        Me.GroupBox19.Controls.Add(Me.Label84)
        Me.GroupBox19.Controls.Add(Me.tb_Item_RequirementTalent)
        Me.GroupBox19.Controls.Add(Me.Label83)
        Me.GroupBox19.Controls.Add(Me.tb_Item_RequirementAgility)
        Me.GroupBox19.Controls.Add(Me.Label82)
        Me.GroupBox19.Controls.Add(Me.tb_Item_RequirementHealth)
        Me.GroupBox19.Controls.Add(Me.Label81)
        Me.GroupBox19.Location = New System.Drawing.Point(204, 6)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(192, 177)
        Me.GroupBox19.TabIndex = 191
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "Requirements"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(6, 17)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(36, 13)
        Me.Label86.TabIndex = 136
        Me.Label86.Text = "Level:"
        '
        'tb_Item_RequirementLevel
        '
        Me.tb_Item_RequirementLevel.Location = New System.Drawing.Point(99, 14)
        Me.tb_Item_RequirementLevel.Name = "tb_Item_RequirementLevel"
        Me.tb_Item_RequirementLevel.Size = New System.Drawing.Size(75, 20)
        Me.tb_Item_RequirementLevel.TabIndex = 135
        '
        'tb_Item_RequirementStrengh
        '
        Me.tb_Item_RequirementStrengh.Location = New System.Drawing.Point(99, 40)
        Me.tb_Item_RequirementStrengh.Name = "tb_Item_RequirementStrengh"
        Me.tb_Item_RequirementStrengh.Size = New System.Drawing.Size(75, 20)
        Me.tb_Item_RequirementStrengh.TabIndex = 137
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(6, 43)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(47, 13)
        Me.Label85.TabIndex = 138
        Me.Label85.Text = "Strengh:"
        '
        'tb_Item_RequirementSpirit
        '
        Me.tb_Item_RequirementSpirit.Location = New System.Drawing.Point(99, 66)
        Me.tb_Item_RequirementSpirit.Name = "tb_Item_RequirementSpirit"
        Me.tb_Item_RequirementSpirit.Size = New System.Drawing.Size(75, 20)
        Me.tb_Item_RequirementSpirit.TabIndex = 139
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(6, 69)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(33, 13)
        Me.Label84.TabIndex = 140
        Me.Label84.Text = "Spirit:"
        '
        'tb_Item_RequirementTalent
        '
        Me.tb_Item_RequirementTalent.Location = New System.Drawing.Point(99, 92)
        Me.tb_Item_RequirementTalent.Name = "tb_Item_RequirementTalent"
        Me.tb_Item_RequirementTalent.Size = New System.Drawing.Size(75, 20)
        Me.tb_Item_RequirementTalent.TabIndex = 141
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(6, 95)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(40, 13)
        Me.Label83.TabIndex = 142
        Me.Label83.Text = "Talent:"
        '
        'tb_Item_RequirementAgility
        '
        Me.tb_Item_RequirementAgility.Location = New System.Drawing.Point(99, 118)
        Me.tb_Item_RequirementAgility.Name = "tb_Item_RequirementAgility"
        Me.tb_Item_RequirementAgility.Size = New System.Drawing.Size(75, 20)
        Me.tb_Item_RequirementAgility.TabIndex = 143
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(6, 121)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(37, 13)
        Me.Label82.TabIndex = 144
        Me.Label82.Text = "Agility:"
        '
        'tb_Item_RequirementHealth
        '
        Me.tb_Item_RequirementHealth.Location = New System.Drawing.Point(99, 144)
        Me.tb_Item_RequirementHealth.Name = "tb_Item_RequirementHealth"
        Me.tb_Item_RequirementHealth.Size = New System.Drawing.Size(75, 20)
        Me.tb_Item_RequirementHealth.TabIndex = 145
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(6, 147)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(41, 13)
        Me.Label81.TabIndex = 146
        Me.Label81.Text = "Health:"
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.tb_Item_RegenerationHealthMax)
        Me.GroupBox18.Controls.Add(Me.tb_Item_RegenerationManaMax)
        Me.GroupBox18.Controls.Add(Me.tb_Item_RegenerationStimanaMax)
        Me.GroupBox18.Controls.Add(Me.tb_Item_AdditionHealthMax)
        Me.GroupBox18.Controls.Add(Me.tb_Item_AdditionManaMax)
        Me.GroupBox18.Controls.Add(Me.tb_Item_AdditionStimanaMax)
        Me.GroupBox18.Controls.Add(Me.tb_Item_MagicalSkillMax)
        Me.GroupBox18.Controls.Add(Me.Label93)
        Me.GroupBox18.Controls.Add(Me.tb_Item_RegenerationHealthMin)
        Me.GroupBox18.Controls.Add(Me.tb_Item_RegenerationManaMin)
        Me.GroupBox18.Controls.Add(Me.Label92)
        Me.GroupBox18.Controls.Add(Me.tb_Item_RegenerationStimanaMin)
        Me.GroupBox18.Controls.Add(Me.Label91)
        Me.GroupBox18.Controls.Add(Me.tb_Item_AdditionHealthMin)
        Me.GroupBox18.Controls.Add(Me.Label90)
        Me.GroupBox18.Controls.Add(Me.tb_Item_AdditionManaMin)
        Me.GroupBox18.Controls.Add(Me.Label89)
        Me.GroupBox18.Controls.Add(Me.tb_Item_AdditionStimanaMin)
        Me.GroupBox18.Controls.Add(Me.Label88)
        Me.GroupBox18.Controls.Add(Me.tb_Item_MagicalSkillMin)
        Me.GroupBox18.Controls.Add(Me.Label87)
        Me.GroupBox18.Location = New System.Drawing.Point(600, 330)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(191, 182)
        Me.GroupBox18.TabIndex = 190
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Accessories"
        '
        'tb_Item_RegenerationHealthMax
        '
        Me.tb_Item_RegenerationHealthMax.Location = New System.Drawing.Point(140, 13)
        Me.tb_Item_RegenerationHealthMax.Name = "tb_Item_RegenerationHealthMax"
        Me.tb_Item_RegenerationHealthMax.Size = New System.Drawing.Size(34, 20)
        Me.tb_Item_RegenerationHealthMax.TabIndex = 135
        '
        'tb_Item_RegenerationManaMax
        '
        Me.tb_Item_RegenerationManaMax.Location = New System.Drawing.Point(140, 37)
        Me.tb_Item_RegenerationManaMax.Name = "tb_Item_RegenerationManaMax"
        Me.tb_Item_RegenerationManaMax.Size = New System.Drawing.Size(34, 20)
        Me.tb_Item_RegenerationManaMax.TabIndex = 136
        '
        'tb_Item_RegenerationStimanaMax
        '
        Me.tb_Item_RegenerationStimanaMax.Location = New System.Drawing.Point(140, 61)
        Me.tb_Item_RegenerationStimanaMax.Name = "tb_Item_RegenerationStimanaMax"
        Me.tb_Item_RegenerationStimanaMax.Size = New System.Drawing.Size(34, 20)
        Me.tb_Item_RegenerationStimanaMax.TabIndex = 137
        '
        'tb_Item_AdditionHealthMax
        '
        Me.tb_Item_AdditionHealthMax.Location = New System.Drawing.Point(140, 85)
        Me.tb_Item_AdditionHealthMax.Name = "tb_Item_AdditionHealthMax"
        Me.tb_Item_AdditionHealthMax.Size = New System.Drawing.Size(34, 20)
        Me.tb_Item_AdditionHealthMax.TabIndex = 138
        '
        'tb_Item_AdditionManaMax
        '
        Me.tb_Item_AdditionManaMax.Location = New System.Drawing.Point(140, 109)
        Me.tb_Item_AdditionManaMax.Name = "tb_Item_AdditionManaMax"
        Me.tb_Item_AdditionManaMax.Size = New System.Drawing.Size(34, 20)
        Me.tb_Item_AdditionManaMax.TabIndex = 139
        '
        'tb_Item_AdditionStimanaMax
        '
        Me.tb_Item_AdditionStimanaMax.Location = New System.Drawing.Point(139, 133)
        Me.tb_Item_AdditionStimanaMax.Name = "tb_Item_AdditionStimanaMax"
        Me.tb_Item_AdditionStimanaMax.Size = New System.Drawing.Size(34, 20)
        Me.tb_Item_AdditionStimanaMax.TabIndex = 140
        '
        'tb_Item_MagicalSkillMax
        '
        Me.tb_Item_MagicalSkillMax.Location = New System.Drawing.Point(140, 156)
        Me.tb_Item_MagicalSkillMax.Name = "tb_Item_MagicalSkillMax"
        Me.tb_Item_MagicalSkillMax.Size = New System.Drawing.Size(34, 20)
        Me.tb_Item_MagicalSkillMax.TabIndex = 141
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(6, 16)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(60, 13)
        Me.Label93.TabIndex = 122
        Me.Label93.Text = "HP Regen:"
        '
        'tb_Item_RegenerationHealthMin
        '
        Me.tb_Item_RegenerationHealthMin.Location = New System.Drawing.Point(99, 13)
        Me.tb_Item_RegenerationHealthMin.Name = "tb_Item_RegenerationHealthMin"
        Me.tb_Item_RegenerationHealthMin.Size = New System.Drawing.Size(34, 20)
        Me.tb_Item_RegenerationHealthMin.TabIndex = 121
        '
        'tb_Item_RegenerationManaMin
        '
        Me.tb_Item_RegenerationManaMin.Location = New System.Drawing.Point(99, 37)
        Me.tb_Item_RegenerationManaMin.Name = "tb_Item_RegenerationManaMin"
        Me.tb_Item_RegenerationManaMin.Size = New System.Drawing.Size(34, 20)
        Me.tb_Item_RegenerationManaMin.TabIndex = 123
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(6, 40)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(61, 13)
        Me.Label92.TabIndex = 124
        Me.Label92.Text = "MP Regen:"
        '
        'tb_Item_RegenerationStimanaMin
        '
        Me.tb_Item_RegenerationStimanaMin.Location = New System.Drawing.Point(99, 61)
        Me.tb_Item_RegenerationStimanaMin.Name = "tb_Item_RegenerationStimanaMin"
        Me.tb_Item_RegenerationStimanaMin.Size = New System.Drawing.Size(34, 20)
        Me.tb_Item_RegenerationStimanaMin.TabIndex = 125
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(6, 64)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(68, 13)
        Me.Label91.TabIndex = 126
        Me.Label91.Text = "STM Regen:"
        '
        'tb_Item_AdditionHealthMin
        '
        Me.tb_Item_AdditionHealthMin.Location = New System.Drawing.Point(99, 85)
        Me.tb_Item_AdditionHealthMin.Name = "tb_Item_AdditionHealthMin"
        Me.tb_Item_AdditionHealthMin.Size = New System.Drawing.Size(34, 20)
        Me.tb_Item_AdditionHealthMin.TabIndex = 127
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(6, 88)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(47, 13)
        Me.Label90.TabIndex = 128
        Me.Label90.Text = "Add HP:"
        '
        'tb_Item_AdditionManaMin
        '
        Me.tb_Item_AdditionManaMin.Location = New System.Drawing.Point(99, 109)
        Me.tb_Item_AdditionManaMin.Name = "tb_Item_AdditionManaMin"
        Me.tb_Item_AdditionManaMin.Size = New System.Drawing.Size(34, 20)
        Me.tb_Item_AdditionManaMin.TabIndex = 129
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(6, 112)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(48, 13)
        Me.Label89.TabIndex = 130
        Me.Label89.Text = "Add MP:"
        '
        'tb_Item_AdditionStimanaMin
        '
        Me.tb_Item_AdditionStimanaMin.Location = New System.Drawing.Point(99, 133)
        Me.tb_Item_AdditionStimanaMin.Name = "tb_Item_AdditionStimanaMin"
        Me.tb_Item_AdditionStimanaMin.Size = New System.Drawing.Size(34, 20)
        Me.tb_Item_AdditionStimanaMin.TabIndex = 131
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(6, 136)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(55, 13)
        Me.Label88.TabIndex = 132
        Me.Label88.Text = "Add STM:"
        '
        'tb_Item_MagicalSkillMin
        '
        Me.tb_Item_MagicalSkillMin.Location = New System.Drawing.Point(99, 156)
        Me.tb_Item_MagicalSkillMin.Name = "tb_Item_MagicalSkillMin"
        Me.tb_Item_MagicalSkillMin.Size = New System.Drawing.Size(34, 20)
        Me.tb_Item_MagicalSkillMin.TabIndex = 133
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(6, 159)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(69, 13)
        Me.Label87.TabIndex = 134
        Me.Label87.Text = "Magical Skill:"
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.tb_Item_MoveSpeedMax)
        Me.GroupBox17.Controls.Add(Me.Label94)
        Me.GroupBox17.Controls.Add(Me.tb_Item_MoveSpeedMin)
        Me.GroupBox17.Location = New System.Drawing.Point(599, 6)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(192, 52)
        Me.GroupBox17.TabIndex = 189
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Run Speed"
        '
        'tb_Item_MoveSpeedMax
        '
        Me.tb_Item_MoveSpeedMax.Location = New System.Drawing.Point(140, 20)
        Me.tb_Item_MoveSpeedMax.Name = "tb_Item_MoveSpeedMax"
        Me.tb_Item_MoveSpeedMax.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_MoveSpeedMax.TabIndex = 121
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(6, 23)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(64, 13)
        Me.Label94.TabIndex = 120
        Me.Label94.Text = "Run Speed:"
        '
        'tb_Item_MoveSpeedMin
        '
        Me.tb_Item_MoveSpeedMin.Location = New System.Drawing.Point(99, 20)
        Me.tb_Item_MoveSpeedMin.Name = "tb_Item_MoveSpeedMin"
        Me.tb_Item_MoveSpeedMin.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_MoveSpeedMin.TabIndex = 119
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.tb_Item_SpecialRegenerationStimanaMax)
        Me.GroupBox16.Controls.Add(Me.tb_Item_SpecialRegenerationStimanaMin)
        Me.GroupBox16.Controls.Add(Me.Label78)
        Me.GroupBox16.Controls.Add(Me.tb_Item_SpecialAttackRange)
        Me.GroupBox16.Controls.Add(Me.Label121)
        Me.GroupBox16.Controls.Add(Me.tb_Item_SpecialMagicalSkillMax)
        Me.GroupBox16.Controls.Add(Me.tb_Item_SpecialMagicalSkillMin)
        Me.GroupBox16.Controls.Add(Me.Label8)
        Me.GroupBox16.Controls.Add(Me.tb_Item_SpecialRegenerationHealthMax)
        Me.GroupBox16.Controls.Add(Me.tb_Item_SpecialRegenerationManaMax)
        Me.GroupBox16.Controls.Add(Me.tb_Item_SpecialMoveSpeedMax)
        Me.GroupBox16.Controls.Add(Me.tb_Item_SpecialAttackPowerLevelMax)
        Me.GroupBox16.Controls.Add(Me.tb_Item_SpecialAttackRatingLevelMax)
        Me.GroupBox16.Controls.Add(Me.tb_Item_SpecialAbsoptionMax)
        Me.GroupBox16.Controls.Add(Me.tb_Item_SpecialDefenceMax)
        Me.GroupBox16.Controls.Add(Me.Label72)
        Me.GroupBox16.Controls.Add(Me.tb_Item_SpecialAttackSpeed)
        Me.GroupBox16.Controls.Add(Me.tb_Item_SpecialAttackCritical)
        Me.GroupBox16.Controls.Add(Me.Label71)
        Me.GroupBox16.Controls.Add(Me.tb_Item_SpecialAttackPowerLevelMin)
        Me.GroupBox16.Controls.Add(Me.Label70)
        Me.GroupBox16.Controls.Add(Me.tb_Item_SpecialAttackRatingLevelMin)
        Me.GroupBox16.Controls.Add(Me.Label69)
        Me.GroupBox16.Controls.Add(Me.tb_Item_SpecialAbsoptionMin)
        Me.GroupBox16.Controls.Add(Me.Label68)
        Me.GroupBox16.Controls.Add(Me.tb_Item_SpecialDefenceMin)
        Me.GroupBox16.Controls.Add(Me.Label67)
        Me.GroupBox16.Controls.Add(Me.tb_Item_SpecialBlock)
        Me.GroupBox16.Controls.Add(Me.Label74)
        Me.GroupBox16.Controls.Add(Me.tb_Item_SpecialRegenerationHealthMin)
        Me.GroupBox16.Controls.Add(Me.Label76)
        Me.GroupBox16.Controls.Add(Me.tb_Item_SpecialRegenerationManaMin)
        Me.GroupBox16.Controls.Add(Me.Label75)
        Me.GroupBox16.Controls.Add(Me.tb_Item_SpecialMoveSpeedMin)
        Me.GroupBox16.Controls.Add(Me.Label77)
        Me.GroupBox16.Location = New System.Drawing.Point(402, 6)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(191, 372)
        Me.GroupBox16.TabIndex = 188
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "Spec Stats"
        '
        'tb_Item_SpecialRegenerationStimanaMax
        '
        Me.tb_Item_SpecialRegenerationStimanaMax.Location = New System.Drawing.Point(139, 273)
        Me.tb_Item_SpecialRegenerationStimanaMax.Name = "tb_Item_SpecialRegenerationStimanaMax"
        Me.tb_Item_SpecialRegenerationStimanaMax.Size = New System.Drawing.Size(34, 20)
        Me.tb_Item_SpecialRegenerationStimanaMax.TabIndex = 133
        '
        'tb_Item_SpecialRegenerationStimanaMin
        '
        Me.tb_Item_SpecialRegenerationStimanaMin.Location = New System.Drawing.Point(99, 273)
        Me.tb_Item_SpecialRegenerationStimanaMin.Name = "tb_Item_SpecialRegenerationStimanaMin"
        Me.tb_Item_SpecialRegenerationStimanaMin.Size = New System.Drawing.Size(34, 20)
        Me.tb_Item_SpecialRegenerationStimanaMin.TabIndex = 131
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(6, 276)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(63, 13)
        Me.Label78.TabIndex = 132
        Me.Label78.Text = "STM regen:"
        '
        'tb_Item_SpecialAttackRange
        '
        Me.tb_Item_SpecialAttackRange.Location = New System.Drawing.Point(99, 65)
        Me.tb_Item_SpecialAttackRange.Name = "tb_Item_SpecialAttackRange"
        Me.tb_Item_SpecialAttackRange.Size = New System.Drawing.Size(75, 20)
        Me.tb_Item_SpecialAttackRange.TabIndex = 129
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Location = New System.Drawing.Point(6, 68)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(76, 13)
        Me.Label121.TabIndex = 130
        Me.Label121.Text = "Attack Range:"
        '
        'tb_Item_SpecialMagicalSkillMax
        '
        Me.tb_Item_SpecialMagicalSkillMax.Location = New System.Drawing.Point(139, 325)
        Me.tb_Item_SpecialMagicalSkillMax.Name = "tb_Item_SpecialMagicalSkillMax"
        Me.tb_Item_SpecialMagicalSkillMax.Size = New System.Drawing.Size(34, 20)
        Me.tb_Item_SpecialMagicalSkillMax.TabIndex = 128
        '
        'tb_Item_SpecialMagicalSkillMin
        '
        Me.tb_Item_SpecialMagicalSkillMin.Location = New System.Drawing.Point(99, 325)
        Me.tb_Item_SpecialMagicalSkillMin.Name = "tb_Item_SpecialMagicalSkillMin"
        Me.tb_Item_SpecialMagicalSkillMin.Size = New System.Drawing.Size(34, 20)
        Me.tb_Item_SpecialMagicalSkillMin.TabIndex = 126
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(4, 327)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(69, 13)
        Me.Label8.TabIndex = 127
        Me.Label8.Text = "Magical Skill:"
        '
        'tb_Item_SpecialRegenerationHealthMax
        '
        Me.tb_Item_SpecialRegenerationHealthMax.Location = New System.Drawing.Point(139, 221)
        Me.tb_Item_SpecialRegenerationHealthMax.Name = "tb_Item_SpecialRegenerationHealthMax"
        Me.tb_Item_SpecialRegenerationHealthMax.Size = New System.Drawing.Size(34, 20)
        Me.tb_Item_SpecialRegenerationHealthMax.TabIndex = 123
        '
        'tb_Item_SpecialRegenerationManaMax
        '
        Me.tb_Item_SpecialRegenerationManaMax.Location = New System.Drawing.Point(139, 247)
        Me.tb_Item_SpecialRegenerationManaMax.Name = "tb_Item_SpecialRegenerationManaMax"
        Me.tb_Item_SpecialRegenerationManaMax.Size = New System.Drawing.Size(34, 20)
        Me.tb_Item_SpecialRegenerationManaMax.TabIndex = 124
        '
        'tb_Item_SpecialMoveSpeedMax
        '
        Me.tb_Item_SpecialMoveSpeedMax.Location = New System.Drawing.Point(139, 299)
        Me.tb_Item_SpecialMoveSpeedMax.Name = "tb_Item_SpecialMoveSpeedMax"
        Me.tb_Item_SpecialMoveSpeedMax.Size = New System.Drawing.Size(34, 20)
        Me.tb_Item_SpecialMoveSpeedMax.TabIndex = 125
        '
        'tb_Item_SpecialAttackPowerLevelMax
        '
        Me.tb_Item_SpecialAttackPowerLevelMax.Location = New System.Drawing.Point(140, 91)
        Me.tb_Item_SpecialAttackPowerLevelMax.Name = "tb_Item_SpecialAttackPowerLevelMax"
        Me.tb_Item_SpecialAttackPowerLevelMax.Size = New System.Drawing.Size(34, 20)
        Me.tb_Item_SpecialAttackPowerLevelMax.TabIndex = 119
        '
        'tb_Item_SpecialAttackRatingLevelMax
        '
        Me.tb_Item_SpecialAttackRatingLevelMax.Location = New System.Drawing.Point(140, 117)
        Me.tb_Item_SpecialAttackRatingLevelMax.Name = "tb_Item_SpecialAttackRatingLevelMax"
        Me.tb_Item_SpecialAttackRatingLevelMax.Size = New System.Drawing.Size(34, 20)
        Me.tb_Item_SpecialAttackRatingLevelMax.TabIndex = 120
        '
        'tb_Item_SpecialAbsoptionMax
        '
        Me.tb_Item_SpecialAbsoptionMax.Location = New System.Drawing.Point(140, 143)
        Me.tb_Item_SpecialAbsoptionMax.Name = "tb_Item_SpecialAbsoptionMax"
        Me.tb_Item_SpecialAbsoptionMax.Size = New System.Drawing.Size(34, 20)
        Me.tb_Item_SpecialAbsoptionMax.TabIndex = 121
        '
        'tb_Item_SpecialDefenceMax
        '
        Me.tb_Item_SpecialDefenceMax.Location = New System.Drawing.Point(140, 169)
        Me.tb_Item_SpecialDefenceMax.Name = "tb_Item_SpecialDefenceMax"
        Me.tb_Item_SpecialDefenceMax.Size = New System.Drawing.Size(34, 20)
        Me.tb_Item_SpecialDefenceMax.TabIndex = 122
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(6, 16)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(75, 13)
        Me.Label72.TabIndex = 98
        Me.Label72.Text = "Attack Speed:"
        '
        'tb_Item_SpecialAttackSpeed
        '
        Me.tb_Item_SpecialAttackSpeed.Location = New System.Drawing.Point(99, 13)
        Me.tb_Item_SpecialAttackSpeed.Name = "tb_Item_SpecialAttackSpeed"
        Me.tb_Item_SpecialAttackSpeed.Size = New System.Drawing.Size(75, 20)
        Me.tb_Item_SpecialAttackSpeed.TabIndex = 97
        '
        'tb_Item_SpecialAttackCritical
        '
        Me.tb_Item_SpecialAttackCritical.Location = New System.Drawing.Point(99, 39)
        Me.tb_Item_SpecialAttackCritical.Name = "tb_Item_SpecialAttackCritical"
        Me.tb_Item_SpecialAttackCritical.Size = New System.Drawing.Size(75, 20)
        Me.tb_Item_SpecialAttackCritical.TabIndex = 99
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(6, 42)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(75, 13)
        Me.Label71.TabIndex = 100
        Me.Label71.Text = "Attack Critical:"
        '
        'tb_Item_SpecialAttackPowerLevelMin
        '
        Me.tb_Item_SpecialAttackPowerLevelMin.Location = New System.Drawing.Point(99, 91)
        Me.tb_Item_SpecialAttackPowerLevelMin.Name = "tb_Item_SpecialAttackPowerLevelMin"
        Me.tb_Item_SpecialAttackPowerLevelMin.Size = New System.Drawing.Size(34, 20)
        Me.tb_Item_SpecialAttackPowerLevelMin.TabIndex = 101
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(7, 94)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(83, 13)
        Me.Label70.TabIndex = 102
        Me.Label70.Text = "Atk. Power LV/:"
        '
        'tb_Item_SpecialAttackRatingLevelMin
        '
        Me.tb_Item_SpecialAttackRatingLevelMin.Location = New System.Drawing.Point(99, 117)
        Me.tb_Item_SpecialAttackRatingLevelMin.Name = "tb_Item_SpecialAttackRatingLevelMin"
        Me.tb_Item_SpecialAttackRatingLevelMin.Size = New System.Drawing.Size(34, 20)
        Me.tb_Item_SpecialAttackRatingLevelMin.TabIndex = 103
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(7, 120)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(84, 13)
        Me.Label69.TabIndex = 104
        Me.Label69.Text = "Atk. Rating LV/:"
        '
        'tb_Item_SpecialAbsoptionMin
        '
        Me.tb_Item_SpecialAbsoptionMin.Location = New System.Drawing.Point(99, 143)
        Me.tb_Item_SpecialAbsoptionMin.Name = "tb_Item_SpecialAbsoptionMin"
        Me.tb_Item_SpecialAbsoptionMin.Size = New System.Drawing.Size(34, 20)
        Me.tb_Item_SpecialAbsoptionMin.TabIndex = 105
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(6, 146)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(43, 13)
        Me.Label68.TabIndex = 106
        Me.Label68.Text = "Absorp:"
        '
        'tb_Item_SpecialDefenceMin
        '
        Me.tb_Item_SpecialDefenceMin.Location = New System.Drawing.Point(99, 169)
        Me.tb_Item_SpecialDefenceMin.Name = "tb_Item_SpecialDefenceMin"
        Me.tb_Item_SpecialDefenceMin.Size = New System.Drawing.Size(34, 20)
        Me.tb_Item_SpecialDefenceMin.TabIndex = 107
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(6, 174)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(58, 13)
        Me.Label67.TabIndex = 108
        Me.Label67.Text = "Defensive:"
        '
        'tb_Item_SpecialBlock
        '
        Me.tb_Item_SpecialBlock.Location = New System.Drawing.Point(99, 195)
        Me.tb_Item_SpecialBlock.Name = "tb_Item_SpecialBlock"
        Me.tb_Item_SpecialBlock.Size = New System.Drawing.Size(75, 20)
        Me.tb_Item_SpecialBlock.TabIndex = 109
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(6, 198)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(37, 13)
        Me.Label74.TabIndex = 110
        Me.Label74.Text = "Block:"
        '
        'tb_Item_SpecialRegenerationHealthMin
        '
        Me.tb_Item_SpecialRegenerationHealthMin.Location = New System.Drawing.Point(99, 221)
        Me.tb_Item_SpecialRegenerationHealthMin.Name = "tb_Item_SpecialRegenerationHealthMin"
        Me.tb_Item_SpecialRegenerationHealthMin.Size = New System.Drawing.Size(34, 20)
        Me.tb_Item_SpecialRegenerationHealthMin.TabIndex = 111
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(6, 224)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(55, 13)
        Me.Label76.TabIndex = 112
        Me.Label76.Text = "HP regen:"
        '
        'tb_Item_SpecialRegenerationManaMin
        '
        Me.tb_Item_SpecialRegenerationManaMin.Location = New System.Drawing.Point(99, 247)
        Me.tb_Item_SpecialRegenerationManaMin.Name = "tb_Item_SpecialRegenerationManaMin"
        Me.tb_Item_SpecialRegenerationManaMin.Size = New System.Drawing.Size(34, 20)
        Me.tb_Item_SpecialRegenerationManaMin.TabIndex = 113
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(6, 250)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(56, 13)
        Me.Label75.TabIndex = 114
        Me.Label75.Text = "MP regen:"
        '
        'tb_Item_SpecialMoveSpeedMin
        '
        Me.tb_Item_SpecialMoveSpeedMin.Location = New System.Drawing.Point(99, 299)
        Me.tb_Item_SpecialMoveSpeedMin.Name = "tb_Item_SpecialMoveSpeedMin"
        Me.tb_Item_SpecialMoveSpeedMin.Size = New System.Drawing.Size(34, 20)
        Me.tb_Item_SpecialMoveSpeedMin.TabIndex = 115
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(5, 302)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(64, 13)
        Me.Label77.TabIndex = 116
        Me.Label77.Text = "Run Speed:"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.tb_Item_AbsorptionMax)
        Me.GroupBox15.Controls.Add(Me.tb_Item_DefenceMax)
        Me.GroupBox15.Controls.Add(Me.tb_Item_BlockMax)
        Me.GroupBox15.Controls.Add(Me.Label63)
        Me.GroupBox15.Controls.Add(Me.tb_Item_AbsorptionMin)
        Me.GroupBox15.Controls.Add(Me.tb_Item_DefenceMin)
        Me.GroupBox15.Controls.Add(Me.Label66)
        Me.GroupBox15.Controls.Add(Me.tb_Item_BlockMin)
        Me.GroupBox15.Controls.Add(Me.Label73)
        Me.GroupBox15.Location = New System.Drawing.Point(599, 223)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(192, 101)
        Me.GroupBox15.TabIndex = 187
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Item Defence"
        '
        'tb_Item_AbsorptionMax
        '
        Me.tb_Item_AbsorptionMax.Location = New System.Drawing.Point(139, 13)
        Me.tb_Item_AbsorptionMax.Name = "tb_Item_AbsorptionMax"
        Me.tb_Item_AbsorptionMax.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_AbsorptionMax.TabIndex = 97
        '
        'tb_Item_DefenceMax
        '
        Me.tb_Item_DefenceMax.Location = New System.Drawing.Point(139, 39)
        Me.tb_Item_DefenceMax.Name = "tb_Item_DefenceMax"
        Me.tb_Item_DefenceMax.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_DefenceMax.TabIndex = 98
        '
        'tb_Item_BlockMax
        '
        Me.tb_Item_BlockMax.Location = New System.Drawing.Point(139, 65)
        Me.tb_Item_BlockMax.Name = "tb_Item_BlockMax"
        Me.tb_Item_BlockMax.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_BlockMax.TabIndex = 99
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(6, 16)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(43, 13)
        Me.Label63.TabIndex = 92
        Me.Label63.Text = "Absorb:"
        '
        'tb_Item_AbsorptionMin
        '
        Me.tb_Item_AbsorptionMin.Location = New System.Drawing.Point(99, 13)
        Me.tb_Item_AbsorptionMin.Name = "tb_Item_AbsorptionMin"
        Me.tb_Item_AbsorptionMin.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_AbsorptionMin.TabIndex = 91
        '
        'tb_Item_DefenceMin
        '
        Me.tb_Item_DefenceMin.Location = New System.Drawing.Point(99, 39)
        Me.tb_Item_DefenceMin.Name = "tb_Item_DefenceMin"
        Me.tb_Item_DefenceMin.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_DefenceMin.TabIndex = 93
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(6, 42)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(58, 13)
        Me.Label66.TabIndex = 94
        Me.Label66.Text = "Defensive:"
        '
        'tb_Item_BlockMin
        '
        Me.tb_Item_BlockMin.Location = New System.Drawing.Point(99, 65)
        Me.tb_Item_BlockMin.Name = "tb_Item_BlockMin"
        Me.tb_Item_BlockMin.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_BlockMin.TabIndex = 95
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(6, 68)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(37, 13)
        Me.Label73.TabIndex = 96
        Me.Label73.Text = "Block:"
        '
        'tb_Item_ZhoonName
        '
        Me.tb_Item_ZhoonName.Location = New System.Drawing.Point(99, 19)
        Me.tb_Item_ZhoonName.Name = "tb_Item_ZhoonName"
        Me.tb_Item_ZhoonName.Size = New System.Drawing.Size(75, 20)
        Me.tb_Item_ZhoonName.TabIndex = 178
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.tb_Item_AttackRatingMax)
        Me.GroupBox14.Controls.Add(Me.tb_Item_AttackPowerMaxMax)
        Me.GroupBox14.Controls.Add(Me.tb_Item_AttackPowerMinMax)
        Me.GroupBox14.Controls.Add(Me.Label105)
        Me.GroupBox14.Controls.Add(Me.tb_Item_AttackPowerMaxMin)
        Me.GroupBox14.Controls.Add(Me.Label60)
        Me.GroupBox14.Controls.Add(Me.tb_Item_AttackPowerMinMin)
        Me.GroupBox14.Controls.Add(Me.tb_Item_AttackRange)
        Me.GroupBox14.Controls.Add(Me.Label61)
        Me.GroupBox14.Controls.Add(Me.tb_Item_AttackSpeed)
        Me.GroupBox14.Controls.Add(Me.Label62)
        Me.GroupBox14.Controls.Add(Me.tb_Item_AttackRatingMin)
        Me.GroupBox14.Controls.Add(Me.Label65)
        Me.GroupBox14.Controls.Add(Me.tb_Item_AttackCritical)
        Me.GroupBox14.Controls.Add(Me.Label64)
        Me.GroupBox14.Location = New System.Drawing.Point(204, 189)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(192, 189)
        Me.GroupBox14.TabIndex = 186
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Item attack stats"
        '
        'tb_Item_AttackRatingMax
        '
        Me.tb_Item_AttackRatingMax.Location = New System.Drawing.Point(139, 124)
        Me.tb_Item_AttackRatingMax.Name = "tb_Item_AttackRatingMax"
        Me.tb_Item_AttackRatingMax.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_AttackRatingMax.TabIndex = 95
        '
        'tb_Item_AttackPowerMaxMax
        '
        Me.tb_Item_AttackPowerMaxMax.Location = New System.Drawing.Point(139, 46)
        Me.tb_Item_AttackPowerMaxMax.Name = "tb_Item_AttackPowerMaxMax"
        Me.tb_Item_AttackPowerMaxMax.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_AttackPowerMaxMax.TabIndex = 94
        '
        'tb_Item_AttackPowerMinMax
        '
        Me.tb_Item_AttackPowerMinMax.Location = New System.Drawing.Point(139, 20)
        Me.tb_Item_AttackPowerMinMax.Name = "tb_Item_AttackPowerMinMax"
        Me.tb_Item_AttackPowerMinMax.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_AttackPowerMinMax.TabIndex = 93
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(6, 49)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(62, 13)
        Me.Label105.TabIndex = 92
        Me.Label105.Text = "Power max:"
        '
        'tb_Item_AttackPowerMaxMin
        '
        Me.tb_Item_AttackPowerMaxMin.Location = New System.Drawing.Point(99, 46)
        Me.tb_Item_AttackPowerMaxMin.Name = "tb_Item_AttackPowerMaxMin"
        Me.tb_Item_AttackPowerMaxMin.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_AttackPowerMaxMin.TabIndex = 91
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(6, 23)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(59, 13)
        Me.Label60.TabIndex = 82
        Me.Label60.Text = "Power min:"
        '
        'tb_Item_AttackPowerMinMin
        '
        Me.tb_Item_AttackPowerMinMin.Location = New System.Drawing.Point(99, 20)
        Me.tb_Item_AttackPowerMinMin.Name = "tb_Item_AttackPowerMinMin"
        Me.tb_Item_AttackPowerMinMin.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_AttackPowerMinMin.TabIndex = 81
        '
        'tb_Item_AttackRange
        '
        Me.tb_Item_AttackRange.Location = New System.Drawing.Point(99, 72)
        Me.tb_Item_AttackRange.Name = "tb_Item_AttackRange"
        Me.tb_Item_AttackRange.Size = New System.Drawing.Size(75, 20)
        Me.tb_Item_AttackRange.TabIndex = 83
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(6, 75)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(42, 13)
        Me.Label61.TabIndex = 84
        Me.Label61.Text = "Range:"
        '
        'tb_Item_AttackSpeed
        '
        Me.tb_Item_AttackSpeed.Location = New System.Drawing.Point(99, 98)
        Me.tb_Item_AttackSpeed.Name = "tb_Item_AttackSpeed"
        Me.tb_Item_AttackSpeed.Size = New System.Drawing.Size(75, 20)
        Me.tb_Item_AttackSpeed.TabIndex = 85
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(6, 101)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(41, 13)
        Me.Label62.TabIndex = 86
        Me.Label62.Text = "Speed:"
        '
        'tb_Item_AttackRatingMin
        '
        Me.tb_Item_AttackRatingMin.Location = New System.Drawing.Point(99, 124)
        Me.tb_Item_AttackRatingMin.Name = "tb_Item_AttackRatingMin"
        Me.tb_Item_AttackRatingMin.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_AttackRatingMin.TabIndex = 87
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(6, 127)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(75, 13)
        Me.Label65.TabIndex = 88
        Me.Label65.Text = "Attack Rating:"
        '
        'tb_Item_AttackCritical
        '
        Me.tb_Item_AttackCritical.Location = New System.Drawing.Point(99, 150)
        Me.tb_Item_AttackCritical.Name = "tb_Item_AttackCritical"
        Me.tb_Item_AttackCritical.Size = New System.Drawing.Size(75, 20)
        Me.tb_Item_AttackCritical.TabIndex = 89
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(6, 153)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(75, 13)
        Me.Label64.TabIndex = 90
        Me.Label64.Text = "Critical Rating:"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.tb_Item_PotionRegenerationStimanaMax)
        Me.GroupBox13.Controls.Add(Me.tb_Item_PotionRegenerationManaMax)
        Me.GroupBox13.Controls.Add(Me.tb_Item_PotionRegenerationHealthMax)
        Me.GroupBox13.Controls.Add(Me.Label56)
        Me.GroupBox13.Controls.Add(Me.tb_Item_PotionRegenerationHealthMin)
        Me.GroupBox13.Controls.Add(Me.tb_Item_PotionRegenerationManaMin)
        Me.GroupBox13.Controls.Add(Me.Label57)
        Me.GroupBox13.Controls.Add(Me.tb_Item_PotionRegenerationStimanaMin)
        Me.GroupBox13.Controls.Add(Me.Label58)
        Me.GroupBox13.Controls.Add(Me.tb_Item_PotionStore)
        Me.GroupBox13.Controls.Add(Me.Label59)
        Me.GroupBox13.Location = New System.Drawing.Point(402, 384)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(191, 128)
        Me.GroupBox13.TabIndex = 185
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Recovery and Potion"
        '
        'tb_Item_PotionRegenerationStimanaMax
        '
        Me.tb_Item_PotionRegenerationStimanaMax.Location = New System.Drawing.Point(140, 71)
        Me.tb_Item_PotionRegenerationStimanaMax.Name = "tb_Item_PotionRegenerationStimanaMax"
        Me.tb_Item_PotionRegenerationStimanaMax.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_PotionRegenerationStimanaMax.TabIndex = 83
        '
        'tb_Item_PotionRegenerationManaMax
        '
        Me.tb_Item_PotionRegenerationManaMax.Location = New System.Drawing.Point(140, 45)
        Me.tb_Item_PotionRegenerationManaMax.Name = "tb_Item_PotionRegenerationManaMax"
        Me.tb_Item_PotionRegenerationManaMax.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_PotionRegenerationManaMax.TabIndex = 82
        '
        'tb_Item_PotionRegenerationHealthMax
        '
        Me.tb_Item_PotionRegenerationHealthMax.Location = New System.Drawing.Point(140, 19)
        Me.tb_Item_PotionRegenerationHealthMax.Name = "tb_Item_PotionRegenerationHealthMax"
        Me.tb_Item_PotionRegenerationHealthMax.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_PotionRegenerationHealthMax.TabIndex = 81
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(7, 22)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(69, 13)
        Me.Label56.TabIndex = 74
        Me.Label56.Text = "HP recovery:"
        '
        'tb_Item_PotionRegenerationHealthMin
        '
        Me.tb_Item_PotionRegenerationHealthMin.Location = New System.Drawing.Point(100, 19)
        Me.tb_Item_PotionRegenerationHealthMin.Name = "tb_Item_PotionRegenerationHealthMin"
        Me.tb_Item_PotionRegenerationHealthMin.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_PotionRegenerationHealthMin.TabIndex = 73
        '
        'tb_Item_PotionRegenerationManaMin
        '
        Me.tb_Item_PotionRegenerationManaMin.Location = New System.Drawing.Point(100, 45)
        Me.tb_Item_PotionRegenerationManaMin.Name = "tb_Item_PotionRegenerationManaMin"
        Me.tb_Item_PotionRegenerationManaMin.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_PotionRegenerationManaMin.TabIndex = 75
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(7, 48)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(70, 13)
        Me.Label57.TabIndex = 76
        Me.Label57.Text = "MP recovery:"
        '
        'tb_Item_PotionRegenerationStimanaMin
        '
        Me.tb_Item_PotionRegenerationStimanaMin.Location = New System.Drawing.Point(100, 71)
        Me.tb_Item_PotionRegenerationStimanaMin.Name = "tb_Item_PotionRegenerationStimanaMin"
        Me.tb_Item_PotionRegenerationStimanaMin.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_PotionRegenerationStimanaMin.TabIndex = 77
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(7, 74)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(77, 13)
        Me.Label58.TabIndex = 78
        Me.Label58.Text = "STM recovery:"
        '
        'tb_Item_PotionStore
        '
        Me.tb_Item_PotionStore.Location = New System.Drawing.Point(100, 97)
        Me.tb_Item_PotionStore.Name = "tb_Item_PotionStore"
        Me.tb_Item_PotionStore.Size = New System.Drawing.Size(75, 20)
        Me.tb_Item_PotionStore.TabIndex = 79
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(7, 100)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(68, 13)
        Me.Label59.TabIndex = 80
        Me.Label59.Text = "Potion Store:"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(6, 22)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(72, 13)
        Me.Label46.TabIndex = 179
        Me.Label46.Text = "Zhoon Name:"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.tb_Item_IntegrityMax)
        Me.GroupBox12.Controls.Add(Me.Label50)
        Me.GroupBox12.Controls.Add(Me.Label46)
        Me.GroupBox12.Controls.Add(Me.tb_Item_IntegrityMin)
        Me.GroupBox12.Controls.Add(Me.tb_Item_ZhoonName)
        Me.GroupBox12.Controls.Add(Me.tb_Item_Weight)
        Me.GroupBox12.Controls.Add(Me.Label51)
        Me.GroupBox12.Controls.Add(Me.tb_Item_Price)
        Me.GroupBox12.Controls.Add(Me.Label32)
        Me.GroupBox12.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(192, 131)
        Me.GroupBox12.TabIndex = 184
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "General Information"
        '
        'tb_Item_IntegrityMax
        '
        Me.tb_Item_IntegrityMax.Location = New System.Drawing.Point(140, 45)
        Me.tb_Item_IntegrityMax.Name = "tb_Item_IntegrityMax"
        Me.tb_Item_IntegrityMax.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_IntegrityMax.TabIndex = 65
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(6, 48)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(47, 13)
        Me.Label50.TabIndex = 60
        Me.Label50.Text = "Integrity:"
        '
        'tb_Item_IntegrityMin
        '
        Me.tb_Item_IntegrityMin.Location = New System.Drawing.Point(99, 45)
        Me.tb_Item_IntegrityMin.Name = "tb_Item_IntegrityMin"
        Me.tb_Item_IntegrityMin.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_IntegrityMin.TabIndex = 59
        '
        'tb_Item_Weight
        '
        Me.tb_Item_Weight.Location = New System.Drawing.Point(99, 71)
        Me.tb_Item_Weight.Name = "tb_Item_Weight"
        Me.tb_Item_Weight.Size = New System.Drawing.Size(75, 20)
        Me.tb_Item_Weight.TabIndex = 61
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(6, 74)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(44, 13)
        Me.Label51.TabIndex = 62
        Me.Label51.Text = "Weight:"
        '
        'tb_Item_Price
        '
        Me.tb_Item_Price.Location = New System.Drawing.Point(99, 97)
        Me.tb_Item_Price.Name = "tb_Item_Price"
        Me.tb_Item_Price.Size = New System.Drawing.Size(75, 20)
        Me.tb_Item_Price.TabIndex = 63
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(6, 100)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(34, 13)
        Me.Label32.TabIndex = 64
        Me.Label32.Text = "Price:"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.tb_Item_FireMax)
        Me.GroupBox11.Controls.Add(Me.tb_Item_IceMax)
        Me.GroupBox11.Controls.Add(Me.tb_Item_LightingMax)
        Me.GroupBox11.Controls.Add(Me.tb_Item_PoisionMax)
        Me.GroupBox11.Controls.Add(Me.tb_Item_OrganismMax)
        Me.GroupBox11.Controls.Add(Me.Label52)
        Me.GroupBox11.Controls.Add(Me.tb_Item_OrganismMin)
        Me.GroupBox11.Controls.Add(Me.tb_Item_FireMin)
        Me.GroupBox11.Controls.Add(Me.Label79)
        Me.GroupBox11.Controls.Add(Me.Label53)
        Me.GroupBox11.Controls.Add(Me.tb_Item_IceMin)
        Me.GroupBox11.Controls.Add(Me.tb_Item_LightingMin)
        Me.GroupBox11.Controls.Add(Me.Label54)
        Me.GroupBox11.Controls.Add(Me.tb_Item_PoisionMin)
        Me.GroupBox11.Controls.Add(Me.Label55)
        Me.GroupBox11.Location = New System.Drawing.Point(599, 64)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(192, 153)
        Me.GroupBox11.TabIndex = 183
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Resistance"
        '
        'tb_Item_FireMax
        '
        Me.tb_Item_FireMax.Location = New System.Drawing.Point(139, 41)
        Me.tb_Item_FireMax.Name = "tb_Item_FireMax"
        Me.tb_Item_FireMax.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_FireMax.TabIndex = 150
        '
        'tb_Item_IceMax
        '
        Me.tb_Item_IceMax.Location = New System.Drawing.Point(139, 67)
        Me.tb_Item_IceMax.Name = "tb_Item_IceMax"
        Me.tb_Item_IceMax.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_IceMax.TabIndex = 153
        '
        'tb_Item_LightingMax
        '
        Me.tb_Item_LightingMax.Location = New System.Drawing.Point(139, 93)
        Me.tb_Item_LightingMax.Name = "tb_Item_LightingMax"
        Me.tb_Item_LightingMax.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_LightingMax.TabIndex = 151
        '
        'tb_Item_PoisionMax
        '
        Me.tb_Item_PoisionMax.Location = New System.Drawing.Point(139, 119)
        Me.tb_Item_PoisionMax.Name = "tb_Item_PoisionMax"
        Me.tb_Item_PoisionMax.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_PoisionMax.TabIndex = 152
        '
        'tb_Item_OrganismMax
        '
        Me.tb_Item_OrganismMax.Location = New System.Drawing.Point(139, 15)
        Me.tb_Item_OrganismMax.Name = "tb_Item_OrganismMax"
        Me.tb_Item_OrganismMax.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_OrganismMax.TabIndex = 149
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(6, 18)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(47, 13)
        Me.Label52.TabIndex = 66
        Me.Label52.Text = "Organic:"
        '
        'tb_Item_OrganismMin
        '
        Me.tb_Item_OrganismMin.Location = New System.Drawing.Point(99, 15)
        Me.tb_Item_OrganismMin.Name = "tb_Item_OrganismMin"
        Me.tb_Item_OrganismMin.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_OrganismMin.TabIndex = 65
        '
        'tb_Item_FireMin
        '
        Me.tb_Item_FireMin.Location = New System.Drawing.Point(99, 41)
        Me.tb_Item_FireMin.Name = "tb_Item_FireMin"
        Me.tb_Item_FireMin.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_FireMin.TabIndex = 67
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(6, 70)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(33, 13)
        Me.Label79.TabIndex = 148
        Me.Label79.Text = "Frost:"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(6, 44)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(27, 13)
        Me.Label53.TabIndex = 68
        Me.Label53.Text = "Fire:"
        '
        'tb_Item_IceMin
        '
        Me.tb_Item_IceMin.Location = New System.Drawing.Point(99, 67)
        Me.tb_Item_IceMin.Name = "tb_Item_IceMin"
        Me.tb_Item_IceMin.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_IceMin.TabIndex = 147
        '
        'tb_Item_LightingMin
        '
        Me.tb_Item_LightingMin.Location = New System.Drawing.Point(99, 93)
        Me.tb_Item_LightingMin.Name = "tb_Item_LightingMin"
        Me.tb_Item_LightingMin.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_LightingMin.TabIndex = 69
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(6, 96)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(47, 13)
        Me.Label54.TabIndex = 70
        Me.Label54.Text = "Lighting:"
        '
        'tb_Item_PoisionMin
        '
        Me.tb_Item_PoisionMin.Location = New System.Drawing.Point(99, 119)
        Me.tb_Item_PoisionMin.Name = "tb_Item_PoisionMin"
        Me.tb_Item_PoisionMin.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_PoisionMin.TabIndex = 71
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(6, 122)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(44, 13)
        Me.Label55.TabIndex = 72
        Me.Label55.Text = "Poision:"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.cb_Item_AdditionSpecialMechanican)
        Me.GroupBox10.Controls.Add(Me.cb_Item_AdditionSpecialMagican)
        Me.GroupBox10.Controls.Add(Me.cb_Item_AdditionSpecialFighter)
        Me.GroupBox10.Controls.Add(Me.cb_Item_AdditionSpecialPriestess)
        Me.GroupBox10.Controls.Add(Me.cb_Item_AdditionSpecialPikeman)
        Me.GroupBox10.Controls.Add(Me.cb_Item_AdditionSpecialAtalanta)
        Me.GroupBox10.Controls.Add(Me.cb_Item_AdditionSpecialArcher)
        Me.GroupBox10.Controls.Add(Me.cb_Item_AdditionSpecialKnight)
        Me.GroupBox10.Location = New System.Drawing.Point(204, 384)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(192, 128)
        Me.GroupBox10.TabIndex = 182
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Addition Spec:"
        '
        'cb_Item_AdditionSpecialMechanican
        '
        Me.cb_Item_AdditionSpecialMechanican.AutoSize = True
        Me.cb_Item_AdditionSpecialMechanican.Location = New System.Drawing.Point(6, 19)
        Me.cb_Item_AdditionSpecialMechanican.Name = "cb_Item_AdditionSpecialMechanican"
        Me.cb_Item_AdditionSpecialMechanican.Size = New System.Drawing.Size(87, 17)
        Me.cb_Item_AdditionSpecialMechanican.TabIndex = 149
        Me.cb_Item_AdditionSpecialMechanican.Text = "Mechanician"
        Me.cb_Item_AdditionSpecialMechanican.UseVisualStyleBackColor = True
        '
        'cb_Item_AdditionSpecialMagican
        '
        Me.cb_Item_AdditionSpecialMagican.AutoSize = True
        Me.cb_Item_AdditionSpecialMagican.Location = New System.Drawing.Point(99, 90)
        Me.cb_Item_AdditionSpecialMagican.Name = "cb_Item_AdditionSpecialMagican"
        Me.cb_Item_AdditionSpecialMagican.Size = New System.Drawing.Size(67, 17)
        Me.cb_Item_AdditionSpecialMagican.TabIndex = 156
        Me.cb_Item_AdditionSpecialMagican.Text = "Magican"
        Me.cb_Item_AdditionSpecialMagican.UseVisualStyleBackColor = True
        '
        'cb_Item_AdditionSpecialFighter
        '
        Me.cb_Item_AdditionSpecialFighter.AutoSize = True
        Me.cb_Item_AdditionSpecialFighter.Location = New System.Drawing.Point(6, 42)
        Me.cb_Item_AdditionSpecialFighter.Name = "cb_Item_AdditionSpecialFighter"
        Me.cb_Item_AdditionSpecialFighter.Size = New System.Drawing.Size(58, 17)
        Me.cb_Item_AdditionSpecialFighter.TabIndex = 150
        Me.cb_Item_AdditionSpecialFighter.Text = "Fighter"
        Me.cb_Item_AdditionSpecialFighter.UseVisualStyleBackColor = True
        '
        'cb_Item_AdditionSpecialPriestess
        '
        Me.cb_Item_AdditionSpecialPriestess.AutoSize = True
        Me.cb_Item_AdditionSpecialPriestess.Location = New System.Drawing.Point(99, 67)
        Me.cb_Item_AdditionSpecialPriestess.Name = "cb_Item_AdditionSpecialPriestess"
        Me.cb_Item_AdditionSpecialPriestess.Size = New System.Drawing.Size(68, 17)
        Me.cb_Item_AdditionSpecialPriestess.TabIndex = 155
        Me.cb_Item_AdditionSpecialPriestess.Text = "Priestess"
        Me.cb_Item_AdditionSpecialPriestess.UseVisualStyleBackColor = True
        '
        'cb_Item_AdditionSpecialPikeman
        '
        Me.cb_Item_AdditionSpecialPikeman.AutoSize = True
        Me.cb_Item_AdditionSpecialPikeman.Location = New System.Drawing.Point(6, 65)
        Me.cb_Item_AdditionSpecialPikeman.Name = "cb_Item_AdditionSpecialPikeman"
        Me.cb_Item_AdditionSpecialPikeman.Size = New System.Drawing.Size(67, 17)
        Me.cb_Item_AdditionSpecialPikeman.TabIndex = 151
        Me.cb_Item_AdditionSpecialPikeman.Text = "Pikeman"
        Me.cb_Item_AdditionSpecialPikeman.UseVisualStyleBackColor = True
        '
        'cb_Item_AdditionSpecialAtalanta
        '
        Me.cb_Item_AdditionSpecialAtalanta.AutoSize = True
        Me.cb_Item_AdditionSpecialAtalanta.Location = New System.Drawing.Point(99, 44)
        Me.cb_Item_AdditionSpecialAtalanta.Name = "cb_Item_AdditionSpecialAtalanta"
        Me.cb_Item_AdditionSpecialAtalanta.Size = New System.Drawing.Size(65, 17)
        Me.cb_Item_AdditionSpecialAtalanta.TabIndex = 154
        Me.cb_Item_AdditionSpecialAtalanta.Text = "Atalanta"
        Me.cb_Item_AdditionSpecialAtalanta.UseVisualStyleBackColor = True
        '
        'cb_Item_AdditionSpecialArcher
        '
        Me.cb_Item_AdditionSpecialArcher.AutoSize = True
        Me.cb_Item_AdditionSpecialArcher.Location = New System.Drawing.Point(6, 88)
        Me.cb_Item_AdditionSpecialArcher.Name = "cb_Item_AdditionSpecialArcher"
        Me.cb_Item_AdditionSpecialArcher.Size = New System.Drawing.Size(57, 17)
        Me.cb_Item_AdditionSpecialArcher.TabIndex = 152
        Me.cb_Item_AdditionSpecialArcher.Text = "Archer"
        Me.cb_Item_AdditionSpecialArcher.UseVisualStyleBackColor = True
        '
        'cb_Item_AdditionSpecialKnight
        '
        Me.cb_Item_AdditionSpecialKnight.AutoSize = True
        Me.cb_Item_AdditionSpecialKnight.Location = New System.Drawing.Point(99, 21)
        Me.cb_Item_AdditionSpecialKnight.Name = "cb_Item_AdditionSpecialKnight"
        Me.cb_Item_AdditionSpecialKnight.Size = New System.Drawing.Size(56, 17)
        Me.cb_Item_AdditionSpecialKnight.TabIndex = 153
        Me.cb_Item_AdditionSpecialKnight.Text = "Knight"
        Me.cb_Item_AdditionSpecialKnight.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.cb_Item_PrimarySpecialMechanican)
        Me.GroupBox9.Controls.Add(Me.cb_Item_PrimarySpecialMagican)
        Me.GroupBox9.Controls.Add(Me.cb_Item_PrimarySpecialFighter)
        Me.GroupBox9.Controls.Add(Me.cb_Item_PrimarySpecialPriestess)
        Me.GroupBox9.Controls.Add(Me.cb_Item_PrimarySpecialPikeman)
        Me.GroupBox9.Controls.Add(Me.cb_Item_PrimarySpecialAtalanta)
        Me.GroupBox9.Controls.Add(Me.cb_Item_PrimarySpecialArcher)
        Me.GroupBox9.Controls.Add(Me.cb_Item_PrimarySpecialKnight)
        Me.GroupBox9.Location = New System.Drawing.Point(6, 386)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(192, 126)
        Me.GroupBox9.TabIndex = 181
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Primary Spec:"
        '
        'cb_Item_PrimarySpecialMechanican
        '
        Me.cb_Item_PrimarySpecialMechanican.AutoSize = True
        Me.cb_Item_PrimarySpecialMechanican.Location = New System.Drawing.Point(6, 19)
        Me.cb_Item_PrimarySpecialMechanican.Name = "cb_Item_PrimarySpecialMechanican"
        Me.cb_Item_PrimarySpecialMechanican.Size = New System.Drawing.Size(87, 17)
        Me.cb_Item_PrimarySpecialMechanican.TabIndex = 149
        Me.cb_Item_PrimarySpecialMechanican.Text = "Mechanician"
        Me.cb_Item_PrimarySpecialMechanican.UseVisualStyleBackColor = True
        '
        'cb_Item_PrimarySpecialMagican
        '
        Me.cb_Item_PrimarySpecialMagican.AutoSize = True
        Me.cb_Item_PrimarySpecialMagican.Location = New System.Drawing.Point(99, 90)
        Me.cb_Item_PrimarySpecialMagican.Name = "cb_Item_PrimarySpecialMagican"
        Me.cb_Item_PrimarySpecialMagican.Size = New System.Drawing.Size(67, 17)
        Me.cb_Item_PrimarySpecialMagican.TabIndex = 156
        Me.cb_Item_PrimarySpecialMagican.Text = "Magican"
        Me.cb_Item_PrimarySpecialMagican.UseVisualStyleBackColor = True
        '
        'cb_Item_PrimarySpecialFighter
        '
        Me.cb_Item_PrimarySpecialFighter.AutoSize = True
        Me.cb_Item_PrimarySpecialFighter.Location = New System.Drawing.Point(6, 42)
        Me.cb_Item_PrimarySpecialFighter.Name = "cb_Item_PrimarySpecialFighter"
        Me.cb_Item_PrimarySpecialFighter.Size = New System.Drawing.Size(58, 17)
        Me.cb_Item_PrimarySpecialFighter.TabIndex = 150
        Me.cb_Item_PrimarySpecialFighter.Text = "Fighter"
        Me.cb_Item_PrimarySpecialFighter.UseVisualStyleBackColor = True
        '
        'cb_Item_PrimarySpecialPriestess
        '
        Me.cb_Item_PrimarySpecialPriestess.AutoSize = True
        Me.cb_Item_PrimarySpecialPriestess.Location = New System.Drawing.Point(99, 67)
        Me.cb_Item_PrimarySpecialPriestess.Name = "cb_Item_PrimarySpecialPriestess"
        Me.cb_Item_PrimarySpecialPriestess.Size = New System.Drawing.Size(68, 17)
        Me.cb_Item_PrimarySpecialPriestess.TabIndex = 155
        Me.cb_Item_PrimarySpecialPriestess.Text = "Priestess"
        Me.cb_Item_PrimarySpecialPriestess.UseVisualStyleBackColor = True
        '
        'cb_Item_PrimarySpecialPikeman
        '
        Me.cb_Item_PrimarySpecialPikeman.AutoSize = True
        Me.cb_Item_PrimarySpecialPikeman.Location = New System.Drawing.Point(6, 65)
        Me.cb_Item_PrimarySpecialPikeman.Name = "cb_Item_PrimarySpecialPikeman"
        Me.cb_Item_PrimarySpecialPikeman.Size = New System.Drawing.Size(67, 17)
        Me.cb_Item_PrimarySpecialPikeman.TabIndex = 151
        Me.cb_Item_PrimarySpecialPikeman.Text = "Pikeman"
        Me.cb_Item_PrimarySpecialPikeman.UseVisualStyleBackColor = True
        '
        'cb_Item_PrimarySpecialAtalanta
        '
        Me.cb_Item_PrimarySpecialAtalanta.AutoSize = True
        Me.cb_Item_PrimarySpecialAtalanta.Location = New System.Drawing.Point(99, 44)
        Me.cb_Item_PrimarySpecialAtalanta.Name = "cb_Item_PrimarySpecialAtalanta"
        Me.cb_Item_PrimarySpecialAtalanta.Size = New System.Drawing.Size(65, 17)
        Me.cb_Item_PrimarySpecialAtalanta.TabIndex = 154
        Me.cb_Item_PrimarySpecialAtalanta.Text = "Atalanta"
        Me.cb_Item_PrimarySpecialAtalanta.UseVisualStyleBackColor = True
        '
        'cb_Item_PrimarySpecialArcher
        '
        Me.cb_Item_PrimarySpecialArcher.AutoSize = True
        Me.cb_Item_PrimarySpecialArcher.Location = New System.Drawing.Point(6, 88)
        Me.cb_Item_PrimarySpecialArcher.Name = "cb_Item_PrimarySpecialArcher"
        Me.cb_Item_PrimarySpecialArcher.Size = New System.Drawing.Size(57, 17)
        Me.cb_Item_PrimarySpecialArcher.TabIndex = 152
        Me.cb_Item_PrimarySpecialArcher.Text = "Archer"
        Me.cb_Item_PrimarySpecialArcher.UseVisualStyleBackColor = True
        '
        'cb_Item_PrimarySpecialKnight
        '
        Me.cb_Item_PrimarySpecialKnight.AutoSize = True
        Me.cb_Item_PrimarySpecialKnight.Location = New System.Drawing.Point(99, 21)
        Me.cb_Item_PrimarySpecialKnight.Name = "cb_Item_PrimarySpecialKnight"
        Me.cb_Item_PrimarySpecialKnight.Size = New System.Drawing.Size(56, 17)
        Me.cb_Item_PrimarySpecialKnight.TabIndex = 153
        Me.cb_Item_PrimarySpecialKnight.Text = "Knight"
        Me.cb_Item_PrimarySpecialKnight.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label4)
        Me.GroupBox8.Controls.Add(Me.Label7)
        Me.GroupBox8.Controls.Add(Me.tb_Item_Occurrence_Limit)
        Me.GroupBox8.Controls.Add(Me.tb_Item_UniqueType)
        Me.GroupBox8.Controls.Add(Me.Label6)
        Me.GroupBox8.Controls.Add(Me.tb_Item_MaximunAmount)
        Me.GroupBox8.Controls.Add(Me.Label3)
        Me.GroupBox8.Controls.Add(Me.tb_Item_Effect_Settings)
        Me.GroupBox8.Controls.Add(Me.Label44)
        Me.GroupBox8.Controls.Add(Me.tb_Item_Name)
        Me.GroupBox8.Controls.Add(Me.tb_Item_EnglishName)
        Me.GroupBox8.Controls.Add(Me.Label48)
        Me.GroupBox8.Controls.Add(Me.Label45)
        Me.GroupBox8.Controls.Add(Me.tb_Item_QuestID)
        Me.GroupBox8.Controls.Add(Me.Label47)
        Me.GroupBox8.Controls.Add(Me.tb_Item_Code)
        Me.GroupBox8.Location = New System.Drawing.Point(6, 143)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(192, 235)
        Me.GroupBox8.TabIndex = 180
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Item infomation"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 122)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(93, 13)
        Me.Label4.TabIndex = 70
        Me.Label4.Text = "Occurrence_Limit:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(7, 200)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(71, 13)
        Me.Label7.TabIndex = 85
        Me.Label7.Text = "Unique Type:"
        '
        'tb_Item_Occurrence_Limit
        '
        Me.tb_Item_Occurrence_Limit.Location = New System.Drawing.Point(100, 119)
        Me.tb_Item_Occurrence_Limit.Name = "tb_Item_Occurrence_Limit"
        Me.tb_Item_Occurrence_Limit.Size = New System.Drawing.Size(75, 20)
        Me.tb_Item_Occurrence_Limit.TabIndex = 70
        '
        'tb_Item_UniqueType
        '
        Me.tb_Item_UniqueType.Location = New System.Drawing.Point(100, 197)
        Me.tb_Item_UniqueType.Name = "tb_Item_UniqueType"
        Me.tb_Item_UniqueType.Size = New System.Drawing.Size(75, 20)
        Me.tb_Item_UniqueType.TabIndex = 84
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(7, 174)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(91, 13)
        Me.Label6.TabIndex = 83
        Me.Label6.Text = "Maximun Amount:"
        '
        'tb_Item_MaximunAmount
        '
        Me.tb_Item_MaximunAmount.Location = New System.Drawing.Point(100, 171)
        Me.tb_Item_MaximunAmount.Name = "tb_Item_MaximunAmount"
        Me.tb_Item_MaximunAmount.Size = New System.Drawing.Size(75, 20)
        Me.tb_Item_MaximunAmount.TabIndex = 82
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 148)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 13)
        Me.Label3.TabIndex = 65
        Me.Label3.Text = "Effect Settings:"
        '
        'tb_Item_Effect_Settings
        '
        Me.tb_Item_Effect_Settings.Location = New System.Drawing.Point(100, 145)
        Me.tb_Item_Effect_Settings.Name = "tb_Item_Effect_Settings"
        Me.tb_Item_Effect_Settings.Size = New System.Drawing.Size(75, 20)
        Me.tb_Item_Effect_Settings.TabIndex = 64
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(6, 18)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(58, 13)
        Me.Label44.TabIndex = 48
        Me.Label44.Text = "Jap Name:"
        '
        'tb_Item_Name
        '
        Me.tb_Item_Name.Location = New System.Drawing.Point(99, 15)
        Me.tb_Item_Name.Name = "tb_Item_Name"
        Me.tb_Item_Name.Size = New System.Drawing.Size(75, 20)
        Me.tb_Item_Name.TabIndex = 47
        '
        'tb_Item_EnglishName
        '
        Me.tb_Item_EnglishName.Location = New System.Drawing.Point(100, 41)
        Me.tb_Item_EnglishName.Name = "tb_Item_EnglishName"
        Me.tb_Item_EnglishName.Size = New System.Drawing.Size(75, 20)
        Me.tb_Item_EnglishName.TabIndex = 49
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(7, 96)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(52, 13)
        Me.Label48.TabIndex = 56
        Me.Label48.Text = "Quest ID:"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(7, 44)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(38, 13)
        Me.Label45.TabIndex = 50
        Me.Label45.Text = "Name:"
        '
        'tb_Item_QuestID
        '
        Me.tb_Item_QuestID.Location = New System.Drawing.Point(100, 93)
        Me.tb_Item_QuestID.Name = "tb_Item_QuestID"
        Me.tb_Item_QuestID.Size = New System.Drawing.Size(75, 20)
        Me.tb_Item_QuestID.TabIndex = 55
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(7, 70)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(58, 13)
        Me.Label47.TabIndex = 54
        Me.Label47.Text = "Item Code:"
        '
        'tb_Item_Code
        '
        Me.tb_Item_Code.Location = New System.Drawing.Point(100, 67)
        Me.tb_Item_Code.Name = "tb_Item_Code"
        Me.tb_Item_Code.Size = New System.Drawing.Size(75, 20)
        Me.tb_Item_Code.TabIndex = 53
        '
        'tb_Item_EffectColorBlinkTime
        '
        Me.tb_Item_EffectColorBlinkTime.BackColor = System.Drawing.SystemColors.Window
        Me.tb_Item_EffectColorBlinkTime.Location = New System.Drawing.Point(117, 139)
        Me.tb_Item_EffectColorBlinkTime.Name = "tb_Item_EffectColorBlinkTime"
        Me.tb_Item_EffectColorBlinkTime.Size = New System.Drawing.Size(33, 20)
        Me.tb_Item_EffectColorBlinkTime.TabIndex = 73
        '
        'tb_Item_EffectColorAlpha
        '
        Me.tb_Item_EffectColorAlpha.BackColor = System.Drawing.SystemColors.Window
        Me.tb_Item_EffectColorAlpha.Location = New System.Drawing.Point(83, 139)
        Me.tb_Item_EffectColorAlpha.Name = "tb_Item_EffectColorAlpha"
        Me.tb_Item_EffectColorAlpha.Size = New System.Drawing.Size(33, 20)
        Me.tb_Item_EffectColorAlpha.TabIndex = 72
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 142)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(68, 13)
        Me.Label5.TabIndex = 70
        Me.Label5.Text = "Alpha / Blink"
        '
        'tb_Item_EffectColorRed
        '
        Me.tb_Item_EffectColorRed.BackColor = System.Drawing.Color.Tomato
        Me.tb_Item_EffectColorRed.Location = New System.Drawing.Point(151, 15)
        Me.tb_Item_EffectColorRed.Name = "tb_Item_EffectColorRed"
        Me.tb_Item_EffectColorRed.Size = New System.Drawing.Size(33, 20)
        Me.tb_Item_EffectColorRed.TabIndex = 61
        '
        'tb_Item_EffectColorGreen
        '
        Me.tb_Item_EffectColorGreen.BackColor = System.Drawing.Color.ForestGreen
        Me.tb_Item_EffectColorGreen.Location = New System.Drawing.Point(117, 15)
        Me.tb_Item_EffectColorGreen.Name = "tb_Item_EffectColorGreen"
        Me.tb_Item_EffectColorGreen.Size = New System.Drawing.Size(33, 20)
        Me.tb_Item_EffectColorGreen.TabIndex = 60
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(6, 18)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(61, 13)
        Me.Label49.TabIndex = 58
        Me.Label49.Text = "Color Glow:"
        '
        'tb_Item_EffectColorBlue
        '
        Me.tb_Item_EffectColorBlue.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.tb_Item_EffectColorBlue.Location = New System.Drawing.Point(83, 15)
        Me.tb_Item_EffectColorBlue.Name = "tb_Item_EffectColorBlue"
        Me.tb_Item_EffectColorBlue.Size = New System.Drawing.Size(33, 20)
        Me.tb_Item_EffectColorBlue.TabIndex = 57
        '
        'cb_Item_Enable_Wind
        '
        Me.cb_Item_Enable_Wind.AutoSize = True
        Me.cb_Item_Enable_Wind.Location = New System.Drawing.Point(110, 15)
        Me.cb_Item_Enable_Wind.Name = "cb_Item_Enable_Wind"
        Me.cb_Item_Enable_Wind.Size = New System.Drawing.Size(51, 17)
        Me.cb_Item_Enable_Wind.TabIndex = 81
        Me.cb_Item_Enable_Wind.Text = "Wind"
        Me.cb_Item_Enable_Wind.UseVisualStyleBackColor = True
        '
        'cb_Item_Enable_Water
        '
        Me.cb_Item_Enable_Water.AutoSize = True
        Me.cb_Item_Enable_Water.Location = New System.Drawing.Point(110, 38)
        Me.cb_Item_Enable_Water.Name = "cb_Item_Enable_Water"
        Me.cb_Item_Enable_Water.Size = New System.Drawing.Size(55, 17)
        Me.cb_Item_Enable_Water.TabIndex = 80
        Me.cb_Item_Enable_Water.Text = "Water"
        Me.cb_Item_Enable_Water.UseVisualStyleBackColor = True
        '
        'cb_Item_Enable_Nature
        '
        Me.cb_Item_Enable_Nature.AutoSize = True
        Me.cb_Item_Enable_Nature.Location = New System.Drawing.Point(111, 61)
        Me.cb_Item_Enable_Nature.Name = "cb_Item_Enable_Nature"
        Me.cb_Item_Enable_Nature.Size = New System.Drawing.Size(58, 17)
        Me.cb_Item_Enable_Nature.TabIndex = 79
        Me.cb_Item_Enable_Nature.Text = "Nature"
        Me.cb_Item_Enable_Nature.UseVisualStyleBackColor = True
        '
        'cb_Item_Enable_HealthRaise
        '
        Me.cb_Item_Enable_HealthRaise.AutoSize = True
        Me.cb_Item_Enable_HealthRaise.Location = New System.Drawing.Point(380, 15)
        Me.cb_Item_Enable_HealthRaise.Name = "cb_Item_Enable_HealthRaise"
        Me.cb_Item_Enable_HealthRaise.Size = New System.Drawing.Size(82, 17)
        Me.cb_Item_Enable_HealthRaise.TabIndex = 78
        Me.cb_Item_Enable_HealthRaise.Text = "Health raise"
        Me.cb_Item_Enable_HealthRaise.UseVisualStyleBackColor = True
        '
        'cb_Item_Enable_StimanaRaise
        '
        Me.cb_Item_Enable_StimanaRaise.AutoSize = True
        Me.cb_Item_Enable_StimanaRaise.Location = New System.Drawing.Point(380, 61)
        Me.cb_Item_Enable_StimanaRaise.Name = "cb_Item_Enable_StimanaRaise"
        Me.cb_Item_Enable_StimanaRaise.Size = New System.Drawing.Size(89, 17)
        Me.cb_Item_Enable_StimanaRaise.TabIndex = 77
        Me.cb_Item_Enable_StimanaRaise.Text = "Stimana raise"
        Me.cb_Item_Enable_StimanaRaise.UseVisualStyleBackColor = True
        '
        'cb_Item_Enable_ManaRaise
        '
        Me.cb_Item_Enable_ManaRaise.AutoSize = True
        Me.cb_Item_Enable_ManaRaise.Location = New System.Drawing.Point(380, 38)
        Me.cb_Item_Enable_ManaRaise.Name = "cb_Item_Enable_ManaRaise"
        Me.cb_Item_Enable_ManaRaise.Size = New System.Drawing.Size(78, 17)
        Me.cb_Item_Enable_ManaRaise.TabIndex = 76
        Me.cb_Item_Enable_ManaRaise.Text = "Mana raise"
        Me.cb_Item_Enable_ManaRaise.UseVisualStyleBackColor = True
        '
        'cb_Item_Enable_Is_Technical_Skill
        '
        Me.cb_Item_Enable_Is_Technical_Skill.AutoSize = True
        Me.cb_Item_Enable_Is_Technical_Skill.Location = New System.Drawing.Point(9, 38)
        Me.cb_Item_Enable_Is_Technical_Skill.Name = "cb_Item_Enable_Is_Technical_Skill"
        Me.cb_Item_Enable_Is_Technical_Skill.Size = New System.Drawing.Size(95, 17)
        Me.cb_Item_Enable_Is_Technical_Skill.TabIndex = 75
        Me.cb_Item_Enable_Is_Technical_Skill.Text = "Technical Skill"
        Me.cb_Item_Enable_Is_Technical_Skill.UseVisualStyleBackColor = True
        '
        'cb_Item_Enable_Is_Magical_Skill
        '
        Me.cb_Item_Enable_Is_Magical_Skill.AutoSize = True
        Me.cb_Item_Enable_Is_Magical_Skill.Location = New System.Drawing.Point(9, 15)
        Me.cb_Item_Enable_Is_Magical_Skill.Name = "cb_Item_Enable_Is_Magical_Skill"
        Me.cb_Item_Enable_Is_Magical_Skill.Size = New System.Drawing.Size(85, 17)
        Me.cb_Item_Enable_Is_Magical_Skill.TabIndex = 74
        Me.cb_Item_Enable_Is_Magical_Skill.Text = "Magical Skill"
        Me.cb_Item_Enable_Is_Magical_Skill.UseVisualStyleBackColor = True
        '
        'cb_Item_Enable_Regeneration_Mana
        '
        Me.cb_Item_Enable_Regeneration_Mana.AutoSize = True
        Me.cb_Item_Enable_Regeneration_Mana.Location = New System.Drawing.Point(257, 38)
        Me.cb_Item_Enable_Regeneration_Mana.Name = "cb_Item_Enable_Regeneration_Mana"
        Me.cb_Item_Enable_Regeneration_Mana.Size = New System.Drawing.Size(79, 17)
        Me.cb_Item_Enable_Regeneration_Mana.TabIndex = 69
        Me.cb_Item_Enable_Regeneration_Mana.Text = "Reg. Mana"
        Me.cb_Item_Enable_Regeneration_Mana.UseVisualStyleBackColor = True
        '
        'cb_Item_Enable_Regeneration_Health
        '
        Me.cb_Item_Enable_Regeneration_Health.AutoSize = True
        Me.cb_Item_Enable_Regeneration_Health.Location = New System.Drawing.Point(257, 15)
        Me.cb_Item_Enable_Regeneration_Health.Name = "cb_Item_Enable_Regeneration_Health"
        Me.cb_Item_Enable_Regeneration_Health.Size = New System.Drawing.Size(83, 17)
        Me.cb_Item_Enable_Regeneration_Health.TabIndex = 68
        Me.cb_Item_Enable_Regeneration_Health.Text = "Reg. Health"
        Me.cb_Item_Enable_Regeneration_Health.UseVisualStyleBackColor = True
        '
        'cb_Item_Enable_AddMana
        '
        Me.cb_Item_Enable_AddMana.AutoSize = True
        Me.cb_Item_Enable_AddMana.Location = New System.Drawing.Point(172, 38)
        Me.cb_Item_Enable_AddMana.Name = "cb_Item_Enable_AddMana"
        Me.cb_Item_Enable_AddMana.Size = New System.Drawing.Size(75, 17)
        Me.cb_Item_Enable_AddMana.TabIndex = 67
        Me.cb_Item_Enable_AddMana.Text = "Add Mana"
        Me.cb_Item_Enable_AddMana.UseVisualStyleBackColor = True
        '
        'cb_Item_Enable_AddHealth
        '
        Me.cb_Item_Enable_AddHealth.AutoSize = True
        Me.cb_Item_Enable_AddHealth.Location = New System.Drawing.Point(172, 15)
        Me.cb_Item_Enable_AddHealth.Name = "cb_Item_Enable_AddHealth"
        Me.cb_Item_Enable_AddHealth.Size = New System.Drawing.Size(79, 17)
        Me.cb_Item_Enable_AddHealth.TabIndex = 66
        Me.cb_Item_Enable_AddHealth.Text = "Add Health"
        Me.cb_Item_Enable_AddHealth.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cb_Item_Enable_Is_Technical_Skill)
        Me.GroupBox1.Controls.Add(Me.cb_Item_Enable_Is_Magical_Skill)
        Me.GroupBox1.Controls.Add(Me.cb_Item_Enable_Wind)
        Me.GroupBox1.Controls.Add(Me.cb_Item_Enable_Nature)
        Me.GroupBox1.Controls.Add(Me.cb_Item_Enable_Water)
        Me.GroupBox1.Controls.Add(Me.cb_Item_Enable_AddHealth)
        Me.GroupBox1.Controls.Add(Me.cb_Item_Enable_AddMana)
        Me.GroupBox1.Controls.Add(Me.cb_Item_Enable_HealthRaise)
        Me.GroupBox1.Controls.Add(Me.cb_Item_Enable_StimanaRaise)
        Me.GroupBox1.Controls.Add(Me.cb_Item_Enable_Regeneration_Health)
        Me.GroupBox1.Controls.Add(Me.cb_Item_Enable_ManaRaise)
        Me.GroupBox1.Controls.Add(Me.cb_Item_Enable_Regeneration_Mana)
        Me.GroupBox1.Location = New System.Drawing.Point(218, 93)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(475, 102)
        Me.GroupBox1.TabIndex = 197
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Unkown Options"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.pb_GlowColor)
        Me.GroupBox2.Controls.Add(Me.tb_Item_EffectColorBlue)
        Me.GroupBox2.Controls.Add(Me.Label49)
        Me.GroupBox2.Controls.Add(Me.tb_Item_EffectColorGreen)
        Me.GroupBox2.Controls.Add(Me.tb_Item_EffectColorRed)
        Me.GroupBox2.Controls.Add(Me.tb_Item_EffectColorAlpha)
        Me.GroupBox2.Controls.Add(Me.tb_Item_EffectColorBlinkTime)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(206, 189)
        Me.GroupBox2.TabIndex = 198
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Color Options"
        '
        'pb_GlowColor
        '
        Me.pb_GlowColor.BackgroundImage = My.Resources.Resources.Brown_Pale_Checker_2
        Me.pb_GlowColor.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_GlowColor.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pb_GlowColor.Location = New System.Drawing.Point(83, 41)
        Me.pb_GlowColor.Name = "pb_GlowColor"
        Me.pb_GlowColor.Size = New System.Drawing.Size(101, 92)
        Me.pb_GlowColor.TabIndex = 86
        Me.pb_GlowColor.TabStop = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TP_General)
        Me.TabControl1.Controls.Add(Me.TP_Options)
        Me.TabControl1.Controls.Add(Me.tp_DropInformation)
        Me.TabControl1.Location = New System.Drawing.Point(12, 16)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(813, 548)
        Me.TabControl1.TabIndex = 200
        '
        'TP_General
        '
        Me.TP_General.Controls.Add(Me.GroupBox15)
        Me.TP_General.Controls.Add(Me.GroupBox18)
        Me.TP_General.Controls.Add(Me.GroupBox12)
        Me.TP_General.Controls.Add(Me.GroupBox13)
        Me.TP_General.Controls.Add(Me.GroupBox10)
        Me.TP_General.Controls.Add(Me.GroupBox14)
        Me.TP_General.Controls.Add(Me.GroupBox9)
        Me.TP_General.Controls.Add(Me.GroupBox19)
        Me.TP_General.Controls.Add(Me.GroupBox11)
        Me.TP_General.Controls.Add(Me.GroupBox8)
        Me.TP_General.Controls.Add(Me.GroupBox17)
        Me.TP_General.Controls.Add(Me.GroupBox16)
        Me.TP_General.Location = New System.Drawing.Point(4, 22)
        Me.TP_General.Name = "TP_General"
        Me.TP_General.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_General.Size = New System.Drawing.Size(805, 522)
        Me.TP_General.TabIndex = 0
        Me.TP_General.Text = "General"
        Me.TP_General.UseVisualStyleBackColor = True
        '
        'TP_Options
        '
        Me.TP_Options.Controls.Add(Me.gb_FileInformation)
        Me.TP_Options.Controls.Add(Me.GroupBox1)
        Me.TP_Options.Controls.Add(Me.GroupBox2)
        Me.TP_Options.Location = New System.Drawing.Point(4, 22)
        Me.TP_Options.Name = "TP_Options"
        Me.TP_Options.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Options.Size = New System.Drawing.Size(805, 522)
        Me.TP_Options.TabIndex = 1
        Me.TP_Options.Text = "Options"
        Me.TP_Options.UseVisualStyleBackColor = True
        '
        'gb_FileInformation
        '
        Me.gb_FileInformation.Controls.Add(Me.Label104)
        Me.gb_FileInformation.Controls.Add(Me.tb_Item_FileName)
        Me.gb_FileInformation.Controls.Add(Me.Label122)
        Me.gb_FileInformation.Controls.Add(Me.tb_Item_ZhoonFile)
        Me.gb_FileInformation.Location = New System.Drawing.Point(218, 6)
        Me.gb_FileInformation.Name = "gb_FileInformation"
        Me.gb_FileInformation.Size = New System.Drawing.Size(475, 81)
        Me.gb_FileInformation.TabIndex = 199
        Me.gb_FileInformation.TabStop = False
        Me.gb_FileInformation.Text = "File Information"
        '
        'tp_DropInformation
        '
        Me.tp_DropInformation.Controls.Add(Me.dgw_DropInformation)
        Me.tp_DropInformation.Location = New System.Drawing.Point(4, 22)
        Me.tp_DropInformation.Name = "tp_DropInformation"
        Me.tp_DropInformation.Size = New System.Drawing.Size(805, 522)
        Me.tp_DropInformation.TabIndex = 2
        Me.tp_DropInformation.Text = "Drop Information"
        Me.tp_DropInformation.UseVisualStyleBackColor = True
        '
        'dgw_DropInformation
        '
        Me.dgw_DropInformation.AllowUserToAddRows = False
        Me.dgw_DropInformation.AllowUserToDeleteRows = False
        Me.dgw_DropInformation.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgw_DropInformation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgw_DropInformation.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgw_DropInformation.Location = New System.Drawing.Point(0, 0)
        Me.dgw_DropInformation.Name = "dgw_DropInformation"
        Me.dgw_DropInformation.ReadOnly = True
        Me.dgw_DropInformation.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgw_DropInformation.Size = New System.Drawing.Size(805, 522)
        Me.dgw_DropInformation.TabIndex = 0
        '
        'frm_Item
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(834, 573)
        Me.Controls.Add(Me.TabControl1)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(850, 611)
        Me.Name = "frm_Item"
        Me.Text = "frm_Item"
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.pb_GlowColor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TP_General.ResumeLayout(False)
        Me.TP_Options.ResumeLayout(False)
        Me.gb_FileInformation.ResumeLayout(False)
        Me.gb_FileInformation.PerformLayout()
        Me.tp_DropInformation.ResumeLayout(False)
        CType(Me.dgw_DropInformation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
