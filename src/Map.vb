' Reads a map definition text file and its two binary sidecar files into a MapData, and writes an
' edited MapData back out. Parse keeps every raw line in _FullTextFile. It also turns recognised
' star commands into typed fields and lists of actors and bosses, and reports problems through
' Logfile.AddError. To save, UpdateMapTextFile first rebuilds _FullTextFile from the BaseMap.txt
' template and the current field values. SaveMapFile then moves any existing file into a backup
' folder and writes those lines. Commands are recognised everywhere by prefix matching against the
' iniCodes constants, which are found through reflection.
Imports System.Reflection

''' <summary>
''' Holds one parsed map. The fields in class MapData stay Nothing until Parse reads an existing map file.
''' </summary>
Public Class Map
    ''' <summary>
    ''' Collects parse problems for one map; Parse creates all five lists together before it reads
    ''' any line.
    ''' </summary>
    Public Structure MapError
        Dim Line As List(Of Integer)
        Dim Command As List(Of String)
        Dim ErrorMessage As List(Of String)
        Dim Original_Line As List(Of String)
        Dim Error_Type As List(Of Logfile.ErrorType)
    End Structure
    ''' <summary>
    ''' Parse forms sibling file names in the same folder by replacing the map file's extension with
    ''' one of these endings.
    ''' </summary>
    Public Structure MapFileEnding
        Public Shared ReadOnly SpawnMonster As String = ".spm"
        Public Shared ReadOnly SpawnPoint As String = ".spp"
        Public Shared ReadOnly SpawnCharacter As String = ".spc"
    End Structure
    ''' <summary>
    ''' Command prefixes that are compared with text read through code page 1252, so changing that
    ''' encoding would stop every command from matching. The constants ending in 2 are English
    ''' aliases that Parse rewrites to their partner before matching. Each constant ends in a space,
    ''' so a command matches only when a separator follows it, and a shorter prefix cannot match a
    ''' longer command that shares its start: *MAX_ACTOR_POS 5 does not start with "*MAX_ACTOR ".
    ''' </summary>
    Public Structure iniCodes
        Const LimitMax As String = "*ÃÖ´ëµ¿½ÃÃâÇö¼ö "
        Const LimitMax2 As String = "*MAX_ACTOR_POS "
        Const AppearingIntervall As String = "*ÃâÇö°£°Ý "
        Const OpenLimit As String = "*ÃâÇö¼ö "
        Const OpenLimit2 As String = "*MAX_ACTOR "
        Const rsMonster As String = "*Ãâ¿¬ÀÚ "
        Const rsMonster2 As String = "*ACTOR "
        Const AppearingBoss As String = "*Ãâ¿¬ÀÚµÎ¸ñ "
        Const AppearingBoss2 As String = "*BOSS_ACTOR "
    End Structure

    ''' <summary>
    ''' One spawn entry; Probability stays Nothing when the line gave no second value or a
    ''' non-numeric one.
    ''' </summary>
    Public Class Actor
        Public Monster As String
        Public Probability As Single?
    End Class
    ''' <summary>
    ''' One boss entry; BossMonster or BossGuards stays Nothing when that value is numeric, and
    ''' BossAppearingHours holds every number after the guard count.
    ''' </summary>
    Public Class Boss
        Public BossMonster As String
        Public BossGuards As String
        Public NumberOfBossGuards As Integer?
        Public BossAppearingHours As List(Of Integer?)
    End Class
    Public Class MapData
        '(char[260])*최대동시출현수 $num1
        '(char[260])*출현간격 $num1 $num2
        '(char[260])*출현수 $num1
        '(char[260])*출현자 "$string1" $num1

        Public LimitMax As Single?
        Public AppearingIntervallMin As Single?
        Public AppearingIntervallMax As Single?
        Public OpenLimit As Single?
        Public _rsMonster As List(Of Map.Actor)

        Public _AppearingBoss As List(Of Map.Boss)
        ''' <summary>
        ''' Default buffers; Parse replaces each one with the whole content of the matching sidecar
        ''' file when that file exists, so its length then follows the file, not these sizes.
        ''' </summary>
        Public _SpawnPoints(2400 - 1) As Byte
        Public _SpawnCharacters(50400 - 1) As Byte
        ''' <summary>
        ''' After Parse, every line of the map file as read, before whitespace cleanup; after
        ''' UpdateMapTextFile, the rebuilt lines that SaveMapFile writes.
        ''' </summary>
        Public _FullTextFile As List(Of String)
        Public _IsCorrupt As Map.MapError

        ''' <summary>
        ''' Holds names without a directory; SaveMapFile joins FileName with Variablen.PathOfMaps
        ''' when it is given no path.
        ''' </summary>
        Public FileName As String
        Public SpawnPointFileName As String
        Public SpawnCharacterFileName As String

    End Class
    ''' <summary>
    ''' The event is shared, so one handler receives the name of each file Parse starts reading.
    ''' </summary>
    Public Shared Event LoadingItem(ByVal FileName As String)

    ''' <summary>
    ''' Returns the Name of the first iniCodes field whose value starts the line, or "unknown" if
    ''' none does. This method does no alias rewriting, so a line starting "*MAX_ACTOR " gives
    ''' OpenLimit2. For Const fields, the instance passed to GetValue is ignored.
    ''' </summary>
    Public Function GetCommandName(ByVal ReadLine As String) As String
        Dim LoadName As String = "unknown"
        'Parse ReadLine for Command
        For Each Field In GetType(iniCodes).GetFields
            If ReadLine.StartsWith(Field.GetValue(New iniCodes).ToString) And Field.GetValue(New iniCodes).ToString <> String.Empty Then
                LoadName = Field.Name
                Exit For
            End If
        Next
        Return LoadName
    End Function


    Public Shared Function Parse(ByVal FileName As String) As MapData
        Dim Back As New MapData

        ' A missing map file gives a MapData whose lists and file names are Nothing and whose byte
        ' arrays keep their default sizes.
        If Not IO.File.Exists(FileName) Then Return Back

        'Load spawn data file (monsters)
        Dim SpawnDataFile As String = IO.Path.Combine(IO.Path.GetDirectoryName(FileName), IO.Path.GetFileNameWithoutExtension(FileName) & MapFileEnding.SpawnCharacter)
        If IO.File.Exists(SpawnDataFile) Then
            Back.SpawnCharacterFileName = IO.Path.GetFileName(SpawnDataFile)
            Back._SpawnCharacters = IO.File.ReadAllBytes(SpawnDataFile)
        End If
        'Load spawn Point Data file (spp)
        Dim SpawnPointFile As String = IO.Path.Combine(IO.Path.GetDirectoryName(FileName), IO.Path.GetFileNameWithoutExtension(FileName) & MapFileEnding.SpawnPoint)
        If IO.File.Exists(SpawnPointFile) Then
            Back.SpawnPointFileName = IO.Path.GetFileName(SpawnPointFile)
            Back._SpawnPoints = IO.File.ReadAllBytes(SpawnPointFile)
        End If
        'Load ini file

        Dim ini As New IO.StreamReader(FileName, System.Text.Encoding.GetEncoding(1252))
        Dim Zeile As String = ""
        Dim LineIndex As Integer = 0

        Back._AppearingBoss = New List(Of Map.Boss)
        Back._FullTextFile = New List(Of String)
        Back._rsMonster = New List(Of Map.Actor)
        ' _IsCorrupt is a field, not a property, so these assignments change the stored structure
        ' in place; they run before the first AddError call receives Back.
        Back._IsCorrupt.Command = New List(Of String)
        Back._IsCorrupt.ErrorMessage = New List(Of String)
        Back._IsCorrupt.Line = New List(Of Integer)
        Back._IsCorrupt.Original_Line = New List(Of String)
        Back._IsCorrupt.Error_Type = New List(Of Logfile.ErrorType)
        Back.FileName = IO.Path.GetFileName(FileName)

        ' Raised once for each existing file, before any line is read.
        RaiseEvent LoadingItem(IO.Path.GetFileName(FileName))
        '*출연우두머리 ((char[260])몬스터파일#0 $num1 $num2  $num3 .... (int)몹수#2+3 $num4-$num26)

        Do While ini.Peek <> -1
            LineIndex += 1
            Zeile = ini.ReadLine
            ' Stored raw, so the text keeps comments, blank lines and the original spacing, while
            ' parsing below works on a normalized copy.
            Back._FullTextFile.Add(Zeile)
            ' Only lines starting with * are parsed; any other line is just kept.
            If Zeile.StartsWith("*") Then
                If Not Zeile.Contains(Chr(34)) Then
                    Zeile = System.Text.RegularExpressions.Regex.Replace(Zeile, "[ \t]+", " ")
                Else
                    ' Runs of spaces or tabs collapse to one space only before the first quote, so
                    ' quoted names keep their spacing: *ACTOR, two tabs, "Big  Wolf" 5 becomes
                    ' *ACTOR "Big  Wolf" 5.
                    Dim Command As String = Zeile.Remove(Zeile.IndexOf(Chr(34)), Zeile.Length - Zeile.IndexOf(Chr(34)))
                    Command = System.Text.RegularExpressions.Regex.Replace(Command, "[ \t]+", " ")
                    Dim Data As String = Zeile.Remove(0, Zeile.IndexOf(Chr(34)))
                    Zeile = Command & Data
                End If
                ' A line under an English command name is read as the Korean command it stands for.
                For Each Names As String() In {({iniCodes.LimitMax2, iniCodes.LimitMax}), ({iniCodes.OpenLimit2, iniCodes.OpenLimit}), ({iniCodes.rsMonster2, iniCodes.rsMonster}), ({iniCodes.AppearingBoss2, iniCodes.AppearingBoss})}
                    ' For example *MAX_ACTOR 10 becomes iniCodes.OpenLimit followed by 10.
                    ' AppearingIntervall has no alias in this table.
                    If Zeile.StartsWith(Names(0)) Then Zeile = Names(1) & Zeile.Substring(Names(0).Length)
                Next
                Try
                    Dim kennwortVorgefunden As Boolean = False
                    For Each column In GetType(Map.iniCodes).GetFields
                        If Zeile.StartsWith(column.GetValue(New Map.iniCodes).ToString) And column.GetValue(New Map.iniCodes).ToString <> String.Empty Then kennwortVorgefunden = True
                    Next
                    If Not kennwortVorgefunden Then
                        ' A star line with no space, such as a bare *END, is skipped silently; one
                        ' with a space but no known prefix is logged as a command error.
                        If Zeile.Contains(" ") Then Logfile.AddError(FileName, Back, LineIndex, Zeile, "unkown command!", Logfile.ErrorType.Command_Error)
                    End If

                    'Load Boss monsters*출연우두머리 ((char[260])몬스터파일#0 $num1 $num2  $num3 .... (int)몹수#2+3 $num4-$num26)
                    If Zeile.Trim.StartsWith("*Ãâ¿¬ÀÚµÎ¸ñ ") Then
                        ' Values starts with one slot; the length checks below read however many
                        ' entries GetValue leaves in it.
                        Dim Values(0) As Object
                        If CMDParse.GetValue(Zeile, "*Ãâ¿¬ÀÚµÎ¸ñ ", CMDParse.ValueType.AsString, Values, False) Then
                            Dim ThisBoss As New Boss

                            ThisBoss.BossAppearingHours = New List(Of Integer?)
                            'Check if name exist in values(0)
                            If Not IsNumeric(Values(0)) Then
                                ThisBoss.BossMonster = Values(0)
                                'Check if monster name exist in monster (id) list
                                If Not Variablen.MonsterExist(ThisBoss.BossMonster) Then Logfile.AddError(FileName, Back, LineIndex, Zeile, "Warning Boss Monster " & ThisBoss.BossMonster & " doesnt exist! Mapfile " & IO.Path.GetFileName(FileName), Logfile.ErrorType.Value_Error__)
                            End If
                            If Values.Length > 1 Then
                                If Not IsNumeric(Values(1)) Then
                                    ThisBoss.BossGuards = Values(1)
                                    'Check if monster name exist in monster (id) list
                                    If Not Variablen.MonsterExist(ThisBoss.BossGuards) Then Logfile.AddError(FileName, Back, LineIndex, Zeile, "Warning BossGuard Monster " & ThisBoss.BossGuards & " doesnt exist! Mapfile " & IO.Path.GetFileName(FileName), Logfile.ErrorType.Value_Error__)
                                End If
                            End If

                            Dim Guards() As String

                            ' The third value carries the guard count and then the appearing
                            ' hours: "3 6 12 18" gives NumberOfBossGuards 3 and hours 6, 12 and
                            ' 18, while a single token sets neither. A non-numeric token throws
                            ' during conversion, the Catch below logs a fatal error, and the boss
                            ' is not added.
                            Guards = System.Text.RegularExpressions.Regex.Replace(Values(2), "[ \t]+", " ").Split(" ")
                            If Guards.Length > 1 Then ThisBoss.NumberOfBossGuards = Guards(0)
                            If Guards.Length > 1 Then
                                For i = 1 To Guards.Length - 1
                                    ThisBoss.BossAppearingHours.Add(Guards(i))
                                Next
                            End If

                            ' The boss is added even when the name or guard check above logged an
                            ' error.
                            Back._AppearingBoss.Add(ThisBoss)
                            If Values.Length > 3 Then
                                Logfile.AddError(FileName, Back, LineIndex, Zeile, "Warning at <" & CMDParse.GetCommandName(Zeile, GetType(iniCodes)) & "> commant <" & Zeile & "> max. expected values 27, found values " & Values.Length, Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, Back, LineIndex, Zeile, "Parsing Error", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    If Zeile.Trim.StartsWith("*ÃâÇö°£°Ý ") Then
                        Dim Values(0) As Object
                        ' Each interval line overwrites the minimum, and it overwrites the maximum
                        ' only when a second value is present.
                        If CMDParse.GetValue(Zeile, "*ÃâÇö°£°Ý ", CMDParse.ValueType.AsNumber, Values, False) Then
                            Back.AppearingIntervallMin = CSng(Values(0))
                            If Values.Length > 1 Then Back.AppearingIntervallMax = CSng(Values(1))
                            If Values.Length > 2 Then Logfile.AddError(FileName, Back, LineIndex, Zeile, "Warning at <" & CMDParse.GetCommandName(Zeile, GetType(iniCodes)) & "> commant <" & Zeile & "> expected values 3, found values " & Values.Length, Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, Back, LineIndex, Zeile, "Parsing error", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    If Zeile.Trim.StartsWith("*Ãâ¿¬ÀÚ ") Then
                        Dim Values(0) As Object
                        If CMDParse.GetValue(Zeile, "*Ãâ¿¬ÀÚ ", CMDParse.ValueType.AsString, Values, False) Then
                            Dim ThisMonster As New Map.Actor
                            ThisMonster.Monster = Values(0) 'Spawned Moster
                            ' A monster missing from Variablen's list is only a warning here,
                            ' while the boss checks log Value_Error__.
                            If Not Variablen.MonsterExist(ThisMonster.Monster) Then Logfile.AddError(FileName, Back, LineIndex, Zeile, "Warning Monster " & ThisMonster.Monster & " doesnt exist! Mapfile " & IO.Path.GetFileName(FileName), Logfile.ErrorType.Value_Warning)
                            If Values.Length > 1 Then 'Probability
                                If Not IsNumeric(Values(1)) Then
                                    Logfile.AddError(FileName, Back, LineIndex, Zeile, "Probability of Monster is not Numeric!", Logfile.ErrorType.Value_Warning)
                                Else
                                    ThisMonster.Probability = CSng(Values(1))
                                End If
                            End If
                            ' Each actor line appends, so repeated lines give several spawn
                            ' entries; the single-value commands below keep only the last line's
                            ' value.
                            Back._rsMonster.Add(ThisMonster)
                            If Values.Length > 3 Then
                                Logfile.AddError(FileName, Back, LineIndex, Zeile, "Warning at <" & CMDParse.GetCommandName(Zeile, GetType(iniCodes)) & "> commant <" & Zeile & "> expected values 3, found values " & Values.Length, Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, Back, LineIndex, Zeile, "Parsing error", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    If Zeile.Trim.StartsWith("*ÃâÇö¼ö ") Then
                        Dim Values(0) As Object
                        If CMDParse.GetValue(Zeile, "*ÃâÇö¼ö ", CMDParse.ValueType.AsNumber, Values, False) Then
                            Back.OpenLimit = CSng(Values(0))
                            If Values.Length > 1 Then
                                Logfile.AddError(FileName, Back, LineIndex, Zeile, "Warning at <" & CMDParse.GetCommandName(Zeile, GetType(iniCodes)) & "> commant <" & Zeile & "> expected values 1, found values " & Values.Length, Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, Back, LineIndex, Zeile, "Parsing error", Logfile.ErrorType.Value_Error__)
                        End If


                    End If
                    If Zeile.Trim.StartsWith("*ÃÖ´ëµ¿½ÃÃâÇö¼ö ") Then
                        Dim Values(0) As Object
                        If CMDParse.GetValue(Zeile, "*ÃÖ´ëµ¿½ÃÃâÇö¼ö ", CMDParse.ValueType.AsNumber, Values, False) Then
                            Back.LimitMax = CSng(Values(0))
                            If Values.Length > 1 Then
                                Logfile.AddError(FileName, Back, LineIndex, Zeile, "Warning at <" & CMDParse.GetCommandName(Zeile, GetType(iniCodes)) & "> commant <" & Zeile & "> expected values 1, found values " & Values.Length, Logfile.ErrorType.Value_Warning)
                            End If
                        Else
                            Logfile.AddError(FileName, Back, LineIndex, Zeile, "Parsing error", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                Catch ex As Exception
                    ' Any exception while handling one line is logged as fatal for that line, and
                    ' reading continues with the next line.
                    Logfile.AddError(FileName, Back, LineIndex, Zeile, ex.Message, Logfile.ErrorType.Fatal_Error__)
                End Try

            End If
        Loop
        ini.Close()
        ini.Dispose()

        Return Back
    End Function
    ''' <summary>
    ''' Reads BaseMap.txt from the application folder, keeping every line, as the template that
    ''' UpdateMapTextFile rebuilds from.
    ''' </summary>
    Public Shared Function GetBaseMap() As List(Of String)
        Dim Back As New List(Of String)
        Dim read As New IO.StreamReader(Application.StartupPath & "\BaseMap.txt", System.Text.Encoding.GetEncoding(1252))
        While read.Peek <> -1
            Back.Add(read.ReadLine)
        End While
        read.Close()
        Return Back
    End Function
    ''' <summary>
    ''' Rebuilds the map's text from BaseMap.txt and its values; SaveMapFile writes it.
    ''' </summary>
    Public Shared Function UpdateMapTextFile(ByRef ThisMap As Map.MapData) As Boolean
        Dim Back As Boolean = False
        Dim Endwert As Integer = ThisMap._FullTextFile.Count - 1
        Dim New_FullText As New List(Of String)

        Dim LineChanged As Boolean = False

        'First copy from basemap list to FullTextFile;
        Dim LoadedText As List(Of String) = ThisMap._FullTextFile
        ' The loaded text stays in LoadedText so it can be put back if the template lacks a
        ' command.
        ThisMap._FullTextFile = GetBaseMap()

        Dim CommandExist As Boolean = False
        Dim AllCommandsExist As Boolean = True
        ' Every iniCodes constant, English aliases included, must start some template line after
        ' whitespace collapse. Each missing one is logged and shows its own message box.
        For Each command As FieldInfo In GetType(iniCodes).GetFields
            CommandExist = False
            For Each Line As String In ThisMap._FullTextFile
                ' Reassigning the loop variable changes only this copy, not the template list.
                Line = System.Text.RegularExpressions.Regex.Replace(Line, "[ \t]+", " ")
                If Line.StartsWith(command.GetValue(GetType(iniCodes))) Then CommandExist = True
            Next
            If Not CommandExist Then
                AllCommandsExist = False
                Logfile.Write("Error saving map " & ThisMap.FileName & "! Cant find Command " & command.GetValue(GetType(iniCodes)) & "(Name: " & command.Name & " in BaseMap File! Please add this Command in BaseMap File!", Logfile.Priority.Message, Nothing)
                MessageBox.Show("Error in saving map! No data changed in file " & ThisMap.FileName & "! Please check the Logfile!", "Save map", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Next
        If Not AllCommandsExist Then
            ' The map keeps the text it was loaded with, so a save writes the file unchanged.
            ThisMap._FullTextFile = LoadedText
            Exit Function
        End If

        'Copy all lines not beginning with * to new list
        For Index As Integer = 0 To ThisMap._FullTextFile.Count - 1
            Dim Zeile As String = ThisMap._FullTextFile(Index)
            If Zeile.StartsWith("*") Then
                Zeile = System.Text.RegularExpressions.Regex.Replace(Zeile, "[ \t]+", " ")
            Else
                New_FullText.Add(Zeile)
            End If

            'Now Update Command strings in FullTexFile
            Dim Command As String = ""
            Command = "*Ãâ¿¬ÀÚµÎ¸ñ "
            Dim LastValue As Single?
            Dim NextValue As Single?

            For Each Boss As Boss In ThisMap._AppearingBoss
                Dim Parameter As String = ""
                Dim AppearingHours As String = ""
                For Each Hour As Integer In Boss.BossAppearingHours
                    AppearingHours &= Hour & " "
                Next
                ' Example: boss A with guards B, a count of 3 and hours 6 and 12 gives "A", tab,
                ' "B", tab, 3, tab, "6 12 " with a trailing space. A Nothing count leaves its slot
                ' empty.
                Parameter = Chr(34) & Boss.BossMonster & Chr(34) & ControlChars.Tab & Chr(34) & Boss.BossGuards & Chr(34) & ControlChars.Tab & Boss.NumberOfBossGuards & ControlChars.Tab & AppearingHours
                CMDParse.UpdateCommand(Zeile, Command, Parameter, False, New_FullText, GetType(iniCodes))
            Next

            Command = "*ÃâÇö°£°Ý "
            NextValue = ThisMap.AppearingIntervallMax
            LastValue = ThisMap.AppearingIntervallMin

            ' Uses the two-value overload, minimum then maximum; either value may be Nothing.
            CMDParse.UpdateCommand(Zeile, Command, LastValue, NextValue, New_FullText, GetType(iniCodes))

            Command = "*Ãâ¿¬ÀÚ "

            For Each Actor As Actor In ThisMap._rsMonster
                Dim Parameter As String = ""
                ' A Nothing probability leaves nothing after the tab.
                Parameter = Chr(34) & Actor.Monster & Chr(34) & ControlChars.Tab & Actor.Probability
                CMDParse.UpdateCommand(Zeile, Command, Parameter, False, New_FullText, GetType(iniCodes))
            Next

            Command = "*ÃâÇö¼ö "
            LastValue = ThisMap.OpenLimit
            CMDParse.UpdateCommand(Zeile, Command, LastValue, New_FullText, GetType(iniCodes))

            Command = "*ÃÖ´ëµ¿½ÃÃâÇö¼ö "
            LastValue = ThisMap.LimitMax
            CMDParse.UpdateCommand(Zeile, Command, LastValue, New_FullText, GetType(iniCodes))
        Next
        ' Only now does the rebuilt list replace the template on the caller's MapData.
        ThisMap._FullTextFile = New_FullText
        Return Back
    End Function

    ''' <summary>
    ''' Writes _FullTextFile as it stands, so UpdateMapTextFile must run first for edited values to
    ''' appear. The spawn byte arrays are not written here. Returns True only after every line is
    ''' written.
    ''' </summary>
    Public Shared Function SaveMapFile(ByVal MapToSave As Map.MapData, Optional ByVal CreateBackup As Boolean = True, Optional ByVal FileName As String = Nothing) As Boolean
        Dim Back As Boolean = False
        ' In Visual Basic an empty string also equals Nothing, so "" too falls back to
        ' Variablen.PathOfMaps joined with the map's file name.
        If FileName = Nothing Then FileName = IO.Path.Combine(Variablen.PathOfMaps, MapToSave.FileName)
        Try
            'Backup!
            If IO.File.Exists(FileName) And CreateBackup Then
                If Not IO.Directory.Exists(IO.Path.Combine(IO.Path.GetDirectoryName(FileName), "PriTaTor_Backup")) Then IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetDirectoryName(FileName), "PriTaTor_Backup"))
                ' The existing file is moved, not copied, into a backup subfolder under a
                ' year_month_day_hour_minute_second_BackUp_ prefix. Two saves in the same second
                ' make Move throw, and the Catch then logs the error and the method returns False.
                IO.File.Move(FileName, IO.Path.Combine(IO.Path.GetDirectoryName(FileName) & "\PriTaTor_Backup", Date.Now.ToString("yyyy_MM_dd_HH_mm_ss_BackUp_") & IO.Path.GetFileName(FileName)))
            End If
            ' Overwrites the file using code page 1252, the same encoding Parse and GetBaseMap
            ' read with.
            Dim writer As New IO.StreamWriter(FileName, False, System.Text.Encoding.GetEncoding(1252))
            For Each Line As String In MapToSave._FullTextFile
                writer.WriteLine(Line)
            Next
            writer.Close()
            writer.Dispose()
            Back = True
        Catch ex As Exception
            Logfile.Write("Error saving map " & MapToSave.FileName, Logfile.Priority.Exception, ex)
            MessageBox.Show("Error saving map " & MapToSave.FileName & ControlChars.NewLine & "Please check logfile!")
        End Try
        Return Back
    End Function

End Class
