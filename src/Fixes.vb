''' <summary>
''' Prepares levels 116, 118 and 120 so that Actor Replacement can change their actor. The original
''' patch data for these levels is not part of this program: the patch written here is the marker
''' byte (22) that Actor Replacement checks, and the level's default actor at the positions it reads.
''' </summary>
Public Class Fixes
    Dim zedir As String = Application.StartupPath
    Dim inifile As New iniwriter(zedir + "/zeldaedit.ini")
    Dim rom As String

    ''' <summary>
    ''' The ROM patched is the one loaded last in either tool (the "recent" entry).
    ''' </summary>
    Private Sub Fixes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rom = inifile.GetString("settings", "recent", "")
        If rom = "" Or Not System.IO.File.Exists(rom) Then
            Label1.Text = "Load a ROM first (File > Load ROM in Actor Replacement or Actor Positioner)."
            Button1.Enabled = False
            Button2.Enabled = False
            Button3.Enabled = False
        Else
            Label1.Text = "ROM: " & rom
        End If
    End Sub

    ''' <summary>
    ''' Writes the marker byte and the level's default group, number and variable, as Default for
    ''' all levels writes them.
    ''' </summary>
    Private Sub Patch(ByVal level As String, ByVal marker As Integer, ByVal group As String, ByVal grouppos As Integer, ByVal number As String, ByVal numberpos As Integer, ByVal variable As String, ByVal variablepos As Integer)
        Try
            FileOpen(1, rom, OpenMode.Binary)
            FilePut(1, CByte(22), marker)
            FilePut(1, Hex2(group), grouppos)
            FilePut(1, Hex2(number), numberpos)
            FilePut(1, Hex2(variable), variablepos)
        Catch ex As Exception
            MsgBox("Error Number '" & Err.Number & "'  has occured: " & Err.Description, MsgBoxStyle.Critical, "RDP IS HUNG UP!!!! OH MY GOD!!!!")
            FileClose(1)
            Exit Sub
        End Try
        FileClose(1)
        MessageBox.Show(level & " patched successfully.", level, MessageBoxButtons.OK, MessageBoxIcon.Information)
        GC.Collect()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Patch("Strongbox Warp (116)", &H3545001, "0000", &H3515041, "013B", &H3515045, "0000", &H3515053)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Patch("Test Map (118)", &H35B6FD1, "0068", &H35B7011, "006E", &H35B7015, "0000", &H35B7023)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Patch("Pre Stalfos Boss Room (120)", &H2794FA1, "0032", &H2794FE1, "0002", &H2794FE5, "0001", &H2794FF3)
    End Sub
End Class
