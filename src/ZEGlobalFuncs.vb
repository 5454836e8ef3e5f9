#Region "Imports"

Imports System.IO
Imports System.Drawing.Bitmap
Imports System.Drawing.Color
Imports System.Drawing
Imports System.Drawing.Point
Imports System.Drawing.Rectangle
Imports System.Drawing.Size
Imports System.Drawing.Drawing2D

#End Region

Module ZEGlobalFuncs
    Private sAns As String
    Private iCount As Integer
    Private sChar As String

    ''' <summary>
    '''     Converts a hex string to bytes
    ''' </summary>
    ''' <param name="sHex">HEX string to convert</param>
    ''' <returns>HEX value in bytes</returns>
    Public Function Hex2(ByVal sHex As String) As Byte()
        'Assign memory for an array of bytes.
        'Process the string two characters at a time.
        Dim barrHex() As Byte
        Dim lLen As Long
        Dim i As Long

        lLen = Len(sHex)

        ' If the length is an odd number, pad with a leading 0.
        If (lLen And 1) = 1 Then
            ' An odd length gets a leading zero so pairs align from the right, e.g. "ABC" becomes
            ' "0ABC", giving bytes 0x0A and 0xBC.
            sHex = "0" & sHex : lLen = lLen + 1
        End If

        ' An empty or Nothing input gives length 0, so this makes a zero-length array and the loop
        ' never runs.
        ReDim barrHex(lLen \ 2 - 1)
        For i = 1 To lLen Step 2
            ' Mid$ is 1-based, so i = 1, 3, 5 maps to indexes 0, 1, 2. A pair that isn't valid hex
            ' makes CByte throw.
            barrHex(i \ 2) = CByte("&H" & Mid$(sHex, i, 2))
        Next

        Hex2 = barrHex
    End Function
    ''' <summary>
    '''     Returns the filename part of a given path
    ''' </summary>
    Public Function GetFileName(ByVal flname As String) As String
        ' Returns the filename part of a given path
        Dim slash As Integer
        For i As Integer = 1 To Len(flname)
            ' Only the last backslash counts. Forward slashes are ignored, and with no backslash
            ' the whole text is returned.
            If Mid$(flname, i, 1) = "\" Then slash = i
        Next i
        Return Microsoft.VisualBasic.Strings.Right(flname, Len(flname) - slash)
    End Function
    ''' <summary>
    '''     Pad leading zeros to 4 digits
    ''' </summary>
    Public Function zerofill(ByVal value As String)
        ' Empty text and text of four or more characters pass through unchanged. Nothing is
        ' truncated.
        If value.Length = 1 Then
            value = "000" & value
        ElseIf value.Length = 2 Then
            value = "00" & value
        ElseIf value.Length = 3 Then
            value = "0" & value
        Else
            value = value
        End If
        Return value
    End Function
    ''' <summary>
    '''     Pad leading zeros to 8 digits
    ''' </summary>
    Public Function zerofill2(ByVal value2 As String)
        ' Same rule at eight digits.
        If value2.Length = 1 Then
            value2 = "0000000" & value2
        ElseIf value2.Length = 2 Then
            value2 = "000000" & value2
        ElseIf value2.Length = 3 Then
            value2 = "00000" & value2
        ElseIf value2.Length = 4 Then
            value2 = "0000" & value2
        ElseIf value2.Length = 5 Then
            value2 = "000" & value2
        ElseIf value2.Length = 6 Then
            value2 = "00" & value2
        ElseIf value2.Length = 7 Then
            value2 = "0" & value2
        Else
            value2 = value2
        End If
        Return value2
    End Function
End Module
