' A partial form that, when built, stores the given item, calls ZeigeItem and shows itself. Every
' edit to the four color boxes or the blink-time box repaints pb_GlowColor with the color they
' describe.
Partial Public Class frm_Item
    Inherits System.Windows.Forms.Form

    Dim CompareMonster As New Generic.Dictionary(Of Object, Object)

    Public Sub New(ByVal Item As Items.Item)
        InitializeComponent()
        ' InitializeComponent has to run first, so that the controls exist before the item is
        ' stored and ZeigeItem is called.
        mItem = Item
        ZeigeItem()
        Me.Show()
    End Sub

    Private Sub tb_Item_EffectColorBlue_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_Item_EffectColorBlinkTime.TextChanged, tb_Item_EffectColorRed.TextChanged, tb_Item_EffectColorGreen.TextChanged, tb_Item_EffectColorBlue.TextChanged, tb_Item_EffectColorAlpha.TextChanged

        ' A box whose text is not numeric leaves its component at 0.
        Dim R As Integer = 0
        Dim G As Integer = 0
        Dim B As Integer = 0
        Dim A As Integer = 0

        If IsNumeric(tb_Item_EffectColorRed.Text) Then
            ' Color.FromArgb throws for components outside 0–255, so each value is clamped first:
            ' 300 becomes 255 and -5 becomes 0. CInt rounds a fractional entry to the nearest even
            ' integer, so "12.5" gives 12 and "13.5" gives 14.
            R = CInt(Math.Max(0, Math.Min(255, CDbl(tb_Item_EffectColorRed.Text.Trim()))))
        End If
        If IsNumeric(tb_Item_EffectColorBlue.Text) Then
            B = CInt(Math.Max(0, Math.Min(255, CDbl(tb_Item_EffectColorBlue.Text.Trim()))))
        End If
        If IsNumeric(tb_Item_EffectColorGreen.Text) Then
            G = CInt(Math.Max(0, Math.Min(255, CDbl(tb_Item_EffectColorGreen.Text.Trim()))))
        End If
        If IsNumeric(tb_Item_EffectColorAlpha.Text) Then
            A = CInt(Math.Max(0, Math.Min(255, CDbl(tb_Item_EffectColorAlpha.Text.Trim()))))
        End If

        ' The alpha entry is inverted: an entry of 0 gives opaque 255, and 255 gives fully
        ' transparent.
        Dim bkg As Color = Color.FromArgb(255 - A, R, G, B)

        Dim solid_brush As New SolidBrush(bkg)

        Dim gl_bm As New Bitmap(pb_GlowColor.Width, pb_GlowColor.Height)
        Dim Leinwand As Graphics = Graphics.FromImage(gl_bm)
        Leinwand.FillRectangle(solid_brush, New Rectangle(0, 0, gl_bm.Width, gl_bm.Height))
        Leinwand.Dispose()
        solid_brush.Dispose()
        ' The new bitmap is assigned before the old image is disposed, so the picture box never
        ' holds a disposed image.
        Dim OldImage As Image = pb_GlowColor.Image
        pb_GlowColor.Image = gl_bm
        If OldImage IsNot Nothing Then OldImage.Dispose()

    End Sub
End Class
