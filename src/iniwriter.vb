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
        Dim current As String = ""
        For Each line As String In File.ReadAllLines(inipath)
            line = line.Trim()
            If line.StartsWith("[") And line.EndsWith("]") Then
                current = line.Substring(1, line.Length - 2)
            ElseIf String.Compare(current, section, True) = 0 And line.Contains("=") Then
                If String.Compare(line.Substring(0, line.IndexOf("=")).Trim(), key, True) = 0 Then
                    Return line.Substring(line.IndexOf("=") + 1)
                End If
            End If
        Next
        Return defaultvalue
    End Function

    ''' <summary>
    ''' Adds or replaces the key in its section, creating the section and the file when needed.
    ''' </summary>
    Public Sub WriteString(ByVal section As String, ByVal key As String, ByVal value As String)
        Dim lines As New List(Of String)
        If File.Exists(inipath) Then lines.AddRange(File.ReadAllLines(inipath))
        Dim current As String = ""
        Dim sectionend As Integer = -1
        For i As Integer = 0 To lines.Count - 1
            Dim line As String = lines(i).Trim()
            If line.StartsWith("[") And line.EndsWith("]") Then
                current = line.Substring(1, line.Length - 2)
                If String.Compare(current, section, True) = 0 Then sectionend = i + 1
            ElseIf String.Compare(current, section, True) = 0 Then
                If line.Contains("=") AndAlso String.Compare(line.Substring(0, line.IndexOf("=")).Trim(), key, True) = 0 Then
                    lines(i) = key & "=" & value
                    File.WriteAllLines(inipath, lines.ToArray())
                    Exit Sub
                End If
                If line <> "" Then sectionend = i + 1
            End If
        Next
        If sectionend = -1 Then
            lines.Add("[" & section & "]")
            sectionend = lines.Count
        End If
        lines.Insert(sectionend, key & "=" & value)
        File.WriteAllLines(inipath, lines.ToArray())
    End Sub
End Class
