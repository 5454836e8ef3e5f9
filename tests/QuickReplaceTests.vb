Imports System.Reflection
Imports Project1
Imports Project1.My

Public Class QuickReplaceTests
    ''' <summary>A new Actor Replacement window with the default database.</summary>
    Private Function OpenActor() As Actor
        ' Deleting quickadd.txt first means the window opens without entries stored by an earlier
        ' test, so each test sees only the default list.
        File.Delete(Path.Combine(UI.Dir, "quickadd.txt"))
        Return UI.OpenActor()
    End Function

    <Fact>
    Sub ChoosingAnEntryFillsTheBoxesAndClickingABoxClearsTheChoice()
        UI.Run(Sub()
                   Dim a = OpenActor()
                   a.ListBox1.SelectedIndex = 5
                   Assert.Equal({"004A", "002F", "0000"}, {a.TextBox1.Text, a.TextBox2.Text, a.TextBox3.Text})
                   ' Entries from 10 on have a longer number in front of the name.
                   a.ListBox1.SelectedIndex = 18
                   Assert.Equal({"0122", "0089", "0007"}, {a.TextBox1.Text, a.TextBox2.Text, a.TextBox3.Text})
                   ' OnClick is protected, so it is called through reflection to raise the text
                   ' box's Click as a user's click would; that click must clear the list's choice.
                   GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(a.TextBox2, New Object() {EventArgs.Empty})
                   Assert.Equal(-1, a.ListBox1.SelectedIndex)
               End Sub)
    End Sub

    <Fact>
    Sub AnAddedEntryIsStoredListedAndFillsTheBoxes()
        UI.Run(Sub()
                   Dim a = OpenActor()
                   a.Button1.PerformClick()
                   ' Button1 is expected to show the default addactor instance, and the test reads
                   ' its boxes through that shared instance.
                   Dim add = MyProject.Forms.addactor
                   Assert.True(add.Visible)
                   add.TextBox4.Text = "Navi"
                   add.TextBox1.Text = "0105"
                   add.TextBox2.Text = "00AF"
                   add.TextBox3.Text = "0001"
                   add.addbox.PerformClick()
                   Dim stored As New Xml.XmlDocument
                   stored.Load(Path.Combine(UI.Dir, "quickadd.txt"))
                   ' The index is zero-based, so 22 picks the 23rd name node, the first one after
                   ' the 22 default entries that the other test counts.
                   Dim entry = stored.SelectNodes("/family/name")(22)
                   Assert.Equal("Navi 0105 00AF 0001", entry.Attributes("actor").Value & " " & entry.ChildNodes(0).InnerText & " " & entry.ChildNodes(1).InnerText & " " & entry.ChildNodes(2).InnerText)
                   Assert.Equal("22. Navi", a.ListBox1.Items(a.ListBox1.Items.Count - 1))
                   a.ListBox1.SelectedIndex = 22
                   Assert.Equal({"0105", "00AF", "0001"}, {a.TextBox1.Text, a.TextBox2.Text, a.TextBox3.Text})
                   ' The entry is still there when the window opens again.
                   a.Close()
                   ' Pressing the launcher's OK button after Close brings back the Actor window,
                   ' which rebuilds its list from quickadd.txt, so index 22 proves the entry was
                   ' stored.
                   MyProject.Forms.main.OK_Button.PerformClick()
                   Assert.Equal("22. Navi", MyProject.Forms.Actor.ListBox1.Items(22))
               End Sub)
    End Sub

    <Fact>
    Sub AddingRefusesAnEmptyNameNumberOrGroup()
        UI.Run(Sub()
                   Dim a = OpenActor()
                   a.Button1.PerformClick()
                   Dim add = MyProject.Forms.addactor
                   ' Each pass refills all three boxes and then blanks just one, so each refusal
                   ' is checked on its own.
                   For Each empty In {add.TextBox4, add.TextBox1, add.TextBox2}
                       add.TextBox4.Text = "Navi"
                       add.TextBox1.Text = "0105"
                       add.TextBox2.Text = "00AF"
                       empty.Text = ""
                       add.addbox.PerformClick()
                       ' LastMessage reads the text that UI's timer recorded when it closed the
                       ' message box.
                       Assert.Contains("are required", UI.LastMessage())
                   Next
                   ' After all three refusals, the list still has exactly the 22 default entries.
                   Assert.Equal(22, a.ListBox1.Items.Count)
                   Assert.DoesNotContain("Navi", File.ReadAllText(Path.Combine(UI.Dir, "quickadd.txt")))
                   add.Close()
               End Sub)
    End Sub

    <Fact>
    Sub ActorListShowsTheDefaultActors()
        UI.Run(Sub()
                   Dim a = OpenActor()
                   a.ActorListToolStripMenuItem2.PerformClick()
                   Dim list = MyProject.Forms.ActorList
                   Assert.True(list.Visible)
                   Assert.True(list.TextBox1.ReadOnly)
                   Assert.Contains("005D    0048   Blue Warp", list.TextBox1.Lines)
                   Assert.Equal(23, list.TextBox1.Lines.Length)
                   list.Close()
               End Sub)
    End Sub
End Class
