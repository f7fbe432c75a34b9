''' <summary>
''' The File Deleter: deletes the chosen file as the threat removal does.
''' </summary>
Public Class deleter

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            TextBox1.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        If TextBox1.Text = "" Then Exit Sub
        If MsgBox("Delete " & TextBox1.Text & "?", MsgBoxStyle.YesNo, "File Deleter") = MsgBoxResult.Yes Then
            Try
                SetAttr(TextBox1.Text, FileAttribute.Normal)
                Form1.KillProcessesOf(TextBox1.Text)
                Kill(TextBox1.Text)
                MsgBox("The file has been deleted.", MsgBoxStyle.Information, "File Deleter")
                TextBox1.Text = ""
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "File Deleter")
            End Try
        End If
    End Sub
End Class
