' Lets the user pick an actor from an XML list, fills three text boxes with its values, and writes
' those values into a binary file at a fixed set of byte positions in one pass. The list is
' quickadd.txt under zedir. On first load it is created from an embedded resource. The selection
' handler reads it from disk again on every change, so edits made while the form is open are
' picked up. An ini setting stores a menu toggle: it is read at load and rewritten on each click.
' Button2 opens the path already held in OpenFileDialog1.FileName and never shows the dialog, so
' that path must be set first.
Imports System.IO
Imports System.Xml
Partial Public Class Actor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Maps the chosen list entry back to its XML node by comparing the actor attribute against the
    ''' list text with the numeric prefix removed.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        Try
            Dim entry As XmlNode
            Dim entries As XmlNodeList
            Dim database As XmlDocument
            database = New XmlDocument
            ' Reloading the file here rather than caching it at load means the entries are re-read
            ' for every selection change.
            database.Load(zedir + "/quickadd.txt")
            entries = database.SelectNodes("/family/name")
            For Each entry In entries
                Dim actorname As Object
                ' Assumes every name element has an actor attribute; a missing one gives a null
                ' reference, which the Catch below reports.
                actorname = entry.Attributes.GetNamedItem("actor").Value
                ' List items are built at load as "<index>. <actor>", so the prefix length grows
                ' with the index. "7. Foo" needs Mid from 4, "12. Foo" from 5 and "123. Foo" from
                ' 6. All three are tried because the digit count is not stored. If several nodes
                ' share a name, the last match in document order sets the boxes.
                If actorname = Mid(ListBox1.SelectedItem, 4) Or actorname = Mid(ListBox1.SelectedItem, 5) Or actorname = Mid(ListBox1.SelectedItem, 6) Then
                    ' Child nodes are read by position, not by name: the first goes to TextBox1,
                    ' the second to TextBox2 and the third to TextBox3. An entry with fewer than
                    ' three children throws.
                    TextBox1.Text = entry.ChildNodes.Item(0).InnerText
                    TextBox2.Text = entry.ChildNodes.Item(1).InnerText
                    TextBox3.Text = entry.ChildNodes.Item(2).InnerText
                End If
            Next
        Catch ex As Exception
            MsgBox("Error Number '" & Err.Number & "'  has occured: " & Err.Description, MsgBoxStyle.Critical, "RDP IS HUNG UP!!!! OH MY GOD!!!!")
        End Try
    End Sub

    ''' <summary>
    ''' Clearing the list selection when a text box is clicked means picking the same entry again
    ''' counts as a change, and that refills the boxes.
    ''' </summary>
    Private Sub TextBox1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox1.MouseClick
        ListBox1.SelectedItem = Nothing
    End Sub

    Private Sub TextBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.Click
        ListBox1.SelectedItem = Nothing
    End Sub

    Private Sub TextBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox3.Click
        ListBox1.SelectedItem = Nothing
    End Sub

    Private Sub RetrieveActorDataFromROMWhenSelectingToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RetrieveActorDataFromROMWhenSelectingToolStripMenuItem.Click
        ' The ini file must exist before WriteString is called below, so an empty file is created
        ' if it is missing.
        If System.IO.File.Exists(zedir + "/zeldaedit.ini") Then
        Else
            System.IO.File.Create(zedir + "/zeldaedit.ini").Close()
        End If
        ' Only one branch runs per click, so each click flips retrieve and stores the new state as
        ' the string "true" or "false".
        If retrieve = False Then
            retrieve = True
            RetrieveActorDataFromROMWhenSelectingToolStripMenuItem.Image = check
            inifile.WriteString("settings", "retrieverominfo", "true")
        ElseIf retrieve = True Then
            retrieve = False
            RetrieveActorDataFromROMWhenSelectingToolStripMenuItem.Image = Nothing
            ' Turning the option off also clears all three value boxes.
            TextBox1.Text = ""
            TextBox2.Text = ""
            TextBox3.Text = ""
            inifile.WriteString("settings", "retrieverominfo", "false")
        End If
    End Sub

    ''' <summary>
    ''' Loading runs in this order: the recent-file menu text, then the XML file (created if
    ''' missing), then the list box, then the retrieve toggle state.
    ''' </summary>
    Private Sub Actor_Load_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            NaToolStripMenuItem.Text = inifile.GetString("settings", "recent", Nothing)
            If System.IO.File.Exists(zedir + "/quickadd.txt") Then
            Else
                MsgBox("Couldn't load user defined actor database. Creating default database.", MsgBoxStyle.OkOnly, "File Access Error.")
                ' The empty file is created and closed before the StreamWriter opens it. The
                ' writer then replaces its contents with the built-in default list.
                System.IO.File.Create(zedir + "/quickadd.txt").Close()
                Dim replacer As StreamWriter
                replacer = New StreamWriter(zedir + "/quickadd.txt")
                replacer.Write(My.Resources.quickadd)
                replacer.Close()
            End If
            Dim database As XmlDocument
            database = New XmlDocument()
            database.Load(zedir + "/quickadd.txt")
            Dim entries As XmlNodeList
            entries = database.SelectNodes("/family/name")

            Dim entry As XmlNode

            For Each entry In entries
                Dim actorname As Object
                actorname = entry.Attributes.GetNamedItem("actor").Value
                ' Items.Count is read before the add, so numbering starts at 0 and matches each
                ' entry's index. That "<n>. " prefix is what the selection handler strips with
                ' Mid.
                ListBox1.Items.Add((ListBox1.Items.Count) & ". " & actorname)
            Next
            Dim retrieved As Object
            retrieved = inifile.GetString("settings", "retrieverominfo", Nothing)
            ' Any value other than "false" or "true", including a missing key, leaves retrieve and
            ' the menu check image as they were.
            If retrieved = "false" Then
                retrieve = False
                RetrieveActorDataFromROMWhenSelectingToolStripMenuItem.Image = Nothing
            ElseIf retrieved = "true" Then
                retrieve = True
                RetrieveActorDataFromROMWhenSelectingToolStripMenuItem.Image = check
            End If
        Catch ex As Exception
            MsgBox("Error Number '" & Err.Number & "'  has occured: " & Err.Description, MsgBoxStyle.Critical, "RDP IS HUNG UP!!!! OH MY GOD!!!!")
            ' Any load failure, such as malformed XML, closes the form after the message.
            ' GC.Collect below still runs after Close.
            Close()
        End Try
        GC.Collect()
    End Sub

    ''' <summary>
    ''' Shows the addactor form and brings it to the front.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            addactor.Show()
            addactor.Focus()
        Catch ex As Exception
            MsgBox("Error Number '" & Err.Number & "'  has occured: " & Err.Description, MsgBoxStyle.Critical, "RDP IS HUNG UP!!!! OH MY GOD!!!!")
        End Try
    End Sub

    Private Sub EnvironmentModifierToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EnvironmentModifierToolStripMenuItem.Click
        environment.Show()
        environment.Focus()
    End Sub

    ''' <summary>
    ''' Writes the three text box values into the file at every listed position. TextBox1 and
    ''' TextBox2 are required. An empty TextBox3 is written as "0000".
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            If TextBox1.Text = "" Then
                MessageBox.Show("Please input remaining values (Actor Number and Group are required).", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If TextBox2.Text = "" Then
                MessageBox.Show("Please input remaining values (Actor Number and Group are required).", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' File number 1 is fixed, and it is released by FileClose on both the success path and
            ' the error path.
            FileOpen(1, OpenFileDialog1.FileName, OpenMode.Binary, OpenAccess.Default)
            ' Reads from the start of the file into rom before any writes.
            FileGet(1, rom)
            ' In binary mode the third FilePut argument is a 1-based byte position. Each block
            ' writes TextBox2, then TextBox1, then TextBox3. In every block the third value goes
            ' 14 bytes after the TextBox1 position, for example 41570373 + 14 = 41570387. The gap
            ' between the TextBox2 and TextBox1 positions varies from block to block.
            FilePut(1, Hex2(TextBox2.Text), 41570369)
            FilePut(1, Hex2(TextBox1.Text), 41570373)
            ' This empty-check is repeated for every block, so each block always receives a value
            ' in its third slot.
            If TextBox3.Text = "" Then
                FilePut(1, Hex2("0000"), 41570387)
            Else
                FilePut(1, Hex2(TextBox3.Text), 41570387)
            End If
            ' From here on, each block follows the same three-write pattern as the first, at other
            ' positions.
            FilePut(1, Hex2(TextBox2.Text), 47198301)
            FilePut(1, Hex2(TextBox1.Text), 47198309)
            If TextBox3.Text = "" Then
                FilePut(1, Hex2("0000"), 47198323)
            Else
                FilePut(1, Hex2(TextBox3.Text), 47198323)
            End If
            FilePut(1, Hex2(TextBox2.Text), 45449283)
            FilePut(1, Hex2(TextBox1.Text), 45449297)
            If TextBox3.Text = "" Then
                FilePut(1, Hex2("0000"), 45449311)
            Else
                FilePut(1, Hex2(TextBox3.Text), 45449311)
            End If
            FilePut(1, Hex2(TextBox2.Text), 43253859)
            FilePut(1, Hex2(TextBox1.Text), 43253909)
            If TextBox3.Text = "" Then
                FilePut(1, Hex2("0000"), 43253923)
            Else
                FilePut(1, Hex2(TextBox3.Text), 43253923)
            End If
            FilePut(1, Hex2(TextBox2.Text), 43012203)
            FilePut(1, Hex2(TextBox1.Text), 43012589)
            If TextBox3.Text = "" Then
                FilePut(1, Hex2("0000"), 43012603)
            Else
                FilePut(1, Hex2(TextBox3.Text), 43012603)
            End If
            ' This level writes the Number first.
            FilePut(1, Hex2(TextBox1.Text), 41947393)
            ' In this block the TextBox2 position is 128 bytes before the TextBox1 position
            ' (41947393 - 41947265), not after it as in the other blocks.
            FilePut(1, Hex2(TextBox2.Text), 41947265)
            If TextBox3.Text = "" Then
                FilePut(1, Hex2("0000"), 41947407)
            Else
                FilePut(1, Hex2(TextBox3.Text), 41947407)
            End If
            FilePut(1, Hex2(TextBox2.Text), 43126877)
            FilePut(1, Hex2(TextBox1.Text), 43127065)
            If TextBox3.Text = "" Then
                FilePut(1, Hex2("0000"), 43127079)
            Else
                FilePut(1, Hex2(TextBox3.Text), 43127079)
            End If
            ' In this block the positions sit 4 bytes apart and then 14 apart, the same spacing as
            ' the first block.
            FilePut(1, Hex2(TextBox2.Text), 53760065)
            FilePut(1, Hex2(TextBox1.Text), 53760069)
            If TextBox3.Text = "" Then
                FilePut(1, Hex2("0000"), 53760083)
            Else
                FilePut(1, Hex2(TextBox3.Text), 53760083)
            End If
            FilePut(1, Hex2(TextBox2.Text), 47779967)
            FilePut(1, Hex2(TextBox1.Text), 47780357)
            If TextBox3.Text = "" Then
                FilePut(1, Hex2("0000"), 47780371)
            Else
                FilePut(1, Hex2(TextBox3.Text), 47780371)
            End If
            FilePut(1, Hex2(TextBox2.Text), 45412495)
            FilePut(1, Hex2(TextBox1.Text), 45412501)
            If TextBox3.Text = "" Then
                FilePut(1, Hex2("0000"), 45412515)
            Else
                FilePut(1, Hex2(TextBox3.Text), 45412515)
            End If
            FilePut(1, Hex2(TextBox2.Text), 42156141)
            FilePut(1, Hex2(TextBox1.Text), 42156165)
            If TextBox3.Text = "" Then
                FilePut(1, Hex2("0000"), 42156179)
            Else
                FilePut(1, Hex2(TextBox3.Text), 42156179)
            End If
            FilePut(1, Hex2(TextBox2.Text), 42258543)
            FilePut(1, Hex2(TextBox1.Text), 42258793)
            If TextBox3.Text = "" Then
                FilePut(1, Hex2("0000"), 42258807)
            Else
                FilePut(1, Hex2(TextBox3.Text), 42258807)
            End If
            FilePut(1, Hex2(TextBox2.Text), 42857355)
            FilePut(1, Hex2(TextBox1.Text), 42857525)
            If TextBox3.Text = "" Then
                FilePut(1, Hex2("0000"), 42857539)
            Else
                FilePut(1, Hex2(TextBox3.Text), 42857539)
            End If
            FilePut(1, Hex2(TextBox2.Text), 44548191)
            FilePut(1, Hex2(TextBox1.Text), 44548553)
            If TextBox3.Text = "" Then
                FilePut(1, Hex2("0000"), 44548567)
            Else
                FilePut(1, Hex2(TextBox3.Text), 44548567)
            End If
            FilePut(1, Hex2(TextBox2.Text), 49619081)
            FilePut(1, Hex2(TextBox1.Text), 49619125)
            If TextBox3.Text = "" Then
                FilePut(1, Hex2("0000"), 49619139)
            Else
                FilePut(1, Hex2(TextBox3.Text), 49619139)
            End If
            FilePut(1, Hex2(TextBox2.Text), 33357895)
            FilePut(1, Hex2(TextBox1.Text), 33357917)
            If TextBox3.Text = "" Then
                FilePut(1, Hex2("0000"), 33357931)
            Else
                FilePut(1, Hex2(TextBox3.Text), 33357931)
            End If
            FilePut(1, Hex2(TextBox2.Text), 42430555)
            FilePut(1, Hex2(TextBox1.Text), 42431537)
            If TextBox3.Text = "" Then
                FilePut(1, Hex2("0000"), 42431551)
            Else
                FilePut(1, Hex2(TextBox3.Text), 42431551)
            End If
            FilePut(1, Hex2(TextBox2.Text), 45068373)
            FilePut(1, Hex2(TextBox1.Text), 45068461)
            If TextBox3.Text = "" Then
                FilePut(1, Hex2("0000"), 45068475)
            Else
                FilePut(1, Hex2(TextBox3.Text), 45068475)
            End If
            FilePut(1, Hex2(TextBox2.Text), 43364453)
            FilePut(1, Hex2(TextBox1.Text), 43364717)
            If TextBox3.Text = "" Then
                FilePut(1, Hex2("0000"), 43364731)
            Else
                FilePut(1, Hex2(TextBox3.Text), 43364731)
            End If
            FilePut(1, Hex2(TextBox2.Text), 44044363)
            FilePut(1, Hex2(TextBox1.Text), 44044401)
            If TextBox3.Text = "" Then
                FilePut(1, Hex2("0000"), 44044415)
            Else
                FilePut(1, Hex2(TextBox3.Text), 44044415)
            End If
            FilePut(1, Hex2(TextBox2.Text), 43769959)
            FilePut(1, Hex2(TextBox1.Text), 43770165)
            If TextBox3.Text = "" Then
                FilePut(1, Hex2("0000"), 43770179)
            Else
                FilePut(1, Hex2(TextBox3.Text), 43770179)
            End If
            FilePut(1, Hex2(TextBox2.Text), 44851293)
            FilePut(1, Hex2(TextBox1.Text), 44851957)
            If TextBox3.Text = "" Then
                FilePut(1, Hex2("0000"), 44851971)
            Else
                FilePut(1, Hex2(TextBox3.Text), 44851971)
            End If
            FilePut(1, Hex2(TextBox2.Text), 53125193)
            FilePut(1, Hex2(TextBox1.Text), 53125345)
            If TextBox3.Text = "" Then
                FilePut(1, Hex2("0000"), 53125359)
            Else
                FilePut(1, Hex2(TextBox3.Text), 53125359)
            End If
            FilePut(1, Hex2(TextBox2.Text), 41504737)
            FilePut(1, Hex2(TextBox1.Text), 41504741)
            If TextBox3.Text = "" Then
                FilePut(1, Hex2("0000"), 41504755)
            Else
                FilePut(1, Hex2(TextBox3.Text), 41504755)
            End If
            FilePut(1, Hex2(TextBox2.Text), 55660609)
            FilePut(1, Hex2(TextBox1.Text), 55660613)
            If TextBox3.Text = "" Then
                FilePut(1, Hex2("0000"), 55660627)
            Else
                FilePut(1, Hex2(TextBox3.Text), 55660627)
            End If
            FilePut(1, Hex2(TextBox2.Text), 56324113)
            FilePut(1, Hex2(TextBox1.Text), 56324117)
            If TextBox3.Text = "" Then
                FilePut(1, Hex2("0000"), 56324131)
            Else
                FilePut(1, Hex2(TextBox3.Text), 56324131)
            End If
        Catch ex As Exception
            ' When a write fails, the file is closed and the success message is skipped. Values
            ' already written before the failure stay in the file.
            MsgBox("Error Number '" & Err.Number & "'  has occured: " & Err.Description, MsgBoxStyle.Critical, "RDP IS HUNG UP!!!! OH MY GOD!!!!")
            FileClose(1)
            Exit Sub
        End Try
        ' The success message appears only after every block has been written and the file is
        ' closed.
        FileClose(1)
        MessageBox.Show("All supported levels' actors replaced successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
        GC.Collect()
    End Sub

End Class
