Partial Public Class frm_Monster
    Inherits System.Windows.Forms.Form

    Private Sub Encoding_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ANSILatin1WesternEuropeanWindowsToolStripMenuItem.Click, ANSIOEMKoreanUnifiedHangulCodeToolStripMenuItem.Click
        ' The file's code page 1252 text is shown as it is or read as code page 949.
        IsKorean = sender Is ANSIOEMKoreanUnifiedHangulCodeToolStripMenuItem
        ' The two menu items act as a pair, so exactly one encoding shows as checked after either
        ' click.
        ANSIOEMKoreanUnifiedHangulCodeToolStripMenuItem.Checked = IsKorean
        ANSILatin1WesternEuropeanWindowsToolStripMenuItem.Checked = Not IsKorean
        ' The lines are rejoined with CRLF plus a trailing CRLF and turned back into bytes with
        ' code page 1252. Those bytes are then decoded with 949 or 1252, so Western decodes with
        ' the same page it encoded with.
        tb_MonsterFile.Text = StringOperations.ByteArrayToTextString(StringOperations.TextStringToByteArray(String.Join(vbCrLf, mMonster._FullTextFile) & vbCrLf, 1252), If(IsKorean, 949, 1252))
    End Sub

    Private Sub frm_Monster_DragEnter(ByVal sender As Object, ByVal e As DragEventArgs) Handles Me.DragEnter
        ' Any other payload leaves Effect at its default, so the drop is refused.
        If e.Data.GetDataPresent(GetType(Monster.MonsterData)) Then e.Effect = DragDropEffects.Copy
    End Sub

    Private Sub frm_Monster_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles Me.DragDrop
        If Not e.Data.GetDataPresent(GetType(Monster.MonsterData)) Then Exit Sub
        ' The current monster is replaced before Initialisierung runs, so that call sees the
        ' dropped data.
        mMonster = e.Data.GetData(GetType(Monster.MonsterData))
        Initialisierung()
    End Sub

    Private Sub frm_Monster_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' Or evaluates both sides, so CompareMonster runs even when CellChanged is already True.
        ' With neither change the form closes without asking.
        If Not (AnyChanced(CompareMonster) Or CellChanged) Then Exit Sub
        ' There is no Cancel button, so the form closes either way; No just skips saving.
        If MessageBox.Show(String.Format("Save Monster {0} ?", mMonster.FileName), "Save Changes?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        UpdateClassObject(Me, "_monster_", mMonster)
        ' The grid is read back only after a cell edit or item drop, and it replaces the whole
        ' fall item list.
        If CellChanged Then mMonster._FallItems = ReadDropList(dgv_DropList)
    End Sub

    Private Sub dgv_DropList_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs) Handles dgv_DropList.CellFormatting
        ' Item codes without an item are marked, as the map window marks unknown monsters.
        If e.ColumnIndex > 1 AndAlso TypeOf e.Value Is String AndAlso Not Variablen.ItemExist(e.Value) Then
            ' Reached only for string values in the third column onward, since the first two
            ' columns are skipped.
            dgv_DropList(e.ColumnIndex, e.RowIndex).ToolTipText = "Item doesnt exist!"
            e.CellStyle.BackColor = Color.DarkOrange
        End If
    End Sub

    Private Sub dgv_DropList_CellValueChanged(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgv_DropList.CellValueChanged
        ' Any edit sets the flag that FormClosing checks to decide whether to save the drop list.
        CellChanged = True
    End Sub

    Private Sub dgv_DropList_DragEnter(ByVal sender As Object, ByVal e As DragEventArgs) Handles dgv_DropList.DragEnter
        If e.Data.GetDataPresent(GetType(Items.Item)) Then e.Effect = DragDropEffects.Copy
    End Sub

    Private Sub dgv_DropList_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles dgv_DropList.DragDrop
        If Not e.Data.GetDataPresent(GetType(Items.Item)) Then Exit Sub
        ' A dropped item becomes a drop of its own, with rate 0 until one is typed in.
        Dim Drops As List(Of Monster.DropItems) = ReadDropList(dgv_DropList)
        Drops.Add(New Monster.DropItems With {.Rate = 0, .Items = New List(Of String) From {DirectCast(e.Data.GetData(GetType(Items.Item)), Items.Item).Code}})
        ' The grid is rebuilt from the extended list, and FillDropList's return value becomes the
        ' new total drop rate.
        GesamtDropRate = FillDropList(dgv_DropList, Drops, cb_ShowImages.Checked)
        CellChanged = True
    End Sub

    Private Sub tb_Monster_Format(ByVal sender As Object, ByVal e As ListControlConvertEventArgs) Handles tb_Monster_SizeLevel.Format, tb_Monster_Type.Format
        ' The sender picks which enum type ShowValueName uses to format the value.
        ShowValueName(If(sender Is tb_Monster_SizeLevel, GetType(Monster.Monster_SizeLevel), GetType(Monster.Monster_Type)), e)
    End Sub

End Class
