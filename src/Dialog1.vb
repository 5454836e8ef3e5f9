''' <summary>
''' Lets the user pick an emulator program and keeps its path in zeldaedit.ini, under section
''' "settings" and key "pj64path". The ini file sits in the program's startup folder. On load the
''' box shows the stored path, or stays empty when none is stored. Browse only copies the chosen
''' file name into the box. Only OK writes it, through iniwriter.WriteString. Cancel closes without
''' writing, so any edit is dropped.
''' </summary>
Public Class Dialog1
    Dim zedir As String = Application.StartupPath
    Dim inifile As New iniwriter(zedir + "/zeldaedit.ini")

    Private Sub Dialog1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Text = inifile.GetString("settings", "pj64path", "")
    End Sub

    ''' <summary>
    ''' Stores the chosen emulator as "pj64path", which both tools' emulator buttons start.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        inifile.WriteString("settings", "pj64path", TextBox1.Text)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            TextBox1.Text = OpenFileDialog1.FileName
        End If
    End Sub
End Class
