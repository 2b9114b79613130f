' Lets the user place spawn points and NPCs on 512 by 512 map pictures and calibrate how picture
' pixels map to world X/Z. A MapReference pairs two image pixels with two world positions. It is
' saved or loaded through CMDParse, and calulateMapRatio then runs so the mouse handlers can
' convert positions using MapRef and ratioX/ratioY. Spawn points and NPCs are items in two list
' boxes. Selecting an item rebuilds its context menu and redraws every entry in red, with the
' selection in green. Edits write the changed value back into the same list slot.
Imports System.Drawing.Imaging
Imports System.IO

Partial Public Class MapControl
    Inherits System.Windows.Forms.UserControl

#Region "References"
    ''' <summary>
    ''' Two calibration pairs, each an image pixel (X,Y) and the world X/Z it stands for. Every
    ''' coordinate is nullable, so an unset field has no value instead of reading as zero.
    ''' </summary>
    <Serializable()> _
   Structure MapReference
        Dim RefImagePoint1X As Int32?
        Dim RefImagePoint1Y As Int32?
        Dim RefMapPoint1X As Int32?
        Dim RefMapPoint1Z As Int32?
        Dim RefImagePoint2X As Int32?
        Dim RefImagePoint2Y As Int32?
        Dim RefMapPoint2X As Int32?
        Dim RefMapPoint2Z As Int32?
        Dim MapName As String
    End Structure
#End Region

#Region "SpawnPoint"

    ''' <summary>
    ''' One spawn slot; Index is the 1-based slot number. As a Structure, each CType from the list
    ''' yields a copy, so changes persist only once written back into Items.
    ''' </summary>
    <Serializable()> _
    Structure SpawnPoint
        Dim X, Z As Int32
        Dim Index As Int32
        Dim Status As Integer
    End Structure

#Region "Mouse Events"

    ''' <summary>
    ''' Shared by both picture boxes; sender picks the branch, so only one branch runs per event.
    ''' </summary>
    Private Sub pb_SpawnPoints_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_SpawnPoints.MouseUp, pb_NPC_Position.MouseUp
        If sender Is pb_NPC_Position Then
            If lb_Map_NPC.SelectedIndex <> -1 Then
                ' Acts only when SomethingMoved is set; clearing it first means one move is
                ' committed once.
                If SomethingMoved Then
                    SomethingMoved = False

                    ' Pixel-to-world mapping from reference point 1, e.g. RefImagePoint1X 100,
                    ' RefMapPoint1X 2000, ratioX 4 and e.X 150 give 2000 + 50 * 4 = 2200.
                    Dim ifree As Integer = CInt(MapRef.RefMapPoint1X + (e.X - MapRef.RefImagePoint1X) * ratioX)
                    Dim zfree As Integer = CInt(MapRef.RefMapPoint1Z + (e.Y - MapRef.RefImagePoint1Y) * ratioY)

                    Dim selNPC As NPChar.NPC = CType(lb_Map_NPC.SelectedItem, NPChar.NPC)
                    ' The stored position is read from the X/Z text boxes; CInt throws if either
                    ' holds non-numeric text.
                    selNPC.spc_NPC_Position_X = CInt(tb_NPC_spc_NPC_Position_X.Text)
                    selNPC.spc_NPC_Position_Z = CInt(tb_NPC_spc_NPC_Position_Z.Text)
                    ' Replaces the list slot so the list keeps the updated position.
                    lb_Map_NPC.Items(lb_Map_NPC.Items.IndexOf(lb_Map_NPC.SelectedItem)) = selNPC
                    DrawNPC(selNPC.spc_NPC_Position_X, selNPC.spc_NPC_Position_Z, selNPC.spc_NPC_Angle, Color.Green, pb_NPC_Position)
                End If
            End If
        End If

        If sender Is pb_SpawnPoints Then
            If lb_SpawnPoints.SelectedIndex <> -1 Then
                If SomethingMoved Then
                    SomethingMoved = False

                    Dim ifree As Integer = CInt(MapRef.RefMapPoint1X + (e.X - MapRef.RefImagePoint1X) * ratioX)
                    Dim zfree As Integer = CInt(MapRef.RefMapPoint1Z + (e.Y - MapRef.RefImagePoint1Y) * ratioY)

                    Dim selSpawn As SpawnPoint = CType(lb_SpawnPoints.SelectedItem, SpawnPoint)
                    selSpawn.X = CInt(tb_SpawnPointX.Text)
                    selSpawn.Z = CInt(tb_SpawnPointZ.Text)
                    ' Without this write-back the edited copy would be discarded and the list
                    ' would keep the old X/Z.
                    lb_SpawnPoints.Items(lb_SpawnPoints.Items.IndexOf(lb_SpawnPoints.SelectedItem)) = selSpawn
                    ' Only spawn edits set MapIsDirty here; the NPC branch does not.
                    MapIsDirty = True
                    DrawSpawn(selSpawn.X, selSpawn.Z, Color.Green, pb_SpawnPoints)
                End If
            End If
        End If
    End Sub

#End Region

    ''' <summary>
    ''' The default of -1 skips nothing, because Index is always a slot number of 1 or more.
    ''' </summary>
    Private Sub DrawAllSpawns(Optional ByVal SkipSpawnPointIndex As Int32 = -1)
        Dim sp As SpawnPoint
        ' A fresh bitmap wipes earlier markers, so each call redraws from blank.
        pb_SpawnPoints.Image = New Bitmap(512, 512)
        For i = 0 To lb_SpawnPoints.Items.Count - 1
            ' Items that are not SpawnPoint values are empty slots and draw nothing.
            If TypeOf lb_SpawnPoints.Items(i) Is SpawnPoint Then
                sp = CType(lb_SpawnPoints.Items(i), SpawnPoint)
                If sp.Index <> SkipSpawnPointIndex Then
                    DrawSpawn(sp.X, sp.Z, Color.Red, pb_SpawnPoints)
                End If
            End If
        Next i
    End Sub

    Private Sub DrawAllNPCs()
        Dim sp As NPChar.NPC
        pb_NPC_Position.Image = New Bitmap(512, 512)
        For i = 0 To lb_Map_NPC.Items.Count - 1
            If TypeOf lb_Map_NPC.Items(i) Is NPChar.NPC Then
                sp = CType(lb_Map_NPC.Items(i), NPChar.NPC)
                DrawNPC(sp.spc_NPC_Position_X, sp.spc_NPC_Position_Z, sp.spc_NPC_Angle, Color.Red, pb_NPC_Position)
            End If
        Next i
    End Sub

#Region "Events"
    ''' <summary>
    ''' Redraws when a tab is shown so its picture matches the current list contents.
    ''' </summary>
    Private Sub TC_Map_Selected(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlEventArgs) Handles TC_Map.Selected
        If e.TabPage Is tp_SpawnPoints Then
            DrawAllSpawns()
        End If
        If e.TabPage Is tp_NPC Then
            DrawAllNPCs()
        End If
    End Sub
    Private Sub lb_SpawnPoints_Format(ByVal sender As Object, ByVal e As System.Windows.Forms.ListControlConvertEventArgs) Handles lb_SpawnPoints.Format
        Dim sp As SpawnPoint
        If TypeOf e.ListItem Is SpawnPoint Then
            sp = CType(e.ListItem, SpawnPoint)
            ' E.g. Index 7, Status 1, X 1234, Z -56 display as "007 1 001234 ; -000056".
            e.Value = String.Format("{0:000} {1} {2:000000} ; {3:000000}", sp.Index, sp.Status, sp.X, sp.Z)
        End If
    End Sub
    Private Sub RemoveSpawnPoint(ByVal sender As Object, ByVal e As System.EventArgs)
        If lb_SpawnPoints.SelectedItem Is Nothing Then
            Exit Sub
        End If
        Dim selsp As Integer = lb_SpawnPoints.Items.IndexOf(lb_SpawnPoints.SelectedItem)
        If selsp >= 0 Then
            ' The slot is overwritten with the value Me yields for the 1-based slot number,
            ' matching the 1-based Index numbering.
            lb_SpawnPoints.Items(selsp) = Me(selsp + 1)
            MapIsDirty = True
        End If
        DrawAllSpawns()
    End Sub

    Private Sub AddSpawnPoint(ByVal sender As Object, ByVal e As System.EventArgs)
        If lb_SpawnPoints.SelectedItem Is Nothing Then
            Exit Sub
        End If
        Dim selsp As Integer = lb_SpawnPoints.Items.IndexOf(lb_SpawnPoints.SelectedItem)
        Dim sp As SpawnPoint
        If selsp >= 0 Then
            ' IsNumeric is checked first because CInt would throw on non-numeric text. The boxes
            ' may still hold values from an earlier selection, since only selecting an occupied
            ' slot refills them.
            If IsNumeric(tb_SpawnPointX.Text) And IsNumeric(tb_SpawnPointZ.Text) Then
                sp = New SpawnPoint
                ' Index records the 1-based slot, as FillSpawnPoints numbers them.
                sp.Index = selsp + 1
                ' Every point created here gets Status 1.
                sp.Status = 1
                sp.X = CInt(tb_SpawnPointX.Text)
                sp.Z = CInt(tb_SpawnPointZ.Text)
                lb_SpawnPoints.Items(selsp) = sp
                MapIsDirty = True
                DrawAllSpawns()
            Else
                MessageBox.Show("SpawnPoint X or SpawnPoint Z is not numeric!", "New SpawnPoint", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    Private Sub lb_SpawnPoints_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lb_SpawnPoints.SelectedIndexChanged
        ' The menu is rebuilt on each selection. Occupied slots offer Clear Point; empty slots
        ' offer New Point, and so does no selection, where AddSpawnPoint then exits early.
        ms_Spawn.MenuItems.Clear()
        If TypeOf lb_SpawnPoints.SelectedItem Is SpawnPoint Then
            ms_Spawn.MenuItems.Add("Clear Point", AddressOf RemoveSpawnPoint)
        Else
            ms_Spawn.MenuItems.Add("New Point", AddressOf AddSpawnPoint)
        End If
        If lb_SpawnPoints.SelectedItem Is Nothing Then
            Exit Sub
        End If

        If TypeOf lb_SpawnPoints.SelectedItem Is SpawnPoint Then
            Dim sp As SpawnPoint = CType(lb_SpawnPoints.SelectedItem, SpawnPoint)
            tb_SpawnPointX.Text = CStr(sp.X)
            tb_SpawnPointZ.Text = CStr(sp.Z)

            ' The full redraw replaces the bitmap, so the larger green 15 by 15 marker must be
            ' drawn after it to stay visible over the red one.
            DrawAllSpawns()
            DrawSpawn(sp.X, sp.Z, New Size(15, 15), Color.Green, pb_SpawnPoints)
        End If
    End Sub

#End Region

#End Region

#Region "NPChar"

    Private Sub lb_Map_NPC_Format(ByVal sender As Object, ByVal e As System.Windows.Forms.ListControlConvertEventArgs) Handles lb_Map_NPC.Format
        If TypeOf e.ListItem Is NPChar.NPC Then
            ' Shows only the file name, without directories. Items that are not NPCs keep their
            ' default text.
            e.Value = Path.GetFileName(CType(e.ListItem, NPChar.NPC).FileName)
        End If
    End Sub

    Private Sub RemoveNPC(ByVal sender As Object, ByVal e As System.EventArgs)
        If lb_Map_NPC.SelectedIndex = -1 Or lb_Map_NPC.SelectedItem Is Nothing Then
            Exit Sub
        End If
        Dim selNPC As Integer = lb_Map_NPC.Items.IndexOf(lb_Map_NPC.SelectedItem)
        If selNPC >= 0 Then
            ' The slot is kept and holds EmptyNPC, so list positions do not shift.
            lb_Map_NPC.Items(selNPC) = EmptyNPC
        End If
        DrawAllNPCs()
    End Sub

    Private Sub lb_Map_NPC_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lb_Map_NPC.SelectedIndexChanged
        ms_NPC.MenuItems.Clear()
        ' Only an NPC selection gets a menu entry, Clear NPC; other selections leave the menu
        ' empty.
        If TypeOf lb_Map_NPC.SelectedItem Is NPChar.NPC Then
            ms_NPC.MenuItems.Add("Clear NPC", AddressOf RemoveNPC)

            Dim selNPC As NPChar.NPC = CType(lb_Map_NPC.SelectedItem, NPChar.NPC)
            DrawAllNPCs()
            DrawNPC(selNPC.spc_NPC_Position_X, selNPC.spc_NPC_Position_Z, selNPC.spc_NPC_Angle, Color.Green, pb_NPC_Position)
            tb_NPC_spc_NPC_Angle.Text = CStr(selNPC.spc_NPC_Angle)
            tb_NPC_spc_NPC_Position_X.Text = CStr(selNPC.spc_NPC_Position_X)
            tb_NPC_spc_NPC_Position_Y.Text = CStr(selNPC.spc_NPC_Position_Y)
            tb_NPC_spc_NPC_Position_Z.Text = CStr(selNPC.spc_NPC_Position_Z)
            tb_SPC_ModelFile.Text = selNPC.spc_CharFile
            tb_SPC_Setup_File.Text = selNPC.spc_NPCFile
            tb_NPC_spc_NPCName.Text = selNPC.spc_NPCName
        Else
            ' Clearing the boxes stops values from a previous NPC from showing for a non-NPC
            ' selection.
            tb_NPC_spc_NPC_Angle.Clear()
            tb_NPC_spc_NPC_Position_X.Clear()
            tb_NPC_spc_NPC_Position_Y.Clear()
            tb_NPC_spc_NPC_Position_Z.Clear()
            tb_SPC_ModelFile.Clear()
            tb_SPC_Setup_File.Clear()
            tb_NPC_spc_NPCName.Clear()
        End If
    End Sub

#End Region

#Region "References"

    'Mouse Events
    Private Sub btn_SaveReference_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SaveReference.Click, btn_LoadReference.Click
        ' Handles both buttons; sender picks save or load, and both require a map to be loaded.
        If sender Is btn_SaveReference Then
            If Not _Map Is Nothing Then
                MapRef.MapName = _Map.FileName
                ' All eight boxes must hold numbers, since CInt throws otherwise before anything
                ' is stored.
                MapRef.RefImagePoint1X = CInt(tb_Image_ReferenceP1X.Text)
                MapRef.RefImagePoint1Y = CInt(tb_Image_ReferenceP1Y.Text)
                MapRef.RefImagePoint2X = CInt(tb_Image_ReferenceP2X.Text)
                MapRef.RefImagePoint2Y = CInt(tb_Image_ReferenceP2Y.Text)

                MapRef.RefMapPoint1X = CInt(tb_Map_ReferenceP1X.Text)
                MapRef.RefMapPoint1Z = CInt(tb_Map_ReferenceP1Z.Text)
                MapRef.RefMapPoint2X = CInt(tb_Map_ReferenceP2X.Text)
                MapRef.RefMapPoint2Z = CInt(tb_Map_ReferenceP2Z.Text)

                CMDParse.SetOrMapRefCommand(MapRef)
                ' The ratio is recalculated after MapRef changes because the mouse handlers
                ' convert pixels using both.
                calulateMapRatio()
            End If
        End If

        If sender Is btn_LoadReference Then
            If Not _Map Is Nothing Then
                ' The reference is looked up by the loaded map's file name, and the ratio is
                ' recalculated right after.
                MapRef = CMDParse.GetMapRef(_Map.FileName)
                calulateMapRatio()
            End If
        End If
    End Sub

    Private Sub pb_MapReference_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_MapReference.MouseDown
        ' Ctrl-clicks alternate between the two reference points, and plain clicks are ignored.
        ' MapRefPoint2 records which point the next click fills.
        If My.Computer.Keyboard.CtrlKeyDown Then
            If Not MapRefPoint2 Then
                tb_Image_ReferenceP1X.Text = e.X.ToString
                tb_Image_ReferenceP1Y.Text = e.Y.ToString
                MapRefPoint2 = True
                ' Without this exit the next test would see MapRefPoint2 now True and write the
                ' same click into point 2 as well.
                Exit Sub
            End If

            If MapRefPoint2 Then
                tb_Image_ReferenceP2X.Text = e.X.ToString
                tb_Image_ReferenceP2Y.Text = e.Y.ToString
                MapRefPoint2 = False
                Exit Sub
            End If

        End If
    End Sub

#End Region

End Class
