Imports System.Reflection
''' <summary>
''' The older windows frm_Item, frm_Monster and frm_Map, constructed as their callers do.
''' </summary>
Public Class OlderWindowTests
    Implements IDisposable

    ''' <summary>
    ''' Disposes every form still open after a test, so a window left open by one test is gone from
    ''' Application.OpenForms before the next test runs Windows(Of T).Single.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    <Fact>
    Public Sub OlderItemWindowShowsTheItemOpensItsDroppersAndWritesBackOnClosing()
        ' Each test loads its own copy of the sample server, so saving from a window changes only
        ' that copy.
        Sample.Load()
        Dim Sword As Items.Item = Variablen.GetItemByItemCode("WA101")
        ' The window gets the Items.Item object itself, and the writes asserted at the end land on
        ' this same Sword object.
        Dim Window As New frm_Item(Sword)
        Assert.Equal("WA101", Window.tb_Item_Code.Text)
        Assert.Equal("Short Sword", Window.tb_Item_EnglishName.Text)
        Assert.Equal({"200", "55"}, {Window.tb_Item_EffectColorRed.Text, Window.tb_Item_EffectColorAlpha.Text})
        ' The typed alpha of 0 does not reach the swatch: after the redraw its pixel has alpha
        ' 255, red takes the typed 255, and green and blue read 60 and 30.
        Window.tb_Item_EffectColorAlpha.Text = "0"
        Window.tb_Item_EffectColorRed.Text = "255"
        Assert.Equal(Color.FromArgb(255, 255, 60, 30), DirectCast(Window.pb_GlowColor.Image, Bitmap).GetPixel(1, 1))
        ' The drop chance shows as a ratio with a comma as decimal separator, one in 6,67.
        Assert.Equal("1:6,67", Window.dgw_DropInformation.Rows(0).Cells("Drop_Chance").FormattedValue)
        ' A left double-click on the first drop row opens a frm_Monster for the dropping monster,
        ' and Single fails if more than one opened. Level 8 matches hopy, as the next test shows.
        Raise(Window.dgw_DropInformation, "OnCellMouseDoubleClick", New DataGridViewCellMouseEventArgs(0, 0, 0, 0, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)))
        Assert.Equal("8", Windows(Of frm_Monster).Single.tb_Monster_Level.Text)

        Window.tb_Item_EnglishName.Text = "Old Sword"
        ' The price text 1,5 is refused on closing. The save goes on for the other fields, and the
        ' price keeps its old value of 400.
        Window.tb_Item_Price.Text = "1,5"
        ' Yes answers both the save question and the error box that follows, and Answering returns
        ' their texts in the order they were shown.
        Assert.Equal({"Save Item WA101.txt ?", "Price was not saved because error in handling values!"}, Answering(DialogResult.Yes, Sub() Window.Close()))
        Assert.Equal("Old Sword", Sword.EnglishName)
        Assert.Equal(400, Sword.Price)
        Assert.Equal(255, Sword.EffectColorRed)
    End Sub

    ''' <summary>
    ''' The monster window is checked against hopy, the same sample monster the item window opened.
    ''' </summary>
    <Fact>
    Public Sub OlderMonsterWindowShowsTheMonsterItsTextAndLogAndAsksOnClosing()
        Sample.Load()
        Dim Hopy As Monster.MonsterData = Variablen.GetMonsterByMonsterName("hopy")
        Dim Window As New frm_Monster(Hopy)
        Assert.Equal("8", Window.tb_Monster_Level.Text)
        Assert.Equal("Hopy", Window.tb_Monster_ZhoonName.Text)
        Assert.Equal({"hopy", "150", "Small"}, {Window.tb_Monster_szName.Text, Window.tb_Monster_Exp.Text, Window.tb_Monster_SizeLevel.Text})
        Assert.Contains("Small", Window.tb_Monster_SizeLevel.Items.Cast(Of Object).Select(Function(Item) Window.tb_Monster_SizeLevel.GetItemText(Item)))
        Assert.Contains("Daemon", Window.tb_Monster_Type.Items.Cast(Of Object).Select(Function(Item) Window.tb_Monster_Type.GetItemText(Item)))
        ' The grid's empty new row is left out of the count, so only the three drops are counted.
        Assert.Equal(3, Window.dgv_DropList.Rows.Cast(Of DataGridViewRow).Count(Function(Row) Not Row.IsNewRow))
        Assert.Equal(0, Window.dgw_Log.Rows.Count)

        ' A click with the caret at the start reports X:1 Y:1. With the caret at the end, Y equals
        ' the number of lines in the text.
        Window.tb_MonsterFile.Select(0, 0)
        Raise(Window.tb_MonsterFile, "OnClick", EventArgs.Empty)
        Assert.Equal("X:1 Y:1 Command: no Command", Window.lbl_Status.Text)
        Window.tb_MonsterFile.Select(Window.tb_MonsterFile.TextLength, 0)
        Raise(Window.tb_MonsterFile, "OnClick", EventArgs.Empty)
        Assert.Equal("X:1 Y:" & Window.tb_MonsterFile.Lines.Length & " Command: no Command", Window.lbl_Status.Text)

        ' The Korean view shows the Level command in Hangul. Switching back to Latin-1 shows the
        ' command text from Monster_Commands again.
        Window.ANSIOEMKoreanUnifiedHangulCodeToolStripMenuItem.PerformClick()
        Assert.Contains("*레벨", Window.tb_MonsterFile.Text)
        Window.ANSILatin1WesternEuropeanWindowsToolStripMenuItem.PerformClick()
        Assert.Contains(Monster.Monster_Commands.Level, Window.tb_MonsterFile.Text)

        ' Only the second drop's rate changes, so after Yes the rates read 30, 20, 10 in
        ' Hopy._FallItems.
        Window.dgv_DropList.Rows(1).Cells("Rate").Value = 20
        Assert.Equal({"Save Monster hopy.inf ?"}, Answering(DialogResult.Yes, Sub() Window.Close()))
        Assert.Equal({30, 20, 10}, Hopy._FallItems.Select(Function(Drop) Drop.Rate))

        ' With Type cleared the window must still open. The chosen Mutant type, the dropped item
        ' and the typed level are all written back on Yes.
        Hopy.Type = Nothing
        Dim Again As New frm_Monster(Hopy)
        Again.tb_Monster_Type.SelectedItem = Monster.Monster_Type.Mutant
        ' The DataObject carries the Items.Item object itself, and the drop adds it as the last
        ' drop group, holding only OS101.
        Raise(Again.dgv_DropList, "OnDragDrop", New DragEventArgs(New DataObject(Variablen.GetItemByItemCode("OS101")), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
        Again.tb_Monster_Level.Text = "9"
        Assert.Equal({"Save Monster hopy.inf ?"}, Answering(DialogResult.Yes, Sub() Again.Close()))
        Assert.Equal(9, Hopy.Level)
        Assert.Equal({"OS101"}, Hopy._FallItems.Last.Items)
        Assert.Equal(Monster.Monster_Type.Mutant, Hopy.Type)
    End Sub

    <Fact>
    Public Sub OlderMapWindowListsSortsAndTakesMonstersAndAsksOnClosing()
        Sample.Load()
        ' The Object column of the first map row holds the Map.MapData that the window edits.
        Dim Window As New frm_Map(Variablen.DataTable_Map.Rows(0)("Object"))
        Assert.Equal("40", Window.tb_Map_LimitMax.Text)
        ' The monster cell is formatted as the display name followed by the level.
        Assert.Equal("Hopy(Level: 8)", Window.dgv_MapMonster.Rows(0).Cells(0).FormattedValue)
        Assert.Equal("10 14", Window.dgv_MapBoss.Rows(0).Cells(3).Value)
        Dim Names = Function() Window.lv_Map_Monster.Items.Cast(Of ListViewItem).Select(Function(Item) Item.Text).ToList
        Assert.Equal({"Hopy", "Bargon"}, Names())
        ' A click on column 1 re-sorts the list so that Bargon comes before Hopy.
        Raise(Window.lv_Map_Monster, "OnColumnClick", New ColumnClickEventArgs(1))
        Assert.Equal({"Bargon", "Hopy"}, Names())

        Dim Rows As Integer = Window.dgv_MapMonster.Rows.Count
        ' The drag data is keyed by ListViewItem's full type name. The drop point lies far outside
        ' the grid, yet one row is still added.
        Raise(Window.dgv_MapMonster, "OnDragDrop", New DragEventArgs(New DataObject(GetType(ListViewItem).FullName, Window.lv_Map_Monster.Items(0)), 0, -1000, -1000, DragDropEffects.Move, DragDropEffects.Move))
        Assert.Equal(Rows + 1, Window.dgv_MapMonster.Rows.Count)
        ' Answering No still shows exactly one question, and the added row does not reach the map
        ' data.
        Assert.Single(Answering(DialogResult.No, Sub() Window.Close()))

        Dim Field As Map.MapData = Variablen.DataTable_Map.Rows(0)("Object")
        Dim Again As New frm_Map(Field)
        Again.tb_Map_LimitMax.Text = "41"
        ' A fresh window lists Hopy then Bargon again, so Items(1) is Bargon. This time the drop
        ' and the limit of 41 are saved with Yes.
        Raise(Again.dgv_MapMonster, "OnDragDrop", New DragEventArgs(New DataObject(GetType(ListViewItem).FullName, Again.lv_Map_Monster.Items(1)), 0, -1000, -1000, DragDropEffects.Move, DragDropEffects.Move))
        Assert.Single(Answering(DialogResult.Yes, Sub() Again.Close()))
        Assert.Equal(41, Field.LimitMax)
        ' Only one extra bargon appears: the first window's drop was discarded by its No.
        Assert.Equal({"hopy", "bargon", "bargon"}, Field._rsMonster.Select(Function(Actor) Actor.Monster))
    End Sub

End Class
