' Shows one map for editing: setting CurrentMap runs InitialisizeMap, which logs corruption,
' prints the raw file text, loads reference points to compute image-to-world ratios, loads a
' 512x512 preview image, binds the monster columns and menus, then calls ShowMap. ShowMap copies
' each public map field into the text box whose name, after its first seven characters, equals the
' field name, and records those texts in CompareMaps. It then fills the monster and boss grids and
' the spawn and NPC lists, draws them, and clears MapIsDirty. _Map, MapRef, ratioX and ratioY are
' shared by all these steps.
Partial Public Class MapControl
    Inherits System.Windows.Forms.UserControl

    Private WithEvents ms_Spawn As ContextMenu 'ms
    Private WithEvents ms_NPC As ContextMenu
    ''' <summary>
    ''' Keyed by control, with the text that box showed after loading as the value.
    ''' </summary>
    Public CompareMaps As New Generic.Dictionary(Of Control, Object)


    ''' <summary>
    ''' Default indexed property, so control(7) gives "007 &lt;empty&gt;"; the index is padded to
    ''' three digits, and 1234 stays "1234 &lt;empty&gt;".
    ''' </summary>
    Default Public ReadOnly Property EmptySpawnFlag(ByVal index As Integer) As String
        Get
            Return String.Format("{0:000} <empty>", index)
        End Get
    End Property

    ''' <summary>
    ''' Placeholder that FillNPCs adds for a record slot whose length header does not match.
    ''' </summary>
    Public ReadOnly Property EmptyNPC() As String
        Get
            Return String.Format("<empty>")
        End Get
    End Property




    ''' <summary>
    ''' The three flags start False before the designer builds the controls.
    ''' </summary>
    Sub New()
        MapIsDirty = False
        SomethingMoved = False
        MapRefPoint2 = False

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Get or set the current Map
    ''' </summary>
    ''' <value>Map.MapData</value>
    ''' <returns>Map.MapData</returns>
    ''' <remarks></remarks>
    Public Property CurrentMap() As Map.MapData
        Get
            Return _Map
        End Get
        Set(ByVal value As Map.MapData)
            ' Nothing is ignored and the shown map stays; any other value, even the same map,
            ' reloads everything.
            If value Is Nothing Then Exit Property
            _Map = value
            InitialisizeMap()
        End Set
    End Property

    Public Property Map_Image() As Image
        Get
            Return _MapImage
        End Get
        Set(ByVal value As Image)
            ' One image backs all three picture boxes, so the reference, NPC and spawn views share
            ' it.
            _MapImage = value
            pb_MapReference.BackgroundImage = value
            pb_NPC_Position.BackgroundImage = value
            pb_SpawnPoints.BackgroundImage = value
        End Set
    End Property


    ''' <summary>
    ''' Needs all eight reference values; if any is missing the boxes show 0 and both ratios are
    ''' cleared.
    ''' </summary>
    Public Sub calulateMapRatio()

        If MapRef.RefImagePoint1X IsNot Nothing And MapRef.RefImagePoint1Y IsNot Nothing And MapRef.RefImagePoint2X IsNot Nothing And MapRef.RefImagePoint2Y IsNot Nothing And _
            MapRef.RefMapPoint1X IsNot Nothing And MapRef.RefMapPoint1Z IsNot Nothing And MapRef.RefMapPoint2X IsNot Nothing And MapRef.RefMapPoint2Z IsNot Nothing Then


            tb_Map_ReferenceP1X.Text = MapRef.RefMapPoint1X
            tb_Map_ReferenceP1Z.Text = MapRef.RefMapPoint1Z
            tb_Map_ReferenceP2X.Text = MapRef.RefMapPoint2X
            tb_Map_ReferenceP2Z.Text = MapRef.RefMapPoint2Z

            tb_Image_ReferenceP1X.Text = MapRef.RefImagePoint1X
            tb_Image_ReferenceP1Y.Text = MapRef.RefImagePoint1Y
            tb_Image_ReferenceP2X.Text = MapRef.RefImagePoint2X
            tb_Image_ReferenceP2Y.Text = MapRef.RefImagePoint2Y

            ' World units per image pixel; map X 1000 and 3000 against image X 100 and 300 gives
            ' (1000-3000)/(100-300) = 10.
            ratioX = (MapRef.RefMapPoint1X - MapRef.RefMapPoint2X) / (MapRef.RefImagePoint1X - MapRef.RefImagePoint2X)
            ' Image Y pairs with map Z, so vertical pixels scale to the map's Z axis.
            ratioY = (MapRef.RefMapPoint1Z - MapRef.RefMapPoint2Z) / (MapRef.RefImagePoint1Y - MapRef.RefImagePoint2Y)
        Else
            tb_Map_ReferenceP1X.Text = 0
            tb_Map_ReferenceP1Z.Text = 0
            tb_Map_ReferenceP2X.Text = 0
            tb_Map_ReferenceP2Z.Text = 0

            tb_Image_ReferenceP1X.Text = 0
            tb_Image_ReferenceP1Y.Text = 0
            tb_Image_ReferenceP2X.Text = 0
            tb_Image_ReferenceP2Y.Text = 0
            ratioX = Nothing
            ratioY = Nothing
        End If

    End Sub


#Region " Inirialisize "
    ''' <summary>
    ''' Order matters here: MapRef must be loaded before calulateMapRatio reads it, and the grid
    ''' columns are bound before ShowMap adds rows.
    ''' </summary>
    Public Sub InitialisizeMap()

        WriteErrorLogToTable(dgw_Log, _Map._IsCorrupt)

        ptb_File.Text = ""
        Dim sb As New System.Text.StringBuilder
        For Each item As String In _Map._FullTextFile
            sb.AppendLine(item)
        Next
        ptb_File.Text = sb.ToString
        ptb_File.T = GetType(Map.iniCodes)


        ratioX = Nothing
        ratioY = Nothing
        MapRef = CMDParse.GetMapRef(_Map.FileName)

        calulateMapRatio()


        ' The extension is removed twice, so "foo.a.b" becomes "foo".
        Dim map_fileNoEx As String = IO.Path.GetFileNameWithoutExtension(IO.Path.GetFileNameWithoutExtension(_Map.FileName))
        ' If loading the file throws, the error is logged and the previous map's image stays; if
        ' the file is absent the built-in preview is used.
        If IO.File.Exists(Application.StartupPath & "\map\" & map_fileNoEx & ".tga") Then
            Try
                Map_Image = ImageOperators.ResizeImage(ImageOperators.ConvertTga2Bmp(Application.StartupPath & "\map\" & map_fileNoEx & ".tga"), 512, 512, Drawing2D.InterpolationMode.HighQualityBicubic)
            Catch ex As Exception
                Logfile.Write("Error loading Map image " & Application.StartupPath & "\map\" & map_fileNoEx & ".tga", Logfile.Priority.Exception, ex)
            End Try
        Else
            Map_Image = ImageOperators.ResizeImage(My.Resources.image_preview, 512, 512, Drawing2D.InterpolationMode.HighQualityBicubic)

        End If


        'Setup Boss/Monsters
        dgv_Col_MonsterName.DataSource = Variablen.DataTable_Monster
        ' The cell value is the monster's szName, and the list shows it too: Mono's combo cell
        ' takes the shown text as the value. All three columns use the same monster table.
        dgv_Col_MonsterName.ValueMember = "szName"
        dgv_Col_MonsterName.DisplayMember = "szName"
        dgv_Col_MonsterName.ValueType = GetType(Monster.MonsterData)

        dgv_Col_BossName.DataSource = Variablen.DataTable_Monster
        dgv_Col_BossName.ValueMember = "szName"
        dgv_Col_BossName.DisplayMember = "szName"
        dgv_Col_BossName.ValueType = GetType(Monster.MonsterData)

        dgv_Col_BossGuards.DataSource = Variablen.DataTable_Monster
        dgv_Col_BossGuards.ValueMember = "szName"
        dgv_Col_BossGuards.DisplayMember = "szName"
        dgv_Col_BossGuards.ValueType = GetType(Monster.MonsterData)

        'Spawn/NPC MENUS
        ms_Spawn = New ContextMenu
        ' A new menu replaces the list's old one on every map load.
        lb_SpawnPoints.ContextMenu = ms_Spawn

        ms_NPC = New ContextMenu
        lb_Map_NPC.ContextMenu = ms_NPC

        ShowMap()

    End Sub

    ''' <summary>
    ''' Rebuilds every view of _Map from scratch, so it can run again after any reload.
    ''' </summary>
    Private Sub ShowMap()
        CompareMaps.Clear()

        Dim mMap As Map.MapData = _Map
        Dim Controls As New List(Of Control)

        ' The list handed to DoToAllControls is what the name search below walks.
        Functions.DoToAllControls(Me, Controls)

        For Each field As Reflection.FieldInfo In mMap.GetType.GetFields

            Dim isSet As Boolean = False
            For Each ctrl As Control In Controls
                If ctrl.Name.ToLower.Contains("_map_") Then
                    ' The first seven characters are dropped, so "tb_Map_ReferenceP1X" becomes
                    ' "referencep1x" and is compared with the lowered field name.
                    If ctrl.Name.ToLower.Remove(0, "xx_map_".Length) = field.Name.ToLower Then
                        isSet = True
                        If TypeOf ctrl Is TextBox Then
                            Dim tb As TextBox = ctrl
                            ' A field holding Nothing is shown as the text "NULL".
                            If Not Object.Equals(field.GetValue(mMap), Nothing) Then
                                tb.Text = field.GetValue(mMap).ToString
                            Else
                                tb.Text = "NULL"
                            End If
                            ' CompareMaps is cleared on every ShowMap, so it only holds the text
                            ' each box showed for the map loaded last.
                            CompareMaps.Add(tb, tb.Text)

                        End If
                    End If
                End If
            Next

            ' Fields starting with an underscore and FileName need no text box; any other
            ' unmatched field raises a message box and a log entry with its value, or fixed text
            ' if Nothing.
            If Not (field.Name.StartsWith("_") Or field.Name = "FileName") Then
                If Not isSet Then
                    Dim _Get As String = "kein wert"
                    If Not Object.Equals(field.GetValue(mMap), Nothing) Then
                        _Get = field.GetValue(mMap).ToString
                    End If

                    MsgBox(field.Name & " : " & _Get)
                    Logfile.Write(field.Name & " : " & _Get, Logfile.Priority.Message, Nothing)

                End If

            End If

        Next


        ' Each actor becomes one row of monster and probability.
        dgv_MapMonster.Rows.Clear()

        For Each item As Map.Actor In mMap._rsMonster
            dgv_MapMonster.Rows.Add(item.Monster, item.Probability)
        Next

        dgv_MapBoss.Rows.Clear()
        For Each item As Map.Boss In mMap._AppearingBoss
            Dim rowValues As New Generic.List(Of Object)
            rowValues.Add(item.BossMonster)
            rowValues.Add(item.BossGuards)
            rowValues.Add(item.NumberOfBossGuards)
            Dim time As String = ""
            ' Hours are joined with spaces, so 6 and 18 give "6 18"; a Nothing entry adds only a
            ' space, so 6, Nothing, 18 gives "6  18".
            For Each subitem As Integer? In item.BossAppearingHours
                time &= subitem & " "
            Next
            rowValues.Add(time.Trim)
            dgv_MapBoss.Rows.Add(rowValues.ToArray)
        Next

        FillSpawnPoints()
        FillNPCs()

        DrawAllSpawns(-1)
        DrawAllNPCs()
        ' Filling the grids raises CellValueChanged, but the map as loaded is no change.
        MapIsDirty = False

    End Sub

    ''' <summary>
    ''' _SpawnCharacters is a flat byte array of records, each offset_NPCLength bytes long. Every
    ''' record adds exactly one list item, so list index equals record index.
    ''' </summary>
    Private Sub FillNPCs()
        Me.lb_Map_NPC.Items.Clear()

        ' The bound stops at the last whole record; with 2.5 records of bytes, offsets 0 and one
        ' record length run and the trailing half is skipped.
        For offset As Integer = 0 To _Map._SpawnCharacters.Length - offset_NPCLength Step offset_NPCLength
            Dim spc_NPC As New NPChar.NPC
            Dim temp(4) As Byte
            ' A record counts as occupied only when its first Int32, read in the machine's byte
            ' order, equals the record length.
            If BitConverter.ToInt32(_Map._SpawnCharacters, offset) = offset_NPCLength Then

                Array.Copy(_Map._SpawnCharacters, offset + offset_NPC_Activ, temp, 0, 4)
                If BitConverter.ToInt32(temp, 0) = NPC_Active Then
                    spc_NPC.spc_Active = True
                Else
                    spc_NPC.spc_Active = False
                End If

                ' temp is reused for each field; every copy fills the whole resized length, so
                ' leftover bytes from the previous field do not leak in.
                Array.Resize(temp, 32)
                Array.Copy(_Map._SpawnCharacters, offset + offset_NPC_Name, temp, 0, 32)
                ' The name comes from a 32-byte field; character and NPC file names come from
                ' 64-byte fields.
                spc_NPC.spc_NPCName = CMDParse.GetStringFromBytes(temp, 0)

                Array.Resize(temp, 64)
                Array.Copy(_Map._SpawnCharacters, offset + offset_NPC_Char, temp, 0, 64)
                spc_NPC.spc_CharFile = CMDParse.GetStringFromBytes(temp, 0)

                Array.Resize(temp, 64)
                Array.Copy(_Map._SpawnCharacters, offset + offset_NPC_NPC, temp, 0, 64)
                spc_NPC.spc_NPCFile = CMDParse.GetStringFromBytes(temp, 0)


                Array.Resize(temp, 4)
                Array.Copy(_Map._SpawnCharacters, offset + offset_NPC_ID, temp, 0, 4)
                spc_NPC.spc_NPC_ID = Variablen.Convert24BitTo32Bit(temp)

                Array.Resize(temp, 4)
                Array.Copy(_Map._SpawnCharacters, offset + offset_NPC_angle, temp, 0, 4)
                spc_NPC.spc_NPC_Angle = Variablen.Convert24BitTo32Bit(temp)

                Array.Resize(temp, 4)
                Array.Copy(_Map._SpawnCharacters, offset + offset_NPC_PosX, temp, 0, 4)
                spc_NPC.spc_NPC_Position_X = Variablen.Convert24BitTo32Bit(temp)

                Array.Resize(temp, 4)
                Array.Copy(_Map._SpawnCharacters, offset + offset_NPC_PosY, temp, 0, 4)
                spc_NPC.spc_NPC_Position_Y = Variablen.Convert24BitTo32Bit(temp)

                Array.Resize(temp, 4)
                Array.Copy(_Map._SpawnCharacters, offset + offset_NPC_PosZ, temp, 0, 4)
                spc_NPC.spc_NPC_Position_Z = Variablen.Convert24BitTo32Bit(temp)

                ' The NPC file name is read relative to the server path.
                Dim NPCFile As String = System.IO.Path.Combine(Variablen.PathOfServer, spc_NPC.spc_NPCFile)

                If IO.File.Exists(NPCFile) Then
                    Try
                        ' Load receives the record filled from bytes and its result replaces it;
                        ' if it throws, a placeholder string keeps the index aligned.
                        spc_NPC = NPChar.Load(NPCFile, spc_NPC)
                        lb_Map_NPC.Items.Add(spc_NPC)
                    Catch ex As Exception
                        lb_Map_NPC.Items.Add("<error loading npc>")
                        Logfile.Write(String.Format("Error loading npc {0}", NPCFile), Logfile.Priority.Exception, ex)
                    End Try
                Else
                    ' A missing file still lists the record with its byte-derived fields and logs
                    ' a warning.
                    lb_Map_NPC.Items.Add(spc_NPC)
                    Logfile.Write(String.Format("File {0} not found!", System.IO.Path.Combine(Variablen.PathOfServer, spc_NPC.spc_NPCFile)), Logfile.Priority.Warning, Nothing)
                End If

            Else
                lb_Map_NPC.Items.Add(EmptyNPC)
            End If

        Next

    End Sub

#End Region

End Class
