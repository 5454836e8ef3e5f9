''' <summary>
''' Edits the stored positions of one actor and of Link for three fixed rooms in a ROM file, then
''' writes them back at fixed offsets. A file is picked through OpenFileDialog1 and checked in its
''' FileOk handler by size and first two bytes. Only then are Button1 (write) and Button7 (launch)
''' enabled. Picking a room sets Label2.Text, which every later handler uses as its mode key, and
''' loads default values. Keys move the two pictures and shift the decimal boxes x, z, xL and zL.
''' Fill keeps the hex boxes x1, z1, xLh and zLh in step, and Button1 writes those hex boxes plus
''' valueA and valueL.
''' </summary>
Public Class axes
    Dim rom As String
    ''' <summary>
    ''' Folder of the running program; both the settings file and the byteswapper executable are
    ''' looked up relative to it.
    ''' </summary>
    Dim zedir As String = Application.StartupPath
    ''' <summary>
    ''' Receives the first two bytes of the chosen file in the FileOk handler; their pair decides
    ''' whether the file is accepted, offered to the byteswapper, or rejected.
    ''' </summary>
    Dim endian(1) As Byte
    ''' <summary>
    ''' Direction flags for the actor picture: a move in a direction happens only while its flag is
    ''' True. ActorMove clears a flag when the picture hits that edge and sets it again when any
    ''' other direction key is pressed.
    ''' </summary>
    Dim workr As Boolean
    Dim workl As Boolean
    Dim worku As Boolean
    Dim workd As Boolean
    ''' <summary>
    ''' The same four flags for Link's picture, managed the same way by LinkMove.
    ''' </summary>
    Dim workrL As Boolean
    Dim worklL As Boolean
    Dim workuL As Boolean
    Dim workdL As Boolean
    ''' <summary>
    ''' Facing images for Link. The F key cycles PictureBox7 through them by reference comparison
    ''' with Is, so PictureBox7.Image has to be assigned from these fields for the cycle to
    ''' recognise it.
    ''' </summary>
    Dim linkl As Bitmap = My.Resources.linkl
    Dim linkr As Bitmap = My.Resources.linkr
    Dim linkd As Bitmap = My.Resources.linkd
    Dim linku As Bitmap = My.Resources.linku
    ''' <summary>
    ''' Room images shown in PictureBox1 by the room menu handlers.
    ''' </summary>
    Dim stalfos As Bitmap = My.Resources.stalfo
    Dim chest As Bitmap = My.Resources.room_119
    Dim bamboo As Bitmap = My.Resources.room117_take_2_2
    ''' <summary>
    ''' True once a file has passed the checks. Together with workname it lets a later rejected pick
    ''' restore the last accepted path instead of disabling the buttons.
    ''' </summary>
    Dim good As Boolean
    Dim workname As String
    Dim shown As Boolean
    ''' <summary>
    ''' Extra 16-bit values for the actor (valueA) and Link (valueL). They are edited through
    ''' TextBox1/TextBox2 and the ±20 buttons, and Button1 writes each one between the two
    ''' coordinates of its block.
    ''' </summary>
    Dim valueA As Short = 0
    Dim valueL As Short = 0
    ''' <summary>
    ''' Settings file beside the program; it holds the recent ROM path under settings/recent and the
    ''' launch path under settings/pj64path.
    ''' </summary>
    Dim inifile As New iniwriter(zedir + "/zeldaedit.ini")
    ''' <summary>
    ''' Rebuilds the four hex boxes from the decimal ones; it is called after every key press and by
    ''' Revert. The comparisons coerce each box's text to a number, so every decimal box is expected
    ''' to hold numeric text.
    ''' </summary>
    Sub Fill()
        ' For a negative value Mid keeps characters 5 to 8 of the hex text. When Hex yields eight
        ' digits, as FFFFFFDB for -37, that leaves FFDB, the 16-bit form that ConvertHextoInteger
        ' reads back as -37.
        If x.Text < 0 Then
            x1.Text = Mid(Hex(x.Text), 5, 4)
        Else
            x1.Text = zerofill(Hex(x.Text))
        End If

        If z.Text < 0 Then
            z1.Text = Mid(Hex(z.Text), 5, 4)
        Else
            z1.Text = zerofill(Hex(z.Text))
        End If

        If xL.Text < 0 Then
            xLh.Text = Mid(Hex(xL.Text), 5, 4)
        Else
            xLh.Text = zerofill(Hex(xL.Text))
        End If

        If zL.Text < 0 Then
            zLh.Text = Mid(Hex(zL.Text), 5, 4)
        Else
            zLh.Text = zerofill(Hex(zL.Text))
        End If
    End Sub
    ''' <summary>
    ''' Puts the chosen room's defaults back into the decimal boxes, pictures, Label12 and the
    ''' extra-value boxes, then lets Fill derive the hex boxes. The values equal those the room's
    ''' menu handler sets in hex: FFDB is -37 and FE1A is -486. It does nothing before a room is
    ''' chosen.
    ''' </summary>
    Sub Revert()
        If Label2.Text = "Choose a level!" Then Exit Sub
        ' Setting these boxes to 0 also zeroes valueA and valueL through their TextChanged
        ' handlers.
        TextBox1.Text = "0"
        TextBox2.Text = "0"
        If Label2.Text = "Stalfos Boss Room (121)" Then
            PictureBox2.Location = New System.Drawing.Point(129, 165)
            x.Text = Convert.ToInt16("0000", 16)
            z.Text = Convert.ToInt16("FFDB", 16)
            PictureBox7.Location = New System.Drawing.Point(223, 166)
            zL.Text = Convert.ToInt16("FE1A", 16)
            xL.Text = Convert.ToInt16("0000", 16)
            Label12.Text = "0000"
            PictureBox7.Image = linkl
        ElseIf Label2.Text = "Test Room (119)" Then
            PictureBox2.Location = New System.Drawing.Point(128, 128)
            x.Text = Convert.ToInt16("FF66", 16)
            z.Text = Convert.ToInt16("FC27", 16)
            PictureBox7.Location = New System.Drawing.Point(24, 162)
            zL.Text = Convert.ToInt16("FCE1", 16)
            xL.Text = Convert.ToInt16("FDD5", 16)
            Label12.Text = "4000"
            PictureBox7.Image = linkr
        ElseIf Label2.Text = "Bamboo Grass Test (117)" Then
            PictureBox2.Location = New System.Drawing.Point(123, 167)
            x.Text = Convert.ToInt16("000C", 16)
            z.Text = Convert.ToInt16("FF3F", 16)
            PictureBox7.Location = New System.Drawing.Point(147, 167)
            zL.Text = Convert.ToInt16("0000", 16)
            xL.Text = Convert.ToInt16("0000", 16)
            Label12.Text = "0000"
            PictureBox7.Image = linkr
        End If
        ' The actor's and Link's edge flags are re-armed so both can move in every direction from
        ' the reset spot.
        worku = True
        workl = True
        workr = True
        workd = True
        workuL = True
        worklL = True
        workrL = True
        workdL = True
        Call Fill()
    End Sub
    ''' <summary>
    ''' Only shows the dialog; accepting a file raises FileOk, where all validation and button
    ''' enabling happen.
    ''' </summary>
    Private Sub LoadROMToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadROMToolStripMenuItem1.Click
        Call OpenFileDialog1.ShowDialog()
        Call OpenFileDialog1.Dispose()
    End Sub

   
    ''' <summary>
    ''' Inverse of Fill: each hex box is parsed as a 16-bit value, so four digits of 8000 or more
    ''' come out negative, e.g. FCE1 gives -799. More than four digits overflow and throw.
    ''' </summary>
    Sub ConvertHextoInteger()
        xL.Text = Convert.ToInt16(xLh.Text, 16)
        zL.Text = Convert.ToInt16(zLh.Text, 16)
        x.Text = Convert.ToInt16(x1.Text, 16)
        z.Text = Convert.ToInt16(z1.Text, 16)
    End Sub
    ''' <summary>
    ''' Each room handler follows one pattern. It enables the extra-value boxes, sets the facing
    ''' code and room picture, and sets Label2.Text to the exact string every other handler compares
    ''' against. It then places both pictures, writes hex defaults and converts them to decimal.
    ''' </summary>
    Private Sub StalfosBossRoom12ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StalfosBossRoom12ToolStripMenuItem.Click
        TextBox2.Enabled = True
        TextBox2.Text = "0"
        TextBox1.Enabled = True
        TextBox1.Text = "0"
        Label12.Text = "0000"
        PictureBox1.Image = stalfos
        Label2.Text = "Stalfos Boss Room (121)"
        PictureBox2.Location = New System.Drawing.Point(129, 165)
        PictureBox2.Show()
        PictureBox7.Image = linkl
        PictureBox7.Location = New System.Drawing.Point(223, 166)
        PictureBox7.Show()
        zLh.Text = "FE1A"
        xLh.Text = "0000"
        z1.Text = "FFDB"
        x1.Text = "0000"
        Call ConvertHextoInteger()
    End Sub

    ''' <summary>
    ''' Defaults here: actor x1/z1 FF66/FC27 (-154/-985), Link xLh/zLh FDD5/FCE1 (-555/-799), facing
    ''' 4000 with the right-facing image.
    ''' </summary>
    Private Sub TestRoom119ToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestRoom119ToolStripMenuItem.Click
        TextBox2.Enabled = True
        TextBox2.Text = "0"
        TextBox1.Enabled = True
        TextBox1.Text = "0"
        Label12.Text = "4000"
        PictureBox1.Image = chest
        Label2.Text = "Test Room (119)"
        PictureBox2.Location = New System.Drawing.Point(128, 128)
        PictureBox2.Show()
        PictureBox7.Image = linkr
        PictureBox7.Location = New System.Drawing.Point(24, 162)
        PictureBox7.Show()
        zLh.Text = "FCE1"
        xLh.Text = "FDD5"
        z1.Text = "FC27"
        x1.Text = "FF66"
        Call ConvertHextoInteger()
    End Sub

    ''' <summary>
    ''' Defaults here: actor x1/z1 000C/FF3F (12/-193), Link at 0000/0000, facing 0000 with the
    ''' right-facing image.
    ''' </summary>
    Private Sub BambooGrassTest117ToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BambooGrassTest117ToolStripMenuItem.Click
        TextBox2.Enabled = True
        TextBox2.Text = "0"
        TextBox1.Enabled = True
        TextBox1.Text = "0"
        Label12.Text = "0000"
        PictureBox1.Image = bamboo
        Label2.Text = "Bamboo Grass Test (117)"
        PictureBox2.Location = New System.Drawing.Point(123, 167)
        PictureBox2.Show()
        PictureBox7.Image = linkr
        PictureBox7.Location = New System.Drawing.Point(147, 167)
        PictureBox7.Show()
        zLh.Text = "0000"
        xLh.Text = "0000"
        z1.Text = "FF3F"
        x1.Text = "000C"
        Call ConvertHextoInteger()
    End Sub

    ''' <summary>
    ''' Opens the accepted file in binary mode and writes the current values at fixed positions
    ''' chosen by Label2.Text; FilePut positions count from 1. Each room has two blocks. The actor
    ''' block gets x1, valueA and z1 at +0, +2 and +4. The Link block gets xLh, valueL and zLh at
    ''' +0, +2 and +4, plus Label12 at +8, leaving +6 untouched. Every value passes through Hex2
    ''' first.
    ''' </summary>
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim ex As Exception
        Try
            ' Both this handler and the FileOk handler use file number 1, so each exit path closes
            ' it before another open can succeed.
            FileOpen(1, OpenFileDialog1.FileName, OpenMode.Binary)
            FileGet(1, rom)
            ' With no room chosen nothing is written, and the file is closed before leaving.
            If Label2.Text = "Choose a level!" Then
                MessageBox.Show("Select a level!", "TLB Exception on load", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                FileClose(1)
                Exit Sub
            ElseIf Label2.Text = "Stalfos Boss Room (121)" Then
                ' Positions are fixed per room, so adding a room needs a branch here and in every
                ' other Label2.Text comparison.
                FilePut(1, Hex2(x1.Text), 41570375)
                FilePut(1, Hex2(zerofill(Hex(valueA))), 41570377)
                FilePut(1, Hex2(z1.Text), 41570379)
                FilePut(1, Hex2(xLh.Text), 41558099)
                FilePut(1, Hex2(zerofill(Hex(valueL))), 41558101)
                FilePut(1, Hex2(zLh.Text), 41558103)
                FilePut(1, Hex2(Label12.Text), 41558107)
            ElseIf Label2.Text = "Test Room (119)" Then
                FilePut(1, Hex2(x1.Text), 45068463)
                FilePut(1, Hex2(zerofill(Hex(valueA))), 45068465)
                FilePut(1, Hex2(z1.Text), 45068467)
                FilePut(1, Hex2(xLh.Text), 45047899)
                FilePut(1, Hex2(zerofill(Hex(valueL))), 45047901)
                FilePut(1, Hex2(zLh.Text), 45047903)
                FilePut(1, Hex2(Label12.Text), 45047907)
            ElseIf Label2.Text = "Bamboo Grass Test (117)" Then
                FilePut(1, Hex2(x1.Text), 47198311)
                FilePut(1, Hex2(zerofill(Hex(valueA))), 47198313)
                FilePut(1, Hex2(z1.Text), 47198315)
                FilePut(1, Hex2(xLh.Text), 47186023)
                FilePut(1, Hex2(zerofill(Hex(valueL))), 47186025)
                FilePut(1, Hex2(zLh.Text), 47186027)
                FilePut(1, Hex2(Label12.Text), 47186031)
            Else
                ' Any other Label2 text writes nothing.
                FileClose(1)
                MsgBox("Not implemented yet.", vbCritical, "Sorry")
                Exit Sub
            End If
        Catch ex
            ' Any failure, including one raised inside Hex2 or zerofill, is reported and the
            ' handle is closed.
            MsgBox("Error Number '" & Err.Number & "'  has occured: " & Err.Description, vbCritical, "Error")
            FileClose(1)
            Exit Sub
        End Try
        ' Reached only when a room branch finished without error.
        MessageBox.Show(Label2.Text + "'s actor moved successfully", Label2.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        FileClose(1)
        GC.Collect()
    End Sub

    Private Sub PictureBox2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox2.MouseMove

    End Sub

    Private Sub PictureBox2_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox2.Move
    End Sub

    Private Sub PictureBox2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox2.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim mouseisdown As Object = True
        Else
        End If
    End Sub

    Private Sub PictureBox2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox2.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim mouseisdown As Object = False
        Else
        End If
    End Sub

    ''' <summary>
    ''' Validates the picked file before use. Its length must lie between 65,000,000 and 68,100,000
    ''' bytes; then the first two bytes are matched against the accepted order and two other orders
    ''' that offer the byteswapper. The size test comes first, so a wrongly sized file gets that
    ''' message whatever its header. On rejection, workname is restored if an earlier file was
    ''' accepted; otherwise Button1 and Button7 are disabled.
    ''' </summary>
    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        Dim ex As Exception


        Dim button As Object = Nothing

        Try
            FileOpen(1, OpenFileDialog1.FileName, OpenMode.Binary)
            ' Reads two bytes from position 1 into endian.
            FileGet(1, endian, 1)
            ' For example, a 64,000,000-byte file stops here even if its first bytes match.
            If LOF(1) < 65000000 Or LOF(1) > 68100000 Then
                MsgBox("This file is an N64 ROM, but is not the Debug ROM. Aborting Load.", , "Incorrect File")
                If good = False Then
                    ' With no earlier accepted file the name is cleared and both action buttons
                    ' are disabled.
                    OpenFileDialog1.FileName = ""
                    FileClose(1)
                    Button1.Enabled = False
                    Button7.Enabled = False
                    Label6.Text = "Load a ROM!"
                ElseIf good = True Then
                    ' Restores the previously accepted path so Button1 keeps writing to that file.
                    OpenFileDialog1.FileName = workname
                End If
            ElseIf endian(0) = 128 And endian(1) = 55 Then
                good = True
                workname = OpenFileDialog1.FileName
                Button1.Enabled = True
                Button7.Enabled = True
                inifile.WriteString("settings", "recent", OpenFileDialog1.FileName)
                ' Reads the value straight back, so the recent-file entry shows what the settings
                ' file now holds.
                NaToolStripMenuItem.Text = inifile.GetString("settings", "recent", Nothing)
                Label6.Text = ""
            ElseIf endian(0) = 55 And endian(1) = 128 Then
                ' The byteswapper is only started, not waited on. The current pick is not accepted
                ' either way, so the converted file has to be picked again.
                button = MsgBox("This file's byte order is incorrect (BACD [Doctor v64], should be ABCD [Big Endian]). Load byteswapper?", MsgBoxStyle.YesNo, OpenFileDialog1.FileName)
                If button = MsgBoxResult.No Then
                    'a no button click was detected through the function above.
                ElseIf button = MsgBoxResult.Yes Then
                    Process.Start(zedir + "/slimbswap.exe")
                End If
                If good = False Then
                    Button1.Enabled = False
                    OpenFileDialog1.FileName = ""
                    Label6.Text = "Load a ROM!"
                    Button7.Enabled = False
                ElseIf good = True Then
                    OpenFileDialog1.FileName = workname
                End If
            ElseIf endian(0) = 64 And endian(1) = 18 Then
                button = MsgBox("This file's byte order is incorrect (DCBA [Doctor v64], should be ABCD [Big Endian]). Load byteswapper?", MsgBoxStyle.YesNo, OpenFileDialog1.FileName)
                If button = MsgBoxResult.No Then
                    'a no button click was detected through the function above.
                ElseIf button = MsgBoxResult.Yes Then
                    Process.Start(zedir + "/slimbswap.exe")
                End If
                If good = False Then
                    Button1.Enabled = False
                    Button7.Enabled = False
                    OpenFileDialog1.FileName = ""
                    Label6.Text = "Load a ROM!"
                ElseIf good = True Then
                    OpenFileDialog1.FileName = workname
                End If
            Else
                ' Unknown header: with no earlier accepted file, the dialog name is left as it is
                ' while the buttons are disabled.
                MsgBox("This file is either not a Nintendo 64 ROM, or is corrupted. Aborting Load.", vbCritical, OpenFileDialog1.FileName)
                If good = False Then
                    Button1.Enabled = False
                    Button7.Enabled = False
                    Label6.Text = "Load a ROM!"
                ElseIf good = True Then
                    OpenFileDialog1.FileName = workname
                End If
            End If

        Catch ex
            ' Errors while opening or reading leave the buttons as they were and only reset the
            ' prompt label.
            MsgBox("Error Number '" & Err.Number & "'  has occured: " & Err.Description, vbCritical, "Error")
            Label6.Text = "Load a ROM!"
        End Try
        ' Closes handle 1 on every path through the handler.
        FileClose(1)
        GC.Collect()
    End Sub

    Private Sub axes_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Returns focus to the main form when this window closes.
        main.Focus()
    End Sub

    Private Sub ByteSwapperToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ByteSwapperToolStripMenuItem.Click
        Try
            ' A missing byteswapper is reported in a message box rather than thrown.
            Process.Start(zedir + "/slimbswap.exe")
        Catch ex As Exception
            MsgBox("Error Number '" & Err.Number & "'  has occured: " & Err.Description, vbCritical, "Error")
        End Try
    End Sub
    Public Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Same reset as on room selection, applied to whichever room is current.
        Call Revert()
    End Sub

    Private Sub ActorReplacementToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActorReplacementToolStripMenuItem.Click
        Actor.Show()
        Actor.Focus()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Actor.Show()
        Actor.Focus()
    End Sub
    ''' <summary>
    ''' Starts with all hex boxes at 0000, the decimal boxes derived from them, and every direction
    ''' flag armed so both pictures can move.
    ''' </summary>
    Private Sub axes_Load(ByVal sender As System.Object, _
 ByVal e As System.EventArgs) Handles MyBase.Load
        ' Shows the stored recent path on the menu entry that NaToolStripMenuItem_Click accepts.
        NaToolStripMenuItem.Text = inifile.GetString("settings", "recent", Nothing)
        Label6.Show()
        z1.Text = "0000"
        x1.Text = "0000"
        zLh.Text = "0000"
        xLh.Text = "0000"
        Call ConvertHextoInteger()
        workl = True
        workd = True
        worku = True
        workr = True
        worklL = True
        workdL = True
        workuL = True
        workrL = True
    End Sub
    Private Sub z1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles z1.TextChanged
        ' Runs on every change to z1, including those made by Fill and the room handlers, so its
        ' text always passes through zerofill.
        z1.Text = zerofill(z1.Text)
    End Sub

    Private Sub x1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles x1.TextChanged
        x1.Text = zerofill(x1.Text)
    End Sub
   
    Private Sub QuitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuitToolStripMenuItem.Click
        ' Closing the form also raises FormClosed, which focuses the main form too.
        Me.Close()
        main.Focus()
    End Sub

    Private Sub ActorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActorToolStripMenuItem.Click
        aphelp.Show()
    End Sub

    Private Sub axes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.W Or e.KeyCode = Keys.A Or e.KeyCode = Keys.S Or e.KeyCode = Keys.D Then Call ActorMove(e)
        If e.KeyCode = Keys.J Or e.KeyCode = Keys.K Or e.KeyCode = Keys.I Or e.KeyCode = Keys.L Then Call LinkMove(e)
        ' Label12 holds a per-room facing code that moves by 4000 hex per quarter turn and wraps
        ' after C000. In the Stalfos room, for example, left is 0000, down 4000, right 8000 and up
        ' C000, matching the defaults Revert and the menu set.
        If e.KeyCode = Keys.F Then
            If PictureBox7.Image Is linkr Then
                PictureBox7.Image = linkd
                If Label2.Text = "Stalfos Boss Room (121)" Then
                    Label12.Text = "4000"
                ElseIf Label2.Text = "Test Room (119)" Then
                    Label12.Text = "0000"
                ElseIf Label2.Text = "Bamboo Grass Test (117)" Then
                    Label12.Text = "C000"
                End If
            ElseIf PictureBox7.Image Is linkd Then
                PictureBox7.Image = linkl
                If Label2.Text = "Stalfos Boss Room (121)" Then
                    Label12.Text = "0000"
                ElseIf Label2.Text = "Test Room (119)" Then
                    Label12.Text = "C000"
                ElseIf Label2.Text = "Bamboo Grass Test (117)" Then
                    Label12.Text = "8000"
                End If
            ElseIf PictureBox7.Image Is linkl Then
                PictureBox7.Image = linku
                If Label2.Text = "Stalfos Boss Room (121)" Then
                    Label12.Text = "C000"
                ElseIf Label2.Text = "Test Room (119)" Then
                    Label12.Text = "8000"
                ElseIf Label2.Text = "Bamboo Grass Test (117)" Then
                    Label12.Text = "4000"
                End If
            ElseIf PictureBox7.Image Is linku Then
                PictureBox7.Image = linkr
                If Label2.Text = "Stalfos Boss Room (121)" Then
                    Label12.Text = "8000"
                ElseIf Label2.Text = "Test Room (119)" Then
                    Label12.Text = "4000"
                ElseIf Label2.Text = "Bamboo Grass Test (117)" Then
                    Label12.Text = "0000"
                End If
            End If
        End If
        ' Runs after every key, not only movement keys, so the hex boxes always follow the decimal
        ' ones after a key press.
        Call Fill()

    End Sub

    Private Sub EnvironmentModificationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnvironmentModificationToolStripMenuItem.Click
        environment.Show()
        environment.Focus()
    End Sub

    ''' <summary>
    ''' Raises valueA by 20 and shows it in TextBox1, whose TextChanged handler reads it back into
    ''' valueA. An empty box becomes 20 instead. A box above 32747 (Short.MaxValue - 20) is pinned
    ''' at 32767, so the Short addition cannot overflow.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If Label2.Text = "Choose a level!" Then Exit Sub
        If TextBox1.Text = "" Then
            TextBox1.Text = "20"
            Exit Sub
        End If
        If TextBox1.Text > Short.MaxValue - 20 Then
            valueA = Short.MaxValue
            TextBox1.Text = valueA
            Exit Sub
        End If
        valueA += 20
        TextBox1.Text = valueA
    End Sub

    ''' <summary>
    ''' Lowers valueA by 20 the same way. An empty box becomes -20, and a box below -32748
    ''' (Short.MinValue + 20) is pinned at -32768.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If Label2.Text = "Choose a level!" Then Exit Sub
        If TextBox1.Text = "" Then
            TextBox1.Text = "-20"
            Exit Sub
        End If
        If TextBox1.Text < Short.MinValue + 20 Then
            valueA = Short.MinValue
            TextBox1.Text = valueA
            Exit Sub
        End If
        valueA -= 20
        TextBox1.Text = valueA
    End Sub

    ''' <summary>
    ''' When focus leaves, non-numeric text is replaced by 0 and valueA is zeroed. Empty text is
    ''' left alone, and valueA keeps its last value.
    ''' </summary>
    Private Sub TextBox1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.Leave
        If TextBox1.Text = "" Then
        ElseIf Not IsNumeric(TextBox1.Text) Then
            TextBox1.Text = "0"
            valueA = 0
        Else
            valueA = TextBox1.Text
        End If
    End Sub

    ''' <summary>
    ''' Keeps valueA in step with what is typed, and ignores non-numeric text. A number outside the
    ''' Short range makes the assignment throw, and the catch pins both the value and the text to
    ''' the nearest limit, e.g. 40000 becomes 32767.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        If Not IsNumeric(TextBox1.Text) Then
        Else
            Try
                valueA = TextBox1.Text
            Catch ex As Exception
                If TextBox1.Text < Short.MinValue Then
                    valueA = Short.MinValue
                    TextBox1.Text = valueA
                ElseIf TextBox1.Text > Short.MaxValue Then
                    valueA = Short.MaxValue
                    TextBox1.Text = valueA
                End If
            End Try
        End If
    End Sub

    Sub LinkMove(ByVal e As System.Windows.Forms.KeyEventArgs)
        PictureBox7.BringToFront()
        If e.KeyCode = Keys.J Then
            If workuL = False Then
                workuL = True
            End If
            If workdL = False Then
                workdL = True
            End If
            If workrL = False Then
                workrL = True
            End If
            If worklL = True Then
                PictureBox7.Location = New System.Drawing.Point(PictureBox7.Location.X - 2, PictureBox7.Location.Y)
                If Label2.Text = "Stalfos Boss Room (121)" Then
                    ' Stalfos room: horizontal moves change zL and vertical moves change xL, with
                    ' left increasing zL.
                    zL.Text += 10
                ElseIf Label2.Text = "Test Room (119)" Then
                    ' The text arithmetic works in Double, so fractional steps accumulate in the
                    ' box, e.g. -555 becomes -562.7 after one press.
                    xL.Text -= 7.7
                ElseIf Label2.Text = "Bamboo Grass Test (117)" Then
                    zL.Text -= 28
                End If
            End If
        ElseIf e.KeyCode = Keys.K Then
            If workuL = False Then
                workuL = True
            End If
            If workrL = False Then
                workrL = True
            End If
            If worklL = False Then
                worklL = True
            End If
            If workdL = True Then
                PictureBox7.Location = New System.Drawing.Point(PictureBox7.Location.X, PictureBox7.Location.Y + 2)
                If Label2.Text = "Stalfos Boss Room (121)" Then
                    xL.Text += 10
                ElseIf Label2.Text = "Test Room (119)" Then
                    zL.Text += 10
                ElseIf Label2.Text = "Bamboo Grass Test (117)" Then
                    xL.Text -= 33.5
                End If
            End If
        ElseIf e.KeyCode = Keys.L Then
            If workdL = False Then
                workdL = True
            End If
            If workuL = False Then
                workuL = True
            End If
            If worklL = False Then
                worklL = True
            End If
            If workrL = True Then
                PictureBox7.Location = New System.Drawing.Point(PictureBox7.Location.X + 2, PictureBox7.Location.Y)
                If Label2.Text = "Stalfos Boss Room (121)" Then
                    zL.Text -= 10
                ElseIf Label2.Text = "Test Room (119)" Then
                    xL.Text += 7.7
                ElseIf Label2.Text = "Bamboo Grass Test (117)" Then
                    zL.Text += 28
                End If
            End If
        ElseIf e.KeyCode = Keys.I Then
            If workdL = False Then
                workdL = True
            End If
            If workrL = False Then
                workrL = True
            End If
            If worklL = False Then
                worklL = True
            End If
            If workuL = True Then
                PictureBox7.Location = New System.Drawing.Point(PictureBox7.Location.X, PictureBox7.Location.Y - 2)
                If Label2.Text = "Stalfos Boss Room (121)" Then
                    xL.Text -= 10
                ElseIf Label2.Text = "Test Room (119)" Then
                    zL.Text -= 10
                ElseIf Label2.Text = "Bamboo Grass Test (117)" Then
                    xL.Text += 33.5
                End If
            End If
        End If

        ' Only one border is checked per call, in the order left, right, bottom, top. On touching
        ' one, the picture snaps to a fixed spot just inside it, and that direction stays blocked
        ' until another direction key is pressed.
        If PictureBox7.Bounds.IntersectsWith(PictureBox3.Bounds) Then
            PictureBox7.Location = New Point(13, PictureBox7.Location.Y)
            worklL = False
            'Stopped at edge. 
        ElseIf PictureBox7.Bounds.IntersectsWith(PictureBox4.Bounds) Then
            PictureBox7.Location = New Point(259, PictureBox7.Location.Y)
            workrL = False

        ElseIf PictureBox7.Bounds.IntersectsWith(PictureBox5.Bounds) Then
            PictureBox7.Location = New Point(PictureBox7.Location.X, 260)
            workdL = False

        ElseIf PictureBox7.Bounds.IntersectsWith(PictureBox6.Bounds) Then
            PictureBox7.Location = New Point(PictureBox7.Location.X, 62)
            workuL = False

        End If
    End Sub

    ''' <summary>
    ''' Same scheme as LinkMove, applied to the actor picture and the x and z boxes. Its own
    ''' per-room steps are 10.8 and 10.5 in the Stalfos room, 9 and 10 in the test room, and 30 and
    ''' 36 in the bamboo room. Its bottom and top snap lines are 261 and 61 instead of 260 and 62.
    ''' </summary>
    Sub ActorMove(ByVal e As System.Windows.Forms.KeyEventArgs)
        PictureBox2.BringToFront()
        If e.KeyCode = Keys.A Then
            If worku = False Then
                worku = True
            End If
            If workd = False Then
                workd = True
            End If
            If workr = False Then
                workr = True
            End If
            If workl = True Then
                PictureBox2.Location = New System.Drawing.Point(PictureBox2.Location.X - 2, PictureBox2.Location.Y)
                If Label2.Text = "Stalfos Boss Room (121)" Then
                    Me.z.Text += 10.8
                ElseIf Label2.Text = "Test Room (119)" Then
                    ' The test room maps horizontal moves to x and vertical moves to z, with right
                    ' increasing x.
                    Me.x.Text -= 9
                ElseIf Label2.Text = "Bamboo Grass Test (117)" Then
                    Me.z.Text -= 30
                End If
            End If
        ElseIf e.KeyCode = Keys.S Then
            If worku = False Then
                worku = True
            End If
            If workr = False Then
                workr = True
            End If
            If workl = False Then
                workl = True
            End If
            If workd = True Then
                PictureBox2.Location = New System.Drawing.Point(PictureBox2.Location.X, PictureBox2.Location.Y + 2)
                If Label2.Text = "Stalfos Boss Room (121)" Then
                    Me.x.Text += 10.5
                ElseIf Label2.Text = "Test Room (119)" Then
                    Me.z.Text += 10
                ElseIf Label2.Text = "Bamboo Grass Test (117)" Then
                    ' Bamboo room: down lowers x by 36 and up raises it, while horizontal moves
                    ' change z by 30.
                    Me.x.Text -= 36
                End If
            End If
        ElseIf e.KeyCode = Keys.D Then
            If workd = False Then
                workd = True
            End If
            If worku = False Then
                worku = True
            End If
            If workl = False Then
                workl = True
            End If
            If workr = True Then
                PictureBox2.Location = New System.Drawing.Point(PictureBox2.Location.X + 2, PictureBox2.Location.Y)
                If Label2.Text = "Stalfos Boss Room (121)" Then
                    Me.z.Text -= 10.8
                ElseIf Label2.Text = "Test Room (119)" Then
                    Me.x.Text += 9
                ElseIf Label2.Text = "Bamboo Grass Test (117)" Then
                    Me.z.Text += 30
                End If
            End If
        ElseIf e.KeyCode = Keys.W Then
            If workd = False Then
                workd = True
            End If
            If workr = False Then
                workr = True
            End If
            If workl = False Then
                workl = True
            End If
            If worku = True Then
                PictureBox2.Location = New System.Drawing.Point(PictureBox2.Location.X, PictureBox2.Location.Y - 2)
                If Label2.Text = "Stalfos Boss Room (121)" Then
                    Me.x.Text -= 10.5
                ElseIf Label2.Text = "Test Room (119)" Then
                    Me.z.Text -= 10
                ElseIf Label2.Text = "Bamboo Grass Test (117)" Then
                    Me.x.Text += 36
                End If
            End If
        End If

        ' Left and right snap to X 13 and 259, the same values LinkMove uses.
        If PictureBox2.Bounds.IntersectsWith(PictureBox3.Bounds) Then
            PictureBox2.Location = New Point(13, PictureBox2.Location.Y)
            workl = False
            'Stopped at edge. 
        ElseIf PictureBox2.Bounds.IntersectsWith(PictureBox4.Bounds) Then
            PictureBox2.Location = New Point(259, PictureBox2.Location.Y)
            workr = False
        ElseIf PictureBox2.Bounds.IntersectsWith(PictureBox5.Bounds) Then
            PictureBox2.Location = New Point(PictureBox2.Location.X, 261)
            workd = False
        ElseIf PictureBox2.Bounds.IntersectsWith(PictureBox6.Bounds) Then
            PictureBox2.Location = New Point(PictureBox2.Location.X, 61)
            worku = False
        End If

    End Sub

    ''' <summary>
    ''' Same as Button3, but for valueL and TextBox2.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If Label2.Text = "Choose a level!" Then Exit Sub
        If TextBox2.Text = "" Then
            TextBox2.Text = "20"
            Exit Sub
        End If
        If TextBox2.Text > Short.MaxValue - 20 Then
            valueL = Short.MaxValue
            TextBox2.Text = valueL
            Exit Sub
        End If
        valueL += 20
        TextBox2.Text = valueL
    End Sub

    ''' <summary>
    ''' Same as Button4, but for valueL and TextBox2.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If Label2.Text = "Choose a level!" Then Exit Sub
        If TextBox2.Text = "" Then
            TextBox2.Text = "-20"
            Exit Sub
        End If
        If TextBox2.Text < Short.MinValue + 20 Then
            valueL = Short.MinValue
            TextBox2.Text = valueL
            Exit Sub
        End If
        valueL -= 20
        TextBox2.Text = valueL
    End Sub

    ''' <summary>
    ''' Same clamp scheme as TextBox1_TextChanged, applied to valueL; non-numeric text leaves valueL
    ''' unchanged.
    ''' </summary>
    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        If Not IsNumeric(TextBox2.Text) Then
        Else
            Try
                valueL = TextBox2.Text
            Catch ex As Exception
                If TextBox2.Text < Short.MinValue Then
                    valueL = Short.MinValue
                    TextBox2.Text = valueL
                ElseIf TextBox2.Text > Short.MaxValue Then
                    valueL = Short.MaxValue
                    TextBox2.Text = valueL
                End If
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Starts the program stored under settings/pj64path, passing the current ROM path in quotes as
    ''' its argument. An empty setting, or any failure to start, opens Dialog1 instead.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Try
            Dim path As Object = inifile.GetString("settings", "pj64path", Nothing)
            If path = "" Then
                Dialog1.Show()
            Else
                Process.Start(path, " """ + OpenFileDialog1.FileName + """")
            End If
        Catch ex As Exception
            Dialog1.Show()
        End Try

    End Sub

    ''' <summary>
    ''' Accepts the recent path from the settings file directly. It marks the path good and enables
    ''' both buttons without opening the file or repeating the size and header checks of the FileOk
    ''' handler.
    ''' </summary>
    Private Sub NaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NaToolStripMenuItem.Click
        If NaToolStripMenuItem.Text = "" Then Exit Sub
        OpenFileDialog1.FileName = NaToolStripMenuItem.Text
        good = True
        workname = OpenFileDialog1.FileName
        Button1.Enabled = True
        Button7.Enabled = True
        Label6.Text = ""
    End Sub
End Class
