' Edits a map's spawn points, monster and boss lists and draws markers on its picture.
' FillSpawnPoints reads the map's spawn bytes as 12-byte records into the list box, and
' SaveSpawnPoints writes that list back in the same layout. SaveMap asks before saving, and
' UpdateMap then copies the form and both grids into the map, writes the spawn file and then the
' map text and map file. The Draw methods share one conversion from map X/Z to image pixels
' through MapRef and ratioX/ratioY, paint onto the PictureBox's image and return early until both
' ratios are set.
Imports System.Drawing.Drawing2D

Partial Public Class MapControl
    Inherits UserControl

    ''' <summary>
    ''' An empty list leaves the file and the map untouched; otherwise each list entry becomes one
    ''' 12-byte record: status at 0, X at 4, Z at 8.
    ''' </summary>
    Public Sub SaveSpawnPoints()
        If (lb_SpawnPoints.Items.Count = 0) Then
            Exit Sub
        End If

        ' The buffer takes the length of the bytes that were loaded, so a list filled from those
        ' bytes (N entries from N×12 bytes) fits it exactly.
        Dim datas(_Map._SpawnPoints.Length - 1) As Byte
        Dim Position As Integer = 0
        For Each item In lb_SpawnPoints.Items
            If TypeOf (item) Is SpawnPoint Then
                Dim o As SpawnPoint = CType(item, SpawnPoint)
                Dim Status() As Byte = Variablen.Convert32BitTo24Bit(CInt(o.Status))
                Array.Copy(Status, 0, datas, Position + 0, 4)

                Dim X() As Byte = Variablen.Convert32BitTo24Bit(o.X)
                Array.Copy(X, 0, datas, Position + 4, 4)

                Dim Z() As Byte = Variablen.Convert32BitTo24Bit(o.Z)
                Array.Copy(Z, 0, datas, Position + 8, 4)
            Else
                Dim Status(3) As Byte
                Dim X(3) As Byte
                Dim Z(3) As Byte
                Array.Copy(Status, 0, datas, Position + 0, 4)
                Array.Copy(X, 0, datas, Position + 4, 4)
                Array.Copy(Z, 0, datas, Position + 8, 4)
            End If
            Position += &HC
        Next

        Try
            System.IO.File.WriteAllBytes(System.IO.Path.Combine(Variablen.PathOfMaps, _Map.SpawnPointFileName), datas)
            ' The map then holds what was written, for the next save and the next opening.
            _Map._SpawnPoints = datas
        Catch ex As Exception
            Logfile.Write(String.Format("Error saving File {0} Message: {1}", System.IO.Path.Combine(Variablen.MapPartPath, _Map.SpawnPointFileName), ex.Message), Logfile.Priority.Exception, ex)
            MessageBox.Show("Error saving File " & _Map.SpawnPointFileName, "Saving .spp File", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Record i starts at byte 12×(i−1); trailing bytes short of a full record are skipped, so 40
    ''' bytes give three entries with Index 1 to 3 and fewer than 12 give none.
    ''' </summary>
    Private Sub FillSpawnPoints()
        Dim count As Integer
        lb_SpawnPoints.Items.Clear()

        For i = 0 To _Map._SpawnPoints.Length - 12 Step 12
            count += 1
            Dim TempDatas(4) As Byte
            Dim Found As New SpawnPoint

            Array.Copy(_Map._SpawnPoints, i, TempDatas, 0, 4)
            ' Status is read as a plain little-endian Int32, while X and Z go through
            ' Convert24BitTo32Bit, the inverse of what SaveSpawnPoints writes.
            Found.Status = BitConverter.ToInt32(TempDatas, 0)
            Array.Copy(_Map._SpawnPoints, i + 4, TempDatas, 0, 4)
            Found.X = Variablen.Convert24BitTo32Bit(TempDatas)
            Array.Copy(_Map._SpawnPoints, i + 8, TempDatas, 0, 4)
            Found.Z = Variablen.Convert24BitTo32Bit(TempDatas)
            Found.Index = count

            ' A record with status, X and Z all zero counts as empty, so the entry from
            ' Me(count), the default EmptySpawnFlag, is listed in its place.
            If (Found.Status = 0) And (Found.X = 0) And (Found.Z = 0) Then
                lb_SpawnPoints.Items.Add(Me(count))
            Else
                lb_SpawnPoints.Items.Add(Found)
            End If
        Next
    End Sub

    Public Sub SaveMap()
        ' The Enter handler is detached while the dialog is up and attached again at the end, so
        ' focus coming back after the dialog does not reach it.
        RemoveHandler MyBase.Enter, AddressOf MapControl_Enter
        If (AnyChanced(CompareMaps) Or MapIsDirty) Then
            If MessageBox.Show(String.Format("Save Map {0} ?", _Map.FileName), "Save Changes?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Call UpdateMap()
                InitialisizeMap()
            End If
        End If
        ' The flag is cleared whatever the answer, so after a No the next prompt waits for a new
        ' edit or a difference found by AnyChanced.
        MapIsDirty = False
        AddHandler MyBase.Enter, AddressOf MapControl_Enter
    End Sub

    Private Sub MapControl_Enter(sender As Object, e As EventArgs) Handles Me.Enter
    End Sub

    ''' <summary>
    ''' Spawn points are written first, then the map text, then the map file itself.
    ''' </summary>
    Public Sub UpdateMap()
        Call UpdateClassObject(Me, "_map_", _Map)
        ' The monster and boss grids replace the map's lists, and the spawn points go to the .spp.
        _Map._rsMonster = (From Row As DataGridViewRow In dgv_MapMonster.Rows Where Not Row.IsNewRow
                           Select New Map.Actor With {.Monster = Row.Cells(0).Value, .Probability = If(IsNumeric(Row.Cells(1).Value), CSng(Row.Cells(1).Value), Nothing)}).ToList
        ' Hours are split on spaces, so a cell "3 15 22" becomes {3, 15, 22}; a non-numeric guard
        ' count becomes 0 in the same way as probability.
        _Map._AppearingBoss = (From Row As DataGridViewRow In dgv_MapBoss.Rows Where Not Row.IsNewRow
                               Select New Map.Boss With {.BossMonster = Row.Cells(0).Value, .BossGuards = Row.Cells(1).Value,
                                   .NumberOfBossGuards = If(IsNumeric(Row.Cells(2).Value), CInt(Row.Cells(2).Value), Nothing),
                                   .BossAppearingHours = CStr(Row.Cells(3).Value).Split({" "c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(Hour) CType(CInt(Hour), Integer?)).ToList}).ToList
        SaveSpawnPoints()

        Map.UpdateMapTextFile(_Map)

        Map.SaveMapFile(_Map, True, System.IO.Path.Combine(Variablen.PathOfMaps, _Map.FileName))
    End Sub

#Region "Date Grid View"
    Private Sub dgv_MapMonster_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles dgv_MapMonster.DragEnter
        ' Only monster data dragged from elsewhere is accepted; anything else keeps the default
        ' effect and cannot be dropped.
        If e.Data.GetDataPresent(GetType(Monster.MonsterData)) Then
            e.Effect = DragDropEffects.Copy Or DragDropEffects.Move
        End If
    End Sub

    Private Sub dgv_MapMonster_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles dgv_MapMonster.DragDrop
        If e.Data.GetDataPresent(GetType(Monster.MonsterData)) Then
            Dim Found = CType(e.Data.GetData(GetType(Monster.MonsterData)), Monster.MonsterData)

            ' A dropped monster is added with its name and a starting probability of 100.
            CType(sender, DataGridView).Rows.Add(Found.szName, 100)
        End If

    End Sub

    ''' <summary>
    ''' A monster cell's list starts on the cell's monster, which Mono's combo cell does not do by
    ''' itself: it would start on the first monster and put that into a cell that is only clicked.
    ''' </summary>
    Private Sub MonsterCell_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles dgv_MapMonster.EditingControlShowing, dgv_MapBoss.EditingControlShowing
        Dim Monster As Object = CType(sender, DataGridView).CurrentCell.Value
        ' With no value in the cell, the combo box keeps its own starting item.
        If TypeOf e.Control Is ComboBox AndAlso Monster IsNot Nothing Then CType(e.Control, ComboBox).SelectedValue = Monster
    End Sub

    Private Sub dgv_MapMonster_CurrentCellDirtyStateChanged(sender As Object, e As System.EventArgs) Handles dgv_MapMonster.CurrentCellDirtyStateChanged, dgv_MapMonster.CellValueChanged, dgv_MapBoss.CellValueChanged
        ' Any cell edit marks the map as changed so SaveMap asks before saving. Mono's grid raises
        ' only CellValueChanged.
        MapIsDirty = True
    End Sub
#End Region

#Region "Draw Images"
    Public Sub DrawNPC(ByVal x As Integer, ByVal z As Integer, ByVal Angle As Integer, ByVal color As Color, ByVal pb As PictureBox)
        If (ratioX Is Nothing) Or (ratioY Is Nothing) Then Exit Sub


        ' This equals RefImagePoint1X + (x − RefMapPoint1X) / ratioX; with image point 100, map
        ' point 5000, ratio 2 and x = 5200 it gives 100 + 100 = 200.
        Dim newX As Integer = CInt((x + ((MapRef.RefImagePoint1X * ratioX) - MapRef.RefMapPoint1X)) / ratioX)
        Dim newZ As Integer = CInt((z + ((MapRef.RefImagePoint1Y * ratioY) - MapRef.RefMapPoint1Z)) / ratioY)

        ' Angle runs 4096 units to a full turn: 1024 gives π/2.
        Dim Faktor As Double = Math.PI / 2048

        ' The heading is a 10-pixel line: Angle 0 gives (0, −10), pointing up since image Y grows
        ' downward, and 1024 gives (10, 0), pointing right.
        Dim x2 = (Math.Sin(Faktor * Angle) * 10)
        Dim y2 = (Math.Cos(Faktor * Angle) * -10)

        ' Drawing goes into the bitmap itself, so markers remain until the image is replaced, and
        ' Invalidate is needed for the PictureBox to show them.
        Using g As Graphics = Graphics.FromImage(pb.Image)
            Dim brush As New SolidBrush(color)
            Dim brushWhite As New SolidBrush(Color.FromArgb(128, Color.White))
            g.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBilinear
            g.DrawLine(Pens.Red, newX, newZ, newX + CInt(x2), newZ + CInt(y2))
            g.FillEllipse(brushWhite, New Rectangle(newX - 5, newZ - 5, 10, 10))
            g.FillEllipse(brush, New Rectangle(newX - 4, newZ - 4, 8, 8))
        End Using
        pb.Invalidate()
    End Sub

    Public Overloads Sub DrawPoint(ByVal X As Integer, ByVal Z As Integer, ByVal Size As Size, ByVal Color As Color, ByVal PB As PictureBox)
        If (ratioX Is Nothing) Or (ratioY Is Nothing) Then Exit Sub

        Dim newX As Integer = CInt((X + ((MapRef.RefImagePoint1X * ratioX) - MapRef.RefMapPoint1X)) / ratioX)
        Dim newZ As Integer = CInt((Z + ((MapRef.RefImagePoint1Y * ratioY) - MapRef.RefMapPoint1Z)) / ratioY)

        Using g As Graphics = Graphics.FromImage(PB.Image)
            Dim brush As New SolidBrush(Color)
            Dim brushWhite As New SolidBrush(Color.FromArgb(128, Color.White))
            g.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBilinear

            ' A 10-pixel half-transparent white disc sits under the 8-pixel colour disc, leaving a
            ' one-pixel light rim.
            g.FillEllipse(brushWhite, New Rectangle(newX - 5, newZ - 5, 10, 10))
            g.FillEllipse(brush, New Rectangle(newX - 4, newZ - 4, 8, 8))
        End Using
        PB.Invalidate()
    End Sub

    Public Sub DrawMoveSpawn(ByVal x As Integer, ByVal z As Integer, ByVal color As Color, ByVal pb As PictureBox)
        If (ratioX Is Nothing) Or (ratioY Is Nothing) Then Exit Sub

        Dim newX As Integer = CInt((x + ((MapRef.RefImagePoint1X * ratioX) - MapRef.RefMapPoint1X)) / ratioX)
        Dim newZ As Integer = CInt((z + ((MapRef.RefImagePoint1Y * ratioY) - MapRef.RefMapPoint1Z)) / ratioY)

        Using g As Graphics = Graphics.FromImage(pb.Image)
            Dim PenWhite As New Pen(Color.White, 1)
            g.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBilinear
            ' Only a one-pixel white outline is drawn, so whatever is already under it stays
            ' visible.
            g.DrawEllipse(PenWhite, New Rectangle(newX - 4, newZ - 4, 8, 8))
        End Using
        pb.Invalidate()
    End Sub

    Public Overloads Sub DrawSpawn(ByVal x As Integer, ByVal z As Integer, ByVal PointSize As Size, ByVal color As Color, ByVal pb As PictureBox)
        If (ratioX Is Nothing) Or (ratioY Is Nothing) Then Exit Sub

        Dim newX As Integer = CInt((x + ((MapRef.RefImagePoint1X * ratioX) - MapRef.RefMapPoint1X)) / ratioX)
        Dim newZ As Integer = CInt((z + ((MapRef.RefImagePoint1Y * ratioY) - MapRef.RefMapPoint1Z)) / ratioY)

        Using g As Graphics = Graphics.FromImage(pb.Image)
            Dim brush As New SolidBrush(color)
            Dim brushWhite As New SolidBrush(Color.FromArgb(255, Color.White))
            g.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBilinear
            ' With 6×6 the white disc covers newX−3 to newX+3 and the colour disc, 5×5 from
            ' newX−2, leaves a one-pixel opaque white rim on the left and top.
            g.FillEllipse(brushWhite, New Rectangle(CInt(newX - (PointSize.Width / 2)), CInt(newZ - (PointSize.Height / 2)), PointSize.Width, PointSize.Height))
            g.FillEllipse(brush, New Rectangle(newX - ((PointSize.Width - 1) \ 2), newZ - ((PointSize.Height - 1) \ 2), PointSize.Width - 1, PointSize.Height - 1))
        End Using
        pb.Invalidate()
    End Sub

    Public Overloads Sub DrawSpawn(ByVal x As Integer, ByVal z As Integer, ByVal color As Color, ByVal pb As PictureBox)
        ' A 6×6 marker is used when no size is given.
        DrawSpawn(x, z, New Size(6, 6), color, pb)
    End Sub
#End Region
End Class
