Imports System.Threading

''' <summary>
''' Runs the program's forms on one UI thread, as the program does, and answers the modal windows
''' they open (message boxes, file and print dialogs) from a WinForms Timer.
''' </summary>
Public NotInheritable Class Ui
    Private Shared host As Control
    Private Shared ReadOnly answers As New Queue(Of Action(Of Form))
    Private Shared ReadOnly handled As New HashSet(Of Form)
    ''' <summary>Text of every message box shown since the last Clear.</summary>
    Public Shared ReadOnly Messages As New List(Of String)

    ''' <summary>Starts the UI thread once; not in a Shared Sub New, whose lock the thread would wait on.</summary>
    Private Shared Sub Start()
        If host IsNot Nothing Then Return
        Dim ready As New ManualResetEvent(False)
        Dim failure As Exception = Nothing
        Dim t As New Thread(
            Sub()
                Try
                    Dim control As New Control()
                    Dim handle = control.Handle
                    Dim timer As New Windows.Forms.Timer With {.Interval = 100}
                    AddHandler timer.Tick, AddressOf Answer
                    timer.Start()
                    host = control
                Catch ex As Exception
                    failure = ex
                End Try
                ready.Set()
                If host IsNot Nothing Then Application.Run()
            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        ready.WaitOne()
        If failure IsNot Nothing Then Throw New Exception("the UI thread did not start: " & failure.Message, failure)
        AddHandler AppDomain.CurrentDomain.DomainUnload, Sub() [Stop](t)
    End Sub

    ''' <summary>
    ''' Closes the forms and ends the UI thread before the test domain unloads: Mono unloads it by
    ''' aborting its threads, and the unload could hang when it aborted a form while it painted.
    ''' </summary>
    Private Shared Sub [Stop](ByVal thread As Thread)
        host.BeginInvoke(Sub()
                             For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                 f.Dispose()
                             Next
                             Application.ExitThread()
                         End Sub)
        thread.Join(TimeSpan.FromSeconds(30))
    End Sub

    ''' <summary>Runs the action on the UI thread and waits for it to end.</summary>
    Public Shared Sub Run(ByVal action As Action)
        Start()
        Dim failure As Exception = Nothing
        Dim [call] = host.BeginInvoke(Sub()
                        Try
                            ' The program's users run it in Italian; Invoke brings the caller's culture along.
                            Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("it-IT")
                            action()
                        Catch ex As Exception
                            failure = ex
                        End Try
                    End Sub)
        If Not [call].AsyncWaitHandle.WaitOne(TimeSpan.FromSeconds(60)) Then Throw New TimeoutException("the program did not answer; messages: " & String.Join(" | ", Messages))
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    Public Shared Function Run(Of T)(ByVal f As Func(Of T)) As T
        Dim result As T
        Run(Sub() result = f())
        Return result
    End Function

    ''' <summary>The next modal window that opens is handed to this answer.</summary>
    Public Shared Sub Expect(ByVal answer As Action(Of Form))
        SyncLock answers
            answers.Enqueue(answer)
        End SyncLock
    End Sub

    ''' <summary>Closes the window with the given result, as pressing that button does.</summary>
    Public Shared Function Press(ByVal result As DialogResult) As Action(Of Form)
        Return Sub(f) f.DialogResult = result
    End Function

    ''' <summary>Types the path into an open or save file dialog and presses its Open or Save button.</summary>
    Public Shared Function ChooseFile(ByVal path As String) As Action(Of Form)
        Return Sub(f)
                   f.Controls.OfType(Of ComboBox)().First(Function(b) b.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                   f.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
               End Sub
    End Function

    Public Shared Sub Clear()
        SyncLock answers
            answers.Clear()
        End SyncLock
        Messages.Clear()
    End Sub

    Private Shared Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Modal OrElse Not f.Visible OrElse handled.Contains(f) Then Continue For
            handled.Add(f)
            ' A window shown again, as a default instance is, is answered again.
            AddHandler f.VisibleChanged, Sub() If Not f.Visible Then handled.Remove(f)
            Dim text = TryCast(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(f), String)
            If text IsNot Nothing Then Messages.Add(text)
            Dim todo As Action(Of Form) = Nothing
            SyncLock answers
                If answers.Count > 0 Then todo = answers.Dequeue()
            End SyncLock
            ' Answered after this Tick returns, so the timer goes on ticking for the windows the
            ' answer itself opens.
            Dim window = f
            host.BeginInvoke(Sub()
                                 Try
                                     If todo Is Nothing Then Throw New InvalidOperationException("no answer expected")
                                     todo(window)
                                 Catch ex As Exception
                                     Messages.Add("unanswered " & window.Text & ": " & ex.Message)
                                     window.DialogResult = DialogResult.Cancel
                                 End Try
                             End Sub)
        Next
    End Sub

    ''' <summary>The program's default instance of a form, as My.Forms gives it.</summary>
    Friend Shared ReadOnly Property Forms As PEFS2018.My.MyProject.MyForms
        Get
            Return PEFS2018.My.MyProject.Forms
        End Get
    End Property
End Class
