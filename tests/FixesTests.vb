Imports Project1
Imports Project1.My

Public Class FixesTests
    <Fact>
    Sub PatchedLevelsShowTheirDefaultActorInActorReplacement()
        UI.Run(Sub()
                   Dim rom = UI.MakeRom("fixes.z64", &H80, &H37)
                   ' Resetting the Fixes default instance makes the Cancel click below open a
                   ' fresh window that reads the current settings.
                   MyProject.Forms.Fixes = Nothing
                   Call New iniwriter(Path.Combine(UI.Dir, "zeldaedit.ini")).WriteString("settings", "retrieverominfo", "true")
                   Dim a = UI.OpenActor()
                   ' Loading here stores the ROM as recent in zeldaedit.ini before the Fixes
                   ' window is opened.
                   UI.Choose(a.OpenFileDialog1, rom)
                   ' The launcher's Cancel button opens the Fixes window.
                   MyProject.Forms.main.Cancel_Button.PerformClick()
                   Dim f = MyProject.Forms.Fixes
                   Assert.Contains(rom, f.Label1.Text)
                   f.Button1.PerformClick()
                   Assert.Equal("Strongbox Warp (116): Strongbox Warp (116) patched successfully.", UI.LastMessage())
                   f.Button2.PerformClick()
                   f.Button3.PerformClick()
                   ' There is one message per patch button, three in all.
                   Assert.Equal(3, UI.Messages.Count)
                   a.StrongboxWarpToolStripMenuItem.PerformClick()
                   Assert.Equal({"013B", "0000", "0000"}, {a.TextBox1.Text, a.TextBox2.Text, a.TextBox3.Text})
                   a.TestMap118OcarinaPedestalToolStripMenuItem.PerformClick()
                   ' Test Map's defaults come back as number 006E and group 0068.
                   Assert.Equal({"006E", "0068", "0000"}, {a.TextBox1.Text, a.TextBox2.Text, a.TextBox3.Text})
                   a.PreStalfosBossRoom120ToolStripMenuItem.PerformClick()
                   Assert.Equal({"0002", "0032", "0001"}, {a.TextBox1.Text, a.TextBox2.Text, a.TextBox3.Text})
                   Assert.Equal("Pre Stalfos Boss Room (120): Stalfos", a.Label1.Text)
                   ' Still three messages, so none of the three levels was refused as unpatched
                   ' once patched.
                   Assert.Equal(3, UI.Messages.Count)
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Sub WithNoRomLoadedTheWindowSaysSo()
        UI.Run(Sub()
                   ' Without zeldaedit.ini there is no recent ROM, so the window has nothing to
                   ' patch.
                   File.Delete(Path.Combine(UI.Dir, "zeldaedit.ini"))
                   MyProject.Forms.Fixes = Nothing
                   MyProject.Forms.main.Show()
                   MyProject.Forms.main.Cancel_Button.PerformClick()
                   Dim f = MyProject.Forms.Fixes
                   Assert.StartsWith("Load a ROM first", f.Label1.Text)
                   Assert.False(f.Button1.Enabled Or f.Button2.Enabled Or f.Button3.Enabled)
                   f.Close()
               End Sub)
    End Sub
End Class
