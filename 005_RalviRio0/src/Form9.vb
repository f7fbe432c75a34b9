Imports System.Net

''' <summary>
''' Downloads the new virus list over the one beside the program, with its progress as Form10
''' shows it, then keeps the version that ver.txt holds and reloads the list.
''' </summary>
Public Class Form9
    Dim download As WebClient

    Private Sub Form9_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        download = New WebClient()
        AddHandler download.DownloadProgressChanged, AddressOf download_DownloadProgressChanged
        AddHandler download.DownloadFileCompleted, AddressOf download_DownloadFileCompleted
        download.DownloadFileAsync(New Uri("https://updates.example/listvir.txt"), My.Application.Info.DirectoryPath & "\listvir.txt")
    End Sub

    Private Sub download_DownloadProgressChanged(ByVal sender As Object, ByVal e As DownloadProgressChangedEventArgs)
        ProgressBar1.Value = e.ProgressPercentage
        lblDownloaded.Text = Math.Round(e.BytesReceived / 1024).ToString + " KB"
        lblFileSize.Text = Math.Round(e.TotalBytesToReceive / 1024).ToString + " KB"
        Label2.Text = ProgressBar1.Value.ToString + "%"
    End Sub

    Private Sub download_DownloadFileCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        If e.Error IsNot Nothing Then
            MsgBox(e.Error.Message, MsgBoxStyle.Critical)
        Else
            My.Settings.verdef = My.Computer.FileSystem.ReadAllText(My.Application.Info.DirectoryPath & "\ver.txt").Trim()
            My.Settings.Save()
            Form1.LoadVirusList()
            MsgBox("The definition has been updated to version " & My.Settings.verdef & ".", MsgBoxStyle.Information)
        End If
        ' Another open dialog (the program-update question) may have disabled the window, which
        ' Mono then does not close; its next Show would skip the Load that downloads.
        Me.Enabled = True
        Me.Close()
    End Sub
End Class
