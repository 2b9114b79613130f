''' <summary>
''' Extends strings to convert text to a nullable value, returning Nothing when the text is null or
''' empty.
''' </summary>
Public Module CompilerExtension

    <System.Runtime.CompilerServices.Extension()>
    Public Function GetValueOrNull(Of T As Structure)(ByVal valueAsString As String) As T?
        If String.IsNullOrEmpty(valueAsString) Then Return Nothing

        Return DirectCast(Convert.ChangeType(valueAsString, GetType(T)), T)
    End Function

End Module
