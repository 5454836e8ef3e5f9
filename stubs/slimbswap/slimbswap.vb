' Stand-in for the slimbswap.exe byte swapper, which can't be had here. It asks for a ROM, tells its
' byte order from the first bytes (37 80: bytes swapped in pairs; 40 12: each four bytes reversed)
' and rewrites the file in big-endian order (80 37), the order Load ROM accepts.
Imports System.IO
Imports System.Windows.Forms

Module slimbswap
    <STAThread()> _
    Sub Main()
        Dim dialog As New OpenFileDialog
        dialog.Title = "Byte swap a ROM"
        dialog.Filter = "N64 ROMs (*.*64, *.rom, *.bin)|*.*64;*.n64;*.rom;*.bin|All files (*.*)|*.*"
        If dialog.ShowDialog() <> DialogResult.OK Then Exit Sub
        Dim rom() As Byte = File.ReadAllBytes(dialog.FileName)
        Dim word As Integer
        If rom(0) = &H37 And rom(1) = &H80 Then
            word = 2
        ElseIf rom(0) = &H40 And rom(1) = &H12 Then
            word = 4
        Else
            MessageBox.Show("This file is already big endian, or is not a Nintendo 64 ROM. Nothing was changed.", "Byte Swapper", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        For i As Integer = 0 To rom.Length - word Step word
            For j As Integer = 0 To word \ 2 - 1
                Dim b As Byte = rom(i + j)
                rom(i + j) = rom(i + word - 1 - j)
                rom(i + word - 1 - j) = b
            Next
        Next
        File.WriteAllBytes(dialog.FileName, rom)
        MessageBox.Show(dialog.FileName & " is now big endian.", "Byte Swapper", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
End Module
