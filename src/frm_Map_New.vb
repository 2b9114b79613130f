''' <summary>
''' Opens an editing window for one map, hands the map to the embedded map control, titles the
''' window with the map's file name and saves through the control on close.
''' </summary>
Public Class frm_Map_New
    Public Property _CurrentMap As Map.MapData
        Get
            Return MapControl1.CurrentMap
        End Get
        Set(ByVal value As Map.MapData)
            MapControl1.CurrentMap = value
        End Set
    End Property

    Public Sub New(ByVal Map As Map.MapData)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        _CurrentMap = Map
        ' GrowOnly lets the form enlarge to fit its content but never shrink below its designed
        ' size.
        SetAutoSizeMode(Windows.Forms.AutoSizeMode.GrowOnly)
        Show()
    End Sub

    Private Sub frm_Map_New_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Text = IO.Path.GetFileName(_CurrentMap.FileName)
    End Sub

    Private Sub frm_Map_New_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        MapControl1.SaveMap()
    End Sub
End Class
