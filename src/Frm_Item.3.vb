' Shows one Items.Item in this form and writes edits back to it. ZeigeItem copies each public
' field of mItem into the control whose name, after an eight-character prefix such as "tb_item_",
' equals the field name. It records every shown value in CompareMonster and fills the drop grid
' with the monsters that can drop the item. UpdateItem follows the same name match in reverse,
' parsing the controls back into the fields. On closing, AnyChanced compares the controls with
' that snapshot, so ZeigeItem must have run first. Dropping a list view item onto the form swaps
' mItem and redisplays it.
Partial Public Class frm_Item
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Fills every matching control from mItem, takes a fresh snapshot for change detection and
    ''' rebuilds the drop table.
    ''' </summary>
    Private Sub ZeigeItem()
        Dim itm As New Items.Item
        ' itm ends up referring to mItem, so reading its fields reads the current item.
        itm = mItem
        Text = itm.FileName & " (" & itm.ZhoonName.J_Name & " / " & itm.Code & ")"

        Dim ControlList As New List(Of Control)
        ' The field loop below searches ControlList, which is handed to DoToAllControls together
        ' with the form.
        DoToAllControls(Me, ControlList)

        ' The snapshot is emptied so entries for the previous item do not remain; Dictionary.Add
        ' would throw for a control key already present.
        If CompareMonster IsNot Nothing Then CompareMonster.Clear()

        For Each fld In itm.GetType.GetFields
            Dim found As Boolean = False

            For Each ctrl In ControlList
                If ctrl.Name.ToLower.Contains("_item_") Then
                    ' Remove(0, 8) drops the first eight characters whatever they are. So
                    ' "tb_item_price" and "cb_item_price" both match field "Price", while a prefix
                    ' of another length such as "chk_item_" leaves "_price" and matches nothing.
                    If ctrl.Name.ToLower.Remove(0, "tb_item_".Length) = fld.Name.ToLower Then ' hier ist der TB richtig aufgerufen......

                        found = True
                        If TypeOf ctrl Is TextBox Then
                            Dim tb = DirectCast(ctrl, TextBox)
                            ' A field holding Nothing is shown as the literal "NULL", which
                            ' UpdateItem turns back into Nothing.
                            If Not Object.Equals(fld.GetValue(itm), Nothing) Then
                                tb.Text = fld.GetValue(itm).ToString 'setze den Text in der Textbox

                            Else
                                tb.Text = "NULL"
                            End If

                            ' The snapshot holds the text exactly as displayed, so AnyChanced can
                            ' later tell whether the user edited it.
                            CompareMonster.Add(tb, tb.Text)
                        End If

                        If TypeOf ctrl Is ComboBox Then
                            Dim CB = DirectCast(ctrl, ComboBox)
                            If Not Object.Equals(fld.GetValue(itm), Nothing) Then
                                ' A value that is not among the list entries is put into the
                                ' editable text; otherwise the matching entry is selected.
                                If CB.Items.IndexOf(fld.GetValue(itm).ToString) = -1 Then
                                    CB.Text = fld.GetValue(itm).ToString
                                Else
                                    CB.SelectedItem = CB.Items.Item(CB.Items.IndexOf(fld.GetValue(itm).ToString))
                                End If

                            Else
                                CB.Text = "NULL"
                            End If
                            CompareMonster.Add(CB, CB.Text)
                        End If

                        If TypeOf ctrl Is CheckBox Then
                            Dim chkb = DirectCast(ctrl, CheckBox)
                            If Not Object.Equals(fld.GetValue(itm), Nothing) Then
                                ' The field value is converted to Boolean on assignment.
                                chkb.Checked = fld.GetValue(itm)

                            Else
                                chkb.Checked = False
                            End If

                            ' For check boxes the snapshot stores the Boolean state rather than
                            ' text.
                            CompareMonster.Add(chkb, chkb.Checked)
                        End If

                    End If
                End If

            Next

            If Not found And Not (fld.Name.ToUpper = "IsCorrupt".ToUpper Or
                                  fld.Name.ToUpper = "FullTextFile".ToUpper) Then

            End If
        Next


        dgw_DropInformation.Rows.Clear()
        dgw_DropInformation.Columns.Clear()
        dgw_DropInformation.Columns.Add("Monster_Name", "Monster Name")
        dgw_DropInformation.Columns.Add("Drop_as", "Drop as")
        dgw_DropInformation.Columns.Add("Drop_Chance", "Drop Chance")
        dgw_DropInformation.Columns.Add("Drop_Chance_In_Prozent", "Drop Chance %")

        ' One row per monster: Key is the monster object and Value is how it drops the item.
        For Each Monster In GetAllMonstersCanDropItem(itm.Code)


            Dim chance As Double = GetDropChance(Monster.Key, itm.Code)
            ' The same Double goes into both chance columns; CellFormatting renders it as a ratio
            ' or a percentage depending on the column name.
            dgw_DropInformation.Rows.Add(Monster.Key, Monster.Value, chance, chance)

        Next

    End Sub

    Private Sub frm_Item_DragEnter(sender As Object, e As DragEventArgs) Handles Me.DragEnter
        ' GetData returns Nothing when the dragged data is not a ListViewItem.
        Dim itm As ListViewItem = e.Data.GetData("System.Windows.Forms.ListViewItem")
        If itm Is Nothing Then
            Exit Sub
        End If

        If Not (TypeOf itm.Tag Is Items.Item) Then
            Exit Sub
        End If

        ' Only here is the effect set; left at None, the form refuses the drop and DragDrop is not
        ' raised.
        e.Effect = DragDropEffects.Move
    End Sub

    Private Sub frm_Item_DragDrop(sender As Object, e As DragEventArgs) Handles Me.DragDrop
        Dim itm As ListViewItem = e.Data.GetData("System.Windows.Forms.ListViewItem")
        ' Any other Tag leaves mItem unchanged, and the redisplay below shows the current item
        ' again.
        If TypeOf itm.Tag Is Items.Item Then
            e.Effect = DragDropEffects.Move
            mItem = itm.Tag
        End If


        ZeigeItem()
    End Sub

    Private Sub btn_Item_LogFile_Click(sender As Object, e As EventArgs)
        ' The viewer is shown modally and disposed after it closes, because forms opened with
        ' ShowDialog are not disposed on close.
        Dim frmViewLog As New frm_ViewLog(mItem._IsCorrupt)
        frmViewLog.ShowDialog()
        frmViewLog.Dispose()
    End Sub

    Private Sub dgw_DropInformation_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dgw_DropInformation.CellFormatting
        ' Only the display text becomes the monster's Name; the cell value stays the MonsterData
        ' object, which the double-click handler relies on.
        If TypeOf e.Value Is Monster.MonsterData Then
            Dim Monster As Monster.MonsterData
            Monster = e.Value
            e.Value = Monster.Name
            e.FormattingApplied = True
        End If

        If TypeOf e.Value Is Double Then
            Dim dgw As DataGridView
            dgw = sender
            Dim SpaltenName As String = dgw_DropInformation.Columns(e.ColumnIndex).Name

            If SpaltenName = "Drop_Chance" Then
                If e.Value = 0 Then
                    e.Value = "Unknown"
                    e.FormattingApplied = True
                Else
                    ' The chance is shown as odds. For example, 0.003 gives 1/0.003 = 333.333…,
                    ' rounded to two places as "1:333.33".
                    e.Value = "1:" & Decimal.Round(CDec(1 / e.Value), 2, MidpointRounding.AwayFromZero)
                    e.FormattingApplied = True
                End If
            ElseIf SpaltenName = "Drop_Chance_In_Prozent" Then
                If e.Value = 0 Then
                    e.Value = "Unknown"
                    e.FormattingApplied = True
                Else
                    ' For example, 0.004 is shown as "0.400%".
                    e.Value = Format(e.Value, "0.000%")
                    e.FormattingApplied = True
                End If
            End If

        End If
    End Sub

    Private Sub dgw_DropInformation_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgw_DropInformation.CellMouseDoubleClick
        Dim dgw As DataGridView = sender
        Dim ColumnIndex As Integer = e.ColumnIndex
        Dim RowIndex As Integer = e.RowIndex

        ' Clicks on header cells report index -1 and are ignored.
        If ColumnIndex < 0 OrElse RowIndex < 0 Then
            Exit Sub
        End If

        ' Only the monster name column holds MonsterData, so the other cells do nothing.
        If TypeOf dgw(ColumnIndex, RowIndex).Value Is Monster.MonsterData Then

            Dim frmMonster As New frm_Monster(dgw(ColumnIndex, RowIndex).Value)
        End If

    End Sub

    ''' <summary>
    ''' Writes the contents of every matching control back into the fields of mItem, the reverse of
    ''' ZeigeItem.
    ''' </summary>
    Public Sub UpdateItem()
        Dim ControlList As New List(Of Control)
        DoToAllControls(Me, ControlList)

        For Each fld In mItem.GetType.GetFields
            Dim found As Boolean = False


            For Each ctrl In ControlList
                If ctrl.Name.ToLower.Contains("_item_") Then
                    If ctrl.Name.ToLower.Remove(0, "tb_item_".Length) = fld.Name.ToLower Then ' hier ist der TB richtig aufgerufen......

                        found = True
                        If TypeOf ctrl Is TextBox Then
                            Dim tb = DirectCast(ctrl, TextBox)
                            ' "NULL" clears the field whatever its type.
                            If tb.Text = "NULL" Then
                                fld.SetValue(mItem, Nothing)
                            Else
                                ' Every Nullable(Of T) has type name "Nullable`1". Fields whose
                                ' type is neither nullable nor String, such as a plain Integer,
                                ' are not written from a text box.
                                Select Case fld.FieldType.Name
                                    Case "Nullable`1"
                                        If Not IsNumeric(tb.Text) Then
                                            MsgBox(fld.Name & "should be a numeric Value!")
                                            Exit Select
                                        End If
                                        Dim Handled As Boolean = False
                                        ' A decimal or an out-of-range number for a whole-number field does not
                                        ' convert; the field keeps its old value and the message below says so.
                                        Try
                                            ' The underlying type appears in the generic argument
                                            ' of AssemblyQualifiedName as "[System.Single, …". A
                                            ' Single is parsed as Double and then narrowed.
                                            If fld.FieldType.AssemblyQualifiedName.Contains("[System.Single") Then
                                                Dim value As Single? = tb.Text.GetValueOrNull(Of Double)
                                                fld.SetValue(mItem, value)
                                                Handled = True
                                            End If

                                            If fld.FieldType.AssemblyQualifiedName.Contains("[System.Int64") Then
                                                Dim value As Int64? = tb.Text.GetValueOrNull(Of Int64)
                                                fld.SetValue(mItem, value)
                                                Handled = True
                                            End If
                                            If fld.FieldType.AssemblyQualifiedName.Contains("[System.Int32") Then
                                                Dim value As Int32? = tb.Text.GetValueOrNull(Of Int32)
                                                fld.SetValue(mItem, value)
                                                Handled = True
                                            End If
                                        Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is OverflowException
                                        End Try

                                        ' Nullable types other than Single, Int64 and Int32, and text
                                        ' that does not convert, are not written.
                                        If Not Handled Then MsgBox(fld.Name & " was not saved because error in handling values!")
                                    Case "String"
                                        fld.SetValue(mItem, tb.Text)
                                End Select

                            End If



                        End If

                        If TypeOf ctrl Is ComboBox Then
                            Dim CB = DirectCast(ctrl, ComboBox)
                            ' SelectedItem is written once there is one. A null field with
                            ' nothing picked stays null.
                            If Not Object.Equals(fld.GetValue(mItem), Nothing) OrElse CB.SelectedItem IsNot Nothing Then
                                If CB.SelectedItem IsNot Nothing Then fld.SetValue(mItem, CB.SelectedItem)

                            Else
                                ' With no value and no selection, the box shows "NULL" just as
                                ' ZeigeItem would.
                                CB.Text = "NULL"
                            End If
                        End If

                        If TypeOf ctrl Is CheckBox Then
                            Dim chkb = DirectCast(ctrl, CheckBox)
                            ' The check state is written every time, so a field that held Nothing
                            ' becomes True or False.
                            fld.SetValue(mItem, chkb.Checked)
                        End If

                    End If
                End If

            Next

        Next
    End Sub

    ''' <summary>
    ''' Reports whether any control in the snapshot now shows something different from what
    ''' ZeigeItem recorded.
    ''' </summary>
    Public Function AnyChanced(ComPareList As Dictionary(Of Object, Object)) As Boolean
        Dim isChanced As Boolean = False
        For Each Item In ComPareList
            If TypeOf Item.Key Is Control Then
                Dim Ctrl As Control = Item.Key
                Dim value As Object = Item.Value

                If TypeOf Ctrl Is TextBox Then
                    Dim tbCtrl As TextBox = Ctrl

                    ' Text is compared with the recorded Object by late binding, so both are
                    ' compared as strings.
                    If Not tbCtrl.Text = value Then
                        isChanced = True

                    End If
                End If

                If TypeOf Ctrl Is ComboBox Then
                    Dim CBCtrl As ComboBox = Ctrl
                    If Not CBCtrl.Text = value Then
                        isChanced = True

                    End If
                End If

                If TypeOf Ctrl Is CheckBox Then
                    Dim cbCtrl As CheckBox = Ctrl
                    ' The recorded Boolean is compared with the current check state.
                    If Not cbCtrl.Checked = value Then
                        isChanced = True
                    End If

                End If
            End If
        Next
        ' The loop keeps going after the first difference; the result only says whether one
        ' exists.
        Return isChanced
    End Function

    Private Sub frm_Item_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' An unedited form closes without asking.
        If Not Me.AnyChanced(CompareMonster) Then Exit Sub

        ' Choosing No lets the form close and discards the edits; closing is never cancelled.
        If MessageBox.Show(String.Format("Save Item {0} ?", mItem.FileName), "Save Changes?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            Exit Sub
        End If

        ' Yes copies the edits into mItem before the form closes.
        UpdateItem()
    End Sub
End Class
