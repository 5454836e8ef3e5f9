' Menu handlers for the actor form. The two preset handlers each set Label1's caption. Then, when
' OpenFileDialog1 holds a file name and retrieve is true, they open that file in binary mode as
' file number 1 and read six values at fixed positions. These are shown as hex pairs: actorno in
' TextBox1, actorgr in TextBox2 and actorvar in TextBox3. The other handlers show and focus
' ActorList, and closing the form hands focus back to main.
Partial Public Class Actor
    Inherits System.Windows.Forms.Form

    Private Sub GreatFairysFountain1GreatFairyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GreatFairysFountain1GreatFairyToolStripMenuItem.Click
        Label1.Text = "Great Fairy's Fountain 1: Great Fairy"
        If (OpenFileDialog1.FileName.Length > 0) And retrieve Then
            FileOpen(1, OpenFileDialog1.FileName, OpenMode.Binary, OpenAccess.Default)
            ' Each pair is read from two adjacent positions, and the first read supplies the
            ' leading hex digits of the shown value.
            FileGet(1, actorgr1, &H2F52089)
            FileGet(1, actorgr2, &H2F5208A)
            FileGet(1, actorno1, &H2F520B5)
            FileGet(1, actorno2, &H2F520B6)
            FileGet(1, actorvar1, &H2F520C3)
            FileGet(1, actorvar2, &H2F520C4)
            ' Only the second value of a pair is padded to two digits, so values 1 and &HA join as
            ' "10A" before zerofill.
            TextBox1.Text = ZEGlobalFuncs.zerofill(Hex(actorno1) & Hex(actorno2).PadLeft(2, "0"c))
            TextBox2.Text = ZEGlobalFuncs.zerofill(Hex(actorgr1) & Hex(actorgr2).PadLeft(2, "0"c))
            TextBox3.Text = ZEGlobalFuncs.zerofill(Hex(actorvar1) & Hex(actorvar2).PadLeft(2, "0"c))
        End If
        ' This runs whether or not the file was opened above.
        FileClose(1)
    End Sub

    Private Sub InsideTheDekuTreeDekuBabaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsideTheDekuTreeDekuBabaToolStripMenuItem.Click
        Label1.Text = "Deku Tree: Deku Baba"
        If (OpenFileDialog1.FileName.Length > 0) And retrieve Then
            FileOpen(1, OpenFileDialog1.FileName, OpenMode.Binary, OpenAccess.Default)
            ' These reads follow the fountain preset's layout, starting from a different base
            ' position.
            FileGet(1, actorgr1, &H1FD0047)
            FileGet(1, actorgr2, &H1FD0048)
            FileGet(1, actorno1, &H1FD005D)
            FileGet(1, actorno2, &H1FD005E)
            FileGet(1, actorvar1, &H1FD006B)
            FileGet(1, actorvar2, &H1FD006C)
            TextBox1.Text = ZEGlobalFuncs.zerofill(Hex(actorno1) & Hex(actorno2).PadLeft(2, "0"c))
            TextBox2.Text = ZEGlobalFuncs.zerofill(Hex(actorgr1) & Hex(actorgr2).PadLeft(2, "0"c))
            TextBox3.Text = ZEGlobalFuncs.zerofill(Hex(actorvar1) & Hex(actorvar2).PadLeft(2, "0"c))
        End If
        FileClose(1)
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Try
            ActorList.Show()
            ActorList.Focus()
        Catch ex As Exception
            MsgBox("Error Number '" & Err.Number & "'  has occured: " & Err.Description, MsgBoxStyle.Critical, "RDP IS HUNG UP!!!! OH MY GOD!!!!")
        End Try
    End Sub

    Private Sub ActorListToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActorListToolStripMenuItem2.Click
        Try
            ActorList.Show()
            ActorList.Focus()
        Catch ex As InvalidOperationException
            MsgBox("Error Number '" & Err.Number & "'  has occured: " & Err.Description, MsgBoxStyle.Critical, "RDP IS HUNG UP!!!! OH MY GOD!!!!")
        End Try
    End Sub

    Private Sub Actor_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        main.Focus()
        Me.Dispose()
    End Sub
End Class
