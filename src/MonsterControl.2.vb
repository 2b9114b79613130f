' A user control that edits one monster: setting CurrentMonster fills the tab pages (field
' controls, drop grid, spawn-map grid, text editor and log), and SaveMonster or UpdateMonster
' writes it back to its file. InitialisizeMonster keeps the shown control values in CompareMonster
' and the editor text in OldTextFile. Together with the CellChanged flag, these are what
' SaveMonster and the tab-change handler compare against to detect edits. Text edited in the
' editor is parsed into a new monster when the tab changes.
Imports System.Windows.Forms
Imports System.IO
Imports System.Data

Partial Public Class MonsterControl
    Inherits System.Windows.Forms.UserControl

    Public Property CurrentMonster() As Monster.MonsterData
        Get
            Return _SelectedMonster
        End Get
        Set(ByVal value As Monster.MonsterData)
            ' Assigning Nothing is ignored, and the monster shown stays loaded.
            If value Is Nothing Then Exit Property
            _SelectedMonster = value
            ' Every tab is rebuilt, so any unsaved edits in the controls, the grid and the editor
            ' are discarded.
            InitialisizeMonster()
        End Set
    End Property

    ''' <summary>
    ''' Shows _SelectedMonster on every tab: fields, drops, the maps it spawns in, its text and log.
    ''' </summary>
    Public Sub InitialisizeMonster()
        ' Each combo box offers the values of the structure its Format handler names.
        For Each Pair In {New KeyValuePair(Of ComboBox, Type)(cb_Monster_SizeLevel, GetType(Monster.Monster_SizeLevel)),
                          New KeyValuePair(Of ComboBox, Type)(cb_Monster_Type, GetType(Monster.Monster_Type)),
                          New KeyValuePair(Of ComboBox, Type)(cb_Monster_State, GetType(Monster.Monster_State)),
                          New KeyValuePair(Of ComboBox, Type)(cb_Monster_ActiveHour, GetType(Monster.ActiveHours)),
                          New KeyValuePair(Of ComboBox, Type)(cb_Monster_Nature, GetType(Monster.Monster_Nature))}
            ' Cleared first so that reloading the monster does not add the same items again.
            Pair.Key.Items.Clear()
            For Each Field As System.Reflection.FieldInfo In Pair.Value.GetFields()
                ' GetValue(Nothing) reads each public field without an instance, the way shared
                ' and constant fields are read.
                Pair.Key.Items.Add(Field.GetValue(Nothing))
            Next
        Next
        ' SaveMonster passes this fresh dictionary to AnyChanced to find edits, so it holds the
        ' values as they were just shown.
        CompareMonster = New Dictionary(Of Control, Object)
        ZeigeMonster(_SelectedMonster, Me, "tb_Monster_", CompareMonster)

        GesamtDropRate = FillDropList(dgv_DropList, _SelectedMonster._FallItems, cb_ShowImages.Checked)
        ' Reset after the grid is refilled so that only later edits count as changes.
        CellChanged = False
        FillSpawnInMap()

        PriTaTorTextBox1.T = GetType(Monster.Monster_Commands)
        ' OldTextFile stores the exact same string, trailing line break included, so the
        ' tab-change handler sees no difference until the user edits the text.
        PriTaTorTextBox1.Text = String.Join(vbCrLf, _SelectedMonster._FullTextFile) & vbCrLf
        OldTextFile = PriTaTorTextBox1.Text

        WriteErrorLogToTable(dgw_Log, _SelectedMonster._IsCorrupt)
    End Sub

    ''' <summary>
    ''' Writes the controls and a changed drop list back into the monster, then saves its file.
    ''' </summary>
    Public Sub UpdateMonster()
        UpdateClassObject(Me, "_monster_", _SelectedMonster)
        ' The drop list is read back from the grid only when a cell was edited; otherwise the
        ' loaded _FallItems are kept.
        If CellChanged Then _SelectedMonster._FallItems = ReadDropList(dgv_DropList)
        ' The text lines are rebuilt from the updated data before the file is saved, so the save
        ' writes the new values.
        Monster.UpdateMonsterTextFile(_SelectedMonster)
        Monster.SaveMonsterFile(_SelectedMonster)
    End Sub

    Private Sub dgv_DropList_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_DropList.CellValueChanged
        CellChanged = True
    End Sub

    Private Sub cb_ShowImages_CheckedChanged(sender As Object, e As EventArgs) Handles cb_ShowImages.CheckedChanged
        If _SelectedMonster Is Nothing Then Exit Sub
        GesamtDropRate = FillDropList(dgv_DropList, _SelectedMonster._FallItems, cb_ShowImages.Checked)
    End Sub

    Public Sub SaveMonster()
        ' While the question is open, focus can leave the control and come back. If Enter were
        ' handled then, InitialisizeMonster would reset the change tracking during the save.
        RemoveHandler Me.Enter, AddressOf MonsterControl_Enter
        If AnyChanced(CompareMonster) Or CellChanged Then
            If MessageBox.Show(String.Format("Save Monster {0} ?", _SelectedMonster.FileName), "Save Changes?",
                               MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                UpdateMonster()
                ' Reloading makes the saved state the new baseline for CompareMonster, CellChanged
                ' and OldTextFile.
                InitialisizeMonster()
            End If
        End If
        AddHandler Me.Enter, AddressOf MonsterControl_Enter
    End Sub

    Private Sub MonsterControl_Enter(sender As Object, e As EventArgs)
        ' Rebuilding on entry discards edits not yet saved.
        InitialisizeMonster()
    End Sub

    ''' <summary>
    ''' Format changes only the text shown in the list; the item itself stays the field value.
    ''' </summary>
    Private Sub tb_Monster_Shadow_Format(sender As Object, e As System.Windows.Forms.ListControlConvertEventArgs) Handles cb_Monster_SizeLevel.Format
        ShowValueName(GetType(Monster.Monster_SizeLevel), e)
    End Sub

    Private Sub tb_Monster_Type_Format(sender As Object, e As System.Windows.Forms.ListControlConvertEventArgs) Handles cb_Monster_Type.Format
        ShowValueName(GetType(Monster.Monster_Type), e)
    End Sub

    Private Sub tb_Monster_State_Format(sender As Object, e As ListControlConvertEventArgs) Handles cb_Monster_State.Format
        If e.ListItem Is Nothing Then
            Exit Sub
        End If
        ' Only this one literal is shown as True; every other item is shown as False.
        If e.ListItem.ToString = "Àû" Then
            e.Value = "True"
        Else
            e.Value = "False"
        End If
    End Sub

    Private Sub cb_Monster_ActivityTime_Format(sender As Object, e As System.Windows.Forms.ListControlConvertEventArgs) Handles cb_Monster_ActiveHour.Format
        If e.ListItem Is Nothing Then
            Exit Sub
        End If
        ' Two literals map to Day and Night; any other item is shown as No.
        Select Case e.ListItem.ToString
            Case "³·"
                e.Value = "Day"
            Case "¹ã"
                e.Value = "Night"
            Case Else
                e.Value = "No"
        End Select
    End Sub

    Private Sub dgw_Log_CellFormatting(sender As Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgw_Log.CellFormatting
        If TypeOf e.Value Is Logfile.ErrorType Then
            ' The value goes through CInt and back to the enum so that the cell shows the member
            ' name.
            e.Value = CType(CInt(e.Value), Logfile.ErrorType).ToString
        End If
    End Sub

    Private Sub TC_Monster_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TC_Monster.SelectedIndexChanged
        If _SelectedMonster Is Nothing Then
            Exit Sub
        End If
        ' Any difference from the loaded text, even whitespace, causes a re-parse.
        If OldTextFile <> PriTaTorTextBox1.Text Then
            Dim ListOfMonster As New List(Of String)
            ListOfMonster.AddRange(PriTaTorTextBox1.Lines)
            ' The file name is passed along, so the parsed monster still saves to the same file.
            _SelectedMonster = Monster.Parse(ListOfMonster, _SelectedMonster.FileName)
            CurrentMonster = _SelectedMonster
            ' Showing the parsed monster clears CellChanged; setting it again makes closing offer
            ' to save the edited text, whose drops the grid now holds.
            CellChanged = True
        End If
    End Sub

    Private Sub FillSpawnInMap()
        dgv_SpawnInMap.Rows.Clear()
        dgv_SpawnInMap.Columns.Clear()

        Dim NewColumn As DataGridViewTextBoxColumn
        ' The columns come from the public fields of SpawnInMaps, in the order GetFields returns
        ' them.
        For Each Field As Reflection.FieldInfo In GetType(Variablen.SpawnInMaps).GetFields()
            NewColumn = New DataGridViewTextBoxColumn
            NewColumn.Name = Field.Name
            NewColumn.ValueType = Field.FieldType
            NewColumn.HeaderText = Field.Name
            dgv_SpawnInMap.Columns.Add(NewColumn)
        Next

        For Each SpawnInMap As Variablen.SpawnInMaps In Variablen.SpawnInMap(CurrentMonster)
            ' The three values are added by position, so they fill the first three columns.
            dgv_SpawnInMap.Rows.Add(SpawnInMap.Map_ID, SpawnInMap.Map_FileName, SpawnInMap.SpawnType)
        Next
    End Sub

    Private Sub dgv_SpawnInMap_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles dgv_SpawnInMap.MouseDoubleClick
        If dgv_SpawnInMap.SelectedRows.Count = 0 Then Exit Sub
        ' The map row is found by its ID in DataTable_Map, and the first match is used.
        Dim frm As New frm_Map_New(CType(Variablen.DataTable_Map.Select("ID=" & dgv_SpawnInMap.SelectedRows(0).Cells("Map_ID").Value)(0).Item("Object"), Map.MapData))
    End Sub

    Private Sub ReleadToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReleadToolStripMenuItem.Click
        If _SelectedMonster Is Nothing Then Exit Sub
        Dim NewObject As Monster.MonsterData = Monster.Load(Path.Combine(Variablen.PathOfMonsters, _SelectedMonster.FileName))
        ' If the load fails, the monster now shown stays as it is.
        If NewObject Is Nothing Then Exit Sub
        ' The reloaded monster takes the old row's place under its ID.
        ReplaceInDatatable(DataTable_Monster, NewObject, _SelectedMonster.FileName)
        ' Single quotes are doubled so the name is escaped in the Select filter: a file named a'b
        ' gives FileName='a''b'.
        CurrentMonster = DataTable_Monster.Select(String.Format("FileName='{0}'", _SelectedMonster.FileName.Replace("'", "''")))(0)("Object")

    End Sub
End Class
