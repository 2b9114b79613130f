' Designer-generated half of a UserControl that declares the controls for entering two reference
' points in image and map coordinates and the spawn file names, along with the state the control
' keeps: the loaded map, its reference, nullable scale ratios, an image, flags, and fixed
' positions used to read NPC records. Dispose releases the designer's component container before
' the base control tears down.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MapControl
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents tb_Map_ReferenceP1Z As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tb_Image_ReferenceP2Y As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tb_Map_ReferenceP2Z As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents tb_Map_ReferenceP2X As System.Windows.Forms.TextBox
    Friend WithEvents tb_Image_ReferenceP2X As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btn_LoadReference As System.Windows.Forms.Button
    Friend WithEvents tb_Map_SpawnPointFileName As System.Windows.Forms.TextBox
    Friend WithEvents lbl_MapSPPFileName As System.Windows.Forms.Label
    Friend WithEvents tb_Map_SpawnCharacterFileName As System.Windows.Forms.TextBox
    Friend WithEvents lbl_SpawnCharacterFileName As System.Windows.Forms.Label
    Friend WithEvents lbl_ReferenceHelp As System.Windows.Forms.Label

    Private _Map As Map.MapData
    Public MapIsDirty
    Private MapRef As MapReference

    ''' <summary>
    ''' Nullable, so Nothing marks ratios not yet computed, as distinct from a ratio of zero.
    ''' </summary>
    Private ratioX, ratioY As Double?

    ''' <summary>
    ''' Every field position below is less than this length; PosX, PosY and PosZ sit 4 apart (477,
    ''' 481, 485), which leaves room before angle at 492.
    ''' </summary>
    Private Const offset_NPCLength As Integer = 504
    Private Const offset_NPC_Activ As Integer = 4
    Private Const offset_NPC_Name As Integer = 8
    Private Const offset_NPC_ID As Integer = 472
    Private Const offset_NPC_angle As Integer = 492
    Private Const offset_NPC_PosX As Integer = 477
    Private Const offset_NPC_PosY As Integer = 481
    Private Const offset_NPC_PosZ As Integer = 485
    Private Const offset_NPC_Char As Integer = 40
    Private Const offset_NPC_NPC As Integer = 104

    Private Const NPC_Active As Integer = 1212612720

    Private _MapImage As Image

    Private SomethingMoved As Boolean
    Private MapRefPoint2 As Boolean

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base disposal run even if releasing the components throws; when
        ' disposing is False, the components are left alone.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
