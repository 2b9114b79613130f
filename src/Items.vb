' Reads item text files made of star-prefixed command lines into Item objects and writes edited
' items back to disk. Load reads the lines and passes them to Parse. Parse matches each command
' line against the iniCodes constants, fills the nullable Item fields and reports each problem
' through Logfile.AddError together with its line number. For saving, UpdateItemTextFile rebuilds
' the item's text from the BaseItem.txt template and the item's fields by way of
' CMDParse.UpdateCommand. SaveItemFile then writes that text after moving any existing file into a
' backup folder. UpdateItemTextFile has to run first, because SaveItemFile writes _FullTextFile
' exactly as it finds it.
Imports System.IO, PriTaTor.CMDParse
Imports System.Text.RegularExpressions

''' <summary>
''' Load is the only instance member, so an Items instance is needed only to read a file from disk.
''' Parse, the template checks and the whole save path are Shared and can be called on an Item built
''' elsewhere, for example from lines already in memory.
''' </summary>
Public Class Items
    ''' <summary>
    ''' Raised by Load with only the file name and no folder. Load raises it after the file has been
    ''' opened and before any line is read, so a handler can report progress. Because the event is
    ''' Shared, one handler receives the loads of every Items instance.
    ''' </summary>
    Public Shared Event LoadingItem As LoadingItemEventHandler
    '#####################################################################
    'Loading Itemfile from disk and parse data to Item-class
    Function Load(FileName As String) As Item
        'Open StreamReader
        Dim swReadItemTxt As New StreamReader(FileName, System.Text.Encoding.GetEncoding(1252))

        ' This line is reached only after the reader opened successfully, so handlers are told
        ' about files that exist and can be read, never about a failed path.
        RaiseEvent LoadingItem(Path.GetFileName(FileName))

        'Get all lines to List(of String)
        Dim PriTaTorFile As New List(Of String)
        ' Peek returns -1 only at the end of the stream, so every line is read, blank ones
        ' included. Keeping them all in file order is what lets Parse's running count equal the
        ' line number of each entry it reports.
        While Not swReadItemTxt.Peek() = -1
            PriTaTorFile.Add(swReadItemTxt.ReadLine())
        End While
        ' The reader is closed before parsing begins. Parse may then open a linked file in the
        ' same folder while handling the szNextFile command.
        swReadItemTxt.Close()

        'Parse List(of String) and load values to List(iniCodes)
        Load = Items.Parse(PriTaTorFile, FileName)
    End Function

    '#####################################################################
    'Parsing Itemdata from List(Of String) to class Item
    Shared Function Parse(ItemConfig As List(Of String), FileName As String) As Item
        ' Parse goes through every line and does not stop early. Each input line is kept verbatim,
        ' only lines whose first character is a star are interpreted, and problems are logged
        ' against the item instead of being thrown. Fields stay Nothing unless a command sets
        ' them, and a later line for the same command overwrites what an earlier one stored.
        Dim ThisItem As New Item
        ' The counter goes up for every line, whether it is a command or not. It is therefore the
        ' 1-based line number in the file that each Logfile.AddError call reports: an unknown
        ' command on the third line of a file is logged with 3.
        Dim CountCommand As Integer = 0
        ' All five error lists are created before the loop, so they exist before the first
        ' Logfile.AddError call, which receives ThisItem. _IsCorrupt is a structure field of a
        ' class instance, so assigning through ThisItem._IsCorrupt changes the item's own copy and
        ' not a temporary one.
        ThisItem._IsCorrupt.ErrorMessage = New List(Of String)
        ThisItem._IsCorrupt.Line = New List(Of Integer)
        ThisItem._IsCorrupt.Command = New List(Of String)
        ThisItem._IsCorrupt.Original_Line = New List(Of String)
        ThisItem._IsCorrupt.Error_Type = New List(Of Logfile.ErrorType)

        'To control if the item is corrupt
        ThisItem.FileName = Path.GetFileName(FileName)

        ' The list holds the lines as read, before any whitespace change. UpdateItemTextFile keeps
        ' this list when its template check fails and otherwise replaces it with rebuilt text.
        ThisItem._FullTextFile = New List(Of String)
        'values loaded to CurrentItem should be complete ItemPlus!
        For Each cmd As String In ItemConfig
            CountCommand += 1
            ' The line is stored before the normalisation below. Reassigning the loop variable cmd
            ' afterwards changes only the local copy, so the list entry keeps its original
            ' spacing.
            ThisItem._FullTextFile.Add(cmd)
            ' Only a star in the first column marks a command. An indented command, a blank line
            ' or any other text stays in _FullTextFile but is neither parsed nor reported.
            If cmd.StartsWith("*") Then 'is a command
                Dim TmpCMD_1 As String
                Dim TMPCMD_2 As String
                'prepare the "NAME" tag for split
                If cmd.Contains(Chr(34)) = False Then
                    ' Without a double quote, every run of spaces and tabs in the whole line
                    ' becomes a single space. This matters because each iniCodes constant ends in
                    ' exactly one space and the prefix tests need that single separator: a line of
                    ' *X, two tabs, 5, two spaces, 7 becomes "*X 5 7".
                    cmd = Regex.Replace(cmd, "[ \t]+", " ")
                Else
                    ' With a quote present, only the part before the first quote is collapsed. The
                    ' quoted tail is kept as written apart from trimming, so spacing inside a
                    ' quoted value survives. *Name, two tabs, then "Long  Blade" becomes *Name
                    ' "Long  Blade", with the double space inside the quotes untouched.
                    TmpCMD_1 = cmd.Remove(cmd.IndexOf(Chr(34)), cmd.Length - cmd.IndexOf(Chr(34)))
                    TmpCMD_1 = Regex.Replace(TmpCMD_1, "[ \t]+", " ")
                    TMPCMD_2 = cmd.Remove(0, cmd.IndexOf(Chr(34))).Trim
                    cmd = TmpCMD_1 & TMPCMD_2
                End If
                ' One Try covers every command handler for this line. A CInt or CSng that cannot
                ' convert a value, or any other exception, is logged as Fatal_Error__ for this
                ' line, and the loop carries on with the next line. Fields already set by earlier
                ' lines stay as they are.
                Try
                    'Check if the is known Command
                    Dim ICode As iniCodes
                    Dim found As Boolean = False
                    ' Enumerates the constants of iniCodes by reflection. ICode is just the
                    ' default structure value; it is needed only because FieldInfo.GetValue takes
                    ' an instance argument, which constants ignore.
                    For Each field As System.Reflection.FieldInfo In (ICode.GetType.GetFields) 'Elementary patterns
                        ' The known-command test ignores case and skips empty constants. Since
                        ' each constant ends in a space, a line matches only when its first token
                        ' is that command, so a bare "*X" with no value never counts as known. The
                        ' loop does not stop at the first match.
                        If cmd.ToLower.StartsWith(field.GetValue(ICode).ToString.ToLower) And Not field.GetValue(ICode).ToString = String.Empty Then
                            found = True
                        End If
                    Next
                    'If command is unkown
                    If found = False Then
                        ' A line is reported as unknown only if it contains a space. A bare word
                        ' after the star with nothing following is therefore ignored without a
                        ' message. Either way the line stays in _FullTextFile, and the handlers
                        ' below still test it.
                        If cmd.Contains(" ") Then
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Unknown command", Logfile.ErrorType.Command_Error)
                        End If
                    End If
                    'Now let`s see if a code effects our current item
                    '*Èí¼ö·Â 0.02 0.05
                    If cmd.Trim.StartsWith("*Èí¼ö·Â ") Then
                        ' Every handler below follows one pattern. fieldData starts as a
                        ' one-element array, CMDParse.GetValue fills it from the text after the
                        ' prefix and returns whether parsing worked, and the code then reads
                        ' Length as the number of values found. A False return logs Value_Error__
                        ' and leaves the item's fields untouched.
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "*Èí¼ö·Â ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ' For a two-value command, the first value sets the Min field and a
                            ' second value, if present, sets the Max field. A single value leaves
                            ' Max as it was, which is Nothing on a new item. A third or later
                            ' value only adds a Value_Warning: fAbsorb 0.1 0.3 0.4 stores 0.1 and
                            ' 0.3 and warns with a count of 3.
                            ThisItem.fAbsorbMin = CSng(fieldData(0))
                            If fieldData.Length > 1 Then ThisItem.fAbsorbMax = CSng(fieldData(1))
                            If fieldData.Length > 2 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at fAbsorb commant <{0}> expected values 2, found values {1}", cmd, fieldData.Length), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '*»ý¸í·ÂÃß°¡ 60 90
                    If cmd.Trim.StartsWith("*»ý¸í·ÂÃß°¡ ") Or cmd.Trim.StartsWith("*»ý¸í·ÂÃß°¡ ") Or cmd.Trim.StartsWith("*¶óÀÌÇÁÃß°¡ ") Then
                        ' Increase_Life and Increase_Life2 feed the same Min/Max fields. VB's Or
                        ' does not short-circuit, so GetValue is called with both prefixes for
                        ' every matching line, and the branch is taken if either call reports
                        ' success.
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "*»ý¸í·ÂÃß°¡ ", CMDParse.ValueType.AsNumber, fieldData) Or CMDParse.GetValue(cmd, "*¶óÀÌÇÁÃß°¡ ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ' CInt rounds to the nearest integer, and halves go to the even
                            ' neighbour: 60.5 becomes 60 and 61.5 becomes 62. A value outside the
                            ' Integer range throws, and the Catch at the end of the loop records
                            ' it as a fatal error for this line.
                            ThisItem.Increase_LifeMin = CInt(fieldData(0))
                            If fieldData.Length > 1 Then ThisItem.Increase_LifeMax = CInt(fieldData(1))
                            If fieldData.Length > 2 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at Increase_Life commant <{0}> expected values 2, found values {1}", cmd, fieldData.Length), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '*±â·ÂÃß°¡ 60 90
                    If cmd.Trim.StartsWith("*±â·ÂÃß°¡ ") Or cmd.Trim.StartsWith("*¸¶³ªÃß°¡ ") Then
                        ' Increase_Mana and Increase_Mana2 are two spellings of one setting. Both
                        ' land in Increase_ManaMin and Increase_ManaMax, and on save both
                        ' spellings are offered these same fields, so the template may use either
                        ' one.
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "*±â·ÂÃß°¡ ", CMDParse.ValueType.AsNumber, fieldData) Or CMDParse.GetValue(cmd, "*¸¶³ªÃß°¡ ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ThisItem.Increase_ManaMin = CInt(fieldData(0))
                            If fieldData.Length > 1 Then ThisItem.Increase_ManaMax = CInt(fieldData(1))
                            If fieldData.Length > 2 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at Increase_Mana commant <{0}> expected values 2, found values {1}", cmd, fieldData.Length), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '*±Ù·ÂÃß°¡ 60 90
                    If cmd.Trim.StartsWith("*±Ù·ÂÃß°¡ ") Or cmd.Trim.StartsWith("*½ºÅ×¹Ì³ªÃß°¡ ") Then
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "*±Ù·ÂÃß°¡ ", CMDParse.ValueType.AsNumber, fieldData) Or CMDParse.GetValue(cmd, "*½ºÅ×¹Ì³ªÃß°¡ ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ' Same two-spelling rule for stamina. With values 40 and 80,
                            ' Increase_StaminaMin is 40 and Increase_StaminaMax is 80. With only
                            ' 40, the Max keeps its earlier value.
                            ThisItem.Increase_StaminaMin = CInt(fieldData(0))
                            If fieldData.Length > 1 Then ThisItem.Increase_StaminaMax = CInt(fieldData(1))
                            If fieldData.Length > 2 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at Increase_Stamina commant <{0}> expected values 2, found values {1}", cmd, fieldData.Length), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '*Å©¸®Æ¼ÄÃ 85
                    If cmd.Trim.StartsWith("*Å©¸®Æ¼ÄÃ ") Then
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "*Å©¸®Æ¼ÄÃ ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ' Single-value commands use only the first value. Any extra value
                            ' leaves that choice as it is and raises a Value_Warning, so a
                            ' Critical_Hit line with 85 and 90 stores 85 and warns with a count of
                            ' 2.
                            ThisItem.Critical_Hit = CInt(fieldData(0))
                            If fieldData.Length > 1 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at Critical_Hit commant <{0}> expected values 1, found values {1}", cmd, fieldData.Length), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '*°ø°Ý·Â 3000 5000
                    If cmd.Trim.StartsWith("*°ø°Ý·Â ") Then
                        ' The damage command expects four values: MinMin, MinMax, MaxMin, MaxMax.
                        ' Two values are read as MinMin and MaxMin, skipping MinMax: 3000 5000
                        ' gives sDamageMinMin 3000 and sDamageMaxMin 5000 and leaves the other two
                        ' unchanged. One or three values store only MinMin. Every count other than
                        ' four also logs a Value_Warning, the two-value form included.
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "*°ø°Ý·Â ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ThisItem.sDamageMinMin = CInt(fieldData(0))
                            If fieldData.Length = 2 Then ThisItem.sDamageMaxMin = CInt(fieldData(1))
                            If fieldData.Length = 4 Then
                                ThisItem.sDamageMinMax = CInt(fieldData(1))
                                ThisItem.sDamageMaxMin = CInt(fieldData(2))
                                ThisItem.sDamageMaxMax = CInt(fieldData(3))
                            End If
                            If Not (fieldData.Length = 4) Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at sDamage commant <{0}> expected values 4, found values {1}", cmd, fieldData.Length), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '*»çÁ¤°Å¸® 350
                    If cmd.Trim.StartsWith("*»çÁ¤°Å¸® ") Then
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "*»çÁ¤°Å¸® ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ThisItem.Shooting_Range = CInt(fieldData(0))
                            If fieldData.Length > 1 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at Shooting_Range commant <{0}> expected values 2, found values {1}", cmd, fieldData.Length), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '*¸íÁß·Â 130 130
                    If cmd.Trim.StartsWith("*¸íÁß·Â ") Then
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "*¸íÁß·Â ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ' No check is made that Min is not above Max, here or in any other
                            ' range handler. 130 130 stores equal bounds, and 150 120 is stored
                            ' just as written.
                            ThisItem.sAttack_RatingMin = CInt(fieldData(0))
                            If fieldData.Length > 1 Then ThisItem.sAttack_RatingMax = CInt(fieldData(1))
                            If fieldData.Length > 2 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at sAttack_Rating commant <{0}> expected values 2, found values {1}", cmd, fieldData.Length), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '*°ø°Ý¼Óµµ 60 60
                    If cmd.Trim.StartsWith("*°ø°Ý¼Óµµ ") Then
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "*°ø°Ý¼Óµµ ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ' The plain Attack_Speed command stores an Integer through CInt. The
                            ' two-star job-item attack speed further down writes into a Single
                            ' field, also through CInt.
                            ThisItem.Attack_Speed = CInt(fieldData(0))
                            If fieldData.Length > 1 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at Attack_Speed commant <{0}> expected values 2, found values {1}", cmd, fieldData.Length), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '*ºí·°À² 3 3
                    If cmd.Trim.StartsWith("*ºí·°À² ") Then
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "*ºí·°À² ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ' The block rating goes through CSng, so fractional values such as 2.5
                            ' are kept as they are. The CInt handlers would round them.
                            ThisItem.fBlock_RatingMin = CSng(fieldData(0))
                            If fieldData.Length > 1 Then ThisItem.fBlock_RatingMax = CSng(fieldData(1))
                            If fieldData.Length > 2 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at fBlock_Rating commant <{0}> expected values 2, found values {1}", cmd, fieldData.Length), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '*ÄÚµå
                    If cmd.Trim.StartsWith("*ÄÚµå ") Then
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "*ÄÚµå ", CMDParse.ValueType.AsString, fieldData) Then
                            ' Codes are upper-cased and trimmed before any comparison, so "wa101"
                            ' and "WA101" count as the same code.
                            ThisItem.Code = fieldData(0).ToString.ToUpper.Trim
                            ' Variablen.ListOfItemCodes is shared across Parse calls and is not
                            ' cleared here. The first item to use a code registers it. Any later
                            ' line or file with the same code, including the same file parsed a
                            ' second time, is reported as a Value_Error__, yet the code is still
                            ' stored on that item.
                            If Variablen.ListOfItemCodes.Contains(ThisItem.Code) Then
                                Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("ItemCode {0} already exists!", ThisItem.Code), Logfile.ErrorType.Value_Error__)
                            Else
                                Variablen.ListOfItemCodes.Add(ThisItem.Code)
                            End If
                            If fieldData.Length > 1 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at Code commant <{0}> expected values 2, found values {1}", cmd, fieldData.Length), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '*À¯´ÏÅ©»ö»ó 28 0 0 0 2
                    If cmd.Trim.StartsWith("*À¯´ÏÅ©»ö»ó ") Then
                        ' EffectColor needs exactly five values, read in the order Blue, Green,
                        ' Red, Alpha, BlinkTime: for 28 0 0 0 2, Blue is 28 and BlinkTime is 2.
                        ' Any other count stores none of the five and only logs a Value_Warning,
                        ' so a partial colour is never kept.
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "*À¯´ÏÅ©»ö»ó ", CMDParse.ValueType.AsNumber, fieldData) Then
                            If Not fieldData.Length = 5 Then
                                Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at EffectColor commant <{0}> expected values 4, found values {1}", cmd, fieldData.Length), Logfile.ErrorType.Value_Warning)
                            Else
                                ThisItem.EffectColorBlue = CInt(fieldData(0))
                                ThisItem.EffectColorGreen = CInt(fieldData(1))
                                ThisItem.EffectColorRed = CInt(fieldData(2))
                                ThisItem.EffectColorAlpha = CInt(fieldData(3))
                                ThisItem.EffectColorBlinkTime = CInt(fieldData(4))
                            End If
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '*¹æ¾î·Â 500 500
                    If cmd.Trim.StartsWith("*¹æ¾î·Â ") Then
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "*¹æ¾î·Â ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ' Defence is a two-value Integer pair. The two-star special defence
                            ' further down stores Single values instead.
                            ThisItem.sDefenceMin = CInt(fieldData(0))
                            If fieldData.Length > 1 Then ThisItem.sDefenceMax = CInt(fieldData(1))
                            If fieldData.Length > 2 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at sDefence commant <{0}> expected values 2, found values {1}", cmd, fieldData.Length), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '*¹ß»ýÁ¦ÇÑ 3650
                    If cmd.Trim.StartsWith("*¹ß»ýÁ¦ÇÑ ") Then
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "*¹ß»ýÁ¦ÇÑ ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ThisItem.sGenDay = CInt(fieldData(0))
                            If fieldData.Length > 1 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at sGenDay commant <{0}> expected values 2, found values {1}", cmd, fieldData.Length), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '*ÀÌÆåÆ®¼³Á¤ 1
                    If cmd.Trim.StartsWith("*ÀÌÆåÆ®¼³Á¤ ") Then
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "*ÀÌÆåÆ®¼³Á¤ ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ' DispEffect and sGenDay are single Integer values. A second value is
                            ' reported but not stored.
                            ThisItem.DispEffect = CInt(fieldData(0))
                            If fieldData.Length > 1 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at DispEffect commant <{0}> expected values 2, found values {1}", cmd, fieldData.Length), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '*Name
                    If cmd.ToUpper.Trim.StartsWith("*Name ".ToUpper) Then
                        ' This is the only case-insensitive prefix test, because both the line and
                        ' the constant are upper-cased. The test accepts any casing of Name, but
                        ' GetValue is still given the prefix "*Name " in its written casing, with
                        ' an extra True argument that no other value parse here passes.
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "*Name ", CMDParse.ValueType.AsString, fieldData, True) Then
                            ThisItem.EnglishName = fieldData(0)
                            If fieldData.Length > 1 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at Name commant <{0}> expected values 1, found values {1}", cmd, fieldData.Length), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '*ºÒ  10 20
                    If cmd.Trim.StartsWith("*ºÒ ") Then
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "*ºÒ ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ' The resistance handlers for fire, ice, lightning, earth, water,
                            ' wind, bionic and poison all share the two-value pattern and store
                            ' Integer Min/Max pairs through CInt.
                            ThisItem.sResistance_sITEMINFO_FIREMin = CInt(fieldData(0))
                            If fieldData.Length > 1 Then ThisItem.sResistance_sITEMINFO_FIREMax = CInt(fieldData(1))
                            If fieldData.Length > 2 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at sResistance_sITEMINFO_FIRE commant <{0}> expected values 2, found values {1}", cmd, fieldData.Length), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '*³Ã±â
                    If cmd.Trim.StartsWith("*³Ã±â ") Then
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "*³Ã±â ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ThisItem.sResistance_sITEMINFO_ICEMin = CInt(fieldData(0))
                            If fieldData.Length > 1 Then ThisItem.sResistance_sITEMINFO_ICEMax = CInt(fieldData(1))
                            If fieldData.Length > 2 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at sResistance_sITEMINFO_ICE commant <{0}> expected values 2, found values {1}", cmd, fieldData.Length), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '*³»±¸·Â 100
                    If cmd.Trim.StartsWith("*³»±¸·Â ") Then
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "*³»±¸·Â ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ' Integrity has the same two-value Integer shape. A lone value such as
                            ' 100 sets IntegrityMin only.
                            ThisItem.IntegrityMin = CInt(fieldData(0))
                            If fieldData.Length > 1 Then ThisItem.IntegrityMax = CInt(fieldData(1))
                            If fieldData.Length > 2 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at Integrity commant <{0}> expected values 2, found values {1}", cmd, fieldData.Length), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '*¹ø°³ 10 20
                    If cmd.Trim.StartsWith("*¹ø°³ ") Then
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "*¹ø°³ ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ThisItem.sResistance_sITEMINFO_LIGHTINGMin = CInt(fieldData(0))
                            If fieldData.Length > 1 Then ThisItem.sResistance_sITEMINFO_LIGHTINGMax = CInt(fieldData(1))
                            If fieldData.Length > 2 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at sResistance_sITEMINFO_LIGHTING commant <{0}> expected values 2, found values {1}", cmd, fieldData.Length), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '*¸¶¹ý¼÷·Ãµµ
                    If cmd.Trim.StartsWith("*¸¶¹ý¼÷·Ãµµ ") Then
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "*¸¶¹ý¼÷·Ãµµ ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ' The one-star magic mastery is a single Single value. Its two-star
                            ' counterpart fills a Min/Max pair.
                            ThisItem.fMagic_Mastery = CSng(fieldData(0))
                            If fieldData.Length > 1 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at fMagic_Mastery commant <{0}> expected values 1, found values {1}", cmd, fieldData.Length), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '*º¸À¯°ø°£ 4
                    If cmd.Trim.StartsWith("*º¸À¯°ø°£ ") Then
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "*º¸À¯°ø°£ ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ThisItem.Potion_Space = CInt(fieldData(0))
                            If fieldData.Length > 1 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at Potion_Space commant <{0}> expected values 1, found values {1}", cmd, fieldData.Length), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    ' *ÀÌ¸§  2
                    If cmd.Trim.StartsWith("*ÀÌ¸§ ") Then
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "*ÀÌ¸§ ", CMDParse.ValueType.AsString, fieldData) Then
                            ' ItemName takes the first value from a string parse without the extra
                            ' flag that Name uses. Unlike Code, it is neither upper-cased nor
                            ' trimmed here.
                            ThisItem.ItemName = fieldData(0)
                            If fieldData.Length > 1 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at ItemName commant <{0}> expected values 1, found values {1}", cmd, fieldData.Length), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '*´ëÀÚ¿¬ 
                    If cmd.Trim.StartsWith("*´ëÀÚ¿¬ ") Then
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "*´ëÀÚ¿¬ ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ThisItem.sResistance_sITEMINFO_EARTHMin = CInt(fieldData(0))
                            If fieldData.Length > 1 Then ThisItem.sResistance_sITEMINFO_EARTHMax = CInt(fieldData(1))
                            If fieldData.Length > 2 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at sResistance_Earth commant <{0}> expected values 2, found values {1}", cmd, fieldData.Length), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '*¹° 
                    If cmd.Trim.StartsWith("*¹° ") Then
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "*¹° ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ThisItem.sResistance_sITEMINFO_WATERMin = CInt(fieldData(0))
                            If fieldData.Length > 1 Then ThisItem.sResistance_sITEMINFO_WATERMax = CInt(fieldData(1))
                            If fieldData.Length > 2 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at sResistance_Water commant <{0}> expected values 2, found values {1}", cmd, fieldData.Length), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '*¹Ù¶÷ 
                    If cmd.Trim.StartsWith("*¹Ù¶÷ ") Then
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "*¹Ù¶÷ ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ThisItem.sResistance_sITEMINFO_WINDMin = CInt(fieldData(0))
                            If fieldData.Length > 1 Then ThisItem.sResistance_sITEMINFO_WINDMax = CInt(fieldData(1))
                            If fieldData.Length > 2 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at sResistance_Wind commant <{0}> expected values 2, found values {1}", cmd, fieldData.Length), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '*»ýÃ¼ 50 100
                    If cmd.Trim.StartsWith("*»ýÃ¼ ") Then
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "*»ýÃ¼ ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ThisItem.sResistance_sITEMINFO_BIONICMin = CInt(fieldData(0))
                            If fieldData.Length > 1 Then ThisItem.sResistance_sITEMINFO_BIONICMax = CInt(fieldData(1))
                            If fieldData.Length > 2 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at sResistance_sITEMINFO_BIONIC commant <{0}> expected values 2, found values {1}", cmd, fieldData.Length), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '*µ¶ 
                    If cmd.Trim.StartsWith("*µ¶ ") Then
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "*µ¶ ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ThisItem.sResistance_sITEMINFO_POISONMin = CInt(fieldData(0))
                            If fieldData.Length > 1 Then ThisItem.sResistance_sITEMINFO_POISONMax = CInt(fieldData(1))
                            If fieldData.Length > 2 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at sResistance_sITEMINFO_POISON commant <{0}> expected values 2, found values {1}", cmd, fieldData.Length), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '*°¡°Ý
                    If cmd.Trim.StartsWith("*°¡°Ý ") Then
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "*°¡°Ý ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ' Price uses CInt, so a price above 2147483647 throws and is logged as
                            ' a fatal error for this line, with Price left unchanged.
                            ThisItem.Price = CInt(fieldData(0))
                            If fieldData.Length > 1 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at Price commant <{0}> expected values 1, found values {1}", cmd, fieldData.Length), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '*»ý¸í·ÂÀç»ý 0.2 0.5
                    If cmd.Trim.StartsWith("*»ý¸í·ÂÀç»ý ") Or cmd.Trim.StartsWith("*¶óÀÌÇÁÀç»ý ") Then
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "*»ý¸í·ÂÀç»ý ", CMDParse.ValueType.AsNumber, fieldData) Or CMDParse.GetValue(cmd, "*¶óÀÌÇÁÀç»ý ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ' Regeneration values are fractional and go through CSng: 0.3 0.7
                            ' gives fLife_RegenMin 0.3 and fLife_RegenMax 0.7. Both spellings of
                            ' the command reach this same pair.
                            ThisItem.fLife_RegenMin = CSng(fieldData(0))
                            If fieldData.Count > 1 Then ThisItem.fLife_RegenMax = CSng(fieldData(1))
                            If fieldData.Length > 2 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at fLife_Regen commant <{0}> expected values 2, found values {1}", cmd, fieldData.Length), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '*±â·ÂÀç»ý 0.2 0.5
                    If cmd.Trim.StartsWith("*±â·ÂÀç»ý ") Or cmd.Trim.StartsWith("*¸¶³ªÀç»ý ") Then
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "*±â·ÂÀç»ý ", CMDParse.ValueType.AsNumber, fieldData) Or CMDParse.GetValue(cmd, "*¸¶³ªÀç»ý ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ThisItem.fMana_RegenMin = CSng(fieldData(0))
                            If fieldData.Count > 1 Then ThisItem.fMana_RegenMax = CSng(fieldData(1))
                            If fieldData.Length > 2 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at fMana_Regen commant <{0}> expected values 2, found values {1}", cmd, fieldData.Length), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '*±Ù·ÂÀç»ý 0.2 0.5
                    If cmd.Trim.StartsWith("*±Ù·ÂÀç»ý ") Or cmd.Trim.StartsWith("*½ºÅ×¹Ì³ªÀç»ý ") Then
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "*±Ù·ÂÀç»ý ", CMDParse.ValueType.AsNumber, fieldData) Or CMDParse.GetValue(cmd, "*½ºÅ×¹Ì³ªÀç»ý ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ThisItem.fStamina_RegenMin = CSng(fieldData(0))
                            If fieldData.Count > 1 Then ThisItem.fStamina_RegenMax = CSng(fieldData(1))
                            If fieldData.Length > 2 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at RegenerationStimana commant <{0}> expected values 2, found values {1}", cmd, fieldData.Length), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '*¹ÎÃ¸¼º 3
                    If cmd.Trim.StartsWith("*¹ÎÃ¸¼º ") Then
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "*¹ÎÃ¸¼º ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ThisItem.Agility_Dexterity = CInt(fieldData(0))
                            If fieldData.Length > 1 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at Agility_Dexterity commant <{0}> expected values 1, found values {1}", cmd, fieldData.Length), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    ' *°Ç°­  7
                    If cmd.Trim.StartsWith("*°Ç°­ ") Then
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "*°Ç°­ ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ' Health is a Single field but goes through CInt here, so a fraction
                            ' is rounded before it is stored: 7.6 becomes 8.
                            ThisItem.Health = CInt(fieldData(0))
                            If fieldData.Length > 1 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at Health commant <{0}> expected values 1, found values {1}", cmd, fieldData.Length), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    ' *·¹º§  2
                    If cmd.Trim.StartsWith("*·¹º§ ") Then
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "*·¹º§ ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ThisItem.Level = CInt(fieldData(0))
                            If fieldData.Length > 1 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at Level commant <{0}> expected values 1, found values {1}", cmd, fieldData.Length), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '*Á¤½Å·Â 0
                    If cmd.Trim.StartsWith("*Á¤½Å·Â ") Then
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "*Á¤½Å·Â ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ThisItem.Spirit = CInt(fieldData(0))
                            If fieldData.Length > 1 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at Spirit commant <{0}> expected values 1, found values {1}", cmd, fieldData.Length), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '*Èû 13
                    If cmd.Trim.StartsWith("*Èû ") Then
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "*Èû ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ThisItem.Strengh = CInt(fieldData(0))
                            If fieldData.Length > 1 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at Strength commant <{0}> expected values 1, found values {1}", cmd, fieldData.Length), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '*Àç´É 0
                    If cmd.Trim.StartsWith("*Àç´É ") Then
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "*Àç´É ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ThisItem.Talent = CInt(fieldData(0))
                            If fieldData.Length > 1 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at Talent commant <{0}> expected values 1, found values {1}", cmd, fieldData.Length), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '**Èí¼ö·Â 0.01 0.02 
                    If cmd.Trim.StartsWith("**Èí¼ö·Â ") Then
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "**Èí¼ö·Â ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ' A line that starts with two stars cannot match a one-star prefix,
                            ' because the second character of every one-star constant is not a
                            ' star. Each two-star handler and its one-star namesake therefore
                            ' never both act on the same line.
                            ThisItem.fSpecial_AbsorbMin = CSng(fieldData(0))
                            If fieldData.Length > 1 Then ThisItem.fSpecial_AbsorbMax = CSng(fieldData(1))
                            If fieldData.Length > 2 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at fSpecial_Absorb commant <{0}> expected values 2, found values {1}", cmd, fieldData.Length), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '**Å©¸®Æ¼ÄÃ30
                    If cmd.Trim.StartsWith("**Å©¸®Æ¼ÄÃ ") Then
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "**Å©¸®Æ¼ÄÃ ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ThisItem.JobItem_Add_Critical_Hit = CInt(fieldData(0))
                            If fieldData.Length > 1 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at JobItem_Add_Critical_Hit commant <{0}> expected values 1, found values {1}", cmd, fieldData.Length), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '**°ø°Ý·Â
                    If cmd.Trim.StartsWith("**°ø°Ý·Â ") Then
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "**°ø°Ý·Â ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ' The job-item damage pair lives in Single fields but is converted
                            ' with CInt, so after a load it holds whole numbers only.
                            ThisItem.JobItem_Lev_DamageMin = CInt(fieldData(0))
                            If fieldData.Length > 1 Then ThisItem.JobItem_Lev_DamageMax = CInt(fieldData(1))
                            If fieldData.Length > 2 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at JobItem_Lev_Damage commant <{0}> expected values 2, found values {1}", cmd, fieldData.Length), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '**»çÁ¤°Å¸®340
                    If cmd.Trim.StartsWith("**»çÁ¤°Å¸® ") Then
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "**»çÁ¤°Å¸® ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ThisItem.JobItem_Add_Shooting_Range = CInt(fieldData(0))
                            If fieldData.Length > 1 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at JobItem_Add_Shooting_Range commant <{0}> expected values 1, found values {1}", cmd, fieldData.Length), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '**¸íÁß·Â 130
                    If cmd.Trim.StartsWith("**¸íÁß·Â ") Then
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "**¸íÁß·Â ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ThisItem.Lev_Attack_RatingMin = CInt(fieldData(0))
                            If fieldData.Length > 1 Then ThisItem.Lev_Attack_RatingMax = CInt(fieldData(1))
                            If fieldData.Length > 2 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at Lev_Attack_Rating commant <{0}> expected values 2, found values {1}", cmd, fieldData.Length), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '**°ø°Ý¼Óµµ 60
                    If cmd.Trim.StartsWith("**°ø°Ý¼Óµµ ") Then
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "**°ø°Ý¼Óµµ ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ThisItem.JobItem_Add_Attack_Speed = CInt(fieldData(0))
                            If fieldData.Length > 1 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at JobItem_Add_Attack_Speed commant <{0}> expected values 1, found values {1}", cmd, fieldData.Length), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '**ºí·°À² 15
                    If cmd.Trim.StartsWith("**ºí·°À² ") Then
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "**ºí·°À² ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ' The job-item block rating uses CSng, unlike the other single-value
                            ' job-item fields, which go through CInt.
                            ThisItem.JobItem_Add_fBlock_Rating = CSng(fieldData(0))
                            If fieldData.Length > 1 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at JobItem_Add_fBlock_Rating commant <{0}> expected values 1, found values {1}", cmd, fieldData.Length), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '**¹æ¾î·Â
                    If cmd.Trim.StartsWith("**¹æ¾î·Â ") Then
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "**¹æ¾î·Â ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ' From here on, the warning text names the command through
                            ' CMDParse.GetCommandName against iniCodes instead of a fixed label.
                            ' The warning still fires only when there are more than two values.
                            ThisItem.sSpecial_DefenceMin = CSng(fieldData(0))
                            If fieldData.Length > 1 Then ThisItem.sSpecial_DefenceMax = CSng(fieldData(1))
                            If fieldData.Length > 2 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at {2} commant <{0}> expected values 2, found values {1}", cmd, fieldData.Length, GetCommandName(cmd, GetType(iniCodes))), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '**¸¶¹ý¼÷·Ãµµ 100
                    If cmd.Trim.StartsWith("**¸¶¹ý¼÷·Ãµµ ") Then
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "**¸¶¹ý¼÷·Ãµµ ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ThisItem.fSpecial_Magic_MasteryMin = CSng(fieldData(0))
                            If fieldData.Length > 1 Then ThisItem.fSpecial_Magic_MasteryMax = CSng(fieldData(1))
                            If fieldData.Length > 2 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at {2} commant <{0}> expected values 2, found values {1}", cmd, fieldData.Length, GetCommandName(cmd, GetType(iniCodes))), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '**ÀÌµ¿¼Óµµ 
                    If cmd.Trim.StartsWith("**ÀÌµ¿¼Óµµ ") Then
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "**ÀÌµ¿¼Óµµ ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ' The two-star speed pair is kept separate from TransfereSpeedMin and
                            ' TransfereSpeedMax, which the one-star speed command fills.
                            ThisItem.fSpecial_fSpeedMin = CSng(fieldData(0))
                            If fieldData.Length > 1 Then ThisItem.fSpecial_fSpeedMax = CSng(fieldData(1))
                            If fieldData.Length > 2 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at {2} commant <{0}> expected values 2, found values {1}", cmd, fieldData.Length, GetCommandName(cmd, GetType(iniCodes))), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '**»ý¸í·ÂÀç»ý 0.2 0.5
                    If cmd.Trim.StartsWith("**»ý¸í·ÂÀç»ý ") Or cmd.Trim.StartsWith("**¶óÀÌÇÁÀç»ý ") Then
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "**»ý¸í·ÂÀç»ý ", CMDParse.ValueType.AsNumber, fieldData) Or CMDParse.GetValue(cmd, "**¶óÀÌÇÁÀç»ý ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ThisItem.JobItem_Per_Life_RegenMin = CSng(fieldData(0))
                            If fieldData.Count > 1 Then ThisItem.JobItem_Per_Life_RegenMax = CSng(fieldData(1))
                            If fieldData.Length > 2 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at {2} commant <{0}> expected values 2, found values {1}", cmd, fieldData.Length, GetCommandName(cmd, GetType(iniCodes))), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '**±â·ÂÀç»ý 0.2 0.5
                    If cmd.Trim.StartsWith("**±â·ÂÀç»ý ") Or cmd.Trim.StartsWith("**¸¶³ªÀç»ý ") Then
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "**±â·ÂÀç»ý ", CMDParse.ValueType.AsNumber, fieldData) Or CMDParse.GetValue(cmd, "**¸¶³ªÀç»ý ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ThisItem.fSpecial_Mana_RegenMin = CSng(fieldData(0))
                            If fieldData.Count > 1 Then ThisItem.fSpecial_Mana_RegenMax = CSng(fieldData(1))
                            If fieldData.Length > 2 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at {2} commant <{0}> expected values 2, found values {1}", cmd, fieldData.Length, GetCommandName(cmd, GetType(iniCodes))), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '**±Ù·ÂÀç»ý 0.2 0.5
                    If cmd.Trim.StartsWith("**±Ù·ÂÀç»ý ") Or cmd.Trim.StartsWith("**½ºÅ×¹Ì³ªÀç»ý ") Then
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "**±Ù·ÂÀç»ý ", CMDParse.ValueType.AsNumber, fieldData) Or CMDParse.GetValue(cmd, "**½ºÅ×¹Ì³ªÀç»ý ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ThisItem.JobItem_Per_Stamina_RegenMin = CSng(fieldData(0))
                            If fieldData.Count > 1 Then ThisItem.JobItem_Per_Stamina_RegenMax = CSng(fieldData(1))
                            If fieldData.Length > 2 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at {2} commant <{0}> expected values 2, found values {1}", cmd, fieldData.Length, GetCommandName(cmd, GetType(iniCodes))), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '*»ý¸í·Â»ó½Â 60
                    If cmd.Trim.StartsWith("*»ý¸í·Â»ó½Â ") Or cmd.Trim.StartsWith("*¶óÀÌÇÁ»ó½Â ") Then
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "*»ý¸í·Â»ó½Â ", CMDParse.ValueType.AsNumber, fieldData) Or CMDParse.GetValue(cmd, "*¶óÀÌÇÁ»ó½Â ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ' LifeMin and LifeMax are separate from Increase_LifeMin and
                            ' Increase_LifeMax. Each pair has its own two spellings and its own
                            ' handler, so editing one never changes the other.
                            ThisItem.LifeMin = CInt(fieldData(0))
                            If fieldData.Length > 1 Then ThisItem.LifeMax = CInt(fieldData(1))
                            If fieldData.Length > 2 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at {2} commant <{0}> expected values 2, found values {1}", cmd, fieldData.Length, GetCommandName(cmd, GetType(iniCodes))), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '*±â·Â»ó½Â 60
                    If cmd.Trim.StartsWith("*±â·Â»ó½Â ") Or cmd.Trim.StartsWith("*¸¶³ª»ó½Â ") Then
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "*±â·Â»ó½Â ", CMDParse.ValueType.AsNumber, fieldData) Or CMDParse.GetValue(cmd, "*¸¶³ª»ó½Â ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ThisItem.ManaMin = CInt(fieldData(0))
                            If fieldData.Length > 1 Then ThisItem.ManaMax = CInt(fieldData(1))
                            If fieldData.Length > 2 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at {2} commant <{0}> expected values 2, found values {1}", cmd, fieldData.Length, GetCommandName(cmd, GetType(iniCodes))), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '*±Ù·Â»ó½Â 60
                    If cmd.Trim.StartsWith("*±Ù·Â»ó½Â ") Or cmd.Trim.StartsWith("*½ºÅ×¹Ì³Ê»ó½Â ") Then
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "*±Ù·Â»ó½Â ", CMDParse.ValueType.AsNumber, fieldData) Or CMDParse.GetValue(cmd, "*½ºÅ×¹Ì³Ê»ó½Â ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ThisItem.StaminaMin = CInt(fieldData(0))
                            If fieldData.Length > 1 Then ThisItem.StaminaMax = CInt(fieldData(1))
                            If fieldData.Length > 2 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at {2} commant <{0}> expected values 2, found values {1}", cmd, fieldData.Length, GetCommandName(cmd, GetType(iniCodes))), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '*ÀÌµ¿¼Óµµ 1.6 2.1
                    If cmd.Trim.StartsWith("*ÀÌµ¿¼Óµµ ") Then
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "*ÀÌµ¿¼Óµµ ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ThisItem.TransfereSpeedMin = CSng(fieldData(0))
                            If fieldData.Length > 1 Then ThisItem.TransfereSpeedMax = CSng(fieldData(1))
                            If fieldData.Length > 2 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at {2} commant <{0}> expected values 2, found values {1}", cmd, fieldData.Length, GetCommandName(cmd, GetType(iniCodes))), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '*À¯´ÏÅ© 0
                    If cmd.Trim.StartsWith("*À¯´ÏÅ© ") Then
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "*À¯´ÏÅ© ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ' UniqueItem is a single Integer. The trailing space in its constant
                            ' keeps it from matching EffectColor lines, whose text continues where
                            ' this prefix has its space.
                            ThisItem.UniqueItem = CInt(fieldData(0))
                            If fieldData.Length > 1 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at {2} commant <{0}> expected values 1, found values {1}", cmd, fieldData.Length, GetCommandName(cmd, GetType(iniCodes))), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '*¹«°Ô 160
                    If cmd.Trim.StartsWith("*¹«°Ô ") Then
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "*¹«°Ô ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ThisItem.Weight = CInt(fieldData(0))
                            If fieldData.Length > 1 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at {2} commant <{0}> expected values 1, found values {1}", cmd, fieldData.Length, GetCommandName(cmd, GetType(iniCodes))), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '**¶óÀÌÇÁÃß°¡ 20     Èæ¿µ ¾ÆÀÌÅÛ ¶Ç´Â ±â·ÂÃß°¡¿¡ »ç¿ëµÊ  **»ý¸í·ÂÃß°¡¿¡ »ç¿ëµÊ
                    If cmd.Trim.StartsWith("**¶óÀÌÇÁÃß°¡ ") Or cmd.Trim.StartsWith("**»ý¸í·ÂÃß°¡ ") Then
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "**¶óÀÌÇÁÃß°¡ ", CMDParse.ValueType.AsNumber, fieldData) Or CMDParse.GetValue(cmd, "**»ý¸í·ÂÃß°¡ ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ' The two-star life and mana commands store one Integer value each,
                            ' while their one-star Increase counterparts store a Min/Max pair.
                            ThisItem.JobItem_Lev_Life = CInt(fieldData(0))
                            If fieldData.Length > 1 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at {2} commant <{0}> expected values 1, found values {1}", cmd, fieldData.Length, GetCommandName(cmd, GetType(iniCodes))), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '**¸¶³ªÃß°¡ 20
                    If cmd.Trim.StartsWith("**¸¶³ªÃß°¡ ") Or cmd.Trim.StartsWith("**±â·ÂÃß°¡ ") Then
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "**¸¶³ªÃß°¡ ", CMDParse.ValueType.AsNumber, fieldData) Or CMDParse.GetValue(cmd, "**±â·ÂÃß°¡ ", CMDParse.ValueType.AsNumber, fieldData) Then
                            ThisItem.JobItem_Lev_Mana = CInt(fieldData(0))
                            If fieldData.Length > 1 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at {2} commant <{0}> expected values 1, found values {1}", cmd, fieldData.Length, GetCommandName(cmd, GetType(iniCodes))), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '*¿¬°áÆÄÀÏ CS_TitusRing_Accuracy.JTD 
                    If cmd.Trim.StartsWith("*¿¬°áÆÄÀÏ ") Then
                        ' The linked file name is resolved against the folder of the item file
                        ' being parsed. If that file exists, it is loaded with a new Zhoon and the
                        ' result is kept in ZhoonName. A result whose J_Name is Nothing, or a
                        ' missing file, only logs a Load__Warning. szNextFile keeps the name in
                        ' every case, so the link is written back on save.
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "*¿¬°áÆÄÀÏ ", CMDParse.ValueType.AsString, fieldData) Then
                            ThisItem.szNextFile = fieldData(0)
                            If File.Exists(Path.Combine(Path.GetDirectoryName(FileName), ThisItem.szNextFile)) Then
                                Dim JTDFile As New Zhoon
                                ThisItem.ZhoonName = JTDFile.Load(Path.Combine(Path.GetDirectoryName(FileName), ThisItem.szNextFile))
                                If ThisItem.ZhoonName.J_Name = Nothing Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "No Zhoonname found!", Logfile.ErrorType.Load__Warning)
                            Else
                                Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "ZhoonFile doesnt exist!", Logfile.ErrorType.Load__Warning)
                            End If
                            If fieldData.Length > 1 Then Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at {2} commant <{0}> expected values 1, found values {1}", cmd, fieldData.Length, GetCommandName(cmd, GetType(iniCodes))), Logfile.ErrorType.Value_Warning)
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '**Æ¯È­·£´ý
                    If cmd.Trim.StartsWith("**Æ¯È­·£´ý ") Then
                        Dim fieldData As Object() = {Nothing}
                        If CMDParse.GetValue(cmd, "**Æ¯È­·£´ý ", CMDParse.ValueType.AsString, fieldData) Then
                            ' The code expects the first parsed value to hold the whole word list.
                            ' It splits that value on single spaces and compares each word
                            ' upper-cased with the eight class names, so "knight ARCHER" sets
                            ' AdditionSpecialKnight and AdditionSpecialArcher. Flags are only ever
                            ' set to True here.
                            Dim Job = fieldData(0).ToString.Trim
                            For Each Joball In Job.Split({" "c})
                                Select Case Joball.ToUpper.Trim
                                    Case "Knight".ToUpper
                                        ThisItem.AdditionSpecialKnight = True
                                    Case "Atalanta".ToUpper
                                        ThisItem.AdditionSpecialAtalanta = True
                                    Case "Priestess".ToUpper
                                        ThisItem.AdditionSpecialPriestess = True
                                    Case "Magician".ToUpper
                                        ThisItem.AdditionSpecialMagican = True
                                    Case "Mechanician".ToUpper
                                        ThisItem.AdditionSpecialMechanican = True
                                    Case "Fighter".ToUpper
                                        ThisItem.AdditionSpecialFighter = True
                                    Case "Pikeman".ToUpper
                                        ThisItem.AdditionSpecialPikeman = True
                                    Case "Archer".ToUpper
                                        ThisItem.AdditionSpecialArcher = True
                                    Case Else
                                        ' Each unrecognised word logs its own Value_Warning. A
                                        ' list with two unknown words therefore gives two entries
                                        ' for the same line, and the recognised words in the list
                                        ' still set their flags.
                                        Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at {0}  <{1}> is unknown! ", GetCommandName(cmd, GetType(iniCodes)), Joball), Logfile.ErrorType.Value_Warning)
                                End Select
                            Next
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                    '**JobCode
                    If cmd.Trim.StartsWith("**Æ¯È­ ") Then
                        Dim fieldData As Object() = {Nothing}
                        ' This uses the same word-list handling as the additional-job command but
                        ' sets the Primary flags. The trailing space in this constant keeps it
                        ' from matching the longer additional-job command.
                        If CMDParse.GetValue(cmd, "**Æ¯È­ ", CMDParse.ValueType.AsString, fieldData) Then
                            Dim Job = fieldData(0).ToString.Trim
                            For Each Joball In Job.Split({" "c})
                                Select Case Joball.ToUpper.Trim
                                    Case "Knight".ToUpper
                                        ThisItem.PrimarySpecialKnight = True
                                    Case "Atalanta".ToUpper
                                        ThisItem.PrimarySpecialAtalanta = True
                                    Case "Priestess".ToUpper
                                        ThisItem.PrimarySpecialPriestess = True
                                    Case "Magician".ToUpper
                                        ThisItem.PrimarySpecialMagican = True
                                    Case "Mechanician".ToUpper
                                        ThisItem.PrimarySpecialMechanican = True
                                    Case "Fighter".ToUpper
                                        ThisItem.PrimarySpecialFighter = True
                                    Case "Pikeman".ToUpper
                                        ThisItem.PrimarySpecialPikeman = True
                                    Case "Archer".ToUpper
                                        ThisItem.PrimarySpecialArcher = True
                                    Case Else
                                        Logfile.AddError(FileName, ThisItem, CountCommand, cmd, String.Format("Warning at {0}  <{1}> is unknown! ", GetCommandName(cmd, GetType(iniCodes)), Joball), Logfile.ErrorType.Value_Warning)
                                End Select
                            Next
                        Else
                            Logfile.AddError(FileName, ThisItem, CountCommand, cmd, "Error in Parsing Item Value", Logfile.ErrorType.Value_Error__)
                        End If
                    End If
                Catch ex As Exception
                    ' ex.Message becomes the error text and Fatal_Error__ the type. Nothing is
                    ' rethrown, so one bad line cannot stop the rest of the file from being
                    ' parsed.
                    Logfile.AddError(FileName, ThisItem, CountCommand, cmd, ex.Message, Logfile.ErrorType.Fatal_Error__)
                End Try
            End If
        Next
        ' The item is returned whether or not errors were logged, so a parse with errors still
        ' yields an Item carrying every field it could read.
        Parse = ThisItem
    End Function

    ''' <summary>
    ''' Reads BaseItem.txt from the application's startup folder, in the same code page as the item
    ''' files, and returns every line in order. The file is read again on each call. If it is
    ''' missing, the StreamReader constructor throws, and the exception passes to the caller.
    ''' </summary>
    Shared Function GetBaseItem() As List(Of String)
        Dim BaseItem As New List(Of String)
        Dim readBaseItem As New StreamReader(System.Windows.Forms.Application.StartupPath & "\BaseItem.txt", System.Text.Encoding.GetEncoding(1252))
        While Not readBaseItem.Peek() = -1
            BaseItem.Add(readBaseItem.ReadLine)
        End While
        readBaseItem.Close()
        GetBaseItem = BaseItem
    End Function

    ''' <summary>
    ''' Shows a message box with the field name of each iniCodes constant that no template line
    ''' starts with, after whitespace has been collapsed. The flag is reset to True for every
    ''' constant, so the value returned reflects only the last constant enumerated, not whether any
    ''' constant was missing.
    ''' </summary>
    Shared Function CommandMissing() As Boolean
        Dim BaseItem = GetBaseItem()
        CommandMissing = True

        For Each deffield As System.Reflection.FieldInfo In (New iniCodes).GetType().GetFields
            CommandMissing = True

            For Each cmd As String In BaseItem
                cmd = Regex.Replace(cmd, "[ \t]+", " ")
                ' Only constants that begin with a star are tested. A fresh default iniCodes is
                ' passed to GetValue each time, which is enough because constants ignore the
                ' instance.
                If deffield.GetValue(New iniCodes).ToString.StartsWith("*") Then
                    If cmd.StartsWith(deffield.GetValue(New iniCodes)) Then
                        CommandMissing = False
                    End If
                End If
            Next
            If CommandMissing = True Then
                MsgBox(deffield.Name)
            End If
        Next
    End Function

    ''' <summary>
    ''' Returns False if any iniCodes constant has no matching template line, and logs and shows an
    ''' error for each one, so several missing commands give several message boxes. GetBaseItem is
    ''' called inside the outer loop, so BaseItem.txt is read once per constant.
    ''' </summary>
    Shared Function CheckItemBaseFile() As Boolean
        CheckItemBaseFile = True
        For Each deffield As System.Reflection.FieldInfo In (New iniCodes).GetType().GetFields
            Dim FoundCmd As Boolean = False
            For Each cmd As String In GetBaseItem()
                cmd = Regex.Replace(cmd, "[ \t]+", " ")
                ' Unlike CommandMissing, this check has no star filter: every constant of iniCodes
                ' must open some template line.
                If cmd.StartsWith(deffield.GetValue(New iniCodes)) Then
                    FoundCmd = True
                End If
            Next
            If FoundCmd = False Then
                CheckItemBaseFile = False
                Logfile.Write(String.Format("Error saving item! Cant find Command {0}(Name: {1} in BaseItem file! Please add this Command in BaseItem!", deffield.GetValue(New iniCodes), deffield.Name), Logfile.Priority.Message)
                MessageBox.Show(String.Format("Error in saving item! No data changed in file!"), "Save item", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Next
    End Function

    ''' <summary>
    ''' Rebuilds _FullTextFile for saving from the BaseItem.txt template and the item's fields.
    ''' Lines read from the item's own file are not copied, so the output order and layout follow
    ''' the template. The item file itself is not written here; SaveItemFile does that afterwards.
    ''' </summary>
    Public Shared Function UpdateItemTextFile(ByRef ThisItem As Item) As Boolean
        ' The result stays False unless the function reaches its end, so the early exit after a
        ' failed template check reports False.
        UpdateItemTextFile = False
        Dim cmdOrignal_Text As Integer = ThisItem._FullTextFile.Count - 1
        Dim ItemConfigFinal As New List(Of String)
        Dim isALlRequiredCommandsAvaible As Boolean = False

        '***************************************************************
        '***************************************************************
        '***************************************************************

        'Full Text file procession
        'Step 1 Check if all required commands are avaible
        Dim LoadedText As List(Of String) = ThisItem._FullTextFile
        ThisItem._FullTextFile = GetBaseItem()
        ' From here on _FullTextFile holds the template. On the early exit below the item gets back
        ' the lines read from its file, so a save writes the file unchanged.
        Dim FoundAll As Boolean = True
        ' This is the same test CheckItemBaseFile makes, written inline so that each missing
        ' command is logged with the item's file name. Every missing command is logged and shown
        ' before the function gives up.
        For Each deffield As System.Reflection.FieldInfo In (New iniCodes).GetType().GetFields
            Dim FoundCmd As Boolean = False
            For Each cmd In ThisItem._FullTextFile
                cmd = Regex.Replace(cmd, "[ \t]+", " ")
                If cmd.StartsWith(deffield.GetValue(New iniCodes)) Then
                    FoundCmd = True
                End If
            Next
            If FoundCmd = False Then
                FoundAll = False
                Logfile.Write(String.Format("Error saving item {0}! Cant find Command {1}(Name: {2} in BaseItem file! Please add this Command in BaseItem!", ThisItem.FileName, deffield.GetValue(New iniCodes), deffield.Name), Logfile.Priority.Message)
                MessageBox.Show(String.Format("Error in saving item! No data changed in file {0}! Please check the Logfile!", ThisItem.FileName), "Save item", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Next
        'End Step 1
        'Step 2 Load data and combine it to ItemConfigFinal
        If FoundAll = False Then
            ThisItem._FullTextFile = LoadedText
            Exit Function
        End If
        'There is an error and we stop now
        '*********************************************************************************************************************************
        For i As Integer = 0 To ThisItem._FullTextFile.Count - 1
            ' Each template line is handled once. Command lines are whitespace-collapsed so they
            ' compare with the iniCodes constants, but they are not added here; they reach
            ' ItemConfigFinal only through the UpdateCommand calls that follow. Any other line,
            ' such as a blank line or a remark, is copied unchanged.
            Dim cmd = ThisItem._FullTextFile(i)
            If cmd.StartsWith("*") Then
                '******************************************************************************************************
                '        Core
                '******************************************************************************************************
                cmd = Regex.Replace(cmd, "[ \t]+", " ")
            Else
                ItemConfigFinal.Add(cmd)
            End If
            ' Every template line, command or not, is offered to each UpdateCommand call below.
            ' Each call is given the constant of one command and the item's value in the form that
            ' overload takes: one value, a Min/Max pair, four damage values, or a string with a
            ' Boolean flag.
            Dim NewCommand As String = ""
            '        '******************************************************************************************************
            '        '       *Agility_Dexterity

            NewCommand = "*¹ÎÃ¸¼º "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.Agility_Dexterity, ItemConfigFinal, GetType(iniCodes))

            '        '******************************************************************************************************
            '        '       *Attack_Speed

            NewCommand = "*°ø°Ý¼Óµµ "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.Attack_Speed, ItemConfigFinal, GetType(iniCodes))

            '        '******************************************************************************************************
            '        '       *Code
            NewCommand = "*ÄÚµå "
            ' Code goes through the string overload with the flag False. ItemName, EnglishName and
            ' szNextFile pass True, and the flag is forwarded to CMDParse.UpdateCommand as it
            ' stands.
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.Code, False, ItemConfigFinal, GetType(iniCodes))

            '        '******************************************************************************************************
            '        '       *Critical_Hit
            NewCommand = "*Å©¸®Æ¼ÄÃ "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.Critical_Hit, ItemConfigFinal, GetType(iniCodes))

            '        '******************************************************************************************************
            '        '       *DispEffect

            NewCommand = "*ÀÌÆåÆ®¼³Á¤ "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.DispEffect, ItemConfigFinal, GetType(iniCodes))

            '        '******************************************************************************************************
            '        '       *Additional Special Job

            NewCommand = "**Æ¯È­·£´ý "
            ' The additional-job flags become one upper-case word list in fixed alphabetical
            ' order, each word followed by a space: with Archer and Knight set, the value is
            ' "ARCHER KNIGHT ". Parse compares the words upper-cased and trimmed, so this text
            ' reads back to the same flags.
            Dim AddiCodeStr As String = ""
            If ThisItem.AdditionSpecialArcher Then AddiCodeStr += ("Archer ".ToUpper)
            If ThisItem.AdditionSpecialAtalanta Then AddiCodeStr += ("Atalanta ".ToUpper)
            If ThisItem.AdditionSpecialFighter Then AddiCodeStr += ("Fighter ".ToUpper)
            If ThisItem.AdditionSpecialKnight Then AddiCodeStr += ("Knight ".ToUpper)
            If ThisItem.AdditionSpecialMagican Then AddiCodeStr += ("Magician ".ToUpper)
            If ThisItem.AdditionSpecialMechanican Then AddiCodeStr += ("Mechanician ".ToUpper)
            If ThisItem.AdditionSpecialPikeman Then AddiCodeStr += ("Pikeman ".ToUpper)
            If ThisItem.AdditionSpecialPriestess Then AddiCodeStr += ("Priestess ".ToUpper)
            ' With no flag set, no UpdateCommand call that names the additional-job command is
            ' made for this line.
            If Not AddiCodeStr = "" Then
                CMDParse.UpdateCommand(cmd, NewCommand, AddiCodeStr, False, ItemConfigFinal, GetType(iniCodes))
            End If

            '        '******************************************************************************************************
            '        '       *EffectColor
            If ThisItem.EffectColorAlpha Is Nothing And ThisItem.EffectColorBlinkTime Is Nothing And
                                ThisItem.EffectColorBlue Is Nothing And ThisItem.EffectColorGreen Is Nothing And
                                ThisItem.EffectColorRed Is Nothing Then
            Else
                ' EffectColor is written only when at least one of the five colour fields is set.
                ' Any that are still Nothing are set to 0 on the item itself, and that change
                ' outlasts this call.
                NewCommand = "*À¯´ÏÅ©»ö»ó "
                If ThisItem.EffectColorAlpha Is Nothing Then ThisItem.EffectColorAlpha = 0
                If ThisItem.EffectColorBlinkTime Is Nothing Then ThisItem.EffectColorBlinkTime = 0
                If ThisItem.EffectColorBlue Is Nothing Then ThisItem.EffectColorBlue = 0
                If ThisItem.EffectColorGreen Is Nothing Then ThisItem.EffectColorGreen = 0
                If ThisItem.EffectColorRed Is Nothing Then ThisItem.EffectColorRed = 0

                ' The value is Blue, two tabs, then Green, Red, Alpha and BlinkTime separated by
                ' spaces, which is the order Parse reads. Blue 28, Green 0, Red 0, Alpha 0 and
                ' BlinkTime 2 give 28, two tabs, then 0 0 0 2, and Parse collapses the tabs back
                ' to one space before reading.
                CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.EffectColorBlue & vbTab & vbTab & _
                                       ThisItem.EffectColorGreen & " " & ThisItem.EffectColorRed & " " & _
                                       ThisItem.EffectColorAlpha & " " & ThisItem.EffectColorBlinkTime, False, ItemConfigFinal, GetType(iniCodes))
            End If
            '        '******************************************************************************************************
            '        '       *fAbsorbMin fAbsorbMax
            NewCommand = "*Èí¼ö·Â "
            ' Two-value fields go through the Min/Max overload. Nullable values are passed as they
            ' are, so a Max that Parse never set reaches UpdateCommand as Nothing.
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.fAbsorbMin, ThisItem.fAbsorbMax, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *fBlock_RatingMin fBlock_RatingMax 
            NewCommand = "*ºí·°À² "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.fBlock_RatingMin, ThisItem.fBlock_RatingMax, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *fLife_Regen 
            NewCommand = "*»ý¸í·ÂÀç»ý "
            ' fLife_Regen and fLife_Regen2 are both offered the same pair, so the template may
            ' carry either spelling. The same holds for the other two-spelling commands below.
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.fLife_RegenMin, ThisItem.fLife_RegenMax, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *fLife_Regen2
            NewCommand = "*¶óÀÌÇÁÀç»ý "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.fLife_RegenMin, ThisItem.fLife_RegenMax, ItemConfigFinal, GetType(iniCodes))
            '       '******************************************************************************************************
            '        '       *fMagic_Mastery
            NewCommand = "*¸¶¹ý¼÷·Ãµµ "
            ' The one-star magic mastery uses the single-value overload. The two-star version
            ' further down passes a Min/Max pair.
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.fMagic_Mastery, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *fMana_RegenMin fMana_RegenMax 
            NewCommand = "*±â·ÂÀç»ý "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.fMana_RegenMin, ThisItem.fMana_RegenMax, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *fMana_RegenMin fMana_RegenMax2
            NewCommand = "*¸¶³ªÀç»ý "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.fMana_RegenMin, ThisItem.fMana_RegenMax, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *fSpecial_Absorb
            NewCommand = "**Èí¼ö·Â "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.fSpecial_AbsorbMin, ThisItem.fSpecial_AbsorbMax, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *fSpecial_fSpeed
            NewCommand = "**ÀÌµ¿¼Óµµ "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.fSpecial_fSpeedMin, ThisItem.fSpecial_fSpeedMax, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *fSpecial_Magic_Mastery 
            NewCommand = "**¸¶¹ý¼÷·Ãµµ "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.fSpecial_Magic_MasteryMin, ThisItem.fSpecial_Magic_MasteryMax, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *fSpecial_Mana_RegenMin fSpecial_Mana_RegenMax 
            NewCommand = "**±â·ÂÀç»ý "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.fSpecial_Mana_RegenMin, ThisItem.fSpecial_Mana_RegenMax, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *fSpecial_Mana_RegenMin fSpecial_Mana_RegenMax2
            NewCommand = "**¸¶³ªÀç»ý "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.fSpecial_Mana_RegenMin, ThisItem.fSpecial_Mana_RegenMax, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *fStamina_RegenMin fStamina_RegenMax
            NewCommand = "*±Ù·ÂÀç»ý "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.fStamina_RegenMin, ThisItem.fStamina_RegenMax, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *fStamina_RegenMin fStamina_RegenMax2
            NewCommand = "*½ºÅ×¹Ì³ªÀç»ý "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.fStamina_RegenMin, ThisItem.fStamina_RegenMax, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *Health
            NewCommand = "*°Ç°­ "
            ' Health is a Single field, yet Parse filled it through CInt, so after a load it
            ' carries a whole number into this call.
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.Health, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *Increase_LifeMin Increase_LifeMax
            NewCommand = "*»ý¸í·ÂÃß°¡ "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.Increase_LifeMin, ThisItem.Increase_LifeMax, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *Increase_LifeMin Increase_LifeMax2
            NewCommand = "*¶óÀÌÇÁÃß°¡ "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.Increase_LifeMin, ThisItem.Increase_LifeMax, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *Increase_ManaMin Increase_ManaMax
            NewCommand = "*±â·ÂÃß°¡ "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.Increase_ManaMin, ThisItem.Increase_ManaMax, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *Increase_ManaMin Increase_ManaMax2
            NewCommand = "*¸¶³ªÃß°¡ "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.Increase_ManaMin, ThisItem.Increase_ManaMax, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *Increase_StaminaMin Increase_StaminaMax
            NewCommand = "*±Ù·ÂÃß°¡ "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.Increase_StaminaMin, ThisItem.Increase_StaminaMax, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *Increase_StaminaMin Increase_StaminaMax2
            NewCommand = "*½ºÅ×¹Ì³ªÃß°¡ "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.Increase_StaminaMin, ThisItem.Increase_StaminaMax, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *sIG (Integrity)
            NewCommand = "*³»±¸·Â "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.IntegrityMin, ThisItem.IntegrityMax, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *ItemName
            NewCommand = "*ÀÌ¸§ "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.ItemName, True, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *Job
            NewCommand = "**Æ¯È­ "
            ' AddiCodeStr is reused for the primary-job list and has to be reset first; otherwise
            ' the additional-job words would carry over into this command.
            AddiCodeStr = ""
            If ThisItem.PrimarySpecialArcher Then AddiCodeStr += ("Archer ".ToUpper)
            If ThisItem.PrimarySpecialAtalanta Then AddiCodeStr += ("Atalanta ".ToUpper)
            If ThisItem.PrimarySpecialFighter Then AddiCodeStr += ("Fighter ".ToUpper)
            If ThisItem.PrimarySpecialKnight Then AddiCodeStr += ("Knight ".ToUpper)
            If ThisItem.PrimarySpecialMagican Then AddiCodeStr += ("Magician ".ToUpper)
            If ThisItem.PrimarySpecialMechanican Then AddiCodeStr += ("Mechanician ".ToUpper)
            If ThisItem.PrimarySpecialPikeman Then AddiCodeStr += ("Pikeman ".ToUpper)
            If ThisItem.PrimarySpecialPriestess Then AddiCodeStr += ("Priestess ".ToUpper)
            If Not AddiCodeStr = "" Then
                CMDParse.UpdateCommand(cmd, NewCommand, AddiCodeStr, False, ItemConfigFinal, GetType(iniCodes))
            End If

            '        '******************************************************************************************************
            '        '       *JobItem_Add_Attack_Speed
            NewCommand = "**°ø°Ý¼Óµµ "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.JobItem_Add_Attack_Speed, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *JobItem_Add_Critical_Hit
            NewCommand = "**Å©¸®Æ¼ÄÃ "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.JobItem_Add_Critical_Hit, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *JobItem_Add_fBlock_Rating
            NewCommand = "**ºí·°À² "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.JobItem_Add_fBlock_Rating, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *JobItem_Add_Shooting_Range
            NewCommand = "**»çÁ¤°Å¸® "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.JobItem_Add_Shooting_Range, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *JobItem_Lev_Damage
            NewCommand = "**°ø°Ý·Â "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.JobItem_Lev_DamageMin, ThisItem.JobItem_Lev_DamageMax, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *JobItem_Lev_Life
            NewCommand = "**¶óÀÌÇÁÃß°¡ "
            ' JobItem_Lev_Life is written under both of its spellings from one field, as a single
            ' value, and JobItem_Lev_Mana below works the same way.
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.JobItem_Lev_Life, ItemConfigFinal, GetType(iniCodes))
            NewCommand = "**»ý¸í·ÂÃß°¡ "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.JobItem_Lev_Life, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *JobItem_Lev_Mana
            NewCommand = "**¸¶³ªÃß°¡ "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.JobItem_Lev_Mana, ItemConfigFinal, GetType(iniCodes))
            NewCommand = "**±â·ÂÃß°¡ "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.JobItem_Lev_Mana, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *JobItem_Per_Life_Regen
            NewCommand = "**»ý¸í·ÂÀç»ý "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.JobItem_Per_Life_RegenMin, ThisItem.JobItem_Per_Life_RegenMax, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *JobItem_Per_Life_Regen2
            NewCommand = "**¶óÀÌÇÁÀç»ý "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.JobItem_Per_Life_RegenMin, ThisItem.JobItem_Per_Life_RegenMax, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *JobItem_Per_Stamina_Regen
            NewCommand = "**±Ù·ÂÀç»ý "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.JobItem_Per_Stamina_RegenMin, ThisItem.JobItem_Per_Stamina_RegenMax, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *JobItem_Per_Stamina_Regen
            NewCommand = "**½ºÅ×¹Ì³ªÀç»ý "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.JobItem_Per_Stamina_RegenMin, ThisItem.JobItem_Per_Stamina_RegenMax, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *Lev_Attack_Rating
            NewCommand = "**¸íÁß·Â "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.Lev_Attack_RatingMin, ThisItem.Lev_Attack_RatingMax, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *Level
            NewCommand = "*·¹º§ "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.Level, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *LifeMin LifeMax
            NewCommand = "*»ý¸í·Â»ó½Â "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.LifeMin, ThisItem.LifeMax, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *LifeMin LifeMax2
            NewCommand = "*¶óÀÌÇÁ»ó½Â "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.LifeMin, ThisItem.LifeMax, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *ManaMin ManaMax
            NewCommand = "*±â·Â»ó½Â "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.ManaMin, ThisItem.ManaMax, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *ManaMin ManaMax2

            NewCommand = "*¸¶³ª»ó½Â "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.ManaMin, ThisItem.ManaMax, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *NameEnglish
            NewCommand = "*Name "
            ' EnglishName uses the string overload with True, the same flag as ItemName and
            ' szNextFile.
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.EnglishName, True, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *Potion_Space
            NewCommand = "*º¸À¯°ø°£ "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.Potion_Space, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *Price

            NewCommand = "*°¡°Ý "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.Price, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *sAttack_RatingMin sAttack_RatingMax
            NewCommand = "*¸íÁß·Â "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.sAttack_RatingMin, ThisItem.sAttack_RatingMax, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *sDamage
            NewCommand = "*°ø°Ý·Â "
            ' The damage overload takes the four values in the order MinMin, MinMax, MaxMin,
            ' MaxMax, which is the order in which Parse reads back a four-value line.
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.sDamageMinMin, ThisItem.sDamageMinMax, ThisItem.sDamageMaxMin, ThisItem.sDamageMaxMax, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *sDefence
            NewCommand = "*¹æ¾î·Â "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.sDefenceMin, ThisItem.sDefenceMax, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *sGenDay
            NewCommand = "*¹ß»ýÁ¦ÇÑ "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.sGenDay, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *Shooting_Range
            NewCommand = "*»çÁ¤°Å¸® "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.Shooting_Range, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *Spirit (Whispering)
            NewCommand = "*Á¤½Å·Â "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.Spirit, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *sResistance_sITEMINFOBIONIC
            NewCommand = "*»ýÃ¼ "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.sResistance_sITEMINFO_BIONICMin, ThisItem.sResistance_sITEMINFO_BIONICMax, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *sResistance_sITEMINFOEARTH
            NewCommand = "*´ëÀÚ¿¬ "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.sResistance_sITEMINFO_EARTHMin, ThisItem.sResistance_sITEMINFO_EARTHMax, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *sResistance_Fire
            NewCommand = "*ºÒ "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.sResistance_sITEMINFO_FIREMin, ThisItem.sResistance_sITEMINFO_FIREMax, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       * sResistance_ICE
            NewCommand = "*³Ã±â "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.sResistance_sITEMINFO_ICEMin, ThisItem.sResistance_sITEMINFO_ICEMax, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *sResistance_LIGHTING
            NewCommand = "*¹ø°³ "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.sResistance_sITEMINFO_LIGHTINGMin, ThisItem.sResistance_sITEMINFO_LIGHTINGMax, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *sResistance_Poison
            NewCommand = "*µ¶ "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.sResistance_sITEMINFO_POISONMin, ThisItem.sResistance_sITEMINFO_POISONMax, ItemConfigFinal, GetType(iniCodes))

            '        '******************************************************************************************************
            '        '       *sResistance_Water
            NewCommand = "*¹° "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.sResistance_sITEMINFO_WATERMin, ThisItem.sResistance_sITEMINFO_WATERMax, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *sResistance_Wind
            NewCommand = "*¹Ù¶÷ "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.sResistance_sITEMINFO_WINDMin, ThisItem.sResistance_sITEMINFO_WINDMax, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *sSpecial_Defence
            NewCommand = "**¹æ¾î·Â "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.sSpecial_DefenceMin, ThisItem.sSpecial_DefenceMax, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *Stamina
            NewCommand = "*±Ù·Â»ó½Â "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.StaminaMin, ThisItem.StaminaMax, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *Stamina2 
            NewCommand = "*½ºÅ×¹Ì³Ê»ó½Â "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.StaminaMin, ThisItem.StaminaMax, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       * Strength 
            NewCommand = "*Èû "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.Strengh, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *szNextFile 
            NewCommand = "*¿¬°áÆÄÀÏ "
            ' szNextFile is written with the string overload and True, so the link survives the
            ' rewrite. The linked file itself is saved after the loop.
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.szNextFile, True, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       * Talent
            NewCommand = "*Àç´É "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.Talent, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *TransfereSpeed
            NewCommand = "*ÀÌµ¿¼Óµµ "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.TransfereSpeedMin, ThisItem.TransfereSpeedMax, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       * UniqueItem
            NewCommand = "*À¯´ÏÅ© "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.UniqueItem, ItemConfigFinal, GetType(iniCodes))
            '        '******************************************************************************************************
            '        '       *Weight 

            NewCommand = "*¹«°Ô "
            CMDParse.UpdateCommand(cmd, NewCommand, ThisItem.Weight, ItemConfigFinal, GetType(iniCodes))
        Next
        '###################################################################################################################################
        'SaveZhoon
        If Not IsNothing(ThisItem.ZhoonName) AndAlso ThisItem.szNextFile IsNot Nothing Then
            ' The linked file is written only when a Zhoon was loaded and a name is known. It goes
            ' under Variablen.PathOfItems, the same folder SaveItemFile uses by default, not the
            ' folder the item was loaded from.
            ThisItem.ZhoonName.Save(Path.Combine(Variablen.PathOfItems, ThisItem.szNextFile))
        End If
        '###################################################################################################################################
        ThisItem._FullTextFile = ItemConfigFinal
        '###################################################################################################################################
        UpdateItemTextFile = True
    End Function

    ''' <summary>
    ''' Writes _FullTextFile line by line to FileName or, when none is given, to the item's file
    ''' name under Variablen.PathOfItems. In VB an empty string also compares equal to Nothing, so
    ''' an empty FileName selects the default path too. Any exception is logged, shown in a message
    ''' box and turned into False.
    ''' </summary>
    Shared Function SaveItemFile(ByVal ItemToSave As Item, _
                                 Optional ByVal CreateBackup As Boolean = True, Optional FileName As String = Nothing) As Boolean
        ' The writer starts as Nothing so that the Catch can tell whether it was ever created
        ' before disposing it.
        Dim theSR As StreamWriter = Nothing
        SaveItemFile = False

        'Step 2 save data
        If FileName = Nothing Then FileName = Path.Combine(Variablen.PathOfItems, ItemToSave.FileName)

        Dim CurrentCommand As String

        Try
            ' With CreateBackup set, an existing file is moved, not copied, into a PriTaTor_Backup
            ' subfolder beside it, which is created when absent. The backup name is a year, month,
            ' day, hour, minute and second stamp, then _BackUp_, then the original file name.
            If System.IO.File.Exists(FileName) And CreateBackup = True Then
                If Not System.IO.Directory.Exists(Path.Combine(Path.GetDirectoryName(FileName), "PriTaTor_Backup")) Then System.IO.Directory.CreateDirectory(Path.Combine(Path.GetDirectoryName(FileName), "PriTaTor_Backup"))
                System.IO.File.Move(FileName, Path.Combine(System.IO.Path.GetDirectoryName(FileName) & "\PriTaTor_Backup", Date.Now.ToString("yyy_MM_dd_HH_mm_ss_BackUp_") & Path.GetFileName(FileName)))
            End If

            ' Passing False for append creates or truncates the file, and code page 1252 matches
            ' Load and GetBaseItem. Lines are written exactly as they stand in _FullTextFile, so
            ' UpdateItemTextFile must have run for field edits to appear in the file.
            theSR = New StreamWriter(FileName, False, System.Text.Encoding.GetEncoding(1252))
            For Each CurrentCommand In ItemToSave._FullTextFile
                theSR.WriteLine(CurrentCommand)
            Next
            theSR.Close()
            theSR.Dispose()
            ' True is set only after every line has been written and the writer closed. An
            ' exception at any earlier step leaves the result False.
            SaveItemFile = True

        Catch ex As Exception
            If theSR IsNot Nothing Then
                Try
                    ' Dispose has its own Try so that a failure while releasing the writer does
                    ' not replace the original exception, which is logged next.
                    theSR.Dispose()
                Catch
                End Try
            End If
            Logfile.Write(String.Format("Error saving item {0}", ItemToSave.FileName), Logfile.Priority.Exception, ex)
            MessageBox.Show("Error saving item " & ItemToSave.FileName & vbNewLine & "Please check logfile!")
        End Try

    End Function
    ''' <summary>
    ''' Signature of the LoadingItem event. Its argument is the bare file name that Load passes.
    ''' </summary>
    Public Delegate Sub LoadingItemEventHandler(ByVal FileName As String)

#Region "Item data structure"
    ''' <summary>
    ''' Data holder filled by Parse and read by UpdateItemTextFile. The numeric fields are Nullable,
    ''' so a command absent from the file stays Nothing rather than 0, and the EffectColor save step
    ''' relies on that difference. The class is marked Serializable, so every field type, Zhoon,
    ''' Image and ItemError included, takes part when an Item is serialized.
    ''' </summary>
    <Serializable()> Public Class Item
        '#####################################################################
        '       Items Base Configuration
        '#####################################################################

        'Basic columns
        Public ItemName As String
        ''' <summary>
        ''' Set from the Name command, the only command Parse matches regardless of case.
        ''' </summary>
        Public EnglishName As String
        Public FileName As String 'ITEM FILE NAME
        ''' <summary>
        ''' Upper-cased and trimmed by Parse, and registered in the shared Variablen.ListOfItemCodes
        ''' on first sight.
        ''' </summary>
        Public Code As String


        ''' <summary>
        ''' Parse sets the five colour parts together or not at all, because it needs all five
        ''' values. Once any one is set, UpdateItemTextFile sets the missing ones to 0.
        ''' </summary>
        Public EffectColorRed As Nullable(Of Integer)
        Public EffectColorGreen As Nullable(Of Integer)
        Public EffectColorBlue As Nullable(Of Integer)
        Public EffectColorAlpha As Nullable(Of Integer)
        Public EffectColorBlinkTime As Nullable(Of Integer)

        'unknown columns for this item
        Public sGenDay As Nullable(Of Integer)
        Public DispEffect As Nullable(Of Integer)

        'Resistances
        Public fMagic_Mastery As Nullable(Of Single)

        Public sResistance_sITEMINFO_EARTHMin As Nullable(Of Integer)
        Public sResistance_sITEMINFO_EARTHMax As Nullable(Of Integer)
        Public sResistance_sITEMINFO_WATERMin As Nullable(Of Integer)
        Public sResistance_sITEMINFO_WATERMax As Nullable(Of Integer)
        Public sResistance_sITEMINFO_WINDMin As Nullable(Of Integer)
        Public sResistance_sITEMINFO_WINDMax As Nullable(Of Integer)
        Public IntegrityMin As Nullable(Of Integer)
        Public IntegrityMax As Nullable(Of Integer)
        Public Weight As Nullable(Of Integer)
        Public Price As Nullable(Of Integer)
        Public sResistance_sITEMINFO_BIONICMin As Nullable(Of Integer)
        Public sResistance_sITEMINFO_BIONICMax As Nullable(Of Integer)
        Public sResistance_sITEMINFO_FIREMin As Nullable(Of Integer)
        Public sResistance_sITEMINFO_FIREMax As Nullable(Of Integer)
        Public sResistance_sITEMINFO_ICEMin As Nullable(Of Integer)
        Public sResistance_sITEMINFO_ICEMax As Nullable(Of Integer)
        Public sResistance_sITEMINFO_LIGHTINGMin As Nullable(Of Integer)
        Public sResistance_sITEMINFO_LIGHTINGMax As Nullable(Of Integer)
        Public sResistance_sITEMINFO_POISONMin As Nullable(Of Integer)
        Public sResistance_sITEMINFO_POISONMax As Nullable(Of Integer)
        Public LifeMin As Nullable(Of Integer)
        Public LifeMax As Nullable(Of Integer)
        Public ManaMin As Nullable(Of Integer)
        Public ManaMax As Nullable(Of Integer)

        Public StaminaMin As Nullable(Of Integer)
        Public StaminaMax As Nullable(Of Integer)
        Public Potion_Space As Nullable(Of Integer)
        ''' <summary>
        ''' The four damage parts follow the command's value order MinMin, MinMax, MaxMin, MaxMax. A
        ''' two-value line fills MinMin and MaxMin only.
        ''' </summary>
        Public sDamageMinMin As Nullable(Of Integer)
        Public sDamageMinMax As Nullable(Of Integer)
        Public sDamageMaxMin As Nullable(Of Integer)
        Public sDamageMaxMax As Nullable(Of Integer)
        Public Shooting_Range As Nullable(Of Integer)
        Public Attack_Speed As Nullable(Of Integer)
        Public sAttack_RatingMin As Nullable(Of Integer)
        Public sAttack_RatingMax As Nullable(Of Integer)
        Public Critical_Hit As Nullable(Of Integer)

        Public fAbsorbMin As Nullable(Of Single)
        Public fAbsorbMax As Nullable(Of Single)
        Public sDefenceMin As Nullable(Of Integer)
        Public sDefenceMax As Nullable(Of Integer)
        Public fBlock_RatingMin As Nullable(Of Single)
        Public fBlock_RatingMax As Nullable(Of Single)

        '*********************************************************************************
        'Abzeichen with Charakter- or Monsterefect
        '*********************************************************************************
        Public JobItem_Add_Attack_Speed As Nullable(Of Single)
        ''' <summary>
        ''' These job-item fields are Single, yet the attack speed, critical hit, level damage,
        ''' attack rating and shooting range among them are filled through CInt in Parse, so after a
        ''' load they hold whole numbers only.
        ''' </summary>
        Public JobItem_Add_Critical_Hit As Nullable(Of Single)
        Public JobItem_Lev_DamageMin As Nullable(Of Single)
        Public JobItem_Lev_DamageMax As Nullable(Of Single)
        Public Lev_Attack_RatingMin As Nullable(Of Single)
        Public Lev_Attack_RatingMax As Nullable(Of Single)

        Public fSpecial_AbsorbMin As Nullable(Of Single)
        Public fSpecial_AbsorbMax As Nullable(Of Single)
        Public sSpecial_DefenceMin As Nullable(Of Single)
        Public sSpecial_DefenceMax As Nullable(Of Single)
        Public JobItem_Add_fBlock_Rating As Nullable(Of Single)
        Public JobItem_Per_Life_RegenMin As Nullable(Of Single)
        Public JobItem_Per_Life_RegenMax As Nullable(Of Single)
        Public fSpecial_Mana_RegenMin As Nullable(Of Single)
        Public fSpecial_Mana_RegenMax As Nullable(Of Single)

        Public JobItem_Per_Stamina_RegenMin As Nullable(Of Single)
        Public JobItem_Per_Stamina_RegenMax As Nullable(Of Single)
        Public fSpecial_fSpeedMin As Nullable(Of Single)
        Public fSpecial_fSpeedMax As Nullable(Of Single)
        Public JobItem_Add_Shooting_Range As Nullable(Of Single)

        Public fSpecial_Magic_MasteryMin As Nullable(Of Single)
        Public fSpecial_Magic_MasteryMax As Nullable(Of Single)
        Public TransfereSpeedMin As Nullable(Of Single)
        Public TransfereSpeedMax As Nullable(Of Single)

        Public fLife_RegenMin As Nullable(Of Single)
        Public fLife_RegenMax As Nullable(Of Single)
        Public fMana_RegenMin As Nullable(Of Single)
        Public fMana_RegenMax As Nullable(Of Single)
        Public fStamina_RegenMin As Nullable(Of Single)
        Public fStamina_RegenMax As Nullable(Of Single)

        Public Increase_LifeMin As Nullable(Of Integer)
        Public Increase_LifeMax As Nullable(Of Integer)
        Public Increase_ManaMin As Nullable(Of Integer)
        Public Increase_ManaMax As Nullable(Of Integer)
        Public Increase_StaminaMin As Nullable(Of Integer)
        Public Increase_StaminaMax As Nullable(Of Integer)

        Public Level As Nullable(Of Integer)
        Public Strengh As Nullable(Of Integer)
        Public Spirit As Nullable(Of Integer)
        Public Talent As Nullable(Of Integer)
        Public Agility_Dexterity As Nullable(Of Integer)
        ''' <summary>
        ''' Declared Single but filled through CInt, so a loaded value is always a whole number.
        ''' </summary>
        Public Health As Nullable(Of Single)


        'unknown columns for this item
        Public PrimarySpecialMechanican As Boolean
        ''' <summary>
        ''' Set by the JobCodeMask command, and written back by UpdateItemTextFile as one upper-case
        ''' word list. As plain Booleans they default to False, and an item with none of them set
        ''' writes no primary-job list.
        ''' </summary>
        Public PrimarySpecialKnight As Boolean
        Public PrimarySpecialFighter As Boolean
        Public PrimarySpecialAtalanta As Boolean
        Public PrimarySpecialPikeman As Boolean
        Public PrimarySpecialPriestess As Boolean
        Public PrimarySpecialArcher As Boolean
        Public PrimarySpecialMagican As Boolean

        ''' <summary>
        ''' Set by the additional-job command in the same way as the Primary flags, and written back
        ''' as a separate word list under that command.
        ''' </summary>
        Public AdditionSpecialMechanican As Boolean
        Public AdditionSpecialKnight As Boolean
        Public AdditionSpecialFighter As Boolean
        Public AdditionSpecialAtalanta As Boolean
        Public AdditionSpecialPikeman As Boolean
        Public AdditionSpecialPriestess As Boolean
        Public AdditionSpecialArcher As Boolean
        Public AdditionSpecialMagican As Boolean

        ''' <summary>
        ''' Holds the file's raw lines after Parse and the rebuilt lines after a successful
        ''' UpdateItemTextFile. SaveItemFile writes exactly this list.
        ''' </summary>
        Public _FullTextFile As List(Of String)
        Public UniqueItem As Nullable(Of Integer)
        Public JobItem_Lev_Life As Nullable(Of Integer)
        Public JobItem_Lev_Mana As Nullable(Of Integer)
        ''' <summary>
        ''' Name of the linked file. When loading it is resolved against the item's folder; when
        ''' saving, against Variablen.PathOfItems.
        ''' </summary>
        Public szNextFile As String
        ''' <summary>
        ''' Result of Zhoon.Load for szNextFile. It is Nothing when there is no link or the linked
        ''' file did not exist, and in that case no linked file is saved.
        ''' </summary>
        Public ZhoonName As Zhoon
        Public _Image As Image
        '#####################################################################
        Public _IsCorrupt As ItemError
    End Class
#End Region


    ''' <summary>
    ''' ItemError is a structure, so copying an item's _IsCorrupt into a variable copies the five
    ''' list references, not the lists themselves; both copies then share the same lists.
    ''' </summary>
    <Serializable()> Structure ItemError
        ''' <summary>
        ''' Parse creates all five lists empty before the first error can be logged. An item built
        ''' any other way starts with these fields set to Nothing.
        ''' </summary>
        Public Line As List(Of Integer)
        Public Command As List(Of String)
        Public ErrorMessage As List(Of String)
        Public Original_Line As List(Of String)
        Public Error_Type As List(Of Logfile.ErrorType)
    End Structure

#Region "Initialization"
    'Constants
    Structure iniCodes
        '#####################################################################
        '   Basic Items
        '#####################################################################
        Const NameEnglish = "*Name "
        ''' <summary>
        ''' Every constant in this structure is found by reflection in Parse, CommandMissing,
        ''' CheckItemBaseFile and UpdateItemTextFile. Adding one makes it a known command and a
        ''' required line in BaseItem.txt, but its value is read and written only once matching
        ''' handlers exist in Parse and UpdateItemTextFile. Each value ends in exactly one space,
        ''' which the prefix tests rely on.
        ''' </summary>
        Const ItemName = "*ÀÌ¸§ "
        Const Code = "*ÄÚµå "
        Const Integrity = "*³»±¸·Â "
        Const Weight = "*¹«°Ô "
        Const Price = "*°¡°Ý "

        '#####################################################################
        '   Resistances
        '#####################################################################
        Const sResistance_sITEMINFO_BIONIC = "*»ýÃ¼ "
        Const sResistance_sITEMINFO_FIRE = "*ºÒ "
        Const sResistance_sITEMINFO_ICE = "*³Ã±â "
        Const sResistance_sITEMINFO_LIGHTING = "*¹ø°³ "
        Const sResistance_sITEMINFO_POISON = "*µ¶ "

        '#####################################################################
        '   Special atacks
        '#####################################################################
        Const sDamage = "*°ø°Ý·Â "
        '(Around 10000 minimum - Around 15000 maximum) for 2h
        Const sAttack_Rating = "*¸íÁß·Â "
        '(Around 170 - Around 200) for 2h 

        '   Common values
        Const sDefence = "*¹æ¾î·Â "
        Const fAbsorb = "*Èí¼ö·Â "
        Const fBlock_Rating = "*ºí·°À² "
        Const Attack_Speed = "*°ø°Ý¼Óµµ "


        '#####################################################################
        '   Special for differemt jobs
        '#####################################################################
        Const Critical_Hit = "*Å©¸®Æ¼ÄÃ "
        Const Shooting_Range = "*»çÁ¤°Å¸® "
        Const Potion_Space = "*º¸À¯°ø°£ "

        '#####################################################################
        '   Commonly items
        '#####################################################################
        Const fLife_Regen = "*»ý¸í·ÂÀç»ý "
        Const fLife_Regen2 = "*¶óÀÌÇÁÀç»ý "
        Const fMana_Regen = "*±â·ÂÀç»ý "
        Const fMana_Regen2 = "*¸¶³ªÀç»ý "
        Const fStamina_Regen = "*±Ù·ÂÀç»ý "
        Const fStamina_Regen2 = "*½ºÅ×¹Ì³ªÀç»ý "
        ''' <summary>
        ''' Increase_Life and Increase_Life2 are two spellings of one setting. Parse reads either
        ''' into Increase_LifeMin and Increase_LifeMax, and UpdateItemTextFile offers the same
        ''' fields to both. The other constants ending in 2 follow the same rule.
        ''' </summary>
        Const Increase_Life = "*»ý¸í·ÂÃß°¡ "
        Const Increase_Life2 = "*¶óÀÌÇÁÃß°¡ "
        Const Increase_Mana = "*±â·ÂÃß°¡ "
        Const Increase_Mana2 = "*¸¶³ªÃß°¡ "
        Const Increase_Stamina = "*±Ù·ÂÃß°¡ "
        Const Increase_Stamina2 = "*½ºÅ×¹Ì³ªÃß°¡ "
        Const Level = "*·¹º§ "
        Const Strength = "*Èû "
        Const Spirit = "*Á¤½Å·Â "
        Const Talent = "*Àç´É "
        Const Agility_Dexterity = "*¹ÎÃ¸¼º "
        Const Health = "*°Ç°­ "
        Const DispEffect = "*ÀÌÆåÆ®¼³Á¤ "
        Const sResistance_sITEMINFO_EARTH = "*´ëÀÚ¿¬ "
        Const sResistance_sITEMINFO_WATER = "*¹° "
        Const sResistance_sITEMINFO_WIND = "*¹Ù¶÷ "
        Const TransfereSpeed = "*ÀÌµ¿¼Óµµ "
        Const UniqueItem = "*À¯´ÏÅ© "

        '#####################################################################

        '#####################################################################
        '**************************************************
        '   Zhoon Kontent
        '**************************************************
        '#####################################################################
        Const dwJobBitCode_Random = "**Æ¯È­·£´ý "
        Const JobCodeMask = "**Æ¯È­ " 'Note! This is a fake Command. The Command procession manages Multiple Job codes. Normally this Command always stand alone!!!


        '**************************************************
        '   Abzeichen with Charakter- or Monsterefect
        '**************************************************
        Const fSpecial_Absorb = "**Èí¼ö·Â "
        Const sSpecial_Defence = "**¹æ¾î·Â "
        Const JobItem_Per_Life_Regen = "**»ý¸í·ÂÀç»ý "
        Const JobItem_Per_Life_Regen2 = "**¶óÀÌÇÁÀç»ý "
        Const fSpecial_Mana_Regen = "**±â·ÂÀç»ý "
        Const fSpecial_Mana_Regen2 = "**¸¶³ªÀç»ý "
        Const JobItem_Per_Stamina_Regen = "**±Ù·ÂÀç»ý "
        Const JobItem_Per_Stamina_Regen2 = "**½ºÅ×¹Ì³ªÀç»ý "
        Const fSpecial_fSpeed = "**ÀÌµ¿¼Óµµ "
        Const JobItem_Add_Attack_Speed = "**°ø°Ý¼Óµµ "
        Const JobItem_Add_fBlock_Rating = "**ºí·°À² "
        Const Lev_Attack_Rating = "**¸íÁß·Â "
        Const JobItem_Lev_Damage = "**°ø°Ý·Â "
        Const JobItem_Add_Critical_Hit = "**Å©¸®Æ¼ÄÃ "
        Const fSpecial_Magic_Mastery = "**¸¶¹ý¼÷·Ãµµ "
        Const JobItem_Add_Shooting_Range = "**»çÁ¤°Å¸® "
        Const JobItem_Lev_Mana = "**¸¶³ªÃß°¡ "
        Const JobItem_Lev_Mana2 = "**±â·ÂÃß°¡ "
        Const JobItem_Lev_Life = "**¶óÀÌÇÁÃß°¡ "
        Const JobItem_Lev_Life2 = "**»ý¸í·ÂÃß°¡ "
        ''' <summary>
        ''' fMagic_Mastery is a one-star command even though it sits among the two-star ones. Its
        ''' place inside the structure has no effect, because every lookup goes by value.
        ''' </summary>
        Const fMagic_Mastery = "*¸¶¹ý¼÷·Ãµµ "
        Const Stamina = "*±Ù·Â»ó½Â "
        Const Stamina2 = "*½ºÅ×¹Ì³Ê»ó½Â "
        Const Mana = "*±â·Â»ó½Â "
        Const Mana2 = "*¸¶³ª»ó½Â "
        Const Life = "*»ý¸í·Â»ó½Â "
        Const Life2 = "*¶óÀÌÇÁ»ó½Â "
        ''' <summary>
        ''' Begins with the same text as UniqueItem. The trailing space in UniqueItem is what keeps
        ''' the two handlers apart in Parse.
        ''' </summary>
        Const EffectColor = "*À¯´ÏÅ©»ö»ó "
        Const sGenDay = "*¹ß»ýÁ¦ÇÑ "
        Const szNextFile = "*¿¬°áÆÄÀÏ "
    End Structure
#End Region

End Class
