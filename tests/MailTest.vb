''' <summary>
''' Feedback (003) and virus submission (004) through the stand-in mail server of stubs/mail.sh,
''' which keeps each message it receives in stubs/run/mail.
''' </summary>
Public Class MailTest
    ''' <summary>Child scenario: types a name and the message TOKEN, then Send Now.</summary>
    Public Shared Sub Feedback()
        Dim form As New feedback.Form1()
        form.Show()
        form.TextBox2.Text = "Alice"
        form.TextBox1.Text = Environment.GetEnvironmentVariable("TOKEN")
        Ui.Answer({"OK"}, Sub() form.Button1.PerformClick())
    End Sub

    ''' <summary>Child scenario: picks the file FILE (none when it is empty), comments TOKEN, then Submit Now.</summary>
    Public Shared Sub Submit()
        Dim form As New mail.Form1()
        form.Show()
        Dim chosen As String = Environment.GetEnvironmentVariable("FILE")
        Ui.Answer({chosen, "OK"}.Where(Function(a) a <> ""), Sub()
                                                                 If chosen <> "" Then form.btn_browse.PerformClick()
                                                                 form.TextBox1.Text = Environment.GetEnvironmentVariable("TOKEN")
                                                                 form.Button1.PerformClick()
                                                             End Sub)
    End Sub

    ''' <summary>The message the server kept whose text holds token, or Nothing.</summary>
    Private Shared Function Received(token As String) As String
        Dim folder As String = Path.Combine(Child.Repo, "stubs", "run", "mail")
        If Not Directory.Exists(folder) Then Return Nothing
        Return Directory.GetFiles(folder).Select(Function(f) File.ReadAllText(f)).FirstOrDefault(Function(m) m.Contains(token))
    End Function

    <Fact>
    Sub FeedbackArrivesWithTheNameInItsSubject()
        Dim token As String = Guid.NewGuid().ToString()
        Assert.Contains("message: Success", Child.Run("MailTest.Feedback", "TOKEN", token))
        Assert.Contains("Subject: New Feedback from Alice", Received(token))
    End Sub

    <Fact>
    Sub SubmissionArrivesWithTheFileAttachedAndTheCommentAsBody()
        Dim token As String = Guid.NewGuid().ToString()
        Dim sample As String = Path.Combine(Child.NewFolder(), "sample.bin")
        File.WriteAllBytes(sample, {77, 90, 144, 0})
        Dim output As String = Child.Run("MailTest.Submit", "TOKEN", token, "FILE", sample)
        Assert.Contains("message: The file has been submitted to CalteTix!", output)
        Dim message As String = Received(token)
        Assert.Contains("Subject: New virus submit from user", message)
        Assert.Contains("name=sample.bin", message)
        Assert.Contains(Convert.ToBase64String({77, 90, 144, 0}), message)
    End Sub

    <Fact>
    Sub SubmittingWithNoFileChosenShowsTheErrorAndSendsNothing()
        Dim token As String = Guid.NewGuid().ToString()
        Assert.Contains("Please try again later.", Child.Run("MailTest.Submit", "TOKEN", token, "FILE", ""))
        Assert.Null(Received(token))
    End Sub

    <Fact>
    Sub CancelKeepsTheFileChosenBefore()
        Ui.Run(Sub()
                   Dim form As New mail.Form1()
                   form.Show()
                   Ui.Answer({"/etc/hostname", ""}, Sub()
                                                        form.btn_browse.PerformClick()
                                                        form.btn_browse.PerformClick()
                                                    End Sub)
                   Assert.Equal("/etc/hostname", form.txt_browse.Text)
                   Assert.Equal("/etc/hostname", form.OpenFileDialog1.FileName)
                   form.Close()
               End Sub)
    End Sub

    <Fact>
    Sub WithTheServerStoppedEachShowsTheErrorAndAsksToTryLater()
        Child.Stub("mail.sh", "stop")
        Try
            Assert.Contains("Please try again later!", Child.Run("MailTest.Feedback", "TOKEN", "x"))
            Assert.Contains("Please try again later.", Child.Run("MailTest.Submit", "TOKEN", "x", "FILE", "/etc/hostname"))
        Finally
            Child.Stub("mail.sh")
        End Try
    End Sub
End Class
