' Emails feedback through Gmail's SMTP server: loading the form ends the program when no network
' is available, and the button sends TextBox1 as the body, with TextBox2 appended to the subject.
Imports System.Net.Mail

Public Class Form1
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim SmtpServer As New SmtpClient()
        SmtpServer.Host = "smtp.gmail.com" 'Gmail SMTP Server Outgoing
        SmtpServer.Port = 587 ' Gmail port
        SmtpServer.EnableSsl = True
        ' The password comes from application settings, and the login address is also the
        ' message's From address.
        Dim Credential As Net.NetworkCredential = New Net.NetworkCredential("sender@mail.example", My.Settings.SmtpPassword)
        SmtpServer.Credentials = Credential
        SmtpServer.DeliveryMethod = SmtpDeliveryMethod.Network
        Dim Msg As New MailMessage("sender@mail.example", "recipient@mail.example", "New Feedback from " & TextBox2.Text, TextBox1.Text)

        ' Connectivity is checked again at send time; when offline, the form stays open so the
        ' user can retry.
        If My.Computer.Network.IsAvailable = True Then
            Try
                ' Success and failure both run End, which quits the application, so each run sends
                ' at most one message.
                SmtpServer.Send(Msg)
                MsgBox("Success", MsgBoxStyle.Information)
                End
            Catch ex As Exception
                MsgBox(ex.Message & vbNewLine & "Please try again later!", MsgBoxStyle.Exclamation)
                End
            End Try
        Else
            MsgBox("Please check your internet connection!", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        If My.Computer.Network.IsAvailable = True Then

        Else
            MsgBox("Your computer must be connected to internet!", MsgBoxStyle.Exclamation, "No Connection")
            End
        End If
    End Sub
End Class
