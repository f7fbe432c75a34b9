' Mails a user-chosen file to a fixed recipient over authenticated SMTP, with the text box
' contents as the message body. The browse button shows the chosen path in a text box, but sending
' reads the path from the dialog itself, so the dialog must have been used first. The form checks
' for a network adapter both on load and on send. Every send attempt ends the application, whether
' it succeeds or fails.
Imports System.Net.Mail
Imports System.Net

Public Class Form1

    Private Sub btn_browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_browse.Click
        ' Cancelling keeps any path chosen earlier.
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        Else
            txt_browse.Text = OpenFileDialog1.FileName
        End If
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim smtp As New SmtpClient
        smtp.Host = "smtp.gmail.com"
        ' Port 587 with EnableSsl makes SmtpClient upgrade the connection with STARTTLS before it
        ' sends the credentials.
        smtp.Port = 587
        smtp.EnableSsl = True
        Dim Cred As New NetworkCredential("sender@mailbox.example", My.Settings.SmtpPassword)
        smtp.Credentials = Cred
        smtp.DeliveryMethod = SmtpDeliveryMethod.Network

        Dim SMTP_MSG As New MailMessage("sender@mailbox.example", "samples@lab.example", "New virus submit from user", TextBox1.Text)

        ' IsAvailable only reports a connected network adapter, not that the mail host is
        ' reachable. Failures from attaching the file (none chosen) and from Send are handled by
        ' the Catch below.
        If My.Computer.Network.IsAvailable = True Then
            Try
                Dim file As New Attachment(OpenFileDialog1.FileName)
                SMTP_MSG.Attachments.Add(file)
                ' The status label is shown and repainted now because Send blocks the UI thread,
                ' so nothing would paint until it returns.
                lbl_status.Visible = True
                lbl_status.Refresh()
                smtp.Send(SMTP_MSG)
                MsgBox("The file has been submitted to CalteTix!", MsgBoxStyle.Information, "Success")
                End
            Catch ex As Exception
                ' The error text is shown, then End closes the application, just as after a
                ' successful send.
                MsgBox(ex.Message + ControlChars.CrLf + "Please try again later.", MsgBoxStyle.Exclamation, Nothing)
                End
            End Try
        Else
            MsgBox("Sorry, your computer is not connected to Internet!", MsgBoxStyle.Exclamation, "No connection")
        End If
    End Sub

    Private Shared Sub SendCompletedCallback(sender As Object, e As System.ComponentModel.AsyncCompletedEventArgs)
        Dim token As String = CStr(e.UserState)
    End Sub

    Dim Smtp_Server As New SmtpClient
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Without a network adapter, the application exits before the form is displayed.
        If My.Computer.Network.IsAvailable = False Then
            MsgBox("Sorry, your computer is not connected to internet!", MsgBoxStyle.Exclamation, "No Connection")
            End
        Else

        End If
    End Sub
End Class
