''' <summary>
''' Editor of one NPC: its file text, edited in place, and its error log.
''' </summary>
Public Class NPCControl
    Private _SelectedNPC As NPChar.NPC
    Private OldTextFile As String = ""

    Public Property CurrentNPC() As NPChar.NPC
        Get
            Return _SelectedNPC
        End Get
        Set(ByVal value As NPChar.NPC)
            ' Assigning Nothing is ignored, and the NPC shown stays loaded.
            If value Is Nothing Then Exit Property
            _SelectedNPC = value
            ptb_NPC_File.T = GetType(NPChar.NPC_Commands)
            ptb_NPC_File.Text = String.Join(vbCrLf, _SelectedNPC._FullTextFile) & vbCrLf
            OldTextFile = ptb_NPC_File.Text
            WriteErrorLogToTable(dgw_Log, _SelectedNPC._IsCorrupt)
        End Set
    End Property

    ''' <summary>
    ''' Parses edited text into the NPC; True when the text had changed.
    ''' </summary>
    Private Function ParseText() As Boolean
        If _SelectedNPC Is Nothing OrElse OldTextFile = ptb_NPC_File.Text Then Return False
        CurrentNPC = NPChar.Parse(ptb_NPC_File.Lines.ToList, _SelectedNPC.FileName)
        Return True
    End Function

    Private Sub TC_NPC_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TC_NPC.SelectedIndexChanged
        ParseText()
    End Sub

    Public Sub SaveNPC()
        If ParseText() AndAlso MessageBox.Show(String.Format("Save NPC {0} ?", _SelectedNPC.FileName), "Save Changes?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            NPChar.SaveNPCFile(_SelectedNPC)
        End If
    End Sub
End Class
