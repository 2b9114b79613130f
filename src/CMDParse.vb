Imports System.IO
Imports System.Text.RegularExpressions

Public Class CMDParse

#Region "Enumerator"
    Public Enum ValueType
        AsString = 0
        AsNumber = 1
        AsBoolean = 2
    End Enum
#End Region
    ''' <summary>
    ''' Returns False at once, with Values as passed in, when the trimmed line does not begin with
    ''' IniCode; the prefix test ignores case only when NoCaseSensetiveCommand is True. Otherwise
    ''' the text after the code is split into Values by ValueType.
    ''' </summary>
    Public Shared Function GetValue(ByVal Line As String, ByVal IniCode As String, ByVal ValueType As ValueType, ByRef Values() As Object, Optional ByVal NoCaseSensetiveCommand As Boolean = False) As Boolean
        Dim _WasSuccessful As Boolean = False ' retunr value, indicates ob sucessful loaded
        Dim outString As String = "" 'regel ohne initialisationcode

        'Contains
        If NoCaseSensetiveCommand Then
            If Not Line.Trim.ToUpper.StartsWith(IniCode.ToUpper) Then GoTo Exit_Funktion
        Else
            If Not Line.Trim.StartsWith(IniCode) Then GoTo Exit_Funktion
        End If
        ' Trimmed after the prefix test because Remove below cuts IniCode.Length characters from
        ' the front of this trimmed line.
        Line = Line.Trim

        Select Case ValueType

            Case CMDParse.ValueType.AsBoolean
                'valu asboolean
                Dim _NewValues As New List(Of Object)
                ' True always comes first to mark the flag as present: "*Flag a b" gives {True,
                ' "a", "b"}, and a bare "*Flag" gives {True, ""}, since splitting an empty string
                ' yields one empty element.
                _NewValues.Add(True)
                outString = Line.Remove(0, IniCode.Length).Trim 'Befehl abschneiden und Leerraum am begin und ende entfernen
                For Each Value As Object In outString.Split(Chr(32))
                    _NewValues.Add(Value)
                Next
                Values = _NewValues.ToArray
                _WasSuccessful = True
                Exit Select

            Case CMDParse.ValueType.AsNumber
                'value asnumber
                outString = Line.Remove(0, IniCode.Length).Trim 'Befehl abschneiden und Leerraum am begin und ende entfernen
                ' Points become commas before the check, so "*Size 1.5 2" gives the strings
                ' {"1,5", "2"}; nothing is converted to a number here.
                outString = outString.Replace(".", ",")
                Values = outString.Split(Chr(32))

                ' Empty pieces from repeated spaces skip the check and stay in Values; any other
                ' non-numeric piece throws rather than returning False.
                For Each ZwischenValue As Object In Values
                    If CStr(ZwischenValue).Trim <> "" Then
                        If Not IsNumeric(CStr(ZwischenValue)) Then Throw New Exception("Non numeric value")
                    End If
                Next
                _WasSuccessful = True

                If Values.Length = 0 Then _WasSuccessful = False
                Exit Select

            Case Else '0 oder Default
                'value asstring
                outString = Line.Remove(0, IniCode.Length).Trim ' Befehl cur signs with whitespace allowed (not trimed)

                ' Without any quote on the line, spaces and tabs collapse and the whole remainder
                ' is one value: "*Name  Big   Ship" gives {"Big Ship"}.
                If Not Line.Contains(Chr(34)) Then 'if no quotation marks are existing
                    outString = Text.RegularExpressions.Regex.Replace(outString, "[ \t]+", " ")
                    Values = {outString}
                    _WasSuccessful = True
                Else
                    Dim NewValues As New List(Of String)

                    ' The lazy pattern takes each quote pair separately, so a remainder of "a b"
                    ' "c" d yields a b, then c, then the unquoted rest d.
                    Dim MatchCollection As MatchCollection = Text.RegularExpressions.Regex.Matches(outString, "\"".*?\""")
                    For a As Integer = 0 To MatchCollection.Count - 1
                        NewValues.Add(MatchCollection(a).Value.Trim(CChar(Chr(34))))
                        ' Replace drops every copy of the match from the remainder, so only
                        ' unquoted text is left after the loop.
                        outString = outString.Replace(MatchCollection(a).Value, "").Trim
                        ' Success needs a complete quoted pair: a lone quote finds no match and
                        ' returns False, though Values is still set to the remaining text.
                        _WasSuccessful = True
                    Next
                    If outString <> "" Then NewValues.Add(outString)
                    Values = NewValues.ToArray
                End If
                Exit Select
        End Select

Exit_Funktion:
        Return _WasSuccessful
    End Function

    ''' <summary>
    ''' Returns the text between the first occurrence of the single character Zeichen and the next
    ''' one; text without Zeichen comes back unchanged. For a quote and 'a "bc" d', the first loop
    ''' stops past the opening quote, the second collects 'bc' plus the closing quote, and the trim
    ''' leaves 'bc'.
    ''' </summary>
    Public Shared Function Textausschnitt(ByVal Zeichen As String, ByVal Text As String) As String
        Dim Ausschnitt As String = ""
        If Not Text.Contains(Zeichen) Then Return Text
        Dim invalueZeichen As String = ""
        Dim invalueText As String = ""
        Dim zaehler01 As Long = 0
        Ausschnitt = ""

        Try
            Do Until invalueZeichen = Zeichen
                invalueZeichen = Text(zaehler01)
                zaehler01 += 1L
            Loop
            invalueZeichen = Text.Substring(zaehler01)
            zaehler01 = 0L
            Do Until invalueText = Zeichen
                invalueText = invalueZeichen(zaehler01)
                Ausschnitt &= invalueZeichen(zaehler01)
                zaehler01 += 1L
            Loop

        Catch
            ' Reached when no closing Zeichen follows: indexing past the end throws, and what was
            ' collected is returned, so 'a "bc' gives 'bc'.
            Ausschnitt = Ausschnitt.Trim(CChar(Zeichen))
            Return Ausschnitt
        End Try

        Ausschnitt = Ausschnitt.Trim(CChar(Zeichen))
        Return Ausschnitt
    End Function

    ''' <summary>
    ''' Returns the name of the first field of StructureObject whose non-empty value is a
    ''' case-sensitive prefix of ReadLine, or "unknown". Fields come in GetFields order, so if one
    ''' code is a prefix of another, that order decides the winner.
    ''' </summary>
    Public Shared Function GetCommandName(ByVal ReadLine As String, ByVal StructureObject As Type) As String
        Dim _Command As String = "unknown"
        Dim _IstBekannterCommandName As Boolean = False
        For Each Field As Reflection.FieldInfo In StructureObject.GetFields
            If ReadLine.StartsWith(Field.GetValue(StructureObject).ToString) And Field.GetValue(StructureObject).ToString <> String.Empty Then
                _Command = Field.Name
                Exit For
            End If
        Next
        Return _Command
    End Function

    ''' <summary>
    ''' Every UpdateCommand overload acts only when ReadLine starts with the code, then appends
    ''' three lines: a "//" line with the command name looked up from the code, the command line,
    ''' and an empty line. A True flag is written as the bare code; False writes nothing, dropping
    ''' the flag.
    ''' </summary>
    Public Shared Sub UpdateCommand(ByVal ReadLine As String, ByVal IniCode As String, ByVal Value As Boolean, ByRef NewItem As List(Of String), ByVal StructureObject As Type)

        If ReadLine.StartsWith(IniCode) Then
            If Value Then
                NewItem.Add("//" + GetCommandName(IniCode, StructureObject))
                NewItem.Add(IniCode)
                NewItem.Add("")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Nothing writes nothing; any other string, even an empty one, follows two tabs, and quoting
    ''' keeps its inner spacing when GetValue reads it back.
    ''' </summary>
    Public Shared Sub UpdateCommand(ByVal ReadLine As String, ByVal iniCode As String, ByVal Value As String, ByVal WithQuotationMarks As Boolean, ByRef newItem As List(Of String), ByVal StructureObject As Type)
        If ReadLine.StartsWith(iniCode) Then
            If Value IsNot Nothing Then
                newItem.Add("//" + GetCommandName(iniCode, StructureObject))
                If WithQuotationMarks Then
                    newItem.Add(iniCode & Chr(9) & Chr(9) & Chr(34) + Value + Chr(34))
                Else
                    newItem.Add(iniCode & Chr(9) & Chr(9) + Value)
                End If
                newItem.Add("")
            End If
        End If
    End Sub

    Public Shared Sub UpdateCommand(ByVal ReadLine As String, ByVal iniCode As String, ByVal Value As Single?, ByRef newItem As List(Of String), ByVal StructureObject As Type)
        If ReadLine.StartsWith(iniCode) Then
            If Value.HasValue Then
                newItem.Add("//" + GetCommandName(iniCode, StructureObject))
                newItem.Add(iniCode & Chr(9) & Chr(9) & Value)
                newItem.Add("")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes a command with a pair of values, such as a minimum and a maximum. A missing second
    ''' value is left out, and a missing first value is replaced by the second.
    ''' </summary>
    Public Shared Sub UpdateCommand(ByVal ReadLine As String, ByVal IniCode As String, ByVal ValueMin As Single?, ByVal ValueMax As Single?, ByRef NewItem As List(Of String), ByVal StructureObject As Type)
        ' After the swap: (Nothing, 5) writes "5", (2, Nothing) writes "2", (2, 5) writes "2 5",
        ' and two missing values write no lines.
        If ReadLine.StartsWith(IniCode) Then
            If Not ValueMin.HasValue Then ValueMin = ValueMax : ValueMax = Nothing
            If Not ValueMin.HasValue Then Exit Sub
            NewItem.Add("//" + GetCommandName(IniCode, StructureObject))
            NewItem.Add(IniCode & Chr(9) & Chr(9) & ValueMin & If(ValueMax.HasValue, Chr(32) & ValueMax, ""))
            NewItem.Add("")
        End If
    End Sub

    ''' <summary>
    ''' Writes two ranges as four numbers, filling gaps so the line always carries all four; all
    ''' four missing writes nothing. Within a range a missing bound copies the other bound.
    ''' </summary>
    Public Shared Sub UpdateCommand(ByVal ReadLine As String, ByVal IniCode As String, ByVal ValueMinMin As Single?, ByVal ValueMinMax As Single?, ByVal ValueMaxMin As Single?, ByVal ValueMaxMax As Single?, ByRef NewItem As List(Of String), ByVal StructureObject As Type)
        If ReadLine.StartsWith(IniCode) Then
            If Not ValueMinMin.HasValue And Not ValueMinMax.HasValue And Not ValueMaxMin.HasValue And Not ValueMaxMax.HasValue Then Exit Sub
            If Not ValueMinMin.HasValue And ValueMinMax.HasValue Then ValueMinMin = ValueMinMax
            If ValueMinMin.HasValue And Not ValueMinMax.HasValue Then ValueMinMax = ValueMinMin
            If Not ValueMaxMin.HasValue And ValueMaxMax.HasValue Then ValueMaxMin = ValueMaxMax
            If ValueMaxMin.HasValue And Not ValueMaxMax.HasValue Then ValueMaxMax = ValueMaxMin

            ' Only the first range is given: its bounds spread over both ranges, so (1, 3, -, -)
            ' is written "1 1 3 3" and (-, 2, -, -), after the fill above, "2 2 2 2".
            If ValueMinMin.HasValue And ValueMinMax.HasValue And (Not ValueMaxMin.HasValue Or Not ValueMaxMax.HasValue) Then
                ValueMaxMax = ValueMinMax
                ValueMaxMin = ValueMinMax
                ValueMinMax = ValueMinMin
                ValueMinMin = ValueMinMin
            End If

            ' Mirror case: (-, -, 4, 6) becomes "4 4 6 6".
            If (Not ValueMinMin.HasValue Or Not ValueMinMax.HasValue) And ValueMaxMin.HasValue And ValueMaxMax.HasValue Then
                ValueMinMin = ValueMaxMin
                ValueMinMax = ValueMaxMin
                ValueMaxMin = ValueMaxMax
                ValueMaxMax = ValueMaxMax
            End If

            If ValueMinMin.HasValue And Not ValueMinMax.HasValue And Not ValueMaxMin.HasValue And Not ValueMaxMax.HasValue Then
                ValueMinMax = ValueMinMin
                ValueMaxMin = ValueMinMin
                ValueMaxMax = ValueMinMin
                ValueMinMin = ValueMinMin
            End If

            If Not ValueMinMin.HasValue And ValueMinMax.HasValue And Not ValueMaxMin.HasValue And Not ValueMaxMax.HasValue Then
                ValueMinMax = ValueMinMax
                ValueMaxMin = ValueMinMax
                ValueMaxMax = ValueMinMax
                ValueMinMin = ValueMinMax
            End If

            If Not ValueMinMin.HasValue And Not ValueMinMax.HasValue And ValueMaxMin.HasValue And Not ValueMaxMax.HasValue Then
                ValueMinMax = ValueMaxMin
                ValueMaxMin = ValueMaxMin
                ValueMaxMax = ValueMaxMin
                ValueMinMin = ValueMaxMin
            End If

            If Not ValueMinMin.HasValue And Not ValueMinMax.HasValue And Not ValueMaxMin.HasValue And ValueMaxMax.HasValue Then
                ValueMinMax = ValueMaxMax
                ValueMaxMin = ValueMaxMax
                ValueMaxMax = ValueMaxMax
                ValueMinMin = ValueMaxMax
            End If

            NewItem.Add("//" + GetCommandName(IniCode, StructureObject))
            ' Two tabs after the code and single spaces between values, the layout GetValue's
            ' AsNumber mode trims and splits.
            NewItem.Add(IniCode & Chr(9) & Chr(9) & ValueMinMin & Chr(32) & ValueMinMax & Chr(32) & ValueMaxMin & Chr(32) & ValueMaxMax)
            NewItem.Add("")

        End If
    End Sub

    ''' <summary>
    ''' Decodes a zero-terminated string from Index with code page 1252; the array end also ends it.
    ''' For {65, 66, 0, 67}: Index 0 gives "AB", 3 gives "C", 2 gives an empty string, and any Index
    ''' at or past the end gives Nothing.
    ''' </summary>
    Public Shared Function GetStringFromBytes(ByVal Bytes() As Byte, ByVal Index As Integer) As String
        Dim _Output As String = Nothing
        Dim _Ausgabe As New System.Text.StringBuilder
        Dim Lauf As Integer = Index
        Dim ArrayLength As Integer
        If Index >= Bytes.Length Then Return _Output

        Do Until Lauf >= Bytes.Length OrElse Bytes(Lauf) = 0
            Lauf += 1
        Loop

        ArrayLength = Lauf - Index
        _Output = System.Text.Encoding.GetEncoding(1252).GetString(Bytes, Index, ArrayLength)
        Return _Output
    End Function

    ''' <summary>
    ''' Copies the settings file beside the executable into a list, swaps each *MapRef line whose
    ''' decoded MapName equals this one's, ignoring case, for a fresh serialization, appends a new
    ''' line when none matched, and rewrites the file. The file must already exist.
    ''' </summary>
    Public Shared Sub SetOrMapRefCommand(ByVal MapRef As MapControl.MapReference)


        Dim SR As New StreamReader(System.IO.Path.Combine(Application.StartupPath, "PriTaTor_Settings.ini"), System.Text.Encoding.GetEncoding(1252))
        Dim myList As New List(Of String)
        Dim _Line As String = ""
        Dim _Found As Boolean = False

        Try
        While Not SR.Peek = -1
            _Line = SR.ReadLine()
            If _Line.StartsWith("*MapRef ") Then

                Dim _Value As Object() = Nothing
                ' Base64 holds no spaces or quotes, so string mode returns it whole as the first
                ' value.
                GetValue(_Line, "*MapRef ", ValueType.AsString, _Value, False)
                If _Value.Length > 0 Then
                    Dim signvalue As Object = DeserializeBase64(_Value(0))
                    If TypeOf signvalue Is MapControl.MapReference Then
                        Dim _MapRef As MapControl.MapReference = CType(signvalue, MapControl.MapReference)
                        If _MapRef.MapName.ToLower = MapRef.MapName.ToLower Then
                            _Line = "*MapRef " & SerializeBase64(MapRef)
                            _Found = True
                        End If
                    End If
                End If
            End If
            myList.Add(_Line)
        End While
        Finally
        ' The reader is closed before the writer reopens the same file; a decoding error, such as
        ' a type the binder refuses, leaves through here and the file is not rewritten.
        SR.Close()
        SR.Dispose()
        End Try

        If Not _Found Then myList.Add("*MapRef " & SerializeBase64(MapRef))

        Dim SW As New StreamWriter(System.IO.Path.Combine(Application.StartupPath, "PriTaTor_Settings.ini"), False, System.Text.Encoding.GetEncoding(1252))
        'Textdatei erstellen
        For Each _Line In myList
            SW.WriteLine(_Line)
        Next
        SW.Close()
        SW.Dispose()

    End Sub
    ''' <summary>
    ''' Compares file names without folder or extension, ignoring case, so "maps\Harbor.spc" matches
    ''' a stored "harbor.map"; the last matching line wins, and with none a new default MapReference
    ''' is returned, not Nothing.
    ''' </summary>
    Public Shared Function GetMapRef(ByVal spcFileName As String) As MapControl.MapReference
        Dim _MapRef As New MapControl.MapReference
        Dim SR As New StreamReader(System.IO.Path.Combine(Application.StartupPath, "PriTaTor_Settings.ini"), System.Text.Encoding.GetEncoding(1252))
        Dim myList As New List(Of String)

        While Not SR.Peek = -1
            myList.Add(SR.ReadLine())
        End While
        SR.Close()
        SR.Dispose()

        For Each _Line As String In myList
            If _Line.StartsWith("*MapRef ") Then
                Dim _Value As Object() = Nothing
                GetValue(_Line, "*MapRef ", ValueType.AsString, _Value, False)
                If _Value.Length > 0 Then
                    Dim signvalue As Object = DeserializeBase64(_Value(0))
                    If TypeOf signvalue Is MapControl.MapReference Then
                        Dim _M As MapControl.MapReference = CType(signvalue, MapControl.MapReference)
                        If System.IO.Path.GetFileNameWithoutExtension(_M.MapName).ToLower = System.IO.Path.GetFileNameWithoutExtension(spcFileName).ToLower Then
                            _MapRef = CType(signvalue, MapControl.MapReference)
                        End If

                    End If
                End If

            End If
        Next

        Return _MapRef
    End Function

    ''' <summary>
    ''' BinaryFormatter output is encoded from the stream's buffer as base64 without line breaks, so
    ''' it fits on one settings line.
    ''' </summary>
    Public Shared Function SerializeBase64(ByVal o As Object) As String
        Dim Len As Long = 0
        Dim ms As New MemoryStream
        Dim bf As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
        bf.Serialize(ms, o)
        Len = ms.Length
        Dim byteArray As Byte() = ms.GetBuffer()
        Dim outString As String = Convert.ToBase64String(byteArray, 0, byteArray.Length, Base64FormattingOptions.None)
        Return outString
    End Function

    ''' <summary>
    ''' Malformed base64 throws FormatException and the binder throws for types it refuses, so
    ''' failures surface as exceptions.
    ''' </summary>
    Public Shared Function DeserializeBase64(ByVal s As String) As Object

        Dim len As Integer
        len = Convert.ToInt32(s.Length)
        Dim byteArray As Byte() = Convert.FromBase64String(s)


        Dim memStream As MemoryStream = New MemoryStream(byteArray, 0, byteArray.Length)
        Dim binForm As System.Runtime.Serialization.Formatters.Binary.BinaryFormatter = New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
        binForm.Binder = New MapReferenceBinder
        Dim o As Object
        o = binForm.Deserialize(memStream)

        Return o
    End Function

    ''' <summary>
    ''' Lets the settings' *MapRef lines bring back a map reference and nothing else: any other
    ''' type in the stream throws.
    ''' </summary>
    Private Class MapReferenceBinder
        Inherits System.Runtime.Serialization.SerializationBinder
        ''' <summary>
        ''' Matching is on the exact full type name only, ignoring the assembly name; besides the
        ''' map reference, only Nullable(Of Int32) passes.
        ''' </summary>
        Public Overrides Function BindToType(assemblyName As String, typeName As String) As Type
            For Each Allowed As Type In {GetType(MapControl.MapReference), GetType(Int32?)}
                If typeName = Allowed.FullName Then Return Allowed
            Next
            Throw New System.Runtime.Serialization.SerializationException("Type not allowed in a map reference: " & typeName)
        End Function
    End Class

End Class
