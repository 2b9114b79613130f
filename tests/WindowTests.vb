Imports System.Reflection
''' <summary>
''' The start, the search window and the editor windows, driven as a user drives them.
''' </summary>
Public Class WindowTests
    Implements IDisposable

    ''' <summary>
    ''' Disposes every form still open, so editor windows and menus from one test are not counted by
    ''' Windows(Of T) in the next.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>
    ''' Reads a non-public instance field by name through reflection and casts it to T. A name that
    ''' does not match a field on the owner's own type ends in an exception rather than Nothing.
    ''' </summary>
    Private Shared Function Field(Of T)(Owner As Object, Name As String) As T
        Return CType(Owner.GetType.GetField(Name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Owner), T)
    End Function

    ''' <summary>
    ''' A single right-button click at (0,0), which the header and row menu tests pass as mouse
    ''' arguments.
    ''' </summary>
    Private Shared Function Right() As MouseEventArgs
        Return New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0)
    End Function

    <Fact>
    Public Sub StartLoadsEveryTableAndLogsWhatDoesNotParse()
        Sample.Load()
        ' The codes are sorted before the comparison, so the order of the rows in the item table
        ' does not matter.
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
        ' The search window starts on the monster table, with its two rows and the _Exp column
        ' present.
        Assert.Equal(2, Viewer.DGV_DataViewer.Rows.Count)
        Assert.True(Viewer.DGV_DataViewer.Columns.Contains("_Exp"))

        ' Index 1 switches to the item table. The visible headers are put in the order of
        ' Visible_ItemColumns before comparing, so only their set is checked.
        Search.cb_Search_Object.SelectedIndex = 1
        Assert.Equal(3, Viewer.DGV_DataViewer.Rows.Count)
        Assert.Equal({"Code", "EnglishName", "Level", "Price", "Weight", "FileName"}, Viewer.DGV_DataViewer.Columns.Cast(Of DataGridViewColumn).Where(Function(Column) Column.Visible).Select(Function(Column) Column.HeaderText).OrderBy(Function(Name) Array.IndexOf(Variablen.Visible_ItemColumns, Name)))
        Viewer.FastColoredTextBox1.Text = "Level > 10"
        ' The filter is not applied within the assignment, so Pump lets timers and messages run
        ' for 900 ms before the status is read.
        Pump(900)
        Assert.Equal("Hits: 1", Viewer.lbl_Status.Text)
        ' An incomplete expression leaves no hit count in the status label.
        Viewer.FastColoredTextBox1.Text = "Level >"
        Pump(900)
        Assert.DoesNotContain("Hits", Viewer.lbl_Status.Text)
        ' The filter is emptied so that it does not carry over into the table switches below.
        Viewer.FastColoredTextBox1.Text = ""
        Pump(900)

        ' Indexes 3 and 2 each show one row, matching the single map and the single NPC that the
        ' start loads.
        Search.cb_Search_Object.SelectedIndex = 3
        Assert.Equal(1, Viewer.DGV_DataViewer.Rows.Count)
        Search.cb_Search_Object.SelectedIndex = 2
        Assert.Equal(1, Viewer.DGV_DataViewer.Rows.Count)
        Search.cb_Search_Object.SelectedIndex = 0

        ' A right click on a header (row index -1) opens the column menu, which is held in the
        ' private _STM_Columns field.
        Raise(Viewer.DGV_DataViewer, "OnColumnHeaderMouseClick", New DataGridViewCellMouseEventArgs(0, -1, 0, 0, Right()))
        Dim Menu As ContextMenuStrip = Field(Of ContextMenuStrip)(Viewer, "_STM_Columns")
        Assert.True(Menu.Visible)
        ' Clicking Exp once removes the _Exp column, and clicking it again adds the column back,
        ' so the item toggles.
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
        ' A double-click on row 1 of the monster table opens the monster editor, titled Hopy.
        Raise(Grid, "OnCellDoubleClick", New DataGridViewCellEventArgs(0, 1))
        Assert.Equal("Hopy", Windows(Of frm_Monster_New).Single.Text)

        Search.cb_Search_Object.SelectedIndex = 1
        ' A right mouse-up shows that row's menu. The first menu is closed before another row is
        ' clicked, and Pump gives each menu time to open and close.
        Raise(Grid, "OnCellMouseUp", New DataGridViewCellMouseEventArgs(0, 0, 0, 0, Right()))
        Pump(300)
        Grid.Rows(0).ContextMenuStrip.Close()
        Pump(300)
        Raise(Grid, "OnCellMouseUp", New DataGridViewCellMouseEventArgs(0, 2, 0, 0, Right()))
        Pump(300)
        Dim Menu As ContextMenuStrip = Grid.Rows(2).ContextMenuStrip
        ' On an item row only Open and Save as are visible.
        Assert.Equal({"Open", "Save as"}, Menu.Items.Cast(Of ToolStripItem).Where(Function(Item) Item.Visible).Select(Function(Item) Item.Text))
        Menu.Items(0).PerformClick()
        ' Open titles the editor with the item's ZhoonName.J_Name.
        Assert.Equal(Grid.Rows(2).Cells("Object").Value.ZhoonName.J_Name, Windows(Of frm_Item_New).Single.Text)
    End Sub

    <Fact>
    Public Sub FileTabColoursCommentsAndCommands()
        Dim Host As New Form
        ' T gives the box the item command set against which lines are coloured.
        Dim Box As New PriTaTorTextBox With {.T = GetType(Items.iniCodes)}
        Host.Controls.Add(Box)
        Box.Text = "//note" & vbLf & Items.iniCodes.Level & "12" & vbLf & "*Unknown 3" & vbLf
        Host.Show()
        Dim Rich As RichTextBox = Box.TB_Object
        Dim ColourAt = Function(Index As Integer) As Integer
                           Rich.Select(Index, 1)
                           Return Rich.SelectionColor.ToArgb
                       End Function
        ' "//note" fills indexes 0 to 5 and the line feed sits at 6, so index 2 lies in the
        ' comment and index 8 in the Level command that starts at 7.
        Assert.Equal(Color.Green.ToArgb, ColourAt(2))
        Assert.Equal(Color.Blue.ToArgb, ColourAt(8))
        ' Neither the value 12 nor the unknown command is drawn in blue.
        Assert.NotEqual(Color.Blue.ToArgb, ColourAt(Rich.Text.IndexOf("12")))
        Assert.NotEqual(Color.Blue.ToArgb, ColourAt(Rich.Text.IndexOf("Unknown")))
    End Sub

    <Fact>
    Public Sub EncodingMenuShowsTheTextAsKoreanAndBack()
        ' No host form is needed here, since the menu items are clicked directly.
        Dim Box As New PriTaTorTextBox
        Dim Loaded As String = Items.iniCodes.Level & "12"
        Box.Text = Loaded
        ' The Korean view changes only what TB_Object shows; Box.Text still returns the loaded
        ' text.
        Box.ANSIOEMKoreanUnifiedHangulCodeToolStripMenuItem.PerformClick()
        Assert.Equal("*레벨 12", Box.TB_Object.Text)
        Assert.Equal(Loaded, Box.Text)
        Box.ANSILatin1WesternEuropeanWindowsToolStripMenuItem.PerformClick()
        Assert.Equal(Loaded, Box.Text)
        Box.ANSIOEMKoreanUnifiedHangulCodeToolStripMenuItem.PerformClick()
        ' Text typed in the Korean view is read back through Lines as the Level command with the
        ' new value, and the comment line stays as typed.
        Box.TB_Object.Text = "*레벨 13" & vbLf & "//"
        Assert.Equal({Items.iniCodes.Level & "13", "//"}, Box.Lines)
    End Sub

    <Fact>
    Public Sub ItemEditorViewedInKoreanKeepsTheItemAndAsksNothing()
        Sample.Load()
        Dim File As String = Path.Combine(Variablen.PathOfItems, "WA101.txt")
        ' The file's bytes are taken before the window opens, so the last check proves that
        ' closing wrote nothing.
        Dim Before As Byte() = IO.File.ReadAllBytes(File)
        Dim Window As New frm_Item_New(Variablen.GetItemByItemCode("WA101"))
        Dim Editor As ItemContol = Window.ItemContol1
        Editor.TabControl1.SelectedTab = Editor.tb_File
        ' Viewing the file tab in Korean and returning to General must not count as an edit: the
        ' level still parses as 12, and no question is asked on closing.
        Editor.ptb_Item_File.ANSIOEMKoreanUnifiedHangulCodeToolStripMenuItem.PerformClick()
        Editor.TabControl1.SelectedTab = Editor.TP_General
        Assert.Equal("12", Editor.tb_Item_Level.Text)
        Assert.Empty(Answering(DialogResult.Yes, Sub() Window.Close()))
        Assert.Equal(Before, IO.File.ReadAllBytes(File))
    End Sub

    <Fact>
    Public Sub FilterBoxOffersTheWordsItIsGiven()
        Dim Host As New Form
        Dim Viewer As New UC_DataViewer
        Host.Controls.Add(Viewer)
        Host.Show()
        ' Only the words given here are offered. Typing Le leaves only Level, since Life and Exp
        ' do not start with Le.
        Viewer.IntelliSenceWordAdd(New List(Of String) From {"Level", "Life", "Exp"})
        Viewer.FastColoredTextBox1.Focus()
        Viewer.FastColoredTextBox1.SelectedText = "Le"
        Dim Menu = Field(Of FastColoredTextBoxNS.AutocompleteMenu)(Viewer, "AutoCompleteMenu")
        Assert.Equal({"Level"}, Menu.List.Items.Cast(Of String))
        Assert.True(Menu.List.Visible)
        ' Choose replaces the typed prefix, so the box holds just Level.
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
        ' The swatch pixel at (1,1) is read, and its alpha and red are compared as integers.
        Dim Glow As Color = DirectCast(Editor.pb_GlowColor.Image, Bitmap).GetPixel(1, 1)
        Assert.Equal({200, 200}, {CInt(Glow.A), CInt(Glow.R)})
        Dim Drop As DataGridViewRow = Editor.dgw_DropInformation.Rows(0)
        Assert.Equal("1:6,67", Drop.Cells("Drop_Chance").FormattedValue)
        ' The ratio and the percentage agree: a 15 % chance gives 100 / 15 = 6,666…, shown rounded
        ' as 1:6,67.
        Assert.Equal("15,000%", Drop.Cells("Drop_Chance_In_Prozent").FormattedValue)
        Assert.Contains("WA101", Editor.ptb_Item_File.Text)

        ' The price 555 is valid but the level "abc" is not. Closing asks to save, then reports
        ' the number error, and the file gets the new price while keeping level 12.
        Editor.tb_Item_Price.Text = "555"
        Editor.tb_Item_Level.Text = "abc"
        Dim Shown As List(Of String) = Answering(DialogResult.Yes, Sub() Window.Close())
        Assert.Equal("Save Item WA101.txt ?", Shown(0))
        Assert.Contains("must be of type number", Shown(1))
        Dim Saved As Items.Item = New Items().Load(Path.Combine(Variablen.PathOfItems, "WA101.txt"))
        Assert.Equal(555, Saved.Price)
        Assert.Equal(12, Saved.Level)
        ' Saving leaves exactly one backup file in PriTaTor_Backup.
        Assert.Single(Directory.GetFiles(Path.Combine(Variablen.PathOfItems, "PriTaTor_Backup")))
    End Sub

    <Fact>
    Public Sub ItemEditorShowsAndSavesDecimalsUnderTheProgramsCulture()
        Sample.Load()
        Dim Window As New frm_Item_New(Variablen.GetItemByItemCode("DA101"))
        Dim Editor As ItemContol = Window.ItemContol1
        ' Decimals are shown with a comma under the program's culture. The price edit makes the
        ' close save, and the values come back as 1.5 and 2.5.
        Assert.Equal({"1,500", "2,500"}, {Editor.tb_Item_fAbsorbMin.Text, Editor.tb_Item_fAbsorbMax.Text})
        Editor.tb_Item_Price.Text = "301"
        Answering(DialogResult.Yes, Sub() Window.Close())
        Dim Saved As Items.Item = New Items().Load(Path.Combine(Variablen.PathOfItems, "DA101.txt"))
        Assert.Equal({1.5F, 2.5F}, {Saved.fAbsorbMin, Saved.fAbsorbMax})
    End Sub

    <Fact>
    Public Sub ItemEditorParsesEditedTextAndSavesItOnClosing()
        Sample.Load()
        Dim Window As New frm_Item_New(Variablen.GetItemByItemCode("WA101"))
        Dim Editor As ItemContol = Window.ItemContol1
        Editor.TabControl1.SelectedTab = Editor.tb_File
        ' The Level line is replaced with a tab between command and value, as in the file. Going
        ' back to General re-parses the text into the fields.
        Editor.ptb_Item_File.Text = Editor.ptb_Item_File.Text.Replace(Items.iniCodes.Level & Chr(9) & "12", Items.iniCodes.Level & Chr(9) & "44")
        Editor.TabControl1.SelectedTab = Editor.TP_General
        Assert.Equal("44", Editor.tb_Item_Level.Text)
        Assert.Equal("Short Sword", Editor.tb_Item_ZhoonName.Text)
        Assert.Equal({"Save Item WA101.txt ?"}, Answering(DialogResult.Yes, Sub() Window.Close()))
        Dim Saved As Items.Item = New Items().Load(Path.Combine(Variablen.PathOfItems, "WA101.txt"))
        Assert.Equal(44, Saved.Level)
        Assert.Equal("Short Sword", Saved.ZhoonName.J_Name)
    End Sub

    <Fact>
    Public Sub ItemEditorTakesADroppedItemAndListsEachDroppingMonsterOnce()
        Sample.Load()
        Dim Hopy As Monster.MonsterData = Variablen.GetMonsterByMonsterName("hopy")
        ' Hopy names DA101 twice and bargon once, yet the drop list for DA101 must show each
        ' monster only once: two rows.
        Hopy.dwEvnetItem = "DA101"
        Hopy.FallItems_PlusItem = "DA101"
        Variablen.GetMonsterByMonsterName("bargon").FallItems_PlusItem = "DA101"
        Dim Window As New frm_Item_New(Variablen.GetItemByItemCode("WA101"))
        Dim Editor As ItemContol = Window.ItemContol1
        ' Dropping an item onto the editor switches it to that item. OS101 fails to parse, so the
        ' log grid gets entries.
        Raise(Editor, "OnDragDrop", New DragEventArgs(New DataObject(Variablen.GetItemByItemCode("OS101")), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
        Assert.Equal("OS101", Editor.tb_Item_Code.Text)
        Assert.True(Editor.dgw_Log.Rows.Count > 0)
        Raise(Editor, "OnDragDrop", New DragEventArgs(New DataObject(Variablen.GetItemByItemCode("DA101")), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
        Assert.Equal(2, Editor.dgw_DropInformation.Rows.Count)
        ' A double-click on a drop row opens exactly one monster editor.
        Raise(Editor.dgw_DropInformation, "OnCellMouseDoubleClick", New DataGridViewCellMouseEventArgs(0, 0, 0, 0, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)))
        Assert.Single(Windows(Of frm_Monster_New))
    End Sub


    <Fact>
    Public Sub MonsterEditorShowsTheMonsterAndSavesChangedDrops()
        Sample.Load()
        Dim Window As New frm_Monster_New(Variablen.GetMonsterByMonsterName("hopy"))
        Dim Editor As MonsterControl = Window.MonsterControl1
        Assert.Equal("Hopy", Window.Text)
        Assert.Equal("150", Editor.tb_Monster_Exp.Text)
        Assert.Equal("Hopy", Editor.tb_Monster_ZhoonName.Text)
        Assert.Equal({"Small", "Daemon", "True", "Day"}, {Editor.cb_Monster_SizeLevel.Text, Editor.cb_Monster_Type.Text, Editor.cb_Monster_State.Text, Editor.cb_Monster_ActiveHour.Text})
        ' The first drop's share is shown as a percent with two decimals, and cell 3 holds its
        ' first item code.
        Assert.Equal("30,00%", Editor.dgv_DropList.Rows(0).Cells("Share").FormattedValue)
        Assert.Equal("DA101", Editor.dgv_DropList.Rows(0).Cells(3).Value)
        Assert.Equal({"Actor", "Boss guard"}, Editor.dgv_SpawnInMap.Rows.Cast(Of DataGridViewRow).Select(Function(Row) CStr(Row.Cells("SpawnType").Value)))
        Assert.Contains("hopy", Editor.PriTaTorTextBox1.Text)

        ' The double-click acts on the selected row, so row 0 is selected first. It opens the map
        ' editor for field01.spm.
        Editor.dgv_SpawnInMap.Rows(0).Selected = True
        Raise(Editor.dgv_SpawnInMap, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
        Assert.Equal("field01.spm", Windows(Of frm_Map_New).Single.Text)

        ' Exp 999 is valid, while level x and defence 30,5 are refused. The file keeps level 8 and
        ' defence 30, takes the new exp and rates, and gets one backup.
        Editor.tb_Monster_Exp.Text = "999"
        Editor.tb_Monster_Level.Text = "x"
        Editor.tb_Monster_Defence.Text = "30,5"
        Editor.dgv_DropList.Rows(1).Cells("Rate").Value = 20
        Dim Shown As List(Of String) = Answering(DialogResult.Yes, Sub() Window.Close())
        Assert.Equal("Save Monster hopy.inf ?", Shown(0))
        Assert.Contains("must be of type number", Shown(1))
        Assert.Equal("Defence was not saved because error in handling values!", Shown(2))
        Dim Saved As Monster.MonsterData = Monster.Load(Path.Combine(Variablen.PathOfMonsters, "hopy.inf"))
        Assert.Equal(999, Saved.Exp)
        Assert.Equal(8, Saved.Level)
        Assert.Equal(30, Saved.Defence)
        Assert.Equal({30, 20, 10}, Saved._FallItems.Select(Function(Drop) Drop.Rate))
        Assert.Single(Directory.GetFiles(Path.Combine(Variablen.PathOfMonsters, "PriTaTor_Backup")))
    End Sub

    <Fact>
    Public Sub MonsterEditorTakesADropRateTypedIntoTheGrid()
        Sample.Load()
        Dim Window As New frm_Monster_New(Variablen.GetMonsterByMonsterName("hopy"))
        Dim Grid As DataGridView = Window.MonsterControl1.dgv_DropList
        Window.MonsterControl1.TC_Monster.SelectedTab = Window.MonsterControl1.tp_Items
        ' The drop tab must be shown and the grid focused before the edit starts. Pump lets layout
        ' and focus messages run between these steps.
        Pump(200)
        Grid.Focus()
        Grid.CurrentCell = Grid.Rows(1).Cells("Rate")
        Pump(200)
        Grid.BeginEdit(True)
        Grid.EditingControl.Text = "25"
        ' Enter through ProcessDialogKey commits the typed 25 as a keypress would, and the save
        ' writes 30, 25, 10.
        Raise(Grid, "ProcessDialogKey", Keys.Enter)
        Pump(200)
        Assert.Equal({"Save Monster hopy.inf ?"}, Answering(DialogResult.Yes, Sub() Window.Close()))
        Assert.Equal({30, 25, 10}, Monster.Load(Path.Combine(Variablen.PathOfMonsters, "hopy.inf"))._FallItems.Select(Function(Drop) Drop.Rate))
    End Sub

    <Fact>
    Public Sub MonsterEditorReloadsAndSavesEditedText()
        Sample.Load()
        Dim Window As New frm_Monster_New(Variablen.GetMonsterByMonsterName("bargon"))
        Dim Editor As MonsterControl = Window.MonsterControl1
        Editor.TC_Monster.SelectedTab = Editor.tp_TextFile
        ' Exp edited in the text shows as 401 on General. Reload throws the unsaved edit away and
        ' restores 400.
        Editor.PriTaTorTextBox1.Text = Editor.PriTaTorTextBox1.Text.Replace(Monster.Monster_Commands.Exp & Chr(9) & "400", Monster.Monster_Commands.Exp & Chr(9) & "401")
        Editor.TC_Monster.SelectedTab = Editor.tp_General
        Assert.Equal("401", Editor.tb_Monster_Exp.Text)
        Editor.ReleadToolStripMenuItem.PerformClick()
        Assert.Equal("400", Editor.tb_Monster_Exp.Text)

        Editor.TC_Monster.SelectedTab = Editor.tp_TextFile
        ' After the reload the text holds 400 again, so this replace finds its target and 402 is
        ' saved.
        Editor.PriTaTorTextBox1.Text = Editor.PriTaTorTextBox1.Text.Replace(Monster.Monster_Commands.Exp & Chr(9) & "400", Monster.Monster_Commands.Exp & Chr(9) & "402")
        Editor.TC_Monster.SelectedTab = Editor.tp_General
        Assert.Equal({"Save Monster bargon.inf ?"}, Answering(DialogResult.Yes, Sub() Window.Close()))
        Assert.Equal(402, Monster.Load(Path.Combine(Variablen.PathOfMonsters, "bargon.inf")).Exp)
    End Sub

    <Fact>
    Public Sub MapEditorShowsTheMapAndSavesItsGridsAndSpawnPoints()
        Sample.Load()
        Dim Field As Map.MapData = Variablen.DataTable_Map.Rows(0)("Object")
        ' A second window on the same map gets an edit and is closed with No before the checks, so
        ' its change is never saved.
        Dim Other As New frm_Map_New(Field)
        Other.MapControl1.tb_Map_OpenLimit.Text = "8"
        Dim Window As New frm_Map_New(Field)
        Dim Editor As MapControl = Window.MapControl1
        Assert.Equal({"Save Map field01.spm ?"}, Answering(DialogResult.No, Sub() Other.Close()))
        Assert.Equal("field01.spm", Window.Text)
        Assert.Equal("40", Editor.tb_Map_LimitMax.Text)
        Assert.Equal("hopy", Editor.dgv_MapMonster.Rows(0).Cells(0).Value)
        Assert.Equal("10 14", Editor.dgv_MapBoss.Rows(0).Cells(3).Value)
        Assert.Equal(512, Editor.Map_Image.Width)
        ' The sample map lists 200 spawn point entries and 100 NPC entries, with Merchant first.
        Assert.Equal(200, Editor.lb_SpawnPoints.Items.Count)
        Assert.IsType(Of MapControl.SpawnPoint)(Editor.lb_SpawnPoints.Items(0))
        Assert.Equal("Merchant", DirectCast(Editor.lb_Map_NPC.Items(0), NPChar.NPC).szName)
        Assert.Equal(100, Editor.lb_Map_NPC.Items.Count)

        Editor.lb_SpawnPoints.SelectedIndex = 0
        ' A left click at (10,10) on the spawn picture with point 0 selected, then bargon dropped
        ' into the monster grid as a MonsterData.
        Raise(Editor.pb_SpawnPoints, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0))
        Raise(Editor.dgv_MapMonster, "OnDragDrop", New DragEventArgs(New DataObject(Variablen.GetMonsterByMonsterName("bargon")), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
        Editor.tb_Map_OpenLimit.Text = "7"
        ' Point 0 is replaced directly in the list, and the save must write its X of 1234.
        Editor.lb_SpawnPoints.Items(0) = New MapControl.SpawnPoint With {.Status = 1, .X = 1234, .Z = -55, .Index = 1}
        Dim Shown As List(Of String) = Answering(DialogResult.Yes, Sub() Window.Close())
        Assert.Equal("Save Map field01.spm ?", Shown(0))
        Dim Saved As Map.MapData = Map.Parse(Path.Combine(Variablen.PathOfMaps, "field01.spm"))
        Assert.Equal(7, Saved.OpenLimit)
        Assert.Equal({"hopy", "bargon", "bargon"}, Saved._rsMonster.Select(Function(Actor) Actor.Monster))
        Assert.Equal({10, 14}, Saved._AppearingBoss(0).BossAppearingHours.Select(Function(Hour) Hour.Value))
        ' The saved X comes back from bytes 4 to 7 of the spawn point data through
        ' Convert24BitTo32Bit.
        Assert.Equal(1234, Variablen.Convert24BitTo32Bit(Saved._SpawnPoints.Skip(4).Take(4).ToArray))
    End Sub

    <Fact>
    Public Sub MapReferenceTabStoresTheReferenceAndDrawsThePoints()
        Sample.Load()
        ' The settings file sits beside the program, outside the copied server, so its bytes are
        ' restored in Finally.
        Dim Settings As String = Path.Combine(Application.StartupPath, "PriTaTor_Settings.ini")
        Dim Before As Byte() = File.ReadAllBytes(Settings)
        Try
            Dim Editor As MapControl = New frm_Map_New(Variablen.DataTable_Map.Rows(0)("Object")).MapControl1
            ' The image runs from 0 to 512 and the world from -5120 to 5120, so pixel 256 maps to
            ' -5120 + 256 / 512 × 10240 = 0.
            Editor.tb_Image_ReferenceP1X.Text = "0" : Editor.tb_Image_ReferenceP1Y.Text = "0"
            Editor.tb_Image_ReferenceP2X.Text = "512" : Editor.tb_Image_ReferenceP2Y.Text = "512"
            Editor.tb_Map_ReferenceP1X.Text = "-5120" : Editor.tb_Map_ReferenceP1Z.Text = "-5120"
            Editor.tb_Map_ReferenceP2X.Text = "5120" : Editor.tb_Map_ReferenceP2Z.Text = "5120"
            Raise(Editor.btn_SaveReference, "OnClick", EventArgs.Empty)
            ' A new window reads the stored reference back, proving it was saved.
            Dim Again As MapControl = New frm_Map_New(Variablen.DataTable_Map.Rows(0)("Object")).MapControl1
            Assert.Equal("5120", Again.tb_Map_ReferenceP2X.Text)
            Raise(Again.pb_SpawnPoints, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 256, 256, 0))
            Assert.StartsWith("Corrdinates: x:0 z:0", Again.lbl_SpawnCoordinaten.Text)
        Finally
            File.WriteAllBytes(Settings, Before)
        End Try
    End Sub

    <Fact>
    Public Sub NPCEditorSavesAnEditOnYesOnlyAndKeepsItsNameFile()
        Sample.Load()
        Dim File As String = Path.Combine(Variablen.PathOfNPC, "npc01.npc")
        ' Open builds a new window on the first NPC row at each call.
        Dim Open = Function() New frm_NPC_New(Variablen.DataTable_NPC.Rows(0)("Object"))
        Dim Edit = Sub(Window As frm_NPC_New, Level As String)
                       ' Edit changes the Level line in the file text and then leaves the file tab
                       ' for Log.
                       Window.NpcControl1.ptb_NPC_File.Text = Window.NpcControl1.ptb_NPC_File.Text.Replace(NPChar.NPC_Commands.Level & Chr(9) & "20", NPChar.NPC_Commands.Level & Chr(9) & Level)
                       Window.NpcControl1.TC_NPC.SelectedTab = Window.NpcControl1.tp_Log
                   End Sub
        Dim First As frm_NPC_New = Open()
        Assert.Equal("npc01.npc", First.Text)
        Assert.Contains("Merchant", First.NpcControl1.ptb_NPC_File.Text)
        Edit(First, "31")
        ' No shows one question and leaves level 20 in the file.
        Assert.Single(Answering(DialogResult.No, Sub() First.Close()))
        Assert.Equal(20, NPChar.Load(File).Level)

        Dim Second As frm_NPC_New = Open()
        Edit(Second, "30")
        Assert.Equal({"Save NPC npc01.npc ?"}, Answering(DialogResult.Yes, Sub() Second.Close()))
        Assert.Equal(30, NPChar.Load(File).Level)
        ' The name file keeps its two lines unchanged after the NPC is saved.
        Assert.Equal({"*J_NAME ""Merchant""", "*J_CHAT ""Welcome!"""}, Lines(Path.Combine(Variablen.PathOfNPC, "Name", "npc01.txt")))
        Assert.Single(Directory.GetFiles(Path.Combine(Variablen.PathOfNPC, "PriTaTor_Backup")))
        ' A newly opened window shows level 30, so the table row's object carries the saved value.
        Assert.Equal(30, Open().NpcControl1.CurrentNPC.Level)
    End Sub

    <Fact>
    Public Sub NPCDialogLinesAreReadAndSavedBack()
        Sample.Load()
        Dim File As String = Path.Combine(Variablen.PathOfNPC, "npc01.npc")
        ' The dialog command is built from raw characters and appended in code page 1252, the page
        ' that Lines reads game files in.
        Dim Dialog As String = "*" & Chr(&HB4) & Chr(&HEB) & Chr(&HC8) & ChrW(&HAD) & Chr(9)
        IO.File.AppendAllText(File, Dialog & """Hello traveller""" & vbCrLf & Dialog & """Safe roads""" & vbCrLf, Text.Encoding.GetEncoding(1252))
        Dim Window As New frm_NPC_New(NPChar.Load(File))
        Assert.Equal({"Hello traveller", "Safe roads"}, Window.NpcControl1.CurrentNPC._lpDialogMessage)
        ' The level edit makes the close save, so the dialog lines go through a write and a
        ' reload.
        Window.NpcControl1.ptb_NPC_File.Text = Window.NpcControl1.ptb_NPC_File.Text.Replace(NPChar.NPC_Commands.Level & Chr(9) & "20", NPChar.NPC_Commands.Level & Chr(9) & "21")
        Answering(DialogResult.Yes, Sub() Window.Close())
        Assert.Equal({"Hello traveller", "Safe roads"}, NPChar.Load(File)._lpDialogMessage)
    End Sub


    <Fact>
    Public Sub MapEditorMonsterCellsKeepOrTakeTheMonstersName()
        Sample.Load()
        Dim Window As New frm_Map_New(Variablen.DataTable_Map.Rows(0)("Object"))
        Dim Grid As DataGridView = Window.MapControl1.dgv_MapMonster
        ' Choose opens an edit on a monster cell. Nothing ends the edit without picking, while a
        ' name is picked through SelectedValue.
        Dim Choose = Sub(Row As Integer, Name As String)
                         Grid.CurrentCell = Grid.Rows(Row).Cells(0)
                         Grid.BeginEdit(True)
                         If Name IsNot Nothing Then CType(Grid.EditingControl, ComboBox).SelectedValue = Name
                         Grid.EndEdit()
                     End Sub
        Choose(0, Nothing)
        Choose(1, "hopy")
        Assert.Equal({"Save Map field01.spm ?"}, Answering(DialogResult.Yes, Sub() Window.Close()))
        ' Row 0 keeps hopy through an edit with no pick, and row 1 changes from bargon to hopy.
        Assert.Equal({"hopy", "hopy"}, Map.Parse(Path.Combine(Variablen.PathOfMaps, "field01.spm"))._rsMonster.Select(Function(Actor) Actor.Monster))
    End Sub

    <Fact>
    Public Sub SpawnPointMenuClearsAndAddsPointsThatTheSaveKeeps()
        Sample.Load()
        Dim Field As Map.MapData = Variablen.DataTable_Map.Rows(0)("Object")
        Dim Window As New frm_Map_New(Field)
        Dim Editor As MapControl = Window.MapControl1
        ' The first menu item reads Clear Point on a filled point and New Point on an empty one.
        Dim Menu As ContextMenu = Editor.lb_SpawnPoints.ContextMenu
        Editor.lb_SpawnPoints.SelectedIndex = 0
        Assert.Equal("Clear Point", Menu.MenuItems(0).Text)
        Menu.MenuItems(0).PerformClick()
        ' A cleared point shows its number as index + 1 in three digits: index 0 gives 001.
        Assert.Equal("001 <empty>", Editor.lb_SpawnPoints.Items(0))
        Editor.lb_SpawnPoints.SelectedIndex = 5
        Assert.Equal("New Point", Menu.MenuItems(0).Text)
        Editor.tb_SpawnPointX.Text = "ten"
        ' A non-numeric X is refused with a message box, which is answered OK.
        Assert.Equal({"SpawnPoint X or SpawnPoint Z is not numeric!"}, Answering(DialogResult.OK, Sub() Menu.MenuItems(0).PerformClick()))
        Editor.tb_SpawnPointX.Text = "10"
        Editor.tb_SpawnPointZ.Text = "20"
        Menu.MenuItems(0).PerformClick()
        ' The new point at index 5 is numbered 006, following the same index + 1 rule.
        Assert.StartsWith("006 1 000010", Editor.lb_SpawnPoints.GetItemText(Editor.lb_SpawnPoints.Items(5)))
        Assert.Equal({"Save Map field01.spm ?"}, Answering(DialogResult.Yes, Sub() Window.Close()))

        Dim Again As MapControl = New frm_Map_New(Field).MapControl1
        ' After the save and a reopen, point 0 is still a plain string entry and point 5 is a
        ' SpawnPoint with X 10.
        Assert.IsType(Of String)(Again.lb_SpawnPoints.Items(0))
        Assert.Equal(10, DirectCast(Again.lb_SpawnPoints.Items(5), MapControl.SpawnPoint).X)
    End Sub

End Class
