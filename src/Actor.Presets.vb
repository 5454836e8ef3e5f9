Partial Public Class Actor
    Inherits System.Windows.Forms.Form

#Region "Actor Presets"
    ''' <summary>
    ''' Every preset handler has the same shape: set the label, then read six bytes from fixed
    ''' positions in the open image and show them as three hex pairs. A new preset only needs its
    ''' own label text and its six positions.
    ''' </summary>
    Private Sub TestRoom119ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestRoom119ToolStripMenuItem.Click
        ' The caption is set before the If, so it switches to this preset even when no image is
        ' chosen or retrieve is False. In that case the three boxes keep whatever they last
        ' showed, whether from an earlier preset or from a quickadd list pick.
        Label1.Text = "Test Room: Collectable Ocarina of Time"
        ' "And" evaluates both sides, but neither side has side effects, so the order does not
        ' matter here.
        If OpenFileDialog1.FileName.Length > 0 And retrieve = True Then
            ' File number 1 is shared by every preset handler. FileOpen fails if that number is
            ' still open, so each handler must close it before the next click.
            FileOpen(1, OpenFileDialog1.FileName, OpenMode.Binary, OpenAccess.Default)
            ' In Binary mode FileGet takes a 1-based byte position. &H2AFB055 therefore reads the
            ' byte at zero-based offset &H2AFB054 in the file.
            FileGet(1, actorgr1, &H2AFB055)
            ' Position &H2AFB055 is 45068373 in decimal. That is one of the Group positions
            ' Button2 writes in its save-to-all pass, and its Number position there, 45068461, is
            ' &H58 later, matching &H2AFB0AD below. A value shown by this preset therefore sits
            ' where that save overwrites it.
            FileGet(1, actorgr2, &H2AFB056)
            ' The number's two bytes come before the variable's two bytes, which sit 14 bytes
            ' further on at &H2AFB0BB.
            FileGet(1, actorno1, &H2AFB0AD)
            ' The second half of each pair is read from the very next position and printed after
            ' the first half. So the value at the lower position becomes the high-order digits of
            ' the shown text.
            FileGet(1, actorno2, &H2AFB0AE)
            FileGet(1, actorvar1, &H2AFB0BB)
            FileGet(1, actorvar2, &H2AFB0BC)
            ' Hex gives uppercase digits with no leading zero, so the low byte is padded to two
            ' digits. For example, bytes &H01 and &H05 become "1" and "05", which are joined as
            ' "105" before zerofill sees them.
            TextBox1.Text = zerofill(Hex(actorno1) & Hex(actorno2).PadLeft(2, "0"c))
            ' For example, with actorgr1 = &H0 and actorgr2 = &H15, the text handed to zerofill is
            ' "0" & "15" = "015". Only the second part is padded, so when both values are below
            ' &H100 the string before zerofill has three or four characters.
            TextBox2.Text = zerofill(Hex(actorgr1) & Hex(actorgr2).PadLeft(2, "0"c))
            ' The boxes are filled as number, group, variable. This is the same TextBox1-to-3
            ' order that the quickadd list selection fills and Button2 reads when saving, so a
            ' preset read can be followed directly by a save to all levels.
            TextBox3.Text = zerofill(Hex(actorvar1) & Hex(actorvar2).PadLeft(2, "0"c))
        End If
        ' This runs whether or not the file was opened above, so file number 1 is always released
        ' when the handler ends.
        FileClose(1)
    End Sub

    ''' <summary>
    ''' Like every handler in this file, this one reads the Variable pair exactly &amp;H0E after the
    ''' Number pair. Only the Group-to-Number gap differs, here 8 bytes, from &amp;H2D0305D to
    ''' &amp;H2D03065.
    ''' </summary>
    Private Sub BambooGrassTest117BoonuruTheScarecrowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BambooGrassTest117BoonuruTheScarecrowToolStripMenuItem.Click
        Label1.Text = "Bamboo Grass Test (117): Boonuru"
        ' retrieve is flipped by the retrieval menu item and restored from zeldaedit.ini when the
        ' form loads. While it is False, this handler only changes the label.
        If OpenFileDialog1.FileName.Length > 0 And retrieve = True Then
            ' The image is reopened on every click, so bytes changed by Button2's save show up the
            ' next time a preset is picked, without reloading anything.
            FileOpen(1, OpenFileDialog1.FileName, OpenMode.Binary, OpenAccess.Default)
            ' Group, number and variable keep the same relative order here as in the other
            ' presets. Only the base address changes from level to level.
            FileGet(1, actorgr1, &H2D0305D)
            FileGet(1, actorgr2, &H2D0305E)
            FileGet(1, actorno1, &H2D03065)
            FileGet(1, actorno2, &H2D03066)
            FileGet(1, actorvar1, &H2D03073)
            FileGet(1, actorvar2, &H2D03074)
            ' With actorno1 = &H1 and actorno2 = &HA, the number text before zerofill is "1" &
            ' "0A" = "10A". With both values zero it is "0" & "00" = "000".
            TextBox1.Text = zerofill(Hex(actorno1) & Hex(actorno2).PadLeft(2, "0"c))
            TextBox2.Text = zerofill(Hex(actorgr1) & Hex(actorgr2).PadLeft(2, "0"c))
            TextBox3.Text = zerofill(Hex(actorvar1) & Hex(actorvar2).PadLeft(2, "0"c))
        End If
        FileClose(1)
    End Sub

    Private Sub HyruleFieldDrawbridgeChainsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HyruleFieldDrawbridgeChainsToolStripMenuItem.Click
        Label1.Text = "Hyrule Field: Drawbridge Chains"
        If OpenFileDialog1.FileName.Length > 0 And retrieve = True Then
            FileOpen(1, OpenFileDialog1.FileName, OpenMode.Binary, OpenAccess.Default)
            ' Here the group bytes come before the number bytes in the file, at &H2801081
            ' against &H2801101. The display order in the boxes stays number, group, variable.
            FileGet(1, actorgr1, &H2801081)
            FileGet(1, actorgr2, &H2801082)
            ' &H2801081 is 41947265 in decimal, and Button2 writes this level's Number at
            ' 41947393, which is &H80 later and matches &H2801101 here. That is the level where
            ' Button2 writes the Number before the Group.
            FileGet(1, actorno1, &H2801101)
            FileGet(1, actorno2, &H2801102)
            FileGet(1, actorvar1, &H280110F)
            FileGet(1, actorvar2, &H2801110)
            TextBox1.Text = zerofill(Hex(actorno1) & Hex(actorno2).PadLeft(2, "0"c))
            TextBox2.Text = zerofill(Hex(actorgr1) & Hex(actorgr2).PadLeft(2, "0"c))
            TextBox3.Text = zerofill(Hex(actorvar1) & Hex(actorvar2).PadLeft(2, "0"c))
        End If
        FileClose(1)
    End Sub

    Private Sub SacredForestMeadowLastMoblinToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SacredForestMeadowLastMoblinToolStripMenuItem.Click
        Label1.Text = "Sacred Forest Meadow: Last Moblin"
        If OpenFileDialog1.FileName.Length > 0 And retrieve = True Then
            FileOpen(1, OpenFileDialog1.FileName, OpenMode.Binary, OpenAccess.Default)
            FileGet(1, actorgr1, &H28DF38B)
            FileGet(1, actorgr2, &H28DF38C)
            ' Here the Number pair starts &HAA after the Group pair (&H435 - &H38B), and the
            ' Variable follows &H0E later at &H443.
            FileGet(1, actorno1, &H28DF435)
            FileGet(1, actorno2, &H28DF436)
            FileGet(1, actorvar1, &H28DF443)
            FileGet(1, actorvar2, &H28DF444)
            TextBox1.Text = zerofill(Hex(actorno1) & Hex(actorno2).PadLeft(2, "0"c))
            TextBox2.Text = zerofill(Hex(actorgr1) & Hex(actorgr2).PadLeft(2, "0"c))
            TextBox3.Text = zerofill(Hex(actorvar1) & Hex(actorvar2).PadLeft(2, "0"c))
        End If
        FileClose(1)
    End Sub

    Private Sub ZorasDomainSquareSignpostToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZorasDomainSquareSignpostToolStripMenuItem.Click
        Label1.Text = "Zora's Domain: Square Signpost"
        If OpenFileDialog1.FileName.Length > 0 And retrieve = True Then
            FileOpen(1, OpenFileDialog1.FileName, OpenMode.Binary, OpenAccess.Default)
            FileGet(1, actorgr1, &H292105D)
            FileGet(1, actorgr2, &H292105E)
            ' The Group-to-Number gap for this preset is &H2921119 - &H292105D = &HBC.
            FileGet(1, actorno1, &H2921119)
            FileGet(1, actorno2, &H292111A)
            FileGet(1, actorvar1, &H2921127)
            FileGet(1, actorvar2, &H2921128)
            TextBox1.Text = zerofill(Hex(actorno1) & Hex(actorno2).PadLeft(2, "0"c))
            TextBox2.Text = zerofill(Hex(actorgr1) & Hex(actorgr2).PadLeft(2, "0"c))
            TextBox3.Text = zerofill(Hex(actorvar1) & Hex(actorvar2).PadLeft(2, "0"c))
        End If
        FileClose(1)
    End Sub


    Private Sub FishingPondToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FishingPondToolStripMenuItem.Click
        Label1.Text = "Fishing Pond: Clerk and Fish"
        If OpenFileDialog1.FileName.Length > 0 And retrieve = True Then
            FileOpen(1, OpenFileDialog1.FileName, OpenMode.Binary, OpenAccess.Default)
            ' Group and number are only four bytes apart in this level, at &H3345041 and
            ' &H3345045.
            FileGet(1, actorgr1, &H3345041)
            FileGet(1, actorgr2, &H3345042)
            ' &H3345041 is 53760065 in decimal. Button2 writes Group, Number and Variable at
            ' 53760065, 53760069 and 53760083, which are 0, 4 and 18 bytes on, the same spacing
            ' these reads use.
            FileGet(1, actorno1, &H3345045)
            FileGet(1, actorno2, &H3345046)
            FileGet(1, actorvar1, &H3345053)
            FileGet(1, actorvar2, &H3345054)
            TextBox1.Text = zerofill(Hex(actorno1) & Hex(actorno2).PadLeft(2, "0"c))
            TextBox2.Text = zerofill(Hex(actorgr1) & Hex(actorgr2).PadLeft(2, "0"c))
            TextBox3.Text = zerofill(Hex(actorvar1) & Hex(actorvar2).PadLeft(2, "0"c))
        End If
        FileClose(1)
    End Sub

    Private Sub LonLonRanchCrateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LonLonRanchCrateToolStripMenuItem.Click
        Label1.Text = "Lon-Lon Ranch: Crate"
        If OpenFileDialog1.FileName.Length > 0 And retrieve = True Then
            FileOpen(1, OpenFileDialog1.FileName, OpenMode.Binary, OpenAccess.Default)
            FileGet(1, actorgr1, &H2D9107F)
            FileGet(1, actorgr2, &H2D91080)
            ' The Number pair lies &H186, or 390 bytes, after the Group pair in this level.
            FileGet(1, actorno1, &H2D91205)
            FileGet(1, actorno2, &H2D91206)
            FileGet(1, actorvar1, &H2D91213)
            FileGet(1, actorvar2, &H2D91214)
            TextBox1.Text = zerofill(Hex(actorno1) & Hex(actorno2).PadLeft(2, "0"c))
            TextBox2.Text = zerofill(Hex(actorgr1) & Hex(actorgr2).PadLeft(2, "0"c))
            TextBox3.Text = zerofill(Hex(actorvar1) & Hex(actorvar2).PadLeft(2, "0"c))
        End If
        FileClose(1)
    End Sub


    Private Sub HauntedWastelandCarpetManToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HauntedWastelandCarpetManToolStripMenuItem.Click
        Label1.Text = "Haunted Wasteland: Carpet Man"
        If OpenFileDialog1.FileName.Length > 0 And retrieve = True Then
            FileOpen(1, OpenFileDialog1.FileName, OpenMode.Binary, OpenAccess.Default)
            FileGet(1, actorgr1, &H2A0104B)
            FileGet(1, actorgr2, &H2A0104C)
            ' The gap from Group to Number here is &H2A01071 - &H2A0104B = &H26.
            FileGet(1, actorno1, &H2A01071)
            FileGet(1, actorno2, &H2A01072)
            FileGet(1, actorvar1, &H2A0107F)
            FileGet(1, actorvar2, &H2A01080)
            TextBox1.Text = zerofill(Hex(actorno1) & Hex(actorno2).PadLeft(2, "0"c))
            TextBox2.Text = zerofill(Hex(actorgr1) & Hex(actorgr2).PadLeft(2, "0"c))
            TextBox3.Text = zerofill(Hex(actorvar1) & Hex(actorvar2).PadLeft(2, "0"c))
        End If
        FileClose(1)
    End Sub

    Private Sub TempleOfTimeWarpPadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TempleOfTimeWarpPadToolStripMenuItem.Click
        Label1.Text = "Temple of Time: Warp Pad"
        If OpenFileDialog1.FileName.Length > 0 And retrieve = True Then
            FileOpen(1, OpenFileDialog1.FileName, OpenMode.Binary, OpenAccess.Default)
            FileGet(1, actorgr1, &H2B4F08F)
            FileGet(1, actorgr2, &H2B4F090)
            ' The Group and Number pairs are 6 bytes apart here. That is the second smallest gap
            ' among these presets, after Fishing Pond's 4.
            FileGet(1, actorno1, &H2B4F095)
            FileGet(1, actorno2, &H2B4F096)
            FileGet(1, actorvar1, &H2B4F0A3)
            FileGet(1, actorvar2, &H2B4F0A4)
            TextBox1.Text = zerofill(Hex(actorno1) & Hex(actorno2).PadLeft(2, "0"c))
            TextBox2.Text = zerofill(Hex(actorgr1) & Hex(actorgr2).PadLeft(2, "0"c))
            TextBox3.Text = zerofill(Hex(actorvar1) & Hex(actorvar2).PadLeft(2, "0"c))
        End If
        FileClose(1)
    End Sub

    Private Sub CraterWarpPadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CraterWarpPadToolStripMenuItem.Click
        Label1.Text = "Death Mountain Crater: Warp Pad"
        If OpenFileDialog1.FileName.Length > 0 And retrieve = True Then
            FileOpen(1, OpenFileDialog1.FileName, OpenMode.Binary, OpenAccess.Default)
            FileGet(1, actorgr1, &H2A7C05F)
            FileGet(1, actorgr2, &H2A7C060)
            ' The Number pair is &H16A past the Group pair in this level.
            FileGet(1, actorno1, &H2A7C1C9)
            FileGet(1, actorno2, &H2A7C1CA)
            FileGet(1, actorvar1, &H2A7C1D7)
            FileGet(1, actorvar2, &H2A7C1D8)
            TextBox1.Text = zerofill(Hex(actorno1) & Hex(actorno2).PadLeft(2, "0"c))
            TextBox2.Text = zerofill(Hex(actorgr1) & Hex(actorgr2).PadLeft(2, "0"c))
            TextBox3.Text = zerofill(Hex(actorvar1) & Hex(actorvar2).PadLeft(2, "0"c))
        End If
        FileClose(1)
    End Sub

    Private Sub GoronCity3SidedStatueToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoronCity3SidedStatueToolStripMenuItem.Click
        Label1.Text = "Goron City: 3 Sided Statue"
        If OpenFileDialog1.FileName.Length > 0 And retrieve = True Then
            FileOpen(1, OpenFileDialog1.FileName, OpenMode.Binary, OpenAccess.Default)
            FileGet(1, actorgr1, &H2AC605D)
            FileGet(1, actorgr2, &H2AC605E)
            ' At &H298, or 664 bytes, this is the widest Group-to-Number gap of any preset in this
            ' file.
            FileGet(1, actorno1, &H2AC62F5)
            FileGet(1, actorno2, &H2AC62F6)
            FileGet(1, actorvar1, &H2AC6303)
            FileGet(1, actorvar2, &H2AC6304)
            TextBox1.Text = zerofill(Hex(actorno1) & Hex(actorno2).PadLeft(2, "0"c))
            TextBox2.Text = zerofill(Hex(actorgr1) & Hex(actorgr2).PadLeft(2, "0"c))
            TextBox3.Text = zerofill(Hex(actorvar1) & Hex(actorvar2).PadLeft(2, "0"c))
        End If
        FileClose(1)
    End Sub

    Private Sub DesertColossusWarpPadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DesertColossusWarpPadToolStripMenuItem.Click
        Label1.Text = "Desert Colossus: Warp Pad"
        If OpenFileDialog1.FileName.Length > 0 And retrieve = True Then
            FileOpen(1, OpenFileDialog1.FileName, OpenMode.Binary, OpenAccess.Default)
            ' These six positions are the ones Save Changes and Default Actor write for Desert
            ' Colossus.
            FileGet(1, actorgr1, &H29BE067)
            FileGet(1, actorgr2, &H29BE068)
            ' &H29BE067 is 43769959 in decimal, and &H29BE135 is 206 bytes (&HCE) later at
            ' 43770165. Both decimal positions appear as Group and Number in Button2's save.
            FileGet(1, actorno1, &H29BE135)
            FileGet(1, actorno2, &H29BE136)
            FileGet(1, actorvar1, &H29BE143)
            FileGet(1, actorvar2, &H29BE144)
            TextBox1.Text = zerofill(Hex(actorno1) & Hex(actorno2).PadLeft(2, "0"c))
            TextBox2.Text = zerofill(Hex(actorgr1) & Hex(actorgr2).PadLeft(2, "0"c))
            TextBox3.Text = zerofill(Hex(actorvar1) & Hex(actorvar2).PadLeft(2, "0"c))
        End If
        FileClose(1)
    End Sub

    ''' <summary>
    ''' The handler name and label say Square Signpost, but it is wired to the
    ''' LakeHyliaWarpPadToolStripMenuItem click.
    ''' </summary>
    Private Sub LakeHyliaSquareSignpostToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LakeHyliaWarpPadToolStripMenuItem.Click
        Label1.Text = "Lake Hylia: Square Signpost"
        If OpenFileDialog1.FileName.Length > 0 And retrieve = True Then
            FileOpen(1, OpenFileDialog1.FileName, OpenMode.Binary, OpenAccess.Default)
            FileGet(1, actorgr1, &H290506B)
            FileGet(1, actorgr2, &H290506C)
            ' The Number pair starts &H182 after the Group pair, and the Variable follows at the
            ' usual &H0E, at &H29051FB.
            FileGet(1, actorno1, &H29051ED)
            FileGet(1, actorno2, &H29051EE)
            FileGet(1, actorvar1, &H29051FB)
            FileGet(1, actorvar2, &H29051FC)
            TextBox1.Text = zerofill(Hex(actorno1) & Hex(actorno2).PadLeft(2, "0"c))
            TextBox2.Text = zerofill(Hex(actorgr1) & Hex(actorgr2).PadLeft(2, "0"c))
            TextBox3.Text = zerofill(Hex(actorvar1) & Hex(actorvar2).PadLeft(2, "0"c))
        End If
        FileClose(1)
    End Sub

    Private Sub GerudoValleyWhiteClothedGerudoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GerudoValleyWhiteClothedGerudoToolStripMenuItem.Click
        Label1.Text = "Gerudo Valley: White Clothed Gerudo"
        If OpenFileDialog1.FileName.Length > 0 And retrieve = True Then
            FileOpen(1, OpenFileDialog1.FileName, OpenMode.Binary, OpenAccess.Default)
            FileGet(1, actorgr1, &H295B065)
            FileGet(1, actorgr2, &H295B066)
            ' In this level the Group-to-Number gap is &H295B16D - &H295B065 = &H108.
            FileGet(1, actorno1, &H295B16D)
            FileGet(1, actorno2, &H295B16E)
            FileGet(1, actorvar1, &H295B17B)
            FileGet(1, actorvar2, &H295B17C)
            TextBox1.Text = zerofill(Hex(actorno1) & Hex(actorno2).PadLeft(2, "0"c))
            TextBox2.Text = zerofill(Hex(actorgr1) & Hex(actorgr2).PadLeft(2, "0"c))
            TextBox3.Text = zerofill(Hex(actorvar1) & Hex(actorvar2).PadLeft(2, "0"c))
        End If
        FileClose(1)
    End Sub

    Private Sub DampesGraveDampeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DampesGraveDampeToolStripMenuItem.Click
        ' The label contains an accented character. It is set as a string in code, so it does not
        ' depend on the file's encoding.
        Label1.Text = "Dampè's Grave: Dampè"
        If OpenFileDialog1.FileName.Length > 0 And retrieve = True Then
            FileOpen(1, OpenFileDialog1.FileName, OpenMode.Binary, OpenAccess.Default)
            FileGet(1, actorgr1, &H32AA049)
            FileGet(1, actorgr2, &H32AA04A)
            ' Number comes &H98 after Group here (&H32AA0E1 against &H32AA049), and the Variable
            ' follows &H0E later at &H32AA0EF.
            FileGet(1, actorno1, &H32AA0E1)
            FileGet(1, actorno2, &H32AA0E2)
            FileGet(1, actorvar1, &H32AA0EF)
            FileGet(1, actorvar2, &H32AA0F0)
            TextBox1.Text = zerofill(Hex(actorno1) & Hex(actorno2).PadLeft(2, "0"c))
            TextBox2.Text = zerofill(Hex(actorgr1) & Hex(actorgr2).PadLeft(2, "0"c))
            TextBox3.Text = zerofill(Hex(actorvar1) & Hex(actorvar2).PadLeft(2, "0"c))
        End If
        ' File number 1 is also used by every other preset handler and by Button2's save, so it
        ' has to be free again before any of them runs.
        FileClose(1)
    End Sub

#End Region

End Class
