''' <summary>
''' Sorts the items of a ListView by the text of one column: as numbers where both are numbers,
''' else as text.
''' </summary>
Public Class ListViewComparer
    Implements IComparer

    Private ReadOnly Column As Integer
    Private ReadOnly Order As SortOrder

    Public Sub New(ByVal Column As Integer, ByVal Order As SortOrder)
        Me.Column = Column
        Me.Order = Order
    End Sub

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Dim TextX As String = DirectCast(x, ListViewItem).SubItems(Column).Text
        Dim TextY As String = DirectCast(y, ListViewItem).SubItems(Column).Text
        Dim Result As Integer = If(IsNumeric(TextX) And IsNumeric(TextY), CDbl(TextX).CompareTo(CDbl(TextY)), String.Compare(TextX, TextY))
        Return If(Order = SortOrder.Descending, -Result, Result)
    End Function
End Class
