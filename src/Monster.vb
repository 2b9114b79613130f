' Reads, checks, edits and writes monster definition text files made of starred command lines,
' using code page 1252 for every read and write. Load reads a file into lines and hands them to
' Parse, which keeps the raw lines in MonsterData._FullTextFile, fills one typed field per
' recognised command and reports problems through Logfile.AddError. Monster_Commands is a table of
' prefix constants that is both matched literally and enumerated by reflection, so a new starred
' constant becomes a command for Parse, GetCommandName, CommandMissing and UpdateMonsterTextFile.
' To persist edited fields, UpdateMonsterTextFile must run first: it fills the BaseMonster.txt
' template with the current values and re-parses the result. Only then does SaveMonsterFile write
' _FullTextFile to disk, optionally moving the old file into a backup folder.
Imports System.IO
Imports System.Text
Public Class Monster
    ''' <summary>
    ''' Raised by Load with the file name stripped of its directory, after the existence check and
    ''' before any line is read, so a listener can show which file is being loaded. Because the
    ''' event is Shared, handlers attach to the class, not to an instance.
    ''' </summary>
    Public Shared Event LoadingMonster(ByVal FileName As String)
    Private selectedItem As System.Windows.Forms.ListViewItem
    ''' <summary>
    ''' Appends one line to a fixed text file in code page 1252 and creates the file if it is
    ''' absent. The writer is opened and closed on every call, so each line reaches the file at
    ''' once, but each call reopens the file.
    ''' </summary>
    Sub WriteTextFile(ByVal LineToWrite As String)
        Dim Stream As New StreamWriter("D:\Unbekannte_Felder.txt", True, Encoding.GetEncoding(1252))
        Stream.WriteLine(LineToWrite)
        Stream.Close()
    End Sub

    ''' <summary>
    ''' Maps a raw line to the field name of the first Monster_Commands constant it starts with, or
    ''' to "unknown" when none does. The test is a case-sensitive prefix test. Every command
    ''' constant except State ends in a space, so the separator is part of the match: a line
    ''' beginning with the AllSeeItem or FallItemMax text does not count as FallItems, even though
    ''' the FallItems text without its space is a prefix of both.
    ''' </summary>
    Public Shared Function GetCommandName(ByVal ReadLine As String) As String
        Dim ReturnString As String = "unknown"
        Dim IsKnownCommand As Boolean = False
        For Each FI As System.Reflection.FieldInfo In GetType(Monster_Commands).GetFields
            ' Empty constants are excluded because every string starts with the empty string, so
            ' such a field would otherwise claim every line. When two constants both prefix the
            ' line, the order in which GetFields returns the fields decides which name is
            ' returned.
            If ReadLine.StartsWith(FI.GetValue(GetType(Monster_Commands)).ToString) And Not FI.GetValue(GetType(Monster_Commands)).ToString = String.Empty Then
                ReturnString = FI.Name
                Exit For
            End If
        Next
        Return ReturnString
    End Function

    ''' <summary>
    ''' Turns the lines of one monster file into a MonsterData and never returns Nothing. For an
    ''' empty list it returns only the initialised collections, the file name and an empty Zhoon.
    ''' Each starred line is normalised and then offered to every command block in turn. A block
    ''' whose prefix matches converts the value with CMDParse.GetValue and stores it, and logs when
    ''' the value is missing, unknown or has too many entries. A field whose command never appears
    ''' stays Nothing, or False for the two Booleans.
    ''' </summary>
    Public Shared Function Parse(ByVal TextFile As List(Of String), ByVal FileName As String) As MonsterData
        Dim ReturnMonster As New MonsterData
        ' The five error lists are created here, before any line is read, because a new
        ' MonsterError holds them as Nothing. These member assignments change the stored structure
        ' in place only because _IsCorrupt is a field; if it were a property, VB would reject
        ' assigning to members of the returned copy.
        ReturnMonster._IsCorrupt.ErrorMessage = New List(Of String)
        ReturnMonster._IsCorrupt.Line = New List(Of Integer)
        ReturnMonster._IsCorrupt.Command = New List(Of String)
        ReturnMonster._IsCorrupt.Original_Line = New List(Of String)
        ReturnMonster._IsCorrupt.Error_Type = New List(Of Logfile.ErrorType)
        ' Starts empty so that FallItems lines can append to it. A file without drop lines
        ' therefore yields an empty list rather than Nothing, and UpdateMonsterTextFile can loop
        ' over it without a check.
        ReturnMonster._FallItems = New List(Of DropItems)
        ReturnMonster.wPlayClass = False

        ReturnMonster._FullTextFile = New List(Of String)

        ' Only the bare file name is kept. SaveMonsterFile and UpdateMonsterTextFile rebuild the
        ' full path by combining it with Variablen.PathOfMonsters, so a monster loaded from
        ' another folder is saved into the monsters folder.
        ReturnMonster.FileName = IO.Path.GetFileName(FileName)
        ' Gives ZhoonName a non-Nothing default, so UpdateMonsterTextFile can call Save on it even
        ' for a monster without a linked file. It is replaced only when a szNextFile line loads
        ' successfully.
        ReturnMonster.ZhoonName = New Zhoon
        ' Counts every input line, starred or not, so the number passed to the error log is the
        ' 1-based line number in the file.
        Dim LineCount As Integer = 0
        For Each Line As String In TextFile
            LineCount += 1
            ' The line is stored before the whitespace normalisation below, so _FullTextFile
            ' reproduces the file as read, including comments, blank lines and the original column
            ' alignment.
            ReturnMonster._FullTextFile.Add(Line)
            ' Only lines whose first character is '*' are parsed. Lines with spaces before the
            ' star, comments and blank lines stay in _FullTextFile but never set a field.
            If Line.StartsWith("*") Then

                If Not Line.Contains(Chr(34)) Then
                    ' Runs of spaces and tabs collapse to one space, so the command prefixes,
                    ' which carry exactly one trailing space, match however the file aligns its
                    ' columns.
                    Line = System.Text.RegularExpressions.Regex.Replace(Line, "[ \t]+", " ")
                Else
                    ' When a quote is present, only the text before the first quote is collapsed;
                    ' the quoted rest keeps its inner spacing and is only trimmed. Example: *Name,
                    ' two tabs, then "Big  Orc" becomes *Name, one space and "Big  Orc" with its
                    ' double space intact.
                    Dim Str1 As String = Line.Remove(Line.IndexOf(Chr(34)), Line.Length - Line.IndexOf(Chr(34)))
                    Str1 = System.Text.RegularExpressions.Regex.Replace(Str1, "[ \t]+", " ")
                    Dim Str2 As String = Line.Remove(0, Line.IndexOf(Chr(34))).Trim
                    Line = Str1 & Str2
                End If

                ' Each line has its own Try, so an exception while converting one command, such as
                ' an overflowing CInt or a failed Zhoon load, is logged for that line and parsing
                ' moves on to the next line. Fields set by earlier lines are kept.
                Try

                    ' Nothing gives the structure's default instance. It serves only as a handle
                    ' for GetType, and FI.GetValue ignores the instance argument because the
                    ' fields are constants.
                    Dim CurrentCommand As Monster_Commands = Nothing
                    Dim CommandFound As Boolean = False
                    For Each FI As System.Reflection.FieldInfo In CurrentCommand.GetType.GetFields
                        If Line.StartsWith(FI.GetValue(CurrentCommand).ToString) And Not FI.GetValue(CurrentCommand).ToString = String.Empty Then
                            CommandFound = True
                            Exit For
                        End If
                    Next

                    ' An unrecognised starred line is reported only when it contains a space, so a
                    ' bare starred word with no value passes silently. A recognised command that
                    ' has no block below, such as MoveType or ExtraGold, raises no error and sets
                    ' no field.
                    If CommandFound = False Then
                        If Line.Contains(" ") Then

                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Unknown command", Logfile.ErrorType.Command_Error)
                        End If

                    End If

                    ' Every block below follows one pattern. ThisCommand holds the prefix,
                    ' ThisValueCount holds the number of values the command should carry, and the
                    ' block runs only when the trimmed line starts with that prefix. The blocks
                    ' are not chained with Else, so each line is tested against all of them; the
                    ' trailing space in the constants keeps one command from matching inside
                    ' another.
                    Dim ThisCommand As String = ""
                    Dim ThisValueCount As Integer = 0
                    ThisCommand = Monster_Commands.Absorption
                    ThisValueCount = 1
                    If Line.Trim.StartsWith(ThisCommand) Then
                        ' ThisValue starts as a one-element array. The code after GetValue reads
                        ' its length and elements, so it relies on the call to fill the array with
                        ' the parsed values.
                        Dim ThisValue() As Object = {Nothing}
                        ' AsNumber asks GetValue for numeric values. A False return means no
                        ' usable value was found, and the block then logs a Value_Error__ and
                        ' leaves the field as it was.
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsNumber, ThisValue, False) Then
                            ' CInt rounds a fraction to the nearest whole number, with halves
                            ' going to the even neighbour (2.5 becomes 2). It throws
                            ' OverflowException outside the Int32 range, which the line's Catch
                            ' records as Fatal_Error__.
                            ReturnMonster.Absorb = CInt(ThisValue(0))
                            ' Surplus values are not fatal. The first value is already stored, and
                            ' the warning reports expected and found counts, for example expected
                            ' 1, found 3 for a line with three numbers.
                            If ThisValue.Length > ThisValueCount Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If

                    ' Unlike most text commands, ActiveHour is checked against the ActiveHours
                    ' constants. The value is stored in every branch, so only the logging differs
                    ' between known and unknown values.
                    ThisCommand = Monster_Commands.ActiveHour
                    ThisValueCount = 1
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsString, ThisValue, False) Then
                            If CStr(ThisValue(0)) = ActiveHours.Day Then
                                ReturnMonster.ActiveHour = CStr(ThisValue(0))
                            ElseIf CStr(ThisValue(0)) = ActiveHours.Night Then
                                ReturnMonster.ActiveHour = CStr(ThisValue(0))
                            ElseIf CStr(ThisValue(0)) = ActiveHours.No Then
                                ReturnMonster.ActiveHour = ActiveHours.No
                            Else
                                ' The unknown-value branch still stores the text as read, so the
                                ' value is kept in MonsterData and written back later, while the
                                ' log marks it as Value_Error__.
                                ReturnMonster.ActiveHour = CStr(ThisValue(0))
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> unkown Value", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line), Logfile.ErrorType.Value_Error__)
                            End If
                            If ThisValue.Length > ThisValueCount Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If

                    ThisCommand = Monster_Commands.AllSeeItem
                    ThisValueCount = 1
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        ' AsBoolean leaves reading the text to GetValue, and CBool converts
                        ' whatever comes back. The field ends up False both when the command is
                        ' absent and when its value converts to False.
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsBoolean, ThisValue, False) Then
                            ReturnMonster.AllSeeItem = CBool(ThisValue(0))
                            If ThisValue.Length > ThisValueCount Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If

                    ' Two-value command: the first value goes to ArrowPosiValue1, and the second
                    ' goes to ArrowPosiValue2 only when at least two values were parsed.
                    ThisCommand = Monster_Commands.ArrowPosi
                    ThisValueCount = 2
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsNumber, ThisValue, False) Then
                            ' Example: a line with 5 sets ArrowPosiValue1 to 5 and leaves
                            ' ArrowPosiValue2 Nothing. A line with 5 9 12 sets 5 and 9 and logs
                            ' expected 2, found 3.
                            ReturnMonster.ArrowPosiValue1 = CInt(ThisValue(0))
                            ' Equal and greater counts are tested separately, so the second value
                            ' is stored in both cases but the warning is logged only when there
                            ' are surplus values.
                            If ThisValue.Length = ThisValueCount Then
                                ReturnMonster.ArrowPosiValue2 = CInt(ThisValue(1))
                            End If
                            If ThisValue.Length > ThisValueCount Then
                                ReturnMonster.ArrowPosiValue2 = CInt(ThisValue(1))
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If


                    ' Same two-value layout as ArrowPosi: Attack_DamageMin comes from the first
                    ' value and Attack_DamageMax from the second when present.
                    ' UpdateMonsterTextFile writes both back onto one line.
                    ThisCommand = Monster_Commands.Attack_Damage
                    ThisValueCount = 2
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsNumber, ThisValue, False) Then
                            ReturnMonster.Attack_DamageMin = CInt(ThisValue(0))
                            If ThisValue.Length = ThisValueCount Then
                                ReturnMonster.Attack_DamageMax = CInt(ThisValue(1))
                            End If
                            If ThisValue.Length > ThisValueCount Then
                                ReturnMonster.Attack_DamageMax = CInt(ThisValue(1))
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If

                    ' Single whole-number command. A failed conversion leaves Attack_Rating at its
                    ' previous value, which is Nothing unless an earlier line in the same file set
                    ' it.
                    ThisCommand = Monster_Commands.Attack_Rating
                    ThisValueCount = 1
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsNumber, ThisValue, False) Then
                            ReturnMonster.Attack_Rating = CInt(ThisValue(0))
                            If ThisValue.Length > ThisValueCount Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '*Attack_Speed	0.000000	0.005000
                    ThisCommand = Monster_Commands.Attack_Speed
                    ThisValueCount = 2
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsNumber, ThisValue, False) Then
                            ' CSng keeps fractions that CInt would round away. Attack_Speed,
                            ' Move_Speed, Size and wPlayClass2 are the only values converted this
                            ' way in Parse.
                            ReturnMonster.Attack_SpeedMin = CSng(ThisValue(0))
                            If ThisValue.Length = ThisValueCount Then
                                ReturnMonster.Attack_SpeedMax = CSng(ThisValue(1))
                            End If
                            If ThisValue.Length > ThisValueCount Then
                                ReturnMonster.Attack_SpeedMax = CSng(ThisValue(1))
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '*Chance_Block	10
                    ThisCommand = Monster_Commands.Chance_Block
                    ThisValueCount = 1
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsNumber, ThisValue, False) Then
                            ' Stored as a whole number. Like every numeric field here, the value
                            ' is not range-checked, so negative or very large values are accepted
                            ' as read.
                            ReturnMonster.Chance_Block = CInt(ThisValue(0))
                            If ThisValue.Length > ThisValueCount Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '*ClassCode	1021
                    ThisCommand = Monster_Commands.ClassCode
                    ThisValueCount = 1
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsNumber, ThisValue, False) Then
                            ' ClassCode is taken as a whole number without any check against other
                            ' monsters; a repeated ClassCode is not reported.
                            ReturnMonster.ClassCode = CInt(ThisValue(0))
                            If ThisValue.Length > ThisValueCount Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If

                    ' DamageStunPers and DamageStunPers2 both write DamageStunPers. If a file
                    ' holds both lines, the later one wins, and UpdateMonsterTextFile writes that
                    ' single value under every stun prefix present in the template.
                    ThisCommand = Monster_Commands.DamageStunPers
                    ThisValueCount = 1
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsNumber, ThisValue, False) Then
                            ReturnMonster.DamageStunPers = CInt(ThisValue(0))
                            If ThisValue.Length > ThisValueCount Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If

                    ThisCommand = Monster_Commands.DamageStunPers2
                    ThisValueCount = 1
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsNumber, ThisValue, False) Then
                            ReturnMonster.DamageStunPers = CInt(ThisValue(0))
                            If ThisValue.Length > ThisValueCount Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If

                    ThisCommand = Monster_Commands.Defence
                    ThisValueCount = 1
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsNumber, ThisValue, False) Then
                            ReturnMonster.Defence = CInt(ThisValue(0))
                            If ThisValue.Length > ThisValueCount Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If

                    ' Text command: AsString asks GetValue for the value as a string, and it is
                    ' stored without validation.
                    ThisCommand = Monster_Commands.dwEvnetItem
                    ThisValueCount = 1
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsString, ThisValue, False) Then
                            ReturnMonster.dwEvnetItem = CStr(ThisValue(0))
                            If ThisValue.Length > ThisValueCount Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If

                    ' EventCode and EventInfo are separate whole-number fields with the same
                    ' single-value handling.
                    ThisCommand = Monster_Commands.EventCode
                    ThisValueCount = 1
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsNumber, ThisValue, False) Then
                            ReturnMonster.EventCode = CInt(ThisValue(0))
                            If ThisValue.Length > ThisValueCount Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If

                    ThisCommand = Monster_Commands.EventInfo
                    ThisValueCount = 1
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsNumber, ThisValue, False) Then
                            ReturnMonster.EventInfo = CInt(ThisValue(0))
                            If ThisValue.Length > ThisValueCount Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If

                    ' Exp is an Integer field, so a value above 2,147,483,647 makes CInt overflow,
                    ' and the line ends in the Catch rather than in the Value_Error__ branch.
                    ThisCommand = Monster_Commands.Exp
                    ThisValueCount = 1
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsNumber, ThisValue, False) Then
                            ReturnMonster.Exp = CInt(ThisValue(0))
                            If ThisValue.Length > ThisValueCount Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If


                    ' FallItemMax is stored independently of the FallItems lines; Parse does not
                    ' compare it with the number of drop entries.
                    ThisCommand = Monster_Commands.FallItemMax
                    ThisValueCount = 1
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsNumber, ThisValue, False) Then
                            ReturnMonster.FallItemMax = CInt(ThisValue(0))
                            If ThisValue.Length > ThisValueCount Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If

                    ' GenerateGroupMin and GenerateGroupMax follow the two-value rule: a single
                    ' value sets only the minimum and leaves the maximum Nothing.
                    ThisCommand = Monster_Commands.GenerateGroup
                    ThisValueCount = 2
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsNumber, ThisValue, False) Then
                            ReturnMonster.GenerateGroupMin = CInt(ThisValue(0))
                            If ThisValue.Length = ThisValueCount Then
                                ReturnMonster.GenerateGroupMax = CInt(ThisValue(1))
                            End If
                            If ThisValue.Length > ThisValueCount Then
                                ReturnMonster.GenerateGroupMax = CInt(ThisValue(1))

                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If

                    ' IQ is declared Single in MonsterData but converted with CInt here, so a
                    ' fractional value in the file is rounded before it is stored. Real_Sight and
                    ' Life are handled the same way.
                    ThisCommand = Monster_Commands.IQ
                    ThisValueCount = 1
                    If Line.Trim.StartsWith(ThisCommand) Then

                        Dim ThisValue() As Object = {Nothing}

                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsNumber, ThisValue, False) Then
                            ReturnMonster.IQ = CInt(ThisValue(0))
                            If ThisValue.Length > ThisValueCount Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If

                    ' IsUndead is stored as text as read; it is not compared with the
                    ' Monster_Undead constants.
                    ThisCommand = Monster_Commands.IsUndead
                    ThisValueCount = 1
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsString, ThisValue, False) Then
                            ReturnMonster.IsUndead = CStr(ThisValue(0))
                            If ThisValue.Length > ThisValueCount Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If

                    ThisCommand = Monster_Commands.Level
                    ThisValueCount = 1
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsNumber, ThisValue, False) Then
                            ReturnMonster.Level = CInt(ThisValue(0))
                            If ThisValue.Length > ThisValueCount Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If

                    ' Life and Life2 both write Life, so with both lines present the later one
                    ' wins, and UpdateMonsterTextFile writes that value under both prefixes.
                    ThisCommand = Monster_Commands.Life
                    ThisValueCount = 1
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsNumber, ThisValue, False) Then
                            ReturnMonster.Life = CInt(ThisValue(0))
                            If ThisValue.Length > ThisValueCount Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If

                    ThisCommand = Monster_Commands.Life2
                    ThisValueCount = 1
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsNumber, ThisValue, False) Then
                            ReturnMonster.Life = CInt(ThisValue(0))
                            If ThisValue.Length > ThisValueCount Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If

                    ' Dialog text can contain spaces when it is quoted. The quoted part kept its
                    ' spacing during normalisation, and UpdateMonsterTextFile passes True for this
                    ' command when writing it back.
                    ThisCommand = Monster_Commands.lpDialogMessage
                    ThisValueCount = 1
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsString, ThisValue, False) Then
                            ReturnMonster.lpDialogMessage = CStr(ThisValue(0))
                            If ThisValue.Length > ThisValueCount Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If

                    ' Move_Speed is a Single, converted with CSng so that fractional speeds
                    ' survive.
                    ThisCommand = Monster_Commands.Move_Speed
                    ThisValueCount = 1
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsNumber, ThisValue, False) Then
                            ReturnMonster.Move_Speed = CSng(ThisValue(0))
                            If ThisValue.Length > ThisValueCount Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If

                    ThisCommand = Monster_Commands.MoveRange
                    ThisValueCount = 1
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsNumber, ThisValue, False) Then
                            ReturnMonster.MoveRange = CInt(ThisValue(0))
                            If ThisValue.Length > ThisValueCount Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If

                    ' Name uses a plain ASCII prefix and is stored separately from szName. Only
                    ' szName takes part in the duplicate check below.
                    ThisCommand = Monster_Commands.Name
                    ThisValueCount = 1
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsString, ThisValue, False) Then
                            ReturnMonster.Name = CStr(ThisValue(0))
                            If ThisValue.Length > ThisValueCount Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If

                    ' Nature is compared with Monster_Nature.good and evil. Any other text is
                    ' still stored and is reported with the offending value in the message.
                    ThisCommand = Monster_Commands.Nature
                    ThisValueCount = 1
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsString, ThisValue, False) Then
                            If CStr(ThisValue(0)) = Monster_Nature.evil Then
                                ReturnMonster.Nature = CStr(ThisValue(0))
                            ElseIf CStr(ThisValue(0)) = Monster_Nature.good Then
                                ReturnMonster.Nature = CStr(ThisValue(0))
                            Else
                                ReturnMonster.Nature = CStr(ThisValue(0))
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> unkown Value <{2}>", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValue(0)), Logfile.ErrorType.Value_Error__)
                            End If
                            If ThisValue.Length > ThisValueCount Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If

                    ' PotionCount and PotionPercent are independent whole numbers, and Parse does
                    ' not check one against the other.
                    ThisCommand = Monster_Commands.PotionCount
                    ThisValueCount = 1
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsNumber, ThisValue, False) Then
                            ReturnMonster.PotionCount = CInt(ThisValue(0))
                            If ThisValue.Length > ThisValueCount Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If

                    ThisCommand = Monster_Commands.PotionPercent
                    ThisValueCount = 1
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsNumber, ThisValue, False) Then
                            ReturnMonster.PotionPercent = CInt(ThisValue(0))
                            If ThisValue.Length > ThisValueCount Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If

                    ' Real_Sight is a Single in MonsterData but goes through CInt here, so a
                    ' fractional value in the file is rounded.
                    ThisCommand = Monster_Commands.Real_Sight
                    ThisValueCount = 1
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsNumber, ThisValue, False) Then
                            ReturnMonster.Real_Sight = CInt(ThisValue(0))
                            If ThisValue.Length > ThisValueCount Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If

                    ' The eight resistance blocks differ only in prefix and field, and each takes
                    ' one whole number. To add a command, a maintainer needs a constant, a
                    ' MonsterData field, a block here and a matching line in
                    ' UpdateMonsterTextFile. The command must also appear in BaseMonster.txt, or
                    ' saving is refused.
                    ThisCommand = Monster_Commands.Resistance_sITEMINFO_BIONIC
                    ThisValueCount = 1
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsNumber, ThisValue, False) Then
                            ReturnMonster.Resistance_sITEMINFO_BIONIC = CInt(ThisValue(0))
                            If ThisValue.Length > ThisValueCount Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If

                    ThisCommand = Monster_Commands.Resistance_sITEMINFO_EARTH
                    ThisValueCount = 1
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsNumber, ThisValue, False) Then
                            ReturnMonster.Resistance_sITEMINFO_EARTH = CInt(ThisValue(0))
                            If ThisValue.Length > ThisValueCount Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If

                    ThisCommand = Monster_Commands.Resistance_sITEMINFO_FIRE
                    ThisValueCount = 1
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsNumber, ThisValue, False) Then
                            ReturnMonster.Resistance_sITEMINFO_FIRE = CInt(ThisValue(0))
                            If ThisValue.Length > ThisValueCount Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If

                    ThisCommand = Monster_Commands.Resistance_sITEMINFO_ICE
                    ThisValueCount = 1
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsNumber, ThisValue, False) Then
                            ReturnMonster.Resistance_sITEMINFO_ICE = CInt(ThisValue(0))
                            If ThisValue.Length > ThisValueCount Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If

                    ThisCommand = Monster_Commands.Resistance_sITEMINFO_LIGHTING
                    ThisValueCount = 1
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsNumber, ThisValue, False) Then
                            ReturnMonster.Resistance_sITEMINFO_LIGHTING = CInt(ThisValue(0))
                            If ThisValue.Length > ThisValueCount Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If

                    ThisCommand = Monster_Commands.Resistance_sITEMINFO_POISON
                    ThisValueCount = 1
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsNumber, ThisValue, False) Then
                            ReturnMonster.Resistance_sITEMINFO_POISON = CInt(ThisValue(0))
                            If ThisValue.Length > ThisValueCount Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If

                    ThisCommand = Monster_Commands.Resistance_sITEMINFO_WATER
                    ThisValueCount = 1
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsNumber, ThisValue, False) Then
                            ReturnMonster.Resistance_sITEMINFO_WATER = CInt(ThisValue(0))
                            If ThisValue.Length > ThisValueCount Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If

                    ThisCommand = Monster_Commands.Resistance_sITEMINFO_WIND
                    ThisValueCount = 1
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsNumber, ThisValue, False) Then
                            ReturnMonster.Resistance_sITEMINFO_WIND = CInt(ThisValue(0))
                            If ThisValue.Length > ThisValueCount Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If

                    ' Shooting_Range is a whole number. Its prefix differs from the Attack_Damage
                    ' prefix after the shared leading characters, so the two blocks never fire for
                    ' the same line.
                    ThisCommand = Monster_Commands.Shooting_Range
                    ThisValueCount = 1
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsNumber, ThisValue, False) Then
                            ReturnMonster.Shooting_Range = CInt(ThisValue(0))
                            If ThisValue.Length > ThisValueCount Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If

                    ' Size is a Single taken with CSng; SizeLevel below is a separate text
                    ' command.
                    ThisCommand = Monster_Commands.Size
                    ThisValueCount = 1
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsNumber, ThisValue, False) Then
                            ReturnMonster.Size = CSng(ThisValue(0))
                            If ThisValue.Length > ThisValueCount Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If

                    ThisCommand = Monster_Commands.SizeLevel
                    ThisValueCount = 1
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsString, ThisValue, False) Then
                            ' Select Case compares the Object value with each SizeLevel constant
                            ' as a string. Every branch stores the same text, so the cases only
                            ' decide whether the unknown-value error is logged.
                            Select Case ThisValue(0)
                                Case Monster_SizeLevel.No
                                    ReturnMonster.SizeLevel = CStr(ThisValue(0))
                                Case Monster_SizeLevel.Small
                                    ReturnMonster.SizeLevel = CStr(ThisValue(0))
                                Case Monster_SizeLevel.Medium
                                    ReturnMonster.SizeLevel = CStr(ThisValue(0))
                                Case Monster_SizeLevel.Big
                                    ReturnMonster.SizeLevel = CStr(ThisValue(0))
                                Case Monster_SizeLevel.Bigger
                                    ReturnMonster.SizeLevel = CStr(ThisValue(0))
                                Case Else
                                    ReturnMonster.SizeLevel = CStr(ThisValue(0))
                                    Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> unkown Value {2}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValue(0)), Logfile.ErrorType.Value_Error__)
                            End Select

                            If ThisValue.Length > ThisValueCount Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If

                    ' SkillCurse is a single whole number with the standard handling.
                    ThisCommand = Monster_Commands.SkillCurse
                    ThisValueCount = 1
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsNumber, ThisValue, False) Then
                            ReturnMonster.SkillCurse = CInt(ThisValue(0))
                            If ThisValue.Length > ThisValueCount Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If

                    ' Two-value command: a single value sets SkillDamageMin and leaves
                    ' SkillDamageMax Nothing.
                    ThisCommand = Monster_Commands.SkillDamage
                    ThisValueCount = 2
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsNumber, ThisValue, False) Then
                            ReturnMonster.SkillDamageMin = CInt(ThisValue(0))
                            If ThisValue.Length = ThisValueCount Then
                                ReturnMonster.SkillDamageMax = CInt(ThisValue(1))
                            End If
                            If ThisValue.Length > ThisValueCount Then
                                ReturnMonster.SkillDamageMax = CInt(ThisValue(1))
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If

                    ' SkillDistance, SkillRange and SkillRating are single whole numbers. Each
                    ' prefix starts with the same skill text but ends differently, so only one of
                    ' the three blocks fires.
                    ThisCommand = Monster_Commands.SkillDistance
                    ThisValueCount = 1
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsNumber, ThisValue, False) Then
                            ReturnMonster.SkillDistance = CInt(ThisValue(0))
                            If ThisValue.Length > ThisValueCount Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If

                    ThisCommand = Monster_Commands.SkillRange
                    ThisValueCount = 1
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsNumber, ThisValue, False) Then
                            ReturnMonster.SkillRange = CInt(ThisValue(0))
                            If ThisValue.Length > ThisValueCount Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If

                    ThisCommand = Monster_Commands.SkillRating
                    ThisValueCount = 1
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsNumber, ThisValue, False) Then
                            ReturnMonster.SkillRating = CInt(ThisValue(0))
                            If ThisValue.Length > ThisValueCount Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If

                    ' SoundEffect and SoundEffect2 both write SoundEffect, so the later line wins,
                    ' and the same text is written back under both prefixes.
                    ThisCommand = Monster_Commands.SoundEffect
                    ThisValueCount = 1
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsString, ThisValue, False) Then
                            ReturnMonster.SoundEffect = CStr(ThisValue(0))
                            If ThisValue.Length > ThisValueCount Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If

                    ThisCommand = Monster_Commands.SoundEffect2
                    ThisValueCount = 1
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsString, ThisValue, False) Then
                            ReturnMonster.SoundEffect = CStr(ThisValue(0))
                            If ThisValue.Length > ThisValueCount Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If

                    ' SpAttackPercetage is stored under its spelling as it stands and taken as a
                    ' whole number.
                    ThisCommand = Monster_Commands.SpAttackPercetage
                    ThisValueCount = 1
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsNumber, ThisValue, False) Then
                            ReturnMonster.SpAttackPercetage = CInt(ThisValue(0))
                            If ThisValue.Length > ThisValueCount Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If


                    ' The State prefix has no trailing space, so this block also fires for any
                    ' longer command that begins with the same characters. The value is stored
                    ' without comparing it with Monster_State.
                    ThisCommand = Monster_Commands.State
                    ThisValueCount = 1
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsString, ThisValue, False) Then
                            ReturnMonster.State = CStr(ThisValue(0))
                            If ThisValue.Length > ThisValueCount Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If

                    ' szModelName and szModelName2 are separate text fields. UpdateMonsterTextFile
                    ' writes both with True as the Boolean argument, like the other name fields.
                    ThisCommand = Monster_Commands.szModelName
                    ThisValueCount = 1
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsString, ThisValue, False) Then
                            ReturnMonster.szModelName = CStr(ThisValue(0))
                            If ThisValue.Length > ThisValueCount Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If

                    ThisCommand = Monster_Commands.szModelName2
                    ThisValueCount = 1
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsString, ThisValue, False) Then
                            ReturnMonster.szModelName2 = CStr(ThisValue(0))
                            If ThisValue.Length > ThisValueCount Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If

                    ThisCommand = Monster_Commands.szName
                    ThisValueCount = 1
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsString, ThisValue, False) Then
                            ReturnMonster.szName = CStr(ThisValue(0))
                            ' A name already known to Variablen.MonsterExist is logged as
                            ' Value_Error__, but it is still stored, so the monster keeps the
                            ' duplicate name.
                            If Variablen.MonsterExist(ReturnMonster.szName) Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("MapName {0} already exists!", ReturnMonster.szName), Logfile.ErrorType.Value_Error__)
                            End If
                            If ThisValue.Length > ThisValueCount Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If

                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If

                    ThisCommand = Monster_Commands.szNextFile
                    ThisValueCount = 1
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsString, ThisValue, False) Then
                            ReturnMonster.szNextFile = CStr(ThisValue(0))
                            If ThisValue.Length > ThisValueCount Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                            ' The file named by szNextFile is loaded from the monsters folder into
                            ' a fresh Zhoon that replaces the default. If Load throws, the Catch
                            ' logs Fatal_Error__, the earlier ZhoonName stays, and szNextFile
                            ' already holds the new name.
                            Dim ZhoonCur As New Zhoon
                            ZhoonCur.Load(IO.Path.Combine(Variablen.PathOfMonsters, ReturnMonster.szNextFile))
                            ReturnMonster.ZhoonName = ZhoonCur
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If

                    ThisCommand = Monster_Commands.Type
                    ThisValueCount = 1
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsString, ThisValue, False) Then
                            ' Six Monster_Type values pass without a log entry. Any other value is
                            ' stored anyway and logged as Value_Error__.
                            Select Case ThisValue(0)
                                Case Monster_Type.Normal
                                    ReturnMonster.Type = CStr(ThisValue(0))
                                Case Monster_Type.Daemon
                                    ReturnMonster.Type = CStr(ThisValue(0))
                                Case Monster_Type.Iron
                                    ReturnMonster.Type = CStr(ThisValue(0))
                                Case Monster_Type.Mechanic
                                    ReturnMonster.Type = CStr(ThisValue(0))
                                Case Monster_Type.Mutant
                                    ReturnMonster.Type = CStr(ThisValue(0))
                                Case Monster_Type.Undead
                                    ReturnMonster.Type = CStr(ThisValue(0))
                                Case Else
                                    ReturnMonster.Type = CStr(ThisValue(0))
                                    Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> Value {2} unkown", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValue(0)), Logfile.ErrorType.Value_Error__)

                            End Select
                            If ThisValue.Length > ThisValueCount Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If

                    ' wPlayClass is a Boolean read with AsBoolean. wPlayClass2 below is a separate
                    ' numeric command with its own prefix.
                    ThisCommand = Monster_Commands.wPlayClass
                    ThisValueCount = 1
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsBoolean, ThisValue, False) Then
                            ReturnMonster.wPlayClass = CBool(ThisValue(0))
                            If ThisValue.Length > ThisValueCount Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If

                    ThisCommand = Monster_Commands.wPlayClass2
                    ThisValueCount = 1
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsNumber, ThisValue, False) Then
                            ' wPlayClass2 is kept as a Single, so a fractional value survives.
                            ReturnMonster.wPlayClass2 = CSng(ThisValue(0))
                            If ThisValue.Length > ThisValueCount Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, ThisValue.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If

                    ' FallItems_Plus takes its whole value as one string split on single spaces.
                    ' The first token must be numeric and becomes FallItems_PlusRate, and the
                    ' second becomes FallItems_PlusItem. Example: 30 followed by an item code
                    ' gives rate 30 and that code. With only one token, or a non-numeric first
                    ' token, both fields keep their previous values and a Drop_Error___ is logged.
                    ThisCommand = Monster_Commands.FallItems_Plus
                    ThisValueCount = 2
                    If Line.Trim.StartsWith(ThisCommand) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, ThisCommand, CMDParse.ValueType.AsString, ThisValue, False) Then
                            Dim GetSplit() As String = ThisValue(0).ToString.Split(Chr(32))
                            If GetSplit.Length > 1 Then
                                If Not IsNumeric(GetSplit(0)) Then
                                    Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "FallItems_Plus have to start with a numeric Value. FallItems_Plus will be ignored! ", Logfile.ErrorType.Drop_Error___)
                                Else
                                    ReturnMonster.FallItems_PlusRate = CInt(GetSplit(0))
                                    ReturnMonster.FallItems_PlusItem = GetSplit(1)
                                End If
                            Else
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "FallItems_Plus need 2 Values!. FallItems_Plus will be ignored! ", Logfile.ErrorType.Drop_Error___)
                            End If

                            ' The surplus check counts split tokens rather than GetValue entries,
                            ' so a third token logs expected 2 and is otherwise ignored. Empty
                            ' tokens from repeated spaces also count.
                            If GetSplit.Length > ThisValueCount Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(Monster_Commands)), Line, ThisValueCount, GetSplit.Length), Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, ReturnMonster, LineCount, Line, "Error in Parsing Monster Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If

                    ' FallItems may appear many times, and each accepted line becomes one
                    ' DropItems entry appended to _FallItems in file order. Because the constant
                    ' ends in a space, AllSeeItem, FallItemMax and FallItems_Plus lines do not
                    ' enter this block.
                    If Line.Trim.StartsWith(Monster_Commands.FallItems) Then
                        Dim ThisValue() As Object = {Nothing}
                        If CMDParse.GetValue(Line, Monster_Commands.FallItems, CMDParse.ValueType.AsString, ThisValue, False) Then
                            Dim ItemStr As String = CStr(ThisValue(0))
                            ' Token 0 is the drop rate; the remaining tokens are either a gold
                            ' specification or item codes.
                            Dim ItemStrSplit() As String = ItemStr.Split(Chr(32))
                            ' No entry is added for a line with a non-numeric rate. In the item
                            ' branch, CInt of the same token throws and the line's Catch records
                            ' it; in the gold branch, either CInt throws or no accepted shape
                            ' matches.
                            If Not IsNumeric(ItemStrSplit(0)) Then
                                Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Warning at DropCommand: there is no Droprate! This dropline will be ignored!"), Logfile.ErrorType.Drop_Error___)
                            End If

                            ' The gold token is the _DropGold constant without its trailing space.
                            ' A gold line is accepted only as rate, gold token and one or two
                            ' amounts; any other token count adds nothing and logs nothing.
                            If ThisValue(0).ToString.Trim.Contains("µ·") Then
                                ' Four tokens: rate, gold token and two amounts. Example: 10, gold
                                ' token, 100, 500 gives Rate 10 and the single item GOLD 100 500.
                                ' UpdateMonsterTextFile turns GOLD back into the gold token when
                                ' writing.
                                If ItemStrSplit.Length = 4 Then
                                    If ItemStrSplit(1).Trim = "µ·" Then
                                        Dim DropItm As New DropItems
                                        DropItm.Rate = CInt(ItemStrSplit(0))
                                        DropItm.Items = New List(Of String)
                                        DropItm.Items.Add(String.Format("GOLD {0} {1}", ItemStrSplit(2), ItemStrSplit(3)))
                                        ReturnMonster._FallItems.Add(DropItm)
                                    End If
                                End If

                                ' Three tokens: rate, gold token and one amount. The stored item
                                ' keeps a space after the amount, for example GOLD 100 followed by
                                ' a space.
                                If ItemStrSplit.Length = 3 Then
                                    If ItemStrSplit(1).Trim = "µ·" Then
                                        Dim DropItm As New DropItems
                                        DropItm.Rate = CInt(ItemStrSplit(0))
                                        DropItm.Items = New List(Of String)
                                        DropItm.Items.Add(String.Format("GOLD {0} ", ItemStrSplit(2)))
                                        ReturnMonster._FallItems.Add(DropItm)
                                    End If
                                End If
                            Else
                                ' Item drops: every token after the rate becomes an item of the
                                ' same entry, so one line can list several items that share one
                                ' rate.
                                Dim DropItm As New DropItems
                                DropItm.Items = New List(Of String)
                                DropItm.Rate = CInt(ItemStrSplit(0))

                                For ItemIndex As Integer = 1 To ItemStrSplit.Length - 1
                                    ' Empty tokens from repeated or trailing spaces are skipped
                                    ' rather than stored as items.
                                    If ItemStrSplit(ItemIndex).Length = 0 Then Continue For
                                    ' The empty-drop token, which is the _DropEmpty constant
                                    ' without its space, is rewritten to EMPTY before the
                                    ' existence check, so Variablen.ItemExist has to recognise
                                    ' EMPTY. A missing item is only logged: it is still added,
                                    ' upper-cased and trimmed.
                                    If Not Variablen.ItemExist(ItemStrSplit(ItemIndex).Replace("¾øÀ½", "EMPTY")) Then
                                        Logfile.AddError(FileName, ReturnMonster, LineCount, Line, String.Format("Drop warning: Item <{0}> does not exist! at File {1} in Line {2}", ItemStrSplit(ItemIndex), IO.Path.GetFileName(FileName), LineCount), Logfile.ErrorType.Drop_Error___)
                                    End If
                                    DropItm.Items.Add(ItemStrSplit(ItemIndex).Replace("¾øÀ½", "EMPTY").ToUpper.Trim)
                                Next
                                ReturnMonster._FallItems.Add(DropItm)
                            End If
                        End If

                    End If
                Catch ex1 As Exception
                    ' The exception message becomes the logged text. Blocks after the failing one
                    ' do not run for this line because they share the same Try.
                    Logfile.AddError(FileName, ReturnMonster, LineCount, Line, ex1.Message, Logfile.ErrorType.Fatal_Error__)
                End Try

            End If


        Next
        Return ReturnMonster
    End Function

    ''' <summary>
    ''' Returns Nothing only when the file does not exist. Otherwise the whole file is read into
    ''' memory in code page 1252 and parsed, so even a file full of errors yields a MonsterData.
    ''' </summary>
    Public Shared Function Load(ByVal FileName As String) As MonsterData
        Dim ReturnMonster As MonsterData = Nothing
        If Not IO.File.Exists(FileName) Then Return Nothing
        Dim sR As New StreamReader(FileName, Encoding.GetEncoding(1252))
        RaiseEvent LoadingMonster(IO.Path.GetFileName(FileName))
        Dim TextFile As New List(Of String)
        ' Peek returns -1 at the end of the stream, so the loop reads every line, including a last
        ' line without a line break.
        While Not sR.Peek = -1
            TextFile.Add(sR.ReadLine)
        End While
        sR.Close()
        ' Parse gets the full path and uses it as given in error messages; the stored FileName is
        ' reduced to the bare name.
        ReturnMonster = Parse(TextFile, FileName)


        Return ReturnMonster
    End Function

    ''' <summary>
    ''' Writes the fields of ThisMonster back into its text by filling the BaseMonster.txt template,
    ''' then replaces ThisMonster with a fresh Parse of that text, which is why the parameter is
    ''' ByRef. It returns False, restoring the loaded text, when the template lacks any starred
    ''' Monster_Commands constant; otherwise it returns True. The linked Zhoon is saved here, but
    ''' the monster file itself is written only by a later SaveMonsterFile.
    ''' </summary>
    Public Shared Function UpdateMonsterTextFile(ByRef ThisMonster As MonsterData) As Boolean
        Dim ReturnBool As Boolean = False

        Dim LoadedLines As Integer = ThisMonster._FullTextFile.Count - 1
        Dim NewTextFile As New List(Of String)

        Dim IsFallItems As Boolean = False
        ' The template replaces the loaded text, so any line of the original file that is not in
        ' the template is lost after this step. A template that lacks a command gives the loaded
        ' text back.
        Dim LoadedText As List(Of String) = ThisMonster._FullTextFile
        ThisMonster._FullTextFile = GetBaseMonster()

        Dim wasIn As Boolean = False
        Dim AllCommandsIn As Boolean = True
        ' Every starred constant must have a template line after whitespace collapse, otherwise
        ' its field would have nowhere to be written. Each missing command is logged and raises
        ' its own message box, so several gaps mean several boxes.
        For Each CurCommand As System.Reflection.FieldInfo In GetType(Monster_Commands).GetFields
            ' Only constants starting with "*" are command lines in the template.
            If Not CStr(CurCommand.GetValue(GetType(Monster_Commands))).StartsWith("*") Then Continue For
            wasIn = False
            For Each TextLine As String In ThisMonster._FullTextFile
                ' Template lines are collapsed the same way Parse collapses input, so tab-aligned
                ' template columns still match the single-space constants.
                TextLine = System.Text.RegularExpressions.Regex.Replace(TextLine, "[ \t]+", " ")
                If TextLine.StartsWith(CStr(CurCommand.GetValue(GetType(Monster_Commands)))) Then
                    wasIn = True
                End If
            Next
            If Not wasIn Then
                AllCommandsIn = False
                Logfile.Write(String.Format("Error saving monster {0}! Cant find Command {1}(Name: {2} in BaseMonsterFile! Please add this Command in BaseMonsterFile!", ThisMonster.FileName, CurCommand.GetValue(GetType(Monster_Commands)), CurCommand.Name), Logfile.Priority.Message, Nothing)
                MessageBox.Show(String.Format("Error in saving monster! No data changed in file {0}! Please check the Logfile!", ThisMonster.FileName), "Save monster", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Next

        ' Restoring LoadedText undoes the template swap above, so a failed update leaves
        ' _FullTextFile exactly as loaded and all fields untouched.
        If Not AllCommandsIn Then
            ThisMonster._FullTextFile = LoadedText
            Return False
        End If

        ' The template decides the layout of the output: lines come out in template order, and
        ' each starred line is rewritten from the field whose prefix it starts with. A starred
        ' template line that matches none of the prefixes below adds nothing to NewTextFile.
        For n As Integer = 0 To ThisMonster._FullTextFile.Count - 1
            Dim TextLine As String = ThisMonster._FullTextFile(n)
            If TextLine.StartsWith("*") Then
                ' Each literal prefix below equals the matching Monster_Commands constant. A
                ' command listed twice in the template produces two output lines with the same
                ' value.
                TextLine = System.Text.RegularExpressions.Regex.Replace(TextLine, "[ \t]+", " ")
                '*¸ó½ºÅÍÁ¾Á· µðº£·Î¸®¾Æ
                Dim ThisCommand As String = ""
                ' Integer and Single fields are both widened into a Nullable(Of Single), so one
                ' UpdateCommand overload serves every numeric command. A field that Parse left
                ' Nothing is passed on as Nothing.
                Dim ThisFloatValue As Nullable(Of Single) = Nothing
                ThisCommand = "*Èí¼öÀ² "
                ThisFloatValue = ThisMonster.Absorb
                ' A command line reaches the output only through UpdateCommand, which gets the
                ' template line, the prefix, the value or values and NewTextFile. It is called
                ' only when the prefix matches, so this method relies on it to append the written
                ' line.
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisFloatValue, NewTextFile, GetType(Monster_Commands))

                ThisCommand = "*È°µ¿½Ã°£ "

                Dim ThisStringValue As String = ThisMonster.ActiveHour

                ' The text overloads take an extra Boolean. It is True for Name, lpDialogMessage,
                ' szModelName, szModelName2, szName and szNextFile, and False for every other text
                ' command.
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisStringValue, False, NewTextFile, GetType(Monster_Commands))

                ThisCommand = "*¾ÆÀÌÅÛ¸ðµÎ "

                ' Boolean fields go straight to a Boolean overload without a Nullable wrapper,
                ' because Parse always leaves them True or False.
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisMonster.AllSeeItem, NewTextFile, GetType(Monster_Commands))

                ' Built with the same ChrW expression as Monster_Commands.ArrowPosi, so the two
                ' strings compare equal.
                ThisCommand = "*È" & ChrW(&HAD) & "¸éº¸Á¤ "
                ThisFloatValue = ThisMonster.ArrowPosiValue1
                Dim ThisFloatValue2 As Nullable(Of Single) = ThisMonster.ArrowPosiValue2
                ' Two-value commands pass a second Nullable. ThisFloatValue2 is reassigned before
                ' every two-value call, so a value from an earlier command never leaks into a
                ' later one.
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisFloatValue, ThisFloatValue2, NewTextFile, GetType(Monster_Commands))

                ThisCommand = "*°ø°Ý·Â "
                ThisFloatValue = ThisMonster.Attack_DamageMin
                ThisFloatValue2 = ThisMonster.Attack_DamageMax
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisFloatValue, ThisFloatValue2, NewTextFile, GetType(Monster_Commands))

                ThisCommand = "*¸íÁß·Â "
                ThisFloatValue = ThisMonster.Attack_Rating
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisFloatValue, NewTextFile, GetType(Monster_Commands))

                ThisCommand = "*°ø°Ý¼Óµµ "
                ThisFloatValue = ThisMonster.Attack_SpeedMin
                ThisFloatValue2 = ThisMonster.Attack_SpeedMax
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisFloatValue, ThisFloatValue2, NewTextFile, GetType(Monster_Commands))

                ThisCommand = "*ºí·°À² "
                ThisFloatValue = ThisMonster.Chance_Block
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisFloatValue, NewTextFile, GetType(Monster_Commands))

                ThisCommand = "*±¸º°ÄÚµå "
                ThisFloatValue = ThisMonster.ClassCode
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisFloatValue, NewTextFile, GetType(Monster_Commands))

                ' Both stun prefixes are written from the single DamageStunPers field, mirroring
                ' Parse, which stores both into it.
                ThisCommand = "*½ºÅÏÀ² "
                ThisFloatValue = ThisMonster.DamageStunPers
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisFloatValue, NewTextFile, GetType(Monster_Commands))

                ThisCommand = "*½ºÅÏ·ü "
                ThisFloatValue = ThisMonster.DamageStunPers
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisFloatValue, NewTextFile, GetType(Monster_Commands))

                ThisCommand = "*¹æ¾î·Â "
                ThisFloatValue = ThisMonster.Defence
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisFloatValue, NewTextFile, GetType(Monster_Commands))

                ThisCommand = "*ÀÌº¥Æ®¾ÆÀÌÅÛ "
                ThisStringValue = ThisMonster.dwEvnetItem
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisStringValue, False, NewTextFile, GetType(Monster_Commands))

                ThisCommand = "*ÀÌº¥Æ®ÄÚµå "
                ThisFloatValue = ThisMonster.EventCode
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisFloatValue, NewTextFile, GetType(Monster_Commands))

                ThisCommand = "*ÀÌº¥Æ®Á¤º¸ "
                ThisFloatValue = ThisMonster.EventInfo
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisFloatValue, NewTextFile, GetType(Monster_Commands))

                ThisCommand = "*°æÇèÄ¡ "
                ThisFloatValue = ThisMonster.Exp
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisFloatValue, NewTextFile, GetType(Monster_Commands))

                ThisCommand = "*¾ÆÀÌÅÛÄ«¿îÅÍ "
                ThisFloatValue = ThisMonster.FallItemMax
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisFloatValue, NewTextFile, GetType(Monster_Commands))

                ' Drop lines are regenerated rather than updated. The template's FallItems line
                ' becomes a marker line holding \\FallItems, followed by one line per _FallItems
                ' entry in list order; with an empty list, only the marker remains.
                ThisCommand = "*¾ÆÀÌÅÛ "
                If TextLine.StartsWith(ThisCommand) Then
                    NewTextFile.Add("\\FallItems")
                    For Each Item As DropItems In ThisMonster._FallItems
                        ' ThisCommand already ends in a space, so each line has the prefix, two
                        ' spaces and the rate, which Parse collapses on the next load. Example:
                        ' Rate 25 with items A1 and EMPTY becomes the prefix, 25, A1 and the
                        ' empty-drop token, each followed by a space.
                        TextLine = ThisCommand & " " & CStr(Item.Rate) & " "
                        For Each Str As String In Item.Items
                            ' GOLD and EMPTY are mapped back to the file's own tokens that Parse
                            ' translated on reading, so the written file uses the same spelling as
                            ' the input.
                            Str = Str.Replace("GOLD", "µ·")
                            Str = Str.Replace("EMPTY", "¾øÀ½")
                            TextLine &= Str & " "
                        Next
                        NewTextFile.Add(TextLine)
                    Next
                End If

                ThisCommand = "*Ãß°¡¾ÆÀÌÅÛ "

                ' FallItems_Plus is rebuilt as rate, space and item when a rate was parsed.
                ' Without a rate, Nothing is passed, and UpdateCommand decides how to handle the
                ' absent value.
                ThisStringValue = If(ThisMonster.FallItems_PlusRate.HasValue, ThisMonster.FallItems_PlusRate & " " & ThisMonster.FallItems_PlusItem, Nothing)
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisStringValue, False, NewTextFile, GetType(Monster_Commands))

                ThisCommand = "*Á¶Á÷ "

                ThisFloatValue = ThisMonster.GenerateGroupMin
                ThisFloatValue2 = ThisMonster.GenerateGroupMax

                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisFloatValue, ThisFloatValue2, NewTextFile, GetType(Monster_Commands))

                ThisCommand = "*Áö´É "
                ThisFloatValue = ThisMonster.IQ
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisFloatValue, NewTextFile, GetType(Monster_Commands))

                ThisCommand = "*¾ðµ¥µå "
                ThisStringValue = ThisMonster.IsUndead
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisStringValue, False, NewTextFile, GetType(Monster_Commands))

                ThisCommand = "*·¹º§ "
                ThisFloatValue = ThisMonster.Level
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisFloatValue, NewTextFile, GetType(Monster_Commands))

                ThisCommand = "*»ý¸í·Â "
                ThisFloatValue = ThisMonster.Life
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisFloatValue, NewTextFile, GetType(Monster_Commands))

                ' Life2 is written from the same Life field as the Life prefix, so both lines
                ' carry one value.
                ThisCommand = "*¶óÀÌÇÁ "
                ThisFloatValue = ThisMonster.Life
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisFloatValue, NewTextFile, GetType(Monster_Commands))

                ThisCommand = "*´ëÈ" & ChrW(&HAD) & " "
                ThisStringValue = ThisMonster.lpDialogMessage
                ' The dialog text is written with True as the Boolean argument, the same as for
                ' the other free-text and file-name commands.
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisStringValue, True, NewTextFile, GetType(Monster_Commands))

                ThisCommand = "*ÀÌµ¿·Â "
                ThisFloatValue = ThisMonster.Move_Speed
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisFloatValue, NewTextFile, GetType(Monster_Commands))

                ThisCommand = "*ÀÌµ¿¹üÀ§ "
                ThisFloatValue = ThisMonster.MoveRange
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisFloatValue, NewTextFile, GetType(Monster_Commands))

                ThisCommand = "*Name "
                ThisStringValue = ThisMonster.Name
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisStringValue, True, NewTextFile, GetType(Monster_Commands))

                ThisCommand = "*Ç°¼º "
                ThisStringValue = ThisMonster.Nature
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisStringValue, False, NewTextFile, GetType(Monster_Commands))

                ThisCommand = "*¹°¾àº¸À¯¼ö "
                ThisFloatValue = ThisMonster.PotionCount
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisFloatValue, NewTextFile, GetType(Monster_Commands))

                ThisCommand = "*¹°¾àº¸À¯·ü "
                ThisFloatValue = ThisMonster.PotionPercent
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisFloatValue, NewTextFile, GetType(Monster_Commands))

                ThisCommand = "*½Ã¾ß "
                ThisFloatValue = ThisMonster.Real_Sight
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisFloatValue, NewTextFile, GetType(Monster_Commands))

                ThisCommand = "*»ýÃ¼ "
                ThisFloatValue = ThisMonster.Resistance_sITEMINFO_BIONIC
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisFloatValue, NewTextFile, GetType(Monster_Commands))

                ThisCommand = "*Áöµ¿·Â "
                ThisFloatValue = ThisMonster.Resistance_sITEMINFO_EARTH
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisFloatValue, NewTextFile, GetType(Monster_Commands))

                ThisCommand = "*ºÒ "
                ThisFloatValue = ThisMonster.Resistance_sITEMINFO_FIRE
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisFloatValue, NewTextFile, GetType(Monster_Commands))

                ThisCommand = "*¾óÀ½ "
                ThisFloatValue = ThisMonster.Resistance_sITEMINFO_ICE
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisFloatValue, NewTextFile, GetType(Monster_Commands))

                ThisCommand = "*¹ø°³ "
                ThisFloatValue = ThisMonster.Resistance_sITEMINFO_LIGHTING
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisFloatValue, NewTextFile, GetType(Monster_Commands))

                ThisCommand = "*µ¶ "
                ThisFloatValue = ThisMonster.Resistance_sITEMINFO_POISON
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisFloatValue, NewTextFile, GetType(Monster_Commands))

                ThisCommand = "*¹° "
                ThisFloatValue = ThisMonster.Resistance_sITEMINFO_WATER
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisFloatValue, NewTextFile, GetType(Monster_Commands))

                ThisCommand = "*¹Ù¶÷ "
                ThisFloatValue = ThisMonster.Resistance_sITEMINFO_WIND
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisFloatValue, NewTextFile, GetType(Monster_Commands))

                ThisCommand = "*°ø°Ý¹üÀ§ "
                ThisFloatValue = ThisMonster.Shooting_Range
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisFloatValue, NewTextFile, GetType(Monster_Commands))

                ThisCommand = "*¸ðµ¨Å©±â "
                ThisFloatValue = ThisMonster.Size
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisFloatValue, NewTextFile, GetType(Monster_Commands))

                ThisCommand = "*Å©±â "
                ThisStringValue = ThisMonster.SizeLevel
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisStringValue, False, NewTextFile, GetType(Monster_Commands))

                ThisCommand = "*ÀúÁÖ±â¼ú "
                ThisFloatValue = ThisMonster.SkillCurse
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisFloatValue, NewTextFile, GetType(Monster_Commands))

                ThisCommand = "*±â¼ú°ø°Ý·Â "
                ThisFloatValue = ThisMonster.SkillDamageMin
                ThisFloatValue2 = ThisMonster.SkillDamageMax
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisFloatValue, ThisFloatValue2, NewTextFile, GetType(Monster_Commands))

                ThisCommand = "*±â¼ú°ø°Ý°Å¸® "
                ThisFloatValue = ThisMonster.SkillDistance
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisFloatValue, NewTextFile, GetType(Monster_Commands))

                ThisCommand = "*±â¼ú°ø°Ý¹üÀ§ "
                ThisFloatValue = ThisMonster.SkillRange
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisFloatValue, NewTextFile, GetType(Monster_Commands))

                ThisCommand = "*±â¼ú°ø°Ý·ü "
                ThisFloatValue = ThisMonster.SkillRating
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisFloatValue, NewTextFile, GetType(Monster_Commands))

                ThisCommand = "*È¿°úÀ½ "
                ThisStringValue = ThisMonster.SoundEffect
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisStringValue, False, NewTextFile, GetType(Monster_Commands))

                ThisCommand = "*¼Ò¸® "
                ThisStringValue = ThisMonster.SoundEffect
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisStringValue, False, NewTextFile, GetType(Monster_Commands))

                ThisCommand = "*Æ¯¼ö°ø°Ý·ü "
                ThisFloatValue = ThisMonster.SpAttackPercetage
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisFloatValue, NewTextFile, GetType(Monster_Commands))

                ' This literal has no trailing space, matching the State constant, so any template
                ' line that starts with these characters is written from State.
                ThisCommand = "*¼Ó¼º"
                ThisStringValue = ThisMonster.State
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisStringValue, False, NewTextFile, GetType(Monster_Commands))

                ThisCommand = "*¸ð¾çÆÄÀÏ "
                ThisStringValue = ThisMonster.szModelName
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisStringValue, True, NewTextFile, GetType(Monster_Commands))

                ThisCommand = "*¿¹ºñ¸ðµ¨ "
                ThisStringValue = ThisMonster.szModelName2
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisStringValue, True, NewTextFile, GetType(Monster_Commands))

                ThisCommand = "*ÀÌ¸§ "
                ThisStringValue = ThisMonster.szName
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisStringValue, True, NewTextFile, GetType(Monster_Commands))

                ThisCommand = "*¿¬°áÆÄÀÏ "
                ThisStringValue = ThisMonster.szNextFile
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisStringValue, True, NewTextFile, GetType(Monster_Commands))

                ThisCommand = "*¸ó½ºÅÍÁ¾Á· "
                ThisStringValue = ThisMonster.Type
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisStringValue, False, NewTextFile, GetType(Monster_Commands))

                ThisCommand = "*µÎ¸ñ "
                ' wPlayClass goes through the Boolean overload; wPlayClass2 below is a separate
                ' numeric command.
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisMonster.wPlayClass, NewTextFile, GetType(Monster_Commands))

                ThisCommand = "*°è±Þ "
                ThisFloatValue = ThisMonster.wPlayClass2
                If TextLine.StartsWith(ThisCommand) Then CMDParse.UpdateCommand(TextLine, ThisCommand, ThisFloatValue, NewTextFile, GetType(Monster_Commands))

                ' MoveType and ExtraGold hold no field value, so their template lines are kept as they are.
                If TextLine.StartsWith(Monster_Commands.MoveType) Or TextLine.StartsWith(Monster_Commands.ExtraGold) Then NewTextFile.Add(ThisMonster._FullTextFile(n))

            Else
                ' Non-starred template lines, such as comments and blank lines, are copied
                ' unchanged. Together with the starred lines handled above, they are the only
                ' lines that reach the output.
                NewTextFile.Add(TextLine)
            End If
        Next

        Try
            ' Saves the linked Zhoon under the monsters folder with the szNextFile name. Any
            ' exception here is swallowed, so a failed Zhoon save never changes the result of the
            ' update.
            ThisMonster.ZhoonName.Save(IO.Path.Combine(Variablen.PathOfMonsters, ThisMonster.szNextFile))
        Catch ex As Exception
        End Try

        ' Re-parsing refreshes every field and error list from the rebuilt text, and problems in
        ' that text are logged again. Fields that Parse never sets, such as _DisplayName and
        ' AttackCritical, come back as Nothing on the new object.
        ThisMonster._FullTextFile = NewTextFile
        ' Because ThisMonster is ByRef, the caller's variable now points to the new object; other
        ' references to the old object still see the old fields, with the new text.
        ThisMonster = Monster.Parse(NewTextFile, IO.Path.Combine(Variablen.PathOfMonsters, ThisMonster.FileName))

        Return True
    End Function

#Region "Save"

    ''' <summary>
    ''' Writes _FullTextFile to disk and returns True on success. By default it moves the existing
    ''' file into a backup folder beside it first. Field values are not consulted, so edits must be
    ''' moved into the text by UpdateMonsterTextFile beforehand.
    ''' </summary>
    Public Shared Function SaveMonsterFile(ByVal MonsterToSave As MonsterData, Optional ByVal CreateBackup As Boolean = True, Optional ByVal FileName As String = Nothing) As Boolean
        Dim RetVal As Boolean = False
        Dim SWriter As StreamWriter = Nothing
        Dim ThisMonsterLine As String
        ' In VB, comparing a String with Nothing treats Nothing as an empty string, so both an
        ' omitted and an empty FileName fall back to the monsters folder combined with
        ' MonsterToSave.FileName.
        If FileName = Nothing Then
            FileName = IO.Path.Combine(Variablen.PathOfMonsters, MonsterToSave.FileName)
        End If
        Try
            ' The backup moves rather than copies the old file, so between the move and the write
            ' below nothing exists at the original path. If the write fails, only the backup holds
            ' the old content.
            If IO.File.Exists(FileName) And CreateBackup Then
                If Not IO.Directory.Exists(IO.Path.Combine(IO.Path.GetDirectoryName(FileName), "PriTaTor_Backup")) Then
                    IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetDirectoryName(FileName), "PriTaTor_Backup"))
                End If
                ' The backup name puts a timestamp accurate to the second and a backup marker in
                ' front of the file name. File.Move throws when that name already exists, as with
                ' two saves within one second, and the Catch then reports the save as failed.
                IO.File.Move(FileName, IO.Path.Combine(IO.Path.GetDirectoryName(FileName) & "\PriTaTor_Backup", DateTime.Now.ToString("yyyy_MM_dd_HH_mm_ss_BackUp_") & IO.Path.GetFileName(FileName)))
            End If
            ' Overwrites the target rather than appending, and uses code page 1252, the same
            ' encoding Load reads, so characters survive a load and save cycle unchanged.
            SWriter = New StreamWriter(FileName, False, Encoding.GetEncoding(1252))
            For Each ThisMonsterLine In MonsterToSave._FullTextFile
                SWriter.WriteLine(ThisMonsterLine)
            Next
            SWriter.Close()
            SWriter.Dispose()
            RetVal = True
        Catch ex As Exception
            ' Disposal is attempted on its own and its exceptions are ignored, so the log entry
            ' and the message box still follow.
            If SWriter IsNot Nothing Then
                Try
                    SWriter.Dispose()
                Catch
                End Try
            End If
            Logfile.Write(String.Format("Error saving monster {0}", MonsterToSave.FileName), Logfile.Priority.Exception, ex)
            MessageBox.Show("Error saving monster " & MonsterToSave.FileName & vbNewLine & "Please check logfile!")
        End Try
        ' True only when every line was written and the writer closed without an exception.
        Return RetVal
    End Function


    ''' <summary>
    ''' Reports every starred Monster_Commands constant that has no line in BaseMonster.txt, shows
    ''' its field name in a message box, and returns True when at least one is missing. It runs the
    ''' same check as the start of UpdateMonsterTextFile without touching any monster.
    ''' </summary>
    Shared Function CommandMissing() As Boolean
        Dim RetVal As Boolean = False
        Dim BaseMonster As List(Of String)
        BaseMonster = GetBaseMonster()
        For Each CurCommand As System.Reflection.FieldInfo In GetType(Monster_Commands).GetFields
            ' Missing starts True only for starred constants, so non-command constants such as
            ' _DropGold and _DropEmpty can never be reported.
            Dim Missing As Boolean = CurCommand.GetValue(GetType(Monster_Commands)).ToString.StartsWith("*")
            For Each TextLine As String In BaseMonster
                TextLine = System.Text.RegularExpressions.Regex.Replace(TextLine, "[ \t]+", " ")
                If CurCommand.GetValue(GetType(Monster_Commands)).ToString.StartsWith("*") Then
                    If TextLine.StartsWith(CStr(CurCommand.GetValue(GetType(Monster_Commands)))) Then
                        Missing = False
                    End If
                End If
            Next
            ' One message box per missing command; the loop continues, so every gap is shown
            ' before the method returns.
            If Missing Then
                RetVal = True
                MsgBox(CurCommand.Name)
            End If
        Next
        Return RetVal

    End Function

    ''' <summary>
    ''' Reads BaseMonster.txt from the application's start-up folder in code page 1252 on every
    ''' call. A missing file makes the StreamReader throw, and neither caller in this class catches
    ''' that exception.
    ''' </summary>
    Public Shared Function GetBaseMonster() As List(Of String)
        Dim RetVal As New List(Of String)
        Dim FReader As New StreamReader(Application.StartupPath & "\BaseMonster.txt", Encoding.GetEncoding(1252))
        While Not FReader.Peek = -1
            RetVal.Add(FReader.ReadLine)
        End While
        FReader.Close()
        Return RetVal
    End Function

#End Region

    ''' <summary>
    ''' Parsed form of one monster file: one field per command, plus the raw text, the drop entries
    ''' and the error lists. It is marked Serializable, so binary serialization succeeds only if
    ''' every type it holds, including Zhoon, is serializable too.
    ''' </summary>
    <Serializable>
    Public Class MonsterData


        ''' <summary>
        ''' Error lists created empty by Parse; a MonsterData constructed any other way holds them
        ''' as Nothing until they are assigned.
        ''' </summary>
        Public _IsCorrupt As MonsterError
        Public FileName As String
        'Monster Related
        Public szName As String
        ''' <summary>
        ''' A Nullable field stays Nothing when the file lacks its command. This keeps an absent
        ''' command distinct from a zero value when UpdateMonsterTextFile passes the field on.
        ''' </summary>
        Public Size As Nullable(Of Single)
        ''' <summary>
        ''' wPlayClass and AllSeeItem are plain Booleans, so an absent command and a False value
        ''' cannot be told apart.
        ''' </summary>
        Public wPlayClass As Boolean
        Public Level As Nullable(Of Integer)
        Public AllSeeItem As Boolean
        Public ClassCode As Nullable(Of Integer)

        Public GenerateGroupMin As Nullable(Of Integer)
        Public GenerateGroupMax As Nullable(Of Integer)

        ''' <summary>
        ''' IQ, Real_Sight and Life are Singles, but Parse fills them with CInt, so they only ever
        ''' hold whole numbers after a load.
        ''' </summary>
        Public IQ As Nullable(Of Single)
        Public Nature As String
        Public Real_Sight As Nullable(Of Single)
        Public Life As Nullable(Of Single)

        Public lpDialogMessage As String
        Public MoveRange As Nullable(Of Integer)

        Public SoundEffect As String
        Public Exp As Nullable(Of Integer)
        Public IsUndead As String
        Public State As String
        Public [Type] As String


        Public Attack_SpeedMin As Nullable(Of Single)
        Public Attack_SpeedMax As Nullable(Of Single)
        Public Attack_DamageMin As Nullable(Of Integer)
        Public Attack_DamageMax As Nullable(Of Integer)
        Public SkillDamageMin As Nullable(Of Integer)
        Public SkillDamageMax As Nullable(Of Integer)
        Public AttackCritical As Nullable(Of Integer)
        Public Attack_Rating As Nullable(Of Integer)
        Public SkillCurse As Nullable(Of Integer)
        Public SkillRating As Nullable(Of Integer)
        Public Defence As Nullable(Of Integer)
        Public Absorb As Nullable(Of Integer)
        Public Chance_Block As Nullable(Of Integer)
        Public Resistance_sITEMINFO_BIONIC As Nullable(Of Integer)
        Public Resistance_sITEMINFO_LIGHTING As Nullable(Of Integer)
        Public Resistance_sITEMINFO_ICE As Nullable(Of Integer)
        Public Resistance_sITEMINFO_FIRE As Nullable(Of Integer)
        Public Resistance_sITEMINFO_POISON As Nullable(Of Integer)
        Public Resistance_sITEMINFO_EARTH As Nullable(Of Integer)
        Public Resistance_sITEMINFO_WATER As Nullable(Of Integer)
        Public Resistance_sITEMINFO_WIND As Nullable(Of Integer)

        Public SpAttackPercetage As Nullable(Of Integer)
        Public FallItemMax As Nullable(Of Integer)

        ''' <summary>
        ''' FallItems_PlusRate and FallItems_PlusItem are set together, and only when the
        ''' FallItems_Plus value has a numeric first token and at least two tokens.
        ''' </summary>
        Public FallItems_PlusRate As Nullable(Of Integer)
        Public FallItems_PlusItem As String
        ''' <summary>
        ''' One entry per accepted FallItems line, in file order. UpdateMonsterTextFile writes this
        ''' list back in the same order.
        ''' </summary>
        Public _FallItems As List(Of DropItems)

        Public szNextFile As String
        ''' <summary>
        ''' Never Nothing after Parse: it holds either the default empty Zhoon or the one loaded
        ''' from szNextFile.
        ''' </summary>
        Public ZhoonName As Zhoon

        Public ActiveHour As String
        Public Shooting_Range As Nullable(Of Integer)
        Public SkillDistance As Nullable(Of Integer)
        Public SkillRange As Nullable(Of Integer)
        Public EventCode As Nullable(Of Integer)
        Public dwEvnetItem As String
        Public EventInfo As Nullable(Of Integer)
        Public ArrowPosiValue1 As Nullable(Of Integer)
        Public ArrowPosiValue2 As Nullable(Of Integer)
        Public Move_Speed As Nullable(Of Single)
        Public Name As String
        Public PotionCount As Nullable(Of Integer)
        Public szModelName2 As String
        Public wPlayClass2 As Nullable(Of Single)
        Public PotionPercent As Nullable(Of Integer)

        Public SizeLevel As String
        Public szModelName As String
        Public DamageStunPers As Nullable(Of Integer)

        ''' <summary>
        ''' The text that SaveMonsterFile writes: the raw lines after Parse, or the filled template
        ''' after UpdateMonsterTextFile.
        ''' </summary>
        Public _FullTextFile As List(Of String)
        Public _DisplayName As String

    End Class

#Region "mbyValue & Co"

    ''' <summary>
    ''' One drop line. Rate is the leading number, and Items holds the following item codes in upper
    ''' case, or a single GOLD entry for a gold drop. Because this is a Structure holding a List,
    ''' copies share the same Items list.
    ''' </summary>
    <Serializable>
    Public Structure DropItems
        Public Rate As Integer
        Public Items As List(Of String)
    End Structure

    ''' <summary>
    ''' Assigning this structure copies only the references to its lists, so two copies go on
    ''' sharing and filling the same lists.
    ''' </summary>
    <Serializable>
    Public Structure MonsterError
        Public Line As List(Of Integer)
        Public Command As List(Of String)
        Public ErrorMessage As List(Of String)
        Public Original_Line As List(Of String)
        Public Error_Type As List(Of Logfile.ErrorType)
    End Structure

    ''' <summary>
    ''' Table of command prefixes, enumerated by reflection as well as named directly. Every starred
    ''' constant here must also appear in BaseMonster.txt, or UpdateMonsterTextFile refuses to save.
    ''' The trailing space in each prefix is part of the match and must not be removed.
    ''' </summary>
    Public Structure Monster_Commands

        Public Const wPlayClass = "*µÎ¸ñ "
        Public Const Size = "*¸ðµ¨Å©±â "
        Public Const szName = "*ÀÌ¸§ "
        Public Const Level = "*·¹º§ "

        Public Const wPlayClass2 = "*°è±Þ "
        Public Const ClassCode = "*±¸º°ÄÚµå "
        Public Const GenerateGroup = "*Á¶Á÷ "

        Public Const IQ = "*Áö´É "
        Public Const Nature = "*Ç°¼º "

        Public Const Real_Sight = "*½Ã¾ß "
        Public Const Life = "*»ý¸í·Â "
        ''' <summary>
        ''' Second prefix for the Life field; Parse and UpdateMonsterTextFile both treat it as an
        ''' alias of Life.
        ''' </summary>
        Public Const Life2 = "*¶óÀÌÇÁ "

        Public Const Attack_Damage = "*°ø°Ý·Â "
        Public Const SkillDamage = "*±â¼ú°ø°Ý·Â "
        Public Const SkillRating = "*±â¼ú°ø°Ý·ü "
        Public Const SkillDistance = "*±â¼ú°ø°Ý°Å¸® "
        Public Const SkillRange = "*±â¼ú°ø°Ý¹üÀ§ "

        Public Const SkillCurse = "*ÀúÁÖ±â¼ú "
        Public Const Absorption = "*Èí¼öÀ² "
        Public Const Chance_Block = "*ºí·°À² "
        Public Const Defence = "*¹æ¾î·Â "
        Public Const Attack_Speed = "*°ø°Ý¼Óµµ "
        Public Const Attack_Rating = "*¸íÁß·Â "
        Public Const SpAttackPercetage = "*Æ¯¼ö°ø°Ý·ü "
        Public Const Shooting_Range = "*°ø°Ý¹üÀ§ "
        Public Const Resistance_sITEMINFO_BIONIC = "*»ýÃ¼ "
        Public Const Resistance_sITEMINFO_LIGHTING = "*¹ø°³ "
        Public Const Resistance_sITEMINFO_ICE = "*¾óÀ½ "
        Public Const Resistance_sITEMINFO_FIRE = "*ºÒ "
        Public Const Resistance_sITEMINFO_POISON = "*µ¶ "
        Public Const Resistance_sITEMINFO_WATER = "*¹° "
        Public Const Resistance_sITEMINFO_WIND = "*¹Ù¶÷ "
        Public Const Resistance_sITEMINFO_EARTH = "*Áöµ¿·Â "
        Public Const [Type] = "*¸ó½ºÅÍÁ¾Á· "
        Public Const IsUndead = "*¾ðµ¥µå "
        Public Const MoveRange = "*ÀÌµ¿¹üÀ§ "

        ''' <summary>
        ''' No block in Parse stores MoveType or ExtraGold. They are recognised, so they cause no
        ''' unknown-command error, and UpdateMonsterTextFile copies their template lines as they
        ''' stand.
        ''' </summary>
        Public Const MoveType = "*ÀÌµ¿Å¸ÀÔ "
        Public Const SoundEffect = "*È¿°úÀ½ "
        Public Const SoundEffect2 = "*¼Ò¸® "

        Public Const Exp = "*°æÇèÄ¡ "
        Public Const FallItemMax = "*¾ÆÀÌÅÛÄ«¿îÅÍ "
        Public Const FallItems = "*¾ÆÀÌÅÛ "
        Public Const FallItems_Plus = "*Ãß°¡¾ÆÀÌÅÛ "
        Public Const AllSeeItem = "*¾ÆÀÌÅÛ¸ðµÎ "
        ''' <summary>
        ''' _DropGold and _DropEmpty do not start with '*', so they are never treated as commands.
        ''' Parse and UpdateMonsterTextFile use the same tokens as literals without the trailing
        ''' space.
        ''' </summary>
        Public Const _DropGold = "µ· "
        Public Const _DropEmpty = "¾øÀ½ "
        ''' <summary>
        ''' The only command prefix without a trailing space, so it also matches any longer line
        ''' that starts with the same characters.
        ''' </summary>
        Public Const State = "*¼Ó¼º"
        Public Const szModelName = "*¸ð¾çÆÄÀÏ "
        Public Const Name = "*Name "
        Public Const ActiveHour = "*È°µ¿½Ã°£ "
        ''' <summary>
        ''' One character is spliced in with ChrW instead of being typed into the literal.
        ''' UpdateMonsterTextFile builds its prefix the same way, so the two strings compare equal;
        ''' lpDialogMessage below uses the same technique.
        ''' </summary>
        Public Const ArrowPosi = "*È" & ChrW(&HAD) & "¸éº¸Á¤ "
        Public Const SizeLevel = "*Å©±â "
        Public Const PotionCount = "*¹°¾àº¸À¯¼ö "
        Public Const PotionPercent = "*¹°¾àº¸À¯·ü "
        Public Const EventCode = "*ÀÌº¥Æ®ÄÚµå "
        Public Const EventInfo = "*ÀÌº¥Æ®Á¤º¸ "
        Public Const dwEvnetItem = "*ÀÌº¥Æ®¾ÆÀÌÅÛ "
        Public Const szModelName2 = "*¿¹ºñ¸ðµ¨ "
        Public Const ExtraGold = "*°ñµå "
        Public Const DamageStunPers = "*½ºÅÏÀ² "
        Public Const DamageStunPers2 = "*½ºÅÏ·ü "
        Public Const Move_Speed = "*ÀÌµ¿·Â "
        Public Const lpDialogMessage = "*´ëÈ" & ChrW(&HAD) & " "
        Public Const szNextFile = "*¿¬°áÆÄÀÏ "

    End Structure

    ''' <summary>
    ''' The two Nature values that Parse accepts without logging; any other text is stored and
    ''' reported.
    ''' </summary>
    Public Structure Monster_Nature
        Public Const good = "good"
        Public Const evil = "evil"
    End Structure

    ''' <summary>
    ''' The three ActiveHour values that Parse accepts without logging; any other text is stored and
    ''' reported.
    ''' </summary>
    Public Structure ActiveHours
        Public Const No = ""
        Public Const Day = "³·"
        Public Const Night = "¹ã"
    End Structure


    ''' <summary>
    ''' The SizeLevel values that the Select Case in Parse accepts without logging.
    ''' </summary>
    Public Structure Monster_SizeLevel
        Public Const Small = "¼ÒÇü"
        Public Const Medium = "ÁßÇü"
        Public Const Big = "Áß´ëÇü"
        Public Const Bigger = "´ëÇü"
        Public Const No = ""
    End Structure

    ''' <summary>
    ''' Values for the State command; Parse stores State text as read without comparing it with
    ''' these.
    ''' </summary>
    Public Structure Monster_State
        Public Const State_True = "Àû"
        Public Const State_False = ""
    End Structure

    ''' <summary>
    ''' The six Type values that the Select Case in Parse accepts without logging.
    ''' </summary>
    Public Structure Monster_Type
        Public Const Normal = ""
        Public Const Daemon = "µð¸Õ"
        Public Const Undead = "¾ðµ¥µå"
        Public Const Mutant = "¹ÂÅÏÆ®"
        Public Const Mechanic = "¸ÞÄ«´Ð"
        Public Const Iron = "¾ÆÀÌ¾ð"

    End Structure

    ''' <summary>
    ''' Values for the IsUndead command; Parse stores IsUndead text as read without comparing it
    ''' with these.
    ''' </summary>
    Public Structure Monster_Undead

        Public Const Normal = ""
        Public Const Undead = "À¯"
        Public Const Undead2 = "ÀÖÀ½"

    End Structure

#End Region

End Class
