''' <summary>
''' The cleaning step: deletes the files of each kind whose setting Form2 left True and shows how
''' many it deleted.
''' </summary>
Public Class Form3

    ''' <summary>
    ''' Empties the Recycle Bin of every drive. There is no shell32.dll under Mono, so the call
    ''' throws there and is caught.
    ''' </summary>
    Private Declare Function SHEmptyRecycleBin Lib "shell32.dll" Alias "SHEmptyRecycleBinA" (ByVal hWnd As IntPtr, ByVal pszRootPath As String, ByVal dwFlags As Integer) As Integer

    Private Sub Form3_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim deleted As Integer = 0
        If My.Settings.Temp Then deleted += Clean(IO.Path.GetTempPath())
        If My.Settings.cookie Then deleted += Clean(Environment.GetFolderPath(Environment.SpecialFolder.Cookies))
        If My.Settings.iefile Then deleted += Clean(Environment.GetFolderPath(Environment.SpecialFolder.InternetCache))
        If My.Settings.history Then deleted += Clean(Environment.GetFolderPath(Environment.SpecialFolder.History))
        If My.Settings.WER Then deleted += Clean(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "Microsoft\Windows\WER")
        If My.Settings.memorydump Then deleted += Clean(Environment.GetFolderPath(Environment.SpecialFolder.Windows), "Minidump")
        If My.Settings.recycle Then
            Try
                ' 7: no confirmation, no progress window, no sound.
                SHEmptyRecycleBin(Me.Handle, Nothing, 7)
            Catch ex As Exception
            End Try
        End If
        Label1.Text = deleted & " file(s) deleted."
    End Sub

    ''' <summary>
    ''' Deletes every file under folder\subfolder and returns how many went. A folder the machine
    ''' does not have (the special folders Mono leaves empty among them) is skipped, and so is each
    ''' file that cannot be deleted, such as one in use.
    ''' </summary>
    Private Function Clean(folder As String, Optional subfolder As String = "") As Integer
        If folder = "" Then Return 0
        folder = IO.Path.Combine(folder, subfolder)
        If Not IO.Directory.Exists(folder) Then Return 0
        Dim count As Integer = 0
        For Each file As String In IO.Directory.GetFiles(folder, "*", IO.SearchOption.AllDirectories)
            Try
                IO.File.SetAttributes(file, IO.FileAttributes.Normal)
                IO.File.Delete(file)
                count += 1
            Catch ex As Exception
            End Try
        Next
        Return count
    End Function

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Form2 is only hidden, so closing goes through its confirmation, which ends the program on
    ''' Yes; on No both windows stay.
    ''' </summary>
    Private Sub Form3_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Form2.Close()
        e.Cancel = True
    End Sub
End Class
