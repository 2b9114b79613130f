' Reads NPC definition text files into NPC objects and writes them back out. Load and Parse read a
' file as code page 1252 lines, and the three-argument Parse walks every line that starts with
' "*": it normalizes the whitespace, checks the line against the NPC_Commands prefixes, and stores
' values through CMDParse.GetValue, reporting problems through Logfile.AddError. Saving runs the
' other way: SaveNPCFile calls UpdateNPCTextFile, which takes the BaseNPC.txt template from
' GetBaseNPC, offers each template line and the matching NPC value to CMDParse.UpdateCommand, and
' writes the rebuilt lines. The raw lines kept in _FullTextFile link the two directions, and the
' template must hold every NPC_Commands prefix or the text as loaded is written back.
Imports System.IO

''' <summary>
''' Holds only shared members, so no instance of NPChar is needed; all parsing state lives in the
''' NPC object passed between the methods.
''' </summary>
Public Class NPChar
    ''' <summary>
    ''' Sets the size of the byte buffer that the NPC constructor allocates: ReDim to offset_NPC - 1
    ''' gives indices 0 to 503, which is 504 bytes.
    ''' </summary>
    Private Const offset_NPC As Integer = 504
    Private Const offset_NPC_ID As Integer = 472
    Private Const offset_NPC_angle As Integer = 492
    Private Const offset_NPC_PosX As Integer = 477
    Private Const offset_NPC_PosY As Integer = 481
    Private Const offset_NPC_PosZ As Integer = 485
    Private Const offset_NPC_Char As Integer = 40
    Private Const offset_NPC_NPC As Integer = 104

    ''' <summary>
    ''' One parsed NPC file, made up of the values read from its command lines, the raw text, and
    ''' the error lists. It is a class, so every Parse and Update method changes the caller's object
    ''' in place even when the object is passed ByVal.
    ''' </summary>
    <Serializable()> _
    Public Class NPC
        ''' <summary>
        ''' Error lists of this character
        ''' </summary>
        Public _IsCorrupt As NPCError
        ''' <summary>
        ''' FileName of NPC File
        ''' </summary>
        Public FileName As String
        ''' <summary>
        ''' szName of character which is loaded, if loaded succesful otherwhise it is undefined!
        ''' </summary>
        Public szName As String
        ''' <summary>
        ''' Set by the State command. It is True only when the first value, trimmed, equals the
        ''' single fixed token tested in Parse, and UpdateNPCTextFile writes that same token back
        ''' for True.
        ''' </summary>
        Public State As Boolean
        Public szModelName As String
        ''' <summary>
        ''' Nothing means the file had no usable Level line. Parse leaves it untouched in that case,
        ''' so a reused NPC keeps the value it had before.
        ''' </summary>
        Public Level As Nullable(Of Integer)
        Public Name As String
        ''' <summary>
        ''' One entry per dialog command line, in file order. Parse replaces the list with a fresh
        ''' one at the start of every run, so repeated parses do not pile up messages.
        ''' </summary>
        Public _lpDialogMessage As List(Of String)
        ''' <summary>
        ''' Item codes from the attack-sell command, upper-cased and trimmed. On save they are
        ''' joined with single spaces, and the line is written only when the list is not empty.
        ''' </summary>
        Public _SellAttackItem As List(Of String)
        Public _SellDefenceItem As List(Of String)
        Public _SellEtcItemCount As List(Of String)
        Public SkillMaster As Boolean
        ''' <summary>
        ''' The integer from the job-change command. When GetValue fails and leaves no values,
        ''' SkillChangeJobBoolean is set to True instead and this stays Nothing.
        ''' </summary>
        Public SkillChangeJob As Nullable(Of Integer)
        Public SkillChangeJobBoolean As Boolean
        Public EventNPC As Nullable(Of Integer)
        Public WareHouseMaster As Boolean
        Public ItemMix As Boolean
        Public Smelting As Boolean
        Public Manufacture As Boolean
        Public ItemMix200 As Boolean
        Public ItemAging As Boolean
        Public MixtureReset As Boolean
        Public CollectMoney As Boolean
        Public WowEvent As Boolean
        Public ClanNPC As Boolean
        Public EventGift As Boolean
        Public GiftExpress As Boolean
        ''' <summary>
        ''' Written by both WingQuestNpc1 and WingQuestNpc2 lines, so whichever comes later in the
        ''' file wins. On save, both commands are fed from this one value.
        ''' </summary>
        Public WingQuestNpc As Nullable(Of Integer)
        ''' <summary>
        ''' A bare star-point command that yields no values gets the default 20. Other commands of
        ''' this kind default to 1, or to 2 for WingQuestNpc2.
        ''' </summary>
        Public StarPointNpc As Nullable(Of Integer)
        Public GiveMoneyNpc As Boolean
        Public TelePortNpc As Nullable(Of Integer)
        Public BlessCastleNPC As Nullable(Of Integer)
        Public PollingNpc As Nullable(Of Integer)
        Public szMediaPlayNPC_Title As String
        Public szMediaPlayNPC_Path As String
        ''' <summary>
        ''' OpenCountFindWord and OpenCountExitNumber come from the first and second number of the
        ''' one OpenCount command, and they are written back together.
        ''' </summary>
        Public OpenCountFindWord As Nullable(Of Integer)
        Public OpenCountExitNumber As Nullable(Of Integer)
        ''' <summary>
        ''' QuestCode and QuestParam are the first and second number of the QuestCode command.
        ''' QuestParam is set only when a second value is present.
        ''' </summary>
        Public QuestCode As Nullable(Of Integer)
        Public QuestParam As Nullable(Of Integer)
        ''' <summary>
        ''' Zhoon attributes for this NPC
        ''' </summary>
        Public ZhoonName As Zhoon
        ''' <summary>
        ''' The linked file name as it appears in the NPC file. ZhoonName is loaded relative to the
        ''' NPC file's folder, but it is saved under Variablen.PathOfNPC.
        ''' </summary>
        Public ZhoonPath As String
        ''' <summary>
        ''' The lines exactly as read, with no whitespace normalization. UpdateNPCTextFile replaces
        ''' them with rebuilt lines, or with the original lines when the template is incomplete.
        ''' </summary>
        Public _FullTextFile As List(Of String)
        ''' <summary>
        ''' SPC Character File Name
        ''' </summary>
        Public spc_CharFile As String
        ''' <summary>
        ''' SPC NPC File Name
        ''' </summary>
        Public spc_NPCFile As String
        ''' <summary>
        ''' SPC NPC ID
        ''' </summary>
        Public spc_NPC_ID As Nullable(Of Integer)
        ''' <summary>
        ''' NPC index in NPC-File
        ''' </summary>
        Public spc_NPC_Index As Integer
        ''' <summary>
        ''' SPC NPC Angle of this character
        ''' </summary>
        Public spc_NPC_Angle As Nullable(Of Integer)
        ''' <summary>
        ''' SPC NPC Position X
        ''' </summary>
        Public spc_NPC_Position_X As Nullable(Of Integer)
        ''' <summary>
        ''' SPC NPC Position Y
        ''' </summary>
        Public spc_NPC_Position_Y As Nullable(Of Integer)
        ''' <summary>
        ''' SPC NPC Position Z
        ''' </summary>
        Public spc_NPC_Position_Z As Nullable(Of Integer)
        Public spc_Active As Nullable(Of Boolean)

        Public spc_FileName As String

        Public spc_NPCName As String

        ''' <summary>
        ''' SPC/Binary File Structure
        ''' </summary>
        Public _SPC_File As Byte()

        ''' <summary>
        ''' Only _SPC_File is allocated here. The lists and ZhoonName stay Nothing until Parse
        ''' creates them, so an NPC returned for a missing file has no lists.
        ''' </summary>
        Public Sub New()
            ReDim _SPC_File(NPChar.offset_NPC - 1)
        End Sub

    End Class
    ''' <summary>
    ''' A value type kept as the _IsCorrupt field of NPC. Parse can set its lists in place only
    ''' because it reaches them through the NPC class reference; a copy of the structure would not
    ''' update the NPC.
    ''' </summary>
    <Serializable()> _
    Public Structure NPCError
        ''' <summary>
        ''' List of error lines in character file
        ''' </summary>
        Public Line As List(Of Integer)
        ''' <summary>
        ''' List of incorrect commands from file
        ''' </summary>
        Public Command As List(Of String)
        ''' <summary>
        ''' List of error messages on character
        ''' </summary>
        Public ErrorMessage As List(Of String)
        ''' <summary>
        ''' List of original lines with errors
        ''' </summary>
        Public Original_Line As List(Of String)
        ''' <summary>
        ''' Error Type
        ''' </summary>
        Public Error_Type As List(Of Logfile.ErrorType)
    End Structure
    ''' <summary>
    ''' Raised by Load and Parse(FileName) with the bare file name before any line is read. The
    ''' list-based Parse overloads never raise it.
    ''' </summary>
    Public Shared Event LoadingNPC(ByVal FileName As String)
    ''' <summary>
    ''' Each public constant is a line prefix, and reflection over these fields drives
    ''' GetCommandName, the unknown-command check in Parse, and the template checks. Adding a
    ''' constant therefore makes it a known command and also requires it in BaseNPC.txt. Constants
    ''' that end in a space expect values; those without one are flags and also match longer lines
    ''' that begin with them.
    ''' </summary>
    Public Structure NPC_Commands
        Public Const State As String = "*¼Ó¼º "
        Public Const szModelName As String = "*¸ð¾çÆÄÀÏ "
        Public Const Level As String = "*·¹º§ "
        Public Const szName As String = "*ÀÌ¸§ "
        Public Const Name As String = "*Name "
        ''' <summary>
        ''' The character is built with ChrW(173). Parse and UpdateNPCTextFile build the dialog and
        ''' etc-sell prefixes the same way, so all three places must stay identical for the prefixes
        ''' to match.
        ''' </summary>
        Public Const lpDialogMessage As String = "*´ëÈ" & ChrW(173) & " "
        Public Const SellAttackItem As String = "*¹«±âÆÇ¸Å "
        Public Const SellDefenceItem As String = "*¹æ¾î±¸ÆÇ¸Å "
        Public Const SellEtcItemCount As String = "*ÀâÈ" & ChrW(173) & "ÆÇ¸Å "
        Public Const SkillMaster As String = "*½ºÅ³¼ö·Ã"
        Public Const SkillChangeJob As String = "*Á÷¾÷ÀüÈ¯ "
        Public Const EventNPC As String = "*ÀÌº¥Æ®¸ÅÇ¥¼Ò "
        Public Const WareHouseMaster As String = "*¾ÆÀÌÅÛº¸°ü"
        Public Const ItemMix As String = "*¾ÆÀÌÅÛÁ¶ÇÕ"
        Public Const Smelting As String = "*¾ÆÀÌÅÛÁ¦·Ã"
        Public Const Manufacture As String = "*¾ÆÀÌÅÛÁ¦ÀÛ"
        Public Const ItemMix200 As String = "*¾ÆÀÌÅÛ¿¬±Ý"
        Public Const ItemAging As String = "*¾ÆÀÌÅÛ¿¡ÀÌÂ¡"
        Public Const MixtureReset As String = "*¹Í½ºÃ³¸®¼Â"
        Public Const CollectMoney As String = "*¸ð±ÝÇÔ"
        Public Const WowEvent As String = "*²ÎÀÌÁö·Õ"
        Public Const EventGift As String = "*°æÇ°ÃßÃ·"
        Public Const ClanNPC As String = "*Å¬·£±â´É"
        Public Const GiftExpress As String = "*°æÇ°¹è´Þ"
        ''' <summary>
        ''' WingQuestNpc1 and WingQuestNpc2 are separate prefixes that fill the same WingQuestNpc
        ''' field.
        ''' </summary>
        Public Const WingQuestNpc1 As String = "*À®Äù½ºÆ® "
        Public Const WingQuestNpc2 As String = "*Äù½ºÆ®ÀÌº¥Æ® "
        Public Const StarPointNpc As String = "*º°Æ÷ÀÎÆ®Àû¸³ "
        Public Const GiveMoneyNpc As String = "*±âºÎÇÔ"
        Public Const TelePortNpc As String = "*ÅÚ·¹Æ÷Æ® "
        Public Const BlessCastleNPC As String = "*ºí·¹½ºÄ³½½ "
        Public Const PollingNpc As String = "*¼³¹®Á¶»ç "
        Public Const szMediaPlayNPC_Title As String = "*µ¿¿µ»óÁ¦¸ñ "
        Public Const szMediaPlayNPC_Path As String = "*µ¿¿µ»ó°æ·Î "
        Public Const OpenCount As String = "*ÃâÇö°£°Ý "
        Public Const QuestCode As String = "*Äù½ºÆ®ÄÚµå "
        Public Const szNextFile As String = "*¿¬°áÆÄÀÏ "
    End Structure
    ''' <summary>
    ''' Gibt das Kommando aus der Zeile zurück
    ''' </summary>
    ''' <param name="ReadLine"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GetCommandName(ByVal ReadLine As String) As String
        ' Returns the field name of the first constant the line starts with, or "unknown" when
        ' none matches. When one constant is a prefix of another, the one reflection lists first
        ' wins.
        Dim RetVal As String = "unknown"
        Dim isCommand As Boolean
        isCommand = False
        Dim PropInfos As System.Reflection.FieldInfo()
        PropInfos = GetType(NPChar.NPC_Commands).GetFields()
        For Each Prop In PropInfos
            ' GetValue on a constant field ignores the object argument, so passing the Type works.
            ' The empty-string test stops a blank constant from matching every line.
            If ReadLine.StartsWith(Prop.GetValue(GetType(NPChar.NPC_Commands)).ToString) And Prop.GetValue(GetType(NPChar.NPC_Commands)).ToString <> String.Empty Then
                RetVal = Prop.Name
                Exit For
            End If
        Next
        Return RetVal
    End Function
    ''' <summary>
    ''' Liest von FileName ein und parst den NPC
    ''' </summary>
    ''' <param name="FileName"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function Parse(ByVal FileName As String) As NPC
        ' Returns a fresh NPC with no lists when the file is missing. Load returns Nothing in the
        ' same case, so callers of the two methods must check for different results.
        Dim RetVal As New NPC
        Dim List As New List(Of String)
        If System.IO.File.Exists(FileName) = False Then Return RetVal
        ' Code page 1252 maps each byte to one character, and this is the form the NPC_Commands
        ' constants are written in. SaveNPCFile writes with the same code page, so the bytes come
        ' back unchanged.
        Dim sR As New StreamReader(FileName, System.Text.Encoding.GetEncoding(1252))
        RaiseEvent LoadingNPC(Path.GetFileName(FileName))
        Dim TextFile As New List(Of String)
        While sR.Peek <> -1
            TextFile.Add(sR.ReadLine)
        End While
        sR.Close()
        ' Reading and parsing are split so that Parse(List, FileName, NPC) can also work on text
        ' that is already in memory. Here FileName is used only for logging, the stored file name
        ' and relative Zhoon paths.
        RetVal = Parse(TextFile, FileName, RetVal)

        Return RetVal
    End Function
    ''' <summary>
    ''' Parst einen NPC und gibt seine Commandos zurück. Die Datei muss als List(of String) dem Parser mitgegeben werden.
    ''' </summary>
    ''' <param name="TextFile"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function Parse(ByVal TextFile As List(Of String), ByVal FileName As String) As NPC
        ' Parses into a brand-new NPC, so every field not set by the file stays at its default.
        Dim RetVal As New NPC
        RetVal = NPChar.Parse(TextFile, FileName, RetVal)
        Return RetVal
    End Function
    ''' <summary>
    ''' The Parser Function, pass the FileContent as List(Of String) to. AND an instance variable of NPC to take new values from the file. !!the export will be with ONE Data!! 
    ''' </summary>
    ''' <param name="TextFile"></param>
    ''' <param name="NP_Char"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function Parse(ByVal TextFile As List(Of String), ByVal FileName As String, ByRef NP_Char As NPC) As NPC
        ' RetVal is the caller's object, not a copy, so the caller's NPC is filled in directly.
        ' Only the lists, ZhoonName and FileName below are reset; scalar fields keep their old
        ' values unless a line overwrites them.
        Dim RetVal As NPC
        RetVal = NP_Char
        ' Fresh error lists for each parse, so the errors describe only this text.
        RetVal._IsCorrupt.ErrorMessage = New List(Of String)
        RetVal._IsCorrupt.Line = New List(Of Integer)
        RetVal._IsCorrupt.Command = New List(Of String)
        RetVal._IsCorrupt.Original_Line = New List(Of String)
        RetVal._IsCorrupt.Error_Type = New List(Of Logfile.ErrorType)
        RetVal._lpDialogMessage = New List(Of String)
        RetVal._SellAttackItem = New List(Of String)
        RetVal._SellDefenceItem = New List(Of String)
        RetVal._SellEtcItemCount = New List(Of String)
        RetVal._FullTextFile = New List(Of String)
        ' A new Zhoon object per parse. It is loaded only when the file has the szNextFile
        ' command.
        RetVal.ZhoonName = New Zhoon
        ' Only the file name is kept. SaveNPCFile later puts it back together with
        ' Variablen.PathOfNPC when no explicit path is given.
        RetVal.FileName = Path.GetFileName(FileName)
        ' Reads BaseNPC.txt again and shows a message box for every command the template lacks, on
        ' every parse. Its return value is not used here.
        CommandMissing(FileName)
        Dim ActualLine As Integer = 0
        ' ActualLine counts from 1 and is the line number passed to every Logfile.AddError call.
        ' Every line, commented or not, is added to _FullTextFile.
        For Each Line In TextFile
            ActualLine += 1
            RetVal._FullTextFile.Add(Line)
            ' Only lines that begin with "*" are commands. Lines with leading whitespace or any
            ' other first character are kept in the text but never parsed.
            If Line.StartsWith("*") Then
                'Regex replace all white etc with space
                If Not Line.Contains("""") Then
                    ' Collapses every run of spaces and tabs into one space, so a line of "*Name",
                    ' two tabs and "Bob" matches the "*Name " prefix as "*Name Bob".
                    Line = Text.RegularExpressions.Regex.Replace(Line, "[ \t]+", " ")
                    'Only when no strings with spaces at line
                Else
                    'Replace all spaces etc outsides orders
                    Dim Line1 As String = Line.Remove(Line.IndexOf(""""c), Line.Length - Line.IndexOf(""""c))
                    ' Only the part before the first quote is collapsed. Spaces inside and after a
                    ' quoted value stay as written: "*Name" plus a tab, then "Big  Guy" in quotes,
                    ' becomes "*Name " followed by the quoted "Big  Guy" with its two spaces.
                    Line1 = Text.RegularExpressions.Regex.Replace(Line1, "[ \t]+", " ")
                    ' The quoted tail is trimmed at both ends before it is joined back on, so
                    ' trailing whitespace after the closing quote is dropped.
                    Dim Line2 As String = Line.Remove(0, Line.IndexOf(""""c)).Trim
                    Line = Line1 & Line2
                End If
                Dim isThere As New NPChar.NPC_Commands
                Dim Exist As Boolean
                Exist = False
                With isThere
                    ' Checks whether the line starts with any known prefix. The check is
                    ' case-sensitive, so a lower-case Name line counts as unknown here even though
                    ' the Name block below still parses it.
                    For Each P_Info In isThere.GetType.GetFields
                        If Line.StartsWith(P_Info.GetValue(isThere).ToString) And P_Info.GetValue(isThere).ToString <> String.Empty Then
                            Exist = True
                        End If
                    Next
                    If Not Exist Then
                        ' A line with no space after normalization, such as a bare unknown flag,
                        ' is not reported as unknown.
                        If Line.Contains(" ") = True Then
                            Logfile.AddError(FileName, RetVal, ActualLine, Line, "Unknown command", Logfile.ErrorType.Command_Error)
                        End If
                    End If
                    ' Every command block below is a separate If, not ElseIf, so each line is
                    ' tested against all prefixes. A line that starts with two prefixes fills both
                    ' fields.
                    Try
                        Dim tParameter As String = ""
                        Dim tMin As Integer = 0
                        ' tMin is the number of values the command expects. It is used only to
                        ' decide when to warn about extra values, never to reject a line that has
                        ' too few.
                        tParameter = "*·¹º§ " ' 1   Int
                        tMin = 1
                        If Line.Trim.StartsWith(tParameter) Then
                            Dim Ret() As Object = {Nothing}
                            ' Ret starts as a one-element array, and the code reads its length
                            ' afterwards as GetValue left it. If GetValue returns two numbers for
                            ' this command, the first is stored as Level and a warning logs
                            ' expected values 1 and found values 2.
                            If CMDParse.GetValue(Line, tParameter, CMDParse.ValueType.AsNumber, Ret, False) Then
                                RetVal.Level = CInt(Ret(0))
                                If Ret.Length > tMin Then
                                    Logfile.AddError(FileName, RetVal, ActualLine, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(NPChar.NPC_Commands)), Line, tMin, Ret.Length), Logfile.ErrorType.Value_Warning)
                                End If
                            Else
                                Logfile.AddError(FileName, RetVal, ActualLine, Line, "Error in Parsing NPC Value", Logfile.ErrorType.Value_Error__)
                            End If
                        End If
                        ' Each dialog line adds one message, so a file with three dialog lines
                        ' gives a list of three, in file order.
                        tParameter = "*´ëÈ" & ChrW(173) & " " ' 1+   ArrString
                        tMin = 1
                        If Line.Trim.StartsWith(tParameter) Then
                            Dim Ret() As Object = {Nothing}
                            If CMDParse.GetValue(Line, tParameter, CMDParse.ValueType.AsString, Ret, False) Then
                                RetVal._lpDialogMessage.Add(Ret(0))
                                If Ret.Length > tMin Then
                                    Logfile.AddError(FileName, RetVal, ActualLine, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(NPChar.NPC_Commands)), Line, tMin, Ret.Length), Logfile.ErrorType.Value_Warning)
                                End If
                            Else
                                Logfile.AddError(FileName, RetVal, ActualLine, Line, "Error in Parsing NPC Value", Logfile.ErrorType.Value_Error__)
                            End If
                        End If
                        tParameter = "*Name " ' 1   String
                        tMin = 1
                        ' This is the only command compared case-insensitively, and its GetValue
                        ' call is the only one here that passes True as the last argument.
                        If Line.Trim.ToUpper.StartsWith(tParameter.ToUpper) Then
                            Dim Ret() As Object = {Nothing}
                            If CMDParse.GetValue(Line, tParameter, CMDParse.ValueType.AsString, Ret, True) Then
                                RetVal.Name = Ret(0)
                                If Ret.Length > tMin Then
                                    Logfile.AddError(FileName, RetVal, ActualLine, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(NPChar.NPC_Commands)), Line, tMin, Ret.Length), Logfile.ErrorType.Value_Warning)
                                End If
                            Else
                                Logfile.AddError(FileName, RetVal, ActualLine, Line, "Error in Parsing NPC Value", Logfile.ErrorType.Value_Error__)
                            End If
                        End If
                        ' A command of this kind takes one integer. When GetValue fails and leaves
                        ' Ret empty, the bare command is taken to mean 1; a failure that leaves
                        ' values behind is logged as a value error.
                        tParameter = "*ºí·¹½ºÄ³½½ " ' 1   Int
                        tMin = 1
                        If Line.Trim.StartsWith(tParameter) Then
                            Dim Ret() As Object = {Nothing}
                            If CMDParse.GetValue(Line, tParameter, CMDParse.ValueType.AsNumber, Ret, False) Then
                                RetVal.BlessCastleNPC = CInt(Ret(0))
                                If Ret.Length > tMin Then
                                    Logfile.AddError(FileName, RetVal, ActualLine, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(NPChar.NPC_Commands)), Line, tMin, Ret.Length), Logfile.ErrorType.Value_Warning)
                                End If
                            Else
                                If Ret.Length = 0 Then
                                    RetVal.BlessCastleNPC = 1
                                Else
                                    Logfile.AddError(FileName, RetVal, ActualLine, Line, "Error in Parsing NPC Value", Logfile.ErrorType.Value_Error__)
                                End If
                            End If
                        End If
                        ' A flag command. The constant has no trailing space, and the Boolean
                        ' GetValue result in Ret(0) is converted implicitly into the field. tMin
                        ' is 1, so one value is accepted without a warning.
                        tParameter = "*Å¬·£±â´É" ' 0   Boolean
                        tMin = 1
                        If Line.Trim.StartsWith(tParameter) Then
                            Dim Ret() As Object = {Nothing}
                            If CMDParse.GetValue(Line, tParameter, CMDParse.ValueType.AsBoolean, Ret, False) Then
                                RetVal.ClanNPC = Ret(0)
                                If Ret.Length > tMin Then
                                    Logfile.AddError(FileName, RetVal, ActualLine, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(NPChar.NPC_Commands)), Line, tMin, Ret.Length), Logfile.ErrorType.Value_Warning)
                                End If
                            Else
                                Logfile.AddError(FileName, RetVal, ActualLine, Line, "Error in Parsing NPC Value", Logfile.ErrorType.Value_Error__)
                            End If
                        End If
                        tParameter = "*¸ð±ÝÇÔ" ' 0   Boolean
                        tMin = 1
                        If Line.Trim.StartsWith(tParameter) Then
                            Dim Ret() As Object = {Nothing}
                            If CMDParse.GetValue(Line, tParameter, CMDParse.ValueType.AsBoolean, Ret, False) Then
                                RetVal.CollectMoney = Ret(0)
                                If Ret.Length > tMin Then
                                    Logfile.AddError(FileName, RetVal, ActualLine, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(NPChar.NPC_Commands)), Line, tMin, Ret.Length), Logfile.ErrorType.Value_Warning)
                                End If
                            Else
                                Logfile.AddError(FileName, RetVal, ActualLine, Line, "Error in Parsing NPC Value", Logfile.ErrorType.Value_Error__)
                            End If
                        End If
                        tParameter = "*°æÇ°ÃßÃ·" ' 0   Boolean
                        tMin = 1
                        If Line.Trim.StartsWith(tParameter) Then
                            Dim Ret() As Object = {Nothing}
                            If CMDParse.GetValue(Line, tParameter, CMDParse.ValueType.AsBoolean, Ret, False) Then
                                RetVal.EventGift = Ret(0)
                                If Ret.Length > tMin Then
                                    Logfile.AddError(FileName, RetVal, ActualLine, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(NPChar.NPC_Commands)), Line, tMin, Ret.Length), Logfile.ErrorType.Value_Warning)
                                End If
                            Else
                                Logfile.AddError(FileName, RetVal, ActualLine, Line, "Error in Parsing NPC Value", Logfile.ErrorType.Value_Error__)
                            End If
                        End If
                        ' Same rule as BlessCastleNPC: a failed read that leaves no values sets
                        ' EventNPC to 1.
                        tParameter = "*ÀÌº¥Æ®¸ÅÇ¥¼Ò " ' 1   Int
                        tMin = 1
                        If Line.Trim.StartsWith(tParameter) Then
                            Dim Ret() As Object = {Nothing}
                            If CMDParse.GetValue(Line, tParameter, CMDParse.ValueType.AsNumber, Ret, False) Then
                                RetVal.EventNPC = CInt(Ret(0))
                                If Ret.Length > tMin Then
                                    Logfile.AddError(FileName, RetVal, ActualLine, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(NPChar.NPC_Commands)), Line, tMin, Ret.Length), Logfile.ErrorType.Value_Warning)
                                End If
                            Else
                                If Ret.Length = 0 Then
                                    RetVal.EventNPC = 1
                                Else
                                    Logfile.AddError(FileName, RetVal, ActualLine, Line, "Error in Parsing NPC Value", Logfile.ErrorType.Value_Error__)
                                End If
                            End If
                        End If
                        tParameter = "*°æÇ°¹è´Þ" ' 0   Boolean
                        tMin = 1
                        If Line.Trim.StartsWith(tParameter) Then
                            Dim Ret() As Object = {Nothing}
                            If CMDParse.GetValue(Line, tParameter, CMDParse.ValueType.AsBoolean, Ret, False) Then
                                RetVal.GiftExpress = Ret(0)
                                If Ret.Length > tMin Then
                                    Logfile.AddError(FileName, RetVal, ActualLine, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(NPChar.NPC_Commands)), Line, tMin, Ret.Length), Logfile.ErrorType.Value_Warning)
                                End If
                            Else
                                Logfile.AddError(FileName, RetVal, ActualLine, Line, "Error in Parsing NPC Value", Logfile.ErrorType.Value_Error__)
                            End If
                        End If
                        tParameter = "*±âºÎÇÔ" ' 0   Boolean
                        tMin = 1
                        If Line.Trim.StartsWith(tParameter) Then
                            Dim Ret() As Object = {Nothing}
                            If CMDParse.GetValue(Line, tParameter, CMDParse.ValueType.AsBoolean, Ret, False) Then
                                RetVal.GiveMoneyNpc = Ret(0)
                                If Ret.Length > tMin Then
                                    Logfile.AddError(FileName, RetVal, ActualLine, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(NPChar.NPC_Commands)), Line, tMin, Ret.Length), Logfile.ErrorType.Value_Warning)
                                End If
                            Else
                                Logfile.AddError(FileName, RetVal, ActualLine, Line, "Error in Parsing NPC Value", Logfile.ErrorType.Value_Error__)
                            End If
                        End If
                        tParameter = "*¾ÆÀÌÅÛ¿¡ÀÌÂ¡" ' 0   Boolean
                        tMin = 1
                        If Line.Trim.StartsWith(tParameter) Then
                            Dim Ret() As Object = {Nothing}
                            If CMDParse.GetValue(Line, tParameter, CMDParse.ValueType.AsBoolean, Ret, False) Then
                                RetVal.ItemAging = Ret(0)
                                If Ret.Length > tMin Then
                                    Logfile.AddError(FileName, RetVal, ActualLine, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(NPChar.NPC_Commands)), Line, tMin, Ret.Length), Logfile.ErrorType.Value_Warning)
                                End If
                            Else
                                Logfile.AddError(FileName, RetVal, ActualLine, Line, "Error in Parsing NPC Value", Logfile.ErrorType.Value_Error__)
                            End If
                        End If
                        tParameter = "*¾ÆÀÌÅÛÁ¶ÇÕ" ' 0   Boolean
                        tMin = 1
                        If Line.Trim.StartsWith(tParameter) Then
                            Dim Ret() As Object = {Nothing}
                            If CMDParse.GetValue(Line, tParameter, CMDParse.ValueType.AsBoolean, Ret, False) Then
                                RetVal.ItemMix = Ret(0)
                                If Ret.Length > tMin Then
                                    Logfile.AddError(FileName, RetVal, ActualLine, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(NPChar.NPC_Commands)), Line, tMin, Ret.Length), Logfile.ErrorType.Value_Warning)
                                End If
                            Else
                                Logfile.AddError(FileName, RetVal, ActualLine, Line, "Error in Parsing NPC Value", Logfile.ErrorType.Value_Error__)
                            End If
                        End If
                        tParameter = "*¾ÆÀÌÅÛ¿¬±Ý" ' 0   Boolean
                        tMin = 1
                        If Line.Trim.StartsWith(tParameter) Then
                            Dim Ret() As Object = {Nothing}
                            If CMDParse.GetValue(Line, tParameter, CMDParse.ValueType.AsBoolean, Ret, False) Then
                                RetVal.ItemMix200 = Ret(0)
                                If Ret.Length > tMin Then
                                    Logfile.AddError(FileName, RetVal, ActualLine, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(NPChar.NPC_Commands)), Line, tMin, Ret.Length), Logfile.ErrorType.Value_Warning)
                                End If
                            Else
                                Logfile.AddError(FileName, RetVal, ActualLine, Line, "Error in Parsing NPC Value", Logfile.ErrorType.Value_Error__)
                            End If
                        End If
                        tParameter = "*¾ÆÀÌÅÛÁ¦ÀÛ" ' 0   Boolean
                        tMin = 1
                        If Line.Trim.StartsWith(tParameter) Then
                            Dim Ret() As Object = {Nothing}
                            If CMDParse.GetValue(Line, tParameter, CMDParse.ValueType.AsBoolean, Ret, False) Then
                                RetVal.Manufacture = Ret(0)
                                If Ret.Length > tMin Then
                                    Logfile.AddError(FileName, RetVal, ActualLine, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(NPChar.NPC_Commands)), Line, tMin, Ret.Length), Logfile.ErrorType.Value_Warning)
                                End If
                            Else
                                Logfile.AddError(FileName, RetVal, ActualLine, Line, "Error in Parsing NPC Value", Logfile.ErrorType.Value_Error__)
                            End If
                        End If
                        tParameter = "*¹Í½ºÃ³¸®¼Â" ' 0   Boolean
                        tMin = 1
                        If Line.Trim.StartsWith(tParameter) Then
                            Dim Ret() As Object = {Nothing}
                            If CMDParse.GetValue(Line, tParameter, CMDParse.ValueType.AsBoolean, Ret, False) Then
                                RetVal.MixtureReset = Ret(0)
                                If Ret.Length > tMin Then
                                    Logfile.AddError(FileName, RetVal, ActualLine, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(NPChar.NPC_Commands)), Line, tMin, Ret.Length), Logfile.ErrorType.Value_Warning)
                                End If
                            Else
                                Logfile.AddError(FileName, RetVal, ActualLine, Line, "Error in Parsing NPC Value", Logfile.ErrorType.Value_Error__)
                            End If
                        End If
                        ' Expects two numbers, so the warning fires only above two. One number
                        ' sets just OpenCountFindWord and leaves OpenCountExitNumber as it was,
                        ' which is Nothing on a new NPC.
                        tParameter = "*ÃâÇö°£°Ý " ' 2   Int
                        tMin = 2
                        If Line.Trim.StartsWith(tParameter) Then
                            Dim Ret() As Object = {Nothing}
                            If CMDParse.GetValue(Line, tParameter, CMDParse.ValueType.AsNumber, Ret, False) Then
                                RetVal.OpenCountFindWord = CInt(Ret(0))
                                ' The second value is read only when it exists. "5 10" gives
                                ' FindWord 5 and ExitNumber 10, while "5" alone gives FindWord 5
                                ' only.
                                If Ret.Length > 1 Then
                                    RetVal.OpenCountExitNumber = CInt(Ret(1))
                                End If
                                If Ret.Length > tMin Then
                                    Logfile.AddError(FileName, RetVal, ActualLine, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(NPChar.NPC_Commands)), Line, tMin, Ret.Length), Logfile.ErrorType.Value_Warning)
                                End If
                            Else
                                Logfile.AddError(FileName, RetVal, ActualLine, Line, "Error in Parsing NPC Value", Logfile.ErrorType.Value_Error__)
                            End If
                        End If
                        tParameter = "*¼³¹®Á¶»ç " ' 1   Int
                        tMin = 1
                        If Line.Trim.StartsWith(tParameter) Then
                            Dim Ret() As Object = {Nothing}
                            If CMDParse.GetValue(Line, tParameter, CMDParse.ValueType.AsNumber, Ret, False) Then
                                RetVal.PollingNpc = CInt(Ret(0))
                                If Ret.Length > tMin Then
                                    Logfile.AddError(FileName, RetVal, ActualLine, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(NPChar.NPC_Commands)), Line, tMin, Ret.Length), Logfile.ErrorType.Value_Warning)
                                End If
                            Else
                                Logfile.AddError(FileName, RetVal, ActualLine, Line, "Error in Parsing NPC Value", Logfile.ErrorType.Value_Error__)
                            End If
                        End If
                        ' Follows the same two-number pattern as OpenCount: the first number goes
                        ' to QuestCode, the second, if present, to QuestParam.
                        tParameter = "*Äù½ºÆ®ÄÚµå " ' 2   Int
                        tMin = 2
                        If Line.Trim.StartsWith(tParameter) Then
                            Dim Ret() As Object = {Nothing}
                            If CMDParse.GetValue(Line, tParameter, CMDParse.ValueType.AsNumber, Ret, False) Then
                                RetVal.QuestCode = CInt(Ret(0))
                                If Ret.Length > 1 Then
                                    RetVal.QuestParam = CInt(Ret(1))
                                End If
                                If Ret.Length > tMin Then
                                    Logfile.AddError(FileName, RetVal, ActualLine, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(NPChar.NPC_Commands)), Line, tMin, Ret.Length), Logfile.ErrorType.Value_Warning)
                                End If
                            Else
                                Logfile.AddError(FileName, RetVal, ActualLine, Line, "Error in Parsing NPC Value", Logfile.ErrorType.Value_Error__)
                            End If
                        End If
                        ' On success the integer goes to SkillChangeJob. A failed read with no
                        ' values sets SkillChangeJobBoolean instead, so the two fields record
                        ' different forms of the same command.
                        tParameter = "*Á÷¾÷ÀüÈ¯ " ' 1   Int
                        tMin = 1
                        If Line.Trim.StartsWith(tParameter) Then
                            Dim Ret() As Object = {Nothing}
                            If CMDParse.GetValue(Line, tParameter, CMDParse.ValueType.AsNumber, Ret, False) Then
                                RetVal.SkillChangeJob = CInt(Ret(0))
                                If Ret.Length > tMin Then
                                    Logfile.AddError(FileName, RetVal, ActualLine, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(NPChar.NPC_Commands)), Line, tMin, Ret.Length), Logfile.ErrorType.Value_Warning)
                                End If
                            Else
                                If Ret.Length = 0 Then
                                    RetVal.SkillChangeJobBoolean = True
                                Else
                                    Logfile.AddError(FileName, RetVal, ActualLine, Line, "Error in Parsing NPC Value", Logfile.ErrorType.Value_Error__)
                                End If
                            End If
                        End If
                        tParameter = "*½ºÅ³¼ö·Ã" ' 0   Boolean
                        tMin = 1
                        If Line.Trim.StartsWith(tParameter) Then
                            Dim Ret() As Object = {Nothing}
                            If CMDParse.GetValue(Line, tParameter, CMDParse.ValueType.AsBoolean, Ret, False) Then
                                RetVal.SkillMaster = Ret(0)
                                If Ret.Length > tMin Then
                                    Logfile.AddError(FileName, RetVal, ActualLine, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(NPChar.NPC_Commands)), Line, tMin, Ret.Length), Logfile.ErrorType.Value_Warning)
                                End If
                            Else
                                Logfile.AddError(FileName, RetVal, ActualLine, Line, "Error in Parsing NPC Value", Logfile.ErrorType.Value_Error__)
                            End If
                        End If

                        tParameter = "*¾ÆÀÌÅÛÁ¦·Ã" ' 0   Boolean
                        tMin = 1
                        If Line.Trim.StartsWith(tParameter) Then
                            Dim Ret() As Object = {Nothing}
                            If CMDParse.GetValue(Line, tParameter, CMDParse.ValueType.AsBoolean, Ret, False) Then
                                RetVal.Smelting = Ret(0)
                                If Ret.Length > tMin Then
                                    Logfile.AddError(FileName, RetVal, ActualLine, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(NPChar.NPC_Commands)), Line, tMin, Ret.Length), Logfile.ErrorType.Value_Warning)
                                End If
                            Else
                                Logfile.AddError(FileName, RetVal, ActualLine, Line, "Error in Parsing NPC Value", Logfile.ErrorType.Value_Error__)
                            End If
                        End If
                        ' The no-value default here is 20, unlike the 1 used by the other
                        ' defaulting commands.
                        tParameter = "*º°Æ÷ÀÎÆ®Àû¸³ " ' 1   Int
                        tMin = 1
                        If Line.Trim.StartsWith(tParameter) Then
                            Dim Ret() As Object = {Nothing}
                            If CMDParse.GetValue(Line, tParameter, CMDParse.ValueType.AsNumber, Ret, False) Then
                                RetVal.StarPointNpc = CInt(Ret(0))
                                If Ret.Length > tMin Then
                                    Logfile.AddError(FileName, RetVal, ActualLine, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(NPChar.NPC_Commands)), Line, tMin, Ret.Length), Logfile.ErrorType.Value_Warning)
                                End If
                            Else
                                If Ret.Length = 0 Then
                                    RetVal.StarPointNpc = 20
                                Else
                                    Logfile.AddError(FileName, RetVal, ActualLine, Line, "Error in Parsing NPC Value", Logfile.ErrorType.Value_Error__)
                                End If
                            End If
                        End If
                        ' Stored as a Boolean, not as text. Any first value other than the one
                        ' fixed token, including a blank, gives False.
                        tParameter = "*¼Ó¼º " ' 1   String
                        tMin = 1
                        If Line.Trim.StartsWith(tParameter) Then
                            Dim Ret() As Object = {Nothing}
                            If CMDParse.GetValue(Line, tParameter, CMDParse.ValueType.AsString, Ret, False) Then
                                If CStr(Ret(0)).Trim = "Àû" Then
                                    RetVal.State = True
                                Else
                                    RetVal.State = False
                                End If
                                If Ret.Length > tMin Then
                                    Logfile.AddError(FileName, RetVal, ActualLine, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(NPChar.NPC_Commands)), Line, tMin, Ret.Length), Logfile.ErrorType.Value_Warning)
                                End If
                            Else
                                Logfile.AddError(FileName, RetVal, ActualLine, Line, "Error in Parsing NPC Value", Logfile.ErrorType.Value_Error__)
                            End If
                        End If
                        tParameter = "*µ¿¿µ»ó°æ·Î " ' 1   String
                        tMin = 1
                        If Line.Trim.StartsWith(tParameter) Then
                            Dim Ret() As Object = {Nothing}
                            If CMDParse.GetValue(Line, tParameter, CMDParse.ValueType.AsString, Ret, False) Then
                                RetVal.szMediaPlayNPC_Path = Ret(0)
                                If Ret.Length > tMin Then
                                    Logfile.AddError(FileName, RetVal, ActualLine, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(NPChar.NPC_Commands)), Line, tMin, Ret.Length), Logfile.ErrorType.Value_Warning)
                                End If
                            Else
                                Logfile.AddError(FileName, RetVal, ActualLine, Line, "Error in Parsing NPC Value", Logfile.ErrorType.Value_Error__)
                            End If
                        End If
                        tParameter = "*µ¿¿µ»óÁ¦¸ñ " ' 1   String
                        tMin = 1
                        If Line.Trim.StartsWith(tParameter) Then
                            Dim Ret() As Object = {Nothing}
                            If CMDParse.GetValue(Line, tParameter, CMDParse.ValueType.AsString, Ret, False) Then
                                RetVal.szMediaPlayNPC_Title = Ret(0)
                                If Ret.Length > tMin Then
                                    Logfile.AddError(FileName, RetVal, ActualLine, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(NPChar.NPC_Commands)), Line, tMin, Ret.Length), Logfile.ErrorType.Value_Warning)
                                End If
                            Else
                                Logfile.AddError(FileName, RetVal, ActualLine, Line, "Error in Parsing NPC Value", Logfile.ErrorType.Value_Error__)
                            End If
                        End If
                        tParameter = "*¸ð¾çÆÄÀÏ " ' 1   String
                        tMin = 1
                        If Line.Trim.StartsWith(tParameter) Then
                            Dim Ret() As Object = {Nothing}
                            If CMDParse.GetValue(Line, tParameter, CMDParse.ValueType.AsString, Ret, False) Then
                                RetVal.szModelName = Ret(0)
                                If Ret.Length > tMin Then
                                    Logfile.AddError(FileName, RetVal, ActualLine, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(NPChar.NPC_Commands)), Line, tMin, Ret.Length), Logfile.ErrorType.Value_Warning)
                                End If
                            Else
                                Logfile.AddError(FileName, RetVal, ActualLine, Line, "Error in Parsing NPC Value", Logfile.ErrorType.Value_Error__)
                            End If
                        End If
                        tParameter = "*ÀÌ¸§ " ' 1   String
                        tMin = 1
                        If Line.Trim.StartsWith(tParameter) Then
                            Dim Ret() As Object = {Nothing}
                            If CMDParse.GetValue(Line, tParameter, CMDParse.ValueType.AsString, Ret, False) Then
                                RetVal.szName = Ret(0)
                                If Ret.Length > tMin Then
                                    Logfile.AddError(FileName, RetVal, ActualLine, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(NPChar.NPC_Commands)), Line, tMin, Ret.Length), Logfile.ErrorType.Value_Warning)
                                End If
                            Else
                                Logfile.AddError(FileName, RetVal, ActualLine, Line, "Error in Parsing NPC Value", Logfile.ErrorType.Value_Error__)
                            End If
                        End If
                        ' The value is kept as ZhoonPath and also loaded at once. The path is
                        ' combined with the NPC file's directory, so with a bare FileName the path
                        ' is relative to the current directory.
                        tParameter = "*¿¬°áÆÄÀÏ " ' 1   String
                        tMin = 1
                        If Line.Trim.StartsWith(tParameter) Then
                            Dim Ret() As Object = {Nothing}
                            If CMDParse.GetValue(Line, tParameter, CMDParse.ValueType.AsString, Ret, False) Then
                                RetVal.ZhoonPath = Ret(0)
                                RetVal.ZhoonName.Load(System.IO.Path.Combine(System.IO.Path.GetDirectoryName(FileName), CStr(Ret(0))))
                                If Ret.Length > tMin Then
                                    Logfile.AddError(FileName, RetVal, ActualLine, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(NPChar.NPC_Commands)), Line, tMin, Ret.Length), Logfile.ErrorType.Value_Warning)
                                End If
                            Else
                                Logfile.AddError(FileName, RetVal, ActualLine, Line, "Error in Parsing NPC Value", Logfile.ErrorType.Value_Error__)
                            End If
                        End If
                        tParameter = "*ÅÚ·¹Æ÷Æ® " ' 1   Int
                        tMin = 1
                        If Line.Trim.StartsWith(tParameter) Then
                            Dim Ret() As Object = {Nothing}
                            If CMDParse.GetValue(Line, tParameter, CMDParse.ValueType.AsNumber, Ret, False) Then
                                RetVal.TelePortNpc = CInt(Ret(0))
                                If Ret.Length > tMin Then
                                    Logfile.AddError(FileName, RetVal, ActualLine, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(NPChar.NPC_Commands)), Line, tMin, Ret.Length), Logfile.ErrorType.Value_Warning)
                                End If
                            Else
                                If Ret.Length = 0 Then
                                    RetVal.TelePortNpc = 1
                                Else
                                    Logfile.AddError(FileName, RetVal, ActualLine, Line, "Error in Parsing NPC Value", Logfile.ErrorType.Value_Error__)

                                End If
                            End If
                        End If
                        tParameter = "*¾ÆÀÌÅÛº¸°ü" ' 0   Boolean
                        tMin = 1
                        If Line.Trim.StartsWith(tParameter) Then
                            Dim Ret() As Object = {Nothing}
                            If CMDParse.GetValue(Line, tParameter, CMDParse.ValueType.AsBoolean, Ret, False) Then
                                RetVal.WareHouseMaster = Ret(0)
                                If Ret.Length > tMin Then
                                    Logfile.AddError(FileName, RetVal, ActualLine, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(NPChar.NPC_Commands)), Line, tMin, Ret.Length), Logfile.ErrorType.Value_Warning)
                                End If
                            Else
                                Logfile.AddError(FileName, RetVal, ActualLine, Line, "Error in Parsing NPC Value", Logfile.ErrorType.Value_Error__)
                            End If
                        End If
                        ' WingQuestNpc1 with no values sets WingQuestNpc to 1.
                        tParameter = "*À®Äù½ºÆ® " ' 1   Int
                        tMin = 1
                        If Line.Trim.StartsWith(tParameter) Then
                            Dim Ret() As Object = {Nothing}
                            If CMDParse.GetValue(Line, tParameter, CMDParse.ValueType.AsNumber, Ret, False) Then
                                RetVal.WingQuestNpc = CInt(Ret(0))
                                If Ret.Length > tMin Then
                                    Logfile.AddError(FileName, RetVal, ActualLine, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(NPChar.NPC_Commands)), Line, tMin, Ret.Length), Logfile.ErrorType.Value_Warning)
                                End If
                            Else
                                If Ret.Length = 0 Then
                                    RetVal.WingQuestNpc = 1
                                Else
                                    Logfile.AddError(FileName, RetVal, ActualLine, Line, "Error in Parsing NPC Value", Logfile.ErrorType.Value_Error__)
                                End If
                            End If
                        End If
                        ' WingQuestNpc2 writes the same field: a bare command sets 2, and a number
                        ' overwrites whatever an earlier WingQuestNpc1 line set.
                        tParameter = "*Äù½ºÆ®ÀÌº¥Æ® " ' 1   Int
                        tMin = 1
                        If Line.Trim.StartsWith(tParameter) Then
                            Dim Ret() As Object = {Nothing}
                            If CMDParse.GetValue(Line, tParameter, CMDParse.ValueType.AsNumber, Ret, False) Then
                                RetVal.WingQuestNpc = CInt(Ret(0))
                                If Ret.Length > tMin Then
                                    Logfile.AddError(FileName, RetVal, ActualLine, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(NPChar.NPC_Commands)), Line, tMin, Ret.Length), Logfile.ErrorType.Value_Warning)
                                End If
                            Else
                                If Ret.Length = 0 Then
                                    RetVal.WingQuestNpc = 2
                                Else
                                    Logfile.AddError(FileName, RetVal, ActualLine, Line, "Error in Parsing NPC Value", Logfile.ErrorType.Value_Error__)
                                End If
                            End If
                        End If
                        tParameter = "*²ÎÀÌÁö·Õ" ' 0   Boolean
                        tMin = 1
                        If Line.Trim.StartsWith(tParameter) Then
                            Dim Ret() As Object = {Nothing}
                            If CMDParse.GetValue(Line, tParameter, CMDParse.ValueType.AsBoolean, Ret, False) Then
                                RetVal.WowEvent = Ret(0)
                                If Ret.Length > tMin Then
                                    Logfile.AddError(FileName, RetVal, ActualLine, Line, String.Format("Warning at {0} command <{1}> expected values {2}, found values {3}", CMDParse.GetCommandName(Line, GetType(NPChar.NPC_Commands)), Line, tMin, Ret.Length), Logfile.ErrorType.Value_Warning)
                                End If
                            Else
                                Logfile.AddError(FileName, RetVal, ActualLine, Line, "Error in Parsing NPC Value", Logfile.ErrorType.Value_Error__)
                            End If
                        End If
                        ' The sell commands have no tMin check. A failed GetValue adds nothing and
                        ' logs nothing, and matching uses Line without Trim.
                        If Line.StartsWith("*¹«±âÆÇ¸Å ") Then
                            Dim Result() As Object = {Nothing}
                            If CMDParse.GetValue(Line, "*¹«±âÆÇ¸Å ", CMDParse.ValueType.AsString, Result, False) Then
                                Dim Output As String = Result(0)
                                ' Splits on single spaces. Lines without quotes were already
                                ' collapsed, so they give no empty tokens, while a quoted value
                                ' keeps its inner spaces.
                                For Each Single_Value In Output.Split(" "c)
                                    ' Existence is checked with the original case after one fixed
                                    ' placeholder token is replaced by EMPTY. A missing item is
                                    ' logged as a drop error but is still added to the list.
                                    If Not Variablen.ItemExist(Single_Value.Replace("¾øÀ½", "EMPTY")) Then
                                        Logfile.AddError(FileName, RetVal, ActualLine, Line, String.Format("Drop warning: Item <{0}> does not exist! at File {1} in Line {2}", Single_Value, Path.GetFileName(FileName), ActualLine), Logfile.ErrorType.Drop_Error___)
                                    End If
                                    ' Stored upper-cased and trimmed, so the tokens "wa101" and
                                    ' "wa102" are stored as "WA101" and "WA102". The stored text
                                    ' can therefore differ in case from the form that was checked.
                                    RetVal._SellAttackItem.Add(Single_Value.Replace("¾øÀ½", "EMPTY").ToUpper.Trim)
                                Next
                            End If
                        End If
                        If Line.StartsWith("*¹æ¾î±¸ÆÇ¸Å ") Then
                            Dim Result() As Object = {Nothing}
                            If CMDParse.GetValue(Line, "*¹æ¾î±¸ÆÇ¸Å ", CMDParse.ValueType.AsString, Result, False) Then
                                Dim Output As String = Result(0)
                                For Each Single_Value In Output.Split(" "c)
                                    If Not Variablen.ItemExist(Single_Value.Replace("¾øÀ½", "EMPTY")) Then
                                        Logfile.AddError(FileName, RetVal, ActualLine, Line, String.Format("Drop warning: Item <{0}> does not exist! at File {1} in Line {2}", Single_Value, Path.GetFileName(FileName), ActualLine), Logfile.ErrorType.Drop_Error___)
                                    End If
                                    RetVal._SellDefenceItem.Add(Single_Value.Replace("¾øÀ½", "EMPTY").ToUpper.Trim)
                                Next
                            End If
                        End If
                        If Line.StartsWith("*ÀâÈ" & ChrW(173) & "ÆÇ¸Å ") Then
                            Dim Result() As Object = {Nothing}
                            If CMDParse.GetValue(Line, "*ÀâÈ" & ChrW(173) & "ÆÇ¸Å ", CMDParse.ValueType.AsString, Result, False) Then
                                Dim Output As String = Result(0)
                                For Each Single_Value In Output.Split(" "c)
                                    If Not Variablen.ItemExist(Single_Value.Replace("¾øÀ½", "EMPTY")) Then
                                        Logfile.AddError(FileName, RetVal, ActualLine, Line, String.Format("Drop warning: Item <{0}> does not exist! at File {1} in Line {2}", Single_Value, Path.GetFileName(FileName), ActualLine), Logfile.ErrorType.Drop_Error___)
                                    End If
                                    RetVal._SellEtcItemCount.Add(Single_Value.Replace("¾øÀ½", "EMPTY").ToUpper.Trim)
                                Next
                            End If
                        End If
                    Catch ex As Exception
                        ' Any exception from one line is logged as a fatal error against that
                        ' line, and parsing goes on with the next line.
                        Logfile.AddError(FileName, RetVal, ActualLine, Line, ex.Message, Logfile.ErrorType.Fatal_Error__)
                    End Try
                End With
            End If
        Next
        Return RetVal
    End Function
    ''' <summary>
    ''' Rebuilds the text lines of the NPC from the BaseNPC file and the NPC values
    ''' </summary>
    ''' <param name="ThisNPC"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function UpdateNPCTextFile(ByRef ThisNPC As NPC) As Boolean
        ' Rebuilds _FullTextFile from the template rather than from the loaded text, so lines that
        ' exist only in the NPC file and not in BaseNPC.txt are not kept. The NPC object itself is
        ' changed, and the rebuilt lines are what SaveNPCFile writes.
        Dim RetVal As Boolean = False
        Dim ToR As New List(Of String)
        ' The loaded lines are kept so they can be put back when the template check fails.
        Dim LoadedText As List(Of String) = ThisNPC._FullTextFile
        ThisNPC._FullTextFile = GetBaseNPC()

        Dim CMDisOk As Boolean
        Dim AllCMDsOk As Boolean = True
        CMDisOk = False
        ' Every NPC_Commands prefix must start some template line after whitespace is collapsed.
        ' Otherwise UpdateCommand would never be offered a line for that command and its value
        ' would silently drop out of the file.
        For Each C_Info In GetType(NPChar.NPC_Commands).GetFields()
            CMDisOk = False

            For Each line In ThisNPC._FullTextFile

                ' Only the loop copy of the line is collapsed; the template list itself is not
                ' changed.
                line = Text.RegularExpressions.Regex.Replace(line, "[ \t]+", " ")
                If line.StartsWith(C_Info.GetValue(GetType(NPChar.NPC_Commands))) Then
                    CMDisOk = True
                End If
            Next
            If Not CMDisOk Then
                AllCMDsOk = False
                ' One log entry and one message box are produced per missing command, so a
                ' template missing three commands shows three boxes.
                Logfile.Write(String.Format("Error saving npc {0}! Cant find Command {1}(Name: {2} in BaseNPC File! Please add this Command in BaseMap File!", ThisNPC.FileName, C_Info.GetValue(GetType(NPChar.NPC_Commands)), C_Info.Name), Logfile.Priority.Message, Nothing)
                MessageBox.Show(String.Format("Error in saving map! No data changed in file {0}! Please check the Logfile!", ThisNPC.FileName), "Save map", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Next
        ' When any command is missing, the rebuilt text is abandoned. SaveNPCFile then writes the
        ' lines as they were loaded, and none of the edited values reach the file.
        If AllCMDsOk = False Then
            ' A template that lacks a command gives the NPC back the text it was loaded with.
            ThisNPC._FullTextFile = LoadedText
        Else
            Dim line As String
            ' The template is walked in order, so the output keeps the template's line order.
            For index = 0 To ThisNPC._FullTextFile.Count - 1
                line = ThisNPC._FullTextFile(index)
                ' Star lines are collapsed before they are matched against the command prefixes,
                ' in the same way Parse collapses lines.
                If line.StartsWith("*") Then
                    line = Text.RegularExpressions.Regex.Replace(line, "[ \t]+", " ")
                Else
                    ' Lines that are not commands are copied as they are. In this method, command
                    ' lines can enter ToR only through the UpdateCommand calls below.
                    ToR.Add(line)
                End If
                Dim Command As String

                Command = ""

                ' Every command below is offered the same template line. The order of these calls
                ' is the order in which anything they append reaches ToR for that line.
                Command = "*ºí·¹½ºÄ³½½ "
                ' Nullable(Of Integer) is converted to Nullable(Of Single) to reach the numeric
                ' overload. A Nothing value stays Nothing.
                CMDParse.UpdateCommand(line, Command, CType(ThisNPC.BlessCastleNPC, Nullable(Of Single)), ToR, GetType(NPChar.NPC_Commands))

                Command = "*Å¬·£±â´É"
                ' Boolean flags use the overload that takes a plain Boolean.
                CMDParse.UpdateCommand(line, Command, ThisNPC.ClanNPC, ToR, GetType(NPChar.NPC_Commands))
                Command = "*¸ð±ÝÇÔ"
                CMDParse.UpdateCommand(line, Command, ThisNPC.CollectMoney, ToR, GetType(NPChar.NPC_Commands))
                Command = "*°æÇ°ÃßÃ·"
                CMDParse.UpdateCommand(line, Command, ThisNPC.EventGift, ToR, GetType(NPChar.NPC_Commands))

                Command = "*ÀÌº¥Æ®¸ÅÇ¥¼Ò "
                CMDParse.UpdateCommand(line, Command, CType(ThisNPC.EventNPC, Nullable(Of Single)), ToR, GetType(NPChar.NPC_Commands))

                Command = "*°æÇ°¹è´Þ"
                CMDParse.UpdateCommand(line, Command, ThisNPC.GiftExpress, ToR, GetType(NPChar.NPC_Commands))
                Command = "*±âºÎÇÔ"
                CMDParse.UpdateCommand(line, Command, ThisNPC.GiveMoneyNpc, ToR, GetType(NPChar.NPC_Commands))
                Command = "*¾ÆÀÌÅÛ¿¡ÀÌÂ¡"
                CMDParse.UpdateCommand(line, Command, ThisNPC.ItemAging, ToR, GetType(NPChar.NPC_Commands))
                Command = "*¾ÆÀÌÅÛÁ¶ÇÕ"
                CMDParse.UpdateCommand(line, Command, ThisNPC.ItemMix, ToR, GetType(NPChar.NPC_Commands))
                Command = "*¾ÆÀÌÅÛ¿¬±Ý"
                CMDParse.UpdateCommand(line, Command, ThisNPC.ItemMix200, ToR, GetType(NPChar.NPC_Commands))

                Command = "*·¹º§ "
                ' Level goes through the same nullable numeric path as the other integer fields.
                CMDParse.UpdateCommand(line, Command, CType(ThisNPC.Level, Nullable(Of Single)), ToR, GetType(NPChar.NPC_Commands))
                Command = "*´ëÈ" & ChrW(173) & " "
                ' The dialog line is offered once per stored message. With an empty list, the
                ' dialog line is not offered at all.
                For Each s In ThisNPC._lpDialogMessage
                    CMDParse.UpdateCommand(line, Command, s, True, ToR, GetType(NPChar.NPC_Commands))
                Next
                Command = "*¾ÆÀÌÅÛÁ¦ÀÛ"
                CMDParse.UpdateCommand(line, Command, ThisNPC.Manufacture, ToR, GetType(NPChar.NPC_Commands))
                Command = "*¹Í½ºÃ³¸®¼Â"
                CMDParse.UpdateCommand(line, Command, ThisNPC.MixtureReset, ToR, GetType(NPChar.NPC_Commands))
                Command = "*Name "
                ' The string overload's fourth argument is True for Name, dialog, media path,
                ' media title, model, szName and the Zhoon path, and False for the sell lists and
                ' State.
                CMDParse.UpdateCommand(line, Command, ThisNPC.Name, True, ToR, GetType(NPChar.NPC_Commands))

                Command = "*ÃâÇö°£°Ý "
                ' The two-value overload writes both numbers of one command, mirroring how Parse
                ' split them.
                CMDParse.UpdateCommand(line, Command, CType(ThisNPC.OpenCountFindWord, Nullable(Of Single)), CType(ThisNPC.OpenCountExitNumber, Nullable(Of Single)), ToR, GetType(NPChar.NPC_Commands))
                Command = "*¼³¹®Á¶»ç "
                CMDParse.UpdateCommand(line, Command, CType(ThisNPC.PollingNpc, Nullable(Of Single)), ToR, GetType(NPChar.NPC_Commands))
                Command = "*Äù½ºÆ®ÄÚµå "
                CMDParse.UpdateCommand(line, Command, CType(ThisNPC.QuestCode, Nullable(Of Single)), CType(ThisNPC.QuestParam, Nullable(Of Single)), ToR, GetType(NPChar.NPC_Commands))

                Command = "*¹«±âÆÇ¸Å "
                ' The list is joined with single spaces, mirroring the Split in Parse. An empty
                ' list skips the call, so that command line is not offered a value.
                If ThisNPC._SellAttackItem.Count > 0 Then
                    CMDParse.UpdateCommand(line, Command, String.Join(" ", ThisNPC._SellAttackItem.ToArray), False, ToR, GetType(NPChar.NPC_Commands))
                End If


                Command = "*¹æ¾î±¸ÆÇ¸Å "
                If ThisNPC._SellDefenceItem.Count > 0 Then
                    CMDParse.UpdateCommand(line, Command, String.Join(" ", ThisNPC._SellDefenceItem.ToArray), False, ToR, GetType(NPChar.NPC_Commands))
                End If


                Command = "*ÀâÈ" & ChrW(173) & "ÆÇ¸Å "
                If ThisNPC._SellEtcItemCount.Count > 0 Then
                    CMDParse.UpdateCommand(line, Command, String.Join(" ", ThisNPC._SellEtcItemCount.ToArray), False, ToR, GetType(NPChar.NPC_Commands))
                End If

                Command = "*Á÷¾÷ÀüÈ¯ "
                CMDParse.UpdateCommand(line, Command, CType(ThisNPC.SkillChangeJob, Nullable(Of Single)), ToR, GetType(NPChar.NPC_Commands))

                Command = "*½ºÅ³¼ö·Ã"
                CMDParse.UpdateCommand(line, Command, ThisNPC.SkillMaster, ToR, GetType(NPChar.NPC_Commands))
                Command = "*¾ÆÀÌÅÛÁ¦·Ã"
                CMDParse.UpdateCommand(line, Command, ThisNPC.Smelting, ToR, GetType(NPChar.NPC_Commands))

                Command = "*º°Æ÷ÀÎÆ®Àû¸³ "
                CMDParse.UpdateCommand(line, Command, CType(ThisNPC.StarPointNpc, Nullable(Of Single)), ToR, GetType(NPChar.NPC_Commands))

                Command = "*¼Ó¼º "
                ' True writes the same fixed token Parse tests for, and False writes a single
                ' space.
                If ThisNPC.State Then
                    CMDParse.UpdateCommand(line, Command, "Àû", False, ToR, GetType(NPChar.NPC_Commands))
                Else
                    CMDParse.UpdateCommand(line, Command, " ", False, ToR, GetType(NPChar.NPC_Commands))
                End If
                Command = "*µ¿¿µ»ó°æ·Î "
                CMDParse.UpdateCommand(line, Command, ThisNPC.szMediaPlayNPC_Path, True, ToR, GetType(NPChar.NPC_Commands))
                Command = "*µ¿¿µ»óÁ¦¸ñ "
                CMDParse.UpdateCommand(line, Command, ThisNPC.szMediaPlayNPC_Title, True, ToR, GetType(NPChar.NPC_Commands))
                Command = "*¸ð¾çÆÄÀÏ "
                CMDParse.UpdateCommand(line, Command, ThisNPC.szModelName, True, ToR, GetType(NPChar.NPC_Commands))
                Command = "*ÀÌ¸§ "
                CMDParse.UpdateCommand(line, Command, ThisNPC.szName, True, ToR, GetType(NPChar.NPC_Commands))
                Command = "*¿¬°áÆÄÀÏ "
                ' Only the path text is written into the NPC file; the Zhoon content is saved
                ' separately below.
                CMDParse.UpdateCommand(line, Command, ThisNPC.ZhoonPath, True, ToR, GetType(NPChar.NPC_Commands))

                Command = "*ÅÚ·¹Æ÷Æ® "
                CMDParse.UpdateCommand(line, Command, CType(ThisNPC.TelePortNpc, Nullable(Of Single)), ToR, GetType(NPChar.NPC_Commands))
                Command = "*¾ÆÀÌÅÛº¸°ü"
                CMDParse.UpdateCommand(line, Command, ThisNPC.WareHouseMaster, ToR, GetType(NPChar.NPC_Commands))
                Command = "*À®Äù½ºÆ® "
                ' Both wing-quest commands receive the single WingQuestNpc value, so after a save
                ' they carry the same number.
                CMDParse.UpdateCommand(line, Command, CType(ThisNPC.WingQuestNpc, Nullable(Of Single)), ToR, GetType(NPChar.NPC_Commands))
                Command = "*Äù½ºÆ®ÀÌº¥Æ® "
                CMDParse.UpdateCommand(line, Command, CType(ThisNPC.WingQuestNpc, Nullable(Of Single)), ToR, GetType(NPChar.NPC_Commands))
                Command = "*²ÎÀÌÁö·Õ"
                CMDParse.UpdateCommand(line, Command, ThisNPC.WowEvent, ToR, GetType(NPChar.NPC_Commands))
            Next index
            ' Saves the linked Zhoon data under Variablen.PathOfNPC plus ZhoonPath, but only when
            ' a path was set.
            If ThisNPC.ZhoonPath IsNot Nothing Then ThisNPC.ZhoonName.Save(System.IO.Path.Combine(Variablen.PathOfNPC, ThisNPC.ZhoonPath))
            ' The rebuilt lines replace the NPC's text only on this branch.
            ThisNPC._FullTextFile = ToR
        End If
        Return RetVal
    End Function
    Public Shared Function SaveNPCFile(ByVal NPCToSave As NPC, Optional ByVal CreateBackup As Boolean = True, Optional ByVal FileName As String = Nothing) As Boolean
        ' Returns True only when the text was written without an exception.
        Dim RetVal As Boolean = False

        ' Without an explicit path, the file goes to Variablen.PathOfNPC under the name Parse
        ' stored, not to the folder it was loaded from.
        If FileName Is Nothing Then
            FileName = Path.Combine(Variablen.PathOfNPC, NPCToSave.FileName)
        End If

        Try
            ' An existing file is moved, not copied, into a PriTaTor_Backup subfolder with a
            ' yyyy_MM_dd_HH_mm_ss_BackUp_ prefix. The target path is then free for the new write.
            If IO.File.Exists(FileName) And CreateBackup Then
                If Not IO.Directory.Exists(Path.Combine(Path.GetDirectoryName(FileName), "PriTaTor_Backup")) Then IO.Directory.CreateDirectory(Path.Combine(Path.GetDirectoryName(FileName), "PriTaTor_Backup"))
                File.Move(FileName, Path.Combine(Path.GetDirectoryName(FileName) & "\PriTaTor_Backup", DateTime.Now.ToString("yyyy_MM_dd_HH_mm_ss_BackUp_") & Path.GetFileName(FileName)))
            End If

            ' Rebuilds the text before writing. If the template lacks any command, the loaded text
            ' is put back and written unchanged.
            UpdateNPCTextFile(NPCToSave)

            ' Overwrites the file using code page 1252, the same code page Load and Parse read
            ' with, so the command prefixes round-trip as the same bytes.
            Dim sW = New IO.StreamWriter(FileName, False, System.Text.Encoding.GetEncoding(1252))

            For Each line In NPCToSave._FullTextFile
                sW.WriteLine(line)
            Next
            sW.Close()
            sW.Dispose()
            RetVal = True
        Catch ex As Exception
            ' Any failure is logged and shown, and False is returned. If the failure comes after
            ' the backup move, the previous content exists only in the backup folder.
            Logfile.Write(String.Format("Error saving NPC {0}", NPCToSave.FileName), Logfile.Priority.Exception, ex)
            MessageBox.Show("Error saving NPC " & NPCToSave.FileName & vbCrLf & "Please check logfile!")
        End Try

        Return RetVal

    End Function
    ''' <summary>
    ''' Loads NPC from FileName and returns a NPC type with all Infos
    ''' </summary>
    ''' <param name="FileName"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function Load(ByVal FileName As String, Optional ByRef NP_Char As NPC = Nothing) As NPC
        ' Returns Nothing for a missing file, unlike Parse(FileName), which returns an empty NPC.
        Dim RetVal As NPC = Nothing
        If File.Exists(FileName) = False Then Return RetVal
        Dim sR As New StreamReader(FileName, System.Text.Encoding.GetEncoding(1252))
        RaiseEvent LoadingNPC(Path.GetFileName(FileName))
        Dim BuildList As New List(Of String)
        While sR.Peek <> -1
            BuildList.Add(sR.ReadLine)
        End While
        sR.Close()
        ' With an existing NPC, the text is parsed into that object: its lists are reset, and
        ' scalar fields keep their old values unless the file sets them.
        If NP_Char IsNot Nothing Then
            RetVal = Parse(BuildList, FileName, NP_Char)
        Else
            RetVal = Parse(BuildList, FileName)
        End If
        Return RetVal
    End Function
    ''' <summary>
    ''' Shows a message for each command that is missing in the BaseNPC file, returns whether the last command is missing
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function CommandMissing(ByVal [File] As String) As Boolean
        ' RetVal is reset for each command, so the value returned reflects only the last field
        ' reflection lists. Every missing command still gets its own message box.
        Dim RetVal As Boolean = True
        Dim BaseNPC As List(Of String) = GetBaseNPC()
        Dim C_Properties As System.Reflection.FieldInfo()
        C_Properties = GetType(NPChar.NPC_Commands).GetFields
        For Each I In C_Properties
            ' A command starts as missing and is cleared when any template line starts with its
            ' prefix.
            RetVal = True
            For Each line In BaseNPC
                line = Text.RegularExpressions.Regex.Replace(line, "[ \t]+", " ")
                ' Only prefixes that begin with "*" are checked; every constant in NPC_Commands
                ' does.
                If I.GetValue(GetType(NPChar.NPC_Commands)).ToString.StartsWith("*") Then
                    If line.StartsWith(I.GetValue(GetType(NPChar.NPC_Commands))) Then RetVal = False
                End If
            Next
            ' The message shows the file name being parsed and the constant's field name, not the
            ' prefix text.
            If RetVal Then
                MsgBox(System.IO.Path.GetFileName([File]) & vbCrLf & _
                       I.Name)
            End If
        Next
        Return RetVal
    End Function
    Public Shared Function GetBaseNPC() As List(Of String)
        Dim RetVal As New List(Of String)
        ' BaseNPC.txt is read from the application's startup folder on every call, with the same
        ' code page as the NPC files. A missing file throws from the StreamReader constructor,
        ' which Parse does not catch around its CommandMissing call.
        Dim sR As New System.IO.StreamReader(Application.StartupPath & "\BaseNPC.txt", System.Text.Encoding.GetEncoding(1252))
        While sR.Peek <> -1
            RetVal.Add(sR.ReadLine)
        End While
        sR.Close()
        Return RetVal
    End Function
End Class
