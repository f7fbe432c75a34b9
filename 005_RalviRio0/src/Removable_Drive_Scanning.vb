''' <summary>
''' Scans the removable drive selected in Form1.ListBox8: every file whose MD5 is in listvir.txt
''' beside the program is listed, and Delete All removes them as the threat removal does.
''' </summary>
Public Class Removable_Drive_Scanning

    Private Sub Removable_Drive_Scanning_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim drive As String = CStr(Form1.ListBox8.SelectedItem)
        Dim list As String = My.Computer.FileSystem.ReadAllText(My.Application.Info.DirectoryPath & "\listvir.txt")
        ListBox1.Items.Clear()
        Scan(drive, list)
        Label1.Text = drive & ": " & ListBox1.Items.Count & " threat(s) found"
    End Sub

    ''' <summary>Walks the folder depth first; an unreadable file or folder is skipped.</summary>
    Private Sub Scan(folder As String, list As String)
        For Each file As String In My.Computer.FileSystem.GetFiles(folder)
            Try
                If list.Contains(Form1.GetMD5(file)) Then ListBox1.Items.Add(file)
            Catch ex As Exception
            End Try
        Next
        For Each subfolder As String In My.Computer.FileSystem.GetDirectories(folder)
            Try
                Scan(subfolder, list)
            Catch ex As Exception
            End Try
        Next
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        For Each file As String In ListBox1.Items
            Try
                SetAttr(file, FileAttribute.Normal)
            Catch ex As Exception
            End Try
            Form1.KillProcessesOf(file)
            Try
                Kill(file)
            Catch ex As Exception
            End Try
        Next
        ListBox1.Items.Clear()
        Label1.Text = "All threat(s) removed"
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
