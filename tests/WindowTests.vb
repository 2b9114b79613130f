Imports System.Reflection
''' <summary>
''' The start, the search window and the editor windows, driven as a user drives them.
''' </summary>
Public Class WindowTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    Private Shared Function Field(Of T)(Owner As Object, Name As String) As T
        Return CType(Owner.GetType.GetField(Name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Owner), T)
    End Function

    Private Shared Function Right() As MouseEventArgs
        Return New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0)
    End Function

    <Fact>
    Public Sub StartLoadsEveryTableAndLogsWhatDoesNotParse()
        Sample.Load()
        Assert.Equal({"DA101", "OS101", "WA101"}, Variablen.DataTable_Item.Rows.Cast(Of DataRow).Select(Function(Row) CStr(Row("Code"))).OrderBy(Function(Code) Code))
        Assert.Equal(2, Variablen.DataTable_Monster.Rows.Count)
        Assert.Equal("Hopy (hopy)", Variablen.GetMonsterByMonsterName("hopy")._DisplayName)
        Assert.Equal(1, Variablen.DataTable_Map.Rows.Count)
        Assert.Equal(1, Variablen.DataTable_NPC.Rows.Count)
        Assert.Contains("OS101.txt (at Line 4) (at Command Level)", File.ReadAllText(Logfile.Pfad, Text.Encoding.GetEncoding(1252)))
    End Sub

    <Fact>
    Public Sub SearchWindowSwitchesTablesFiltersAndHidesColumns()
        Sample.Load()
        Dim Search As New frm_Listview
        Search.Show()
        Dim Viewer As UC_DataViewer = Search.UC_DataViewer1
        Assert.Equal(2, Viewer.DGV_DataViewer.Rows.Count)
        Assert.True(Viewer.DGV_DataViewer.Columns.Contains("_Exp"))

        Search.cb_Search_Object.SelectedIndex = 1
        Assert.Equal(3, Viewer.DGV_DataViewer.Rows.Count)
        Assert.Equal({"Code", "EnglishName", "Level", "Price", "Weight", "FileName"}, Viewer.DGV_DataViewer.Columns.Cast(Of DataGridViewColumn).Where(Function(Column) Column.Visible).Select(Function(Column) Column.HeaderText).OrderBy(Function(Name) Array.IndexOf(Variablen.Visible_ItemColumns, Name)))
        Viewer.FastColoredTextBox1.Text = "Level > 10"
        Pump(900)
        Assert.Equal("Hits: 1", Viewer.lbl_Status.Text)
        Viewer.FastColoredTextBox1.Text = "Level >"
        Pump(900)
        Assert.DoesNotContain("Hits", Viewer.lbl_Status.Text)
        Viewer.FastColoredTextBox1.Text = ""
        Pump(900)

        Search.cb_Search_Object.SelectedIndex = 3
        Assert.Equal(1, Viewer.DGV_DataViewer.Rows.Count)
        Search.cb_Search_Object.SelectedIndex = 2
        Assert.Equal(1, Viewer.DGV_DataViewer.Rows.Count)
        Search.cb_Search_Object.SelectedIndex = 0

        Raise(Viewer.DGV_DataViewer, "OnColumnHeaderMouseClick", New DataGridViewCellMouseEventArgs(0, -1, 0, 0, Right()))
        Dim Menu As ContextMenuStrip = Field(Of ContextMenuStrip)(Viewer, "_STM_Columns")
        Assert.True(Menu.Visible)
        Raise(Menu, "OnItemClicked", New ToolStripItemClickedEventArgs(Menu.Items.Cast(Of ToolStripItem).First(Function(Item) Item.Text = "Exp")))
        Assert.False(Viewer.DGV_DataViewer.Columns.Contains("_Exp"))
        Raise(Menu, "OnItemClicked", New ToolStripItemClickedEventArgs(Menu.Items.Cast(Of ToolStripItem).First(Function(Item) Item.Text = "Exp")))
        Assert.True(Viewer.DGV_DataViewer.Columns.Contains("_Exp"))
    End Sub

    <Fact>
    Public Sub DoubleClickAndOpenMenuOpenTheRecordsEditor()
        Sample.Load()
        Dim Search As New frm_Listview
        Search.Show()
        Dim Grid As DataGridView = Search.UC_DataViewer1.DGV_DataViewer
        Raise(Grid, "OnCellDoubleClick", New DataGridViewCellEventArgs(0, 1))
        Assert.Equal("Hopy", Windows(Of frm_Monster_New).Single.Text)

        Search.cb_Search_Object.SelectedIndex = 3
        Raise(Grid, "OnCellMouseUp", New DataGridViewCellMouseEventArgs(0, 0, 0, 0, Right()))
        Dim Open As ToolStripMenuItem = Field(Of ToolStripMenuItem)(Search.UC_DataViewer1, "ts_Open")
        Open.PerformClick()
        Assert.Equal("npc01.npc", Windows(Of frm_NPC_New).Single.Text)
    End Sub

    <Fact>
    Public Sub FileTabColoursCommentsAndCommands()
        Dim Host As New Form
        Dim Box As New PriTaTorTextBox With {.T = GetType(Items.iniCodes)}
        Host.Controls.Add(Box)
        Host.Show()
        Box.Text = "//note" & vbLf & Items.iniCodes.Level & "12" & vbLf & "*Unknown 3" & vbLf
        Dim Rich As RichTextBox = Box.TB_Object
        Dim ColourAt = Function(Index As Integer) As Integer
                           Rich.Select(Index, 1)
                           Return Rich.SelectionColor.ToArgb
                       End Function
        Assert.Equal(Color.Green.ToArgb, ColourAt(2))
        Assert.Equal(Color.Blue.ToArgb, ColourAt(8))
        Assert.NotEqual(Color.Blue.ToArgb, ColourAt(Rich.Text.IndexOf("12")))
        Assert.NotEqual(Color.Blue.ToArgb, ColourAt(Rich.Text.IndexOf("Unknown")))
    End Sub

    <Fact>
    Public Sub EncodingMenuShowsTheTextAsKoreanAndBack()
        Dim Box As New PriTaTorTextBox
        Dim Loaded As String = Items.iniCodes.Level & "12"
        Box.Text = Loaded
        Box.ANSIOEMKoreanUnifiedHangulCodeToolStripMenuItem.PerformClick()
        Assert.Equal("*레벨 12", Box.Text)
        Box.ANSILatin1WesternEuropeanWindowsToolStripMenuItem.PerformClick()
        Assert.Equal(Loaded, Box.Text)
    End Sub

    <Fact>
    Public Sub FilterBoxOffersTheWordsItIsGiven()
        Dim Host As New Form
        Dim Viewer As New UC_DataViewer
        Host.Controls.Add(Viewer)
        Host.Show()
        Viewer.IntelliSenceWordAdd(New List(Of String) From {"Level", "Life", "Exp"})
        Viewer.FastColoredTextBox1.Focus()
        Viewer.FastColoredTextBox1.SelectedText = "Le"
        Dim Menu = Field(Of FastColoredTextBoxNS.AutocompleteMenu)(Viewer, "AutoCompleteMenu")
        Assert.Equal({"Level"}, Menu.List.Items.Cast(Of String))
        Assert.True(Menu.List.Visible)
        Menu.Choose()
        Assert.Equal("Level", Viewer.FastColoredTextBox1.Text)
    End Sub


    <Fact>
    Public Sub ItemEditorShowsTheItemAndSavesOnClosing()
        Sample.Load()
        Dim Window As New frm_Item_New(Variablen.GetItemByItemCode("WA101"))
        Dim Editor As ItemContol = Window.ItemContol1
        Assert.Equal("Short Sword", Window.Text)
        Assert.Equal("12", Editor.tb_Item_Level.Text)
        Assert.Equal("NULL", Editor.tb_Item_Health.Text)
        Assert.Equal("Short Sword", Editor.tb_Item_ZhoonName.Text)
        Dim Glow As Color = DirectCast(Editor.pb_GlowColor.Image, Bitmap).GetPixel(1, 1)
        Assert.Equal({200, 200}, {CInt(Glow.A), CInt(Glow.R)})
        Dim Drop As DataGridViewRow = Editor.dgw_DropInformation.Rows(0)
        Assert.Equal("1:6.67", Drop.Cells("Drop_Chance").FormattedValue)
        Assert.Equal("15.000%", Drop.Cells("Drop_Chance_In_Prozent").FormattedValue)
        Assert.Contains("WA101", Editor.ptb_Item_File.Text)

        Editor.tb_Item_Price.Text = "555"
        Editor.tb_Item_Level.Text = "abc"
        Dim Shown As List(Of String) = Answering(DialogResult.Yes, Sub() Window.Close())
        Assert.Equal("Save Item WA101.txt ?", Shown(0))
        Assert.Contains("must be of type number", Shown(1))
        Dim Saved As Items.Item = New Items().Load(Path.Combine(Variablen.PathOfItems, "WA101.txt"))
        Assert.Equal(555, Saved.Price)
        Assert.Equal(12, Saved.Level)
        Assert.Single(Directory.GetFiles(Path.Combine(Variablen.PathOfItems, "PriTaTor_Backup")))
    End Sub

    <Fact>
    Public Sub ItemEditorParsesEditedTextAndTakesADroppedItem()
        Sample.Load()
        Dim Window As New frm_Item_New(Variablen.GetItemByItemCode("WA101"))
        Dim Editor As ItemContol = Window.ItemContol1
        Editor.ptb_Item_File.Text = Editor.ptb_Item_File.Text.Replace(Items.iniCodes.Level & Chr(9) & "12", Items.iniCodes.Level & Chr(9) & "44")
        Editor.TabControl1.SelectedTab = Editor.TP_General
        Editor.TabControl1.SelectedTab = Editor.tb_File
        Assert.Equal("44", Editor.tb_Item_Level.Text)

        Raise(Editor, "OnDragDrop", New DragEventArgs(New DataObject(Variablen.GetItemByItemCode("OS101")), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
        Assert.Equal("OS101", Editor.tb_Item_Code.Text)
        Assert.True(Editor.dgw_Log.Rows.Count > 0)
        Dim Monster As DataGridViewRow = Nothing
        Raise(Editor, "OnDragDrop", New DragEventArgs(New DataObject(Variablen.GetItemByItemCode("DA101")), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
        Raise(Editor.dgw_DropInformation, "OnCellMouseDoubleClick", New DataGridViewCellMouseEventArgs(0, 0, 0, 0, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)))
        Assert.Single(Windows(Of frm_Monster_New))
    End Sub

End Class
