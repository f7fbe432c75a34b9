' When the user picks a file, the form shows its path, size and the current time, then appends the
' file's MD5 hash as a new line to listvir.txt in the application folder. Any exception is shown
' in a message box.
Imports System.IO
Imports System.Text
Imports System.Security

Public Class Form1

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        '' Title of file
        OpenFileDialog1.Title = "Select a file"

        '' open the file
        Dim result As DialogResult = OpenFileDialog1.ShowDialog()


        ' Cancel leaves the labels and the list file untouched.
        If result = Windows.Forms.DialogResult.Cancel Then

        Else

            lblPath.Text = OpenFileDialog1.FileName
            Try
                Dim MyFile As New IO.FileInfo(OpenFileDialog1.FileName)
                ' Bytes divided by 1024, rounded to one decimal: 1536 bytes shows as 1.5 KB.
                lblSize.Text = Math.Round(MyFile.Length / 1024, 1) & " KB"
                lblAdded.Text = System.DateTime.Now.ToString
                Dim MD5SUM As String = GetMD5(OpenFileDialog1.FileName)

                Dim writer As System.IO.StreamWriter
                ' True appends, creating the file if it is absent.
                writer = New StreamWriter(My.Application.Info.DirectoryPath & "\listvir.txt", True)

                ' The newline goes before the hash, so the file starts with a blank line.
                writer.Write(vbNewLine & MD5SUM)
                writer.Close() 'write all content to file in memory and close file

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

    Public Function GetMD5(ByVal filePath As String)
        Dim md5Ob As New System.Security.Cryptography.MD5CryptoServiceProvider
        Dim stream As FileStream

        ' Buat Close and Dispose
        ' Opsional, belum teruji
        stream = New FileStream(filePath, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.Read, 8192)
        md5Ob.ComputeHash(stream)
        stream.Close()
        stream.Dispose()

        Dim hash As Byte() = md5Ob.Hash
        Dim sb As New System.Text.StringBuilder

        For Each b As Byte In hash
            ' X2 gives two uppercase hex digits per byte, turning the 16-byte hash into 32
            ' characters.
            sb.Append(String.Format("{0:X2}", b))
        Next

        Return sb.ToString()
    End Function
End Class
