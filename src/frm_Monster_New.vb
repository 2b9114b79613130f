''' <summary>
''' Opens an editing window for one monster, passes it to the monster control before showing, titles
''' the window with the name's J_Name and saves through the control on every close.
''' </summary>
Public Class frm_Monster_New
    Private _SelectedMonster As Monster.MonsterData
    Public Sub New(ByVal Monster As Monster.MonsterData)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        _SelectedMonster = Monster
        MonsterControl1.CurrentMonster = _SelectedMonster
        Show()

    End Sub


    Private Sub frm_Monster_New_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        MonsterControl1.SaveMonster()
    End Sub

    Private Sub frm_Monster_New_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Text = _SelectedMonster.ZhoonName.J_Name

    End Sub
End Class
