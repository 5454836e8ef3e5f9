Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading

''' <summary>
''' Test helper: runs every test body on one UI thread (the forms are default instances shared by
''' all tests), answers the program's message boxes and records their text, and makes test ROMs.
''' </summary>
Module UI
    Private ReadOnly work As New BlockingCollection(Of Action)
    Private uithread As Thread
    ''' <summary>Each message box shown, as "title: text".</summary>
    Public Messages As New List(Of String)
    ''' <summary>The button pressed on the next message boxes.</summary>
    Public Answer As DialogResult = DialogResult.OK

    Public ReadOnly Property Dir As String
        Get
            Return Application.StartupPath
        End Get
    End Property

    Sub Run(ByVal body As Action)
        ' Test classes run in parallel: only the first one starts the UI thread.
        SyncLock work
            If uithread Is Nothing Then
                uithread = New Thread(AddressOf Pump)
                uithread.SetApartmentState(ApartmentState.STA)
                uithread.IsBackground = True
                uithread.Start()
                ' Ends the UI thread before the runner exits, so that shutdown doesn't wait on it.
                AddHandler AppDomain.CurrentDomain.ProcessExit, Sub()
                                                                    work.CompleteAdding()
                                                                    uithread.Join(5000)
                                                                End Sub
            End If
        End SyncLock
        Dim failure As Exception = Nothing
        Using done As New ManualResetEventSlim()
            work.Add(Sub()
                         Messages.Clear()
                         Answer = DialogResult.OK
                         Try
                             body()
                         Catch ex As Exception
                             failure = ex
                         End Try
                         done.Set()
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    Private Sub Pump()
        Dim closer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler closer.Tick, AddressOf CloseMessageBoxes
        closer.Start()
        For Each job As Action In work.GetConsumingEnumerable()
            job()
            Application.DoEvents()
        Next
    End Sub

    Private Sub CloseMessageBoxes(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
            If f.GetType().Name = "MessageBoxForm" Then
                Dim text = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)
                Messages.Add(f.Text & ": " & text)
                f.DialogResult = Answer
            End If
        Next
    End Sub

    ''' <summary>The last message box's text, or "" when none was shown.</summary>
    Function LastMessage() As String
        If Messages.Count = 0 Then Return ""
        Return Messages(Messages.Count - 1)
    End Function

    ''' <summary>A sparse ROM image of the given size starting with the two given bytes.</summary>
    Function MakeRom(ByVal name As String, ByVal b0 As Byte, ByVal b1 As Byte, Optional ByVal size As Long = 64 * 1024 * 1024) As String
        Dim p = Path.Combine(Dir, name)
        Using fs As New FileStream(p, FileMode.Create)
            fs.SetLength(size)
            fs.Write(New Byte() {b0, b1}, 0, 2)
        End Using
        Return p
    End Function

    ''' <summary>Bytes of the file from a 1-based position, as FileGet counts them.</summary>
    Function ReadAt(ByVal p As String, ByVal position As Long, ByVal count As Integer) As String
        Dim buffer(count - 1) As Byte
        Using fs As New FileStream(p, FileMode.Open, FileAccess.Read)
            fs.Position = position - 1
            fs.Read(buffer, 0, count)
        End Using
        Return BitConverter.ToString(buffer).Replace("-", "")
    End Function

    Sub WriteAt(ByVal p As String, ByVal position As Long, ByVal ParamArray bytes() As Byte)
        Using fs As New FileStream(p, FileMode.Open)
            fs.Position = position - 1
            fs.Write(bytes, 0, bytes.Length)
        End Using
    End Sub

    ''' <summary>Presses a key on a form, as its KeyDown event gets it.</summary>
    Sub Press(ByVal form As Form, ByVal key As Keys, Optional ByVal times As Integer = 1)
        For i = 1 To times
            GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, New Object() {New KeyEventArgs(key)})
        Next
    End Sub

    ''' <summary>
    ''' A new Actor Replacement window, opened with the launcher's button. The message that the
    ''' first opening on a clean checkout shows (creating quickadd.txt) is not counted.
    ''' </summary>
    Function OpenActor() As Project1.Actor
        Project1.My.MyProject.Forms.Actor = Nothing
        Project1.My.MyProject.Forms.main.Show()
        Project1.My.MyProject.Forms.main.OK_Button.PerformClick()
        Messages.Clear()
        Return Project1.My.MyProject.Forms.Actor
    End Function

    ''' <summary>Picks a file in an open-file dialog: sets its name and raises FileOk.</summary>
    Sub Choose(ByVal dialog As OpenFileDialog, ByVal file As String)
        dialog.FileName = file
        GetType(FileDialog).GetMethod("OnFileOk", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(dialog, New Object() {New System.ComponentModel.CancelEventArgs()})
    End Sub
End Module
