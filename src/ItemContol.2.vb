' Shows one item for editing and previews its glow colour. Assigning CurrentItem or calling
' Initialize stores the item in _SelectedItem and calls ZeigeItem. It then writes the item's
' _IsCorrupt data to the dgw_Log grid and loads the item's _FullTextFile lines into the
' ptb_Item_File editor. It also records that editor text in OldTextFile. Separately, edits to any
' of the five effect-colour boxes redraw the pb_GlowColor swatch from the current box values.
Imports System.CodeDom.Compiler

Partial Public Class ItemContol
    Inherits System.Windows.Forms.UserControl
#Region "Private"
    Private CompareItem As New Dictionary(Of Control, Object)
    ''' <summary>
    ''' Holds the editor text as it stood right after Initialize filled it.
    ''' </summary>
    Private OldTextFile As String = ""
    ''' <summary>True once text edited in the File tab was parsed into the item, so closing offers to save it.</summary>
    Private TextEdited As Boolean


#End Region

#Region "Controls"
    Public WithEvents tb_Item_fSpecial_fSpeedMin As System.Windows.Forms.TextBox
    Public WithEvents tb_Item_fSpecial_Mana_RegenMin As System.Windows.Forms.TextBox
    Public WithEvents Label67 As System.Windows.Forms.Label
    Public WithEvents tb_Item_sSpecial_DefenceMin As System.Windows.Forms.TextBox
    Public WithEvents Label68 As System.Windows.Forms.Label
    Public WithEvents tb_Item_fSpecial_AbsorbMin As System.Windows.Forms.TextBox
    Public WithEvents tb_Item_sSpecial_DefenceMax As System.Windows.Forms.TextBox
    Public WithEvents tb_Item_fSpecial_Magic_MasteryMax As System.Windows.Forms.TextBox
    Public WithEvents tb_Item_fSpecial_AbsorbMax As System.Windows.Forms.TextBox
    Public WithEvents tb_Item_fSpecial_Magic_MasteryMin As System.Windows.Forms.TextBox
    Public WithEvents tb_Item_fSpecial_fSpeedMax As System.Windows.Forms.TextBox
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents tb_Item_fSpecial_Mana_RegenMax As System.Windows.Forms.TextBox
    Public WithEvents ptb_Item_File As PriTaTor.PriTaTorTextBox
    Public WithEvents TabControl1 As System.Windows.Forms.TabControl
    Public WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Public WithEvents tb_Item_StaminaMax As System.Windows.Forms.TextBox
    Public WithEvents tb_Item_ManaMax As System.Windows.Forms.TextBox
    Public WithEvents tb_Item_LifeMax As System.Windows.Forms.TextBox
    Public WithEvents Label56 As System.Windows.Forms.Label
    Public WithEvents tb_Item_LifeMin As System.Windows.Forms.TextBox
    Public WithEvents tb_Item_ManaMin As System.Windows.Forms.TextBox
    Public WithEvents Label57 As System.Windows.Forms.Label
    Public WithEvents tb_Item_StaminaMin As System.Windows.Forms.TextBox
    Public WithEvents Label58 As System.Windows.Forms.Label
    Public WithEvents tb_Item_Potion_Space As System.Windows.Forms.TextBox
    Public WithEvents Label59 As System.Windows.Forms.Label
    Public WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Public WithEvents lb_Item_DispEffect As System.Windows.Forms.Label
    Public WithEvents tb_Item_DispEffect As System.Windows.Forms.TextBox
    Public WithEvents pb_GlowColor As System.Windows.Forms.PictureBox
    Public WithEvents tb_Item_EffectColorBlue As System.Windows.Forms.TextBox
    Public WithEvents Label49 As System.Windows.Forms.Label
    Public WithEvents tb_Item_EffectColorGreen As System.Windows.Forms.TextBox
    Public WithEvents tb_Item_EffectColorRed As System.Windows.Forms.TextBox
    Public WithEvents tb_Item_EffectColorAlpha As System.Windows.Forms.TextBox
    Public WithEvents tb_Item_EffectColorBlinkTime As System.Windows.Forms.TextBox
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Public WithEvents tb_Item_fLife_RegenMax As System.Windows.Forms.TextBox
    Public WithEvents tb_Item_fMana_RegenMax As System.Windows.Forms.TextBox
    Public WithEvents tb_Item_fStamina_RegenMax As System.Windows.Forms.TextBox
    Public WithEvents tb_Item_Increase_LifeMax As System.Windows.Forms.TextBox
    Public WithEvents tb_Item_Increase_ManaMax As System.Windows.Forms.TextBox
    Public WithEvents tb_Item_Increase_StaminaMax As System.Windows.Forms.TextBox
    Public WithEvents Label93 As System.Windows.Forms.Label
    Public WithEvents tb_Item_fLife_RegenMin As System.Windows.Forms.TextBox
    Public WithEvents tb_Item_fMana_RegenMin As System.Windows.Forms.TextBox
    Public WithEvents Label92 As System.Windows.Forms.Label
    Public WithEvents tb_Item_fStamina_RegenMin As System.Windows.Forms.TextBox
    Public WithEvents Label91 As System.Windows.Forms.Label
    Public WithEvents tb_Item_Increase_LifeMin As System.Windows.Forms.TextBox
    Public WithEvents Label90 As System.Windows.Forms.Label
    Public WithEvents tb_Item_Increase_ManaMin As System.Windows.Forms.TextBox
    Public WithEvents Label89 As System.Windows.Forms.Label
    Public WithEvents tb_Item_Increase_StaminaMin As System.Windows.Forms.TextBox
    Public WithEvents Label88 As System.Windows.Forms.Label
#End Region

#Region "Public"
    Public Property CurrentItem() As Items.Item
        Get
            Return _SelectedItem
        End Get
        Set(ByVal value As Items.Item)
            ' Assigning Nothing is ignored, so the previous item and everything shown for it stay
            ' in place.
            If value Is Nothing Then Exit Property
            _SelectedItem = value
            Me.Initialize(_SelectedItem)
        End Set
    End Property
#End Region

    Sub New() ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
    End Sub


    ''' <summary>
    ''' Does the same work as the CurrentItem setter and is what that setter calls. Passing Nothing
    ''' returns at once without touching any state.
    ''' </summary>
    Public Sub Initialize(ByVal Item As Items.Item)
        If Item Is Nothing Then Exit Sub

        ' The item is stored before ZeigeItem runs, since ZeigeItem takes no argument and the
        ' calls below read the item through _SelectedItem.
        _SelectedItem = Item
        Me.ZeigeItem()
        WriteErrorLogToTable(dgw_Log, _SelectedItem._IsCorrupt)
        ' AppendLine gives the editor one line per entry, each ending in a newline. For example,
        ' the entries "a" and "b" become "a", newline, "b", newline.
        Dim b As New Text.StringBuilder
        For Each c As String In _SelectedItem._FullTextFile
            b.AppendLine(c)

        Next
        ' T is assigned before Text, so the editor already has the iniCodes type when the text
        ' arrives.
        ptb_Item_File.T = GetType(Items.iniCodes)
        ptb_Item_File.Text = b.ToString
        ' The snapshot is read back from the editor rather than taken from the builder, so it
        ' matches exactly what the editor holds.
        OldTextFile = ptb_Item_File.Text
    End Sub


    ''' <summary>
    ''' Five boxes share this handler, and any change in one of them rebuilds the whole swatch. The
    ''' colour comes only from the red, green, blue and alpha boxes.
    ''' </summary>
    Private Sub ColorGlowBlue_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_Item_EffectColorAlpha.TextChanged, tb_Item_EffectColorBlinkTime.TextChanged, tb_Item_EffectColorBlue.TextChanged, tb_Item_EffectColorGreen.TextChanged, tb_Item_EffectColorRed.TextChanged
        Dim ColorRed As Integer = 0
        Dim ColorGreen As Integer = 0
        Dim ColorBlue As Integer = 0
        Dim ColorAlpha As Integer = 0
        ' Text that IsNumeric rejects, such as an empty box, leaves the channel at 0. A numeric
        ' value is clamped to 0..255 and CInt rounds it to the nearest integer, with halves going
        ' to the even neighbour. For example, "300" gives 255, "-5" gives 0 and "12.5" gives 12.
        If IsNumeric(tb_Item_EffectColorRed.Text) Then
            ColorRed = CInt(Math.Max(0, Math.Min(255, CDbl(tb_Item_EffectColorRed.Text.Trim))))
        End If
        If IsNumeric(tb_Item_EffectColorBlue.Text) Then
            ColorBlue = CInt(Math.Max(0, Math.Min(255, CDbl(tb_Item_EffectColorBlue.Text.Trim))))
        End If
        If IsNumeric(tb_Item_EffectColorGreen.Text) Then
            ColorGreen = CInt(Math.Max(0, Math.Min(255, CDbl(tb_Item_EffectColorGreen.Text.Trim))))
        End If
        If IsNumeric(tb_Item_EffectColorAlpha.Text) Then
            ColorAlpha = CInt(Math.Max(0, Math.Min(255, CDbl(tb_Item_EffectColorAlpha.Text.Trim))))
        End If

        ' The alpha box is inverted: 0 gives a fully opaque colour and 255 a fully transparent
        ' one. For example, 55 in the box gives an alpha of 200.
        Dim MyColor As Color = Color.FromArgb(255 - ColorAlpha, ColorRed, ColorGreen, ColorBlue)
        Dim MyBrush As New System.Drawing.SolidBrush(MyColor)
        ' A fresh bitmap matching the picture box's current size is filled edge to edge, so the
        ' swatch follows any resize on the next edit.
        Dim b As New Bitmap(pb_GlowColor.Width, pb_GlowColor.Height)
        Dim g As Graphics = Graphics.FromImage(b)

        g.FillRectangle(MyBrush, New Rectangle(0, 0, b.Width, b.Height))
        g.Dispose()
        MyBrush.Dispose()
        ' The new bitmap is assigned before the old one is disposed, so the picture box never
        ' shows a disposed image. On the first call there is no old image, hence the Nothing
        ' check.
        Dim OldImage As Image = pb_GlowColor.Image
        pb_GlowColor.Image = b
        If OldImage IsNot Nothing Then OldImage.Dispose()
    End Sub

End Class
