''' <summary>
''' Appends timestamped lines to a text log and records load errors on parsed game objects. Write
''' opens the file at Pfad for appending in codepage 1252 on every call, and it prefixes each line
''' with GetDateString, which uses GetMethodInfo to name the first stack frame outside this class.
''' AddError adds a problem found while reading a line to the error lists of an item, monster, map
''' or NPC object. It then passes a summary to Write only when that kind's flag is set and every bit
''' of the error level is enabled in Variablen.ErrorLogLevel. The five shared flags are read only by
''' AddError; Write logs whatever it is given.
''' </summary>
Public Class Logfile
#Region "Structures"

    ''' <summary>
    ''' Holds what GetMethodInfo gathers about one stack frame; MethodCount keeps the whole stack's
    ''' frame count as text, which GetDateString parses back into a number to indent the entry.
    ''' </summary>
    Private Structure MethodInfo
        Dim Line As Integer
        Dim File As String
        Dim Method As String
        Dim ClassName As String
        Dim NamespaceName As String
        Dim Paramenters As String
        Dim MethodCount As String
    End Structure

#End Region

#Region "Enums"
    Public Enum Priority As Integer
        Message = 0
        Warning = 1
        Exception = 2
    End Enum

    ''' <summary>
    ''' Each value is a distinct power of two, so levels can be combined with Or and tested against
    ''' Variablen.ErrorLogLevel bit by bit in AddError.
    ''' </summary>
    <Flags()> Public Enum ErrorType As Integer
        NoError = 0
        Load__Warning = 1
        Load_Error___ = 2
        Value_Error__ = 4
        Value_Warning = 8
        Command_Error = 16
        Fatal_Error__ = 32
        Drop_Error___ = 64
        Drop_Warning_ = 128
    End Enum
#End Region

    Public Shared StatusLabel As Label
    Private Delegate Sub Status()

#Region "Private Vars"
    ''' <summary>
    ''' Fixed log location in the application's startup folder, opened again in append mode by every
    ''' Write call.
    ''' </summary>
    Public Shared Pfad As String = Application.StartupPath & "\Pritator_Logfile.txt"
    Public Shared PriTaTorErrorPath As String = ""

    ''' <summary>
    ''' Per-kind switches that let AddError pass entries to the log file; objects still collect
    ''' their errors when a switch is off.
    ''' </summary>
    Private Shared m_MonsterLog As Boolean
    Private Shared m_ItemLog As Boolean
    Private Shared m_MapLog As Boolean
    Private Shared m_NPCLog As Boolean
    Private Shared m_ZhoonLog As Boolean
#End Region

#Region "Public Vars"
    Public Shared Property MonsterLog() As Boolean
        Get
            Return m_MonsterLog
        End Get
        Set(ByVal value As Boolean)
            m_MonsterLog = value
        End Set
    End Property
    Public Shared Property ItemLog() As Boolean
        Get
            Return m_ItemLog
        End Get
        Set(ByVal value As Boolean)
            m_ItemLog = value
        End Set
    End Property
    Public Shared Property MapLog() As Boolean
        Get
            Return m_MapLog
        End Get
        Set(ByVal value As Boolean)
            m_MapLog = value
        End Set
    End Property
    Public Shared Property NPCLog() As Boolean
        Get
            Return m_NPCLog
        End Get
        Set(ByVal value As Boolean)
            m_NPCLog = value
        End Set
    End Property
    Public Shared Property ZhoonLog() As Boolean
        Get
            Return m_ZhoonLog
        End Get
        Set(ByVal value As Boolean)
            m_ZhoonLog = value
        End Set
    End Property
#End Region

#Region "Private Function"
    ''' <summary>
    ''' Gibt Informationen zur akktuellen Methode aus.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Shared Function GetMethodInfo() As MethodInfo
        Dim MI As MethodInfo
        '-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=
        Dim st As New StackTrace(True)
        MI = New MethodInfo
        ' The first frame whose method is not declared in Logfile is used, so the entry names the
        ' method that called Write or AddError.
        Dim idx As Integer = 1
        ' The idx < FrameCount - 1 bound stops on the last frame even if every frame belongs to
        ' Logfile, so GetFrame never goes out of range.
        Do While idx < st.FrameCount - 1 AndAlso st.GetFrame(idx).GetMethod().DeclaringType Is GetType(Logfile)
            idx += 1
        Loop
        Dim RefObj As System.Reflection.MethodBase = st.GetFrame(idx).GetMethod()
        '-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=
        MI.Method = RefObj.Name
        MI.ClassName = RefObj.ReflectedType.Name
        MI.NamespaceName = RefObj.ReflectedType.Namespace
        '-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=
        MI.File = st.GetFrame(idx).GetFileName()
        MI.Line = st.GetFrame(idx).GetFileLineNumber()
        ' This counts all frames, including the ones inside Logfile, so a deeper call chain gives
        ' a larger number and deeper indentation in GetDateString.
        MI.MethodCount = CStr(st.FrameCount)

        ' Example for Foo(a As Integer, b As String): the loop builds "Paramenters: a as
        ' System.Int32 , b as System.String , ", and the check below removes only the last comma,
        ' so the trailing spaces stay.
        MI.Paramenters = "Paramenters: "

        For Each P As System.Reflection.ParameterInfo In st.GetFrame(idx).GetMethod.GetParameters
            MI.Paramenters &= P.Name & " as " & P.ParameterType.ToString & " , "
        Next

        ' With no parameters the text is unchanged and has no comma, so the Remove is skipped;
        ' otherwise LastIndexOf would return -1.
        If MI.Paramenters <> "Paramenters: " Then
            MI.Paramenters = MI.Paramenters.Remove(MI.Paramenters.LastIndexOf(","), 1)
        End If

        '-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=-=
        Return MI
    End Function

    ''' <summary>
    ''' Gibt ein formatiertes Datum zurück.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Shared Function GetDateString() As String
        Dim MI As MethodInfo = GetMethodInfo()

        ' Two spaces of indent per frame beyond 29. For example, 31 frames give Customlvl 2, the
        ' loop runs for 0 to 2 and adds six spaces. At 28 frames or fewer Customlvl is below zero,
        ' so the loop does not run.
        Dim Customlvl As Integer = CInt(CDbl(MI.MethodCount) - 29)
        GetDateString = ""
        Dim a As String = ""
        For I As Integer = 0 To Customlvl
            a += "  "
        Next

        ' Milliseconds are zero-padded to three digits, so 7 ms prints as "007" and entries line
        ' up.
        GetDateString = ("<" & Date.Now.ToShortDateString & "> <" & Date.Now.ToLongTimeString() & ":" & Date.Now.Millisecond.ToString("000") & "> " & a & " <" & MI.NamespaceName & "." & MI.ClassName & "." & MI.Method & "> " & vbTab)
    End Function

    ''' <summary>
    ''' Gibt Informationen im Fehlerfall zurück
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Shared Function GetErrorDateString() As String
        Dim MI As MethodInfo = GetMethodInfo()

        Dim S As New System.Text.StringBuilder

        S.AppendLine()
        ' Here the milliseconds are not padded, so 7 ms prints as "7".
        S.AppendLine("<" & Date.Now.ToShortDateString & "> <" & Date.Now.ToLongTimeString() & ":" & Date.Now.Millisecond & ">")
        S.AppendLine(vbTab & "bei " & MI.NamespaceName & "." & MI.ClassName & "." & MI.Method)
        S.AppendLine(vbTab & MI.Paramenters)
        S.AppendLine(vbTab & "in Zeile " & MI.Line)
        S.AppendLine(vbTab & "in Datei " & MI.File)

        Return S.ToString
    End Function

#End Region

#Region "Public Function"
    ''' <summary>
    ''' Schreibt Informationen in das Logfile.
    ''' </summary>
    ''' <param name="Message"></param>
    ''' <param name="Priority"></param>
    ''' <param name="ex"></param>
    ''' <remarks></remarks>
    Public Shared Sub Write(ByVal Message As String, Optional ByVal Priority As Priority = Priority.Message, Optional ByVal ex As Exception = Nothing)
        ' The writer is created before the Try, so if the file cannot be opened the exception goes
        ' straight to the caller and nothing needs closing.
        Dim Sw As New System.IO.StreamWriter(Pfad, True, System.Text.Encoding.GetEncoding(1252))
        Try
        ' For an exception, one line is written per exception in the InnerException chain,
        ' outermost first. Each line repeats Message and gets a fresh timestamp from
        ' GetDateString.
        If Not Object.Equals(ex, Nothing) Then
            Sw.WriteLine(GetDateString() & " Error: " & Message & " " & ex.Message)
            Do Until ex.InnerException Is Nothing
                ex = ex.InnerException
                Sw.WriteLine(GetDateString() & " Error: " & Message & " " & ex.Message)
            Loop
        Else
            Sw.WriteLine(GetDateString() & " " & Message)
        End If

        Finally
            Sw.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Schreibt eine Fehlermeldung für das Pritator_File Logfile.
    ''' </summary>
    ''' <param name="FileName"></param>
    ''' <param name="ObjectClass"></param>
    ''' <param name="LineCount"></param>
    ''' <param name="ReadLine"></param>
    ''' <param name="Message"></param>
    ''' <remarks></remarks>
    Public Shared Sub AddError(ByVal FileName As String, ByRef ObjectClass As Object, ByVal LineCount As Integer, ByVal ReadLine As String, ByVal Message As String, ByVal Error_LVL As ErrorType)
        Dim ObjectName As String = ""
        Dim t As Type = Nothing
        Dim IsActive As Boolean = False
        '--------------------------------------------------------------------
        If TypeOf ObjectClass Is Items.Item Then
            Dim TheItem As Items.Item = DirectCast(ObjectClass, Items.Item)

            IsActive = m_ItemLog
            t = GetType(Items.iniCodes)
            ObjectName = GetType(Items.Item).Name
            '-------------------------------------------------------------------
            TheItem._IsCorrupt.ErrorMessage.Add(Message)
            TheItem._IsCorrupt.Command.Add(CMDParse.GetCommandName(ReadLine, t))
            TheItem._IsCorrupt.Line.Add(LineCount)
            TheItem._IsCorrupt.Original_Line.Add(ReadLine)
            TheItem._IsCorrupt.Error_Type.Add(Error_LVL)
        End If
        If TypeOf ObjectClass Is Monster.MonsterData Then
            Dim TheMonster As Monster.MonsterData = DirectCast(ObjectClass, Monster.MonsterData)

            IsActive = m_MonsterLog
            ObjectName = GetType(Monster.MonsterData).Name
            t = GetType(Monster.Monster_Commands)
            '-------------------------------------------------------------------
            TheMonster._IsCorrupt.ErrorMessage.Add(Message)
            TheMonster._IsCorrupt.Command.Add(CMDParse.GetCommandName(ReadLine, t))
            TheMonster._IsCorrupt.Line.Add(LineCount)
            TheMonster._IsCorrupt.Original_Line.Add(ReadLine)
            TheMonster._IsCorrupt.Error_Type.Add(Error_LVL)
        End If
        If TypeOf ObjectClass Is Map.MapData Then
            Dim TheMap As Map.MapData = DirectCast(ObjectClass, Map.MapData)

            IsActive = m_MapLog
            ObjectName = GetType(Map.MapData).Name
            t = GetType(Map.iniCodes)
            '-------------------------------------------------------------------
            TheMap._IsCorrupt.ErrorMessage.Add(Message)
            TheMap._IsCorrupt.Command.Add(CMDParse.GetCommandName(ReadLine, t))
            TheMap._IsCorrupt.Line.Add(LineCount)
            TheMap._IsCorrupt.Original_Line.Add(ReadLine)
            TheMap._IsCorrupt.Error_Type.Add(Error_LVL)
        End If
        If TypeOf ObjectClass Is NPChar.NPC Then
            Dim TheNPC As NPChar.NPC = DirectCast(ObjectClass, NPChar.NPC)

            IsActive = m_NPCLog
            ObjectName = GetType(NPChar.NPC).Name
            t = GetType(NPChar.NPC_Commands)
            '-------------------------------------------------------------------
            TheNPC._IsCorrupt.ErrorMessage.Add(Message)
            TheNPC._IsCorrupt.Command.Add(CMDParse.GetCommandName(ReadLine, t))
            TheNPC._IsCorrupt.Line.Add(LineCount)
            TheNPC._IsCorrupt.Original_Line.Add(ReadLine)
            TheNPC._IsCorrupt.Error_Type.Add(Error_LVL)
        End If
        ' A Zhoon only sets the log switch, name and command type; no error lists are filled on
        ' it. An object that matches no type leaves IsActive False, so nothing is logged.
        If TypeOf ObjectClass Is Zhoon Then
            ObjectName = GetType(Zhoon).Name
            t = GetType(Zhoon.ZhoonCommands)
            IsActive = m_ZhoonLog
        End If
        '--------------------------------------------------------------------
        If (Error_LVL And Variablen.ErrorLogLevel) = Error_LVL And IsActive Then
            ' Only the file name part of FileName is logged. Because Write skips Logfile frames,
            ' the entry's method is the caller of AddError. A combined level prints as its flag
            ' names joined by commas.
            Write(String.Format("{5} Loading {6} at File {3} (at Line {0}) (at Command {2}) (Full Line {1}) (Details:{4})", LineCount, ReadLine,
                                        CMDParse.GetCommandName(ReadLine, t), System.IO.Path.GetFileName(FileName), Message, Error_LVL.ToString(), ObjectName), Priority.Exception)
        End If
    End Sub

#End Region

End Class
