''' <summary>
''' Main menu that opens the editor's other screens: each of its four buttons shows one separate
''' form and then gives it focus.
''' </summary>
Public Class main
    Dim zedir As String = Application.StartupPath
    ''' <summary>
    ''' The settings file path is built from the program's startup folder, so it follows the
    ''' executable rather than the current working directory.
    ''' </summary>
    Dim inifile As New iniwriter(zedir & "/zeldaedit.ini")
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Actor.Show()
        ' Focus after Show moves input to the opened form when it is already open behind this
        ' menu.
        Actor.Focus()
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Fixes.Show()
        Fixes.Focus()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        axes.Show()
        axes.Focus()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        environment.Show()
        environment.Focus()
    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        System.Diagnostics.Process.Start("mailto:editorauthor@mail.example")
    End Sub

    Private Sub main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
