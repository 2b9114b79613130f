' Shows one monster record in a form: the constructor stores it, fills the size and type lists,
' copies its fields into the "tb_Monster_" controls, fills the drop grid, logs its corrupt state
' and writes its raw text lines, then shows the form. Clicking or releasing a key in the raw text
' updates the status bar with the caret position and that line's command.
Partial Public Class frm_Monster
    Inherits System.Windows.Forms.Form

    Dim IsKorean As Boolean = False
    ''' <summary>
    ''' Holds the total that FillDropList returns for the current drop list.
    ''' </summary>
    Dim GesamtDropRate As Double = 0.0
    Dim BiggestHeight As Integer = 0
    Dim BiggestWidth As Integer = 0
    Dim CompareMonster As New Dictionary(Of Control, Object)
    Dim CellChanged As Boolean = False

    Public Sub New(ByVal Monster As Monster.MonsterData)

        InitializeComponent()

        ' mMonster must be set before Initialisierung, which reads it at every step.
        mMonster = Monster

        Initialisierung()

        Show()
    End Sub

    Private Sub Initialisierung()
        FillCOB()
        ZeigeMonster(mMonster, Me, "tb_Monster_", CompareMonster)
        GesamtDropRate = FillDropList(dgv_DropList, mMonster._FallItems, cb_ShowImages.Checked)
        CellChanged = False

        WriteErrorLogToTable(dgw_Log, mMonster._IsCorrupt)
        Me.tb_MonsterFile.Clear()

        ' Each stored line gets CRLF appended, so the box ends with a trailing line break.
        For Each mStr As String In mMonster._FullTextFile
            Me.tb_MonsterFile.AppendText(mStr & vbCrLf)
        Next
    End Sub

    Public Sub FillCOB()
        tb_Monster_ActivityTime.Items.Clear()
        tb_Monster_SizeLevel.Items.Clear()

        ' One item is added per public field of Monster_SizeLevel, in the order reflection returns
        ' them.
        For Each FieldD As System.Reflection.FieldInfo In GetType(Monster.Monster_SizeLevel).GetFields
            tb_Monster_SizeLevel.Items.Add(FieldD.GetValue(GetType(Monster.Monster_SizeLevel)))
        Next

        tb_Monster_Type.Items.Clear()
        For Each FieldD As System.Reflection.FieldInfo In GetType(Monster.Monster_Type).GetFields
            tb_Monster_Type.Items.Add(FieldD.GetValue(GetType(Monster.Monster_Type)))
        Next
    End Sub

    Public ReadOnly Property CurrentMonster As Monster.MonsterData
        Get
            Return mMonster
        End Get
    End Property

    Private Sub tb_MonsterFile_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tb_MonsterFile.Click, tb_MonsterFile.KeyUp

        Dim CurrIndex As Integer = tb_MonsterFile.SelectionStart
        ' The line is counted from the line feeds before the caret; Mono's GetLineFromCharIndex
        ' counts one line more than Windows.
        Dim CurrRow As Integer = tb_MonsterFile.Text.Substring(0, CurrIndex).Split(ControlChars.Lf).Length - 1
        ' The column is the caret index minus the row's first index; caret 12 on a row starting at
        ' 10 gives column 2, shown as X:3.
        Dim CurrColumn As Integer = CurrIndex - tb_MonsterFile.GetFirstCharIndexFromLine(CurrRow)

        Dim LineContent As String = tb_MonsterFile.Lines(CurrRow)
        ' Runs of spaces or tabs become one space before the command lookup.
        LineContent = System.Text.RegularExpressions.Regex.Replace(LineContent, "[ \t]+", " ")

        lbl_Status.Text = String.Format("X:{0} Y:{1}", CurrColumn + 1, CurrRow + 1) & " Command: " & Monster.GetCommandName(LineContent).Replace("unknown", "no Command")
    End Sub

    Private Sub CutToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)

        ' The selection is only copied, and the text box keeps it.
        My.Computer.Clipboard.SetText(tb_MonsterFile.SelectedText)
    End Sub
End Class
