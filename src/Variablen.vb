''' <summary>
''' Holds the program's shared state and the helpers around it: four DataTables for items, monsters,
''' maps and NPCs, plus the server paths and settings they are loaded from. ReadSettings fills the
''' paths, then LoadTables builds each table's columns with UpdateMonsterDataRow and adds one row
''' per server file with AddToDatatable; each row keeps the parsed object in its "Object" column and
''' copies each public field into a column of the same name. The lookups (GetItemByItemCode,
''' GetAllMonstersCanDropItem, GetDropChance, SpawnInMap and the like) search these tables and read
''' that stored object. Edit forms use ZeigeMonster to fill controls and take a snapshot, AnyChanced
''' to compare against that snapshot, UpdateClassObject to write control values back into the
''' object, and ReplaceInDatatable to put the object back under its old ID. The bitmap and TGA
''' readers and the 24-bit integer conversions stand apart from the tables.
''' </summary>
Public Class Variablen

    ''' <summary>
    ''' Space-separated column names from the *MonsterSelectorColumns and *ItemSelectorColumns
    ''' settings lines; they stay Nothing until ReadSettings finds such a line.
    ''' </summary>
    Public Shared Visible_MonsterColumns() As String
    Public Shared Visible_ItemColumns() As String
    Public Shared DataTable_Item As New DataTable
    Public Shared DataTable_Monster As New DataTable
    Public Shared DataTable_Map As New DataTable
    Public Shared DataTable_NPC As New DataTable
    Public Shared Spc_MapFiles As List(Of String)
    Public Shared SPP_MapFiles As List(Of String)
    ''' <summary>
    ''' Default server root, replaced by the *ServerPath setting, which ReadSettings turns into a
    ''' full path.
    ''' </summary>
    Public Shared PathOfServer As String = "e:\PTServer1"
    Public Shared Path_Client_SinImages_Items As String = "e:\Spiele\RebornPT\image\Sinimage\Items"
    Public Shared Property ZhoonNameCommand As String
    Public Shared Property ZhoonChatCommand As String

    ''' <summary>
    ''' These four paths are combined again on every read, so a part path changed by ReadSettings
    ''' takes effect at once. If a part path is rooted, Path.Combine returns it alone and
    ''' PathOfServer is ignored.
    ''' </summary>
    Public Shared ReadOnly Property PathOfItems As String
        Get
            Return IO.Path.Combine(PathOfServer, ItemPartPath)
        End Get
    End Property
    Public Shared ReadOnly Property PathOfMonsters As String
        Get
            Return IO.Path.Combine(PathOfServer, MonsterPartPath)
        End Get
    End Property
    Public Shared ReadOnly Property PathOfMaps As String
        Get
            Return IO.Path.Combine(PathOfServer, MapPartPath)
        End Get
    End Property
    Public Shared ReadOnly Property PathOfNPC As String
        Get
            Return IO.Path.Combine(PathOfServer, NPCPartPath)
        End Get
    End Property
    ''' <summary>
    ''' Builds a new list on each read, with one code per item row in row order.
    ''' </summary>
    Public Shared ReadOnly Property ListOfItemCodes As List(Of String)
        Get
            ListOfItemCodes = New List(Of String)
            For Each Row As DataRow In Variablen.DataTable_Item.Rows
                ListOfItemCodes.Add(Row("Code"))
            Next
        End Get
    End Property
    Public Shared ReadOnly Property ListOfMonsterNames As List(Of String)
        Get
            ListOfMonsterNames = New List(Of String)
            For Each Row As DataRow In Variablen.DataTable_Monster.Rows
                ListOfMonsterNames.Add(Row("szName"))
            Next
        End Get
    End Property

    ''' <summary>
    ''' The monster objects of DataTable_Monster, in a new list on every read.
    ''' </summary>
    Public Shared ReadOnly Property ListOfMonsters As List(Of Monster.MonsterData)
        Get
            Return DataTable_Monster.Rows.Cast(Of DataRow).Select(Function(Row) CType(Row("Object"), Monster.MonsterData)).ToList
        End Get
    End Property

    Public Shared ItemPartPath As String = "GameServer\OpenItem"
    Public Shared MonsterPartPath As String = "GameServer\Monster"
    Public Shared MapPartPath As String = "GameServer\Field"
    Public Shared NPCPartPath As String = "GameServer\NPC"

    Public Shared Property ErrorLogLevel As Integer

    ''' <summary>
    ''' Compares each control's current state with the value stored for it by ZeigeMonster: Text for
    ''' text boxes and combo boxes, Checked for check boxes. The loop never stops early, and
    ''' controls of any other type are ignored. An empty dictionary gives False.
    ''' </summary>
    Public Shared Function AnyChanced(ComPareList As Dictionary(Of Control, Object)) As Boolean
        Dim changed As Boolean = False
        For Each Entry As KeyValuePair(Of Control, Object) In ComPareList
            Dim ThisControl As Control = Entry.Key
            Dim ThisValue = Entry.Value
            If TypeOf ThisControl Is TextBox Then
                Dim TXTB As TextBox = ThisControl
                If Not TXTB.Text = ThisValue Then changed = True
                Continue For
            End If
            If TypeOf ThisControl Is ComboBox Then
                Dim TXTB As ComboBox = ThisControl
                If Not TXTB.Text = ThisValue Then changed = True
                Continue For
            End If
            If TypeOf ThisControl Is CheckBox Then
                Dim TXTB As CheckBox = ThisControl
                If Not TXTB.Checked = ThisValue Then changed = True
                Continue For
            End If
        Next
        Return changed
    End Function
    ''' <summary>
    ''' Returns the Item stored in the first row whose Code matches, or Nothing when no row does.
    ''' Single quotes are doubled because the code is placed inside a quoted DataTable.Select filter
    ''' literal.
    ''' </summary>
    Public Shared Function GetItemByItemCode(ItemCode As String) As PriTaTor.Items.Item
        GetItemByItemCode = Nothing
        Dim _Rows() As DataRow = Variablen.DataTable_Item.Select($"Code='{Replace(ItemCode.ToUpper, "'", "''")}'")
        If _Rows.Count > 0 Then GetItemByItemCode = _Rows(0)("Object")
    End Function
    ''' <summary>
    ''' Despite its name, MapName holds the monster's szName; the match works like GetItemByItemCode
    ''' but without upper-casing.
    ''' </summary>
    Public Shared Function GetMonsterByMonsterName(MapName As String) As PriTaTor.Monster.MonsterData
        GetMonsterByMonsterName = Nothing
        Dim _Rows() As DataRow = Variablen.DataTable_Monster.Select($"szName='{Replace(MapName, "'", "''")}'")
        If Not _Rows.Count = 0 Then GetMonsterByMonsterName = _Rows(0)("Object")
    End Function
    ''' <summary>
    ''' Each monster appears at most once, tagged with the first source that names the item.
    ''' dwEvnetItem is checked first, then FallItems_PlusItem, then the _FallItems groups.
    ''' AlreadyAdded both skips the later checks and ends the group loop once an inner match has
    ''' been found.
    ''' </summary>
    Public Shared Function GetAllMonstersCanDropItem(ItemCode As String) As Dictionary(Of PriTaTor.Monster.MonsterData, String)
        GetAllMonstersCanDropItem = New Dictionary(Of Monster.MonsterData, String)
        For Each MSFRow As DataRow In Variablen.DataTable_Monster.Rows
            Dim Monster As PriTaTor.Monster.MonsterData = MSFRow("Object")
            Dim AlreadyAdded As Boolean = False
            If Monster.dwEvnetItem = ItemCode Then
                AlreadyAdded = True
                GetAllMonstersCanDropItem.Add(Monster, "dwEvnetItem")
            End If
            If Not AlreadyAdded AndAlso Monster.FallItems_PlusItem = ItemCode Then
                AlreadyAdded = True
                GetAllMonstersCanDropItem.Add(Monster, "FallItems_Plus")
            End If
            For Each DropItem In Monster._FallItems
                If AlreadyAdded Then Exit For
                For Each ThisItem In DropItem.Items
                    If ItemCode = ThisItem Then
                        GetAllMonstersCanDropItem.Add(Monster, "FallItems")
                        AlreadyAdded = True
                        Exit For
                    End If
                Next
            Next
        Next
    End Function
    ''' <summary>
    ''' A code counts as existing if a row matches it, if it is "empty" in any case, or if it
    ''' contains "gold" anywhere in any case, so "EMPTY" and "xGoldx" both return True without a
    ''' row.
    ''' </summary>
    Public Shared Function ItemExist(ItemCode As String) As Boolean
        ItemExist = False
        Dim _Rows() As DataRow = Variablen.DataTable_Item.Select($"Code='{Replace(ItemCode, "'", "''")}'")
        If _Rows.Count > 0 Or ItemCode.ToLower = "empty" Or ItemCode.ToLower.Contains("gold") Then
            ItemExist = True
        Else
            ItemExist = False
        End If
    End Function
    ''' <summary>
    ''' Scans every row without stopping early; rows with a DBNull name are skipped, and the result
    ''' is True if any name matches exactly.
    ''' </summary>
    Public Shared Function MonsterExist(_szName As String) As Boolean
        MonsterExist = False
        For Each Row As DataRow In Variablen.DataTable_Monster.Rows
            If Not Row("szName") Is DBNull.Value Then
                If Row("szName") = _szName Then MonsterExist = True
            End If
        Next
    End Function
    ''' <summary>
    ''' Returns the item's share of all drop rates as a fraction between 0 and 1. A group's rate is
    ''' split evenly among its entries, so an entry listed twice in one group counts twice. Matching
    ''' ignores case.
    ''' </summary>
    Public Shared Function GetDropChance(Monster As Monster.MonsterData, Itemcode As String) As Double
        GetDropChance = 0 '0%
        Dim All_Ratings As Double = 0
        Dim this_Rating As Double = 0
        For Each DI In Monster._FallItems
            All_Ratings += DI.Rate
            For Each Item In DI.Items
                If Item.ToLower = Itemcode.ToLower Then
                    ' Example: with groups of rate 30 holding A and B, and rate 70 holding A
                    ' alone, A gets 30/2 + 70 = 85. The total is 100, so the chance is 0.85.
                    this_Rating += (DI.Rate / DI.Items.Count)
                End If
            Next
        Next
        GetDropChance = ((1 / (All_Ratings)) * (this_Rating))
    End Function
    ''' <summary>
    ''' Rewrites the file's header in memory so that GDI+ reads it as a standard BMP. Any failure is
    ''' logged and Nothing is returned.
    ''' </summary>
    Public Shared Function ReadPTBitMapFile(File As String) As Image
        ReadPTBitMapFile = Nothing
        Try
            Dim bytes As Byte() = System.IO.File.ReadAllBytes(File)
            ' Bytes 0-1 become the standard "BM" signature.
            bytes(0) = &H42
            bytes(1) = &H4D
            ' Bytes 10-13 become the little-endian pixel-data offset 0x36 = 54, which is a 14-byte
            ' file header plus a 40-byte info header.
            bytes(10) = &H36
            bytes(11) = 0
            bytes(12) = 0
            bytes(13) = 0
            Dim pixelStart As Integer = CInt(System.BitConverter.ToUInt32(bytes, 22))
            Dim fileSize As Integer = CInt(System.BitConverter.ToUInt32(bytes, 18))
            Dim bitsInfo As UShort = System.BitConverter.ToUInt16(bytes, 28)
            ' The stream stays open, which Image.FromStream needs for as long as the image is in
            ' use.
            Dim memStream As New System.IO.MemoryStream(bytes)
            ReadPTBitMapFile = Image.FromStream(memStream)
            If ReadPTBitMapFile Is Nothing Then MsgBox("Nothing image")
        Catch ex As Exception
            Logfile.Write($"Error loading File {IO.Path.GetFileName(File)} : Reason: {ex.Message}", Logfile.Priority.Message, ex)
        End Try
    End Function
    ''' <summary>
    ''' The image comes from ImageOperators.ConvertTga2Bmp. There is no Try here, so a failure in
    ''' the byte read reaches the caller, unlike in ReadPTBitMapFile.
    ''' </summary>
    Public Shared Function ReadPTTgaFile(File As String) As Image
        ReadPTTgaFile = Nothing
        '.tga file
        Dim bytes As Byte() = System.IO.File.ReadAllBytes(File)
        Dim Bitsinfo = bytes(0) '1 byte :xoptioncode
        Dim height As Integer = BitConverter.ToInt16(bytes, 12)
        Dim width As Integer = BitConverter.ToInt16(bytes, 14)
        ReadPTTgaFile = ImageOperators.ConvertTga2Bmp(File)
    End Function
    ''' <summary>
    ''' Writes control values back into Obj's public fields. A control belongs to a field when its
    ''' lower-cased name contains ControlNamePartToRemove and, after its first (length + 2)
    ''' characters are removed, equals the field name in lower case. For example, with the part
    ''' "abc", a control named "abc_xLife" maps to the field "life". If several controls match one
    ''' field, each one writes to it, so the last one found wins.
    ''' </summary>
    Public Shared Sub UpdateClassObject(Form As Control, ControlNamePartToRemove As String, ByRef Obj As Object)
        Dim ControlsOnForm As New List(Of Control)
        Functions.DoToAllControls(Form, ControlsOnForm)
        For Each Field In Obj.GetType.GetFields
            Dim AlreadyFound As Boolean = False
            For Each C As Control In ControlsOnForm
                If C.Name.ToLower.Contains(ControlNamePartToRemove) Then
                    If C.Name.ToLower.Remove(0, ControlNamePartToRemove.Length + 2) = Field.Name.ToLower Then
                        'Field maybe exist twice ...(szName)
                        AlreadyFound = True
                        If TypeOf C Is TextBox Then
                            Dim TXTB As TextBox = C
                            If TXTB.Text = "NULL" Then
                                Field.SetValue(Obj, Nothing)
                            Else
                                ' Only nullable and String fields are written from a text box; a
                                ' field of any other type is left unchanged.
                                Select Case Field.FieldType.Name
                                    Case "Nullable`1"
                                        If Not IsNumeric(TXTB.Text) Then
                                            MessageBox.Show("Variable '" & Field.Name & "' must be of type number!" & vbNewLine & "'" & Field.Name & "' will not be set/updated!", "Warning updating '" & Field.Name & "' !", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                        Else
                                            Dim SetOfValueWasMade As Boolean = False
                                            ' A decimal or an out-of-range number for a whole-number field does not
                                            ' convert; the field keeps its old value and the message below says so.
                                            Try
                                                'Tests : Works know only nullable of single,Int64,int32
                                                If Field.FieldType.AssemblyQualifiedName.Contains("[System.Single") Then
                                                    ' The text is parsed as Double and then narrowed
                                                    ' into the Single? field.
                                                    Dim value As Single? = TXTB.Text.GetValueOrNull(Of Double)()
                                                    Field.SetValue(Obj, value)
                                                    SetOfValueWasMade = True
                                                End If
                                                If Field.FieldType.AssemblyQualifiedName.Contains("[System.Int64") Then
                                                    Dim value As Int64? = TXTB.Text.GetValueOrNull(Of Int64)()
                                                    Field.SetValue(Obj, value)
                                                    SetOfValueWasMade = True
                                                End If
                                                If Field.FieldType.AssemblyQualifiedName.Contains("[System.Int32") Then
                                                    Dim value As Int32? = TXTB.Text.GetValueOrNull(Of Int32)()
                                                    Field.SetValue(Obj, value)
                                                    SetOfValueWasMade = True
                                                End If
                                            Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is OverflowException
                                            End Try

                                            ' This also fires for nullable fields whose underlying
                                            ' type is none of Single, Int64 or Int32, because no
                                            ' branch sets the flag for them.
                                            If Not SetOfValueWasMade Then MsgBox(Field.Name & " was not saved because error in handling values!")
                                        End If
                                    Case "String"
                                        Field.SetValue(Obj, TXTB.Text)
                                End Select
                            End If
                        End If
                        If TypeOf C Is ComboBox Then
                            Dim CB As ComboBox = C
                            ' As in a text box, "NULL" sets the field to Nothing. Otherwise the
                            ' picked item is stored, or the text when it is not in the list.
                            If CB.Text = "NULL" Then Field.SetValue(Obj, Nothing) Else Field.SetValue(Obj, If(CB.SelectedItem, CB.Text))
                        End If
                        ' A check box writes its Checked value directly, so it has no "NULL"
                        ' state.
                        If TypeOf C Is CheckBox Then
                            Dim CB As CheckBox = C
                            Field.SetValue(Obj, CB.Checked)
                        End If
                    End If
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Returns Nothing for null or empty text. Otherwise Convert.ChangeType parses with the current
    ''' culture and throws FormatException or OverflowException on bad input.
    ''' </summary>
    Public Function GetValueOrNull(Of T As Structure)(valueAsString As String) As T?
        If String.IsNullOrEmpty(valueAsString) Then Return Nothing
        ' Nullable(Of T) implements an implicit conversion from T to Nullable(Of T)
        Return DirectCast(Convert.ChangeType(valueAsString, GetType(T)), T)
    End Function

    ''' <summary>
    ''' Puts ObjectToInsert in place of the row with this FileName, under the same ID, so the ID
    ''' stays the same across a reload or a save.
    ''' </summary>
    Public Shared Sub ReplaceInDatatable(DataTable As DataTable, ObjectToInsert As Object, FileName As String)
        ' If no row has this FileName, the (0) index throws before anything is removed.
        Dim Row As DataRow = DataTable.Select(String.Format("FileName='{0}'", FileName.Replace("'", "''")))(0)
        Dim I As Integer = CType(Row("ID"), Integer)
        ' The new row is appended at the end of Rows rather than at the old row's position; only
        ' the ID is kept.
        DataTable.Rows.Remove(Row)
        AddToDatatable(DataTable, ObjectToInsert, I)
    End Sub

    ''' <summary>
    ''' The table must already have "ID", "Object" and one column per public field, as
    ''' UpdateMonsterDataRow builds them. Otherwise the indexer throws, the empty Catch swallows the
    ''' error, and no row is added. Callers pass Rows.Count as INDEX, so IDs run 0, 1, 2 in load
    ''' order.
    ''' </summary>
    Public Shared Sub AddToDatatable(DataTable As DataTable, ObjectToInsert As Object, INDEX As Integer)
        'Sub to insert the object to datatable - all columns are automatically get from value type
        Try
            ' ID and Object are ReadOnly columns, but they can still be set because this row is
            ' not yet in the table.
            Dim DRow As DataRow = DataTable.NewRow

            'Update ID
            DRow("ID") = INDEX

            'Add the object to datarow : column="Object"
            DRow("Object") = ObjectToInsert


            'Insert all values to row under conditions
            For Each T As Reflection.FieldInfo In ObjectToInsert.GetType.GetFields
                Dim Obj = T.GetValue(ObjectToInsert)
                ' Image fields are never copied into columns; they can only be reached through the
                ' object itself.
                If Not T.FieldType Is GetType(Image) Then
                    If Obj Is Nothing Then
                        DRow(T.Name) = DBNull.Value
                    Else
                        DRow(T.Name) = Obj
                    End If
                End If
            Next
            ' Only a row whose fields have all been copied is added, because any exception above
            ' skips this line.
            DataTable.Rows.Add(DRow)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Line prefixes in PriTaTor_Settings.ini. Each prefix ends with a space, which separates the
    ''' key from its value; ReadSettings passes them to CMDParse.GetValue.
    ''' </summary>
    Public Structure PriTaTorSettingsCommands
        Public Const ServerPath As String = "*ServerPath "
        Public Const ServerItemsPath As String = "*ServerItemsPath "
        Public Const ServerMonsterPath As String = "*ServerMonsterPath "
        Public Const ServerMapPath As String = "*ServerMapPath "
        Public Const ItemPicturePath As String = "*ItemPicturePath "
        Public Const MonsterSelectorColumns As String = "*MonsterSelectorColumns "
        Public Const ItemSelectorColumns As String = "*ItemSelectorColumns "
        Public Const ErrorLogLevel As String = "*ErrorLogLevel "
        Public Const MapReference As String = "*MapRef "
        Public Const ZhoonNameCommand As String = "*ZhoonNameCmd "
        Public Const ZhoonChatCommand As String = "*ZhoonChatCmd "
    End Structure

    ''' <summary>
    ''' Fills the controls from the object's fields and rebuilds CompareMonster as the snapshot that
    ''' AnyChanced compares against. Here only RemoveControlString's length is stripped from the
    ''' control name, with no +2 as in UpdateClassObject. Controls with shorter names are passed
    ''' over.
    ''' </summary>
    Public Shared Sub ZeigeMonster(ObjectType As Object, Controls As Control, RemoveControlString As String, ByRef CompareMonster As Dictionary(Of Control, Object))
        ' Every control under Controls is collected into a flat list, so nested controls are
        ' matched as well.
        Dim ControlsOnFormWithoutGroupBox As New List(Of Control)
        Functions.DoToAllControls(Controls, ControlsOnFormWithoutGroupBox)
        ' The snapshot is rebuilt from nothing, so AnyChanced only ever compares against the most
        ' recently shown object.
        CompareMonster.Clear()
        For Each FieldM As Reflection.FieldInfo In ObjectType.GetType.GetFields
            Dim FieldAlreadyInserted As Boolean = False
            For Each ControlInFormWithoutLabel As Control In ControlsOnFormWithoutGroupBox
                If ControlInFormWithoutLabel.Name.Length >= RemoveControlString.Length AndAlso (ControlInFormWithoutLabel.Name.ToLower.Remove(0, RemoveControlString.Length) = FieldM.Name.ToLower) Then  'SzName = TextBO DisplayName
                    'Nur Felder die auch auf der Form zu finden sind !
                    FieldAlreadyInserted = True
                    If (TypeOf ControlInFormWithoutLabel Is TextBox) Then
                        Dim TXTB As TextBox = ControlInFormWithoutLabel
                        ' A Nothing field shows the literal text "NULL". That text is also what
                        ' UpdateClassObject turns back into Nothing, so the two stay in step.
                        If Not Object.Equals(FieldM.GetValue(ObjectType), Nothing) Then
                            TXTB.Text = FieldM.GetValue(ObjectType).ToString
                            ' Tag mirrors the text when there is a value and is Nothing for NULL,
                            ' the same rule TextChanced keeps while the user types.
                            TXTB.Tag = TXTB.Text
                            GetValueTextBox(ControlInFormWithoutLabel)
                        Else
                            TXTB.Text = "NULL"
                            TXTB.Tag = Nothing
                            GetNoValueTextBox(ControlInFormWithoutLabel)
                        End If

                        ' Dictionary.Add throws if the same control is matched to a second field.
                        CompareMonster.Add(TXTB, TXTB.Text)
                    End If
                    If (TypeOf ControlInFormWithoutLabel Is ComboBox) Then
                        Dim CB As ComboBox = ControlInFormWithoutLabel
                        If Not Object.Equals(FieldM.GetValue(ObjectType), Nothing) Then
                            ' IndexOf compares against the field's string form, so a value not
                            ' found among the items is shown as free text instead of being
                            ' selected.
                            If (CB.Items.IndexOf(FieldM.GetValue(ObjectType).ToString) = -1) Then
                                'Kein Wert in DB ist cbselectitem...
                                CB.Text = FieldM.GetValue(ObjectType).ToString
                            Else
                                CB.SelectedItem = CB.Items.Item(CB.Items.IndexOf(FieldM.GetValue(ObjectType).ToString))
                            End If
                        Else
                            CB.Text = "NULL"
                        End If
                        ' The snapshot holds the displayed text, so a NULL field is compared as
                        ' "NULL".
                        CompareMonster.Add(CB, CB.Text)
                    End If
                    If (TypeOf ControlInFormWithoutLabel Is CheckBox) Then
                        Dim CB As CheckBox = ControlInFormWithoutLabel
                        If Not Object.Equals(FieldM.GetValue(ObjectType), Nothing) Then
                            ' The field value is converted to Boolean here; a Nothing field shows
                            ' as unchecked.
                            CB.Checked = FieldM.GetValue(ObjectType)
                        Else
                            CB.Checked = False
                        End If
                        CompareMonster.Add(CB, CB.Checked)
                    End If

                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Marks a text box as holding a value: black, regular 8-point text.
    ''' </summary>
    Public Shared Sub GetValueTextBox(TB As TextBox)
        ' Removing the handler before adding it keeps exactly one TextChanged subscription,
        ' however often the box is restyled.
        RemoveHandler TB.TextChanged, AddressOf TextChanced
        TB.BorderStyle = BorderStyle.FixedSingle

        TB.ForeColor = Color.Black
        Dim TXTB As New Font(TB.Font.SystemFontName, 8, FontStyle.Regular)
        TB.Font = TXTB
        AddHandler TB.TextChanged, AddressOf TextChanced
    End Sub
    ''' <summary>
    ''' Marks a text box as NULL: light-gray, italic 8-point text, with the same single-handler rule
    ''' as GetValueTextBox.
    ''' </summary>
    Public Shared Sub GetNoValueTextBox(TB As TextBox)

        RemoveHandler TB.TextChanged, AddressOf TextChanced
        TB.BorderStyle = BorderStyle.FixedSingle
        TB.ForeColor = Color.LightGray

        Dim TXTB As New Font(TB.Font.SystemFontName, 8, FontStyle.Italic)
        TB.Font = TXTB
        AddHandler TB.TextChanged, AddressOf TextChanced
    End Sub

    ''' <summary>
    ''' Restyles a text box on every edit. Typing exactly "NULL" switches it to the no-value style
    ''' and clears Tag; any other text restores the value style and copies the text into Tag.
    ''' </summary>
    Public Shared Sub TextChanced(sender As Object, e As EventArgs)
        If TypeOf sender Is TextBox Then
            Dim TXTB As TextBox = sender
            If TXTB.Text = "NULL" Then
                GetNoValueTextBox(TXTB)
                TXTB.Tag = Nothing
            Else
                GetValueTextBox(TXTB)
                TXTB.Tag = TXTB.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads the low three bytes as a signed 24-bit little-endian value. Byte 3 of the caller's
    ''' array is zeroed in place. Example: FF FF FF gives 0x00FFFFFF; bit 23 is set, so 0x1000000 is
    ''' subtracted and the result is -1.
    ''' </summary>
    Public Shared Function Convert24BitTo32Bit(Bytes As Byte()) As Integer
        Dim Hex24Bit As Integer = &H800000
        If Bytes.Length < 4 Then Throw New ArgumentOutOfRangeException("Bytes", "4 Bytes")
        Bytes(3) = 0
        Convert24BitTo32Bit = BitConverter.ToInt32(Bytes, 0)
        ' Values from 0x800000 up to 0xFFFFFF are negative in 24 bits, so 0x800000 (8388608)
        ' becomes -8388608.
        If (Convert24BitTo32Bit And Hex24Bit) = Hex24Bit Then Convert24BitTo32Bit = Convert24BitTo32Bit - &H1000000
        Return Convert24BitTo32Bit
    End Function
    ''' <summary>
    ''' Inverse of Convert24BitTo32Bit; it returns four bytes with byte 3 set to sign-extend bit 23.
    ''' Example: -2 + 0x1000000 = 0xFFFFFE, so the bytes are FE FF FF, and byte 3 becomes FF because
    ''' bit 23 is set.
    ''' </summary>
    Public Shared Function Convert32BitTo24Bit(Value As Integer) As Byte()
        Dim Hex24Bit As Integer = &H800000
        If Value < 0 Then
            Value = Value + &H1000000
            Value = Value Or Hex24Bit
        End If
        Convert32BitTo24Bit = BitConverter.GetBytes(Value)
        Dim Result As Byte() = Convert32BitTo24Bit
        ' Result refers to the same array as the return value, so setting Result(3) changes what
        ' is returned.
        If (Value And Hex24Bit) = Hex24Bit Then
            Result(3) = &HFF
        Else
            Result(3) = 0
        End If
    End Function

    ''' <summary>
    ''' One place where a monster spawns: the map row's ID and FileName, and whether it spawns as
    ''' "Actor", "Boss" or "Boss guard".
    ''' </summary>
    Public Structure SpawnInMaps
        Dim Map_ID As Integer
        Dim Map_FileName As String
        Dim SpawnType As String
    End Structure

    ''' <summary>
    ''' Looks for the monster's szName in every map's spawn lists. One map can give several entries,
    ''' one for each matching actor and boss slot, and a single boss entry can add both a "Boss" and
    ''' a "Boss guard" record.
    ''' </summary>
    Public Shared Function SpawnInMap(Monster As Monster.MonsterData) As List(Of SpawnInMaps)
        SpawnInMap = New List(Of SpawnInMaps)
        For Each Row As DataRow In Variablen.DataTable_Map.Rows
            Dim MapExtraInfo = New Variablen.SpawnInMaps
            ' These columns hold the map object's lists themselves, as AddToDatatable copied the
            ' field values into them.
            Dim MSF As List(Of Map.Actor) = Row("_rsMonster")
            Dim BOSSES As List(Of Map.Boss) = Row("_AppearingBoss")
            If Not MSF Is Nothing Then
                For Each ThisActor In MSF
                    If ThisActor.Monster = Monster.szName Then
                        MapExtraInfo.Map_FileName = Row("FileName")
                        MapExtraInfo.Map_ID = Row("ID")
                        MapExtraInfo.SpawnType = "Actor"
                        SpawnInMap.Add(MapExtraInfo)
                        MapExtraInfo = New Variablen.SpawnInMaps
                    End If
                Next
            End If

            If Not BOSSES Is Nothing Then
                For Each ThisActor In BOSSES
                    If ThisActor.BossMonster = Monster.szName Then
                        MapExtraInfo.Map_FileName = Row("FileName")
                        MapExtraInfo.Map_ID = Row("ID")
                        MapExtraInfo.SpawnType = "Boss"
                        SpawnInMap.Add(MapExtraInfo)
                        MapExtraInfo = New Variablen.SpawnInMaps
                    End If
                    If ThisActor.BossGuards = Monster.szName Then
                        MapExtraInfo.Map_FileName = Row("FileName")
                        MapExtraInfo.Map_ID = Row("ID")
                        MapExtraInfo.SpawnType = "Boss guard"
                        SpawnInMap.Add(MapExtraInfo)
                        MapExtraInfo = New Variablen.SpawnInMaps
                    End If

                Next

            End If
        Next
    End Function

    ''' <summary>
    ''' Builds a table's columns for the objects of RowType rather than updating a row. A second
    ''' call throws on the duplicate "ID" column. It always returns False.
    ''' </summary>
    Public Shared Function UpdateMonsterDataRow(Table As DataTable, RowType As Type) As Boolean
        UpdateMonsterDataRow = False
        Dim _index As Integer = 0
        Dim C As New DataColumn
        _index = 0
        C = New DataColumn
        C.DataType = GetType(Integer)
        C.ColumnName = "ID"
        C.ReadOnly = True
        C.Caption = "ID"

        Table.Columns.Add(C)

        C = New DataColumn
        C.DataType = RowType
        C.ReadOnly = True
        C.Caption = "Monster_Object"
        C.ColumnName = "Object"
        Table.Columns.Add(C)

        ' One column per public field, named after the field, which is how AddToDatatable and the
        ' DataTable.Select filters can address fields by name.
        For Each v As Reflection.FieldInfo In RowType.GetFields
            Dim PropertyColumn As New DataColumn
            With PropertyColumn
                .Caption = v.Name
                .ColumnName = v.Name
                ' DataTable columns cannot have Nullable(Of T) as their type, so a nullable field
                ' gets its underlying type, and missing values are stored as DBNull instead. Zhoon
                ' fields get a String column.
                If Not Nullable.GetUnderlyingType(v.FieldType) Is Nothing Then
                    .DataType = Nullable.GetUnderlyingType(v.FieldType)
                ElseIf v.FieldType Is GetType(Zhoon) Then
                    .DataType = GetType(String)
                Else
                    .DataType = v.FieldType
                End If
            End With
            Table.Columns.Add(PropertyColumn)
        Next

        Return UpdateMonsterDataRow
    End Function

    ''' <summary>
    ''' Reads PriTaTor_Settings.ini from the program's folder and turns on the logs.
    ''' </summary>
    Public Shared Sub ReadSettings()
        ' The file is read as Windows-1252 text and must exist; a missing file makes ReadAllLines
        ' throw. Every line is tested against every key.
        For Each Line As String In IO.File.ReadAllLines(IO.Path.Combine(Application.StartupPath, "PriTaTor_Settings.ini"), System.Text.Encoding.GetEncoding(1252))
            Dim Values() As Object = Nothing
            ' A relative server path is resolved against the current directory.
            If CMDParse.GetValue(Line, PriTaTorSettingsCommands.ServerPath, CMDParse.ValueType.AsString, Values) Then PathOfServer = IO.Path.GetFullPath(Values(0))
            If CMDParse.GetValue(Line, PriTaTorSettingsCommands.ServerItemsPath, CMDParse.ValueType.AsString, Values) Then ItemPartPath = Values(0)
            If CMDParse.GetValue(Line, PriTaTorSettingsCommands.ServerMonsterPath, CMDParse.ValueType.AsString, Values) Then MonsterPartPath = Values(0)
            If CMDParse.GetValue(Line, PriTaTorSettingsCommands.ServerMapPath, CMDParse.ValueType.AsString, Values) Then MapPartPath = Values(0)
            If CMDParse.GetValue(Line, PriTaTorSettingsCommands.ItemPicturePath, CMDParse.ValueType.AsString, Values) Then Path_Client_SinImages_Items = Values(0)
            ' The values are joined and split again on spaces, so the array holds one entry per
            ' space-separated word.
            If CMDParse.GetValue(Line, PriTaTorSettingsCommands.MonsterSelectorColumns, CMDParse.ValueType.AsString, Values) Then Visible_MonsterColumns = String.Join(" ", Values).Split(" "c)
            If CMDParse.GetValue(Line, PriTaTorSettingsCommands.ItemSelectorColumns, CMDParse.ValueType.AsString, Values) Then Visible_ItemColumns = String.Join(" ", Values).Split(" "c)
            ' CInt throws on a value that is not a number.
            If CMDParse.GetValue(Line, PriTaTorSettingsCommands.ErrorLogLevel, CMDParse.ValueType.AsString, Values) Then ErrorLogLevel = CInt(Values(0))
            If CMDParse.GetValue(Line, PriTaTorSettingsCommands.ZhoonNameCommand, CMDParse.ValueType.AsString, Values) Then ZhoonNameCommand = Values(0)
            If CMDParse.GetValue(Line, PriTaTorSettingsCommands.ZhoonChatCommand, CMDParse.ValueType.AsString, Values) Then ZhoonChatCommand = Values(0)
        Next
        ' These log flags are set after the loop, whatever the file contains.
        Logfile.MonsterLog = True
        Logfile.ItemLog = True
        Logfile.MapLog = True
        Logfile.NPCLog = True
        Logfile.ZhoonLog = True
    End Sub

    ''' <summary>
    ''' Builds the four tables anew and loads the server's files into them: items first, as the
    ''' monsters' drops name them, then monsters, which the maps name, then maps and NPCs.
    ''' </summary>
    Public Shared Sub LoadTables()
        ' New table objects replace the shared ones, so code still holding the old references
        ' keeps seeing the old data.
        DataTable_Item = New DataTable
        DataTable_Monster = New DataTable
        DataTable_Map = New DataTable
        DataTable_NPC = New DataTable
        UpdateMonsterDataRow(DataTable_Item, GetType(Items.Item))
        UpdateMonsterDataRow(DataTable_Monster, GetType(Monster.MonsterData))
        UpdateMonsterDataRow(DataTable_Map, GetType(Map.MapData))
        UpdateMonsterDataRow(DataTable_NPC, GetType(NPChar.NPC))
        ' The current row count is used as the next ID, so IDs follow the order in which GetFiles
        ' returns the files.
        For Each File As String In IO.Directory.GetFiles(PathOfItems, "*.txt")
            AddToDatatable(DataTable_Item, New Items().Load(File), DataTable_Item.Rows.Count)
        Next
        For Each File As String In IO.Directory.GetFiles(PathOfMonsters, "*.inf")
            Dim ThisMonster As Monster.MonsterData = Monster.Load(File)
            ' The display name combines ZhoonName.J_Name and szName in the form "J_Name (szName)".
            ThisMonster._DisplayName = String.Format("{0} ({1})", ThisMonster.ZhoonName.J_Name, ThisMonster.szName)
            AddToDatatable(DataTable_Monster, ThisMonster, DataTable_Monster.Rows.Count)
        Next
        For Each File As String In IO.Directory.GetFiles(PathOfMaps, "*" & Map.MapFileEnding.SpawnMonster)
            AddToDatatable(DataTable_Map, Map.Parse(File), DataTable_Map.Rows.Count)
        Next
        For Each File As String In IO.Directory.GetFiles(PathOfNPC, "*.npc")
            AddToDatatable(DataTable_NPC, NPChar.Load(File), DataTable_NPC.Rows.Count)
        Next
    End Sub

End Class
