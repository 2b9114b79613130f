Partial Class ItemContol
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TP_General = New System.Windows.Forms.TabPage
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.tb_Item_TransfereSpeedMax = New System.Windows.Forms.TextBox
        Me.Label94 = New System.Windows.Forms.Label
        Me.tb_Item_TransfereSpeedMin = New System.Windows.Forms.TextBox
        Me.gb_Item_Image = New System.Windows.Forms.GroupBox
        Me.pb_Item_Image = New System.Windows.Forms.PictureBox
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.tb_Item_StaminaMax = New System.Windows.Forms.TextBox
        Me.tb_Item_ManaMax = New System.Windows.Forms.TextBox
        Me.tb_Item_LifeMax = New System.Windows.Forms.TextBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.tb_Item_LifeMin = New System.Windows.Forms.TextBox
        Me.tb_Item_ManaMin = New System.Windows.Forms.TextBox
        Me.Label57 = New System.Windows.Forms.Label
        Me.tb_Item_StaminaMin = New System.Windows.Forms.TextBox
        Me.Label58 = New System.Windows.Forms.Label
        Me.tb_Item_Potion_Space = New System.Windows.Forms.TextBox
        Me.Label59 = New System.Windows.Forms.Label
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.tb_Item_fAbsorbMax = New System.Windows.Forms.TextBox
        Me.tb_Item_sDefenceMax = New System.Windows.Forms.TextBox
        Me.tb_Item_fBlock_RatingMax = New System.Windows.Forms.TextBox
        Me.Label63 = New System.Windows.Forms.Label
        Me.tb_Item_fAbsorbMin = New System.Windows.Forms.TextBox
        Me.tb_Item_sDefenceMin = New System.Windows.Forms.TextBox
        Me.Label66 = New System.Windows.Forms.Label
        Me.tb_Item_fBlock_RatingMin = New System.Windows.Forms.TextBox
        Me.Label73 = New System.Windows.Forms.Label
        Me.gb_GeneralInformation = New System.Windows.Forms.GroupBox
        Me.tb_Item_IntegrityMax = New System.Windows.Forms.TextBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lb_ZhoonName = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.tb_Item_IntegrityMin = New System.Windows.Forms.TextBox
        Me.tb_Item_sGenDay = New System.Windows.Forms.TextBox
        Me.tb_Item_UniqueItem = New System.Windows.Forms.TextBox
        Me.tb_Item_ZhoonName = New System.Windows.Forms.TextBox
        Me.tb_Item_Weight = New System.Windows.Forms.TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.lb_KorName = New System.Windows.Forms.Label
        Me.tb_Item_Code = New System.Windows.Forms.TextBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.tb_Item_ItemName = New System.Windows.Forms.TextBox
        Me.tb_Item_EnglishName = New System.Windows.Forms.TextBox
        Me.tb_Item_Price = New System.Windows.Forms.TextBox
        Me.lb_szName = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.tb_Item_sAttack_RatingMax = New System.Windows.Forms.TextBox
        Me.tb_Item_fMagic_Mastery = New System.Windows.Forms.TextBox
        Me.tb_Item_sDamageMaxMax = New System.Windows.Forms.TextBox
        Me.tb_Item_sDamageMinMax = New System.Windows.Forms.TextBox
        Me.Label105 = New System.Windows.Forms.Label
        Me.tb_Item_sDamageMaxMin = New System.Windows.Forms.TextBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.tb_Item_sDamageMinMin = New System.Windows.Forms.TextBox
        Me.tb_Item_Shooting_Range = New System.Windows.Forms.TextBox
        Me.Label61 = New System.Windows.Forms.Label
        Me.tb_Item_Attack_Speed = New System.Windows.Forms.TextBox
        Me.Label62 = New System.Windows.Forms.Label
        Me.tb_Item_sAttack_RatingMin = New System.Windows.Forms.TextBox
        Me.Label65 = New System.Windows.Forms.Label
        Me.tb_Item_Critical_Hit = New System.Windows.Forms.TextBox
        Me.tb_Item_Lev_Attack_RatingMax = New System.Windows.Forms.TextBox
        Me.Label64 = New System.Windows.Forms.Label
        Me.tb_Item_Lev_Attack_RatingMin = New System.Windows.Forms.TextBox
        Me.Label69 = New System.Windows.Forms.Label
        Me.GroupBox19 = New System.Windows.Forms.GroupBox
        Me.Label86 = New System.Windows.Forms.Label
        Me.tb_Item_Level = New System.Windows.Forms.TextBox
        Me.tb_Item_Strengh = New System.Windows.Forms.TextBox
        Me.Label85 = New System.Windows.Forms.Label
        Me.tb_Item_Spirit = New System.Windows.Forms.TextBox
        Me.Label84 = New System.Windows.Forms.Label
        Me.tb_Item_Talent = New System.Windows.Forms.TextBox
        Me.Label83 = New System.Windows.Forms.Label
        Me.tb_Item_Agility_Dexterity = New System.Windows.Forms.TextBox
        Me.Label82 = New System.Windows.Forms.Label
        Me.tb_Item_Health = New System.Windows.Forms.TextBox
        Me.Label81 = New System.Windows.Forms.Label
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.tb_Item_sResistance_sITEMINFO_WINDMax = New System.Windows.Forms.TextBox
        Me.tb_Item_sResistance_sITEMINFO_WINDMin = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.tb_Item_sResistance_sITEMINFO_BIONICMax = New System.Windows.Forms.TextBox
        Me.tb_Item_sResistance_sITEMINFO_BIONICMin = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.tb_Item_sResistance_sITEMINFO_FIREMax = New System.Windows.Forms.TextBox
        Me.tb_Item_sResistance_sITEMINFO_FIREMin = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.tb_Item_sResistance_sITEMINFO_WATERMax = New System.Windows.Forms.TextBox
        Me.tb_Item_sResistance_sITEMINFO_ICEMax = New System.Windows.Forms.TextBox
        Me.tb_Item_sResistance_sITEMINFO_LIGHTINGMax = New System.Windows.Forms.TextBox
        Me.tb_Item_sResistance_sITEMINFO_POISONMax = New System.Windows.Forms.TextBox
        Me.tb_Item_sResistance_sITEMINFO_EARTHMax = New System.Windows.Forms.TextBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.tb_Item_sResistance_sITEMINFO_EARTHMin = New System.Windows.Forms.TextBox
        Me.tb_Item_sResistance_sITEMINFO_WATERMin = New System.Windows.Forms.TextBox
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.tb_Item_sResistance_sITEMINFO_ICEMin = New System.Windows.Forms.TextBox
        Me.tb_Item_sResistance_sITEMINFO_LIGHTINGMin = New System.Windows.Forms.TextBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.tb_Item_sResistance_sITEMINFO_POISONMin = New System.Windows.Forms.TextBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.TP_More = New System.Windows.Forms.TabPage
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.tb_Item_fLife_RegenMax = New System.Windows.Forms.TextBox
        Me.tb_Item_fMana_RegenMax = New System.Windows.Forms.TextBox
        Me.tb_Item_fStamina_RegenMax = New System.Windows.Forms.TextBox
        Me.tb_Item_Increase_LifeMax = New System.Windows.Forms.TextBox
        Me.tb_Item_Increase_ManaMax = New System.Windows.Forms.TextBox
        Me.tb_Item_Increase_StaminaMax = New System.Windows.Forms.TextBox
        Me.Label93 = New System.Windows.Forms.Label
        Me.tb_Item_fLife_RegenMin = New System.Windows.Forms.TextBox
        Me.tb_Item_fMana_RegenMin = New System.Windows.Forms.TextBox
        Me.Label92 = New System.Windows.Forms.Label
        Me.tb_Item_fStamina_RegenMin = New System.Windows.Forms.TextBox
        Me.Label91 = New System.Windows.Forms.Label
        Me.tb_Item_Increase_LifeMin = New System.Windows.Forms.TextBox
        Me.Label90 = New System.Windows.Forms.Label
        Me.tb_Item_Increase_ManaMin = New System.Windows.Forms.TextBox
        Me.Label89 = New System.Windows.Forms.Label
        Me.tb_Item_Increase_StaminaMin = New System.Windows.Forms.TextBox
        Me.Label88 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lb_Item_DispEffect = New System.Windows.Forms.Label
        Me.tb_Item_DispEffect = New System.Windows.Forms.TextBox
        Me.pb_GlowColor = New System.Windows.Forms.PictureBox
        Me.tb_Item_EffectColorBlue = New System.Windows.Forms.TextBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.tb_Item_EffectColorGreen = New System.Windows.Forms.TextBox
        Me.tb_Item_EffectColorRed = New System.Windows.Forms.TextBox
        Me.tb_Item_EffectColorAlpha = New System.Windows.Forms.TextBox
        Me.tb_Item_EffectColorBlinkTime = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.tb_Item_fSpecial_fSpeedMin = New System.Windows.Forms.TextBox
        Me.tb_Item_fSpecial_Mana_RegenMin = New System.Windows.Forms.TextBox
        Me.Label67 = New System.Windows.Forms.Label
        Me.tb_Item_sSpecial_DefenceMin = New System.Windows.Forms.TextBox
        Me.Label68 = New System.Windows.Forms.Label
        Me.tb_Item_fSpecial_AbsorbMin = New System.Windows.Forms.TextBox
        Me.tb_Item_sSpecial_DefenceMax = New System.Windows.Forms.TextBox
        Me.tb_Item_fSpecial_Magic_MasteryMax = New System.Windows.Forms.TextBox
        Me.tb_Item_fSpecial_AbsorbMax = New System.Windows.Forms.TextBox
        Me.tb_Item_fSpecial_Magic_MasteryMin = New System.Windows.Forms.TextBox
        Me.tb_Item_fSpecial_fSpeedMax = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.tb_Item_fSpecial_Mana_RegenMax = New System.Windows.Forms.TextBox
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.tb_Item_JobItem_Lev_Mana = New System.Windows.Forms.TextBox
        Me.tb_Item_JobItem_Per_Stamina_RegenMax = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.tb_Item_JobItem_Per_Stamina_RegenMin = New System.Windows.Forms.TextBox
        Me.Label78 = New System.Windows.Forms.Label
        Me.tb_Item_JobItem_Lev_Life = New System.Windows.Forms.TextBox
        Me.tb_Item_JobItem_Add_Shooting_Range = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label121 = New System.Windows.Forms.Label
        Me.tb_Item_JobItem_Per_Life_RegenMax = New System.Windows.Forms.TextBox
        Me.Label72 = New System.Windows.Forms.Label
        Me.tb_Item_JobItem_Add_Attack_Speed = New System.Windows.Forms.TextBox
        Me.tb_Item_JobItem_Add_Critical_Hit = New System.Windows.Forms.TextBox
        Me.Label71 = New System.Windows.Forms.Label
        Me.tb_Item_JobItem_Add_fBlock_Rating = New System.Windows.Forms.TextBox
        Me.Label74 = New System.Windows.Forms.Label
        Me.tb_Item_JobItem_Per_Life_RegenMin = New System.Windows.Forms.TextBox
        Me.tb_Item_JobItem_Lev_DamageMax = New System.Windows.Forms.TextBox
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.tb_Item_JobItem_Lev_DamageMin = New System.Windows.Forms.TextBox
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.cb_Item_AdditionSpecialMechanican = New System.Windows.Forms.CheckBox
        Me.cb_Item_AdditionSpecialMagican = New System.Windows.Forms.CheckBox
        Me.cb_Item_AdditionSpecialFighter = New System.Windows.Forms.CheckBox
        Me.cb_Item_AdditionSpecialPriestess = New System.Windows.Forms.CheckBox
        Me.cb_Item_AdditionSpecialPikeman = New System.Windows.Forms.CheckBox
        Me.cb_Item_AdditionSpecialAtalanta = New System.Windows.Forms.CheckBox
        Me.cb_Item_AdditionSpecialArcher = New System.Windows.Forms.CheckBox
        Me.cb_Item_AdditionSpecialKnight = New System.Windows.Forms.CheckBox
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.cb_Item_PrimarySpecialMechanican = New System.Windows.Forms.CheckBox
        Me.cb_Item_PrimarySpecialMagican = New System.Windows.Forms.CheckBox
        Me.cb_Item_PrimarySpecialFighter = New System.Windows.Forms.CheckBox
        Me.cb_Item_PrimarySpecialPriestess = New System.Windows.Forms.CheckBox
        Me.cb_Item_PrimarySpecialPikeman = New System.Windows.Forms.CheckBox
        Me.cb_Item_PrimarySpecialAtalanta = New System.Windows.Forms.CheckBox
        Me.cb_Item_PrimarySpecialArcher = New System.Windows.Forms.CheckBox
        Me.cb_Item_PrimarySpecialKnight = New System.Windows.Forms.CheckBox
        Me.gb_FileInformation = New System.Windows.Forms.GroupBox
        Me.Label104 = New System.Windows.Forms.Label
        Me.tb_Item_FileName = New System.Windows.Forms.TextBox
        Me.Label122 = New System.Windows.Forms.Label
        Me.tb_Item_szNextFile = New System.Windows.Forms.TextBox
        Me.tb_File = New System.Windows.Forms.TabPage
        Me.ptb_Item_File = New PriTaTorTextBox
        Me.tp_DropInformation = New System.Windows.Forms.TabPage
        Me.dgw_DropInformation = New System.Windows.Forms.DataGridView
        Me.tb_ErrorLog = New System.Windows.Forms.TabPage
        Me.dgw_Log = New System.Windows.Forms.DataGridView
        Me.TabControl1.SuspendLayout()
        Me.TP_General.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.gb_Item_Image.SuspendLayout()
        CType(Me.pb_Item_Image, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.gb_GeneralInformation.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.TP_More.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.pb_GlowColor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.gb_FileInformation.SuspendLayout()
        Me.tb_File.SuspendLayout()
        Me.tp_DropInformation.SuspendLayout()
        CType(Me.dgw_DropInformation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tb_ErrorLog.SuspendLayout()
        CType(Me.dgw_Log, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TP_General)
        Me.TabControl1.Controls.Add(Me.TP_More)
        Me.TabControl1.Controls.Add(Me.tb_File)
        Me.TabControl1.Controls.Add(Me.tp_DropInformation)
        Me.TabControl1.Controls.Add(Me.tb_ErrorLog)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(630, 530)
        Me.TabControl1.TabIndex = 201
        '
        'TP_General
        '
        Me.TP_General.Controls.Add(Me.GroupBox17)
        Me.TP_General.Controls.Add(Me.gb_Item_Image)
        Me.TP_General.Controls.Add(Me.GroupBox13)
        Me.TP_General.Controls.Add(Me.GroupBox15)
        Me.TP_General.Controls.Add(Me.gb_GeneralInformation)
        Me.TP_General.Controls.Add(Me.GroupBox14)
        Me.TP_General.Controls.Add(Me.GroupBox19)
        Me.TP_General.Controls.Add(Me.GroupBox11)
        Me.TP_General.Location = New System.Drawing.Point(4, 22)
        Me.TP_General.Name = "TP_General"
        Me.TP_General.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_General.Size = New System.Drawing.Size(622, 504)
        Me.TP_General.TabIndex = 0
        Me.TP_General.Text = "General"
        Me.TP_General.UseVisualStyleBackColor = True
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.tb_Item_TransfereSpeedMax)
        Me.GroupBox17.Controls.Add(Me.Label94)
        Me.GroupBox17.Controls.Add(Me.tb_Item_TransfereSpeedMin)
        Me.GroupBox17.Location = New System.Drawing.Point(8, 410)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(227, 53)
        Me.GroupBox17.TabIndex = 189
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Run Speed"
        '
        'tb_Item_TransfereSpeedMax
        '
        Me.tb_Item_TransfereSpeedMax.Location = New System.Drawing.Point(145, 19)
        Me.tb_Item_TransfereSpeedMax.Name = "tb_Item_TransfereSpeedMax"
        Me.tb_Item_TransfereSpeedMax.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_TransfereSpeedMax.TabIndex = 121
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(8, 22)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(86, 13)
        Me.Label94.TabIndex = 120
        Me.Label94.Text = "TransfereSpeed:"
        '
        'tb_Item_TransfereSpeedMin
        '
        Me.tb_Item_TransfereSpeedMin.Location = New System.Drawing.Point(105, 19)
        Me.tb_Item_TransfereSpeedMin.Name = "tb_Item_TransfereSpeedMin"
        Me.tb_Item_TransfereSpeedMin.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_TransfereSpeedMin.TabIndex = 119
        '
        'gb_Item_Image
        '
        Me.gb_Item_Image.Controls.Add(Me.pb_Item_Image)
        Me.gb_Item_Image.Location = New System.Drawing.Point(8, 6)
        Me.gb_Item_Image.Name = "gb_Item_Image"
        Me.gb_Item_Image.Size = New System.Drawing.Size(121, 143)
        Me.gb_Item_Image.TabIndex = 207
        Me.gb_Item_Image.TabStop = False
        Me.gb_Item_Image.Text = "Image"
        '
        'pb_Item_Image
        '
        Me.pb_Item_Image.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pb_Item_Image.Location = New System.Drawing.Point(3, 16)
        Me.pb_Item_Image.Name = "pb_Item_Image"
        Me.pb_Item_Image.Size = New System.Drawing.Size(115, 124)
        Me.pb_Item_Image.TabIndex = 0
        Me.pb_Item_Image.TabStop = False
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.tb_Item_StaminaMax)
        Me.GroupBox13.Controls.Add(Me.tb_Item_ManaMax)
        Me.GroupBox13.Controls.Add(Me.tb_Item_LifeMax)
        Me.GroupBox13.Controls.Add(Me.Label56)
        Me.GroupBox13.Controls.Add(Me.tb_Item_LifeMin)
        Me.GroupBox13.Controls.Add(Me.tb_Item_ManaMin)
        Me.GroupBox13.Controls.Add(Me.Label57)
        Me.GroupBox13.Controls.Add(Me.tb_Item_StaminaMin)
        Me.GroupBox13.Controls.Add(Me.Label58)
        Me.GroupBox13.Controls.Add(Me.tb_Item_Potion_Space)
        Me.GroupBox13.Controls.Add(Me.Label59)
        Me.GroupBox13.Location = New System.Drawing.Point(402, 339)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(192, 124)
        Me.GroupBox13.TabIndex = 206
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Potion"
        '
        'tb_Item_StaminaMax
        '
        Me.tb_Item_StaminaMax.Location = New System.Drawing.Point(151, 71)
        Me.tb_Item_StaminaMax.Name = "tb_Item_StaminaMax"
        Me.tb_Item_StaminaMax.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_StaminaMax.TabIndex = 83
        '
        'tb_Item_ManaMax
        '
        Me.tb_Item_ManaMax.Location = New System.Drawing.Point(151, 45)
        Me.tb_Item_ManaMax.Name = "tb_Item_ManaMax"
        Me.tb_Item_ManaMax.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_ManaMax.TabIndex = 82
        '
        'tb_Item_LifeMax
        '
        Me.tb_Item_LifeMax.Location = New System.Drawing.Point(151, 19)
        Me.tb_Item_LifeMax.Name = "tb_Item_LifeMax"
        Me.tb_Item_LifeMax.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_LifeMax.TabIndex = 81
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(77, 22)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(27, 13)
        Me.Label56.TabIndex = 74
        Me.Label56.Text = "Life:"
        '
        'tb_Item_LifeMin
        '
        Me.tb_Item_LifeMin.Location = New System.Drawing.Point(110, 19)
        Me.tb_Item_LifeMin.Name = "tb_Item_LifeMin"
        Me.tb_Item_LifeMin.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_LifeMin.TabIndex = 73
        '
        'tb_Item_ManaMin
        '
        Me.tb_Item_ManaMin.Location = New System.Drawing.Point(110, 45)
        Me.tb_Item_ManaMin.Name = "tb_Item_ManaMin"
        Me.tb_Item_ManaMin.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_ManaMin.TabIndex = 75
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(67, 48)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(37, 13)
        Me.Label57.TabIndex = 76
        Me.Label57.Text = "Mana:"
        '
        'tb_Item_StaminaMin
        '
        Me.tb_Item_StaminaMin.Location = New System.Drawing.Point(110, 71)
        Me.tb_Item_StaminaMin.Name = "tb_Item_StaminaMin"
        Me.tb_Item_StaminaMin.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_StaminaMin.TabIndex = 77
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(56, 74)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(48, 13)
        Me.Label58.TabIndex = 78
        Me.Label58.Text = "Stamina:"
        '
        'tb_Item_Potion_Space
        '
        Me.tb_Item_Potion_Space.Location = New System.Drawing.Point(110, 97)
        Me.tb_Item_Potion_Space.Name = "tb_Item_Potion_Space"
        Me.tb_Item_Potion_Space.Size = New System.Drawing.Size(76, 20)
        Me.tb_Item_Potion_Space.TabIndex = 79
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(27, 100)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(77, 13)
        Me.Label59.TabIndex = 80
        Me.Label59.Text = "Potion_Space:"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.tb_Item_fAbsorbMax)
        Me.GroupBox15.Controls.Add(Me.tb_Item_sDefenceMax)
        Me.GroupBox15.Controls.Add(Me.tb_Item_fBlock_RatingMax)
        Me.GroupBox15.Controls.Add(Me.Label63)
        Me.GroupBox15.Controls.Add(Me.tb_Item_fAbsorbMin)
        Me.GroupBox15.Controls.Add(Me.tb_Item_sDefenceMin)
        Me.GroupBox15.Controls.Add(Me.Label66)
        Me.GroupBox15.Controls.Add(Me.tb_Item_fBlock_RatingMin)
        Me.GroupBox15.Controls.Add(Me.Label73)
        Me.GroupBox15.Location = New System.Drawing.Point(402, 242)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(192, 91)
        Me.GroupBox15.TabIndex = 187
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Item Defence"
        '
        'tb_Item_fAbsorbMax
        '
        Me.tb_Item_fAbsorbMax.Location = New System.Drawing.Point(145, 13)
        Me.tb_Item_fAbsorbMax.Name = "tb_Item_fAbsorbMax"
        Me.tb_Item_fAbsorbMax.Size = New System.Drawing.Size(42, 20)
        Me.tb_Item_fAbsorbMax.TabIndex = 97
        '
        'tb_Item_sDefenceMax
        '
        Me.tb_Item_sDefenceMax.Location = New System.Drawing.Point(145, 39)
        Me.tb_Item_sDefenceMax.Name = "tb_Item_sDefenceMax"
        Me.tb_Item_sDefenceMax.Size = New System.Drawing.Size(42, 20)
        Me.tb_Item_sDefenceMax.TabIndex = 98
        '
        'tb_Item_fBlock_RatingMax
        '
        Me.tb_Item_fBlock_RatingMax.Location = New System.Drawing.Point(145, 65)
        Me.tb_Item_fBlock_RatingMax.Name = "tb_Item_fBlock_RatingMax"
        Me.tb_Item_fBlock_RatingMax.Size = New System.Drawing.Size(42, 20)
        Me.tb_Item_fBlock_RatingMax.TabIndex = 99
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(39, 16)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(46, 13)
        Me.Label63.TabIndex = 92
        Me.Label63.Text = "fAbsorb:"
        '
        'tb_Item_fAbsorbMin
        '
        Me.tb_Item_fAbsorbMin.Location = New System.Drawing.Point(92, 13)
        Me.tb_Item_fAbsorbMin.Name = "tb_Item_fAbsorbMin"
        Me.tb_Item_fAbsorbMin.Size = New System.Drawing.Size(42, 20)
        Me.tb_Item_fAbsorbMin.TabIndex = 91
        '
        'tb_Item_sDefenceMin
        '
        Me.tb_Item_sDefenceMin.Location = New System.Drawing.Point(92, 39)
        Me.tb_Item_sDefenceMin.Name = "tb_Item_sDefenceMin"
        Me.tb_Item_sDefenceMin.Size = New System.Drawing.Size(42, 20)
        Me.tb_Item_sDefenceMin.TabIndex = 93
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(29, 42)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(56, 13)
        Me.Label66.TabIndex = 94
        Me.Label66.Text = "sDefence:"
        '
        'tb_Item_fBlock_RatingMin
        '
        Me.tb_Item_fBlock_RatingMin.Location = New System.Drawing.Point(92, 65)
        Me.tb_Item_fBlock_RatingMin.Name = "tb_Item_fBlock_RatingMin"
        Me.tb_Item_fBlock_RatingMin.Size = New System.Drawing.Size(42, 20)
        Me.tb_Item_fBlock_RatingMin.TabIndex = 95
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(11, 68)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(74, 13)
        Me.Label73.TabIndex = 96
        Me.Label73.Text = "fBlock Rating:"
        '
        'gb_GeneralInformation
        '
        Me.gb_GeneralInformation.Controls.Add(Me.tb_Item_IntegrityMax)
        Me.gb_GeneralInformation.Controls.Add(Me.Label50)
        Me.gb_GeneralInformation.Controls.Add(Me.Label4)
        Me.gb_GeneralInformation.Controls.Add(Me.lb_ZhoonName)
        Me.gb_GeneralInformation.Controls.Add(Me.Label7)
        Me.gb_GeneralInformation.Controls.Add(Me.tb_Item_IntegrityMin)
        Me.gb_GeneralInformation.Controls.Add(Me.tb_Item_sGenDay)
        Me.gb_GeneralInformation.Controls.Add(Me.tb_Item_UniqueItem)
        Me.gb_GeneralInformation.Controls.Add(Me.tb_Item_ZhoonName)
        Me.gb_GeneralInformation.Controls.Add(Me.tb_Item_Weight)
        Me.gb_GeneralInformation.Controls.Add(Me.Label47)
        Me.gb_GeneralInformation.Controls.Add(Me.lb_KorName)
        Me.gb_GeneralInformation.Controls.Add(Me.tb_Item_Code)
        Me.gb_GeneralInformation.Controls.Add(Me.Label51)
        Me.gb_GeneralInformation.Controls.Add(Me.tb_Item_ItemName)
        Me.gb_GeneralInformation.Controls.Add(Me.tb_Item_EnglishName)
        Me.gb_GeneralInformation.Controls.Add(Me.tb_Item_Price)
        Me.gb_GeneralInformation.Controls.Add(Me.lb_szName)
        Me.gb_GeneralInformation.Controls.Add(Me.Label32)
        Me.gb_GeneralInformation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gb_GeneralInformation.Location = New System.Drawing.Point(8, 151)
        Me.gb_GeneralInformation.Name = "gb_GeneralInformation"
        Me.gb_GeneralInformation.Size = New System.Drawing.Size(227, 253)
        Me.gb_GeneralInformation.TabIndex = 184
        Me.gb_GeneralInformation.TabStop = False
        Me.gb_GeneralInformation.Text = "General Information"
        '
        'tb_Item_IntegrityMax
        '
        Me.tb_Item_IntegrityMax.Location = New System.Drawing.Point(126, 175)
        Me.tb_Item_IntegrityMax.Name = "tb_Item_IntegrityMax"
        Me.tb_Item_IntegrityMax.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_IntegrityMax.TabIndex = 65
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(33, 178)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(47, 13)
        Me.Label50.TabIndex = 60
        Me.Label50.Text = "Integrity:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(26, 127)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(54, 13)
        Me.Label4.TabIndex = 70
        Me.Label4.Text = "sGenDay:"
        '
        'lb_ZhoonName
        '
        Me.lb_ZhoonName.AutoSize = True
        Me.lb_ZhoonName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_ZhoonName.Location = New System.Drawing.Point(8, 23)
        Me.lb_ZhoonName.Name = "lb_ZhoonName"
        Me.lb_ZhoonName.Size = New System.Drawing.Size(72, 13)
        Me.lb_ZhoonName.TabIndex = 179
        Me.lb_ZhoonName.Text = "Zhoon Name:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(16, 152)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 13)
        Me.Label7.TabIndex = 85
        Me.Label7.Text = "UniqueItem:"
        '
        'tb_Item_IntegrityMin
        '
        Me.tb_Item_IntegrityMin.Location = New System.Drawing.Point(86, 175)
        Me.tb_Item_IntegrityMin.Name = "tb_Item_IntegrityMin"
        Me.tb_Item_IntegrityMin.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_IntegrityMin.TabIndex = 59
        '
        'tb_Item_sGenDay
        '
        Me.tb_Item_sGenDay.Location = New System.Drawing.Point(86, 123)
        Me.tb_Item_sGenDay.Name = "tb_Item_sGenDay"
        Me.tb_Item_sGenDay.Size = New System.Drawing.Size(75, 20)
        Me.tb_Item_sGenDay.TabIndex = 70
        '
        'tb_Item_UniqueItem
        '
        Me.tb_Item_UniqueItem.Location = New System.Drawing.Point(86, 149)
        Me.tb_Item_UniqueItem.Name = "tb_Item_UniqueItem"
        Me.tb_Item_UniqueItem.Size = New System.Drawing.Size(75, 20)
        Me.tb_Item_UniqueItem.TabIndex = 84
        '
        'tb_Item_ZhoonName
        '
        Me.tb_Item_ZhoonName.Location = New System.Drawing.Point(86, 19)
        Me.tb_Item_ZhoonName.Name = "tb_Item_ZhoonName"
        Me.tb_Item_ZhoonName.Size = New System.Drawing.Size(135, 20)
        Me.tb_Item_ZhoonName.TabIndex = 178
        '
        'tb_Item_Weight
        '
        Me.tb_Item_Weight.Location = New System.Drawing.Point(86, 201)
        Me.tb_Item_Weight.Name = "tb_Item_Weight"
        Me.tb_Item_Weight.Size = New System.Drawing.Size(75, 20)
        Me.tb_Item_Weight.TabIndex = 61
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(22, 103)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(58, 13)
        Me.Label47.TabIndex = 54
        Me.Label47.Text = "Item Code:"
        '
        'lb_KorName
        '
        Me.lb_KorName.AutoSize = True
        Me.lb_KorName.Location = New System.Drawing.Point(20, 49)
        Me.lb_KorName.Name = "lb_KorName"
        Me.lb_KorName.Size = New System.Drawing.Size(60, 13)
        Me.lb_KorName.TabIndex = 48
        Me.lb_KorName.Text = "Kor. Name:"
        '
        'tb_Item_Code
        '
        Me.tb_Item_Code.Location = New System.Drawing.Point(86, 97)
        Me.tb_Item_Code.Name = "tb_Item_Code"
        Me.tb_Item_Code.Size = New System.Drawing.Size(75, 20)
        Me.tb_Item_Code.TabIndex = 53
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(36, 204)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(44, 13)
        Me.Label51.TabIndex = 62
        Me.Label51.Text = "Weight:"
        '
        'tb_Item_ItemName
        '
        Me.tb_Item_ItemName.Location = New System.Drawing.Point(86, 45)
        Me.tb_Item_ItemName.Name = "tb_Item_ItemName"
        Me.tb_Item_ItemName.Size = New System.Drawing.Size(135, 20)
        Me.tb_Item_ItemName.TabIndex = 47
        '
        'tb_Item_EnglishName
        '
        Me.tb_Item_EnglishName.Location = New System.Drawing.Point(86, 71)
        Me.tb_Item_EnglishName.Name = "tb_Item_EnglishName"
        Me.tb_Item_EnglishName.Size = New System.Drawing.Size(135, 20)
        Me.tb_Item_EnglishName.TabIndex = 49
        '
        'tb_Item_Price
        '
        Me.tb_Item_Price.Location = New System.Drawing.Point(86, 227)
        Me.tb_Item_Price.Name = "tb_Item_Price"
        Me.tb_Item_Price.Size = New System.Drawing.Size(75, 20)
        Me.tb_Item_Price.TabIndex = 63
        '
        'lb_szName
        '
        Me.lb_szName.AutoSize = True
        Me.lb_szName.Location = New System.Drawing.Point(42, 75)
        Me.lb_szName.Name = "lb_szName"
        Me.lb_szName.Size = New System.Drawing.Size(38, 13)
        Me.lb_szName.TabIndex = 50
        Me.lb_szName.Text = "Name:"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(46, 230)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(34, 13)
        Me.Label32.TabIndex = 64
        Me.Label32.Text = "Price:"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.Label1)
        Me.GroupBox14.Controls.Add(Me.tb_Item_sAttack_RatingMax)
        Me.GroupBox14.Controls.Add(Me.tb_Item_fMagic_Mastery)
        Me.GroupBox14.Controls.Add(Me.tb_Item_sDamageMaxMax)
        Me.GroupBox14.Controls.Add(Me.tb_Item_sDamageMinMax)
        Me.GroupBox14.Controls.Add(Me.Label105)
        Me.GroupBox14.Controls.Add(Me.tb_Item_sDamageMaxMin)
        Me.GroupBox14.Controls.Add(Me.Label60)
        Me.GroupBox14.Controls.Add(Me.tb_Item_sDamageMinMin)
        Me.GroupBox14.Controls.Add(Me.tb_Item_Shooting_Range)
        Me.GroupBox14.Controls.Add(Me.Label61)
        Me.GroupBox14.Controls.Add(Me.tb_Item_Attack_Speed)
        Me.GroupBox14.Controls.Add(Me.Label62)
        Me.GroupBox14.Controls.Add(Me.tb_Item_sAttack_RatingMin)
        Me.GroupBox14.Controls.Add(Me.Label65)
        Me.GroupBox14.Controls.Add(Me.tb_Item_Critical_Hit)
        Me.GroupBox14.Controls.Add(Me.tb_Item_Lev_Attack_RatingMax)
        Me.GroupBox14.Controls.Add(Me.Label64)
        Me.GroupBox14.Controls.Add(Me.tb_Item_Lev_Attack_RatingMin)
        Me.GroupBox14.Controls.Add(Me.Label69)
        Me.GroupBox14.Location = New System.Drawing.Point(402, 6)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(192, 230)
        Me.GroupBox14.TabIndex = 186
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Item attack stats"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(21, 179)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 13)
        Me.Label1.TabIndex = 87
        Me.Label1.Text = "fMagic_Mastery:"
        '
        'tb_Item_sAttack_RatingMax
        '
        Me.tb_Item_sAttack_RatingMax.Location = New System.Drawing.Point(151, 123)
        Me.tb_Item_sAttack_RatingMax.Name = "tb_Item_sAttack_RatingMax"
        Me.tb_Item_sAttack_RatingMax.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_sAttack_RatingMax.TabIndex = 95
        '
        'tb_Item_fMagic_Mastery
        '
        Me.tb_Item_fMagic_Mastery.Location = New System.Drawing.Point(111, 175)
        Me.tb_Item_fMagic_Mastery.Name = "tb_Item_fMagic_Mastery"
        Me.tb_Item_fMagic_Mastery.Size = New System.Drawing.Size(75, 20)
        Me.tb_Item_fMagic_Mastery.TabIndex = 86
        '
        'tb_Item_sDamageMaxMax
        '
        Me.tb_Item_sDamageMaxMax.Location = New System.Drawing.Point(151, 45)
        Me.tb_Item_sDamageMaxMax.Name = "tb_Item_sDamageMaxMax"
        Me.tb_Item_sDamageMaxMax.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_sDamageMaxMax.TabIndex = 94
        '
        'tb_Item_sDamageMinMax
        '
        Me.tb_Item_sDamageMinMax.Location = New System.Drawing.Point(151, 19)
        Me.tb_Item_sDamageMinMax.Name = "tb_Item_sDamageMinMax"
        Me.tb_Item_sDamageMinMax.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_sDamageMinMax.TabIndex = 93
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(29, 48)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(77, 13)
        Me.Label105.TabIndex = 92
        Me.Label105.Text = "sDamage max:"
        '
        'tb_Item_sDamageMaxMin
        '
        Me.tb_Item_sDamageMaxMin.Location = New System.Drawing.Point(111, 45)
        Me.tb_Item_sDamageMaxMin.Name = "tb_Item_sDamageMaxMin"
        Me.tb_Item_sDamageMaxMin.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_sDamageMaxMin.TabIndex = 91
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(32, 22)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(74, 13)
        Me.Label60.TabIndex = 82
        Me.Label60.Text = "sDamage min:"
        '
        'tb_Item_sDamageMinMin
        '
        Me.tb_Item_sDamageMinMin.Location = New System.Drawing.Point(111, 19)
        Me.tb_Item_sDamageMinMin.Name = "tb_Item_sDamageMinMin"
        Me.tb_Item_sDamageMinMin.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_sDamageMinMin.TabIndex = 81
        '
        'tb_Item_Shooting_Range
        '
        Me.tb_Item_Shooting_Range.Location = New System.Drawing.Point(111, 71)
        Me.tb_Item_Shooting_Range.Name = "tb_Item_Shooting_Range"
        Me.tb_Item_Shooting_Range.Size = New System.Drawing.Size(75, 20)
        Me.tb_Item_Shooting_Range.TabIndex = 83
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(19, 74)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(87, 13)
        Me.Label61.TabIndex = 84
        Me.Label61.Text = "Shooting Range:"
        '
        'tb_Item_Attack_Speed
        '
        Me.tb_Item_Attack_Speed.Location = New System.Drawing.Point(111, 97)
        Me.tb_Item_Attack_Speed.Name = "tb_Item_Attack_Speed"
        Me.tb_Item_Attack_Speed.Size = New System.Drawing.Size(75, 20)
        Me.tb_Item_Attack_Speed.TabIndex = 85
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(31, 100)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(75, 13)
        Me.Label62.TabIndex = 86
        Me.Label62.Text = "Attack Speed:"
        '
        'tb_Item_sAttack_RatingMin
        '
        Me.tb_Item_sAttack_RatingMin.Location = New System.Drawing.Point(111, 123)
        Me.tb_Item_sAttack_RatingMin.Name = "tb_Item_sAttack_RatingMin"
        Me.tb_Item_sAttack_RatingMin.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_sAttack_RatingMin.TabIndex = 87
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(6, 126)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(100, 13)
        Me.Label65.TabIndex = 88
        Me.Label65.Text = "sAttack RatingMax:"
        '
        'tb_Item_Critical_Hit
        '
        Me.tb_Item_Critical_Hit.Location = New System.Drawing.Point(111, 149)
        Me.tb_Item_Critical_Hit.Name = "tb_Item_Critical_Hit"
        Me.tb_Item_Critical_Hit.Size = New System.Drawing.Size(75, 20)
        Me.tb_Item_Critical_Hit.TabIndex = 89
        '
        'tb_Item_Lev_Attack_RatingMax
        '
        Me.tb_Item_Lev_Attack_RatingMax.Location = New System.Drawing.Point(152, 200)
        Me.tb_Item_Lev_Attack_RatingMax.Name = "tb_Item_Lev_Attack_RatingMax"
        Me.tb_Item_Lev_Attack_RatingMax.Size = New System.Drawing.Size(34, 20)
        Me.tb_Item_Lev_Attack_RatingMax.TabIndex = 120
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(49, 152)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(57, 13)
        Me.Label64.TabIndex = 90
        Me.Label64.Text = "Critical Hit:"
        '
        'tb_Item_Lev_Attack_RatingMin
        '
        Me.tb_Item_Lev_Attack_RatingMin.Location = New System.Drawing.Point(111, 200)
        Me.tb_Item_Lev_Attack_RatingMin.Name = "tb_Item_Lev_Attack_RatingMin"
        Me.tb_Item_Lev_Attack_RatingMin.Size = New System.Drawing.Size(34, 20)
        Me.tb_Item_Lev_Attack_RatingMin.TabIndex = 103
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(9, 203)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(96, 13)
        Me.Label69.TabIndex = 104
        Me.Label69.Text = "Lev Attack Rating:"
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.Label86)
        Me.GroupBox19.Controls.Add(Me.tb_Item_Level)
        Me.GroupBox19.Controls.Add(Me.tb_Item_Strengh)
        Me.GroupBox19.Controls.Add(Me.Label85)
        Me.GroupBox19.Controls.Add(Me.tb_Item_Spirit)
        Me.GroupBox19.Controls.Add(Me.Label84)
        Me.GroupBox19.Controls.Add(Me.tb_Item_Talent)
        Me.GroupBox19.Controls.Add(Me.Label83)
        Me.GroupBox19.Controls.Add(Me.tb_Item_Agility_Dexterity)
        Me.GroupBox19.Controls.Add(Me.Label82)
        Me.GroupBox19.Controls.Add(Me.tb_Item_Health)
        Me.GroupBox19.Controls.Add(Me.Label81)
        Me.GroupBox19.Location = New System.Drawing.Point(241, 6)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(155, 197)
        Me.GroupBox19.TabIndex = 191
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "Requirements"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(17, 19)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(36, 13)
        Me.Label86.TabIndex = 136
        Me.Label86.Text = "Level:"
        '
        'tb_Item_Level
        '
        Me.tb_Item_Level.Location = New System.Drawing.Point(59, 16)
        Me.tb_Item_Level.Name = "tb_Item_Level"
        Me.tb_Item_Level.Size = New System.Drawing.Size(75, 20)
        Me.tb_Item_Level.TabIndex = 135
        '
        'tb_Item_Strengh
        '
        Me.tb_Item_Strengh.Location = New System.Drawing.Point(59, 42)
        Me.tb_Item_Strengh.Name = "tb_Item_Strengh"
        Me.tb_Item_Strengh.Size = New System.Drawing.Size(75, 20)
        Me.tb_Item_Strengh.TabIndex = 137
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(6, 45)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(47, 13)
        Me.Label85.TabIndex = 138
        Me.Label85.Text = "Strengh:"
        '
        'tb_Item_Spirit
        '
        Me.tb_Item_Spirit.Location = New System.Drawing.Point(59, 68)
        Me.tb_Item_Spirit.Name = "tb_Item_Spirit"
        Me.tb_Item_Spirit.Size = New System.Drawing.Size(75, 20)
        Me.tb_Item_Spirit.TabIndex = 139
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(20, 73)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(33, 13)
        Me.Label84.TabIndex = 140
        Me.Label84.Text = "Spirit:"
        '
        'tb_Item_Talent
        '
        Me.tb_Item_Talent.Location = New System.Drawing.Point(59, 94)
        Me.tb_Item_Talent.Name = "tb_Item_Talent"
        Me.tb_Item_Talent.Size = New System.Drawing.Size(75, 20)
        Me.tb_Item_Talent.TabIndex = 141
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(13, 96)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(40, 13)
        Me.Label83.TabIndex = 142
        Me.Label83.Text = "Talent:"
        '
        'tb_Item_Agility_Dexterity
        '
        Me.tb_Item_Agility_Dexterity.Location = New System.Drawing.Point(59, 120)
        Me.tb_Item_Agility_Dexterity.Name = "tb_Item_Agility_Dexterity"
        Me.tb_Item_Agility_Dexterity.Size = New System.Drawing.Size(75, 20)
        Me.tb_Item_Agility_Dexterity.TabIndex = 143
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(16, 123)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(37, 13)
        Me.Label82.TabIndex = 144
        Me.Label82.Text = "Agility:"
        '
        'tb_Item_Health
        '
        Me.tb_Item_Health.Location = New System.Drawing.Point(59, 146)
        Me.tb_Item_Health.Name = "tb_Item_Health"
        Me.tb_Item_Health.Size = New System.Drawing.Size(75, 20)
        Me.tb_Item_Health.TabIndex = 145
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(12, 149)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(41, 13)
        Me.Label81.TabIndex = 146
        Me.Label81.Text = "Health:"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.tb_Item_sResistance_sITEMINFO_WINDMax)
        Me.GroupBox11.Controls.Add(Me.tb_Item_sResistance_sITEMINFO_WINDMin)
        Me.GroupBox11.Controls.Add(Me.Label9)
        Me.GroupBox11.Controls.Add(Me.tb_Item_sResistance_sITEMINFO_BIONICMax)
        Me.GroupBox11.Controls.Add(Me.tb_Item_sResistance_sITEMINFO_BIONICMin)
        Me.GroupBox11.Controls.Add(Me.Label6)
        Me.GroupBox11.Controls.Add(Me.tb_Item_sResistance_sITEMINFO_FIREMax)
        Me.GroupBox11.Controls.Add(Me.tb_Item_sResistance_sITEMINFO_FIREMin)
        Me.GroupBox11.Controls.Add(Me.Label2)
        Me.GroupBox11.Controls.Add(Me.tb_Item_sResistance_sITEMINFO_WATERMax)
        Me.GroupBox11.Controls.Add(Me.tb_Item_sResistance_sITEMINFO_ICEMax)
        Me.GroupBox11.Controls.Add(Me.tb_Item_sResistance_sITEMINFO_LIGHTINGMax)
        Me.GroupBox11.Controls.Add(Me.tb_Item_sResistance_sITEMINFO_POISONMax)
        Me.GroupBox11.Controls.Add(Me.tb_Item_sResistance_sITEMINFO_EARTHMax)
        Me.GroupBox11.Controls.Add(Me.Label52)
        Me.GroupBox11.Controls.Add(Me.tb_Item_sResistance_sITEMINFO_EARTHMin)
        Me.GroupBox11.Controls.Add(Me.tb_Item_sResistance_sITEMINFO_WATERMin)
        Me.GroupBox11.Controls.Add(Me.Label79)
        Me.GroupBox11.Controls.Add(Me.Label53)
        Me.GroupBox11.Controls.Add(Me.tb_Item_sResistance_sITEMINFO_ICEMin)
        Me.GroupBox11.Controls.Add(Me.tb_Item_sResistance_sITEMINFO_LIGHTINGMin)
        Me.GroupBox11.Controls.Add(Me.Label54)
        Me.GroupBox11.Controls.Add(Me.tb_Item_sResistance_sITEMINFO_POISONMin)
        Me.GroupBox11.Controls.Add(Me.Label55)
        Me.GroupBox11.Location = New System.Drawing.Point(241, 209)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(155, 254)
        Me.GroupBox11.TabIndex = 183
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Resistance"
        '
        'tb_Item_sResistance_sITEMINFO_WINDMax
        '
        Me.tb_Item_sResistance_sITEMINFO_WINDMax.Location = New System.Drawing.Point(97, 69)
        Me.tb_Item_sResistance_sITEMINFO_WINDMax.Name = "tb_Item_sResistance_sITEMINFO_WINDMax"
        Me.tb_Item_sResistance_sITEMINFO_WINDMax.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_sResistance_sITEMINFO_WINDMax.TabIndex = 162
        '
        'tb_Item_sResistance_sITEMINFO_WINDMin
        '
        Me.tb_Item_sResistance_sITEMINFO_WINDMin.Location = New System.Drawing.Point(57, 69)
        Me.tb_Item_sResistance_sITEMINFO_WINDMin.Name = "tb_Item_sResistance_sITEMINFO_WINDMin"
        Me.tb_Item_sResistance_sITEMINFO_WINDMin.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_sResistance_sITEMINFO_WINDMin.TabIndex = 160
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(16, 72)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(35, 13)
        Me.Label9.TabIndex = 161
        Me.Label9.Text = "Wind:"
        '
        'tb_Item_sResistance_sITEMINFO_BIONICMax
        '
        Me.tb_Item_sResistance_sITEMINFO_BIONICMax.Location = New System.Drawing.Point(97, 199)
        Me.tb_Item_sResistance_sITEMINFO_BIONICMax.Name = "tb_Item_sResistance_sITEMINFO_BIONICMax"
        Me.tb_Item_sResistance_sITEMINFO_BIONICMax.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_sResistance_sITEMINFO_BIONICMax.TabIndex = 159
        '
        'tb_Item_sResistance_sITEMINFO_BIONICMin
        '
        Me.tb_Item_sResistance_sITEMINFO_BIONICMin.Location = New System.Drawing.Point(57, 199)
        Me.tb_Item_sResistance_sITEMINFO_BIONICMin.Name = "tb_Item_sResistance_sITEMINFO_BIONICMin"
        Me.tb_Item_sResistance_sITEMINFO_BIONICMin.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_sResistance_sITEMINFO_BIONICMin.TabIndex = 157
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(11, 202)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 13)
        Me.Label6.TabIndex = 158
        Me.Label6.Text = "Bionic:"
        '
        'tb_Item_sResistance_sITEMINFO_FIREMax
        '
        Me.tb_Item_sResistance_sITEMINFO_FIREMax.Location = New System.Drawing.Point(97, 173)
        Me.tb_Item_sResistance_sITEMINFO_FIREMax.Name = "tb_Item_sResistance_sITEMINFO_FIREMax"
        Me.tb_Item_sResistance_sITEMINFO_FIREMax.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_sResistance_sITEMINFO_FIREMax.TabIndex = 156
        '
        'tb_Item_sResistance_sITEMINFO_FIREMin
        '
        Me.tb_Item_sResistance_sITEMINFO_FIREMin.Location = New System.Drawing.Point(57, 173)
        Me.tb_Item_sResistance_sITEMINFO_FIREMin.Name = "tb_Item_sResistance_sITEMINFO_FIREMin"
        Me.tb_Item_sResistance_sITEMINFO_FIREMin.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_sResistance_sITEMINFO_FIREMin.TabIndex = 154
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(23, 176)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(27, 13)
        Me.Label2.TabIndex = 155
        Me.Label2.Text = "Fire:"
        '
        'tb_Item_sResistance_sITEMINFO_WATERMax
        '
        Me.tb_Item_sResistance_sITEMINFO_WATERMax.Location = New System.Drawing.Point(97, 43)
        Me.tb_Item_sResistance_sITEMINFO_WATERMax.Name = "tb_Item_sResistance_sITEMINFO_WATERMax"
        Me.tb_Item_sResistance_sITEMINFO_WATERMax.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_sResistance_sITEMINFO_WATERMax.TabIndex = 150
        '
        'tb_Item_sResistance_sITEMINFO_ICEMax
        '
        Me.tb_Item_sResistance_sITEMINFO_ICEMax.Location = New System.Drawing.Point(97, 95)
        Me.tb_Item_sResistance_sITEMINFO_ICEMax.Name = "tb_Item_sResistance_sITEMINFO_ICEMax"
        Me.tb_Item_sResistance_sITEMINFO_ICEMax.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_sResistance_sITEMINFO_ICEMax.TabIndex = 153
        '
        'tb_Item_sResistance_sITEMINFO_LIGHTINGMax
        '
        Me.tb_Item_sResistance_sITEMINFO_LIGHTINGMax.Location = New System.Drawing.Point(97, 121)
        Me.tb_Item_sResistance_sITEMINFO_LIGHTINGMax.Name = "tb_Item_sResistance_sITEMINFO_LIGHTINGMax"
        Me.tb_Item_sResistance_sITEMINFO_LIGHTINGMax.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_sResistance_sITEMINFO_LIGHTINGMax.TabIndex = 151
        '
        'tb_Item_sResistance_sITEMINFO_POISONMax
        '
        Me.tb_Item_sResistance_sITEMINFO_POISONMax.Location = New System.Drawing.Point(97, 147)
        Me.tb_Item_sResistance_sITEMINFO_POISONMax.Name = "tb_Item_sResistance_sITEMINFO_POISONMax"
        Me.tb_Item_sResistance_sITEMINFO_POISONMax.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_sResistance_sITEMINFO_POISONMax.TabIndex = 152
        '
        'tb_Item_sResistance_sITEMINFO_EARTHMax
        '
        Me.tb_Item_sResistance_sITEMINFO_EARTHMax.Location = New System.Drawing.Point(97, 17)
        Me.tb_Item_sResistance_sITEMINFO_EARTHMax.Name = "tb_Item_sResistance_sITEMINFO_EARTHMax"
        Me.tb_Item_sResistance_sITEMINFO_EARTHMax.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_sResistance_sITEMINFO_EARTHMax.TabIndex = 149
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(16, 20)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(35, 13)
        Me.Label52.TabIndex = 66
        Me.Label52.Text = "Earth:"
        '
        'tb_Item_sResistance_sITEMINFO_EARTHMin
        '
        Me.tb_Item_sResistance_sITEMINFO_EARTHMin.Location = New System.Drawing.Point(57, 17)
        Me.tb_Item_sResistance_sITEMINFO_EARTHMin.Name = "tb_Item_sResistance_sITEMINFO_EARTHMin"
        Me.tb_Item_sResistance_sITEMINFO_EARTHMin.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_sResistance_sITEMINFO_EARTHMin.TabIndex = 65
        '
        'tb_Item_sResistance_sITEMINFO_WATERMin
        '
        Me.tb_Item_sResistance_sITEMINFO_WATERMin.Location = New System.Drawing.Point(57, 43)
        Me.tb_Item_sResistance_sITEMINFO_WATERMin.Name = "tb_Item_sResistance_sITEMINFO_WATERMin"
        Me.tb_Item_sResistance_sITEMINFO_WATERMin.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_sResistance_sITEMINFO_WATERMin.TabIndex = 67
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(25, 98)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(25, 13)
        Me.Label79.TabIndex = 148
        Me.Label79.Text = "Ice:"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(12, 47)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(39, 13)
        Me.Label53.TabIndex = 68
        Me.Label53.Text = "Water:"
        '
        'tb_Item_sResistance_sITEMINFO_ICEMin
        '
        Me.tb_Item_sResistance_sITEMINFO_ICEMin.Location = New System.Drawing.Point(57, 95)
        Me.tb_Item_sResistance_sITEMINFO_ICEMin.Name = "tb_Item_sResistance_sITEMINFO_ICEMin"
        Me.tb_Item_sResistance_sITEMINFO_ICEMin.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_sResistance_sITEMINFO_ICEMin.TabIndex = 147
        '
        'tb_Item_sResistance_sITEMINFO_LIGHTINGMin
        '
        Me.tb_Item_sResistance_sITEMINFO_LIGHTINGMin.Location = New System.Drawing.Point(57, 121)
        Me.tb_Item_sResistance_sITEMINFO_LIGHTINGMin.Name = "tb_Item_sResistance_sITEMINFO_LIGHTINGMin"
        Me.tb_Item_sResistance_sITEMINFO_LIGHTINGMin.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_sResistance_sITEMINFO_LIGHTINGMin.TabIndex = 69
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(4, 124)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(47, 13)
        Me.Label54.TabIndex = 70
        Me.Label54.Text = "Lighting:"
        '
        'tb_Item_sResistance_sITEMINFO_POISONMin
        '
        Me.tb_Item_sResistance_sITEMINFO_POISONMin.Location = New System.Drawing.Point(57, 147)
        Me.tb_Item_sResistance_sITEMINFO_POISONMin.Name = "tb_Item_sResistance_sITEMINFO_POISONMin"
        Me.tb_Item_sResistance_sITEMINFO_POISONMin.Size = New System.Drawing.Size(35, 20)
        Me.tb_Item_sResistance_sITEMINFO_POISONMin.TabIndex = 71
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(7, 150)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(44, 13)
        Me.Label55.TabIndex = 72
        Me.Label55.Text = "Poision:"
        '
        'TP_More
        '
        Me.TP_More.Controls.Add(Me.GroupBox18)
        Me.TP_More.Controls.Add(Me.GroupBox2)
        Me.TP_More.Controls.Add(Me.GroupBox1)
        Me.TP_More.Controls.Add(Me.GroupBox16)
        Me.TP_More.Controls.Add(Me.GroupBox10)
        Me.TP_More.Controls.Add(Me.GroupBox9)
        Me.TP_More.Controls.Add(Me.gb_FileInformation)
        Me.TP_More.Location = New System.Drawing.Point(4, 22)
        Me.TP_More.Name = "TP_More"
        Me.TP_More.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_More.Size = New System.Drawing.Size(622, 504)
        Me.TP_More.TabIndex = 1
        Me.TP_More.Text = "More"
        Me.TP_More.UseVisualStyleBackColor = True
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.tb_Item_fLife_RegenMax)
        Me.GroupBox18.Controls.Add(Me.tb_Item_fMana_RegenMax)
        Me.GroupBox18.Controls.Add(Me.tb_Item_fStamina_RegenMax)
        Me.GroupBox18.Controls.Add(Me.tb_Item_Increase_LifeMax)
        Me.GroupBox18.Controls.Add(Me.tb_Item_Increase_ManaMax)
        Me.GroupBox18.Controls.Add(Me.tb_Item_Increase_StaminaMax)
        Me.GroupBox18.Controls.Add(Me.Label93)
        Me.GroupBox18.Controls.Add(Me.tb_Item_fLife_RegenMin)
        Me.GroupBox18.Controls.Add(Me.tb_Item_fMana_RegenMin)
        Me.GroupBox18.Controls.Add(Me.Label92)
        Me.GroupBox18.Controls.Add(Me.tb_Item_fStamina_RegenMin)
        Me.GroupBox18.Controls.Add(Me.Label91)
        Me.GroupBox18.Controls.Add(Me.tb_Item_Increase_LifeMin)
        Me.GroupBox18.Controls.Add(Me.Label90)
        Me.GroupBox18.Controls.Add(Me.tb_Item_Increase_ManaMin)
        Me.GroupBox18.Controls.Add(Me.Label89)
        Me.GroupBox18.Controls.Add(Me.tb_Item_Increase_StaminaMin)
        Me.GroupBox18.Controls.Add(Me.Label88)
        Me.GroupBox18.Location = New System.Drawing.Point(415, 205)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(194, 163)
        Me.GroupBox18.TabIndex = 208
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Accessories"
        '
        'tb_Item_fLife_RegenMax
        '
        Me.tb_Item_fLife_RegenMax.Location = New System.Drawing.Point(146, 14)
        Me.tb_Item_fLife_RegenMax.Name = "tb_Item_fLife_RegenMax"
        Me.tb_Item_fLife_RegenMax.Size = New System.Drawing.Size(42, 20)
        Me.tb_Item_fLife_RegenMax.TabIndex = 135
        '
        'tb_Item_fMana_RegenMax
        '
        Me.tb_Item_fMana_RegenMax.Location = New System.Drawing.Point(146, 38)
        Me.tb_Item_fMana_RegenMax.Name = "tb_Item_fMana_RegenMax"
        Me.tb_Item_fMana_RegenMax.Size = New System.Drawing.Size(42, 20)
        Me.tb_Item_fMana_RegenMax.TabIndex = 136
        '
        'tb_Item_fStamina_RegenMax
        '
        Me.tb_Item_fStamina_RegenMax.Location = New System.Drawing.Point(146, 62)
        Me.tb_Item_fStamina_RegenMax.Name = "tb_Item_fStamina_RegenMax"
        Me.tb_Item_fStamina_RegenMax.Size = New System.Drawing.Size(42, 20)
        Me.tb_Item_fStamina_RegenMax.TabIndex = 137
        '
        'tb_Item_Increase_LifeMax
        '
        Me.tb_Item_Increase_LifeMax.Location = New System.Drawing.Point(151, 86)
        Me.tb_Item_Increase_LifeMax.Name = "tb_Item_Increase_LifeMax"
        Me.tb_Item_Increase_LifeMax.Size = New System.Drawing.Size(34, 20)
        Me.tb_Item_Increase_LifeMax.TabIndex = 138
        '
        'tb_Item_Increase_ManaMax
        '
        Me.tb_Item_Increase_ManaMax.Location = New System.Drawing.Point(151, 110)
        Me.tb_Item_Increase_ManaMax.Name = "tb_Item_Increase_ManaMax"
        Me.tb_Item_Increase_ManaMax.Size = New System.Drawing.Size(34, 20)
        Me.tb_Item_Increase_ManaMax.TabIndex = 139
        '
        'tb_Item_Increase_StaminaMax
        '
        Me.tb_Item_Increase_StaminaMax.Location = New System.Drawing.Point(150, 134)
        Me.tb_Item_Increase_StaminaMax.Name = "tb_Item_Increase_StaminaMax"
        Me.tb_Item_Increase_StaminaMax.Size = New System.Drawing.Size(34, 20)
        Me.tb_Item_Increase_StaminaMax.TabIndex = 140
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(27, 14)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(65, 13)
        Me.Label93.TabIndex = 122
        Me.Label93.Text = "fLife Regen:"
        '
        'tb_Item_fLife_RegenMin
        '
        Me.tb_Item_fLife_RegenMin.Location = New System.Drawing.Point(98, 14)
        Me.tb_Item_fLife_RegenMin.Name = "tb_Item_fLife_RegenMin"
        Me.tb_Item_fLife_RegenMin.Size = New System.Drawing.Size(42, 20)
        Me.tb_Item_fLife_RegenMin.TabIndex = 121
        '
        'tb_Item_fMana_RegenMin
        '
        Me.tb_Item_fMana_RegenMin.Location = New System.Drawing.Point(98, 38)
        Me.tb_Item_fMana_RegenMin.Name = "tb_Item_fMana_RegenMin"
        Me.tb_Item_fMana_RegenMin.Size = New System.Drawing.Size(42, 20)
        Me.tb_Item_fMana_RegenMin.TabIndex = 123
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(17, 38)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(75, 13)
        Me.Label92.TabIndex = 124
        Me.Label92.Text = "fMana Regen:"
        '
        'tb_Item_fStamina_RegenMin
        '
        Me.tb_Item_fStamina_RegenMin.Location = New System.Drawing.Point(98, 60)
        Me.tb_Item_fStamina_RegenMin.Name = "tb_Item_fStamina_RegenMin"
        Me.tb_Item_fStamina_RegenMin.Size = New System.Drawing.Size(42, 20)
        Me.tb_Item_fStamina_RegenMin.TabIndex = 125
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(6, 62)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(86, 13)
        Me.Label91.TabIndex = 126
        Me.Label91.Text = "fStamina Regen:"
        '
        'tb_Item_Increase_LifeMin
        '
        Me.tb_Item_Increase_LifeMin.Location = New System.Drawing.Point(110, 86)
        Me.tb_Item_Increase_LifeMin.Name = "tb_Item_Increase_LifeMin"
        Me.tb_Item_Increase_LifeMin.Size = New System.Drawing.Size(34, 20)
        Me.tb_Item_Increase_LifeMin.TabIndex = 127
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(33, 89)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(71, 13)
        Me.Label90.TabIndex = 128
        Me.Label90.Text = "Increase Life:"
        '
        'tb_Item_Increase_ManaMin
        '
        Me.tb_Item_Increase_ManaMin.Location = New System.Drawing.Point(110, 110)
        Me.tb_Item_Increase_ManaMin.Name = "tb_Item_Increase_ManaMin"
        Me.tb_Item_Increase_ManaMin.Size = New System.Drawing.Size(34, 20)
        Me.tb_Item_Increase_ManaMin.TabIndex = 129
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(23, 113)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(81, 13)
        Me.Label89.TabIndex = 130
        Me.Label89.Text = "Increase Mana:"
        '
        'tb_Item_Increase_StaminaMin
        '
        Me.tb_Item_Increase_StaminaMin.Location = New System.Drawing.Point(110, 134)
        Me.tb_Item_Increase_StaminaMin.Name = "tb_Item_Increase_StaminaMin"
        Me.tb_Item_Increase_StaminaMin.Size = New System.Drawing.Size(34, 20)
        Me.tb_Item_Increase_StaminaMin.TabIndex = 131
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(12, 137)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(92, 13)
        Me.Label88.TabIndex = 132
        Me.Label88.Text = "Increase Stamina:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lb_Item_DispEffect)
        Me.GroupBox2.Controls.Add(Me.tb_Item_DispEffect)
        Me.GroupBox2.Controls.Add(Me.pb_GlowColor)
        Me.GroupBox2.Controls.Add(Me.tb_Item_EffectColorBlue)
        Me.GroupBox2.Controls.Add(Me.Label49)
        Me.GroupBox2.Controls.Add(Me.tb_Item_EffectColorGreen)
        Me.GroupBox2.Controls.Add(Me.tb_Item_EffectColorRed)
        Me.GroupBox2.Controls.Add(Me.tb_Item_EffectColorAlpha)
        Me.GroupBox2.Controls.Add(Me.tb_Item_EffectColorBlinkTime)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Location = New System.Drawing.Point(415, 7)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(192, 192)
        Me.GroupBox2.TabIndex = 206
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Color Options"
        '
        'lb_Item_DispEffect
        '
        Me.lb_Item_DispEffect.AutoSize = True
        Me.lb_Item_DispEffect.Location = New System.Drawing.Point(18, 168)
        Me.lb_Item_DispEffect.Name = "lb_Item_DispEffect"
        Me.lb_Item_DispEffect.Size = New System.Drawing.Size(59, 13)
        Me.lb_Item_DispEffect.TabIndex = 88
        Me.lb_Item_DispEffect.Text = "DispEffect:"
        '
        'tb_Item_DispEffect
        '
        Me.tb_Item_DispEffect.Location = New System.Drawing.Point(83, 165)
        Me.tb_Item_DispEffect.Name = "tb_Item_DispEffect"
        Me.tb_Item_DispEffect.Size = New System.Drawing.Size(101, 20)
        Me.tb_Item_DispEffect.TabIndex = 87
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
        'tb_Item_EffectColorBlue
        '
        Me.tb_Item_EffectColorBlue.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.tb_Item_EffectColorBlue.Location = New System.Drawing.Point(83, 15)
        Me.tb_Item_EffectColorBlue.Name = "tb_Item_EffectColorBlue"
        Me.tb_Item_EffectColorBlue.Size = New System.Drawing.Size(33, 20)
        Me.tb_Item_EffectColorBlue.TabIndex = 57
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
        'tb_Item_EffectColorGreen
        '
        Me.tb_Item_EffectColorGreen.BackColor = System.Drawing.Color.ForestGreen
        Me.tb_Item_EffectColorGreen.Location = New System.Drawing.Point(117, 15)
        Me.tb_Item_EffectColorGreen.Name = "tb_Item_EffectColorGreen"
        Me.tb_Item_EffectColorGreen.Size = New System.Drawing.Size(33, 20)
        Me.tb_Item_EffectColorGreen.TabIndex = 60
        '
        'tb_Item_EffectColorRed
        '
        Me.tb_Item_EffectColorRed.BackColor = System.Drawing.Color.Red
        Me.tb_Item_EffectColorRed.ForeColor = System.Drawing.SystemColors.Window
        Me.tb_Item_EffectColorRed.Location = New System.Drawing.Point(151, 15)
        Me.tb_Item_EffectColorRed.Name = "tb_Item_EffectColorRed"
        Me.tb_Item_EffectColorRed.Size = New System.Drawing.Size(33, 20)
        Me.tb_Item_EffectColorRed.TabIndex = 61
        '
        'tb_Item_EffectColorAlpha
        '
        Me.tb_Item_EffectColorAlpha.BackColor = System.Drawing.SystemColors.Window
        Me.tb_Item_EffectColorAlpha.Location = New System.Drawing.Point(83, 139)
        Me.tb_Item_EffectColorAlpha.Name = "tb_Item_EffectColorAlpha"
        Me.tb_Item_EffectColorAlpha.Size = New System.Drawing.Size(48, 20)
        Me.tb_Item_EffectColorAlpha.TabIndex = 72
        '
        'tb_Item_EffectColorBlinkTime
        '
        Me.tb_Item_EffectColorBlinkTime.BackColor = System.Drawing.SystemColors.Window
        Me.tb_Item_EffectColorBlinkTime.Location = New System.Drawing.Point(137, 139)
        Me.tb_Item_EffectColorBlinkTime.Name = "tb_Item_EffectColorBlinkTime"
        Me.tb_Item_EffectColorBlinkTime.Size = New System.Drawing.Size(47, 20)
        Me.tb_Item_EffectColorBlinkTime.TabIndex = 73
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 142)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 13)
        Me.Label5.TabIndex = 70
        Me.Label5.Text = "Alpha / Blink:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label75)
        Me.GroupBox1.Controls.Add(Me.Label77)
        Me.GroupBox1.Controls.Add(Me.tb_Item_fSpecial_fSpeedMin)
        Me.GroupBox1.Controls.Add(Me.tb_Item_fSpecial_Mana_RegenMin)
        Me.GroupBox1.Controls.Add(Me.Label67)
        Me.GroupBox1.Controls.Add(Me.tb_Item_sSpecial_DefenceMin)
        Me.GroupBox1.Controls.Add(Me.Label68)
        Me.GroupBox1.Controls.Add(Me.tb_Item_fSpecial_AbsorbMin)
        Me.GroupBox1.Controls.Add(Me.tb_Item_sSpecial_DefenceMax)
        Me.GroupBox1.Controls.Add(Me.tb_Item_fSpecial_Magic_MasteryMax)
        Me.GroupBox1.Controls.Add(Me.tb_Item_fSpecial_AbsorbMax)
        Me.GroupBox1.Controls.Add(Me.tb_Item_fSpecial_Magic_MasteryMin)
        Me.GroupBox1.Controls.Add(Me.tb_Item_fSpecial_fSpeedMax)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.tb_Item_fSpecial_Mana_RegenMax)
        Me.GroupBox1.Location = New System.Drawing.Point(215, 7)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(194, 192)
        Me.GroupBox1.TabIndex = 204
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Special (Spec.)"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(13, 16)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(72, 13)
        Me.Label75.TabIndex = 114
        Me.Label75.Text = "Mana Regen:"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(41, 94)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(44, 13)
        Me.Label77.TabIndex = 116
        Me.Label77.Text = "fSpeed:"
        '
        'tb_Item_fSpecial_fSpeedMin
        '
        Me.tb_Item_fSpecial_fSpeedMin.Location = New System.Drawing.Point(91, 91)
        Me.tb_Item_fSpecial_fSpeedMin.Name = "tb_Item_fSpecial_fSpeedMin"
        Me.tb_Item_fSpecial_fSpeedMin.Size = New System.Drawing.Size(42, 20)
        Me.tb_Item_fSpecial_fSpeedMin.TabIndex = 115
        '
        'tb_Item_fSpecial_Mana_RegenMin
        '
        Me.tb_Item_fSpecial_Mana_RegenMin.Location = New System.Drawing.Point(91, 12)
        Me.tb_Item_fSpecial_Mana_RegenMin.Name = "tb_Item_fSpecial_Mana_RegenMin"
        Me.tb_Item_fSpecial_Mana_RegenMin.Size = New System.Drawing.Size(42, 20)
        Me.tb_Item_fSpecial_Mana_RegenMin.TabIndex = 113
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(34, 69)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(51, 13)
        Me.Label67.TabIndex = 108
        Me.Label67.Text = "Defence:"
        '
        'tb_Item_sSpecial_DefenceMin
        '
        Me.tb_Item_sSpecial_DefenceMin.Location = New System.Drawing.Point(91, 66)
        Me.tb_Item_sSpecial_DefenceMin.Name = "tb_Item_sSpecial_DefenceMin"
        Me.tb_Item_sSpecial_DefenceMin.Size = New System.Drawing.Size(42, 20)
        Me.tb_Item_sSpecial_DefenceMin.TabIndex = 107
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(42, 43)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(43, 13)
        Me.Label68.TabIndex = 106
        Me.Label68.Text = "Absorb:"
        '
        'tb_Item_fSpecial_AbsorbMin
        '
        Me.tb_Item_fSpecial_AbsorbMin.Location = New System.Drawing.Point(91, 40)
        Me.tb_Item_fSpecial_AbsorbMin.Name = "tb_Item_fSpecial_AbsorbMin"
        Me.tb_Item_fSpecial_AbsorbMin.Size = New System.Drawing.Size(42, 20)
        Me.tb_Item_fSpecial_AbsorbMin.TabIndex = 105
        '
        'tb_Item_sSpecial_DefenceMax
        '
        Me.tb_Item_sSpecial_DefenceMax.Location = New System.Drawing.Point(139, 66)
        Me.tb_Item_sSpecial_DefenceMax.Name = "tb_Item_sSpecial_DefenceMax"
        Me.tb_Item_sSpecial_DefenceMax.Size = New System.Drawing.Size(42, 20)
        Me.tb_Item_sSpecial_DefenceMax.TabIndex = 122
        '
        'tb_Item_fSpecial_Magic_MasteryMax
        '
        Me.tb_Item_fSpecial_Magic_MasteryMax.Location = New System.Drawing.Point(139, 117)
        Me.tb_Item_fSpecial_Magic_MasteryMax.Name = "tb_Item_fSpecial_Magic_MasteryMax"
        Me.tb_Item_fSpecial_Magic_MasteryMax.Size = New System.Drawing.Size(42, 20)
        Me.tb_Item_fSpecial_Magic_MasteryMax.TabIndex = 128
        '
        'tb_Item_fSpecial_AbsorbMax
        '
        Me.tb_Item_fSpecial_AbsorbMax.Location = New System.Drawing.Point(139, 40)
        Me.tb_Item_fSpecial_AbsorbMax.Name = "tb_Item_fSpecial_AbsorbMax"
        Me.tb_Item_fSpecial_AbsorbMax.Size = New System.Drawing.Size(42, 20)
        Me.tb_Item_fSpecial_AbsorbMax.TabIndex = 121
        '
        'tb_Item_fSpecial_Magic_MasteryMin
        '
        Me.tb_Item_fSpecial_Magic_MasteryMin.Location = New System.Drawing.Point(91, 117)
        Me.tb_Item_fSpecial_Magic_MasteryMin.Name = "tb_Item_fSpecial_Magic_MasteryMin"
        Me.tb_Item_fSpecial_Magic_MasteryMin.Size = New System.Drawing.Size(42, 20)
        Me.tb_Item_fSpecial_Magic_MasteryMin.TabIndex = 126
        '
        'tb_Item_fSpecial_fSpeedMax
        '
        Me.tb_Item_fSpecial_fSpeedMax.Location = New System.Drawing.Point(139, 90)
        Me.tb_Item_fSpecial_fSpeedMax.Name = "tb_Item_fSpecial_fSpeedMax"
        Me.tb_Item_fSpecial_fSpeedMax.Size = New System.Drawing.Size(42, 20)
        Me.tb_Item_fSpecial_fSpeedMax.TabIndex = 125
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 118)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(79, 13)
        Me.Label8.TabIndex = 127
        Me.Label8.Text = "Magic Mastery:"
        '
        'tb_Item_fSpecial_Mana_RegenMax
        '
        Me.tb_Item_fSpecial_Mana_RegenMax.Location = New System.Drawing.Point(139, 13)
        Me.tb_Item_fSpecial_Mana_RegenMax.Name = "tb_Item_fSpecial_Mana_RegenMax"
        Me.tb_Item_fSpecial_Mana_RegenMax.Size = New System.Drawing.Size(42, 20)
        Me.tb_Item_fSpecial_Mana_RegenMax.TabIndex = 124
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.tb_Item_JobItem_Lev_Mana)
        Me.GroupBox16.Controls.Add(Me.tb_Item_JobItem_Per_Stamina_RegenMax)
        Me.GroupBox16.Controls.Add(Me.Label11)
        Me.GroupBox16.Controls.Add(Me.tb_Item_JobItem_Per_Stamina_RegenMin)
        Me.GroupBox16.Controls.Add(Me.Label78)
        Me.GroupBox16.Controls.Add(Me.tb_Item_JobItem_Lev_Life)
        Me.GroupBox16.Controls.Add(Me.tb_Item_JobItem_Add_Shooting_Range)
        Me.GroupBox16.Controls.Add(Me.Label10)
        Me.GroupBox16.Controls.Add(Me.Label121)
        Me.GroupBox16.Controls.Add(Me.tb_Item_JobItem_Per_Life_RegenMax)
        Me.GroupBox16.Controls.Add(Me.Label72)
        Me.GroupBox16.Controls.Add(Me.tb_Item_JobItem_Add_Attack_Speed)
        Me.GroupBox16.Controls.Add(Me.tb_Item_JobItem_Add_Critical_Hit)
        Me.GroupBox16.Controls.Add(Me.Label71)
        Me.GroupBox16.Controls.Add(Me.tb_Item_JobItem_Add_fBlock_Rating)
        Me.GroupBox16.Controls.Add(Me.Label74)
        Me.GroupBox16.Controls.Add(Me.tb_Item_JobItem_Per_Life_RegenMin)
        Me.GroupBox16.Controls.Add(Me.tb_Item_JobItem_Lev_DamageMax)
        Me.GroupBox16.Controls.Add(Me.Label70)
        Me.GroupBox16.Controls.Add(Me.Label76)
        Me.GroupBox16.Controls.Add(Me.tb_Item_JobItem_Lev_DamageMin)
        Me.GroupBox16.Location = New System.Drawing.Point(3, 6)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(206, 270)
        Me.GroupBox16.TabIndex = 203
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "JobItem(Spec.)"
        '
        'tb_Item_JobItem_Lev_Mana
        '
        Me.tb_Item_JobItem_Lev_Mana.Location = New System.Drawing.Point(112, 221)
        Me.tb_Item_JobItem_Lev_Mana.Name = "tb_Item_JobItem_Lev_Mana"
        Me.tb_Item_JobItem_Lev_Mana.Size = New System.Drawing.Size(88, 20)
        Me.tb_Item_JobItem_Lev_Mana.TabIndex = 139
        '
        'tb_Item_JobItem_Per_Stamina_RegenMax
        '
        Me.tb_Item_JobItem_Per_Stamina_RegenMax.Location = New System.Drawing.Point(158, 169)
        Me.tb_Item_JobItem_Per_Stamina_RegenMax.Name = "tb_Item_JobItem_Per_Stamina_RegenMax"
        Me.tb_Item_JobItem_Per_Stamina_RegenMax.Size = New System.Drawing.Size(42, 20)
        Me.tb_Item_JobItem_Per_Stamina_RegenMax.TabIndex = 133
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(48, 224)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(58, 13)
        Me.Label11.TabIndex = 138
        Me.Label11.Text = "Lev Mana:"
        '
        'tb_Item_JobItem_Per_Stamina_RegenMin
        '
        Me.tb_Item_JobItem_Per_Stamina_RegenMin.Location = New System.Drawing.Point(112, 169)
        Me.tb_Item_JobItem_Per_Stamina_RegenMin.Name = "tb_Item_JobItem_Per_Stamina_RegenMin"
        Me.tb_Item_JobItem_Per_Stamina_RegenMin.Size = New System.Drawing.Size(42, 20)
        Me.tb_Item_JobItem_Per_Stamina_RegenMin.TabIndex = 131
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(4, 172)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(102, 13)
        Me.Label78.TabIndex = 132
        Me.Label78.Text = "Per Stamina Regen:"
        '
        'tb_Item_JobItem_Lev_Life
        '
        Me.tb_Item_JobItem_Lev_Life.Location = New System.Drawing.Point(112, 195)
        Me.tb_Item_JobItem_Lev_Life.Name = "tb_Item_JobItem_Lev_Life"
        Me.tb_Item_JobItem_Lev_Life.Size = New System.Drawing.Size(88, 20)
        Me.tb_Item_JobItem_Lev_Life.TabIndex = 136
        '
        'tb_Item_JobItem_Add_Shooting_Range
        '
        Me.tb_Item_JobItem_Add_Shooting_Range.Location = New System.Drawing.Point(112, 65)
        Me.tb_Item_JobItem_Add_Shooting_Range.Name = "tb_Item_JobItem_Add_Shooting_Range"
        Me.tb_Item_JobItem_Add_Shooting_Range.Size = New System.Drawing.Size(88, 20)
        Me.tb_Item_JobItem_Add_Shooting_Range.TabIndex = 129
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(58, 198)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(48, 13)
        Me.Label10.TabIndex = 135
        Me.Label10.Text = "Lev Life:"
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Location = New System.Drawing.Point(0, 68)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(109, 13)
        Me.Label121.TabIndex = 130
        Me.Label121.Text = "Add Shooting Range:"
        '
        'tb_Item_JobItem_Per_Life_RegenMax
        '
        Me.tb_Item_JobItem_Per_Life_RegenMax.Location = New System.Drawing.Point(158, 143)
        Me.tb_Item_JobItem_Per_Life_RegenMax.Name = "tb_Item_JobItem_Per_Life_RegenMax"
        Me.tb_Item_JobItem_Per_Life_RegenMax.Size = New System.Drawing.Size(42, 20)
        Me.tb_Item_JobItem_Per_Life_RegenMax.TabIndex = 123
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(9, 16)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(97, 13)
        Me.Label72.TabIndex = 98
        Me.Label72.Text = "Add Attack Speed:"
        '
        'tb_Item_JobItem_Add_Attack_Speed
        '
        Me.tb_Item_JobItem_Add_Attack_Speed.Location = New System.Drawing.Point(112, 13)
        Me.tb_Item_JobItem_Add_Attack_Speed.Name = "tb_Item_JobItem_Add_Attack_Speed"
        Me.tb_Item_JobItem_Add_Attack_Speed.Size = New System.Drawing.Size(88, 20)
        Me.tb_Item_JobItem_Add_Attack_Speed.TabIndex = 97
        '
        'tb_Item_JobItem_Add_Critical_Hit
        '
        Me.tb_Item_JobItem_Add_Critical_Hit.Location = New System.Drawing.Point(112, 39)
        Me.tb_Item_JobItem_Add_Critical_Hit.Name = "tb_Item_JobItem_Add_Critical_Hit"
        Me.tb_Item_JobItem_Add_Critical_Hit.Size = New System.Drawing.Size(88, 20)
        Me.tb_Item_JobItem_Add_Critical_Hit.TabIndex = 99
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(27, 42)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(79, 13)
        Me.Label71.TabIndex = 100
        Me.Label71.Text = "Add Critical Hit:"
        '
        'tb_Item_JobItem_Add_fBlock_Rating
        '
        Me.tb_Item_JobItem_Add_fBlock_Rating.Location = New System.Drawing.Point(112, 91)
        Me.tb_Item_JobItem_Add_fBlock_Rating.Name = "tb_Item_JobItem_Add_fBlock_Rating"
        Me.tb_Item_JobItem_Add_fBlock_Rating.Size = New System.Drawing.Size(88, 20)
        Me.tb_Item_JobItem_Add_fBlock_Rating.TabIndex = 109
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(10, 94)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(96, 13)
        Me.Label74.TabIndex = 110
        Me.Label74.Text = "Add fBlock Rating:"
        '
        'tb_Item_JobItem_Per_Life_RegenMin
        '
        Me.tb_Item_JobItem_Per_Life_RegenMin.Location = New System.Drawing.Point(112, 143)
        Me.tb_Item_JobItem_Per_Life_RegenMin.Name = "tb_Item_JobItem_Per_Life_RegenMin"
        Me.tb_Item_JobItem_Per_Life_RegenMin.Size = New System.Drawing.Size(42, 20)
        Me.tb_Item_JobItem_Per_Life_RegenMin.TabIndex = 111
        '
        'tb_Item_JobItem_Lev_DamageMax
        '
        Me.tb_Item_JobItem_Lev_DamageMax.Location = New System.Drawing.Point(158, 117)
        Me.tb_Item_JobItem_Lev_DamageMax.Name = "tb_Item_JobItem_Lev_DamageMax"
        Me.tb_Item_JobItem_Lev_DamageMax.Size = New System.Drawing.Size(42, 20)
        Me.tb_Item_JobItem_Lev_DamageMax.TabIndex = 119
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(35, 117)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(71, 13)
        Me.Label70.TabIndex = 102
        Me.Label70.Text = "Lev Damage:"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(25, 146)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(81, 13)
        Me.Label76.TabIndex = 112
        Me.Label76.Text = "Per Life Regen:"
        '
        'tb_Item_JobItem_Lev_DamageMin
        '
        Me.tb_Item_JobItem_Lev_DamageMin.Location = New System.Drawing.Point(112, 117)
        Me.tb_Item_JobItem_Lev_DamageMin.Name = "tb_Item_JobItem_Lev_DamageMin"
        Me.tb_Item_JobItem_Lev_DamageMin.Size = New System.Drawing.Size(42, 20)
        Me.tb_Item_JobItem_Lev_DamageMin.TabIndex = 101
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
        Me.GroupBox10.Location = New System.Drawing.Point(215, 282)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(194, 117)
        Me.GroupBox10.TabIndex = 201
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "JobBitCode Random (Add Spec.):"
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
        Me.GroupBox9.Location = New System.Drawing.Point(3, 282)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(206, 117)
        Me.GroupBox9.TabIndex = 200
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "JobCodeMask (Primary Spec.):"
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
        'gb_FileInformation
        '
        Me.gb_FileInformation.Controls.Add(Me.Label104)
        Me.gb_FileInformation.Controls.Add(Me.tb_Item_FileName)
        Me.gb_FileInformation.Controls.Add(Me.Label122)
        Me.gb_FileInformation.Controls.Add(Me.tb_Item_szNextFile)
        Me.gb_FileInformation.Location = New System.Drawing.Point(6, 405)
        Me.gb_FileInformation.Name = "gb_FileInformation"
        Me.gb_FileInformation.Size = New System.Drawing.Size(394, 69)
        Me.gb_FileInformation.TabIndex = 199
        Me.gb_FileInformation.TabStop = False
        Me.gb_FileInformation.Text = "File Information"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(6, 18)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(111, 13)
        Me.Label104.TabIndex = 194
        Me.Label104.Text = "Zhoon file(szNextFile):"
        '
        'tb_Item_FileName
        '
        Me.tb_Item_FileName.Location = New System.Drawing.Point(119, 42)
        Me.tb_Item_FileName.Name = "tb_Item_FileName"
        Me.tb_Item_FileName.Size = New System.Drawing.Size(265, 20)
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
        'tb_Item_szNextFile
        '
        Me.tb_Item_szNextFile.Location = New System.Drawing.Point(119, 15)
        Me.tb_Item_szNextFile.Name = "tb_Item_szNextFile"
        Me.tb_Item_szNextFile.Size = New System.Drawing.Size(265, 20)
        Me.tb_Item_szNextFile.TabIndex = 193
        '
        'tb_File
        '
        Me.tb_File.Controls.Add(Me.ptb_Item_File)
        Me.tb_File.Location = New System.Drawing.Point(4, 22)
        Me.tb_File.Name = "tb_File"
        Me.tb_File.Size = New System.Drawing.Size(622, 504)
        Me.tb_File.TabIndex = 3
        Me.tb_File.Text = "File"
        Me.tb_File.UseVisualStyleBackColor = True
        '
        'ptb_Item_File
        '
        Me.ptb_Item_File.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ptb_Item_File.Location = New System.Drawing.Point(0, 0)
        Me.ptb_Item_File.Name = "ptb_Item_File"
        Me.ptb_Item_File.Size = New System.Drawing.Size(622, 504)
        Me.ptb_Item_File.T = Nothing
        Me.ptb_Item_File.TabIndex = 0
        '
        'tp_DropInformation
        '
        Me.tp_DropInformation.Controls.Add(Me.dgw_DropInformation)
        Me.tp_DropInformation.Location = New System.Drawing.Point(4, 22)
        Me.tp_DropInformation.Name = "tp_DropInformation"
        Me.tp_DropInformation.Size = New System.Drawing.Size(622, 504)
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
        Me.dgw_DropInformation.Size = New System.Drawing.Size(622, 504)
        Me.dgw_DropInformation.TabIndex = 0
        '
        'tb_ErrorLog
        '
        Me.tb_ErrorLog.Controls.Add(Me.dgw_Log)
        Me.tb_ErrorLog.Location = New System.Drawing.Point(4, 22)
        Me.tb_ErrorLog.Name = "tb_ErrorLog"
        Me.tb_ErrorLog.Size = New System.Drawing.Size(622, 504)
        Me.tb_ErrorLog.TabIndex = 4
        Me.tb_ErrorLog.Text = "ErrorLog"
        Me.tb_ErrorLog.UseVisualStyleBackColor = True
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
        Me.dgw_Log.Size = New System.Drawing.Size(622, 504)
        Me.dgw_Log.TabIndex = 2
        '
        'ItemContol
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TabControl1)
        Me.MaximumSize = New System.Drawing.Size(630, 530)
        Me.MinimumSize = New System.Drawing.Size(630, 530)
        Me.Name = "ItemContol"
        Me.Size = New System.Drawing.Size(630, 530)
        Me.TabControl1.ResumeLayout(False)
        Me.TP_General.ResumeLayout(False)
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.gb_Item_Image.ResumeLayout(False)
        CType(Me.pb_Item_Image, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.gb_GeneralInformation.ResumeLayout(False)
        Me.gb_GeneralInformation.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.TP_More.ResumeLayout(False)
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.pb_GlowColor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.gb_FileInformation.ResumeLayout(False)
        Me.gb_FileInformation.PerformLayout()
        Me.tb_File.ResumeLayout(False)
        Me.tp_DropInformation.ResumeLayout(False)
        CType(Me.dgw_DropInformation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tb_ErrorLog.ResumeLayout(False)
        CType(Me.dgw_Log, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
