' A Windows Forms window for looking at and restoring three two-part values stored at fixed byte
' positions in a binary file picked through OpenFileDialog1, one set of positions per named entry.
' Each menu handler puts an entry name into Label1, and if a file is chosen and retrieve is
' nonzero, it reads six single positions and shows them as hex text in TextBox1 to TextBox3.
' defaults_Click uses that same Label1 text to choose which preset values to write back to the
' file. Label1.Text, OpenFileDialog1.FileName and file number 1 are shared by all handlers, so a
' file must be loaded and an entry picked before defaults does anything useful.
Partial Public Class Actor
    Inherits System.Windows.Forms.Form

''' <summary>
''' Writes the preset values for whichever entry Label1 names, then closes the file and reports
''' success. Every Label1 string compared here must match, character for character, the text the
''' menu handlers assign, or that entry's branch is never taken.
''' </summary>
Private Sub defaults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles defaults.Click

        Try
            ' While Label1 still shows this prompt, no entry has been picked, so the handler
            ' returns before any file is opened.
            If Label1.Text = "Choose a level!" Then
                MessageBox.Show("Select a level!", "TLB Exception on load", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub

            Else

                ' Opens in Binary mode, so the position given to each FileGet and FilePut is a
                ' 1-based byte position in the file.
                FileOpen(1, OpenFileDialog1.FileName, OpenMode.Binary, OpenAccess.Default)

                ' Reads into rom starting at the first byte; nothing later in this handler uses
                ' rom.
                FileGet(1, rom, 1)

                ' Each branch writes three Hex2 results, in group, number and var order. The
                ' positions match the first position of the actorgr, actorno and actorvar pairs
                ' that the same entry's menu handler reads. For example, Zora's River writes at
                ' &H287705B, &H2877431 and &H287743F, exactly where its handler starts each pair.
                ' If Label1 matches no branch, nothing is written, yet the success message below
                ' still appears.
                If Label1.Text = "Stalfos Boss Room (121): Blue Warp" Then
                    FilePut(1, Hex2("0048"), &H27A5041)
                    FilePut(1, Hex2("005D"), &H27A5045)
                    FilePut(1, Hex2("0000"), &H27A5053)
                ElseIf Label1.Text = "Zora's Fountain: Lord Jabu-Jabu" Then
                    FilePut(1, Hex2("0040"), &H2940063)
                    FilePut(1, Hex2("005A"), &H2940095)
                    FilePut(1, Hex2("FFFF"), &H29400A3)
                ElseIf Label1.Text = "Sutaru (122): Dark Link" Then
                    FilePut(1, Hex2("0020"), &H2B58043)
                    FilePut(1, Hex2("0033"), &H2B58051)
                    FilePut(1, Hex2("0000"), &H2B5805F)
                ElseIf Label1.Text = "Bamboo Grass Test (117): Boonuru" Then
                    FilePut(1, Hex2("0154"), &H2D0305D)
                    FilePut(1, Hex2("01CA"), &H2D03065)
                    FilePut(1, Hex2("0000"), &H2D03073)
                ElseIf Label1.Text = "Lake Hylia: Square Signpost" Then
                    FilePut(1, Hex2("012F"), &H290506B)
                    FilePut(1, Hex2("0141"), &H29051ED)
                    FilePut(1, Hex2("0000"), &H29051FB)
                ElseIf Label1.Text = "Hyrule Field: Drawbridge Chains" Then
                    FilePut(1, Hex2("004A"), &H2801101)
                    FilePut(1, Hex2("002F"), &H2801081)
                    FilePut(1, Hex2("0000"), &H280110F)
                ElseIf Label1.Text = "Zora's Domain: Square Signpost" Then
                    FilePut(1, Hex2("012F"), &H292105D)
                    FilePut(1, Hex2("0141"), &H2921119)
                    FilePut(1, Hex2("0000"), &H2921127)
                ElseIf Label1.Text = "Fishing Pond: Clerk and Fish" Then
                    FilePut(1, Hex2("015B"), &H3345041)
                    FilePut(1, Hex2("00FE"), &H3345045)
                    FilePut(1, Hex2("0000"), &H3345053)
                ElseIf Label1.Text = "Lon-Lon Ranch: Crate" Then
                    FilePut(1, Hex2("0170"), &H2D9107F)
                    FilePut(1, Hex2("01A0"), &H2D91205)
                    FilePut(1, Hex2("0000"), &H2D91213)
                ElseIf Label1.Text = "Temple of Time: Warp Pad" Then
                    FilePut(1, Hex2("0061"), &H2B4F08F)
                    FilePut(1, Hex2("006E"), &H2B4F095)
                    FilePut(1, Hex2("0001"), &H2B4F0A3)
                ElseIf Label1.Text = "Kakariko Village: Hyrulean Guard" Then
                    FilePut(1, Hex2("0097"), &H283406D)
                    FilePut(1, Hex2("0178"), &H2834085)
                    FilePut(1, Hex2("0000"), &H2834093)
                ElseIf Label1.Text = "Kakariko Graveyard: Square Signpost" Then
                    FilePut(1, Hex2("012F"), &H284D06F)
                    FilePut(1, Hex2("0141"), &H284D169)
                    FilePut(1, Hex2("0000"), &H284D177)
                ElseIf Label1.Text = "Sacred Forest Meadow: Last Moblin" Then
                    FilePut(1, Hex2("0030"), &H28DF38B)
                    FilePut(1, Hex2("004B"), &H28DF435)
                    FilePut(1, Hex2("0000"), &H28DF443)
                ElseIf Label1.Text = "Death Mountain Crater: Warp Pad" Then
                    FilePut(1, Hex2("0061"), &H2A7C05F)
                    FilePut(1, Hex2("006E"), &H2A7C1C9)
                    FilePut(1, Hex2("0001"), &H2A7C1D7)
                ElseIf Label1.Text = "Great Fairy's Fountain 1: Great Fairy" Then
                    FilePut(1, Hex2("000A"), &H2F52089)
                    FilePut(1, Hex2("000B"), &H2F520B5)
                    FilePut(1, Hex2("0003"), &H2F520C3)
                ElseIf Label1.Text = "Deku Tree: Deku Baba" Then
                    FilePut(1, Hex2("0039"), &H1FD0047)
                    FilePut(1, Hex2("00C7"), &H1FD005D)
                    FilePut(1, Hex2("0001"), &H1FD006B)
                ElseIf Label1.Text = "Zora's River: Brown Boulders" Then
                    FilePut(1, Hex2("0163"), &H287705B)
                    FilePut(1, Hex2("0127"), &H2877431)
                    FilePut(1, Hex2("0002"), &H287743F)
                ElseIf Label1.Text = "Test Room: Collectable Ocarina of Time" Then
                    FilePut(1, Hex2("00DE"), &H2AFB055)
                    FilePut(1, Hex2("00F1"), &H2AFB0AD)
                    FilePut(1, Hex2("0003"), &H2AFB0BB)
                ElseIf Label1.Text = "Gerudo Valley: White Clothed Gerudo" Then
                    FilePut(1, Hex2("0116"), &H295B065)
                    FilePut(1, Hex2("0138"), &H295B16D)
                    FilePut(1, Hex2("0000"), &H295B17B)
                ElseIf Label1.Text = "Haunted Wasteland: Carpet Man" Then
                    FilePut(1, Hex2("0144"), &H2A0104B)
                    FilePut(1, Hex2("016A"), &H2A01071)
                    FilePut(1, Hex2("0000"), &H2A0107F)
                ElseIf Label1.Text = "Desert Colossus: Warp Pad" Then
                    FilePut(1, Hex2("0061"), &H29BE067)
                    FilePut(1, Hex2("006E"), &H29BE135)
                    FilePut(1, Hex2("0001"), &H29BE143)
                ElseIf Label1.Text = "Goron City: 3 Sided Statue" Then
                    FilePut(1, Hex2("00AF"), &H2AC605D)
                    FilePut(1, Hex2("015C"), &H2AC62F5)
                    FilePut(1, Hex2("0000"), &H2AC6303)
                ElseIf Label1.Text = "Dampè's Grave: Dampè" Then
                    FilePut(1, Hex2("0089"), &H32AA049)
                    FilePut(1, Hex2("0122"), &H32AA0E1)
                    FilePut(1, Hex2("0007"), &H32AA0EF)
                ElseIf Label1.Text = "Pre Stalfos Boss Room (120): Stalfos" Then
                    FilePut(1, Hex2("0032"), &H2794FE1)
                    FilePut(1, Hex2("0002"), &H2794FE5)
                    FilePut(1, Hex2("0001"), &H2794FF3)
                ElseIf Label1.Text = "Strongbox Warp (116): Arwing" Then
                    FilePut(1, Hex2("0000"), &H3515041)
                    FilePut(1, Hex2("013B"), &H3515045)
                    FilePut(1, Hex2("0000"), &H3515053)
                ElseIf Label1.Text = "Test Map (118): Ocarina Pedestal" Then
                    FilePut(1, Hex2("0068"), &H35B7011)
                    FilePut(1, Hex2("006E"), &H35B7015)
                    FilePut(1, Hex2("0000"), &H35B7023)
                End If
            End If
        Catch ex As Exception
            ' Any exception from opening, reading or writing ends up here. File 1 is closed so the
            ' next handler can reuse that number, and the success message is skipped.
            MsgBox("Error Number '" & Err.Number & "'  has occured: " & Err.Description, MsgBoxStyle.Critical, "RDP IS HUNG UP!!!! OH MY GOD!!!!")
            FileClose(1)
            Exit Sub
        End Try

        ' The file is closed before the message box, so the handle is released while the dialog is
        ' shown.
        FileClose(1)
        MessageBox.Show(Label1.Text & " set back to default successfully.", Label1.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

        GC.Collect()
        Exit Sub
    End Sub
''' <summary>
''' Shows the file picker. The result of ShowDialog is not checked; the other handlers only use
''' OpenFileDialog1.FileName later, when they open the file.
''' </summary>
Private Sub LoadROMToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadROMToolStripMenuItem2.Click
        OpenFileDialog1.ShowDialog()
        OpenFileDialog1.Dispose()

        Exit Sub
    End Sub
''' <summary>
''' Closes this window first, then moves focus to main.
''' </summary>
Private Sub QuitToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuitToolStripMenuItem1.Click
        Me.Close()
        main.Focus()
    End Sub
''' <summary>
''' Sets Label1 first, so defaults_Click can target this entry even when the read below is skipped.
''' </summary>
Private Sub ZorasRiverBrownBoulderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZorasRiverBrownBoulderToolStripMenuItem.Click
        Label1.Text = "Zora's River: Brown Boulders"

        ' Comparisons are evaluated left to right before Not. With an empty name, Length > 0 is
        ' False, which equals 0, so Not gives False and nothing is read. With a nonempty name the
        ' left side is True, and the block runs only if retrieve is also nonzero. And evaluates
        ' both sides.
        If Not OpenFileDialog1.FileName.Length > 0 = 0 And Not retrieve = 0 Then
            FileOpen(1, OpenFileDialog1.FileName, OpenMode.Binary, OpenAccess.Default)
            ' Each value is read as two consecutive positions, the first giving the leading hex
            ' digits. The group pair starts at the same position that defaults_Click writes for
            ' this entry.
            FileGet(1, actorgr1, &H287705B)
            FileGet(1, actorgr2, &H287705C)
            FileGet(1, actorno1, &H2877431)
            FileGet(1, actorno2, &H2877432)
            FileGet(1, actorvar1, &H287743F)
            FileGet(1, actorvar2, &H2877440)
            ' Only the second part is padded, so it always contributes two digits. For example, 1
            ' and &H27 become "1" & "27" = "127", and 1 and 5 become "105". The first part is not
            ' padded before the joined text goes to zerofill. TextBox1 holds the actorno pair,
            ' TextBox2 the actorgr pair and TextBox3 the actorvar pair.
            TextBox1.Text = zerofill(Hex(actorno1) & Hex(actorno2).PadLeft(2, "0"c))
            TextBox2.Text = zerofill(Hex(actorgr1) & Hex(actorgr2).PadLeft(2, "0"c))
            TextBox3.Text = zerofill(Hex(actorvar1) & Hex(actorvar2).PadLeft(2, "0"c))

        End If
        ' Runs whether or not the If block opened the file.
        FileClose(1)

    End Sub
''' <summary>
''' Same pattern as the Zora's River handler, using this entry's positions, which begin at
''' &amp;H283406D, &amp;H2834085 and &amp;H2834093.
''' </summary>
Private Sub KakarikoVillageHyruleanGuardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KakarikoVillageHyruleanGuardToolStripMenuItem.Click
        Label1.Text = "Kakariko Village: Hyrulean Guard"

        If Not OpenFileDialog1.FileName.Length > 0 = 0 And Not retrieve = 0 Then
            FileOpen(1, OpenFileDialog1.FileName, OpenMode.Binary, OpenAccess.Default)
            FileGet(1, actorgr1, &H283406D)
            FileGet(1, actorgr2, &H283406E)
            FileGet(1, actorno1, &H2834085)
            FileGet(1, actorno2, &H2834086)
            FileGet(1, actorvar1, &H2834093)
            FileGet(1, actorvar2, &H2834094)
            TextBox1.Text = zerofill(Hex(actorno1) & Hex(actorno2).PadLeft(2, "0"c))
            TextBox2.Text = zerofill(Hex(actorgr1) & Hex(actorgr2).PadLeft(2, "0"c))
            TextBox3.Text = zerofill(Hex(actorvar1) & Hex(actorvar2).PadLeft(2, "0"c))

        End If
        FileClose(1)
    End Sub
''' <summary>
''' Same read pattern. Here the number and var pairs sit far from the group pair, at &amp;H284D169
''' and &amp;H284D177 against &amp;H284D06F.
''' </summary>
Private Sub KakarikoGraveyardSquareSignpostToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KakarikoGraveyardSquareSignpostToolStripMenuItem.Click
        Label1.Text = "Kakariko Graveyard: Square Signpost"

        If Not OpenFileDialog1.FileName.Length > 0 = 0 And Not retrieve = 0 Then
            FileOpen(1, OpenFileDialog1.FileName, OpenMode.Binary, OpenAccess.Default)
            FileGet(1, actorgr1, &H284D06F)
            FileGet(1, actorgr2, &H284D070)
            FileGet(1, actorno1, &H284D169)
            FileGet(1, actorno2, &H284D16A)
            FileGet(1, actorvar1, &H284D177)
            FileGet(1, actorvar2, &H284D178)
            TextBox1.Text = zerofill(Hex(actorno1) & Hex(actorno2).PadLeft(2, "0"c))
            TextBox2.Text = zerofill(Hex(actorgr1) & Hex(actorgr2).PadLeft(2, "0"c))
            TextBox3.Text = zerofill(Hex(actorvar1) & Hex(actorvar2).PadLeft(2, "0"c))

        End If
        FileClose(1)
    End Sub
''' <summary>
''' Label text must stay identical to the first string compared in defaults_Click, or restoring this
''' entry silently writes nothing.
''' </summary>
Private Sub StalfosBossRoom121ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StalfosBossRoom121ToolStripMenuItem2.Click
        Label1.Text = "Stalfos Boss Room (121): Blue Warp"

        If Not OpenFileDialog1.FileName.Length > 0 = 0 And Not retrieve = 0 Then
            FileOpen(1, OpenFileDialog1.FileName, OpenMode.Binary, OpenAccess.Default)
            FileGet(1, actorgr1, &H27A5041)
            FileGet(1, actorgr2, &H27A5042)
            FileGet(1, actorno1, &H27A5045)
            FileGet(1, actorno2, &H27A5046)
            FileGet(1, actorvar1, &H27A5053)
            FileGet(1, actorvar2, &H27A5054)
            TextBox1.Text = zerofill(Hex(actorno1) & Hex(actorno2).PadLeft(2, "0"c))
            TextBox2.Text = zerofill(Hex(actorgr1) & Hex(actorgr2).PadLeft(2, "0"c))
            TextBox3.Text = zerofill(Hex(actorvar1) & Hex(actorvar2).PadLeft(2, "0"c))

        End If
        FileClose(1)
    End Sub
''' <summary>
''' Reads this entry's three pairs. defaults_Click writes "FFFF" through Hex2 at the var position
''' &amp;H29400A3 for this entry.
''' </summary>
Private Sub ZorasFountainLJJToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZorasFountainLJJToolStripMenuItem1.Click
        Label1.Text = "Zora's Fountain: Lord Jabu-Jabu"

        If Not OpenFileDialog1.FileName.Length > 0 = 0 And Not retrieve = 0 Then
            FileOpen(1, OpenFileDialog1.FileName, OpenMode.Binary, OpenAccess.Default)
            FileGet(1, actorgr1, &H2940063)
            FileGet(1, actorgr2, &H2940064)
            FileGet(1, actorno1, &H2940095)
            FileGet(1, actorno2, &H2940096)
            FileGet(1, actorvar1, &H29400A3)
            FileGet(1, actorvar2, &H29400A4)
            TextBox1.Text = zerofill(Hex(actorno1) & Hex(actorno2).PadLeft(2, "0"c))
            TextBox2.Text = zerofill(Hex(actorgr1) & Hex(actorgr2).PadLeft(2, "0"c))
            TextBox3.Text = zerofill(Hex(actorvar1) & Hex(actorvar2).PadLeft(2, "0"c))

        End If
        FileClose(1)
    End Sub
''' <summary>
''' The label text differs from the menu item's name, and defaults_Click matches on the label text,
''' so the two must stay in step when either is changed.
''' </summary>
Private Sub SutaruObsolete123DarkLinkToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SutaruObsolete123DarkLinkToolStripMenuItem.Click
        Label1.Text = "Sutaru (122): Dark Link"

        If Not OpenFileDialog1.FileName.Length > 0 = 0 And Not retrieve = 0 Then
            FileOpen(1, OpenFileDialog1.FileName, OpenMode.Binary, OpenAccess.Default)
            FileGet(1, actorgr1, &H2B58043)
            FileGet(1, actorgr2, &H2B58044)
            FileGet(1, actorno1, &H2B58051)
            FileGet(1, actorno2, &H2B58052)
            FileGet(1, actorvar1, &H2B5805F)
            FileGet(1, actorvar2, &H2B58060)
            TextBox1.Text = zerofill(Hex(actorno1) & Hex(actorno2).PadLeft(2, "0"c))
            TextBox2.Text = zerofill(Hex(actorgr1) & Hex(actorgr2).PadLeft(2, "0"c))
            TextBox3.Text = zerofill(Hex(actorvar1) & Hex(actorvar2).PadLeft(2, "0"c))

        End If
        FileClose(1)
    End Sub
End Class
