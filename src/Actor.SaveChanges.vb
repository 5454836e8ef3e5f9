' Writes user-entered actor values into fixed byte positions of a binary file chosen through
' OpenFileDialog1, and opens two helper tools from menu items. The save handler first checks that
' a level has been picked in Label1 and that TextBox1 and TextBox2 are filled. It then opens the
' file as file number 1, picks the positions by matching Label1.Text against a list of level
' names, and writes three values through Hex2, with TextBox3 falling back to "0000". Any exception
' closes file number 1 and skips the success message. The remaining handlers start an executable
' under zedir or bring up the axes form.
Partial Public Class Actor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each level branch writes three values at hard-coded absolute positions: TextBox2 as the
    ''' group, TextBox1 as the actor number and TextBox3 as an optional third value. In every branch
    ''' the TextBox3 position is the TextBox1 position plus &amp;HE. For example, in the first
    ''' branch &amp;H27A5045 + &amp;HE = &amp;H27A5053, and in the drawbridge branch &amp;H2801101 +
    ''' &amp;HE = &amp;H280110F. A new level entry can be checked against that spacing.
    ''' </summary>
    Private Sub savebox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles savebox.Click
        Try
            ' Label1 still showing its prompt means no level has been picked, so there are no
            ' positions to write to. The check is exact text equality, so any other label text
            ' passes.
            If Label1.Text = "Choose a level!" Then
                MessageBox.Show("Select a level!", "TLB Exception on load", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            ElseIf TextBox1.Text = "" Then
                MessageBox.Show("Please input remaining values (Actor Number and Group are required).", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            ElseIf TextBox2.Text = "" Then
                MessageBox.Show("Please input remaining values (Actor Number and Group are required).", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                ' Binary mode allows reading and writing at any byte position of the file. The
                ' path is taken as-is from OpenFileDialog1.FileName, and an empty or unusable path
                ' makes FileOpen throw into the Catch block. File number 1 is shared with the
                ' Catch block and the FileClose below, so it must not already be open when this
                ' runs.
                FileOpen(1, OpenFileDialog1.FileName, OpenMode.Binary)
                ' Reads from the start of file number 1 into rom. How many bytes are read depends
                ' on the declared type of rom.
                FileGet(1, rom)
                ' Levels are chosen by exact match on Label1.Text, so each string here must equal
                ' the label's text character for character, including the accented letters in the
                ' grave entry. If the text matches no branch, nothing is written, yet the success
                ' message below still appears.
                If Label1.Text = "Stalfos Boss Room (121): Blue Warp" Then
                    ' In Binary mode FilePut's third argument is a 1-based byte position, so every
                    ' offset in this list is an absolute position in the file. What Hex2 returns
                    ' decides how many bytes land at each position.
                    FilePut(1, Hex2(TextBox2.Text), &H27A5041)
                    FilePut(1, Hex2(TextBox1.Text), &H27A5045)
                    ' An empty TextBox3 writes Hex2("0000") instead, so the third position is
                    ' overwritten in every branch that matches.
                    If TextBox3.Text = "" Then
                        FilePut(1, Hex2("0000"), &H27A5053)
                    Else
                        FilePut(1, Hex2(TextBox3.Text), &H27A5053)
                    End If
                ElseIf Label1.Text = "Bamboo Grass Test (117): Boonuru" Then
                    FilePut(1, Hex2(TextBox2.Text), &H2D0305D)
                    FilePut(1, Hex2(TextBox1.Text), &H2D03065)
                    If TextBox3.Text = "" Then
                        FilePut(1, Hex2("0000"), &H2D03073)
                    Else
                        FilePut(1, Hex2(TextBox3.Text), &H2D03073)
                    End If
                ElseIf Label1.Text = "Sutaru (122): Dark Link" Then
                    FilePut(1, Hex2(TextBox2.Text), &H2B58043)
                    FilePut(1, Hex2(TextBox1.Text), &H2B58051)
                    If TextBox3.Text = "" Then
                        FilePut(1, Hex2("0000"), &H2B5805F)
                    Else
                        FilePut(1, Hex2(TextBox3.Text), &H2B5805F)
                    End If
                ElseIf Label1.Text = "Zora's Fountain: Lord Jabu-Jabu" Then
                    FilePut(1, Hex2(TextBox2.Text), &H2940063)
                    FilePut(1, Hex2(TextBox1.Text), &H2940095)
                    If TextBox3.Text = "" Then
                        FilePut(1, Hex2("0000"), &H29400A3)
                    Else
                        FilePut(1, Hex2(TextBox3.Text), &H29400A3)
                    End If
                ElseIf Label1.Text = "Lake Hylia: Square Signpost" Then
                    FilePut(1, Hex2(TextBox2.Text), &H290506B)
                    FilePut(1, Hex2(TextBox1.Text), &H29051ED)
                    If TextBox3.Text = "" Then
                        FilePut(1, Hex2("0000"), &H29051FB)
                    Else
                        FilePut(1, Hex2(TextBox3.Text), &H29051FB)
                    End If
                ElseIf Label1.Text = "Hyrule Field: Drawbridge Chains" Then
                    ' Here the number is written before the group. The order does not matter
                    ' because every FilePut gives its own position.
                    FilePut(1, Hex2(TextBox1.Text), &H2801101)
                    ' Group and number positions are not a fixed distance apart across levels:
                    ' here they are &H80 apart, and in the first branch 4. Each pair must
                    ' therefore be entered as listed rather than computed from the other.
                    FilePut(1, Hex2(TextBox2.Text), &H2801081)
                    If TextBox3.Text = "" Then
                        FilePut(1, Hex2("0000"), &H280110F)
                    Else
                        FilePut(1, Hex2(TextBox3.Text), &H280110F)
                    End If
                ElseIf Label1.Text = "Zora's Domain: Square Signpost" Then
                    FilePut(1, Hex2(TextBox2.Text), &H292105D)
                    FilePut(1, Hex2(TextBox1.Text), &H2921119)
                    If TextBox3.Text = "" Then
                        FilePut(1, Hex2("0000"), &H2921127)
                    Else
                        FilePut(1, Hex2(TextBox3.Text), &H2921127)
                    End If
                ElseIf Label1.Text = "Fishing Pond: Clerk and Fish" Then
                    FilePut(1, Hex2(TextBox2.Text), &H3345041)
                    FilePut(1, Hex2(TextBox1.Text), &H3345045)
                    If TextBox3.Text = "" Then
                        FilePut(1, Hex2("0000"), &H3345053)
                    Else
                        FilePut(1, Hex2(TextBox3.Text), &H3345053)
                    End If
                    'Begin Version 2 Actor List
                ElseIf Label1.Text = "Lon-Lon Ranch: Crate" Then
                    FilePut(1, Hex2(TextBox2.Text), &H2D9107F)
                    FilePut(1, Hex2(TextBox1.Text), &H2D91205)
                    If TextBox3.Text = "" Then
                        FilePut(1, Hex2("0000"), &H2D91213)
                    Else
                        FilePut(1, Hex2(TextBox3.Text), &H2D91213)
                    End If
                ElseIf Label1.Text = "Temple of Time: Warp Pad" Then
                    FilePut(1, Hex2(TextBox2.Text), &H2B4F08F)
                    FilePut(1, Hex2(TextBox1.Text), &H2B4F095)
                    If TextBox3.Text = "" Then
                        FilePut(1, Hex2("0000"), &H2B4F0A3)
                    Else
                        FilePut(1, Hex2(TextBox3.Text), &H2B4F0A3)
                    End If
                ElseIf Label1.Text = "Kakariko Village: Hyrulean Guard" Then
                    FilePut(1, Hex2(TextBox2.Text), &H283406D)
                    FilePut(1, Hex2(TextBox1.Text), &H2834085)
                    If TextBox3.Text = "" Then
                        FilePut(1, Hex2("0000"), &H2834093)
                    Else
                        FilePut(1, Hex2(TextBox3.Text), &H2834093)
                    End If
                ElseIf Label1.Text = "Kakariko Graveyard: Square Signpost" Then
                    FilePut(1, Hex2(TextBox2.Text), &H284D06F)
                    FilePut(1, Hex2(TextBox1.Text), &H284D169)
                    If TextBox3.Text = "" Then
                        FilePut(1, Hex2("0000"), &H284D177)
                    Else
                        FilePut(1, Hex2(TextBox3.Text), &H284D177)
                    End If
                ElseIf Label1.Text = "Sacred Forest Meadow: Last Moblin" Then
                    FilePut(1, Hex2(TextBox2.Text), &H28DF38B)
                    FilePut(1, Hex2(TextBox1.Text), &H28DF435)
                    If TextBox3.Text = "" Then
                        FilePut(1, Hex2("0000"), &H28DF443)
                    Else
                        FilePut(1, Hex2(TextBox3.Text), &H28DF443)
                    End If
                ElseIf Label1.Text = "Death Mountain Crater: Warp Pad" Then
                    FilePut(1, Hex2(TextBox2.Text), &H2A7C05F)
                    FilePut(1, Hex2(TextBox1.Text), &H2A7C1C9)
                    If TextBox3.Text = "" Then
                        FilePut(1, Hex2("0000"), &H2A7C1D7)
                    Else
                        FilePut(1, Hex2(TextBox3.Text), &H2A7C1D7)
                    End If
                ElseIf Label1.Text = "Great Fairy's Fountain 1: Great Fairy" Then
                    FilePut(1, Hex2(TextBox2.Text), &H2F52089)
                    FilePut(1, Hex2(TextBox1.Text), &H2F520B5)
                    If TextBox3.Text = "" Then
                        FilePut(1, Hex2("0000"), &H2F520C3)
                    Else
                        FilePut(1, Hex2(TextBox3.Text), &H2F520C3)
                    End If
                ElseIf Label1.Text = "Deku Tree: Deku Baba" Then
                    FilePut(1, Hex2(TextBox2.Text), &H1FD0047)
                    FilePut(1, Hex2(TextBox1.Text), &H1FD005D)
                    If TextBox3.Text = "" Then
                        FilePut(1, Hex2("0000"), &H1FD006B)
                    Else
                        FilePut(1, Hex2(TextBox3.Text), &H1FD006B)
                    End If
                ElseIf Label1.Text = "Zora's River: Brown Boulders" Then
                    FilePut(1, Hex2(TextBox2.Text), &H287705B)
                    FilePut(1, Hex2(TextBox1.Text), &H2877431)
                    If TextBox3.Text = "" Then
                        FilePut(1, Hex2("0000"), &H287743F)
                    Else
                        FilePut(1, Hex2(TextBox3.Text), &H287743F)
                    End If
                ElseIf Label1.Text = "Test Room: Collectable Ocarina of Time" Then
                    FilePut(1, Hex2(TextBox2.Text), &H2AFB055)
                    FilePut(1, Hex2(TextBox1.Text), &H2AFB0AD)
                    If TextBox3.Text = "" Then
                        FilePut(1, Hex2("0000"), &H2AFB0BB)
                    Else
                        FilePut(1, Hex2(TextBox3.Text), &H2AFB0BB)
                    End If
                ElseIf Label1.Text = "Gerudo Valley: White Clothed Gerudo" Then
                    FilePut(1, Hex2(TextBox2.Text), &H295B065)
                    FilePut(1, Hex2(TextBox1.Text), &H295B16D)
                    If TextBox3.Text = "" Then
                        FilePut(1, Hex2("0000"), &H295B17B)
                    Else
                        FilePut(1, Hex2(TextBox3.Text), &H295B17B)
                    End If
                ElseIf Label1.Text = "Haunted Wasteland: Carpet Man" Then
                    FilePut(1, Hex2(TextBox2.Text), &H2A0104B)
                    FilePut(1, Hex2(TextBox1.Text), &H2A01071)
                    If TextBox3.Text = "" Then
                        FilePut(1, Hex2("0000"), &H2A0107F)
                    Else
                        FilePut(1, Hex2(TextBox3.Text), &H2A0107F)
                    End If
                ElseIf Label1.Text = "Desert Colossus: Warp Pad" Then
                    FilePut(1, Hex2(TextBox2.Text), &H29BE067)
                    FilePut(1, Hex2(TextBox1.Text), &H29BE135)
                    If TextBox3.Text = "" Then
                        FilePut(1, Hex2("0000"), &H29BE143)
                    Else
                        FilePut(1, Hex2(TextBox3.Text), &H29BE143)
                    End If
                ElseIf Label1.Text = "Goron City: 3 Sided Statue" Then
                    FilePut(1, Hex2(TextBox2.Text), &H2AC605D)
                    FilePut(1, Hex2(TextBox1.Text), &H2AC62F5)
                    If TextBox3.Text = "" Then
                        FilePut(1, Hex2("0000"), &H2AC6303)
                    Else
                        FilePut(1, Hex2(TextBox3.Text), &H2AC6303)
                    End If
                ElseIf Label1.Text = "Dampè's Grave: Dampè" Then
                    FilePut(1, Hex2(TextBox2.Text), &H32AA049)
                    FilePut(1, Hex2(TextBox1.Text), &H32AA0E1)
                    If TextBox3.Text = "" Then
                        FilePut(1, Hex2("0000"), &H32AA0EF)
                    Else
                        FilePut(1, Hex2(TextBox3.Text), &H32AA0EF)
                    End If
                ElseIf Label1.Text = "Pre Stalfos Boss Room (120): Stalfos" Then
                    FilePut(1, Hex2(TextBox2.Text), &H2794FE1)
                    FilePut(1, Hex2(TextBox1.Text), &H2794FE5)
                    If TextBox3.Text = "" Then
                        FilePut(1, Hex2("0000"), &H2794FF3)
                    Else
                        FilePut(1, Hex2(TextBox3.Text), &H2794FF3)
                    End If
                ElseIf Label1.Text = "Strongbox Warp (116): Arwing" Then
                    FilePut(1, Hex2(TextBox2.Text), &H3515041)
                    FilePut(1, Hex2(TextBox1.Text), &H3515045)
                    If TextBox3.Text = "" Then
                        FilePut(1, Hex2("0000"), &H3515053)
                    Else
                        FilePut(1, Hex2(TextBox3.Text), &H3515053)
                    End If
                ElseIf Label1.Text = "Test Map (118): Ocarina Pedestal" Then
                    FilePut(1, Hex2(TextBox2.Text), &H35B7011)
                    FilePut(1, Hex2(TextBox1.Text), &H35B7015)
                    If TextBox3.Text = "" Then
                        FilePut(1, Hex2("0000"), &H35B7023)
                    Else
                        FilePut(1, Hex2(TextBox3.Text), &H35B7023)
                    End If
                End If
            End If
        Catch MyErrorInfo As Exception
            ' Reports the VB error number and description of the failure, then closes file number
            ' 1 and leaves. A failure anywhere in the Try block therefore never reaches the
            ' success message.
            MsgBox("Error Number '" & Err.Number & "'  has occured: " & Err.Description, vbCritical, "RDP IS HUNG UP!!!! OH MY GOD!!!!")
            FileClose(1)
            Exit Sub
        End Try
        ' Closing releases file number 1 after the writes. Without it, the next save click would
        ' fail in FileOpen because the number would still be in use.
        FileClose(1)
        ' Reached by every path that did not exit early, including a level text that matched no
        ' branch, in which case nothing was written.
        MessageBox.Show(Label1.Text & " replaced successfully.", Label1.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' Forces a full garbage collection after the save. The file is already closed at this
        ' point, so this does not affect what was written.
        GC.Collect()
    End Sub

    Private Sub ByteswapperToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ByteswapperToolStripMenuItem.Click
        Try
            ' Builds the path by joining zedir and the file name with a forward slash. If the file
            ' is missing or cannot start, Process.Start throws and the Catch block reports it.
            Process.Start(zedir & "/slimbswap.exe")
        Catch MyErrorInfo As Exception
            MsgBox("Error Number '" & Err.Number & "'  has occured: " & Err.Description, vbCritical, "RDP IS HUNG UP!!!! OH MY GOD!!!!")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Does the same as the menu handler below. This method has no Handles clause, so it runs only
    ''' if some other code attaches it to an event.
    ''' </summary>
    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        axes.Show()
        axes.Focus()
    End Sub

    ''' <summary>
    ''' Show makes the axes form visible, and Focus then gives it keyboard input. Clicking again
    ''' while the form is open brings the same form forward instead of creating another.
    ''' </summary>
    Private Sub ActorPositionerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActorPositionerToolStripMenuItem.Click
        axes.Show()
        axes.Focus()
    End Sub

End Class
