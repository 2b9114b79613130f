''' <summary>
''' The classes that read and write the game files, on a copy of the sample server.
''' </summary>
Public Class DataTests

    ''' <summary>
    ''' Checks the full round trip of an item: loaded values, a price and name edit written back,
    ''' and a reload that keeps untouched values such as Level 12 and a minimum damage of 4.
    ''' </summary>
    <Fact>
    Public Sub ItemLoadsAndSavesBackThroughTheTemplateWithABackup()
        Sample.Load()
        Dim Sword As Items.Item = New Items().Load(Path.Combine(Variablen.PathOfItems, "WA101.txt"))
        Assert.Equal("WA101", Sword.Code)
        Assert.Equal(12, Sword.Level)
        Assert.Equal(30, Sword.EffectColorBlue)
        Assert.Equal("Short Sword", Sword.ZhoonName.J_Name)

        Sword.Price = 999
        Sword.ZhoonName.J_Name = "Long Sword"
        Assert.True(Items.UpdateItemTextFile(Sword))
        Assert.True(Items.SaveItemFile(Sword))

        ' The pattern matches only backups of WA101, and exactly one must exist after the single
        ' save above.
        Assert.Single(Directory.GetFiles(Path.Combine(Variablen.PathOfItems, "PriTaTor_Backup"), "*WA101.txt"))
        Dim Again As Items.Item = New Items().Load(Path.Combine(Variablen.PathOfItems, "WA101.txt"))
        Assert.Equal(999, Again.Price)
        Assert.Equal(12, Again.Level)
        Assert.Equal(4, Again.sDamageMinMin)
        Assert.Equal("Long Sword", Again.ZhoonName.J_Name)
        ' Saving must not copy comment lines twice: every line starting with // has to be unique
        ' in the saved file.
        Dim Comments = Lines(Path.Combine(Variablen.PathOfItems, "WA101.txt")).Where(Function(Line) Line.StartsWith("//")).ToList
        Assert.Equal(Comments.Distinct.Count, Comments.Count)
        Again.Price = 1
        ' Price is set to 1 and saved inside SaveWithoutTemplateLine with False as the last
        ' argument; the reload below must still show 999, so that save leaves the price value in
        ' the file as it was.
        SaveWithoutTemplateLine("BaseItem.txt", Items.iniCodes.Price, Sub()
                                                                          Items.UpdateItemTextFile(Again)
                                                                          Items.SaveItemFile(Again, False)
                                                                      End Sub)
        Assert.Equal(999, New Items().Load(Path.Combine(Variablen.PathOfItems, "WA101.txt")).Price)

        Dim Ring As String = Path.Combine(Variablen.PathOfItems, "OR101.txt")
        ' A second item file of four lines in code page 1252, made by the test itself; it must
        ' load, update and save like the sample one.
        File.WriteAllLines(Ring, {"*ÄÚµå " & vbTab & "OR101", "*´ëÀÚ¿¬ " & vbTab & "10 20", "**°ø°Ý·Â " & vbTab & "3 7", "**¶óÀÌÇÁÃß°¡ " & vbTab & "15"}, Text.Encoding.GetEncoding(1252))
        Dim Nameless As Items.Item = New Items().Load(Ring)
        Assert.True(Items.UpdateItemTextFile(Nameless))
        Assert.True(Items.SaveItemFile(Nameless))
        Dim Saved As Items.Item = New Items().Load(Ring)
        ' The two numbers 10 and 20 on one line come back as the minimum and maximum of the same
        ' resistance.
        Assert.Equal(10, Saved.sResistance_sITEMINFO_EARTHMin)
        Assert.Equal(20, Saved.sResistance_sITEMINFO_EARTHMax)
        ' The value of the last line is written back after two tabs where the file had one.
        Assert.Contains("**¶óÀÌÇÁÃß°¡ " & vbTab & vbTab & "15", Lines(Ring))
    End Sub

    <Fact>
    Public Sub ItemLineThatDoesNotParseIsRecordedAsCorrupt()
        Sample.Load()
        Dim Stone As Items.Item = New Items().Load(Path.Combine(Variablen.PathOfItems, "OS101.txt"))
        Assert.Equal("OS101", Stone.Code)
        Assert.Null(Stone.Level)
        Dim At As Integer = Stone._IsCorrupt.Line.IndexOf(4)
        Assert.Equal("Level", Stone._IsCorrupt.Command(At))
        Assert.Equal(Logfile.ErrorType.Fatal_Error__, Stone._IsCorrupt.Error_Type(At))
    End Sub

    ''' <summary>
    ''' Drops keep their order, and each item string is kept whole: the third drop "GOLD 100 200"
    ''' stays one entry.
    ''' </summary>
    <Fact>
    Public Sub MonsterLoadsAndSavesBackWithItsDrops()
        Sample.Load()
        Dim Hopy As Monster.MonsterData = Monster.Load(Path.Combine(Variablen.PathOfMonsters, "hopy.inf"))
        Assert.Equal("hopy", Hopy.szName)
        Assert.Equal(150, Hopy.Exp)
        Assert.Equal({30, 60, 10}, Hopy._FallItems.Select(Function(Drop) Drop.Rate))
        Assert.Equal({"WA101", "DA101"}, Hopy._FallItems(0).Items)
        Assert.Equal({"EMPTY"}, Hopy._FallItems(1).Items)
        Assert.Equal({"GOLD 100 200"}, Hopy._FallItems(2).Items)

        Hopy.Exp = 777
        ' Removing the middle drop must move the gold drop to index 1 of the reloaded monster,
        ' leaving rates 30 and 10.
        Hopy._FallItems.RemoveAt(1)
        Assert.True(Monster.UpdateMonsterTextFile(Hopy))
        Assert.True(Monster.SaveMonsterFile(Hopy))

        ' No pattern here: the monster backup folder must hold exactly one file.
        Assert.Single(Directory.GetFiles(Path.Combine(Variablen.PathOfMonsters, "PriTaTor_Backup")))
        Dim Again As Monster.MonsterData = Monster.Load(Path.Combine(Variablen.PathOfMonsters, "hopy.inf"))
        Assert.Equal(777, Again.Exp)
        Assert.Equal(8, Again.Level)
        Assert.Equal({30, 10}, Again._FallItems.Select(Function(Drop) Drop.Rate))
        Assert.Equal({"GOLD 100 200"}, Again._FallItems(1).Items)
        Assert.Equal("Hopy", Again.ZhoonName.J_Name)
        Again.Exp = 1
        ' As with the item, an Exp of 1 saved this way must not reach the file, so 777 is read
        ' back.
        SaveWithoutTemplateLine("BaseMonster.txt", Monster.Monster_Commands.Exp, Sub()
                                                                                     Monster.UpdateMonsterTextFile(Again)
                                                                                     Monster.SaveMonsterFile(Again, False)
                                                                                 End Sub)
        Assert.Equal(777, Monster.Load(Path.Combine(Variablen.PathOfMonsters, "hopy.inf")).Exp)
    End Sub

    ''' <summary>
    ''' Parsing the map also reads its spawn point file; the lengths 2400 and 50400 are those of the
    ''' sample data, and no error may be recorded.
    ''' </summary>
    <Fact>
    Public Sub MapParsesWithItsSpawnFilesAndSavesBack()
        Sample.Load()
        Dim Field As Map.MapData = Map.Parse(Path.Combine(Variablen.PathOfMaps, "field01.spm"))
        Assert.Equal(40, Field.LimitMax)
        Assert.Equal(20, Field.AppearingIntervallMax)
        Assert.Equal({"hopy", "bargon"}, Field._rsMonster.Select(Function(Actor) Actor.Monster))
        Assert.Equal(60, Field._rsMonster(0).Probability)
        Assert.Equal("hopy", Field._AppearingBoss(0).BossGuards)
        Assert.Equal({10, 14}, Field._AppearingBoss(0).BossAppearingHours.Select(Function(Hour) Hour.Value))
        Assert.Equal("field01.spp", Field.SpawnPointFileName)
        Assert.Equal(2400, Field._SpawnPoints.Length)
        Assert.Equal(50400, Field._SpawnCharacters.Length)
        Assert.Empty(Field._IsCorrupt.ErrorMessage)

        Field.OpenLimit = 9
        ' After the second actor is dropped only hopy remains, while the boss entry keeps its
        ' guard count of 3 and its hours 10 and 14.
        Field._rsMonster.RemoveAt(1)
        Map.UpdateMapTextFile(Field)
        Assert.True(Map.SaveMapFile(Field))

        Assert.Single(Directory.GetFiles(Path.Combine(Variablen.PathOfMaps, "PriTaTor_Backup")))
        Dim Again As Map.MapData = Map.Parse(Path.Combine(Variablen.PathOfMaps, "field01.spm"))
        Assert.Equal(9, Again.OpenLimit)
        Assert.Equal(40, Again.LimitMax)
        Assert.Equal({"hopy"}, Again._rsMonster.Select(Function(Actor) Actor.Monster))
        Assert.Equal(3, Again._AppearingBoss(0).NumberOfBossGuards)
        Assert.Equal({10, 14}, Again._AppearingBoss(0).BossAppearingHours.Select(Function(Hour) Hour.Value))
        ' Field is the object parsed before the save, not the reload; its OpenLimit of 1 must not
        ' reach the file.
        Field.OpenLimit = 1
        SaveWithoutTemplateLine("BaseMap.txt", Map.iniCodes.OpenLimit, Sub()
                                                                           Map.UpdateMapTextFile(Field)
                                                                           Map.SaveMapFile(Field, False)
                                                                       End Sub)
        Assert.Equal(9, Map.Parse(Path.Combine(Variablen.PathOfMaps, "field01.spm")).OpenLimit)

        Dim English As String = Path.Combine(Variablen.PathOfMaps, "field02.spm")
        ' A map written with the keys *MAX_ACTOR and *ACTOR, and a boss line giving the boss, the
        ' guard and then "2 10".
        File.WriteAllLines(English, {"*MAX_ACTOR " & vbTab & "5", "*ACTOR " & vbTab & Chr(34) & "hopy" & Chr(34) & vbTab & "50", Map.iniCodes.AppearingBoss & vbTab & Chr(34) & "bargon" & Chr(34) & vbTab & Chr(34) & "hopy" & Chr(34) & vbTab & "2 10"}, Text.Encoding.GetEncoding(1252))
        Dim Other As Map.MapData = Map.Parse(English)
        ' *MAX_ACTOR fills OpenLimit, and "2 10" gives two guards and a single appearing hour, 10.
        Assert.Equal(5, Other.OpenLimit)
        Assert.Equal(50, Other._rsMonster.Single.Probability)
        Assert.Equal(2, Other._AppearingBoss(0).NumberOfBossGuards)
        Assert.Equal({10}, Other._AppearingBoss(0).BossAppearingHours.Select(Function(Hour) Hour.Value))
    End Sub

    <Fact>
    Public Sub NPCLoadsAndSavesBackWithItsNameFileOnce()
        Sample.Load()
        Dim Merchant As NPChar.NPC = NPChar.Load(Path.Combine(Variablen.PathOfNPC, "npc01.npc"))
        Assert.Equal(20, Merchant.Level)
        Assert.True(Merchant.WareHouseMaster)
        Assert.Equal({"WA101"}, Merchant._SellAttackItem)
        Assert.Equal("Merchant", Merchant.ZhoonName.J_Name)

        Merchant.Level = 25
        ' Answering is given OK and the save runs inside it; the value it returns must be empty
        ' for the test to pass.
        Assert.Empty(Answering(DialogResult.OK, Sub() Assert.True(NPChar.SaveNPCFile(Merchant))))

        Dim Again As NPChar.NPC = NPChar.Load(Path.Combine(Variablen.PathOfNPC, "npc01.npc"))
        Assert.Equal(25, Again.Level)
        Assert.True(Again.WareHouseMaster)
        ' Values that were not edited, the defence items and the chat line of the name file, must
        ' survive the save.
        Assert.Equal({"DA101"}, Again._SellDefenceItem)
        Assert.Equal({"Welcome!"}, Again.ZhoonName.J_Chat)
        Assert.Single(Directory.GetFiles(Path.Combine(Variablen.PathOfNPC, "PriTaTor_Backup")))
        Again.Level = 1
        SaveWithoutTemplateLine("BaseNPC.txt", NPChar.NPC_Commands.Level, Sub() NPChar.SaveNPCFile(Again, False))
        Assert.Equal(25, NPChar.Load(Path.Combine(Variablen.PathOfNPC, "npc01.npc")).Level)

        Dim Guard As String = Path.Combine(Variablen.PathOfNPC, "npc02.npc")
        ' An NPC file written by the test in code page 1252 with a quoted name line; it must load,
        ' take a new level and save.
        File.WriteAllLines(Guard, {"*Name " & vbTab & Chr(34) & "Guard" & Chr(34), "*·¹º§ " & vbTab & "3"}, Text.Encoding.GetEncoding(1252))
        Dim Nameless As NPChar.NPC = NPChar.Load(Guard)
        Nameless.Level = 4
        Assert.Empty(Answering(DialogResult.OK, Sub() Assert.True(NPChar.SaveNPCFile(Nameless))))
        Assert.Equal(4, NPChar.Load(Guard).Level)
    End Sub

    ''' <summary>
    ''' Saving the same name file twice after adding "Roar" must leave Grrr and Roar once each, so a
    ''' save replaces the chat lines rather than adding them again.
    ''' </summary>
    <Fact>
    Public Sub ZhoonSaveReplacesTheChatLinesOfAnExistingFileAndWritesANewOne()
        Sample.Load()
        Dim File As String = Path.Combine(Variablen.PathOfMonsters, "Name", "hopy.txt")
        Dim Name As Zhoon = New Zhoon().Load(File)
        Name.J_Chat.Add("Roar")
        Assert.True(Name.Save(File))
        Assert.True(Name.Save(File))
        Assert.Equal({"Grrr", "Roar"}, New Zhoon().Load(File).J_Chat)

        ' Save must also create a file that did not exist yet.
        Dim Fresh As String = Path.Combine(Variablen.PathOfMonsters, "Name", "new.txt")
        Dim Created As New Zhoon With {.J_Name = "Newcomer"}
        Assert.True(Created.Save(Fresh))
        Assert.Equal("Newcomer", New Zhoon().Load(Fresh).J_Name)
    End Sub

    <Fact>
    Public Sub LogfileWritesOnlyWhatErrorLogLevelLetsThrough()
        Sample.Load()
        Dim Before As String = Logfile.Pfad
        Logfile.Pfad = Path.Combine(Variablen.PathOfServer, "log.txt")
        ' ErrorLogLevel acts as a flag set: an error whose type is in it is written to the log
        ' file, one outside it is not, yet both are kept in the item's ErrorMessage in the order
        ' added.
        Variablen.ErrorLogLevel = Logfile.ErrorType.Value_Error__ Or Logfile.ErrorType.Drop_Error___
        Dim Item As Items.Item = Items.Parse(New List(Of String), "x.txt")
        Logfile.AddError("x.txt", Item, 3, "*a 1", "kept", Logfile.ErrorType.Value_Error__)
        Logfile.AddError("x.txt", Item, 4, "*b 2", "dropped", Logfile.ErrorType.Command_Error)
        Dim Written As String = File.ReadAllText(Logfile.Pfad)
        ' Pfad is put back before the asserts run, so a failing assert still leaves the old log
        ' path for later tests.
        Logfile.Pfad = Before
        Assert.Contains("kept", Written)
        Assert.DoesNotContain("dropped", Written)
        Assert.Equal({"kept", "dropped"}, Item._IsCorrupt.ErrorMessage)
    End Sub

    <Fact>
    Public Sub CMDParseSplitsQuotedValuesAndRefusesNonNumbers()
        Dim Values() As Object = Nothing
        ' A quoted value keeps its inner spaces, while runs of spaces between values only separate
        ' them, giving "a  b" and "rest".
        Assert.True(CMDParse.GetValue("*X  ""a  b""   rest", "*X ", CMDParse.ValueType.AsString, Values))
        Assert.Equal({"a  b", "rest"}, Values)
        Assert.True(CMDParse.GetValue("*X 1 2", "*X ", CMDParse.ValueType.AsNumber, Values))
        Assert.Equal({"1", "2"}, Values)
        ' A line with another key gives False, and a last argument of True lets the lowercase key
        ' match.
        Assert.False(CMDParse.GetValue("*Y 1", "*X ", CMDParse.ValueType.AsNumber, Values))
        Assert.True(CMDParse.GetValue("*x 1", "*X ", CMDParse.ValueType.AsString, Values, True))
        ' With AsNumber a word among the values throws; Assert.Throws needs the exception to be of
        ' type Exception itself.
        Assert.Throws(Of Exception)(Function() CMDParse.GetValue("*X 1 two", "*X ", CMDParse.ValueType.AsNumber, Values))
    End Sub

    ''' <summary>
    ''' The settings file is read as bytes first and written back in Finally, so the test leaves it
    ''' as it was even when an assert fails.
    ''' </summary>
    <Fact>
    Public Sub MapReferenceIsStoredInTheSettingsAndReadBack()
        Dim Settings As String = Path.Combine(Application.StartupPath, "PriTaTor_Settings.ini")
        Dim Before As Byte() = File.ReadAllBytes(Settings)
        Try
            Dim Reference As New MapControl.MapReference With {.MapName = "field01.spm", .RefImagePoint1X = 10, .RefImagePoint1Y = 20, .RefImagePoint2X = 300, .RefImagePoint2Y = 400,
                                                             .RefMapPoint1X = -1000, .RefMapPoint1Z = 2000, .RefMapPoint2X = 5000, .RefMapPoint2Z = -3000}
            CMDParse.SetOrMapRefCommand(Reference)
            Reference.RefMapPoint2X = 6000
            CMDParse.SetOrMapRefCommand(Reference)
            ' Storing a second reference for the same map must replace its line rather than add
            ' one: a single MapReference line remains, and it holds 6000.
            Assert.Single(Lines(Settings).Where(Function(Line) Line.StartsWith(Variablen.PriTaTorSettingsCommands.MapReference)))
            ' Looking up field01.spc finds the reference stored for field01.spm; a map with no
            ' reference still gives an object, whose MapName is Nothing.
            Dim Read As MapControl.MapReference = CMDParse.GetMapRef("field01.spc")
            Assert.Equal(6000, Read.RefMapPoint2X)
            Assert.Equal(20, Read.RefImagePoint1Y)
            Assert.Null(CMDParse.GetMapRef("other.spc").MapName)
        Finally
            File.WriteAllBytes(Settings, Before)
        End Try
    End Sub

    <Fact>
    Public Sub DropChanceIsTheItemsShareOfAllRates()
        Sample.Load()
        Dim Hopy As Monster.MonsterData = Variablen.GetMonsterByMonsterName("hopy")
        ' 0.15 matches the rate 30 of hopy's first drop over its total of 100, shared by the two
        ' items of that drop; the lowercase code is found too, and an item hopy doesn't drop gives
        ' 0.
        Assert.Equal(0.15, Variablen.GetDropChance(Hopy, "wa101"), 6)
        Assert.Equal(0, Variablen.GetDropChance(Hopy, "XX999"))
        ' The names are sorted descending only to give the assert a fixed order.
        Assert.Equal({"hopy", "bargon"}, Variablen.GetAllMonstersCanDropItem("DA101").Keys.Select(Function(M) M.szName).OrderByDescending(Function(N) N))
    End Sub

    <Fact>
    Public Sub TwentyFourBitValuesKeepTheirSign()
        ' A fourth byte of 7 still gives -1, so that byte doesn't enter the value and bit 23
        ' carries the sign; FF FF 7F is the largest positive value.
        Assert.Equal(-1, Variablen.Convert24BitTo32Bit(New Byte() {&HFF, &HFF, &HFF, 7}))
        Assert.Equal(&H7FFFFF, Variablen.Convert24BitTo32Bit(New Byte() {&HFF, &HFF, &H7F, 0}))
        Assert.Equal(-900, Variablen.Convert24BitTo32Bit(Variablen.Convert32BitTo24Bit(-900)))
        ' Writing puts the low byte first and leaves the fourth byte 0.
        Assert.Equal(New Byte() {5, 0, 0, 0}, Variablen.Convert32BitTo24Bit(5))
    End Sub

End Class
