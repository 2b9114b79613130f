' Opens an editing window for one map record and shows it in three places. The constructor fills a
' draggable monster list from Variablen.ListOfMonsters and then calls ZeigeMap. ZeigeMap copies
' the map's fields by reflection into text boxes whose names match them, and loads the spawn and
' boss lists into two grids. Drag handlers and cell edits on the grids set MapsAreDirty, and
' CompareMaps keeps the loaded text of each text box. On closing, both are checked before asking
' to save. Yes writes the text boxes and rebuilds both lists from the grid rows into the same map
' object.
Imports System.Collections.Generic

Public Class frm_Map
    ''' <summary>
    ''' Maps each loaded text box to the text it showed when the map was loaded. Each map window
    ''' has its own.
    ''' </summary>
    Public CompareMaps As New Dictionary(Of Control, Object)
    ''' <summary>
    ''' The record being edited; closing assigns the rebuilt grid lists straight into this object.
    ''' </summary>
    Dim mMap As Map.MapData
    Public MapsAreDirty = False

    ''' <summary>
    ''' InitializeComponent must run before any control is touched. Because the constructor ends
    ''' with Show, creating the form is enough to display it.
    ''' </summary>
    Public Sub New(ByVal Map As Map.MapData)
        MyBase.New()
        Me.InitializeComponent()
        Me.mMap = Map

        lv_Map_Monster.Items.Clear()
        For Each Monster In Variablen.ListOfMonsters
            Dim Subitem As New ListViewItem

            Subitem.Text = Monster.ZhoonName.J_Name
            Subitem.SubItems.Add(Monster.Level)
            Subitem.SubItems.Add(Monster.Exp)


            ' The drag handlers accept a dragged item only when this Tag is a Monster.MonsterData,
            ' and they use the Tag itself as the grid cell value.
            Subitem.Tag = Monster
            lv_Map_Monster.Items.Add(Subitem)
        Next
        lv_Map_Monster.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        ' Starts sorted on column 0, descending; ColumnClick later replaces this sorter.
        lv_Map_Monster.ListViewItemSorter = New ListViewComparer(0, SortOrder.Descending)

        ZeigeMap()
        Me.Show()
    End Sub


    Private Sub ZeigeMap()
        ' Clearing here means CompareMaps.Add below cannot hit a duplicate key.
        CompareMaps.Clear()

        Dim tmpControlList As New List(Of Control)
        With mMap
            ' Every control gathered here is tested against every field below, so the cost grows
            ' with fields times controls.
            Functions.DoToAllControls(Me, tmpControlList)
            For Each MapField As Reflection.FieldInfo In .GetType.GetFields
                Dim Found = False
                For Each Control In tmpControlList
                    If Control.Name.ToLower.Contains("_map_") Then
                        ' Drops the first seven characters and compares the rest with the field
                        ' name, ignoring case. For example, "tb_Map_Level" becomes "level" and
                        ' matches a field named Level. The rule assumes a two-letter prefix before
                        ' "_map_".
                        If Control.Name.ToLower.Remove(0, "xx_map_".Length) = MapField.Name.ToLower Then
                            Found = True
                            ' A matching control that is not a TextBox still sets Found, so its
                            ' field is not reported, but it gets no value and no CompareMaps
                            ' entry.
                            If TypeOf Control Is TextBox Then
                                Dim tb As TextBox = Control
                                ' A null field shows "NULL", and that text is also what
                                ' CompareMaps records as the loaded value.
                                If Not Equals(MapField.GetValue(mMap), Nothing) Then
                                    tb.Text = MapField.GetValue(mMap).ToString
                                Else
                                    tb.Text = "NULL"
                                End If
                                CompareMaps.Add(tb, tb.Text)
                            End If
                        End If
                    End If
                Next

                ' These fields are shown in the grids or are not meant for display. Any other
                ' field with no matching control is reported each time the window opens, through a
                ' message box and a log line, with "kein wert" standing in for null.
                If Not (MapField.Name = "FileName" Or MapField.Name = "_IsCorrupt" _
                    Or MapField.Name = "_FullTextFile" Or MapField.Name = "_AppearingBoss" Or MapField.Name = "BossAppearingHours" _
                    Or MapField.Name = "BossGuards" Or MapField.Name = "NumberOfBossGuards" Or MapField.Name = "_rsMonster" _
                    Or MapField.Name = "_SpawnPoints" Or MapField.Name = "_SpawnCharacters" Or MapField.Name = "SpawnPointFileName" Or MapField.Name = "SpawnCharacterFileName") Then
                    If Not Found Then
                        Dim MyTextTmp As String = "kein wert"
                        If Not Equals(MapField.GetValue(mMap), Nothing) Then
                            MyTextTmp = MapField.GetValue(mMap).ToString
                        End If
                        MsgBox(MapField.Name & " : " & MyTextTmp)
                        Logfile.Write(MapField.Name & " : " & MyTextTmp, Logfile.Priority.Message, Nothing)
                    End If

                End If
            Next

            dgv_MapMonster.Rows.Clear()
            ' Each spawn row gets two cells, the monster as stored and its probability.
            ' dgv_MapMonster_CellFormatting later turns a name string into its MonsterData.
            For Each Monster In ._rsMonster
                Dim tmpList As New List(Of Object)
                tmpList.Add(Monster.Monster)
                tmpList.Add(Monster.Probability)

                dgv_MapMonster.Rows.Add(tmpList.ToArray)

            Next

            dgv_MapBoss.Rows.Clear()
            For Each Monster In ._AppearingBoss
                Dim tmpList As New List(Of Object)
                tmpList.Add(Monster.BossMonster)
                tmpList.Add(Monster.BossGuards)
                tmpList.Add(Monster.NumberOfBossGuards)
                Dim tmpStr = ""
                ' Joins the hours with single spaces, so {6, 18} becomes "6 18". Closing splits
                ' that text on spaces back into {6, 18}.
                For Each Hour As Integer? In Monster.BossAppearingHours
                    Dim zahl As String = Hour
                    tmpStr &= zahl & " "
                Next
                tmpList.Add(tmpStr.Trim)

                dgv_MapBoss.Rows.Add(tmpList.ToArray)
            Next

        End With
    End Sub

    Private Sub lv_Map_Monster_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles lv_Map_Monster.ItemDrag
        Dim List = DirectCast(sender, ListView)
        ' The item is stored under the full type name of ListViewItem, the same key every grid
        ' drag handler reads. The list view keeps its own item.
        List.DoDragDrop(New DataObject(GetType(ListViewItem).FullName, e.Item), DragDropEffects.Move)
    End Sub

    Private Sub dgv_MapMonster_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgv_MapMonster.CellFormatting
        ' A name string in column 0 is looked up. When a monster with a szName is found, the cell
        ' value is replaced by the object. Here e.Value is still the string, so the name-and-level
        ' text appears when the cell is next formatted.
        If e.ColumnIndex = 0 And TypeOf e.Value Is String Then
            Dim m As Monster.MonsterData = Variablen.GetMonsterByMonsterName(e.Value)
            If m Is Nothing Then
                ' An unknown name is left showing as plain text with no highlight, unlike in the
                ' boss grid.
                Exit Sub
            End If
            If m.szName IsNot Nothing Then
                dgv_MapMonster.Item(e.ColumnIndex, e.RowIndex).Value = m
            Else
                dgv_MapMonster.Item(e.ColumnIndex, e.RowIndex).ToolTipText = "Monster doesnt exist!"
                e.CellStyle.BackColor = Color.DarkOrange
                e.FormattingApplied = True
            End If
        End If
        ' Shows the name with its level: J_Name "Orc" with Level 12 displays as "Orc(Level: 12)".
        If TypeOf e.Value Is Monster.MonsterData Then
            Dim m As Monster.MonsterData = CType(e.Value, Monster.MonsterData)
            If m.Level Is Nothing Then
                e.Value = m.ZhoonName.J_Name & "(Level: error! )"
            Else
                e.Value = m.ZhoonName.J_Name & "(Level: " & m.level & ")"
            End If
            e.FormattingApplied = True
        End If
    End Sub

    Private Sub dgv_MapBoss_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgv_MapBoss.CellFormatting
        ' Columns 0 and 1 hold the boss and its guards. Here an unknown name is also painted
        ' orange.
        If (e.ColumnIndex = 0 Or e.ColumnIndex = 1) And TypeOf e.Value Is String Then
            Dim m As Monster.MonsterData = Variablen.GetMonsterByMonsterName(e.Value)
            If m Is Nothing Then
                e.CellStyle.BackColor = Color.DarkOrange
                e.FormattingApplied = True
                Exit Sub
            End If
            If m.szName IsNot Nothing Then
                dgv_MapBoss.Item(e.ColumnIndex, e.RowIndex).Value = m
            Else
                dgv_MapBoss.Item(e.ColumnIndex, e.RowIndex).ToolTipText = "Monster doesnt exist!"
                e.CellStyle.BackColor = Color.DarkOrange
                e.FormattingApplied = True
            End If
        End If
        If TypeOf e.Value Is Monster.MonsterData Then
            Dim m As Monster.MonsterData = CType(e.Value, Monster.MonsterData)
            If m.Level Is Nothing Then
                e.Value = m.ZhoonName.J_Name & "(Level: error!)"
            Else
                e.Value = m.ZhoonName.J_Name & "(Level: " & m.Level & ")"
            End If
            e.FormattingApplied = True
        End If
    End Sub



    ''' <summary>
    ''' The monster grid has no DragOver handler, so the effect chosen on entry applies everywhere
    ''' over the grid. Other drag data keeps the default effect and cannot be dropped.
    ''' </summary>
    Private Sub dgv_MapMonster_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles dgv_MapMonster.DragEnter
        Dim ListItem As ListViewItem = e.Data.GetData(GetType(ListViewItem).FullName)

        If ListItem IsNot Nothing AndAlso TypeOf ListItem.Tag Is Monster.MonsterData Then
            e.Effect = DragDropEffects.Move
        End If
    End Sub

    Private Sub dgv_MapMonster_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles dgv_MapMonster.DragDrop
        Dim ListItem As ListViewItem = e.Data.GetData(GetType(ListViewItem).FullName)
        If ListItem IsNot Nothing AndAlso TypeOf ListItem.Tag Is Monster.MonsterData Then
            ' The drop point is read from the current mouse position, changed to grid coordinates
            ' for the hit test.
            Dim mouseloc As Point = dgv_MapMonster.PointToClient(Control.MousePosition)
            Dim loc As DataGridView.HitTestInfo
            loc = dgv_MapMonster.HitTest(mouseloc.X, mouseloc.Y)
            If loc.RowIndex >= 0 Then
                e.Effect = DragDropEffects.Move

                Dim row As DataGridViewRow = New DataGridViewRow()
                ' The new row gets the monster and a probability of 0. Inserting at the hit row
                ' pushes that row down: a drop on row 2 puts the new row at index 2 and moves the
                ' old one to 3.
                row.CreateCells(dgv_MapMonster, ListItem.Tag, 0)
                dgv_MapMonster.Rows.Insert(loc.RowIndex, row)
                MapsAreDirty = True
            Else
                ' A drop below the last row, or on a header, appends the row instead.
                dgv_MapMonster.Rows.Add(ListItem.Tag, 0)
                MapsAreDirty = True
            End If
        End If
    End Sub
    Private Sub dgv_MapBoss_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles dgv_MapBoss.DragDrop
        Dim ListItem As ListViewItem = e.Data.GetData(GetType(ListViewItem).FullName)
        If ListItem IsNot Nothing AndAlso TypeOf ListItem.Tag Is Monster.MonsterData Then
            Dim mouseloc As Point = dgv_MapBoss.PointToClient(Control.MousePosition)
            Dim loc As DataGridView.HitTestInfo
            loc = dgv_MapBoss.HitTest(mouseloc.X, mouseloc.Y)
            ' This must accept the same columns as the DragOver handler. A drop outside any column
            ' or row adds a new boss row without guards. A drop on a cell of column 0 or 1
            ' overwrites that cell.
            If loc.ColumnIndex = 0 Or loc.ColumnIndex = 1 Or loc.ColumnIndex < 0 Then
                e.Effect = DragDropEffects.Move
                If loc.ColumnIndex < 0 OrElse loc.RowIndex < 0 Then
                    dgv_MapBoss.Rows.Add(ListItem.Tag, Nothing)
                    MapsAreDirty = True
                Else
                    dgv_MapBoss.Item(loc.ColumnIndex, loc.RowIndex).Value = ListItem.Tag
                    MapsAreDirty = True
                End If
            End If
        End If

    End Sub

    Private Sub dgv_MapBoss_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles dgv_MapBoss.DragOver
        Dim ListItem As ListViewItem = e.Data.GetData(GetType(ListViewItem).FullName)

        If ListItem IsNot Nothing AndAlso TypeOf ListItem.Tag Is Monster.MonsterData Then
            Dim mouseloc As Point = dgv_MapBoss.PointToClient(Control.MousePosition)
            Dim loc As DataGridView.HitTestInfo
            loc = dgv_MapBoss.HitTest(mouseloc.X, mouseloc.Y)
            ' Columns 2 and 3, the guard count and the hours, refuse the drop. A position outside
            ' any column is allowed so that a new row can be added.
            If loc.ColumnIndex = 0 Or loc.ColumnIndex = 1 Or loc.ColumnIndex < 0 Then
                e.Effect = DragDropEffects.Move
            Else
                e.Effect = DragDropEffects.None
            End If
        End If
    End Sub

    ''' <summary>
    ''' One handler serves both grids. Ending an edit marks the maps dirty even if the value did not
    ''' change.
    ''' </summary>
    Private Sub dgv_MapMonster_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_MapMonster.CellEndEdit, dgv_MapBoss.CellEndEdit
        MapsAreDirty = True
    End Sub

    Private Sub lv_Map_Monster_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lv_Map_Monster.ColumnClick
        Dim lv As ListView = sender
        Dim sort_order As SortOrder

        ' Find the new sort order.
        If lv.Columns(e.Column).Tag = Nothing Then
            lv.Columns(e.Column).Tag = SortOrder.Ascending
        End If
        ' The Tag holds the column's last order. On a first click, Nothing becomes Ascending and
        ' at once flips to Descending, so the first click on column 0 keeps its starting order.
        If lv.Columns(e.Column).Tag = SortOrder.Ascending Then
            sort_order = SortOrder.Descending
            lv.Columns(e.Column).Tag = SortOrder.Descending
        Else
            sort_order = SortOrder.Ascending
            lv.Columns(e.Column).Tag = SortOrder.Ascending
        End If

        ' Display the new sort order.
        lv.ListViewItemSorter = New ListViewComparer(e.Column, sort_order)

    End Sub

    Private Sub frm_Map_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A change to either the text boxes or the grids counts as unsaved. Yes writes them back into
        ' the map, as the other older windows do; a grid's monster is stored by its szName.
        If Variablen.AnyChanced(CompareMaps) Or MapsAreDirty Then
            ' Both No and Yes let the form close. No simply discards the changes.
            If MsgBox("You want to Save Changes?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
            UpdateClassObject(Me, "_map_", mMap)
            ' When only text boxes changed, the spawn and boss lists stay as they were loaded.
            If Not MapsAreDirty Then Exit Sub
            ' A grid cell holds either a MonsterData, set by formatting or a drop, or the name
            ' string it was loaded with. Both reduce to a name here.
            Dim MonsterName = Function(Value As Object) If(TypeOf Value Is Monster.MonsterData, CType(Value, Monster.MonsterData).szName, CStr(Value))
            ' The grid's blank new-entry row is skipped. A probability cell that is not numeric is
            ' stored as Nothing.
            mMap._rsMonster = (From Row As DataGridViewRow In dgv_MapMonster.Rows Where Not Row.IsNewRow
                               Select New Map.Actor With {.Monster = MonsterName(Row.Cells(0).Value), .Probability = If(IsNumeric(Row.Cells(1).Value), CSng(Row.Cells(1).Value), Nothing)}).ToList
            ' Each boss row maps to one Boss. The guard count follows the same numeric rule as the
            ' probability, and the hours cell is split on spaces into nullable integers.
            mMap._AppearingBoss = (From Row As DataGridViewRow In dgv_MapBoss.Rows Where Not Row.IsNewRow
                                   Select New Map.Boss With {.BossMonster = MonsterName(Row.Cells(0).Value), .BossGuards = MonsterName(Row.Cells(1).Value),
                                       .NumberOfBossGuards = If(IsNumeric(Row.Cells(2).Value), CInt(Row.Cells(2).Value), Nothing),
                                       .BossAppearingHours = CStr(Row.Cells(3).Value).Split({" "c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(Hour) CType(CInt(Hour), Integer?)).ToList}).ToList
        End If
    End Sub

End Class
