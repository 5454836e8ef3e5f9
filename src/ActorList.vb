''' <summary>
''' Fills TextBox1 with the bundled actor list, one line per line feed.
''' </summary>
Public Class ActorList

    Private Sub ActorList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Lines = Split(My.Resources.actorlist.Trim(), vbLf)
    End Sub
End Class
