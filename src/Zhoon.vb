Imports System.IO
Imports System.Text.RegularExpressions
Public Class Zhoon
#Region "Structs"
    ''' <summary>
    ''' Holds the command prefixes Parse recognises: the known-command check walks these fields by
    ''' reflection, so a new command needs a field here, a value set in the constructor and its own
    ''' branch in Parse.
    ''' </summary>
    Structure ZhoonCommands
        Public J_NameCommand As String
        Public J_ChatCommand As String
    End Structure
#End Region
#Region "Properties"

    ''' <summary>
    ''' Filled once by the constructor; Parse and Save both read their prefixes from it.
    ''' </summary>
    Private m_ZhoonCommands As ZhoonCommands

    Private m_J_Name As String = Nothing
    ''' <summary>
    ''' Returns placeholder text when no name has been loaded or set, and Save writes that
    ''' placeholder into the file.
    ''' </summary>
    Public Property J_Name() As String
        Get
            If m_J_Name Is Nothing Then Return "<No J_Name found!>"
            Return m_J_Name
        End Get
        Set(ByVal value As String)
            m_J_Name = value
        End Set
    End Property

    Private m_J_Chat As New List(Of String)
    ''' <summary>
    ''' The setter keeps the given list itself, and Parse and Save work on whichever list is
    ''' current.
    ''' </summary>
    Public Property J_Chat() As List(Of String)
        Get
            Return m_J_Chat
        End Get
        Set(ByVal value As List(Of String))
            m_J_Chat = value
        End Set
    End Property
#End Region
#Region "Constructor"
    Public Sub New()
        'Command names
        m_ZhoonCommands.J_NameCommand = Variablen.ZhoonNameCommand
        m_ZhoonCommands.J_ChatCommand = Variablen.ZhoonChatCommand
    End Sub
#End Region
#Region "Parse Functions"
    Private Sub Parse(ByVal TextFile As List(Of String), ByVal FileName As String)
        Dim LineCounter As Integer = 0
        For Each Line As String In TextFile
            LineCounter += 1
            ' Only lines starting with an asterisk are parsed; all others are skipped. Spacing is
            ' normalised up to the first quote only, so a line such as *Name   "A  B" becomes
            ' *Name "A  B" and the quoted text keeps its spaces.
            If Line.StartsWith("*") Then
                If Not Line.Contains(Chr(34)) Then
                    Line = Text.RegularExpressions.Regex.Replace(Line, "[ \t]+", " ")
                Else
                    Dim part1 As String = Line.Remove(Line.IndexOf(Chr(34)), Line.Length - Line.IndexOf(Chr(34)))
                    part1 = Regex.Replace(part1, "[ \t]+", " ")
                    Dim part2 As String = Line.Remove(0, Line.IndexOf(Chr(34))).Trim()
                    Line = part1 + part2
                End If

                Try
                    Dim _IstBekannterCommandName As Boolean = False
                    ' A line is known when it starts, ignoring case, with any non-empty prefix;
                    ' unknown lines are logged only when they contain a space, so a bare word
                    ' after the asterisk passes silently.
                    For Each Field As Reflection.FieldInfo In GetType(ZhoonCommands).GetFields
                        If Line.ToLower.StartsWith(Field.GetValue(m_ZhoonCommands).ToString.ToLower) And Field.GetValue(m_ZhoonCommands).ToString <> String.Empty Then _IstBekannterCommandName = True
                    Next
                    If Not _IstBekannterCommandName Then
                        If Line.Contains(" ") Then Logfile.AddError(FileName, Me, LineCounter, Line, "Unknown command", Logfile.ErrorType.Command_Error)
                    End If


                    Dim InitialisationStringlength As Integer
                    Dim IniCode As String

                    IniCode = m_ZhoonCommands.J_NameCommand 'Zhoon.//J_Name
                    InitialisationStringlength = 1
                    ' The case-insensitive prefix test matches GetValue's NoCaseSensetiveCommand
                    ' set to True below. A later name line overwrites an earlier one, and extra
                    ' values, as in the name code followed by "A" "B", keep only the first and log
                    ' a warning.
                    If Line.ToLower.StartsWith(IniCode.ToLower) Then
                        Dim Values() As Object = New Object() {Nothing}
                        If CMDParse.GetValue(Line, IniCode, CMDParse.ValueType.AsString, Values, True) Then
                            m_J_Name = Values(0)

                            If Values.Length > InitialisationStringlength Then Logfile.AddError(FileName, Me, LineCounter, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(ZhoonCommands)), Line, InitialisationStringlength, Values.Length), Logfile.ErrorType.Value_Warning)
                        Else
                            ' GetValue returns False when the line has a quote without its closing
                            ' partner; the name then stays as it was.
                            Logfile.AddError(FileName, Me, LineCounter, Line, String.Format("Error Parsing {0} command <{1}> value could not loaded.", CMDParse.GetCommandName(Line, GetType(Zhoon.ZhoonCommands)), Line), Logfile.ErrorType.Value_Warning)
                        End If
                    End If


                    IniCode = m_ZhoonCommands.J_ChatCommand 'Zhoon.//J_Chat
                    InitialisationStringlength = 1
                    If Line.ToLower.StartsWith(IniCode.ToLower) Then
                        Dim Values() As Object = New Object() {Nothing}
                        If CMDParse.GetValue(Line, IniCode, CMDParse.ValueType.AsString, Values, True) Then
                            ' Every chat line adds one entry, duplicates included, after any
                            ' entries already in the list.
                            m_J_Chat.Add(Values(0))

                            If Values.Length > InitialisationStringlength Then Logfile.AddError(FileName, Me, LineCounter, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(ZhoonCommands)), Line, InitialisationStringlength, Values.Length), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, Me, LineCounter, Line, String.Format("Error Parsing {0} command <{1}> value could not loaded.", CMDParse.GetCommandName(Line, GetType(Zhoon.ZhoonCommands)), Line), Logfile.ErrorType.Value_Warning)
                        End If
                    End If

                Catch ex As Exception
                    ' Exceptions are logged as fatal for this line, and parsing continues with the
                    ' next line.
                    Logfile.AddError(FileName, Me, LineCounter, Line, ex.Message, Logfile.ErrorType.Fatal_Error__)
                End Try
            End If
        Next
    End Sub
#End Region
#Region "Load Helpers"
    ''' <summary>
    ''' Reads the whole file with code page 1252 before parsing, then returns this instance. Loading
    ''' into an instance that already holds data overwrites the name and appends to the chat list.
    ''' </summary>
    Public Function Load(ByVal FileName As String) As Zhoon
        Dim fs As StreamReader
        fs = New StreamReader(FileName, System.Text.Encoding.GetEncoding(1252))

        Dim Line As String
        Dim TextFile As New List(Of String)

        While fs.Peek <> -1
            Line = fs.ReadLine()
            TextFile.Add(Line)
        End While

        fs.Close()

        Parse(TextFile, FileName)

        Return Me
    End Function

#End Region
#Region "Save Helpers"
    ''' <summary>
    ''' Returns True on success; any error is logged, shown in a message box and returns False.
    ''' </summary>
    Public Function Save(ByVal FileName As String) As Boolean
        Dim Erfolgreich As Boolean = False
        Try
            ' A new file gets the name line followed by one quoted line per chat entry.
            If Not IO.File.Exists(FileName) Then
                'SW
                Dim sw As New StreamWriter(FileName, False, System.Text.Encoding.GetEncoding(1252))

                'Textdatei erstellen
                sw.WriteLine(m_ZhoonCommands.J_NameCommand & " " & Chr(34) & J_Name & Chr(34))
                For Each Chat As String In m_J_Chat
                    sw.WriteLine(m_ZhoonCommands.J_ChatCommand & " " & Chr(34) & Chat & Chr(34))
                Next

                'Schließen
                sw.Close()
                sw.Dispose()
                Erfolgreich = True

            Else

                'SR
                Dim sr As New StreamReader(FileName, System.Text.Encoding.GetEncoding(1252))

                'Textdatei lesen, schließen und bearbeiten
                Dim Zeilen As New List(Of String)
                While sr.Peek <> -1
                    Zeilen.Add(sr.ReadLine())
                End While
                sr.Close()
                sr.Dispose()

                'Bearbeiten
                'Name
                For Index As Integer = 0 To Zeilen.Count - 1
                    ' Every existing name line is rewritten in place; a file without one gets no
                    ' name line.
                    If Zeilen(Index).ToLower.StartsWith(m_ZhoonCommands.J_NameCommand.ToLower) Then
                        Zeilen(Index) = m_ZhoonCommands.J_NameCommand & " " & Chr(34) & J_Name & Chr(34)
                    End If
                Next
                'Chat: the file's chat lines are replaced by the current ones
                Zeilen.RemoveAll(Function(Zeile) Zeile.ToLower.StartsWith(m_ZhoonCommands.J_ChatCommand.ToLower))
                ' Chat lines are removed wherever they stood and the current ones appended at the
                ' end, so other lines keep their order but chat moves to the bottom.
                For Each Chat As String In m_J_Chat
                    Zeilen.Add(m_ZhoonCommands.J_ChatCommand & " " & Chr(34) & Chat & Chr(34))
                Next
                'SW
                Dim sw As New StreamWriter(FileName, False, System.Text.Encoding.GetEncoding(1252))

                'Textdatei erstellen
                For Each Zeile As String In Zeilen
                    sw.WriteLine(Zeile)
                Next

                'Schließen
                sw.Close()
                sw.Dispose()

            End If
            Erfolgreich = True
        Catch ex As Exception
            Logfile.Write(String.Format("Error saving Zhoonfile {0}", FileName), Logfile.Priority.Exception, ex)
            MessageBox.Show("Error saving Zhoonfile " & FileName & vbNewLine & "Please checl logfile!")
        End Try


        Return Erfolgreich
    End Function
#End Region
#Region "ToString"
    ''' <summary>
    ''' Shows the name, or the placeholder from J_Name when none is set.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return Me.J_Name
    End Function
#End Region
End Class
