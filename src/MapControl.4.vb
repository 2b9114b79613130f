' Lets the user read and edit map positions by pointing at three picture boxes, turning pixel
' locations into map coordinates through a linear reference. The reference values in MapRef, with
' the ratioX/ratioY scale factors, drive both directions of the mapping: pixel to map when the
' mouse moves or clicks, and map to pixel when the cursor is placed over a selected item. While
' the left button is held, the selected spawn point or NPC in the list boxes gets the new
' coordinates, SomethingMoved is set, and the map is redrawn. Both handlers need ratioX and ratioY
' to have values first; without them no position is computed.
Partial Public Class MapControl
    Inherits System.Windows.Forms.UserControl

    Private Sub pb_NPC_Position_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles _
         pb_SpawnPoints.MouseMove, pb_NPC_Position.MouseMove, pb_MapReference.MouseMove
        ' The NPC label is the default target, so any sender not tested below still gets its text
        ' written somewhere.
        Dim textbox As Label = lbl_NPC_Coordinaten
        If sender Is pb_SpawnPoints Then
            textbox = lbl_SpawnCoordinaten
        End If
        If sender Is pb_NPC_Position Then
            textbox = lbl_NPC_Coordinaten
        End If
        If sender Is pb_MapReference Then
            ' The pair shown light gray and the pair shown white swap according to MapRefPoint2,
            ' marking which reference point pair the next pick relates to.
            If Not MapRefPoint2 Then
                tb_Image_ReferenceP1X.BackColor = Color.LightGray
                tb_Image_ReferenceP1Y.BackColor = Color.LightGray
                tb_Image_ReferenceP2X.BackColor = Color.White
                tb_Image_ReferenceP2Y.BackColor = Color.White
            Else
                tb_Image_ReferenceP1X.BackColor = Color.White
                tb_Image_ReferenceP1Y.BackColor = Color.White
                tb_Image_ReferenceP2X.BackColor = Color.LightGray
                tb_Image_ReferenceP2Y.BackColor = Color.LightGray
            End If
            textbox = lbl_MapReferencePosition
        End If
        ' Without both scale factors no pixel can be mapped, so the label shows a message and
        ' nothing is computed or changed.
        If Not ratioX.HasValue Or Not ratioY.HasValue Then
            textbox.Text = "No map reference found!"
            Exit Sub
        End If
        Try
            ' The mapping is linear and anchored at reference point 1, for example RefMapPoint1X
            ' 1000, RefImagePoint1X 100, ratioX 2 and e.X 150 give 1000 + 50 * 2 = 1100; the
            ' product is converted to Integer on assignment.
            Dim xMap As Integer = MapRef.RefMapPoint1X + (e.X - MapRef.RefImagePoint1X) * ratioX
            Dim yMap As Integer = MapRef.RefMapPoint1Z + (e.Y - MapRef.RefImagePoint1Y) * ratioY
            textbox.Text = "Corrdinates: " & String.Format("x:{0} z:{1} (x:{2},y:{3})", xMap, yMap, e.Location.X, e.Location.Y)
            ' Moving with the left button held drags the selected item, updating it on every move
            ' event rather than only on release.
            If e.Button = Windows.Forms.MouseButtons.Left Then
                If sender Is pb_SpawnPoints Then
                    If Not lb_SpawnPoints.SelectedIndex = -1 Then
                        If TypeOf lb_SpawnPoints.SelectedItem Is SpawnPoint Then
                            Dim SpawnPoint As SpawnPoint = lb_SpawnPoints.SelectedItem
                            tb_SpawnPointX.Text = xMap
                            tb_SpawnPointZ.Text = yMap
                            ' Values go through the text boxes and are converted back from their
                            ' text, so the box and the object hold the same number.
                            SpawnPoint.X = tb_SpawnPointX.Text
                            SpawnPoint.Z = tb_SpawnPointZ.Text
                            SomethingMoved = True
                            ' All spawns are redrawn before the moved one is drawn on top in
                            ' green, so the old marker does not stay visible.
                            DrawAllSpawns(SpawnPoint.Index)
                            DrawMoveSpawn(SpawnPoint.X, SpawnPoint.Z, Color.Green, pb_SpawnPoints)
                        End If
                    End If
                End If
                If sender Is pb_NPC_Position Then
                    If Not lb_Map_NPC.SelectedIndex = -1 Then
                        If TypeOf lb_Map_NPC.SelectedItem Is NPChar.NPC Then
                            Dim NPC As NPChar.NPC = lb_Map_NPC.SelectedItem
                            tb_NPC_spc_NPC_Position_X.Text = xMap
                            tb_NPC_spc_NPC_Position_Z.Text = yMap
                            NPC.spc_NPC_Position_X = tb_NPC_spc_NPC_Position_X.Text
                            NPC.spc_NPC_Position_Z = tb_NPC_spc_NPC_Position_Z.Text
                            SomethingMoved = True
                            DrawAllNPCs()
                            ' The dragged NPC is marked in white with DrawMoveSpawn, while the
                            ' click handler draws it with DrawNPC, which also takes its angle.
                            DrawMoveSpawn(NPC.spc_NPC_Position_X, NPC.spc_NPC_Position_Z, Color.White, pb_NPC_Position)
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            ' Any failure in the calculation or update, such as a product too large for Integer,
            ' is caught and reported in the label with the raw pixel location.
            textbox.Text = String.Format("Error calculation position! x:{0} y:{1}", e.Location.X, e.Location.Y)
        End Try
    End Sub

    Private Sub pb_SpawnPoints_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_SpawnPoints.MouseDown, pb_NPC_Position.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Both factors must be set, or the click does nothing at all, not even a label update.
            If Not ratioX.HasValue Or Not ratioY.HasValue Then Exit Sub
            Dim newX As Integer = MapRef.RefMapPoint1X + (e.X - MapRef.RefImagePoint1X) * ratioX
            Dim newY As Integer = MapRef.RefMapPoint1Z + (e.Y - MapRef.RefImagePoint1Y) * ratioY
            If sender Is pb_NPC_Position Then
                If Not lb_Map_NPC.SelectedIndex = -1 AndAlso TypeOf lb_Map_NPC.SelectedItem Is NPChar.NPC Then
                    'Not hold button...
                    Dim NPC As NPChar.NPC = lb_Map_NPC.SelectedItem
                    ' This is the inverse mapping, equal to (position - RefMapPoint1X) / ratioX +
                    ' RefImagePoint1X, for example (1100 + (100 * 2 - 1000)) / 2 = 150, the pixel
                    ' of the NPC's stored position.
                    Dim x As Integer = (NPC.spc_NPC_Position_X + (MapRef.RefImagePoint1X * ratioX - MapRef.RefMapPoint1X)) / ratioX
                    Dim y As Integer = (NPC.spc_NPC_Position_Z + (MapRef.RefImagePoint1Y * ratioY - MapRef.RefMapPoint1Z)) / ratioY
                    ' The pixel is clamped to the range 0 to 512 on each axis before it is used as
                    ' a cursor location.
                    If x > 512 Then
                        x = 512
                    End If
                    If x < 0 Then
                        x = 0
                    End If
                    If y > 512 Then y = 512
                    If y < 0 Then
                        y = 0
                    End If
                    ' Holding Ctrl leaves the cursor where it is; otherwise the cursor is placed
                    ' at the pixel of the stored position, which is computed before that position
                    ' is overwritten below.
                    If Not My.Computer.Keyboard.CtrlKeyDown Then
                        Cursor.Position = pb_NPC_Position.PointToScreen(New Point(x, y))
                    End If
                    ' The stored position then takes the coordinates of the clicked pixel,
                    ' computed at the start of the handler.
                    tb_NPC_spc_NPC_Position_X.Text = newX
                    tb_NPC_spc_NPC_Position_Z.Text = newY
                    NPC.spc_NPC_Position_X = tb_NPC_spc_NPC_Position_X.Text
                    NPC.spc_NPC_Position_Z = tb_NPC_spc_NPC_Position_Z.Text
                    SomethingMoved = True
                    DrawAllNPCs()
                    DrawNPC(NPC.spc_NPC_Position_X, NPC.spc_NPC_Position_Z, NPC.spc_NPC_Angle, Color.Green, pb_NPC_Position)
                End If
            End If
            If sender Is pb_SpawnPoints Then
                If Not lb_SpawnPoints.SelectedIndex = -1 AndAlso TypeOf lb_SpawnPoints.SelectedItem Is SpawnPoint Then
                    'Not hold button...
                    Dim SpawnPoint As SpawnPoint = lb_SpawnPoints.SelectedItem
                    ' Same inverse mapping and clamping as for NPCs, applied to the selected spawn
                    ' point's X and Z.
                    Dim x As Integer = (SpawnPoint.X + (MapRef.RefImagePoint1X * ratioX - MapRef.RefMapPoint1X)) / ratioX
                    Dim y As Integer = (SpawnPoint.Z + (MapRef.RefImagePoint1Y * ratioY - MapRef.RefMapPoint1Z)) / ratioY
                    If x > 512 Then
                        x = 512
                    End If
                    If x < 0 Then
                        x = 0
                    End If
                    If y > 512 Then y = 512
                    If y < 0 Then
                        y = 0
                    End If
                    If Not My.Computer.Keyboard.CtrlKeyDown Then
                        Cursor.Position = pb_SpawnPoints.PointToScreen(New Point(x, y))
                    End If
                    tb_SpawnPointX.Text = newX
                    tb_SpawnPointZ.Text = newY
                    SpawnPoint.X = tb_SpawnPointX.Text
                    SpawnPoint.Z = tb_SpawnPointZ.Text
                    SomethingMoved = True
                    DrawAllSpawns(SpawnPoint.Index)
                    ' The selected spawn is drawn in green with DrawSpawn after all spawns are
                    ' redrawn, so it stands out from the others.
                    DrawSpawn(SpawnPoint.X, SpawnPoint.Z, Color.Green, pb_SpawnPoints)
                End If
            End If
        End If
    End Sub
End Class
