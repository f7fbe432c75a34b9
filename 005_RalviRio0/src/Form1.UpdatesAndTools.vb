Imports Microsoft.Win32
Imports System.Net
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub feed_DownloadFileCompleted(ByVal sender As Object, _
      ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        Try
            ' A failed download may leave an empty file behind (Mono does): its error is the news.
            If e.Error IsNot Nothing Then Throw e.Error

            RichTextBox1.Clear()

            RichTextBox1.Rtf = My.Computer.FileSystem.ReadAllText(My.Application.Info.DirectoryPath & "\feed.rtf")
            Timer19.Start()
        Catch ex As Exception
            RichTextBox1.Text = "Error: " + ex.Message

        End Try
    End Sub

    Private Sub LinkLabel5_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        Form10.Visible = True
    End Sub

    Private Sub Timer20_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer20.Tick
        AutoCheckUpdates()
    End Sub
    Sub AutoCheckUpdates()
        If My.Computer.Network.IsAvailable = True Then
            autocheckdefinition()
            autocheckversion()

        End If
    End Sub
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.CheckState = CheckState.Checked Then
            Timer20.Start()
            My.Settings.auto_update = "on"
            My.Settings.Save()
        Else
            Timer20.Stop()
            My.Settings.auto_update = "off"
            My.Settings.Save()
        End If
    End Sub
    Private Sub autocheckdefinition()
        Try


        Dim ver3 As System.Net.WebClient = New System.Net.WebClient
        AddHandler ver3.DownloadFileCompleted, AddressOf autocheckdefinition_DownloadFileCompleted
        ver3.DownloadFileAsync(New Uri("http://updates.example/verDefinition.txt"), My.Application.Info.DirectoryPath & "\ver.txt")
        Catch ex As Exception

        End Try
    End Sub
    Private Sub autocheckdefinition_DownloadFileCompleted(ByVal sender As Object, _
     ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        Try
            If e.Error IsNot Nothing Then Throw e.Error

            Dim ver3 As String
            ver3 = My.Settings.verdef
            Dim sourcever3 As String
            sourcever3 = My.Computer.FileSystem.ReadAllText(My.Application.Info.DirectoryPath & "\ver.txt")
            If Val(ver3) < Val(sourcever3) Then
                download_definition()
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub autocheckversion()
        Try


            Dim ver As System.Net.WebClient = New System.Net.WebClient
            AddHandler ver.DownloadFileCompleted, AddressOf autocheckversion_DownloadFileCompleted
            Dim network_version As String
            network_version = My.Application.Info.DirectoryPath & "\versionav.txt"
            ver.DownloadFileAsync(New Uri("http://updates.example/xcode.txt"), network_version)
        Catch ex As Exception

        End Try

    End Sub
    Private Sub autocheckversion_DownloadFileCompleted(ByVal sender As Object, _
    ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        Try
            If e.Error IsNot Nothing Then Throw e.Error

            Dim ver As String
            ver = My.Application.Info.Version.ToString
            Dim sourcever As String
            Dim network_ver As String
            network_ver = My.Application.Info.DirectoryPath & "\versionav.txt"
            sourcever = My.Computer.FileSystem.ReadAllText(network_ver)
            If New Version(ver) < New Version(sourcever) Then
                Dim msg2 As Microsoft.VisualBasic.MsgBoxResult
                msg2 = MsgBox("Update version available, do you want to udpdate now?", MsgBoxStyle.YesNo)
                If msg2 = MsgBoxResult.Yes Then
                    Form10.Show()
                End If

            End If
        Catch ex As Exception

        End Try

    End Sub
    Function GetMD5(ByVal filePath As String)
        ' Initializes the MD5 crypto service-provider
        Dim objMD5 As New System.Security.Cryptography.MD5CryptoServiceProvider
        ' Creates a new file stream using the file name with read-access only in read-only file-share mode
        Dim objStream As New System.IO.FileStream(filePath, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
        ' Computes the MD5 hash for the opened file stream
        objMD5.ComputeHash(objStream)
        ' Closes and releases the resources used by this file stream
        objStream.Close()
        objStream.Dispose()
        ' Converts the computed MD5 hashed value into a byte-array
        Dim ByteHashOfFile As Byte() = objMD5.Hash
        ' Initializes a string builder to return the hash as a hexadecimal number
        Dim strBuildNumber As New System.Text.StringBuilder
        ' Casts each byte in the byte-array into a 2-digit hexadecimal string
        For Each b As Byte In ByteHashOfFile
            strBuildNumber.Append(String.Format("{0:X2}", b))
        Next
        ' Returns the built string which holds the MD5 value
        Return strBuildNumber.ToString
    End Function

    Private Sub VideoConverterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VideoConverterToolStripMenuItem.Click
        Dim proc As New Process
        proc.StartInfo.FileName = My.Application.Info.DirectoryPath & "\vdcvt.exe"
        proc.Start()
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub VoiceRecorderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VoiceRecorderToolStripMenuItem.Click
        Dim proc As New Process
        proc.StartInfo.FileName = My.Application.Info.DirectoryPath & "\WELRANIX Sound Recorder.exe"
        proc.Start()
        Me.Close()
    End Sub

    Private Sub chknewsfeed_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chknewsfeed.CheckedChanged
        If chknewsfeed.CheckState = CheckState.Checked Then
            Timer19.Start()
            My.Settings.news_feed = True
            RichTextBox1.Text = "Updating News Channel..."
        ElseIf chknewsfeed.CheckState = CheckState.Unchecked Then
            Timer19.Stop()
            My.Settings.news_feed = False
            RichTextBox1.Text = "This function is DISABLED"
        End If
        My.Settings.Save()
    End Sub

    Private Sub BackgroundWorker2_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker2.RunWorkerCompleted
        Timer13.Start()
        lblIndex.Visible = False
        idxprog.Visible = False

    End Sub

    Private Sub Button24_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub Button23_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        Me.Close()
    End Sub

    Private Sub baruman_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles baruman.Tick
        baruman.Stop()
        Label30.Visible = False
        Timer5.Start()
    End Sub

    Private Sub custom_pause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles custom_pause.Click
        CollectMemoryInBackground()
        If startcustom = False Then
            custom_pause.Enabled = True
            custom_pause.Text = "Pause"
            Timer13.Enabled = True
            startcustom = True
            lblCustomPause.Visible = False
        Else
            custom_pause.Enabled = True
            custom_pause.Text = "Resume"
            Timer13.Enabled = False
            startcustom = False
            lblCustomPause.Visible = True
        End If
    End Sub

    Private Sub smart_pause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smart_pause.Click
        CollectMemoryInBackground()
        If startsmart = False Then
            smart_pause.Enabled = True
            smart_pause.Text = "Pause"
            Timer5.Enabled = True
            startsmart = True
            lblSmartPause.Visible = False
        Else
            smart_pause.Enabled = True
            smart_pause.Text = "Resume"
            Timer5.Enabled = False
            startsmart = False
            lblSmartPause.Visible = True
        End If
    End Sub

    Private Sub chkParental_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkParental.CheckedChanged
        If chkParental.CheckState = CheckState.Checked Then
            Dim proc As New Process
            proc.StartInfo.FileName = My.Application.Info.DirectoryPath & "\xanapc.exe"
            proc.Start()
            My.Settings.Parental_Control = True
        Else
            killprocess("xanapc")
            My.Settings.Parental_Control = False

        End If
    End Sub

    Private Sub save_memory_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles save_memory.Tick
        Dim th As New System.Threading.Thread(AddressOf FlushMemory)
        th.Start()
    End Sub

    Public Sub FlushMemory()
        Try
            Dim procs As Process() = Process.GetProcessesByName("WELRANIX Evolution Antivirus")
            For Each p As Process In procs
                SetProcessWorkingSetSize(p.Handle, -1, -1)
            Next
        Catch ex As Exception

        End Try
    End Sub

    Sub CollectMemory()
        Try
            System.GC.Collect()
            Dim procs As Process() = Process.GetProcessesByName("WELRANIX Evolution Antivirus")
            For Each p As Process In procs

                SetProcessWorkingSetSize(p.Handle, -1, -1)
            Next
        Catch ex As Exception

        End Try
    End Sub
    Sub CollectMemoryInBackground()
        Dim th As New System.Threading.Thread(AddressOf CollectMemory)
        th.Start()
    End Sub


    Private Sub WELRANIXLabCleanerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WELRANIXLabCleanerToolStripMenuItem.Click
        Dim proc As New Process
        proc.StartInfo.FileName = My.Application.Info.DirectoryPath & "\xcleaner.exe"
        proc.Start()
    End Sub

    Private Sub VirtualKeyboardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VirtualKeyboardToolStripMenuItem.Click
        Dim proc As New Process
        proc.StartInfo.FileName = My.Application.Info.DirectoryPath & "\vk.exe"
        proc.Start()

    End Sub

    Private Sub FileDeleterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileDeleterToolStripMenuItem.Click
        deleter.Show()
    End Sub

    Private Sub apa_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Sub abc()
    End Sub

    Private Sub WELRANIXLabTaskForceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WELRANIXLabTaskForceToolStripMenuItem.Click
        task_force.Show()
    End Sub
    Sub scan_winproc()
        Dim path As String

        If proc_scan.Value = proc_scan.Maximum Then
            scanwin.Stop()
            lst_path.Items.Clear()
            proc_scan.Value = 0
        Else
            proc_scan.Value += 1
            Try
                path = lst_path.SelectedItem.ToString()
            Catch ex As Exception
            End Try
            Try
                If virusList.Text.Contains(GetMD5(path)) Then
                    Try
                        SetAttr(path, FileAttribute.Normal)
                        Call KillProcessesOf(path)
                        Try
                            Kill(path)
                        Catch ex As Exception
                        End Try
                    Catch ex As Exception
                    End Try
                End If
            Catch ex As Exception
            End Try
        End If

    End Sub
    Sub ListProcessPaths()
        For Each proc As Process In Process.GetProcesses
            Try

                lst_path.Items.Add(proc.Modules.Item(0).FileName)
            Catch ex As Exception

            End Try
        Next
    End Sub

    Private Sub scanwin_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles scanwin.Tick
        proc_scan.Maximum = lst_path.Items.Count
        Try
            lst_path.SelectedIndex += 1

        Catch ex As Exception

        End Try

        scan_winproc()
    End Sub

    Sub dfgs()
        scan_winproc()
    End Sub


    Private Sub lst_path_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lst_path.SelectedIndexChanged

    End Sub
End Class
