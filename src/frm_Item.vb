<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Item
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control field here is declared Friend WithEvents, so any code in the same assembly can
    ''' reach it, and handlers can bind to its events with a Handles clause; such a handler is moved
    ''' over whenever the field is assigned a different control.
    ''' </summary>
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Eight PrimarySpecial check boxes follow, each a separate field, so code that reads or sets
    ''' them has to address every box by name, one by one.
    ''' </summary>
    Friend WithEvents cb_Item_PrimarySpecialMechanican As System.Windows.Forms.CheckBox
    Friend WithEvents cb_Item_PrimarySpecialMagican As System.Windows.Forms.CheckBox
    Friend WithEvents cb_Item_PrimarySpecialFighter As System.Windows.Forms.CheckBox
    Friend WithEvents cb_Item_PrimarySpecialPriestess As System.Windows.Forms.CheckBox
    Friend WithEvents cb_Item_PrimarySpecialPikeman As System.Windows.Forms.CheckBox
    Friend WithEvents cb_Item_PrimarySpecialAtalanta As System.Windows.Forms.CheckBox
    Friend WithEvents cb_Item_PrimarySpecialArcher As System.Windows.Forms.CheckBox
    Friend WithEvents cb_Item_PrimarySpecialKnight As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    ''' <summary>
    ''' Text boxes such as this one hold their values as strings, so any code that needs a number
    ''' must parse the Text property and handle empty or non-numeric input itself.
    ''' </summary>
    Friend WithEvents tb_Item_Occurrence_Limit As System.Windows.Forms.TextBox
    Friend WithEvents tb_Item_UniqueType As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tb_Item_MaximunAmount As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Each Enable check box from here down keeps a single on or off state in its Checked property,
    ''' set independently of the other boxes.
    ''' </summary>
    Friend WithEvents cb_Item_Enable_Wind As System.Windows.Forms.CheckBox
    Friend WithEvents cb_Item_Enable_Water As System.Windows.Forms.CheckBox
    Friend WithEvents cb_Item_Enable_Nature As System.Windows.Forms.CheckBox
    Friend WithEvents cb_Item_Enable_HealthRaise As System.Windows.Forms.CheckBox
    Friend WithEvents cb_Item_Enable_StimanaRaise As System.Windows.Forms.CheckBox
    Friend WithEvents cb_Item_Enable_ManaRaise As System.Windows.Forms.CheckBox
    Friend WithEvents cb_Item_Enable_Is_Technical_Skill As System.Windows.Forms.CheckBox
    Friend WithEvents cb_Item_Enable_Is_Magical_Skill As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The EffectColor text boxes for red, green, blue and alpha, along with this blink time, are
    ''' separate fields; code that builds a color from them has to read and convert each one.
    ''' </summary>
    Friend WithEvents tb_Item_EffectColorBlinkTime As System.Windows.Forms.TextBox
    Friend WithEvents tb_Item_EffectColorAlpha As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cb_Item_Enable_Regeneration_Mana As System.Windows.Forms.CheckBox
    Friend WithEvents cb_Item_Enable_Regeneration_Health As System.Windows.Forms.CheckBox
    Friend WithEvents cb_Item_Enable_AddMana As System.Windows.Forms.CheckBox
    Friend WithEvents cb_Item_Enable_AddHealth As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tb_Item_Effect_Settings As System.Windows.Forms.TextBox
    Friend WithEvents tb_Item_EffectColorRed As System.Windows.Forms.TextBox
    Friend WithEvents tb_Item_EffectColorGreen As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    ''' <summary>
    ''' Name and EnglishName are two separate text boxes, so a change to one does not touch the
    ''' other.
    ''' </summary>
    Friend WithEvents tb_Item_Name As System.Windows.Forms.TextBox
    Friend WithEvents tb_Item_EffectColorBlue As System.Windows.Forms.TextBox
    Friend WithEvents tb_Item_EnglishName As System.Windows.Forms.TextBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents tb_Item_QuestID As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents tb_Item_Code As System.Windows.Forms.TextBox
    ''' <summary>
    ''' As a PictureBox, this control shows an image or a background color rather than editable
    ''' text.
    ''' </summary>
    Friend WithEvents pb_GlowColor As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The three TabPage fields below only show up if they are added to a TabControl's TabPages
    ''' collection; a page that is not added stays hidden.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TP_General As System.Windows.Forms.TabPage
    Friend WithEvents TP_Options As System.Windows.Forms.TabPage
    Friend WithEvents tp_DropInformation As System.Windows.Forms.TabPage
    Friend WithEvents gb_FileInformation As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Grid on the drop information tab, which lists the monsters that drop the item.
    ''' </summary>
    Friend WithEvents dgw_DropInformation As System.Windows.Forms.DataGridView

    ''' <summary>
    ''' Private, so only code inside this class can reach the item being edited. It has no
    ''' initialiser and is Nothing until assigned.
    ''' </summary>
    Private mItem As Items.Item
End Class
