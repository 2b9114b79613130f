''' <summary>
''' Edit window for one item; the constructor also shows it.
''' </summary>
Public Class frm_Item_New
    Private _SelectedItem As Items.Item

    Public Sub New(ByVal myItem As Items.Item)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        _SelectedItem = myItem

        ItemContol1.CurrentItem = _SelectedItem

        Show()
    End Sub

    Private Sub frm_Item_New_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The title comes from the item's name, so myItem must not be Nothing.
        Text = _SelectedItem.ZhoonName.J_Name
    End Sub

    Private Sub frm_Item_New_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ItemContol1.SaveItem()
    End Sub
End Class
