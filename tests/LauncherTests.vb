Imports Project1.My

Public Class LauncherTests
    <Fact>
    Sub LauncherButtonsOpenTheirWindowsAndQuickReplaceShowsTheDefaults()
        UI.Run(Sub()
                   ' Without quickadd.txt, the Actor window builds its default list and says so in
                   ' a message.
                   File.Delete(Path.Combine(UI.Dir, "quickadd.txt"))
                   MyProject.Forms.Actor = Nothing
                   Dim launcher = MyProject.Forms.main
                   launcher.Show()
                   launcher.OK_Button.PerformClick()
                   Assert.True(MyProject.Forms.Actor.Visible)
                   Assert.Contains("Creating default database", UI.LastMessage())
                   Assert.Equal("0. Blue Warp", MyProject.Forms.Actor.ListBox1.Items(0))
                   ' The default list holds 22 entries, numbered from "0. Blue Warp".
                   Assert.Equal(22, MyProject.Forms.Actor.ListBox1.Items.Count)
                   ' Button2 opens the environment window, Button1 the positioner, and
                   ' Cancel_Button the fixes window.
                   launcher.Button2.PerformClick()
                   Assert.True(MyProject.Forms.environment.Visible)
                   launcher.Button1.PerformClick()
                   Assert.True(MyProject.Forms.axes.Visible)
                   launcher.Cancel_Button.PerformClick()
                   Assert.True(MyProject.Forms.Fixes.Visible)
                   ' All four windows are closed so that later tests start from fresh default
                   ' instances.
                   MyProject.Forms.Actor.Close()
                   MyProject.Forms.environment.Close()
                   MyProject.Forms.axes.Close()
                   MyProject.Forms.Fixes.Close()
               End Sub)
    End Sub
End Class
