''' <summary>
''' Editor of one NPC: its file text, edited in place, and its error log.
''' </summary>
Public Class NPCControl
    Private _SelectedNPC As NPChar.NPC
    Private OldTextFile As String = ""
    ''' <summary>True once edited text was parsed into the NPC, so closing offers to save it.</summary>
    Private TextEdited As Boolean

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
    ''' Parses edited text into the NPC, finding its name file beside it.
    ''' </summary>
    Private Sub ParseText()
        If _SelectedNPC Is Nothing OrElse OldTextFile = ptb_NPC_File.Text Then Exit Sub
        CurrentNPC = NPChar.Parse(ptb_NPC_File.Lines.ToList, IO.Path.Combine(Variablen.PathOfNPC, _SelectedNPC.FileName))
        TextEdited = True
    End Sub

    Private Sub TC_NPC_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TC_NPC.SelectedIndexChanged
        ParseText()
    End Sub

    ''' <summary>
    ''' Saves an edited NPC on Yes and puts it into the search table in place of the one loaded.
    ''' </summary>
    Public Sub SaveNPC()
        ParseText()
        If TextEdited AndAlso MessageBox.Show(String.Format("Save NPC {0} ?", _SelectedNPC.FileName), "Save Changes?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            NPChar.SaveNPCFile(_SelectedNPC)
            ReplaceInDatatable(DataTable_NPC, _SelectedNPC, _SelectedNPC.FileName)
        End If
    End Sub
End Class
