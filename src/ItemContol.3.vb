' Shows one item in this control by matching each public field of the item to a child control
' whose name contains "_item_", and fills text boxes, combo boxes and check boxes. Each shown
' value is recorded in CompareItem, so SaveItem can later tell whether anything was edited.
' ZeigeItem also sets the item image and builds a drop table, which the grid's CellFormatting
' handler renders as a ratio and a percentage. Dropping an item here or entering the control calls
' Initialize, and leaving the raw text tab after editing it re-parses the item; UpdateItem writes
' control values back and saves.
Imports System.Reflection
Partial Public Class ItemContol
    Inherits System.Windows.Forms.UserControl

    Private Sub ZeigeItem()
        Dim mItem As New Items.Item
        mItem = _SelectedItem
        Dim mControls As New List(Of Control)
        ' mControls holds the collected control tree and is scanned in full for every field, so
        ' the work grows with fields times controls.
        DoToAllControls(Me, mControls)
        ' The snapshot is cleared first so it only holds values of the item now being shown.
        CompareItem.Clear()
        For Each mFieldInfo As FieldInfo In mItem.GetType.GetFields
            Dim sControl As Boolean = False
            For Each mControl As Control In mControls
                If mControl.Name.ToLower.Contains("_item_") Then
                    ' ZhoonName holds a Zhoon object rather than text, so its J_Name is written
                    ' straight to tb_Item_ZhoonName; this runs again for every "_item_" control
                    ' scanned.
                    If mFieldInfo.Name.ToLower = "ZhoonName".ToLower Then
                        If mFieldInfo.GetValue(mItem) IsNot Nothing Then
                            tb_Item_ZhoonName.Text = DirectCast(mFieldInfo.GetValue(mItem), Zhoon).J_Name
                        End If
                    End If
                    ' The first eight characters are dropped whatever they are, so "tb_Item_Code"
                    ' and "cb_Item_Code" both match field "Code", but a longer prefix such as
                    ' "chk_Item_" leaves "_code" and never matches.
                    If mControl.Name.ToLower.Remove(0, "tb_item_".Length) = mFieldInfo.Name.ToLower Then
                        sControl = True
                        If TypeOf mControl Is TextBox Then
                            With DirectCast(mControl, TextBox)
                                If Not Object.Equals(mFieldInfo.GetValue(mItem), Nothing) Then
                                    ' Types are told apart by substrings of the type name; a
                                    ' Single of 1.5 shows as "1.500", while field types other than
                                    ' Single, Int32 or String leave the box text as it was.
                                    If mFieldInfo.FieldType.FullName.ToLower.Contains("single") Then
                                        .Text = CSng(mFieldInfo.GetValue(mItem)).ToString("0.000")
                                    End If
                                    If mFieldInfo.FieldType.FullName.ToLower.Contains("int32") Then
                                        .Text = mFieldInfo.GetValue(mItem).ToString
                                    End If
                                    If mFieldInfo.FieldType.FullName.ToLower.Contains("string") Then
                                        .Text = mFieldInfo.GetValue(mItem).ToString
                                    End If
                                    RemoveHandler .TextChanged, AddressOf TextChanced

                                    GetValueTextBox(DirectCast(mControl, TextBox))
                                Else
                                    RemoveHandler .TextChanged, AddressOf TextChanced
                                    ' A field without a value is shown as the literal text "NULL".
                                    .Text = "NULL"

                                    GetNoValueTextBox(DirectCast(mControl, TextBox))
                                End If
                                ' The snapshot stores the displayed text, so later comparisons are
                                ' made against formatted strings such as "1.500", not the raw
                                ' field value.
                                CompareItem.Add(mControl, .Text)
                            End With
                        End If
                        If TypeOf mControl Is ComboBox Then
                            With DirectCast(mControl, ComboBox)
                                If Not Object.Equals(mFieldInfo.GetValue(mItem), Nothing) Then
                                    ' A value not found among the list entries is shown as free
                                    ' text; otherwise the matching entry is selected.
                                    If .Items.IndexOf(mFieldInfo.GetValue(mItem).ToString) = -1 Then
                                        .Text = mFieldInfo.GetValue(mItem).ToString
                                    Else
                                        .SelectedItem = .Items(.Items.IndexOf(mFieldInfo.GetValue(mItem).ToString))
                                    End If
                                Else
                                    .Text = "NULL"
                                End If

                                CompareItem.Add(mControl, .Text)
                            End With
                        End If
                        If TypeOf mControl Is CheckBox Then
                            With DirectCast(mControl, CheckBox)
                                If Not Object.Equals(mFieldInfo.GetValue(mItem), Nothing) Then
                                    .Checked = CBool(mFieldInfo.GetValue(mItem))
                                Else
                                    .Checked = False
                                End If
                                CompareItem.Add(mControl, .Checked)
                            End With
                        End If
                    End If
                End If
            Next
            ' A field with no matching control raises a message naming it, except for the three
            ' fields listed here.
            If sControl = False And Not _
                (mFieldInfo.Name.ToUpper = "_IsCorrupt".ToUpper Or _
                 mFieldInfo.Name.ToUpper = "_FullTextFile".ToUpper Or _
                 mFieldInfo.Name.ToUpper = "_Image".ToUpper) Then
                MsgBox("Control " & mFieldInfo.Name)
            End If
        Next
        ' A real image is centred; without one a placeholder is shown at its own size.
        If Not _SelectedItem._Image Is Nothing Then
            pb_Item_Image.SizeMode = PictureBoxSizeMode.CenterImage
            pb_Item_Image.Image = _SelectedItem._Image
        Else
            pb_Item_Image.SizeMode = PictureBoxSizeMode.AutoSize
            pb_Item_Image.Image = My.Resources.image_preview
        End If

        'Monsterdrop
        dgw_DropInformation.Rows.Clear()
        ' Columns are rebuilt on each call, so the grid holds no columns or rows from the previous
        ' item.
        dgw_DropInformation.Columns.Clear()
        dgw_DropInformation.Columns.Add("Monster_Name", "Monster Name")
        dgw_DropInformation.Columns.Add("Drop_as", "Drop as")
        dgw_DropInformation.Columns.Add("Drop_Chance", "Drop Chance")
        dgw_DropInformation.Columns.Add("Drop_Chance_In_Prozent", "Drop Chance %")
        For Each mPair As KeyValuePair(Of Monster.MonsterData, String) In GetAllMonstersCanDropItem(mItem.Code)
            Dim mChance As Double = GetDropChance(mPair.Key, mItem.Code)
            ' The cell keeps the MonsterData object itself, and the same chance goes into two
            ' columns, which CellFormatting renders differently.
            dgw_DropInformation.Rows.Add(mPair.Key, mPair.Value, mChance, mChance)
        Next

    End Sub
    Private Sub ItemContol_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter, TabControl1.DragEnter
        Dim mItem As Items.Item = Nothing
        If (e.Data.GetDataPresent(GetType(Items.Item))) Then
            mItem = DirectCast(e.Data.GetData(GetType(Items.Item)), Items.Item)
            ' The effect is only set when the data holds an Items.Item; for other data it stays at
            ' its default and the drop is refused.
            e.Effect = DragDropEffects.Copy Or DragDropEffects.Move
        End If

    End Sub
    Private Sub ItemContol_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop, TabControl1.DragDrop
        Dim mItem As Items.Item = Nothing
        If (e.Data.GetDataPresent(GetType(Items.Item))) Then
            mItem = DirectCast(e.Data.GetData(GetType(Items.Item)), Items.Item)
            e.Effect = DragDropEffects.Copy Or DragDropEffects.Move
            ' A dropped item replaces the shown one through Initialize.
            Me.Initialize(mItem)
        End If
    End Sub
    Private Sub dgw_DropInformation_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgw_DropInformation.CellFormatting
        ' The cell keeps the Monster.MonsterData object and only displays its Name, so the double-click
        ' handler can read the object back.
        If TypeOf e.Value Is Monster.MonsterData Then
            Dim mM As Monster.MonsterData = DirectCast(e.Value, Monster.MonsterData)
            e.Value = mM.Name
            e.FormattingApplied = True
        End If
        If TypeOf e.Value Is Double Then
            Dim dgw As DataGridView = DirectCast(sender, DataGridView)
            Dim ColumnName As String = dgw_DropInformation.Columns.Item(e.ColumnIndex).Name


            ' A chance of 0.04 becomes 1/0.04 = 25 and shows "1:25"; 0.03 gives 33.333 and shows
            ' "1:33.33". A zero chance shows "Unknown" rather than dividing by zero.
            If ColumnName = "Drop_Chance" Then
                If e.Value = 0 Then
                    e.Value = "Unknown"
                    e.FormattingApplied = True
                Else
                    e.Value = "1:" & Decimal.Round(1 / e.Value, 2, MidpointRounding.AwayFromZero)
                    e.FormattingApplied = True
                End If

            ElseIf ColumnName = "Drop_Chance_In_Prozent" Then
                If e.Value = 0 Then
                    e.Value = "Unknown"
                    e.FormattingApplied = True
                Else
                    ' The same 0.04 shows as "4.000%" in the percent column.
                    e.Value = Format(e.Value, "0.000%")
                    e.FormattingApplied = True
                End If
            End If
        End If
    End Sub
    Private Sub dgw_DropInformation_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgw_DropInformation.CellMouseDoubleClick
        Dim dgw As DataGridView = DirectCast(sender, DataGridView)
        Dim columnIndex As Integer = e.ColumnIndex
        Dim rowIndex As Integer = e.RowIndex
        ' Header clicks carry a negative index and are ignored.
        If columnIndex < 0 Or rowIndex < 0 Then

        Else
            ' Only cells holding a MonsterData object, the monster name column, lead to
            ' frm_Monster_New being constructed for that monster.
            If TypeOf dgw.Item(columnIndex, rowIndex).Value Is Monster.MonsterData Then
                Dim mFrm As New frm_Monster_New(DirectCast(dgw.Item(columnIndex, rowIndex).Value, Monster.MonsterData))
            End If
        End If
    End Sub
    ''' <summary>
    ''' Control values are copied into the item first, so the text file and the item file are both
    ''' written from the edited values.
    ''' </summary>
    Public Sub UpdateItem()
        UpdateClassObject(Me, "_item_", _SelectedItem)
        Items.UpdateItemTextFile(_SelectedItem)
        Items.SaveItemFile(_SelectedItem, True, Nothing)
    End Sub
    Public Sub SaveItem()
        ' The prompt appears only when a control differs from the snapshot taken in ZeigeItem or
        ' the raw text was re-parsed.
        If AnyChanced(CompareItem) OrElse TextEdited Then
            ' Enter is detached while the dialog is open so that focus coming back from it cannot
            ' call Initialize in the middle of saving.
            RemoveHandler Me.Enter, AddressOf ItemContol_Enter
            If MessageBox.Show(String.Format("Save Item {0} ?", _SelectedItem.FileName), "Save Changes?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                UpdateItem()
            End If
            ' The handler is attached again whether or not the user chose to save.
            AddHandler Me.Enter, AddressOf ItemContol_Enter
        End If
    End Sub

    Private Sub ItemContol_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Enter
        Initialize(_SelectedItem)
    End Sub

    Private Sub dgw_Log_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgw_Log.CellFormatting
        If TypeOf e.Value Is Logfile.ErrorType Then
            ' The stored enum value is shown by its member name rather than its number.
            e.Value = CType(CInt(e.Value), Logfile.ErrorType).ToString
            e.FormattingApplied = True
        End If
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TabControl1.SelectedIndexChanged

        ' Nothing happens when no item is selected or the raw text still equals OldTextFile.
        If _SelectedItem Is Nothing Then Exit Sub
        If OldTextFile = ptb_Item_File.Text Then Exit Sub
        Dim mList As New List(Of String)
        mList.AddRange(ptb_Item_File.Lines)
        ' The parsed item replaces the current one, so unsaved edits made in the boxes are
        ' dropped. The full path lets the parse find the linked name file beside the item.
        _SelectedItem = Items.Parse(mList, IO.Path.Combine(Variablen.PathOfItems, _SelectedItem.FileName))
        CurrentItem = _SelectedItem
        ' Setting TextEdited makes SaveItem prompt even when every control still matches the
        ' snapshot.
        TextEdited = True
    End Sub

End Class
