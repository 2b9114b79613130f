''' <summary>
''' Lets the user pick one of four record kinds and shows that kind's shared table in the embedded
''' data viewer. Each selection swaps the table, its visible columns and the filter words, then sets
''' the grid to read-only full-row selection.
''' </summary>
Public Class frm_Listview
    ''' <summary>
    ''' Pairs a field name with its type; the format handler at the end shows only the name when
    ''' such a value is a list item.
    ''' </summary>
    Public Structure SearchFieldInfo
        Public Name As String
        Public Type As Type

        Public Sub New(ByVal ObjName As String, ByVal Objtype As Type)
            Name = ObjName
            Type = Objtype
        End Sub
    End Structure
    Public Enum Types
        Numeric
        Text
        [Bool]
    End Enum

    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
    End Sub

    Public Sub MakeList()

    End Sub

    Private Sub frm_Searcher_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Fill_Search()
    End Sub

    Public Sub Fill_Search()
        cb_Search_Object.Items.Clear()
        cb_Search_Object.Items.Add("Mosnter")
        cb_Search_Object.Items.Add("Item")
        cb_Search_Object.Items.Add("Map")
        cb_Search_Object.Items.Add("NPC")

        ' Clear leaves the index at -1, so setting 0 counts as a change, raises the selection
        ' event and shows the first kind's table on load.
        cb_Search_Object.SelectedIndex = 0
    End Sub

    Private Sub cb_Search_Object_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_Search_Object.SelectedIndexChanged
        Dim cb As ComboBox = CType(sender, ComboBox)

        ' If no case matches, t stays a plain Object, which has no public fields, so the filter
        ' word list ends up empty.
        Dim t As Object = New Object()

        Select Case cb.SelectedIndex
            Case 0
                t = New Monster.MonsterData()
                UC_DataViewer1.Data = Variablen.DataTable_Monster
                UC_DataViewer1.Visiblecolumns = Variablen.Visible_MonsterColumns
            Case 1
                t = New Items.Item()
                UC_DataViewer1.Data = Variablen.DataTable_Item
                UC_DataViewer1.Visiblecolumns = Variablen.Visible_ItemColumns
            Case 2
                t = New Map.MapData()
                UC_DataViewer1.Data = Variablen.DataTable_Map
                ' Map and NPC records show only their file name column; monster and item column
                ' lists come from shared settings.
                UC_DataViewer1.Visiblecolumns = New String() {"FileName"}
            Case 3
                t = New NPChar.NPC()
                UC_DataViewer1.Data = Variablen.DataTable_NPC
                UC_DataViewer1.Visiblecolumns = New String() {"FileName"}
        End Select

        ' The filter box offers the field names of the chosen type.
        UC_DataViewer1.IntelliSenceWordAdd(t.GetType.GetFields.Select(Function(Field) Field.Name).ToList)

        UC_DataViewer1.DGV_DataViewer.ReadOnly = True
        UC_DataViewer1.DGV_DataViewer.SelectionMode = DataGridViewSelectionMode.FullRowSelect
    End Sub

    Private Sub btn_Search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub lv_ListOfObjects_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub

    Private Sub cob_Variable_Format(ByVal sender As Object, ByVal e As System.Windows.Forms.ListControlConvertEventArgs)
        If TypeOf e.ListItem Is SearchFieldInfo Then
            Dim S As SearchFieldInfo = CType(e.ListItem, SearchFieldInfo)
            e.Value = S.Name
        End If
    End Sub
End Class
