''' <summary>
''' Opens an editing window for one NPC, titles it with the NPC's file name and saves through the
''' NPC control when the window closes.
''' </summary>
Public Class frm_NPC_New
    ''' <summary>
    ''' There is no backing field: reads and writes go straight to the NPC control, so they work
    ''' only after InitializeComponent has created it.
    ''' </summary>
    Public Property _CurrentNPC As NPChar.NPC
        Get
            Return NpcControl1.CurrentNPC
        End Get
        Set(ByVal value As NPChar.NPC)
            NpcControl1.CurrentNPC = value
        End Set
    End Property

    Public Sub New(ByVal NPC As NPChar.NPC)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        _CurrentNPC = NPC
        Show()
    End Sub

    Private Sub frm_NPC_New_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        NpcControl1.SaveNPC()
    End Sub

    Private Sub frm_Map_New_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Text = IO.Path.GetFileName(_CurrentNPC.FileName)
    End Sub
End Class
