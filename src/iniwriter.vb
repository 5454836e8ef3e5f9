Imports System.IO
''' <summary>
''' Reads and writes the settings file (zeldaedit.ini) as plain INI text: [section] lines followed
''' by key=value lines.
''' </summary>
Public Class iniwriter
    Private inipath As String

    Public Sub New(ByVal path As String)
        inipath = path
    End Sub

    ''' <summary>
    ''' Gives the stored value, or the default when the file, the section or the key is missing.
    ''' </summary>
    Public Function GetString(ByVal section As String, ByVal key As String, ByVal defaultvalue As String) As String
        If Not File.Exists(inipath) Then Return defaultvalue
        Dim lines As New List(Of String)(File.ReadAllLines(inipath))
        Dim sectionend As Integer
        Dim i As Integer = Find(lines, section, key, sectionend)
        If i = -1 Then Return defaultvalue
        Dim line As String = lines(i).Trim()
        Return line.Substring(line.IndexOf("=") + 1)
    End Function

    ''' <summary>
    ''' Adds or replaces the key in its section, creating the section and the file when needed.
    ''' </summary>
    Public Sub WriteString(ByVal section As String, ByVal key As String, ByVal value As String)
        Dim lines As New List(Of String)
        If File.Exists(inipath) Then lines.AddRange(File.ReadAllLines(inipath))
        Dim sectionend As Integer
        Dim i As Integer = Find(lines, section, key, sectionend)
        If i <> -1 Then
            lines(i) = key & "=" & value
        Else
            If sectionend = -1 Then
                lines.Add("[" & section & "]")
                sectionend = lines.Count
            End If
            lines.Insert(sectionend, key & "=" & value)
        End If
        File.WriteAllLines(inipath, lines.ToArray())
    End Sub

    ''' <summary>
    ''' Gives the line of the key in its section, or -1. sectionend is the line after the section's
    ''' last entry, or -1 when the section is missing.
    ''' </summary>
    Private Function Find(ByVal lines As List(Of String), ByVal section As String, ByVal key As String, ByRef sectionend As Integer) As Integer
        Dim current As String = ""
        sectionend = -1
        For i As Integer = 0 To lines.Count - 1
            Dim line As String = lines(i).Trim()
            If line.StartsWith("[") And line.EndsWith("]") Then
                current = line.Substring(1, line.Length - 2)
                If String.Compare(current, section, True) = 0 Then sectionend = i + 1
            ElseIf String.Compare(current, section, True) = 0 And line <> "" Then
                If line.Contains("=") AndAlso String.Compare(line.Substring(0, line.IndexOf("=")).Trim(), key, True) = 0 Then Return i
                sectionend = i + 1
            End If
        Next
        Return -1
    End Function
End Class
