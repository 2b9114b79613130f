Imports System.Reflection
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test helpers: a fresh copy of the sample server loaded as the start loads it, answers to the
''' program's message boxes, and user events raised on controls.
''' </summary>
Public Module Sample

    ''' <summary>
    ''' Copies stubs/server into a new folder, reads the settings as the start does, points the
    ''' program at the copy and loads the tables. Returns the copy's folder.
    ''' </summary>
    Public Function Load() As String
        Dim Source As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs", "server"))
        Dim Target As String = Path.Combine(Path.GetTempPath(), "PriTaTor_" & Guid.NewGuid.ToString("N"))
        For Each Found As String In Directory.GetFiles(Source, "*", SearchOption.AllDirectories)
            Dim Copy As String = Path.Combine(Target, Found.Substring(Source.Length + 1))
            Directory.CreateDirectory(Path.GetDirectoryName(Copy))
            File.Copy(Found, Copy)
        Next
        Variablen.ReadSettings()
        Variablen.PathOfServer = Target
        Variablen.LoadTables()
        Return Target
    End Function

    ''' <summary>
    ''' Runs Action and answers every message box it shows with Answer. Returns the texts shown.
    ''' </summary>
    Public Function Answering(Answer As DialogResult, Action As Action) As List(Of String)
        Dim Texts As New List(Of String)
        Dim Clock As New Timer With {.Interval = 100}
        AddHandler Clock.Tick, Sub()
                                   For Each Box As Form In Application.OpenForms.Cast(Of Form).ToList
                                       If Box.GetType.Name <> "MessageBoxForm" OrElse Box.DialogResult = Answer Then Continue For
                                       Texts.Add(CStr(Box.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Box)))
                                       Box.DialogResult = Answer
                                   Next
                               End Sub
        Clock.Start()
        Try
            Action()
        Finally
            Clock.Stop()
        End Try
        Return Texts
    End Function

    ''' <summary>
    ''' Raises a control's event as the user would, through its protected On... method.
    ''' </summary>
    Public Sub Raise(Target As Object, Method As String, ParamArray Args As Object())
        Dim Found As MethodInfo = Target.GetType.GetMethods(BindingFlags.NonPublic Or BindingFlags.Instance).First(Function(M) M.Name = Method AndAlso M.GetParameters.Length = Args.Length)
        Found.Invoke(Target, Args)
    End Sub

    ''' <summary>
    ''' Lets the windows handle their messages and timers for the given time.
    ''' </summary>
    Public Sub Pump(Milliseconds As Integer)
        Dim Until As Date = Date.Now.AddMilliseconds(Milliseconds)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While Date.Now < Until
    End Sub

    ''' <summary>
    ''' The open windows of a type, newest last.
    ''' </summary>
    Public Function Windows(Of T As Form)() As List(Of T)
        Return Application.OpenForms.OfType(Of T).ToList
    End Function

    Public Sub CloseAll()
        For Each Window As Form In Application.OpenForms.Cast(Of Form).ToList
            Window.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Runs Save, answering its message boxes, while the template beside the program lacks the
    ''' line of Command; then puts the template back.
    ''' </summary>
    Public Sub SaveWithoutTemplateLine(Template As String, Command As String, Save As Action)
        Dim Found As String = Path.Combine(Application.StartupPath, Template)
        Dim Before As Byte() = File.ReadAllBytes(Found)
        Try
            File.WriteAllLines(Found, Lines(Found).Where(Function(Line) Not Line.StartsWith(Command)), Text.Encoding.GetEncoding(1252))
            Assert.NotEmpty(Answering(DialogResult.OK, Save))
        Finally
            File.WriteAllBytes(Found, Before)
        End Try
    End Sub

    ''' <summary>
    ''' The lines of a game file, read in code page 1252.
    ''' </summary>
    Public Function Lines(File As String) As String()
        Return IO.File.ReadAllLines(File, Text.Encoding.GetEncoding(1252))
    End Function

End Module
