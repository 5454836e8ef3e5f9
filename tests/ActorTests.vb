Imports Project1
Imports Project1.My

''' <summary>
''' TextBox1, TextBox2 and TextBox3 hold the actor number, group and variable in that order. The
''' level tests show this by the ROM address each value is read from.
''' </summary>
Public Class ActorTests
    ''' <summary>A new Actor Replacement window opened from the launcher, with the retrieve setting given.</summary>
    Private Function OpenActor(ByVal retrieve As String) As Actor
        ' The retrieve setting is written to zeldaedit.ini before the window opens, so the window
        ' starts in that mode. With "false" the menu item has no check image; with "true" the
        ' boxes are filled whenever a level is chosen.
        Dim ini As New iniwriter(Path.Combine(UI.Dir, "zeldaedit.ini"))
        ini.WriteString("settings", "retrieverominfo", retrieve)
        Return UI.OpenActor()
    End Function

    ''' <summary>
    ''' The ROM is picked through OpenFileDialog1 after the window opens, so every test passes
    ''' through the same load checks as a manual load.
    ''' </summary>
    Private Function LoadedActor(ByVal retrieve As String, ByVal rom As String) As Actor
        Dim a = OpenActor(retrieve)
        UI.Choose(a.OpenFileDialog1, rom)
        Return a
    End Function

    <Fact>
    Sub LoadRomAcceptsTheDebugRomAndStoresItAsRecent()
        UI.Run(Sub()
                   Dim rom = UI.MakeRom("load.z64", &H80, &H37)
                   Dim a = LoadedActor("false", rom)
                   ' A ROM whose header is the big-endian &H80, &H37 turns on save, default,
                   ' save-to-all, default-for-all and the emulator button together.
                   Assert.True(a.savebox.Enabled And a.defaults.Enabled And a.Button2.Enabled And a.Button3.Enabled And a.Button4.Enabled)
                   Assert.False(a.lr.Visible)
                   ' The recent entry shows the full path and is also stored under
                   ' settings/recent, so a later window can offer it again.
                   Assert.Equal(rom, a.NaToolStripMenuItem.Text)
                   Assert.Equal(rom, New iniwriter(Path.Combine(UI.Dir, "zeldaedit.ini")).GetString("settings", "recent", Nothing))
                   ' An accepted ROM raises no message box at all.
                   Assert.Empty(UI.Messages)
               End Sub)
    End Sub

    <Fact>
    Sub LoadRomRefusesOtherSizesAndByteOrders()
        UI.Run(Sub()
                   Dim a = OpenActor("false")
                   ' This file has the accepted header but a different size, so only the size
                   ' check can refuse it, with the Debug ROM message.
                   UI.Choose(a.OpenFileDialog1, UI.MakeRom("small.z64", &H80, &H37, 1000000))
                   Assert.Contains("is not the Debug ROM", UI.LastMessage())
                   ' No is set before the two byte-order prompts, which end by offering the
                   ' byteswapper, so nothing is launched.
                   UI.Answer = DialogResult.No
                   UI.Choose(a.OpenFileDialog1, UI.MakeRom("v64.z64", &H37, &H80))
                   ' &H37, &H80 means each pair of bytes is swapped (BACD), while &H40, &H12 below
                   ' means each four bytes are reversed (DCBA). Both messages carry the same
                   ' "[Doctor v64]" text.
                   Assert.Contains("(BACD [Doctor v64], should be ABCD [Big Endian]). Load byteswapper?", UI.LastMessage())
                   UI.Choose(a.OpenFileDialog1, UI.MakeRom("n64.z64", &H40, &H12))
                   Assert.Contains("(DCBA [Doctor v64], should be ABCD [Big Endian]). Load byteswapper?", UI.LastMessage())
                   ' Any other first two bytes, here zeros, get the plain not-a-ROM message
                   ' instead of a byteswapper offer.
                   UI.Choose(a.OpenFileDialog1, UI.MakeRom("other.z64", 0, 0))
                   Assert.Contains("not a Nintendo 64 ROM", UI.LastMessage())
                   ' Four files give four messages, so each refusal shows exactly one box.
                   Assert.Equal(4, UI.Messages.Count)
                   ' After only refused files nothing is loaded, so saving stays off and lr stays
                   ' visible.
                   Assert.False(a.savebox.Enabled)
                   Assert.True(a.lr.Visible)
               End Sub)
    End Sub

    <Fact>
    Sub RecentReopensTheRomAfterQuitAndRestart()
        UI.Run(Sub()
                   Dim rom = UI.MakeRom("recent.z64", &H80, &H37)
                   Dim a = LoadedActor("false", rom)
                   ' Quit disposes the window rather than hiding it, so the launcher's OK button
                   ' has to build a fresh Actor default instance.
                   a.QuitToolStripMenuItem1.PerformClick()
                   Assert.True(a.IsDisposed)
                   MyProject.Forms.main.OK_Button.PerformClick()
                   a = MyProject.Forms.Actor
                   Assert.True(a.Visible)
                   ' The new window has no ROM yet; only the recent item, read back from the ini,
                   ' loads it.
                   Assert.False(a.savebox.Enabled)
                   a.NaToolStripMenuItem.PerformClick()
                   Assert.True(a.savebox.Enabled)
                   ' Loading from the recent item sets OpenFileDialog1.FileName just as a manual
                   ' pick would.
                   Assert.Equal(rom, a.OpenFileDialog1.FileName)
               End Sub)
    End Sub

    <Fact>
    Sub RetrieveToggleIsKeptAndTurningItOffEmptiesTheBoxes()
        UI.Run(Sub()
                   Dim a = OpenActor("false")
                   ' The menu item's Image serves as the on/off mark: Nothing means off.
                   Assert.Null(a.RetrieveActorDataFromROMWhenSelectingToolStripMenuItem.Image)
                   a.RetrieveActorDataFromROMWhenSelectingToolStripMenuItem.PerformClick()
                   Assert.NotNull(a.RetrieveActorDataFromROMWhenSelectingToolStripMenuItem.Image)
                   ' Closing and reopening checks that the toggle was written to the ini and not
                   ' only kept in the form.
                   a.Close()
                   MyProject.Forms.main.OK_Button.PerformClick()
                   a = MyProject.Forms.Actor
                   Assert.NotNull(a.RetrieveActorDataFromROMWhenSelectingToolStripMenuItem.Image)
                   ' A value is typed so the next click can show that turning retrieve off clears
                   ' the boxes.
                   a.TextBox1.Text = "0001"
                   a.RetrieveActorDataFromROMWhenSelectingToolStripMenuItem.PerformClick()
                   Assert.Null(a.RetrieveActorDataFromROMWhenSelectingToolStripMenuItem.Image)
                   Assert.Equal("", a.TextBox1.Text)
                   ' Turning the toggle off writes "false" back to zeldaedit.ini.
                   Assert.Equal("false", New iniwriter(Path.Combine(UI.Dir, "zeldaedit.ini")).GetString("settings", "retrieverominfo", Nothing))
               End Sub)
    End Sub

    <Fact>
    Sub LevelsReadNumberGroupAndVariableWithTheLowBytePadded()
        UI.Run(Sub()
                   Dim rom = UI.MakeRom("levels.z64", &H80, &H37)
                   ' Fishing Pond: group at &H3345041, number at &H3345045, variable 14 bytes after
                   ' the number at &H3345053, not the rotation bytes before it.
                   UI.WriteAt(rom, &H3345041, 1, 5)
                   ' Bytes 0 and &HFE become "00FE" because each byte is shown as two hex digits.
                   ' For the same reason, the group's bytes 1 and 5 come out as "0105", not "15".
                   UI.WriteAt(rom, &H3345045, 0, &HFE)
                   ' The two bytes 14 after the group hold &HAA, &HAA as a decoy; reading the
                   ' variable from there would show "AAAA".
                   UI.WriteAt(rom, &H334504F, &HAA, &HAA)
                   UI.WriteAt(rom, &H3345053, &H10, 2)
                   Dim a = LoadedActor("true", rom)
                   a.FishingPondToolStripMenuItem.PerformClick()
                   Assert.Equal("Fishing Pond: Clerk and Fish", a.Label1.Text)
                   ' In box order: "00FE" comes from &H3345045, "0105" from &H3345041 and "1002"
                   ' from &H3345053.
                   Assert.Equal({"00FE", "0105", "1002"}, {a.TextBox1.Text, a.TextBox2.Text, a.TextBox3.Text})
                   ' Hyrule Field: group at &H2801081, number at &H2801101, variable at &H280110F.
                   UI.WriteAt(rom, &H2801081, 0, &H2F)
                   ' &H280108F is 14 bytes after the group, so "BBBB" in TextBox3 would mean the
                   ' variable was taken relative to the group instead of the number.
                   UI.WriteAt(rom, &H280108F, &HBB, &HBB)
                   UI.WriteAt(rom, &H2801101, 0, &H4A)
                   UI.WriteAt(rom, &H280110F, 0, 3)
                   a.HyruleFieldDrawbridgeChainsToolStripMenuItem.PerformClick()
                   ' Here the number lies &H80 bytes after the group, unlike Fishing Pond's 4, so
                   ' each level keeps its own offsets.
                   Assert.Equal({"004A", "002F", "0003"}, {a.TextBox1.Text, a.TextBox2.Text, a.TextBox3.Text})
                   ' Great Fairy's Fountain (Actor.PresetsAndActorList.vb) and Strongbox Warp (Actor.DefaultForAllAndPatchedLevels.vb) pad the same way.
                   UI.WriteAt(rom, &H2F520B5, 1, 5)
                   a.GreatFairysFountain1GreatFairyToolStripMenuItem.PerformClick()
                   Assert.Equal("0105", a.TextBox1.Text)
                   ' A 22 at &H3545001 marks Strongbox Warp as patched. Without it the level is
                   ' refused, as the marker test shows for the same menu item.
                   UI.WriteAt(rom, &H3545001, 22)
                   UI.WriteAt(rom, &H3515045, 1, 5)
                   a.StrongboxWarpToolStripMenuItem.PerformClick()
                   Assert.Equal("0105", a.TextBox1.Text)
                   ' Desert Colossus reads the positions that its save writes, not Goron City's.
                   UI.WriteAt(rom, &H29BE135, 0, &H6E)
                   ' The bytes 1, &H5C at the other position would read "015C", so getting "006E"
                   ' proves the first position is the one used.
                   UI.WriteAt(rom, &H2AC62F5, 1, &H5C)
                   a.DesertColossusWarpPadToolStripMenuItem.PerformClick()
                   Assert.Equal("006E", a.TextBox1.Text)
                   ' With retrieve off only the label changes.
                   a.RetrieveActorDataFromROMWhenSelectingToolStripMenuItem.PerformClick()
                   ' Turning retrieve off has already emptied TextBox1, and choosing a level now
                   ' sets only Label1.
                   a.ZorasRiverBrownBoulderToolStripMenuItem.PerformClick()
                   Assert.Equal("Zora's River: Brown Boulders", a.Label1.Text)
                   Assert.Equal("", a.TextBox1.Text)
               End Sub)
    End Sub

    <Fact>
    Sub UnpatchedLevelsAreRefusedUntilTheMarkerIsSet()
        UI.Run(Sub()
                   Dim rom = UI.MakeRom("marker.z64", &H80, &H37)
                   Dim a = LoadedActor("true", rom)
                   ' Strongbox Warp, Test Map 118 and Pre Stalfos Boss Room 120 each need their
                   ' patch marker before they can be read.
                   For Each item In {a.StrongboxWarpToolStripMenuItem, a.TestMap118OcarinaPedestalToolStripMenuItem, a.PreStalfosBossRoom120ToolStripMenuItem}
                       item.PerformClick()
                       Assert.Contains("has not been patched", UI.LastMessage())
                   Next
                   ' The refusals leave no level chosen, so Label1 keeps its starting text.
                   Assert.Equal("Choose a level!", a.Label1.Text)
                   ' The marker byte 22 at &H2794FA1 unlocks Pre Stalfos Boss Room only. Its
                   ' number is then read &H44 bytes later, at &H2794FE5.
                   UI.WriteAt(rom, &H2794FA1, 22)
                   UI.WriteAt(rom, &H2794FE5, 0, 2)
                   a.PreStalfosBossRoom120ToolStripMenuItem.PerformClick()
                   Assert.Equal("Pre Stalfos Boss Room (120): Stalfos", a.Label1.Text)
                   Assert.Equal("0002", a.TextBox1.Text)
               End Sub)
    End Sub

    <Fact>
    Sub SaveChangesWritesTheBoxesIntoTheChosenLevel()
        UI.Run(Sub()
                   Dim rom = UI.MakeRom("save.z64", &H80, &H37)
                   ' &H2B5805F, 14 bytes after the number, starts as 1234 so the test can see the
                   ' save overwrite it.
                   UI.WriteAt(rom, &H2B58051 + 14, &H12, &H34)
                   Dim a = LoadedActor("false", rom)
                   ' Retrieve is off, so picking the level keeps the typed values instead of
                   ' reading the ROM.
                   a.SutaruObsolete123DarkLinkToolStripMenuItem.PerformClick()
                   a.TextBox1.Text = "0105"
                   a.TextBox2.Text = "00AF"
                   a.savebox.PerformClick()
                   Assert.Contains("replaced successfully", UI.LastMessage())
                   ' For this level the group lies 14 bytes before the number: 00AF at &H2B58043
                   ' and 0105 at &H2B58051.
                   Assert.Equal("00AF", UI.ReadAt(rom, &H2B58043, 2))
                   Assert.Equal("0105", UI.ReadAt(rom, &H2B58051, 2))
                   ' TextBox3 was left empty and the save wrote 0000 over the 1234, so an empty
                   ' variable box is saved as zero.
                   Assert.Equal("0000", UI.ReadAt(rom, &H2B5805F, 2))
                   ' The variable goes 14 bytes after the number in Fishing Pond and Hyrule Field too.
                   a.TextBox3.Text = "0007"
                   a.FishingPondToolStripMenuItem.PerformClick()
                   a.savebox.PerformClick()
                   ' This reads the group, the number, the two bytes 14 after the group, then the
                   ' variable. The 0000 at &H334504F shows 0007 landed only at 14 bytes after the
                   ' number.
                   Assert.Equal("00AF010500000007", UI.ReadAt(rom, &H3345041, 2) & UI.ReadAt(rom, &H3345045, 2) & UI.ReadAt(rom, &H334504F, 2) & UI.ReadAt(rom, &H3345053, 2))
                   a.HyruleFieldDrawbridgeChainsToolStripMenuItem.PerformClick()
                   a.savebox.PerformClick()
                   Assert.Equal("00AF010500000007", UI.ReadAt(rom, &H2801081, 2) & UI.ReadAt(rom, &H2801101, 2) & UI.ReadAt(rom, &H280108F, 2) & UI.ReadAt(rom, &H280110F, 2))
               End Sub)
    End Sub

    <Fact>
    Sub SaveChangesRefusesNoLevelAndEmptyNumberOrGroup()
        UI.Run(Sub()
                   Dim rom = UI.MakeRom("refuse.z64", &H80, &H37)
                   Dim a = LoadedActor("false", rom)
                   a.TextBox1.Text = "0105"
                   a.TextBox2.Text = "00AF"
                   a.savebox.PerformClick()
                   ' With no level chosen, the save is refused with this exact message.
                   Assert.Equal("TLB Exception on load: Select a level!", UI.LastMessage())
                   a.TestRoom119ToolStripMenuItem.PerformClick()
                   a.TextBox1.Text = ""
                   a.savebox.PerformClick()
                   ' An empty number box blocks the save; the next step checks an empty group too.
                   Assert.Contains("Actor Number and Group are required", UI.LastMessage())
                   a.TextBox1.Text = "0105"
                   a.TextBox2.Text = ""
                   a.savebox.PerformClick()
                   Assert.Contains("Actor Number and Group are required", UI.LastMessage())
                   ' &H2AFB0AD still holds 0000, so neither refused save wrote there.
                   Assert.Equal("0000", UI.ReadAt(rom, &H2AFB0AD, 2))
               End Sub)
    End Sub

    <Fact>
    Sub DefaultActorRestoresTheChosenLevelIncludingTestMap()
        UI.Run(Sub()
                   Dim rom = UI.MakeRom("default.z64", &H80, &H37)
                   ' Both variables start at 1234 so restoring defaults has to visibly zero them.
                   UI.WriteAt(rom, &H280110F, &H12, &H34)
                   UI.WriteAt(rom, &H3345053, &H12, &H34)
                   Dim a = LoadedActor("false", rom)
                   a.HyruleFieldDrawbridgeChainsToolStripMenuItem.PerformClick()
                   a.defaults.PerformClick()
                   Assert.Contains("set back to default successfully", UI.LastMessage())
                   ' Hyrule Field's defaults are number 004A, group 002F and variable 0000.
                   Assert.Equal("004A", UI.ReadAt(rom, &H2801101, 2))
                   Assert.Equal("002F", UI.ReadAt(rom, &H2801081, 2))
                   Assert.Equal("0000", UI.ReadAt(rom, &H280110F, 2))
                   a.FishingPondToolStripMenuItem.PerformClick()
                   a.defaults.PerformClick()
                   ' Fishing Pond's defaults read as group 015B, number 00FE and variable 0000.
                   Assert.Equal("015B00FE0000", UI.ReadAt(rom, &H3345041, 2) & UI.ReadAt(rom, &H3345045, 2) & UI.ReadAt(rom, &H3345053, 2))
                   ' Test Map is a patched level, so its marker byte 22 at &H35B6FD1 has to be
                   ' written before the level can be chosen.
                   UI.WriteAt(rom, &H35B6FD1, 22)
                   a.TestMap118OcarinaPedestalToolStripMenuItem.PerformClick()
                   a.defaults.PerformClick()
                   ' Its defaults are group 0068 at &H35B7011 and number 006E at &H35B7015, four
                   ' bytes apart.
                   Assert.Equal("0068006E", UI.ReadAt(rom, &H35B7011, 2) & UI.ReadAt(rom, &H35B7015, 2))
               End Sub)
    End Sub

    <Fact>
    Sub SaveToAllLevelsAndDefaultForAllLevelsWriteEveryLevel()
        UI.Run(Sub()
                   Dim rom = UI.MakeRom("all.z64", &H80, &H37)
                   Dim a = LoadedActor("false", rom)
                   a.TextBox1.Text = "0105"
                   a.TextBox2.Text = "00AF"
                   a.TextBox3.Text = "0003"
                   ' Button2 saves the three boxes into every supported level at once.
                   a.Button2.PerformClick()
                   Assert.Contains("All supported levels' actors replaced successfully", UI.LastMessage())
                   ' The first and the last level of the list: Stalfos Boss Room and Test Map.
                   Assert.Equal("00AF01050003", UI.ReadAt(rom, 41570369, 2) & UI.ReadAt(rom, 41570373, 2) & UI.ReadAt(rom, 41570387, 2))
                   Assert.Equal("00AF01050003", UI.ReadAt(rom, 56324113, 2) & UI.ReadAt(rom, 56324117, 2) & UI.ReadAt(rom, 56324131, 2))
                   ' Hyrule Field and Fishing Pond: the variable 14 bytes after the number.
                   Assert.Equal("0003000000030000", UI.ReadAt(rom, &H280110F, 2) & UI.ReadAt(rom, &H280108F, 2) & UI.ReadAt(rom, &H3345053, 2) & UI.ReadAt(rom, &H334504F, 2))
                   ' Button3 restores every level's default values.
                   a.Button3.PerformClick()
                   Assert.Contains("set back to default successfully", UI.LastMessage())
                   Assert.Equal("00000000", UI.ReadAt(rom, &H280110F, 2) & UI.ReadAt(rom, &H3345053, 2))
                   ' Stalfos Boss Room's defaults are group 0048, number 005D and variable 0000.
                   Assert.Equal("0048005D0000", UI.ReadAt(rom, &H27A5041, 2) & UI.ReadAt(rom, &H27A5045, 2) & UI.ReadAt(rom, &H27A5053, 2))
                   Assert.Equal("0068006E0000", UI.ReadAt(rom, &H35B7011, 2) & UI.ReadAt(rom, &H35B7015, 2) & UI.ReadAt(rom, &H35B7023, 2))
               End Sub)
    End Sub

    <Fact>
    Sub ToolsMenuOpensThePositionerAndTheEnvironmentModifier()
        UI.Run(Sub()
                   ' Clearing both default instances means the menu clicks must create and show
                   ' fresh windows for the Visible checks to pass.
                   MyProject.Forms.axes = Nothing
                   MyProject.Forms.environment = Nothing
                   Dim a = OpenActor("false")
                   a.ActorPositionerToolStripMenuItem.PerformClick()
                   Assert.True(MyProject.Forms.axes.Visible)
                   a.EnvironmentModifierToolStripMenuItem.PerformClick()
                   Assert.True(MyProject.Forms.environment.Visible)
               End Sub)
    End Sub
End Class
