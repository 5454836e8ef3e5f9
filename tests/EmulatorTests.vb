Imports Project1
Imports Project1.My

Public Class EmulatorTests
    ''' <summary>
    ''' This is the settings file shared by the windows; the emulator path is kept under
    ''' settings/pj64path.
    ''' </summary>
    Private ReadOnly ini As String = Path.Combine(UI.Dir, "zeldaedit.ini")

    Private Function LoadedActor(ByVal rom As String) As Actor
        Dim a = UI.OpenActor()
        UI.Choose(a.OpenFileDialog1, rom)
        Return a
    End Function

    <Fact>
    Sub WithoutAnEmulatorTheButtonShowsDialog1WhichStoresThePath()
        UI.Run(Sub()
                   ' Deleting the ini removes any stored emulator path, so Button4 has to ask for
                   ' one through Dialog1.
                   File.Delete(ini)
                   Dim a = LoadedActor(UI.MakeRom("emu.z64", &H80, &H37))
                   a.Button4.PerformClick()
                   Dim d = MyProject.Forms.Dialog1
                   Assert.True(d.Visible)
                   d.TextBox1.Text = "/nowhere/pj64"
                   d.OK_Button.PerformClick()
                   Assert.False(d.Visible)
                   Assert.Equal("/nowhere/pj64", New iniwriter(ini).GetString("settings", "pj64path", Nothing))
                   ' An emulator that can't be started shows the dialog again; Cancel keeps the path.
                   a.Button4.PerformClick()
                   d = MyProject.Forms.Dialog1
                   Assert.True(d.Visible)
                   Assert.Equal("/nowhere/pj64", d.TextBox1.Text)
                   d.TextBox1.Text = "/elsewhere/pj64"
                   d.Cancel_Button.PerformClick()
                   Assert.Equal("/nowhere/pj64", New iniwriter(ini).GetString("settings", "pj64path", Nothing))
               End Sub)
    End Sub

    <Fact>
    Sub BothToolsStartTheEmulatorWithTheLoadedRom()
        ' The test expects the program at UI.Dir/pj64 to add one line to this log per launch,
        ' holding the ROM path it was given.
        Dim log = Path.Combine(UI.Dir, "pj64.log")
        ' A path with a space reaches the emulator as one argument.
        Dim rom = UI.MakeRom("emu run.z64", &H80, &H37)
        UI.Run(Sub()
                   File.Delete(log)
                   Call New iniwriter(ini).WriteString("settings", "pj64path", Path.Combine(UI.Dir, "pj64"))
                   LoadedActor(rom).Button4.PerformClick()
                   MyProject.Forms.axes = Nothing
                   ' The launcher's Button1 opens a fresh positioner, whose Button7 starts the
                   ' emulator a second time with the same ROM.
                   MyProject.Forms.main.Button1.PerformClick()
                   UI.Choose(MyProject.Forms.axes.OpenFileDialog1, rom)
                   MyProject.Forms.axes.Button7.PerformClick()
                   ' Dialog1 stays hidden, so both starts went ahead without asking for a path.
                   Assert.False(MyProject.Forms.Dialog1.Visible)
               End Sub)
        ' The emulator may still be writing after UI.Run returns, so the log is polled for its two
        ' lines up to 50 times at 100 ms, five seconds in all.
        For i = 1 To 50
            If File.Exists(log) AndAlso File.ReadAllLines(log).Length = 2 Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.Equal({rom, rom}, File.ReadAllLines(log))
    End Sub
End Class
