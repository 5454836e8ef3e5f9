Imports Project1
Imports Project1.My

Public Class PositionerTests
    ''' <summary>
    ''' This clears the default instance and opens the positioner through the launcher's Button1, as
    ''' a user would. When a ROM path is given, it also loads that ROM.
    ''' </summary>
    Private Function OpenAxes(Optional ByVal rom As String = Nothing) As axes
        MyProject.Forms.axes = Nothing
        MyProject.Forms.main.Show()
        MyProject.Forms.main.Button1.PerformClick()
        If rom IsNot Nothing Then UI.Choose(MyProject.Forms.axes.OpenFileDialog1, rom)
        Return MyProject.Forms.axes
    End Function

    ''' <summary>
    ''' The nine readouts are joined into one string in a fixed order, the eight coordinate boxes
    ''' then Label12's spin, so a whole state is compared at once. Each hex box is the 16-bit
    ''' two's-complement form of the decimal box two places before it.
    ''' </summary>
    Private Function Coordinates(ByVal p As axes) As String
        Return String.Join(" ", p.x.Text, p.z.Text, p.x1.Text, p.z1.Text, p.xL.Text, p.zL.Text, p.xLh.Text, p.zLh.Text, p.Label12.Text)
    End Function

    <Fact>
    Sub LoadRomRecentAndQuit()
        UI.Run(Sub()
                   Dim rom = UI.MakeRom("axes.z64", &H80, &H37)
                   Dim p = OpenAxes(rom)
                   Assert.True(p.Button1.Enabled And p.Button7.Enabled)
                   ' Label6 is blank once a ROM is loaded and reads "Load a ROM!" when none is.
                   Assert.Equal("", p.Label6.Text)
                   Assert.Equal(rom, p.NaToolStripMenuItem.Text)
                   ' Quit disposes the window. The next OpenAxes builds a new one with no ROM,
                   ' which only the recent item loads again.
                   p.QuitToolStripMenuItem.PerformClick()
                   Assert.True(p.IsDisposed)
                   p = OpenAxes()
                   Assert.False(p.Button1.Enabled)
                   p.NaToolStripMenuItem.PerformClick()
                   Assert.True(p.Button1.Enabled And p.Button7.Enabled)
                   Assert.Equal(rom, p.OpenFileDialog1.FileName)
               End Sub)
    End Sub

    <Fact>
    Sub LoadRomRefusesOtherSizesAndByteOrders()
        UI.Run(Sub()
                   Dim p = OpenAxes()
                   ' No is set up front so that none of the byteswapper offers launches anything.
                   UI.Answer = DialogResult.No
                   ' This file has the accepted header but the wrong size.
                   UI.Choose(p.OpenFileDialog1, UI.MakeRom("axsmall.z64", &H80, &H37, 69000000))
                   Assert.Contains("is not the Debug ROM", UI.LastMessage())
                   UI.Choose(p.OpenFileDialog1, UI.MakeRom("axv64.z64", &H37, &H80))
                   Assert.Contains("(BACD [Doctor v64]", UI.LastMessage())
                   UI.Choose(p.OpenFileDialog1, UI.MakeRom("axn64.z64", &H40, &H12))
                   Assert.Contains("(DCBA [Doctor v64]", UI.LastMessage())
                   UI.Choose(p.OpenFileDialog1, UI.MakeRom("axother.z64", 1, 2))
                   Assert.Contains("not a Nintendo 64 ROM", UI.LastMessage())
                   ' After only refused files, neither the save button nor the emulator button is
                   ' on.
                   Assert.False(p.Button1.Enabled Or p.Button7.Enabled)
                   Assert.Equal("Load a ROM!", p.Label6.Text)
               End Sub)
    End Sub

    <Fact>
    Sub ARoomPlacesTheSpritesAndShowsItsStartValues()
        UI.Run(Sub()
                   Dim p = OpenAxes()
                   p.StalfosBossRoom12ToolStripMenuItem.PerformClick()
                   Assert.Equal("Stalfos Boss Room (121)", p.Label2.Text)
                   Assert.NotNull(p.PictureBox1.Image)
                   ' Choosing a room loads its map image and shows both sprites at the room's
                   ' start points.
                   Assert.True(p.PictureBox2.Visible And p.PictureBox7.Visible)
                   Assert.Equal(New Drawing.Point(129, 165), p.PictureBox2.Location)
                   Assert.Equal(New Drawing.Point(223, 166), p.PictureBox7.Location)
                   ' The start values are actor 0 and -37 (FFDB, since 65536 - 37 = 65499 =
                   ' &HFFDB), Link 0 and -486 (FE1A), and spin 0000.
                   Assert.Equal("0 -37 0000 FFDB 0 -486 0000 FE1A 0000", Coordinates(p))
               End Sub)
    End Sub

    <Fact>
    Sub KeysMoveTheActorAndLinkAndChangeTheirCoordinates()
        UI.Run(Sub()
                   Dim p = OpenAxes()
                   p.StalfosBossRoom12ToolStripMenuItem.PerformClick()
                   ' Pressing D five times moves PictureBox2 from 129 to 139, 2 pixels a press,
                   ' and pressing L three times moves PictureBox7 from 223 to 229.
                   UI.Press(p, Keys.D, 5)
                   UI.Press(p, Keys.L, 3)
                   Assert.Equal(139, p.PictureBox2.Left)
                   Assert.Equal(229, p.PictureBox7.Left)
                   ' Only the second coordinates change: the actor from -37 to -91 (FFA5) and Link
                   ' from -486 to -516 (FDFC), which is 10 per press for Link.
                   Assert.Equal("0 -91 0000 FFA5 0 -516 0000 FDFC 0000", Coordinates(p))
                   ' Test Room's steps are fractional; the hex label follows the rounded value.
                   p.TestRoom119ToolStripMenuItem.PerformClick()
                   UI.Press(p, Keys.J)
                   UI.Press(p, Keys.S)
                   ' Link's -562.7 shows as FDCD, the hex of the rounded -563 (65536 - 563 = 64973
                   ' = &HFDCD).
                   Assert.Equal("-154 -975 FF66 FC31 -562.7 -799 FDCD FCE1 4000", Coordinates(p))
               End Sub)
    End Sub

    <Fact>
    Sub WallsStopTheSprites()
        UI.Run(Sub()
                   Dim p = OpenAxes()
                   p.BambooGrassTest117ToolStripMenuItem.PerformClick()
                   ' Seventy presses of A drive PictureBox2 into the wall at Left 13; three more
                   ' leave both the sprite and its z readout unchanged.
                   UI.Press(p, Keys.A, 70)
                   Assert.Equal(13, p.PictureBox2.Left)
                   Dim stopped = p.z.Text
                   UI.Press(p, Keys.A, 3)
                   Assert.Equal(stopped, p.z.Text)
                   UI.Press(p, Keys.I, 70)
                   Assert.Equal(62, p.PictureBox7.Top)
                   stopped = p.xL.Text
                   UI.Press(p, Keys.I)
                   Assert.Equal(stopped, p.xL.Text)
                   ' Another direction frees the sprites again.
                   UI.Press(p, Keys.D)
                   ' One D press moves the sprite 2 pixels back out, to 15, and one K press takes
                   ' PictureBox7 from 62 to 64.
                   Assert.Equal(15, p.PictureBox2.Left)
                   UI.Press(p, Keys.K)
                   Assert.Equal(64, p.PictureBox7.Top)
               End Sub)
    End Sub

    <Fact>
    Sub FTurnsLinkAndSetsHisSpin()
        UI.Run(Sub()
                   Dim p = OpenAxes()
                   p.StalfosBossRoom12ToolStripMenuItem.PerformClick()
                   Dim spins As New List(Of String)
                   For i = 1 To 4
                       UI.Press(p, Keys.F)
                       spins.Add(p.Label12.Text)
                   Next
                   ' Starting from 0000, each F subtracts &H4000 and wraps: 0000 - &H4000 gives
                   ' C000, then 8000, 4000 and back to 0000.
                   Assert.Equal({"C000", "8000", "4000", "0000"}, spins)
                   ' The form returned by OpenAxes is the default instance itself, so both
                   ' references show the same turned image.
                   Assert.Same(MyProject.Forms.axes.PictureBox7.Image, p.PictureBox7.Image)
               End Sub)
    End Sub

    <Fact>
    Sub HeightsStepBy20AndStayInTheInt16Range()
        UI.Run(Sub()
                   Dim p = OpenAxes()
                   p.TestRoom119ToolStripMenuItem.PerformClick()
                   ' Each Button3 click adds 20 to TextBox1, taking it from 0 to 40; Button5 takes
                   ' 20 from TextBox2.
                   p.Button3.PerformClick()
                   p.Button3.PerformClick()
                   Assert.Equal("40", p.TextBox1.Text)
                   p.Button5.PerformClick()
                   Assert.Equal("-20", p.TextBox2.Text)
                   ' Typed values beyond the Int16 range are clamped at once to 32767 or -32768.
                   p.TextBox1.Text = "40000"
                   Assert.Equal("32767", p.TextBox1.Text)
                   p.TextBox2.Text = "-40000"
                   Assert.Equal("-32768", p.TextBox2.Text)
                   ' A step past the range stops at its end.
                   p.TextBox1.Text = "32760"
                   ' 32760 + 20 = 32780 would exceed 32767, so the click stops at 32767. Button5,
                   ' Button4 and Button6 stop the same way at the other ends.
                   p.Button3.PerformClick()
                   Assert.Equal("32767", p.TextBox1.Text)
                   p.TextBox2.Text = "-32760"
                   p.Button5.PerformClick()
                   Assert.Equal("-32768", p.TextBox2.Text)
                   p.TextBox1.Text = "-32760"
                   p.Button4.PerformClick()
                   Assert.Equal("-32768", p.TextBox1.Text)
                   p.TextBox2.Text = "32760"
                   p.Button6.PerformClick()
                   Assert.Equal("32767", p.TextBox2.Text)
               End Sub)
    End Sub

    <Fact>
    Sub SaveWritesTheActorAndLinkIntoTheRoom()
        UI.Run(Sub()
                   Dim rom = UI.MakeRom("axsave.z64", &H80, &H37)
                   Dim p = OpenAxes(rom)
                   ' Saving before a room is chosen is refused with the TLB message.
                   p.Button1.PerformClick()
                   Assert.Equal("TLB Exception on load: Select a level!", UI.LastMessage())
                   p.StalfosBossRoom12ToolStripMenuItem.PerformClick()
                   UI.Press(p, Keys.D, 5)
                   UI.Press(p, Keys.L, 3)
                   UI.Press(p, Keys.F)
                   p.Button3.PerformClick()
                   p.Button5.PerformClick()
                   p.Button1.PerformClick()
                   Assert.Contains("moved successfully", UI.LastMessage())
                   ' 41570375 is &H27A5047, just after the actor's number at &H27A5045. The six
                   ' bytes are 0000, then 0014 (one Button3 click, 20), then FFA5 (-91).
                   Assert.Equal("00000014FFA5", UI.ReadAt(rom, 41570375, 6))
                   ' 41558099 is &H27A2053, where Link's six bytes go: 0000, then FFEC (-20 from
                   ' one Button5 click), then FDFC (-516).
                   Assert.Equal("0000FFECFDFC", UI.ReadAt(rom, 41558099, 6))
                   ' The spin C000 from the single F press lands at &H27A205B, 8 bytes after
                   ' &H27A2053.
                   Assert.Equal("C000", UI.ReadAt(rom, 41558107, 2))
               End Sub)
    End Sub

    <Fact>
    Sub ResetGridRestoresTheRoomsStartValues()
        UI.Run(Sub()
                   Dim p = OpenAxes()
                   p.TestRoom119ToolStripMenuItem.PerformClick()
                   ' This snapshots Test Room's start readouts to compare against after moving,
                   ' turning and raising.
                   Dim start = Coordinates(p)
                   UI.Press(p, Keys.W, 4)
                   UI.Press(p, Keys.K, 4)
                   UI.Press(p, Keys.F)
                   p.Button3.PerformClick()
                   Assert.NotEqual(start, Coordinates(p))
                   ' Button2 resets the readouts, both sprite positions and the height box to the
                   ' room's start values.
                   p.Button2.PerformClick()
                   Assert.Equal(start, Coordinates(p))
                   Assert.Equal(New Drawing.Point(128, 128), p.PictureBox2.Location)
                   Assert.Equal(New Drawing.Point(24, 162), p.PictureBox7.Location)
                   Assert.Equal("0", p.TextBox1.Text)
               End Sub)
    End Sub

    <Fact>
    Sub ToolsAndHelpOpenTheirWindows()
        UI.Run(Sub()
                   ' Clearing environment's default instance makes the Visible check below depend
                   ' on this click.
                   MyProject.Forms.environment = Nothing
                   Dim p = OpenAxes()
                   p.ActorReplacementToolStripMenuItem.PerformClick()
                   Assert.True(MyProject.Forms.Actor.Visible)
                   p.EnvironmentModificationToolStripMenuItem.PerformClick()
                   Assert.True(MyProject.Forms.environment.Visible)
                   ' ActorToolStripMenuItem opens the aphelp window, whose text lists the movement
                   ' keys.
                   p.ActorToolStripMenuItem.PerformClick()
                   Assert.True(MyProject.Forms.aphelp.Visible)
                   Assert.Contains("W / A / S / D", MyProject.Forms.aphelp.Label1.Text)
                   MyProject.Forms.aphelp.Close()
               End Sub)
    End Sub
End Class
