''' <summary>
''' A plain window that lists the error records of one file (ItemError and the like).
''' </summary>
Public Class frm_ViewLog
    Inherits System.Windows.Forms.Form

    Friend WithEvents dgw_Log As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}

    Public Sub New(ByVal ErrorRecords As Object)
        Text = "Log"
        Size = New Size(700, 300)
        Controls.Add(dgw_Log)
        WriteErrorLogToTable(dgw_Log, ErrorRecords)
    End Sub
End Class
