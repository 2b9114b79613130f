Imports System.Reflection
''' <summary>
''' Helpers that the editor windows share.
''' </summary>
Public Module Functions

    ''' <summary>
    ''' Adds every TextBox, ComboBox and CheckBox below Parent, at any depth, to List. Other
    ''' controls are only searched through.
    ''' </summary>
    Public Sub DoToAllControls(ByVal Parent As Control, ByVal List As List(Of Control))
        For Each Child As Control In Parent.Controls
            If TypeOf Child Is TextBox Or TypeOf Child Is ComboBox Or TypeOf Child Is CheckBox Then List.Add(Child)
            DoToAllControls(Child, List)
        Next
    End Sub

    ''' <summary>
    ''' Shows a list item by the name of the constant of Values (Monster_SizeLevel, Monster_Type)
    ''' that holds it. If no field value matches, e.Value is left as it was.
    ''' </summary>
    Public Sub ShowValueName(ByVal Values As Type, ByVal e As ListControlConvertEventArgs)
        For Each Field As System.Reflection.FieldInfo In Values.GetFields()
            If e.ListItem.ToString = Field.GetValue(Values) Then e.Value = Field.Name
        Next
    End Sub

    ''' <summary>
    ''' Builds one column per public field of the error structure (ItemError, MonsterError,
    ''' MapError, NPCError) and one row per entry of ErrorMessage. Every field must be a list at
    ''' least as long as ErrorMessage. Row values are added in field order, so they line up with the
    ''' columns only while each field is one of the three list types below.
    ''' </summary>
    Public Sub WriteErrorLogToTable(ByVal dgw_Log As DataGridView, ByVal mobject As Object)
        ' Clearing first keeps repeated calls from stacking columns.
        dgw_Log.Columns.Clear()
        dgw_Log.Rows.Clear()
        Dim CCLM As Object = mobject
        Dim CCL_FieldInfos() As FieldInfo = mobject.GetType.GetFields

        For i As Integer = 0 To CCL_FieldInfos.Length - 1
            Dim CCL_FieldInfo As FieldInfo = CCL_FieldInfos(i)
            Dim Col As New DataGridViewTextBoxColumn
            Col.Name = "Col_" & CCL_FieldInfo.Name
            Col.HeaderText = CCL_FieldInfo.Name
            ' Assumes each field is a generic list. The column takes the list's element type.
            Col.ValueType = CCL_FieldInfo.FieldType.GetGenericArguments(0)
            dgw_Log.Columns.Add(Col)
        Next

        For i As Integer = 0 To CCLM.ErrorMessage.Count - 1
            Dim RowValue As New List(Of Object)
            For Each CCL_FieldInfo As FieldInfo In CCL_FieldInfos
                If TypeOf CCL_FieldInfo.GetValue(CCLM) Is List(Of Integer) Then
                    Dim L As List(Of Integer) = DirectCast(CCL_FieldInfo.GetValue(CCLM), List(Of Integer))

                    RowValue.Add(Integer.Parse(L(i)))
                End If
                If TypeOf CCL_FieldInfo.GetValue(CCLM) Is List(Of String) Then
                    Dim L As List(Of String) = DirectCast(CCL_FieldInfo.GetValue(CCLM), List(Of String))

                    RowValue.Add(L(i))
                End If
                If TypeOf CCL_FieldInfo.GetValue(CCLM) Is List(Of Logfile.ErrorType) Then
                    Dim L As List(Of Logfile.ErrorType) = DirectCast(CCL_FieldInfo.GetValue(CCLM), List(Of Logfile.ErrorType))

                    RowValue.Add(L(i))
                End If
            Next
            dgw_Log.Rows.Add(RowValue.ToArray)
        Next
    End Sub

    ''' <summary>
    ''' Lists the drops of a monster: each drop's rate, its share of all rates and its item codes,
    ''' one column each. With ShowImages an item that has an _Image shows it instead of its code.
    ''' Returns the sum of all rates.
    ''' </summary>
    Public Function FillDropList(ByVal Grid As DataGridView, ByVal Drops As List(Of Monster.DropItems), ByVal ShowImages As Boolean) As Double
        ' Columns are sized once they are all there: Mono's grid fails sizing a column that the
        ' new-row line has no cell for yet.
        Dim SizeMode As DataGridViewAutoSizeColumnsMode = Grid.AutoSizeColumnsMode
        Grid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        Grid.Rows.Clear()
        Grid.Columns.Clear()
        Dim GesamtDropRate As Double = Drops.Sum(Function(Drop) Drop.Rate)
        Dim Share As New DataGridViewTextBoxColumn With {.Name = "Share", .HeaderText = "Share", .ReadOnly = True}
        Share.DefaultCellStyle.Format = "0.00%"
        Grid.Columns.Add("Rate", "Rate")
        Grid.Columns.Add(Share)
        For Index As Integer = 1 To If(Drops.Count = 0, 0, Drops.Max(Function(Drop) Drop.Items.Count))
            Grid.Columns.Add("Item" & Index, "Item " & Index)
        Next
        For Each Drop As Monster.DropItems In Drops
            Dim Cells As New List(Of Object) From {Drop.Rate, If(GesamtDropRate = 0, 0, Drop.Rate / GesamtDropRate)}
            Cells.AddRange(Drop.Items)
            Dim Row As Integer = Grid.Rows.Add(Cells.ToArray)
            For Index As Integer = 0 To Drop.Items.Count - 1
                Dim Item As Items.Item = If(ShowImages, Variablen.GetItemByItemCode(Drop.Items(Index)), Nothing)
                If Item IsNot Nothing AndAlso Item._Image IsNot Nothing Then
                    Grid(Index + 2, Row) = New DataGridViewImageCell With {.Value = Item._Image, .Tag = Drop.Items(Index)}
                    Grid.Rows(Row).Height = Math.Max(Grid.Rows(Row).Height, Item._Image.Height)
                End If
            Next
        Next
        Grid.AutoSizeColumnsMode = SizeMode
        Return GesamtDropRate
    End Function

    ''' <summary>
    ''' Reads the drops back from a grid that FillDropList filled; rows without a rate are left out.
    ''' </summary>
    Public Function ReadDropList(ByVal Grid As DataGridView) As List(Of Monster.DropItems)
        ReadDropList = New List(Of Monster.DropItems)
        For Each Row As DataGridViewRow In Grid.Rows
            If Row.IsNewRow OrElse Not IsNumeric(Row.Cells("Rate").Value) Then Continue For
            Dim Drop As New Monster.DropItems With {.Rate = CInt(Row.Cells("Rate").Value), .Items = New List(Of String)}
            For Index As Integer = 2 To Row.Cells.Count - 1
                Dim Code As Object = If(TypeOf Row.Cells(Index) Is DataGridViewImageCell, Row.Cells(Index).Tag, Row.Cells(Index).Value)
                If Not String.IsNullOrWhiteSpace(CStr(Code)) Then Drop.Items.Add(CStr(Code).Trim.ToUpper)
            Next
            ReadDropList.Add(Drop)
        Next
    End Function

End Module
