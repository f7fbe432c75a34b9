Imports System.Reflection
Imports System.Threading

''' <summary>
''' Drives forms as a user would: on one UI thread, answering the modal dialogs that the programs
''' open with the button or the path a user would give.
''' </summary>
Module Ui
    Private Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
    ' The answers of the innermost Answer call; an outer call waits while an inner one runs.
    Private ReadOnly active As New Stack(Of Queue(Of String))

    ' The programs keep their default form instances for the life of the process, and a form
    ' works only on the thread that made it: every test's UI work runs on this one thread.
    Private ReadOnly work As New System.Collections.Concurrent.BlockingCollection(Of Action)
    Private uiThread As Thread

    ''' <summary>Runs body on the tests' one STA UI thread and rethrows what it throws.</summary>
    Sub Run(body As Action)
        SyncLock work
            If uiThread Is Nothing Then
                uiThread = New Thread(Sub()
                                          KeepPostedWork()
                                          For Each item As Action In work.GetConsumingEnumerable()
                                              item()
                                          Next
                                      End Sub) With {.IsBackground = True}
                uiThread.SetApartmentState(ApartmentState.STA)
                uiThread.Start()
            End If
        End SyncLock
        Dim failure As Exception = Nothing
        Using done As New ManualResetEventSlim()
            work.Add(Sub()
                         Try
                             body()
                         Catch ex As Exception
                             failure = ex
                         Finally
                             done.Set()
                         End Try
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>
    ''' Under Mono, work posted to the WinForms synchronization context (a BackgroundWorker's or a
    ''' WebClient's completion) runs on the thread of one control that it keeps, made by the first
    ''' thread of the process that made a control. When that was another thread (seen: a thread-pool
    ''' thread of the test runner, which runs no message loop), such work never ran, and a custom
    ''' scan's indexing never ended; the context's control is then made here, as on a program's
    ''' main thread.
    ''' </summary>
    Private Sub KeepPostedWork()
        Dim field As FieldInfo = GetType(WindowsFormsSynchronizationContext).GetField("invoke_control", BindingFlags.NonPublic Or BindingFlags.Static)
        If Not CType(field.GetValue(Nothing), Control).InvokeRequired Then Return
        Dim own As New Control()
        own.CreateControl()
        field.SetValue(Nothing, own)
    End Sub

    ''' <summary>
    ''' Runs act, answering each modal dialog it opens with the next answer: a button's text for a
    ''' message box ("OK", "Yes", "No", "Cancel"), a path for a file or folder dialog, or "" to
    ''' cancel one. Of dialogs open at once only the newest is answered, as a user must; an answer
    ''' that it has no button for waits for the next dialog. Waits until every answer is given;
    ''' returns the texts of the message boxes shown.
    ''' </summary>
    Function Answer(answers As IEnumerable(Of String), act As Action) As List(Of String)
        Dim queue As New Queue(Of String)(answers)
        Dim shown As New List(Of String)
        Dim failure As Exception = Nothing
        Dim running As Boolean = True
        Dim misses As Integer = 0
        ' A dialog may be opened inside a timer's tick, where no other timer ticks: a thread of its
        ' own finds it and answers it through the dialog's own message loop.
        Dim answerer As New Thread(Sub()
                                       Do While running And failure Is Nothing
                                           Thread.Sleep(50)
                                           If queue.Count = 0 OrElse Not IsInnermost(queue) Then Continue Do
                                           ' Of the dialogs open at once only the newest takes a click: an older one closed
                                           ' first may not end its loop under Mono after the newer one has run in it.
                                           Dim f As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(o) {"MessageBoxForm", "DialogForm"}.Contains(o.GetType().Name) AndAlso o.Visible)
                                           If f Is Nothing Then misses = 0 : Continue Do
                                           Dim answered As Boolean = False
                                           Try
                                               answered = CBool(f.EndInvoke(f.BeginInvoke(Function() Reply(f, queue.Peek(), shown))))
                                           Catch ex As Exception
                                               failure = ex.GetBaseException()
                                           End Try
                                           If answered Then queue.Dequeue()
                                           misses = If(answered, 0, misses + 1)
                                           If misses > 100 Then failure = New InvalidOperationException("No button " & queue.Peek() & " on: " & Text(f))
                                       Loop
                                       ' Printed too: a dialog left open may keep the failure from being thrown.
                                       If failure IsNot Nothing Then Console.WriteLine("answer failed: " & failure.Message)
                                   End Sub) With {.IsBackground = True}
        SyncLock active
            active.Push(queue)
        End SyncLock
        answerer.Start()
        Try
            act()
            WaitFor(Function() queue.Count = 0 Or failure IsNot Nothing)
            Settle(300)
        Finally
            running = False
            SyncLock active
                active.Pop()
            End SyncLock
        End Try
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
        Return shown
    End Function

    Private Function IsInnermost(queue As Queue(Of String)) As Boolean
        SyncLock active
            Return active.Count > 0 AndAlso active.Peek() Is queue
        End SyncLock
    End Function

    ''' <summary>Lets the form's own timers and events run for the given time.</summary>
    Sub Settle(milliseconds As Integer)
        Dim until As Date = Date.Now.AddMilliseconds(milliseconds)
        Do While Date.Now < until
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>Waits, letting events run, until done answers True or the time is up.</summary>
    Function WaitFor(done As Func(Of Boolean), Optional seconds As Integer = 30) As Boolean
        Dim until As Date = Date.Now.AddSeconds(seconds)
        Do Until done()
            If Date.Now > until Then Return False
            Settle(50)
        Loop
        Return True
    End Function

    ''' <summary>The text of a message box; the title of another dialog.</summary>
    Private Function Text(box As Form) As String
        Dim field As FieldInfo = box.GetType().GetField("msgbox_text", Hidden)
        Return If(field Is Nothing, box.Text, CStr(field.GetValue(box)))
    End Function

    ''' <summary>Answers the dialog; False if it is a message box without that button.</summary>
    Private Function Reply(f As Form, answer As String, shown As List(Of String)) As Boolean
        Dim t As Type = f.GetType()
        ' A thread-pool thread has no message loop of its own: under Mono a dialog there stops every
        ' window of the program from answering clicks.
        If Thread.CurrentThread.IsThreadPoolThread Then Throw New InvalidOperationException("A dialog on a thread-pool thread: " & Text(f))
        If t.Name = "MessageBoxForm" Then
            For Each b As Button In CType(t.GetField("buttons", Hidden).GetValue(f), Button())
                If b Is Nothing OrElse b.Text.Replace("&", "") <> answer Then Continue For
                shown.Add(Text(f))
                ' Printed too, for a child process that the answer ends (see Child.vb).
                Console.WriteLine("message: " & shown.Last())
                b.PerformClick()
                Return True
            Next
            Return False
        End If
        Dim owner As Object = t.GetField("owner", Hidden).GetValue(f)
        If TypeOf owner Is FolderBrowserDialog Then
            If answer <> "" Then GetType(FolderBrowserDialog).GetField("selectedPath", Hidden).SetValue(owner, answer)
            f.DialogResult = If(answer = "", DialogResult.Cancel, DialogResult.OK)
        Else
            Dim field = Function(name As String) GetType(FileDialog).GetField(name, Hidden).GetValue(owner)
            If answer = "" Then
                CType(field("cancelButton"), Button).PerformClick()
            Else
                CType(field("fileNameComboBox"), ComboBox).Text = answer
                CType(field("openSaveButton"), Button).PerformClick()
            End If
        End If
        Return True
    End Function
End Module
