' Declares the controls and private state of a user control that edits monster data, and releases
' its designer component container when disposed. A TabControl holds pages for general settings,
' item drops, further combat values, map spawns, a text view and a log. The pages are filled with
' text boxes, combo boxes, check boxes and three data grids, and a menu strip offers reload, save,
' save-as and close items. Dispose frees the container before handing off to the base UserControl.
' The Declarations region holds the selected Monster.MonsterData, a dictionary keyed by control, a
' Double, two Integers, a String and a Boolean flag.
Imports System.Drawing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MonsterControl
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes MyBase.Dispose run even when disposing the component container
        ' throws, so the base class cleanup is never skipped by a failure here.
        Try
            ' The container is touched only when disposing is True, which means an explicit
            ' Dispose call. When it is False the call comes from finalization, where other managed
            ' objects may already be gone. The Nothing check covers the case where components was
            ' never assigned.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Passing disposing through unchanged lets the base class pick full cleanup or
            ' finalizer-only cleanup in the same way this method did.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents fields let handlers bind with Handles clauses. Assigning a different control to
    ''' one of these fields moves the handlers from the old control to the new one. Friend access
    ''' exposes every control here to any code in the same assembly, not just this class.
    ''' </summary>
    Friend WithEvents TC_Monster As System.Windows.Forms.TabControl
    Friend WithEvents tp_General As System.Windows.Forms.TabPage
    Friend WithEvents gb_MonsterFileInfo As System.Windows.Forms.GroupBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_szModelName As System.Windows.Forms.TextBox
    Friend WithEvents tb_Monster_szModelName2 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_ZhoonName As System.Windows.Forms.TextBox
    Friend WithEvents tb_Monster_szNextFile As System.Windows.Forms.TextBox
    Friend WithEvents lblMoModelPath As System.Windows.Forms.Label
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents gb_Monster_Settings As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_Name As System.Windows.Forms.TextBox
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_PotionPercent As System.Windows.Forms.TextBox
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_wPlayClass2 As System.Windows.Forms.TextBox
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_PotionCount As System.Windows.Forms.TextBox
    Friend WithEvents lb_Monster_MapName As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_Move_Speed As System.Windows.Forms.TextBox
    Friend WithEvents tb_Monster_szName As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_EventInfo As System.Windows.Forms.TextBox
    Friend WithEvents tb_Monster_ArrowPosiValue2 As System.Windows.Forms.TextBox
    Friend WithEvents tb_Monster_ArrowPosiValue1 As System.Windows.Forms.TextBox
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_EventCode As System.Windows.Forms.TextBox
    Friend WithEvents cb_Monster_ActiveHour As System.Windows.Forms.ComboBox
    Friend WithEvents tb_Monster_GenerateGroupMax As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_Exp As System.Windows.Forms.TextBox
    Friend WithEvents Label80 As System.Windows.Forms.Label
    ''' <summary>
    ''' The cb_ prefix is shared by ComboBox fields (type, size level, nature, state, active hour)
    ''' and CheckBox fields (this one, cb_ShowImages, cb_Monster_AllSeeItem). Check the declared
    ''' type before using Items or Checked on one of them.
    ''' </summary>
    Friend WithEvents cb_Monster_wPlayClass As System.Windows.Forms.CheckBox
    Friend WithEvents tb_Monster_Size As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents cb_Monster_SizeLevel As System.Windows.Forms.ComboBox
    Friend WithEvents tb_Monster_SoundEffect As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_MoveRange As System.Windows.Forms.TextBox
    Friend WithEvents lb_Monster_HealPoints As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_Life As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents lb_Monster_Real_Sight As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_Real_Sight As System.Windows.Forms.TextBox
    Friend WithEvents cb_Monster_Type As System.Windows.Forms.ComboBox
    Friend WithEvents lb_Monster_Intelligence As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_IQ As System.Windows.Forms.TextBox
    Friend WithEvents lb_Monster_ApperingCount As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_GenerateGroupMin As System.Windows.Forms.TextBox
    Friend WithEvents lb_Monster_SpecialCode As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_ClassCode As System.Windows.Forms.TextBox
    Friend WithEvents lb_Monster_Level As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_Level As System.Windows.Forms.TextBox
    Friend WithEvents tp_Items As System.Windows.Forms.TabPage
    Friend WithEvents gb_Monster_ItemInfo As System.Windows.Forms.GroupBox
    Friend WithEvents cb_ShowImages As System.Windows.Forms.CheckBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_FallItemMax As System.Windows.Forms.TextBox
    Friend WithEvents tb_Monster_dwEvnetItem As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    ''' <summary>
    ''' This is one of three DataGridView fields, alongside dgv_SpawnInMap and dgw_Log. The log grid
    ''' uses the prefix dgw rather than dgv, so a search for dgv_ will not find it.
    ''' </summary>
    Friend WithEvents dgv_DropList As System.Windows.Forms.DataGridView
    Friend WithEvents tp_Map As System.Windows.Forms.TabPage
    Friend WithEvents tp_TextFile As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Unlike the fully qualified System.Windows.Forms types around it, PriTaTorTextBox is written
    ''' unqualified. It therefore resolves through the project's namespaces and Imports, and moving
    ''' or renaming that type breaks this declaration.
    ''' </summary>
    Friend WithEvents PriTaTorTextBox1 As PriTaTorTextBox
    Friend WithEvents tp_Log As System.Windows.Forms.TabPage
    Friend WithEvents dgw_Log As System.Windows.Forms.DataGridView
    Friend WithEvents cb_Monster_AllSeeItem As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_IsUndead As System.Windows.Forms.TextBox
    Friend WithEvents tb_Monster_lpDialogMessage As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cb_Monster_Nature As System.Windows.Forms.ComboBox
    Friend WithEvents tp_More As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents tb_Monster_SkillRange As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_SkillDamageMin As System.Windows.Forms.TextBox
    Friend WithEvents tb_Monster_SkillDamageMax As System.Windows.Forms.TextBox
    Friend WithEvents tb_Monster_SkillRating As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_SkillCurse As System.Windows.Forms.TextBox
    Friend WithEvents tb_Monster_SkillDistance As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    ''' <summary>
    ''' The eight resistance text boxes follow the single pattern tb_Monster_Resistance_sITEMINFO_
    ''' plus an element suffix. Code that builds control names from that pattern will depend on
    ''' these exact spellings, including LIGHTING.
    ''' </summary>
    Friend WithEvents tb_Monster_Resistance_sITEMINFO_WIND As System.Windows.Forms.TextBox
    Friend WithEvents tb_Monster_Resistance_sITEMINFO_BIONIC As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_Resistance_sITEMINFO_EARTH As System.Windows.Forms.TextBox
    Friend WithEvents tb_Monster_Resistance_sITEMINFO_WATER As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_Resistance_sITEMINFO_FIRE As System.Windows.Forms.TextBox
    Friend WithEvents tb_Monster_Resistance_sITEMINFO_POISON As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_Resistance_sITEMINFO_ICE As System.Windows.Forms.TextBox
    Friend WithEvents tb_Monster_Resistance_sITEMINFO_LIGHTING As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents gb_Monster_Defence As System.Windows.Forms.GroupBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_Chance_Block As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_Defence As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_Absorb As System.Windows.Forms.TextBox
    Friend WithEvents gb_Monster_Attack As System.Windows.Forms.GroupBox
    Friend WithEvents tb_Monster_Attack_SpeedMax As System.Windows.Forms.TextBox
    Friend WithEvents tb_Monster_DamageStunPers As System.Windows.Forms.TextBox
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_Shooting_Range As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_Attack_DamageMax As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    ''' <summary>
    ''' The names SpAttackPercetage and dwEvnetItem (on the items page) carry their spelling as
    ''' written. Any Handles clause or name-based lookup must use these exact forms, or it will not
    ''' match.
    ''' </summary>
    Friend WithEvents tb_Monster_SpAttackPercetage As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_Attack_SpeedMin As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_Attack_Rating As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_AttackCritical As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_Attack_DamageMin As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents cb_Monster_State As System.Windows.Forms.ComboBox
    Friend WithEvents tb_Monster_FallItems_PlusRate As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Monster_FallItems_Plus As System.Windows.Forms.Label
    Friend WithEvents tb_Monster_FallItems_PlusItem As System.Windows.Forms.TextBox
    Friend WithEvents dgv_SpawnInMap As System.Windows.Forms.DataGridView
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The field is named ReleadToolStripMenuItem as written. Renaming it means updating every
    ''' Handles clause that refers to it, or those handlers silently stop firing.
    ''' </summary>
    Friend WithEvents ReleadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

#Region "Declarations"
    ''' <summary>
    ''' Holds the Monster.MonsterData currently shown in the control. Being Private, it is reachable
    ''' only from code inside this class.
    ''' </summary>
    Private _SelectedMonster As Monster.MonsterData
    ''' <summary>
    ''' Each Control key maps to at most one Object. Dictionary.Add throws on a duplicate key, while
    ''' the indexer overwrites the existing value. The field is declared without New, so it is
    ''' Nothing until assigned, and any lookup before then throws.
    ''' </summary>
    Private CompareMonster As Dictionary(Of Control, Object)
    ''' <summary>
    ''' As an unassigned Double field it starts at 0.0. Sums such as 0.25 + 0.5 keep their
    ''' fractional part here instead of being truncated to an integer.
    ''' </summary>
    Private GesamtDropRate As Double
    ''' <summary>
    ''' BiggestHeight and BiggestWidth both start at 0 as unassigned Integer fields. Any positive
    ''' measurement compared against them with a greater-than test will replace that starting value.
    ''' </summary>
    Private BiggestHeight As Integer
    Private BiggestWidth As Integer
    ''' <summary>
    ''' An unassigned String field is Nothing rather than an empty string. Calling instance methods
    ''' such as OldTextFile.Equals before assignment throws, whereas the = operator or
    ''' String.Equals(a, b) does not.
    ''' </summary>
    Private OldTextFile As String
    ''' <summary>
    ''' Starts False as an unassigned Boolean. Because it is a single flag and not a counter,
    ''' several changes are recorded the same way as one.
    ''' </summary>
    Private CellChanged As Boolean
#End Region

End Class
