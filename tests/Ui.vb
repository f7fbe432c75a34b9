Imports System.Reflection
Imports System.Threading

''' <summary>
''' Drives forms as a user would: on a thread of their own, answering the modal dialogs that the
''' programs open with the button or the path a user would give.
''' </summary>
Module Ui
    Private Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    ''' <summary>Runs body on a new STA thread and rethrows what it throws.</summary>
    Sub Run(body As Action)
        Dim failure As Exception = Nothing
        Dim t As New Thread(Sub()
                                Try
                                    body()
                                Catch ex As Exception
                                    failure = ex
                                End Try
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        t.Join()
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>
    ''' Runs act, answering each modal dialog it opens with the next answer: a button's text for a
    ''' message box ("OK", "Yes", "No", "Cancel"), a path for a file or folder dialog, or "" to
    ''' cancel one. Returns the texts of the message boxes shown.
    ''' </summary>
    Function Answer(answers As IEnumerable(Of String), act As Action) As List(Of String)
        Dim queue As New Queue(Of String)(answers)
        Dim shown As New List(Of String)
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                       If queue.Count > 0 AndAlso f.Visible AndAlso Reply(f, queue.Peek(), shown) Then queue.Dequeue()
                                   Next
                               End Sub
        timer.Start()
        Try
            act()
            Settle(300)
        Finally
            timer.Stop()
        End Try
        Return shown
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

    Private Function Reply(f As Form, answer As String, shown As List(Of String)) As Boolean
        Dim t As Type = f.GetType()
        If t.Name = "MessageBoxForm" Then
            shown.Add(CStr(t.GetField("msgbox_text", Hidden).GetValue(f)))
            ' Printed too, for a child process that the answer ends (see Child.vb).
            Console.WriteLine("message: " & shown.Last())
            For Each b As Button In CType(t.GetField("buttons", Hidden).GetValue(f), Button())
                If b IsNot Nothing AndAlso b.Text.Replace("&", "") = answer Then b.PerformClick() : Return True
            Next
            Throw New InvalidOperationException("No button " & answer & " on: " & shown.Last())
        End If
        If t.Name <> "DialogForm" Then Return False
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
