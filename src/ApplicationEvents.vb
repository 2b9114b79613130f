Namespace My
    ''' <summary>
    ''' The program's start: settings and tables are loaded before the search window opens.
    ''' </summary>
    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = New frm_Listview
        End Sub

        Private Sub MyApplication_Startup(sender As Object, e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            Variablen.ReadSettings()
            Variablen.LoadTables()
        End Sub

    End Class
End Namespace
