Imports System.Xml
Public Class addactor
    Dim zedir As String = Application.StartupPath

    ''' <summary>
    ''' Appends the entry to quickadd.txt in the layout Actor_Load reads (attribute actor, then
    ''' number, group and variable) and adds it to the end of the Actor Replacement list.
    ''' </summary>
    Private Sub addbox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addbox.Click
        ' Or tests all three boxes, and any blank stops the add before the file is touched. The
        ' variable may stay blank and is then saved as an empty element.
        If TextBox4.Text = "" Or TextBox1.Text = "" Or TextBox2.Text = "" Then
            MessageBox.Show("Please input remaining values (Name, Actor Number and Group are required).", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Try
            Dim database As New XmlDocument
            ' quickadd.txt must already exist and parse as XML with a root element. If not, Load
            ' throws and nothing is added.
            database.Load(zedir + "/quickadd.txt")
            ' Each entry is a "name" element that holds the display name in its "actor" attribute,
            ' not as text.
            Dim entry As XmlElement = database.CreateElement("name")
            entry.SetAttribute("actor", TextBox4.Text)
            entry.AppendChild(database.CreateElement("number")).InnerText = TextBox1.Text
            entry.AppendChild(database.CreateElement("group")).InnerText = TextBox2.Text
            entry.AppendChild(database.CreateElement("variable")).InnerText = TextBox3.Text
            database.DocumentElement.AppendChild(entry)
            database.Save(zedir + "/quickadd.txt")
            ' The count is read before the add, so the number matches the new item's zero-based
            ' index. With 5 items, it shows "5. " plus the name.
            Actor.ListBox1.Items.Add((Actor.ListBox1.Items.Count) & ". " & TextBox4.Text)
        Catch ex As Exception
            MsgBox("Error Number '" & Err.Number & "'  has occured: " & Err.Description, MsgBoxStyle.Critical, "RDP IS HUNG UP!!!! OH MY GOD!!!!")
            Exit Sub
        End Try
        ' Reached only after the file was saved.
        MessageBox.Show(TextBox4.Text & " added to Quick Replace.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()
    End Sub
End Class
