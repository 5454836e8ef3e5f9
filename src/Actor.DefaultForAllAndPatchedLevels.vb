' Restores and inspects actor entries at fixed byte positions in the ROM file chosen through
' OpenFileDialog1, using file number 1 for every open. Button3 writes a fixed group, number and
' variable value for each listed level, and the three menu handlers each check a patch marker and
' then read those same three fields back into TextBox1 to TextBox3 for one level.
' NaToolStripMenuItem makes a listed path the working ROM and enables the buttons, and Button4
' starts the program stored under pj64path with that ROM. Each handler that opens file 1 closes it
' again on every exit path, so the number is free for the next handler.
Imports Project1.ZEGlobalFuncs

Partial Public Class Actor
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Each block below writes three values for one level. The menu handlers further down read the
    ''' first position of a block as the actor group, the second as the actor number and the third
    ''' as the variable. If no ROM was chosen, FileOpen fails on the empty file name and the Catch
    ''' reports it.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        'Set the ROM back to default for all actors.
        Try
            ' Binary-mode positions in FileGet and FilePut start at 1, so position &H27A5041 is
            ' byte 0x27A5040 when counted from zero.
            FileOpen(1, OpenFileDialog1.FileName, OpenMode.Binary)
            ' Reads from the first byte into rom, and how much is read depends on how rom is
            ' declared. The writes below go straight to the file, not through rom.
            FileGet(1, rom, 1)

            'Puppy 49
            FilePut(1, Hex2("0048"), &H27A5041)
            FilePut(1, Hex2("005D"), &H27A5045)
            FilePut(1, Hex2("0000"), &H27A5053)

            'Ilias House 64
            FilePut(1, Hex2("0040"), &H2940063)
            FilePut(1, Hex2("005A"), &H2940095)
            FilePut(1, Hex2("FFFF"), &H29400A3)

            'Romani Ranch 79
            FilePut(1, Hex2("0020"), &H2B58043)
            FilePut(1, Hex2("0033"), &H2B58051)
            FilePut(1, Hex2("0000"), &H2B5805F)

            'Cremia's Husband 2 88
            FilePut(1, Hex2("0154"), &H2D0305D)
            FilePut(1, Hex2("01CA"), &H2D03065)
            FilePut(1, Hex2("0000"), &H2D03073)

            'Talon 14
            FilePut(1, Hex2("012F"), &H290506B)
            FilePut(1, Hex2("0141"), &H29051ED)
            FilePut(1, Hex2("0000"), &H29051FB)

            'Snowhead BOSS - Gibdo 20
            FilePut(1, Hex2("004A"), &H2801101)
            FilePut(1, Hex2("002F"), &H2801081)
            FilePut(1, Hex2("0000"), &H280110F)

            'Snowhead Boss Room - Talon 14
            FilePut(1, Hex2("012F"), &H292105D)
            FilePut(1, Hex2("0141"), &H2921119)
            FilePut(1, Hex2("0000"), &H2921127)

            'Stalfos BOSS gif - Pig 109
            FilePut(1, Hex2("015B"), &H3345041)
            FilePut(1, Hex2("00FE"), &H3345045)
            FilePut(1, Hex2("0000"), &H3345053)

            'Inside Tree - Epona from Ingo 101
            FilePut(1, Hex2("0170"), &H2D9107F)
            FilePut(1, Hex2("01A0"), &H2D91205)
            FilePut(1, Hex2("0000"), &H2D91213)

            'Clocktown - Goron 97 OoV
            FilePut(1, Hex2("0061"), &H2B4F08F)
            FilePut(1, Hex2("006E"), &H2B4F095)
            FilePut(1, Hex2("0001"), &H2B4F0A3)

            'Anju and Kafei Pre
            FilePut(1, Hex2("0097"), &H283406D)
            FilePut(1, Hex2("0178"), &H2834085)
            FilePut(1, Hex2("0000"), &H2834093)

            'Pre Marine Research Spot - Scientist 67
            FilePut(1, Hex2("012F"), &H284D06F)
            FilePut(1, Hex2("0141"), &H284D169)
            FilePut(1, Hex2("0000"), &H284D177)

            'Stone 34
            FilePut(1, Hex2("0030"), &H28DF38B)
            FilePut(1, Hex2("004B"), &H28DF435)
            FilePut(1, Hex2("0000"), &H28DF443)

            'Romani Ranch 1:00AM - Malon in Silver 97 Moving/Singing 2
            FilePut(1, Hex2("0061"), &H2A7C05F)
            FilePut(1, Hex2("006E"), &H2A7C1C9)
            FilePut(1, Hex2("0001"), &H2A7C1D7)

            'Obsidian Night - Moon Boy 10
            FilePut(1, Hex2("000A"), &H2F52089)
            FilePut(1, Hex2("000B"), &H2F520B5)
            FilePut(1, Hex2("0003"), &H2F520C3)

            'SJE Exterior Night - Bear 57
            FilePut(1, Hex2("0039"), &H1FD0047)
            FilePut(1, Hex2("00C7"), &H1FD005D)
            FilePut(1, Hex2("0001"), &H1FD006B)

            'SJE Exterior Day - Balloonist 1
            FilePut(1, Hex2("0163"), &H287705B)
            FilePut(1, Hex2("0127"), &H2877431)
            FilePut(1, Hex2("0002"), &H287743F)

            'Gold Skulltula 326
            FilePut(1, Hex2("00DE"), &H2AFB055)
            FilePut(1, Hex2("00F1"), &H2AFB0AD)
            FilePut(1, Hex2("0003"), &H2AFB0BB)

            'Gyorg Pre - Sealed Gate day 68
            FilePut(1, Hex2("0116"), &H295B065)
            FilePut(1, Hex2("0138"), &H295B16D)
            FilePut(1, Hex2("0000"), &H295B17B)

            'Gyorg Pre - Sealed Gate night 88
            FilePut(1, Hex2("0144"), &H2A0104B)
            FilePut(1, Hex2("016A"), &H2A01071)
            FilePut(1, Hex2("0000"), &H2A0107F)

            'Deku Playground Day - Goron 97 OoV moving
            FilePut(1, Hex2("0061"), &H29BE067)
            FilePut(1, Hex2("006E"), &H29BE135)
            FilePut(1, Hex2("0001"), &H29BE143)

            'Stone Tower Before - Possessed Gurgling 175
            FilePut(1, Hex2("00AF"), &H2AC605D)
            FilePut(1, Hex2("015C"), &H2AC62F5)
            FilePut(1, Hex2("0000"), &H2AC6303)

            'Pre-Moon - Captain Keeta 137
            FilePut(1, Hex2("0089"), &H32AA049)
            FilePut(1, Hex2("0122"), &H32AA0E1)
            FilePut(1, Hex2("0007"), &H32AA0EF)

            'Pre Stalfos Boss Room 120
            FilePut(1, Hex2("0032"), &H2794FE1)
            FilePut(1, Hex2("0002"), &H2794FE5)
            FilePut(1, Hex2("0001"), &H2794FF3)

            'Strongbox Warp 116
            FilePut(1, Hex2("0000"), &H3515041)
            FilePut(1, Hex2("013B"), &H3515045)
            FilePut(1, Hex2("0000"), &H3515053)

            'Test Map 118
            FilePut(1, Hex2("0068"), &H35B7011)
            FilePut(1, Hex2("006E"), &H35B7015)
            FilePut(1, Hex2("0000"), &H35B7023)

        Catch ex As Exception
            ' Err describes the same exception as ex. Closing file 1 frees the number for later
            ' handlers, and Exit Sub skips the success message, so a failure partway leaves the
            ' earlier blocks already written.
            MsgBox("Error Number '" & Err.Number & "'  has occured: " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "RDP IS HUNG UP!!!! OH MY GOD!!!!")
            FileClose(1)
            Exit Sub
        End Try
        ' This is reached only when every write succeeded.
        FileClose(1)
        MessageBox.Show("All supported levels' actors set back to default successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
        GC.Collect()
        Exit Sub
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Try
            ' If GetString returns Nothing or an empty string, the comparison below is True,
            ' because VB treats Nothing as "" when comparing it with a string.
            Dim path As Object = inifile.GetString("settings", "pj64path", Nothing)
            If path = "" Then
                Dialog1.Show()
            Else
                ' Wraps the ROM path in quotes so a path with spaces reaches the program as one
                ' argument.
                System.Diagnostics.Process.Start(path, " """ & OpenFileDialog1.FileName & """")
            End If
        Catch ex As Exception
            ' Any failure to start the program, such as a path that does not exist, also falls
            ' back to Dialog1.
            Dialog1.Show()
        End Try
    End Sub

    Private Sub NaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NaToolStripMenuItem.Click
        'This serves as the open system for Loadtoolstrip
        If NaToolStripMenuItem.Text = "" Then
            Exit Sub
        End If

        ' The menu text becomes the ROM path that every other handler in this class opens through
        ' OpenFileDialog1.FileName.
        OpenFileDialog1.FileName = NaToolStripMenuItem.Text
        good = True
        workname = OpenFileDialog1.FileName
        savebox.Enabled = True
        defaults.Enabled = True
        Button2.Enabled = True
        Button3.Enabled = True
        Button4.Enabled = True
        lr.Hide()

    End Sub

    Private Sub PreStalfosBossRoom120ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreStalfosBossRoom120ToolStripMenuItem.Click
        Try
            ' An empty FileName means no ROM is loaded. The handler exits before FileOpen, so
            ' there is nothing to close on that path.
            If OpenFileDialog1.FileName.Length > 0 Then
                FileOpen(1, OpenFileDialog1.FileName, OpenMode.Binary)
                ' The marker value at this position decides whether the level's actor fields can
                ' be read.
                FileGet(1, patchtest, &H2794FA1) 'Read if it's been patched before.
            Else
                MessageBox.Show("Please load a ROM first so I can check if it's patched!", "First things first", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Exit Sub
            End If
            ' Any value other than 22 stops here, and file 1 is closed because it was opened
            ' above.
            If patchtest <> 22 Then
                MessageBox.Show("This ROM has not been patched to add an actor to this level (do so in ROM Fixes).", "First things first", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                FileClose(1)
                Exit Sub
            End If
            ' When retrieve is not True the three fields are not read and the text boxes keep
            ' their contents, but Label1 is still updated below.
            If OpenFileDialog1.FileName.Length > 0 And retrieve = True Then
                ' Each field is two consecutive bytes, read high byte first, at the same three
                ' positions Button3 writes for this level.
                FileGet(1, actorgr1, &H2794FE1)
                FileGet(1, actorgr2, &H2794FE2)
                FileGet(1, actorno1, &H2794FE5)
                FileGet(1, actorno2, &H2794FE6)
                FileGet(1, actorvar1, &H2794FF3)
                FileGet(1, actorvar2, &H2794FF4)
                ' Only the low byte is padded to two digits. For example, bytes 0x00 and 0x02 give
                ' "0" & "02" = "002", which is what zerofill receives.
                TextBox1.Text = zerofill(Hex(actorno1) & Hex(actorno2).PadLeft(2, "0"c))
                TextBox2.Text = zerofill(Hex(actorgr1) & Hex(actorgr2).PadLeft(2, "0"c))
                TextBox3.Text = zerofill(Hex(actorvar1) & Hex(actorvar2).PadLeft(2, "0"c))
            End If
            ' The label is set whether or not the fields were read.
            Label1.Text = "Pre Stalfos Boss Room (120): Stalfos"
            FileClose(1)
            GC.Collect()
            Exit Sub
        Catch ex As Exception
            ' Closing file 1 here also covers failures after FileOpen, such as a read past the end
            ' of a short file.
            MsgBox("A critical error has occured: " & ex.Message & " Aborting operation.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "RDP IS HUNG UP!!!! OH MY GOD!!!!")
            FileClose(1)
            Exit Sub
        End Try
    End Sub

    Private Sub StrongboxWarpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StrongboxWarpToolStripMenuItem.Click
        'Strongbox warp
        Try
            If OpenFileDialog1.FileName.Length > 0 Then
                FileOpen(1, OpenFileDialog1.FileName, OpenMode.Binary)
                ' The marker for this level is checked at &H3545001, which is separate from the
                ' three field positions read below.
                FileGet(1, patchtest, &H3545001) 'Read if it's been patched before.
            Else
                MessageBox.Show("Please load a ROM first so I can check if it's patched!", "First things first", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Exit Sub
            End If
            ' A non-22 marker closes file 1 and stops before any field is read.
            If patchtest <> 22 Then
                MessageBox.Show("This ROM has not been patched to add an actor to this level (do so in ROM Fixes).", "First things first", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                FileClose(1)
                Exit Sub
            End If
            ' The group, number and variable positions below are the same ones Button3 writes in
            ' its Strongbox Warp block.
            If OpenFileDialog1.FileName.Length > 0 And retrieve = True Then
                FileGet(1, actorgr1, &H3515041)
                FileGet(1, actorgr2, &H3515042)
                FileGet(1, actorno1, &H3515045)
                FileGet(1, actorno2, &H3515046)
                FileGet(1, actorvar1, &H3515053)
                FileGet(1, actorvar2, &H3515054)
                ' As above, the high byte is not padded. Bytes 0x01 and 0x3B would give "13B"
                ' before zerofill.
                TextBox1.Text = zerofill(Hex(actorno1) & Hex(actorno2).PadLeft(2, "0"c))
                TextBox2.Text = zerofill(Hex(actorgr1) & Hex(actorgr2).PadLeft(2, "0"c))
                TextBox3.Text = zerofill(Hex(actorvar1) & Hex(actorvar2).PadLeft(2, "0"c))
            End If
            ' Set even when retrieve is False, so the label can name a level whose fields are not
            ' shown.
            Label1.Text = "Strongbox Warp (116): Arwing"
            FileClose(1)
            GC.Collect()
            Exit Sub
        Catch ex As Exception
            MsgBox("A critical error has occured: " & ex.Message & " Aborting operation.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "RDP IS HUNG UP!!!! OH MY GOD!!!!")
            FileClose(1)
            Exit Sub
        End Try
    End Sub

    Private Sub TestMap118OcarinaPedestalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestMap118OcarinaPedestalToolStripMenuItem.Click
        'Ocarina Pedestal (Test Map).
        Try
            If OpenFileDialog1.FileName.Length > 0 Then
                FileOpen(1, OpenFileDialog1.FileName, OpenMode.Binary)
                ' Marker position for the Test Map. It must hold 22 before the Ocarina Pedestal
                ' fields are read.
                FileGet(1, patchtest, &H35B6FD1) 'Read if it's been patched before.
            Else
                MessageBox.Show("Please load a ROM first so I can check if it's patched!", "First things first", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Exit Sub
            End If
            ' On a mismatch, file 1 is closed here because it was opened above.
            If patchtest <> 22 Then
                MessageBox.Show("This ROM has not been patched to add an actor to this level (do so in ROM Fixes).", "First things first", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                FileClose(1)
                Exit Sub
            End If
            ' The reads mirror the Test Map block in Button3, group at &H35B7011, number at
            ' &H35B7015 and variable at &H35B7023.
            If OpenFileDialog1.FileName.Length > 0 And retrieve = True Then
                FileGet(1, actorgr1, &H35B7011)
                FileGet(1, actorgr2, &H35B7012)
                FileGet(1, actorno1, &H35B7015)
                FileGet(1, actorno2, &H35B7016)
                FileGet(1, actorvar1, &H35B7023)
                FileGet(1, actorvar2, &H35B7024)
                TextBox1.Text = zerofill(Hex(actorno1) & Hex(actorno2).PadLeft(2, "0"c))
                TextBox2.Text = zerofill(Hex(actorgr1) & Hex(actorgr2).PadLeft(2, "0"c))
                TextBox3.Text = zerofill(Hex(actorvar1) & Hex(actorvar2).PadLeft(2, "0"c))
            End If
            ' Updated regardless of retrieve, like the other two level handlers.
            Label1.Text = "Test Map (118): Ocarina Pedestal"
            FileClose(1)
            GC.Collect()
            Exit Sub
        Catch ex As Exception
            ' Reports the exception message and closes file 1 so the next open of number 1 does
            ' not fail.
            MsgBox("A critical error has occured: " & ex.Message & " Aborting operation.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "RDP IS HUNG UP!!!! OH MY GOD!!!!")
            FileClose(1)
            Exit Sub
        End Try
    End Sub

End Class
