' A Windows Forms user control that shows a DataTable in a grid through a DataView bound via a
' BindingSource. Text typed in the filter box is applied as the BindingSource filter once typing
' has paused for 500 ms, and the hit count is shown. Data must be set before Visiblecolumns,
' because the column menu is built from _Data.Columns. Every grid row carries a hidden "Object"
' cell holding a domain object. Double-click, drag-and-drop and the per-row Open/Save as menu all
' act on that object.
Imports System.Data
Public Class UC_DataViewer
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Attaches the autocomplete popup to the filter text box; its words come only from
        ' IntelliSenceWordAdd.
        AutoCompleteMenu = New FastColoredTextBoxNS.AutocompleteMenu(Me.FastColoredTextBox1)

        AutoCompleteMenu.SelectedColor = Color.LightBlue
        AutoCompleteMenu.MinFragmentLength = 1
        AutoCompleteMenu.AutoSize = True

        ' Enabled at construction, so the first tick applies whatever filter text is present and
        ' then switches the timer off.
        FilterTimer.Interval = 500
        FilterTimer.Enabled = True
        ' Add any initialization after the InitializeComponent() call.


    End Sub

    ''' <summary>
    ''' Raised only when the grid has at least one selected row.
    ''' </summary>
    Public Event SelectionChanged()

    Private WithEvents FilterTimer As New Timer
    Private Source As New BindingSource
    Private AutoCompleteMenu As FastColoredTextBoxNS.AutocompleteMenu

    Private _Data As DataTable
    Public Property Data() As DataTable
        Get
            Return _Data
        End Get
        Set(ByVal value As DataTable)
            ' Nothing is ignored and the previous table stays shown.
            If value Is Nothing Then
                Exit Property
            End If

            _Data = value

            Try
                ' The grid is unbound first because clearing Rows is only allowed on a grid that
                ' has no data source.
                Me.DGV_DataViewer.DataSource = Nothing
                Me.DGV_DataViewer.Rows.Clear()
                Me.DGV_DataViewer.Columns.Clear()

                Dim DataViewSource As New DataView(_Data)

                ' No columns are generated here, so the grid shows no columns until Visiblecolumns
                ' is set.
                DGV_DataViewer.AutoGenerateColumns = False
                Source.DataSource = DataViewSource

                Me.DGV_DataViewer.DataSource = Source

                ' Rows.Count counts the rows that pass the current filter of the view.
                Me.lbl_Status.Text = ("Hits: " & Me.DGV_DataViewer.Rows.Count)

            Catch ex As Exception
                Me.lbl_Status.Text = ex.Message
            End Try
        End Set
    End Property

#Region " Tabulator "

    Private _VisibleColumns() As String
    ''' <summary>
    ''' Returns the DataPropertyName of each visible grid column in display order, so the hidden
    ''' Object column is left out. Returns Nothing before the column menu has been created.
    ''' </summary>
    Public Property Visiblecolumns() As String()
        Get
            Dim str As New List(Of String)

            If Me.STM_Columns Is Nothing Then
                Return Nothing
            End If

            Dim obj As DataGridViewColumn = Me.DGV_DataViewer.Columns.GetFirstColumn(DataGridViewElementStates.Visible)

            Do Until obj Is Nothing
                If obj IsNot Nothing Then
                    str.Add(obj.DataPropertyName)
                End If
                obj = Me.DGV_DataViewer.Columns.GetNextColumn(obj, DataGridViewElementStates.Visible, DataGridViewElementStates.None)
            Loop

            Return str.ToArray
        End Get
        Set(ByVal value As String())
            ' Stored even when Nothing; the stored list decides which menu entries start checked.
            _VisibleColumns = value

            If value Is Nothing Then
                Exit Property
            End If

            ' The menu must exist before the columns are rebuilt, because InitialisizeColumns
            ' reads its check marks.
            CreateContexMenuColumnList()

            InitialisizeColumns()
        End Set
    End Property


#End Region

#Region " IntelliSence "

    Public Sub IntelliSenceWordAdd(ByVal Words As List(Of String))
        Me.AutoCompleteMenu.Items.SetAutocompleteItems(Words)
    End Sub

    Public Sub IntelliSenceWordsClear()
        AutoCompleteMenu.Items.SetAutocompleteItems(New List(Of String))
    End Sub

#End Region

    Private WithEvents STM_Columns As ContextMenuStrip

    ''' <summary>
    ''' Builds the column menu from the current table. The first entry is "Show all", and columns
    ''' whose names start with "_" are left out. For columns Name, _id and Level with visible list
    ''' {"Name"}, the menu is: Show all, Name (checked), Level.
    ''' </summary>
    Private Sub CreateContexMenuColumnList()

        If STM_Columns IsNot Nothing Then
            STM_Columns.Dispose()
        End If
        STM_Columns = New ContextMenuStrip
        Me.STM_Columns.Height = Me.DGV_DataViewer.Height
        Me.STM_Columns.Items.Clear()

        Dim TSM_All As New ToolStripMenuItem("_Show all columns")
        Me.STM_Columns.Items.Add(TSM_All)

        For Each STS_Column As DataColumn In Me._Data.Columns

            If Not STS_Column.ColumnName.StartsWith("_") Then

                Dim tsm_Col As New ToolStripMenuItem(STS_Column.ColumnName)

                If Me._VisibleColumns.Contains(STS_Column.ColumnName) = True Then
                    tsm_Col.Checked = True
                End If

                Me.STM_Columns.Items.Add(tsm_Col)
            End If
        Next

    End Sub

    Private Sub STM_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles STM_Columns.ItemClicked
        ' Only items of exactly this type are toggled; any other kind of item is ignored.
        If Not e.ClickedItem.GetType Is GetType(ToolStripMenuItem) Then
            Exit Sub
        End If

        Dim STM_Col As ToolStripMenuItem = e.ClickedItem

        ' Flips the clicked entry and rebuilds the grid columns at once.
        If STM_Col.Checked Then
            STM_Col.Checked = False
        Else
            STM_Col.Checked = True
        End If

        InitialisizeColumns()
    End Sub

    Private Sub InitialisizeColumns()
        ' One subscription of _SelectionChanged is detached while the columns are rebuilt and
        ' reattached at the end, so clearing and adding columns does not raise SelectionChanged
        ' outward.
        RemoveHandler Me.DGV_DataViewer.SelectionChanged, AddressOf _SelectionChanged

        Me.DGV_DataViewer.Columns.Clear()

        If Me._VisibleColumns Is Nothing Then
            Exit Sub
        End If

        ' While "Show all" is checked, every entry is checked again on each rebuild. Unchecking a
        ' single column therefore has no effect until "Show all" itself is unchecked.
        If CType(Me.STM_Columns.Items(0), ToolStripMenuItem).Checked Then

            For Each const_Column As ToolStripMenuItem In Me.STM_Columns.Items
                const_Column.Checked = True
            Next
        End If

        ' The "Show all" entry is checked like the rest but is skipped as a column, because its
        ' text starts with "_".
        For Each ToolStripItem As ToolStripMenuItem In Me.STM_Columns.Items
            If ToolStripItem.Checked Then
                ' Übernehmen

                If Not ToolStripItem.Text.StartsWith("_") Then
                    Dim ToolGrindViewColumn As New DataGridViewTextBoxColumn
                    ToolGrindViewColumn.DataPropertyName = ToolStripItem.Text
                    ToolGrindViewColumn.HeaderText = ToolStripItem.Text
                    ' Every added column name gets a "_" prefix, so a data column called Object is
                    ' named "_Object" and never collides with the hidden "Object" column.
                    ToolGrindViewColumn.Name = "_" & ToolStripItem.Text
                    Me.DGV_DataViewer.Columns.Add(ToolGrindViewColumn)
                End If
            End If
        Next

        If Me.DGV_DataViewer.Columns.Contains("Object") Then
            Me.DGV_DataViewer.Columns("Object").Visible = False
        Else
            ' The hidden Object column is what Open_Item, SaveAs and the drag code read through
            ' Cells("Object").
            Dim ToolGrindViewColumn2 As New DataGridViewTextBoxColumn
            ToolGrindViewColumn2.DataPropertyName = "Object"
            ToolGrindViewColumn2.HeaderText = "Object"
            ToolGrindViewColumn2.Name = "Object"
            ToolGrindViewColumn2.Visible = False
            Me.DGV_DataViewer.Columns.Add(ToolGrindViewColumn2)
        End If

        AddHandler Me.DGV_DataViewer.SelectionChanged, AddressOf _SelectionChanged

    End Sub

    ''' <summary>
    ''' Each keystroke restarts the countdown. With keys typed 200 ms apart, the filter runs once,
    ''' 500 ms after the last key.
    ''' </summary>
    Private Sub tb_FilterString_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FastColoredTextBox1.TextChanged
        FilterTimer.Stop()
        FilterTimer.Enabled = True
        FilterTimer.Start()
    End Sub

    Private Sub UpdateFilter(ByVal sender As Object, ByVal e As System.EventArgs) Handles FilterTimer.Tick
        FilterTimer.Enabled = False
        FilterTimer.Stop()

        Try
            ' The text is a DataView RowFilter expression such as Level > 10. An invalid
            ' expression throws, and its message replaces the hit count.
            Me.Source.Filter = Me.FastColoredTextBox1.Text

            Me.lbl_Status.Text = ("Hits: " & Me.DGV_DataViewer.Rows.Count)

        Catch ex As Exception
            Me.lbl_Status.Text = ex.Message
        End Try

    End Sub

    Private Sub _SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles DGV_DataViewer.SelectionChanged
        If Me.DGV_DataViewer.SelectedRows.Count = 0 Then
            Exit Sub
        End If

        RaiseEvent SelectionChanged()

    End Sub

    Private Sub DGV_DataViewer_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DGV_DataViewer.ColumnHeaderMouseClick
        If e.Button = Windows.Forms.MouseButtons.Right AndAlso STM_Columns IsNot Nothing Then

            STM_Columns.Height = DGV_DataViewer.Height

            STM_Columns.Show(Control.MousePosition.X, Control.MousePosition.Y)
        End If

    End Sub

    Private Sub DGV_DataViewer_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV_DataViewer.CellDoubleClick
        ' Double-clicks on the header row have index -1 and are ignored.
        If e.RowIndex <= -1 Then
            Exit Sub
        End If
        Me.Open_Item(Me.DGV_DataViewer.Rows(e.RowIndex))
    End Sub

    Private Sub Open_Item(ByVal Data As DataGridViewRow)

        ' The runtime type of the hidden object decides which editor form is constructed; other
        ' types do nothing.
        Dim Obj As Object = Data.Cells("Object").Value

        If TypeOf (Obj) Is Monster.MonsterData Then
            Dim Monster As New frm_Monster_New(Obj)

        ElseIf TypeOf (Obj) Is Items.Item Then
            Dim Item As New frm_Item_New(Obj)

        ElseIf TypeOf (Obj) Is Map.MapData Then
            Dim Map As New frm_Map_New(Obj)

        ElseIf TypeOf (Obj) Is NPChar.NPC Then
            Dim NPC As New frm_NPC_New(Obj)

        End If

    End Sub

    ''' <summary>
    ''' Only monster objects are written to a file, under a name chosen in the dialog that defaults
    ''' to Monster.ini.
    ''' </summary>
    Private Sub SaveAs(ByVal Data As DataGridViewRow)

        Dim Obj As Object = Data.Cells("Object").Value


        If TypeOf (Obj) Is Monster.MonsterData Then
            Dim MonsterObj As Monster.MonsterData = Obj
            Using SFD As New SaveFileDialog
                SFD.FileName = "Monster.ini"
                If SFD.ShowDialog() = DialogResult.OK Then
                    Monster.SaveMonsterFile(MonsterObj, False, SFD.FileName)
                End If
            End Using
        ElseIf TypeOf (Obj) Is Items.Item Then

            Exit Sub
        ElseIf TypeOf (Obj) Is Map.MapData Then


        End If

    End Sub

    ''' <summary>
    ''' Set by MouseDownTimer 100 ms after a left press on a selected row; the next cell mouse move
    ''' starts a drag and clears it.
    ''' </summary>
    Dim _MouseDown As Boolean = False

    Private WithEvents MouseDownTimer As New Timer

    Private Sub MouseDownTimerEvent(ByVal sender As Object, ByVal e As EventArgs) Handles MouseDownTimer.Tick
        Me.MouseDownTimer.Stop()
        _MouseDown = True
    End Sub

    ''' <summary>
    ''' Presses on the header row, or when no row is selected, start no drag countdown.
    ''' </summary>
    Private Sub DGV_DataViewer_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DGV_DataViewer.CellMouseDown
        If e.RowIndex = -1 Then
            Exit Sub
        End If

        If Me.DGV_DataViewer.SelectedRows.Count <= 0 Then
            Exit Sub
        End If


        If e.Button = Windows.Forms.MouseButtons.Left Then

            Me.MouseDownTimer.Enabled = True
            Me.MouseDownTimer.Interval = 100
            Me.MouseDownTimer.Start()


        End If

    End Sub

    Private Sub DGV_DataViewer_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DGV_DataViewer.CellMouseMove
        If Me.DGV_DataViewer.SelectedRows.Count > 0 And Me._MouseDown Then

            ' The drag payload is the hidden object of the first selected row, offered for copy or
            ' move.
            Me.DGV_DataViewer.DoDragDrop(Me.DGV_DataViewer.SelectedRows(0).Cells("Object").Value, DragDropEffects.Copy Or DragDropEffects.Move)

        End If

        ' Cleared on every move, so each countdown allows at most one drag.
        Me._MouseDown = False
    End Sub

    ''' <summary>
    ''' Builds a fresh menu for each right-clicked row and attaches it to that row. The row is
    ''' stored in the Tag of the two shared items that Click_ts reads.
    ''' </summary>
    Private Sub Create_CMS_Item(ByVal Data As DataGridViewRow)
        Dim CMS As New ContextMenuStrip


        Data.ContextMenuStrip = CMS

        Me.ts_Open.Tag = Data
        Me.ts_SaveAs.Tag = Data

        ' The shared items are taken out of the previous row's menu first: Mono, unlike Windows,
        ' leaves an item added to a second menu in the first, where closing hides it.
        If ts_Open.Owner IsNot Nothing Then ts_Open.Owner.Items.Clear()
        CMS.Items.Add(ts_Open)
        CMS.Items.Add(ts_SaveAs)

        ' The previous menu no longer holds the shared items, so it can be released.
        If CMS_Last IsNot Nothing Then
            CMS_Last.Dispose()
        End If
        CMS_Last = CMS

        ' Removing before adding keeps exactly one Click subscription per shared item, although
        ' this method runs on every right-click.
        RemoveHandler ts_Open.Click, AddressOf Click_ts
        AddHandler ts_Open.Click, AddressOf Click_ts

        RemoveHandler ts_SaveAs.Click, AddressOf Click_ts
        AddHandler ts_SaveAs.Click, AddressOf Click_ts


        CMS.Show(Control.MousePosition.X, Control.MousePosition.Y)

    End Sub

    Private Sub Click_ts(sender As Object, e As EventArgs)
        ' The sender tells which shared item was clicked, and its Tag supplies the row.
        If Object.Equals(sender, Me.ts_Open) Then
            Me.Open_Item(CType(CType(sender, ToolStripMenuItem).Tag, DataGridViewRow))
        End If

        If Object.Equals(sender, Me.ts_SaveAs) Then
            Me.SaveAs(CType(CType(sender, ToolStripMenuItem).Tag, DataGridViewRow))
        End If

    End Sub

    ''' <summary>
    ''' The menu built for the last right-clicked row, disposed when the next one is built.
    ''' </summary>
    Private CMS_Last As ContextMenuStrip

    Dim ts_Open As New ToolStripMenuItem("Open")
    Dim ts_SaveAs As New ToolStripMenuItem("Save as")

    Private Sub DGV_DataViewer_RowMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DGV_DataViewer.CellMouseUp

        If e.Button = Windows.Forms.MouseButtons.Right Then
            If e.RowIndex < 0 Then Exit Sub

            ' Only the clicked row is selected before the menu opens, so the highlighted row
            ' matches the row stored in the items' Tag. Refresh paints that selection before the
            ' menu appears.
            Me.DGV_DataViewer.ClearSelection()
            Me.DGV_DataViewer.Rows(e.RowIndex).Selected = True
            Me.DGV_DataViewer.Refresh()

            Me.Create_CMS_Item(Me.DGV_DataViewer.Rows(e.RowIndex))      '  Kreiert ContextMenüstrip bei welchem die Objecte im Tag gespeichert sind

        End If

    End Sub

End Class
