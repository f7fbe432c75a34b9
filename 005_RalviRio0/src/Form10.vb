Imports System.Net

Public Class Form10
    Dim download As WebClient

    ''' <summary>
    ''' Confirmation guard: on OK it aborts the transfer, turns Form1's protection back on
    ''' (Form10_Load turned it off) and closes this form.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim msg As MsgBoxResult
        msg = MsgBox("Are you sure want to cancel?", MsgBoxStyle.OkCancel)
        If msg = MsgBoxResult.Ok Then
            download.CancelAsync()
            Form1.StartProtection()
            Me.Close()
        Else : Exit Sub
        End If
    End Sub

    Private Sub Form10_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' LinkLabel4 stays disabled while a download runs and is re-enabled here only when the
        ' save dialog is cancelled.
        Form1.LinkLabel4.Enabled = False
        SaveFileDialog1.Title = "Save in"
        SaveFileDialog1.Filter = "Aplication Files *.exe|*.exe"

        Try
            ' Protection is turned off before downloading; the cancel button and the completion
            ' handler's error branch turn it back on.
            Form1.StopProtection()
            download = New WebClient()
            ' Both handlers are attached before DownloadFileAsync starts, so no progress or
            ' completion event can be missed.
            AddHandler download.DownloadProgressChanged, AddressOf download_DownloadProgresschanged
            AddHandler download.DownloadFileCompleted, AddressOf download_DownloadFileCompleted

            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                Me.Close()
                Form1.Show()
                Form1.LinkLabel4.Enabled = True
            Else
                ' The call returns at once; the transfer's progress and its outcome arrive later
                ' through the two handlers above.
                download.DownloadFileAsync(New Uri("https://downloads.example/xea.exe"), SaveFileDialog1.FileName)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ERROR12X")
        End Try
    End Sub

    Private Sub download_DownloadProgresschanged(ByVal sender As Object, ByVal e As DownloadProgressChangedEventArgs)
        Try
            ' Byte counts become whole kilobytes with Math.Round's default to-even rounding, e.g.
            ' 1536 bytes gives 1.5, shown as 2 KB.
            Dim totalKB As String = Math.Round(e.TotalBytesToReceive / 1024).ToString()
            Dim receivedKB As String = Math.Round(e.BytesReceived / 1024).ToString()

            ProgressBar1.Value = e.ProgressPercentage
            lblDownloaded.Text = receivedKB + " KB"
            lblFileSize.Text = totalKB + " KB"
            Label2.Text = ProgressBar1.Value.ToString + "%"

        Catch ex As Exception
            download.CancelAsync()
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Me.Close()
        End Try

    End Sub

    Private Sub download_DownloadFileCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        ' A cancelled or failed download is not the installer: nothing is started.
        If e.Cancelled Then Exit Sub
        If e.Error IsNot Nothing Then
            MsgBox(e.Error.Message, MsgBoxStyle.Critical)
            Form1.StartProtection()
            Me.Close()
            Exit Sub
        End If
        MsgBox("Download setup complete! This application will shutdown and starting installation process.", MsgBoxStyle.Information)
        Try
            Dim installer As New Process
            installer.StartInfo.FileName = SaveFileDialog1.FileName
            installer.Start()
        Catch ex As Exception
            MsgBox(ex.Message + " Please start installation process manually!", MsgBoxStyle.Critical)
        End Try

        End
    End Sub
End Class
