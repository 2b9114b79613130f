''' <summary>
''' Turns text into the bytes of a code page and back, for the text editor's encoding menu.
''' </summary>
Public Class StringOperations

    Public Shared Function TextStringToByteArray(ByVal Text As String, ByVal CodePage As Integer) As Byte()
        Return System.Text.Encoding.GetEncoding(CodePage).GetBytes(Text)
    End Function

    Public Shared Function ByteArrayToTextString(ByVal Bytes As Byte(), ByVal CodePage As Integer) As String
        Return System.Text.Encoding.GetEncoding(CodePage).GetString(Bytes)
    End Function

End Class
