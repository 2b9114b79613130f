Public Class Scratch
    <Fact>
    Public Sub Probe()
        Sample.Load()
        Dim Window As New frm_Monster(Variablen.GetMonsterByMonsterName("hopy"))
        Dim Box = Window.tb_MonsterFile
        Console.WriteLine("len " & Box.TextLength & " lines " & Box.Lines.Length & " ends " & AscW(Box.Text(Box.TextLength - 1)) & " last line [" & Box.Lines.Last & "]")
        For Each I In {0, 5, 20, 30, Box.TextLength - 1, Box.TextLength}
            Console.WriteLine(I & " line " & Box.GetLineFromCharIndex(I) & " first " & Box.GetFirstCharIndexFromLine(Box.GetLineFromCharIndex(I)) & " lf-count " & Box.Text.Substring(0, I).Count(Function(C) C = vbLf))
        Next
        Console.WriteLine("first of 1: " & Box.GetFirstCharIndexFromLine(1) & " idx of lf " & Box.Text.IndexOf(vbLf))
        Window.Dispose()
    End Sub
End Class
