' Validates the ROM picked in OpenFileDialog1 before the form's save and edit controls are
' enabled. The file size is checked first, then the first two bytes choose between accepting it,
' offering an external byteswapper for two reordered layouts, or rejecting it. The shared good
' flag and workname keep the last accepted file, so a rejected pick restores the dialog's FileName
' to that file instead of disabling the editor.
Partial Public Class Actor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs after the user confirms a file, and file number 1 is closed at the end whichever branch
    ''' is taken.
    ''' </summary>
    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        Dim Confirm As Object

        Try
            FileOpen(1, OpenFileDialog1.FileName, OpenMode.Binary)
            ' FileGet positions are 1-based, so this reads from the very start of the file into
            ' endian.
            FileGet(1, endian, 1)
            ' Only lengths from 65,000,000 to 68,100,000 bytes pass, so a 67,108,864-byte file
            ' continues while a 33,554,432-byte one stops here whatever its header holds.
            If LOF(1) < 65000000 Or LOF(1) > 68100000 Then
                MsgBox("This file is an N64 ROM, but is not the Debug ROM. Aborting Load.", MsgBoxStyle.OkOnly, OpenFileDialog1.FileName)
                ' With no file accepted yet, the dialog is cleared and the controls stay off;
                ' otherwise the earlier accepted name is put back.
                If good = False Then
                    OpenFileDialog1.FileName = ""
                    FileClose(1)
                    savebox.Enabled = False
                    defaults.Enabled = False
                    Button2.Enabled = False
                    Button3.Enabled = False
                    Button4.Enabled = False
                    lr.Show()
                ElseIf good = True Then
                    OpenFileDialog1.FileName = workname
                End If
            ElseIf endian(0) = &H80 And endian(1) = &H37 Then
                good = True
                workname = OpenFileDialog1.FileName
                savebox.Enabled = True
                defaults.Enabled = True
                Button2.Enabled = True
                Button3.Enabled = True
                Button4.Enabled = True
                ' Reading the setting back after writing it keeps the menu text matched to what
                ' inifile stores.
                inifile.WriteString("settings", "recent", OpenFileDialog1.FileName)
                NaToolStripMenuItem.Text = inifile.GetString("settings", "recent", Nothing)
                lr.Hide()
            ElseIf endian(0) = &H37 And endian(1) = &H80 Then
                Confirm = MsgBox("This file's byte order is incorrect (BACD [Doctor v64], should be ABCD [Big Endian]). Load byteswapper?", MsgBoxStyle.YesNo, OpenFileDialog1.FileName)


                If Confirm = vbNo Then

                ElseIf Confirm = vbYes Then
                    ' The swapper is started from zedir without waiting for it, and the controls
                    ' are turned off because the open file is not in the accepted order.
                    Process.Start(zedir & "/slimbswap.exe")
                    savebox.Enabled = False
                    defaults.Enabled = False
                    Button2.Enabled = False
                    Button3.Enabled = False
                    Button4.Enabled = False
                End If

                If good = False Then
                    OpenFileDialog1.FileName = ""
                    lr.Show()
                ElseIf good = True Then
                    OpenFileDialog1.FileName = workname
                End If
            ElseIf endian(0) = &H40 And endian(1) = &H12 Then
                ' Files starting with 40 12 get the same handling as the BACD case above.
                Confirm = MsgBox("This file's byte order is incorrect (DCBA [Doctor v64], should be ABCD [Big Endian]). Load byteswapper?", MsgBoxStyle.YesNo, OpenFileDialog1.FileName)

                If Confirm = vbNo Then

                ElseIf Confirm = vbYes Then
                    Process.Start(zedir & "/slimbswap.exe")
                    savebox.Enabled = False
                    defaults.Enabled = False
                    Button2.Enabled = False
                    Button3.Enabled = False
                    Button4.Enabled = False
                End If


                If good = False Then
                    OpenFileDialog1.FileName = ""
                    lr.Show()
                ElseIf good = True Then
                    OpenFileDialog1.FileName = workname
                End If
            Else
                MsgBox("This file is either not a Nintendo 64 ROM, or is corrupted. Aborting load.", MsgBoxStyle.Critical, OpenFileDialog1.FileName)
                ' On this path FileName is left unchanged even when nothing was accepted before.
                If good = False Then
                    savebox.Enabled = False
                    defaults.Enabled = False
                    Button2.Enabled = False
                    Button3.Enabled = False
                    Button4.Enabled = False
                ElseIf good = True Then
                    OpenFileDialog1.FileName = workname
                End If
            End If
        Catch ex As Exception
            ' Err is set from the caught exception, so its number and description are shown.
            MsgBox("Error Number '" & Err.Number & "'  has occured: " & Err.Description, MsgBoxStyle.Critical, "RDP IS HUNG UP!!!! OH MY GOD!!!!")
        End Try
        FileClose(1)
        ' A collection is forced after every load attempt, whether it succeeded or failed.
        GC.Collect()
    End Sub

End Class
