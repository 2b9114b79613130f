<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Monster
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tb_Monster_ShapeFile As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_ZhoonFilePath As System.Windows.Forms.TextBox
    Friend WithEvents gb_Monster_ItemInfo As System.Windows.Forms.GroupBox
    Friend WithEvents lblMoModelPath As System.Windows.Forms.Label
    Friend WithEvents gb_Monster_Attack As System.Windows.Forms.GroupBox
    Friend WithEvents tb_Monster_Stunrate As System.Windows.Forms.TextBox
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_AttackRateSkill As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_AttackRangeSkill As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_AttackRange As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_AttackCurseSkill As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_AttackPowerSkillMax As System.Windows.Forms.TextBox
    Friend WithEvents tb_Monster_AttackPowerMax As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_AttackPerfectRating As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_AttackSpeed As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_AttackRating As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_AttackCritical As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_AttackPowerSkillMin As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_AttackPowerMin As System.Windows.Forms.TextBox
    Friend WithEvents tb_Monster_Preliminary_Model As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_ZhoonName As System.Windows.Forms.TextBox
    Friend WithEvents gb_Monster_Settings As System.Windows.Forms.GroupBox
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_RateOfPotions As System.Windows.Forms.TextBox
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_Rank As System.Windows.Forms.TextBox
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_Properties As System.Windows.Forms.TextBox
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_NumberOfPotions As System.Windows.Forms.TextBox
    Friend WithEvents lb_Monster_MapName As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_MoveSpeed As System.Windows.Forms.TextBox
    Friend WithEvents tb_Monster_szName As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_EventInformation As System.Windows.Forms.TextBox
    Friend WithEvents tb_Monster_KeyStoneCorrectionValue2 As System.Windows.Forms.TextBox
    Friend WithEvents tb_Monster_KeyStoneCorrectionValue1 As System.Windows.Forms.TextBox
    Friend WithEvents cb_Monster_IsEnemy As System.Windows.Forms.CheckBox
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_EventCode As System.Windows.Forms.TextBox
    Friend WithEvents tb_Monster_ActivityTime As System.Windows.Forms.ComboBox
    Friend WithEvents tb_Monster_ApperingCountMax As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_Exp As System.Windows.Forms.TextBox
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents cb_Monster_Glow As System.Windows.Forms.CheckBox
    Friend WithEvents tb_Monster_Size As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_SizeLevel As System.Windows.Forms.ComboBox
    Friend WithEvents tb_Monster_SoundEffect As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_MoveType As System.Windows.Forms.TextBox
    Friend WithEvents lb_Monster_MovementSpeed As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_MovementSpeed As System.Windows.Forms.TextBox
    Friend WithEvents lb_Monster_HealPoints As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_HealPoints As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents lb_Monster_VisionRange As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_VisionRange As System.Windows.Forms.TextBox
    Friend WithEvents tb_Monster_Type As System.Windows.Forms.ComboBox
    Friend WithEvents lb_Monster_Character As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_Character As System.Windows.Forms.TextBox
    Friend WithEvents lb_Monster_Intelligence As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_Intelligence As System.Windows.Forms.TextBox
    Friend WithEvents lb_Monster_ApperingCount As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_ApperingCountMin As System.Windows.Forms.TextBox
    Friend WithEvents lb_Monster_SpecialCode As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_SpecialCode As System.Windows.Forms.TextBox
    Friend WithEvents lb_Monster_Level As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_Level As System.Windows.Forms.TextBox
    Friend WithEvents gb_Monster_Defence As System.Windows.Forms.GroupBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_ResistenceMagic As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_ResistencePoison As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_ResistenceFire As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_ResistenceIce As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_ResistenceLighting As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_ResistenceOrganism As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_Block As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_Defence As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_Absorb As System.Windows.Forms.TextBox
    Friend WithEvents dgv_DropList As System.Windows.Forms.DataGridView
    Friend WithEvents MS_frm_Monster As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TC_Monster As System.Windows.Forms.TabControl
    Friend WithEvents tp_MonsterSettings As System.Windows.Forms.TabPage
    Friend WithEvents gb_MonsterFileInfo As System.Windows.Forms.GroupBox
    Friend WithEvents tp_Items As System.Windows.Forms.TabPage
    Friend WithEvents tp_Map As System.Windows.Forms.TabPage
    Friend WithEvents tb_Monster_EventDropItem As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_Name As System.Windows.Forms.TextBox
    Friend WithEvents tp_TextFile As System.Windows.Forms.TabPage
    Friend WithEvents tp_Log As System.Windows.Forms.TabPage
    Friend WithEvents dgw_Log As System.Windows.Forms.DataGridView
    Friend WithEvents tb_MonsterFile As System.Windows.Forms.TextBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents lbl_Status As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TextoptionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SwitchToToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ANSIOEMKoreanUnifiedHangulCodeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ANSILatin1WesternEuropeanWindowsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_DropCount As System.Windows.Forms.TextBox
    Friend WithEvents cb_ShowImages As System.Windows.Forms.CheckBox

    Private mMonster As Monster.MonsterData
End Class
