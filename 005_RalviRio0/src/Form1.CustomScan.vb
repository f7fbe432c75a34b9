' Runs the custom-folder scan and its follow-up work on the main form. Timer13 walks the queue in
' ListBox9 one file per tick, custom_scan hashes each file with MD5 and adds those whose hash
' occurs in virusList's text to ListBox4, and Timer7 then deletes the ListBox4 entries one per
' tick. ProgressBar6 is both the visible progress and the loop counter that decides when the scan
' ends, so it must be zero when a scan starts. Finishing or stopping a scan starts Timer19, which
' refreshes the news feed. The rest covers background drive scans, startup and firewall settings,
' update checks with WebClient, and dragging the borderless form by Panel1.
Imports System.IO
Imports System.Net
Imports System.Security.Cryptography
Imports System.Text
Imports System.ComponentModel

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Deletes one listed threat per tick. Each step has its own Try, so a failure in one step does
    ''' not stop the steps after it. A file that is still there but could not be deleted stops the
    ''' removal with the reason and stays listed.
    ''' </summary>
    Private Sub Timer7_Tick(sender As Object, e As EventArgs) Handles Timer7.Tick
        If Me.ListBox4.Items.Count <> 0 Then
            Try
                ' With no selection the index goes from -1 to 0, so the first tick picks the first
                ' item. Past the last item the assignment throws and the current selection is
                ' kept.
                Me.ListBox4.SelectedIndex += 1
            Catch ex As Exception
            End Try
            Try
                ' Clearing attributes such as read-only first lets Kill delete files that would
                ' otherwise refuse deletion.
                SetAttr(ListBox4.SelectedItem.ToString, FileAttribute.Normal)
            Catch ex As Exception
            End Try
            Try
                Call KillProcessesOf(ListBox4.SelectedItem.ToString)
            Catch ex As Exception
            End Try
            Try
                Kill(ListBox4.SelectedItem)
            Catch ex As Exception
                ' If Kill threw but the file is gone anyway, the failure is ignored and the entry
                ' is still removed from the list below.
                If IO.File.Exists(CStr(ListBox4.SelectedItem)) Then
                    Timer7.Stop()
                    MsgBox(ex.Message, MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End Try
            Try
                ' Each successful tick shrinks ListBox4 by one, so the timer reaches the Else
                ' branch once the count is zero. An empty list on the first tick goes there
                ' directly.
                ListBox4.Items.Remove(ListBox4.SelectedItem)
            Catch ex As Exception
            End Try
        Else

            Timer7.Stop()
            MsgBox("All threat(s) was REMOVED sucessfully!", MsgBoxStyle.Information)
            PictureBox6.Visible = True
            Button16.Enabled = False
            Button22.Enabled = False
            TabControl3.SelectTab(0)
            Button11.Enabled = True
            ' The list is empty in this branch, so the label always shows 0 here.
            Label31.Text = ListBox4.Items.Count
            ProgressBar6.Value = 0
            lblPercentofCustomScan.Text = "0%"
            custom_pause.Text = "Pause"
            custom_pause.Enabled = False
            startcustom = True
        End If

    End Sub
    ''' <summary>
    ''' Each tick advances the queue by one file and scans it. custom_scan itself stops this timer
    ''' when the progress counter reaches the queue length.
    ''' </summary>
    Private Sub Timer13_Tick(sender As Object, e As EventArgs) Handles Timer13.Tick
        Try
            ' The selection moves before custom_scan reads it, so it reads the next file. Past the
            ' last item this throws and the selection stays where it was.
            Me.ListBox9.SelectedIndex += 1
        Catch ex As Exception

        End Try
        custom_scan()
    End Sub
    ''' <summary>
    ''' Runs on the UI thread for one file per Timer13 tick. It reads the file that the tick has
    ''' just selected.
    ''' </summary>
    Sub custom_scan()
        Dim target As String = ListBox9.SelectedItem
        ' The maximum is reset on every call from the current queue length. This keeps it in step
        ' with the number of queued files.
        ProgressBar6.Maximum = ListBox9.Items.Count
        ' The bar counts calls, not files found. With 3 queued files, ticks 1 to 3 raise Value to
        ' 1, 2 and 3 and scan the items at index 0, 1 and 2. On tick 4 the index cannot move past
        ' 2, Value equals Maximum, and the Else branch ends the scan. An empty queue gives Maximum
        ' 0 and ends on the first tick.
        If ProgressBar6.Value <> ProgressBar6.Maximum Then
            ProgressBar6.Value += 1
            Dim MD5 As System.Security.Cryptography.MD5CryptoServiceProvider
            MD5 = New System.Security.Cryptography.MD5CryptoServiceProvider()
            Try
                Dim stream As System.IO.FileStream
                ' FileShare.Read lets other readers keep the file open while it is hashed. If no
                ' item is selected, target is Nothing, this constructor throws and the Catch skips
                ' the file.
                stream = New IO.FileStream(target, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
                MD5.ComputeHash(stream)
                stream.Close()
                ' Hash holds the result of the last ComputeHash, the same 16 bytes it returned.
                Dim hashBytes As Byte() = MD5.Hash
                Dim hashStringBuilder As New StringBuilder()
                For Each hashByte As Byte In hashBytes
                    ' X2 writes each byte as two uppercase hex digits. A byte of 10 becomes "0A",
                    ' so the full string is always 32 characters.
                    hashStringBuilder.Append(String.Format("{0:X2}", hashByte))
                Next
                ' A match is a substring search over the whole text of virusList and is case-sensitive,
                ' so threat entries must be written as uppercase hex to be found.
                If virusList.Text.Contains(hashStringBuilder.ToString) Then
                    ListBox4.Items.Add(target)
                    Exit Sub
                End If
            Catch ex As Exception

            End Try
        Else
            ' This branch ends the scan. Timer19 is started so the news feed refreshes once the
            ' scan is over.
            Timer13.Stop()
            Timer19.Start()
            Call CollectMemoryInBackground()
            save_memory.Interval = 50
            Call CollectMemoryInBackground()
            custom_pause.Enabled = False
            Button15.Enabled = False
            Button11.Enabled = True
            ' Clearing the queue and zeroing the bar gets the counter ready for the next scan,
            ' which relies on Value starting at 0.
            ListBox9.Items.Clear()
            ProgressBar6.Value = 0
            stopcustomscan.Enabled = False
            Custom.Text = ""
            ' The outcome depends only on ListBox4's count at this moment, and the list is not
            ' cleared here.
            If ListBox4.Items.Count = 0 Then
                Timer13.Stop()
                MsgBox("No Threats were detected", MsgBoxStyle.Information)
                ComputerScanToolStripMenuItem.Text = "Custom Scan"
                stopcustomscan.Enabled = False
                Button15.Enabled = False
                Button16.Enabled = False
                TabControl3.SelectTab(0)
                ProgressBar6.Value = 0
                lblPercentofCustomScan.Text = ProgressBar6.Value & "%"
            Else
                Button16.Enabled = True
                Label31.Text = ListBox4.Items.Count
                ComputerScanToolStripMenuItem.Text = "Custom Scan"
                MsgBox("Threat(s) detected!", MsgBoxStyle.Exclamation)
                ProgressBar6.Value = 0
                lblPercentofCustomScan.Text = ProgressBar6.Value & "%"
            End If
        End If

    End Sub

    ''' <summary>
    ''' Asks for confirmation and, on Yes, tears down the scan much like its normal end. It then
    ''' reports whatever ListBox4 holds so far.
    ''' </summary>
    Private Sub stopcustomscan_Click(sender As Object, e As EventArgs) Handles stopcustomscan.Click
        Dim msgbo As MsgBoxResult
        msgbo = MsgBox("Are you sure want to stop current scanning process?", MsgBoxStyle.YesNo, "WELRANIXLab Antivirus")
        If msgbo = MsgBoxResult.Yes Then
            Timer19.Start()
            save_memory.Interval = 50
            Call CollectMemoryInBackground()
            lblIndex.Visible = False
            lblCustomPause.Visible = False
            custom_pause.Text = "Pause"
            custom_pause.Enabled = False
            startcustom = True
            idxprog.Visible = False
            Custom.Text = ""
            Try
                ' Selecting index 0 throws on an empty queue, which is ignored.
                ListBox9.SelectedIndex = 0
            Catch ex As Exception
            End Try
            ' Stopping Timer13 before the queue is cleared prevents another tick from scanning a
            ' file in the cleared list.
            Timer13.Stop()
            Button11.Enabled = True
            stopcustomscan.Enabled = False
            ComputerScanToolStripMenuItem.Text = "Custom Scan"
            ProgressBar6.Value = 0
            ListBox9.Items.Clear()
            lblPercentofCustomScan.Text = ProgressBar6.Value & "%"
            MsgBox("Scanning has been stopped!", MsgBoxStyle.Exclamation)
            If ListBox4.Items.Count > 0 Then
                Button16.Enabled = True
                MsgBox("Threats has been detected in selected folder!", MsgBoxStyle.Exclamation)
            Else
                Button16.Enabled = False
                MsgBox("No threats detected in selected folder!", MsgBoxStyle.Information)
                TabControl3.SelectTab(0)
            End If
        End If
    End Sub
    ''' <summary>
    ''' An indeterminate check state matches neither branch and changes nothing.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If (CheckBox1.CheckState = CheckState.Unchecked) Then
            Timer11.Stop()
            PictureBox6.Visible = False
        ElseIf (CheckBox1.CheckState = CheckState.Checked) Then
            Timer11.Start()
            PictureBox6.Visible = True
        End If
    End Sub

    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
        If (CheckBox2.CheckState = CheckState.Checked) Then
            Try
                ' OpenSubKey returns Nothing when the key is missing. SetValue then throws, and
                ' the empty Catch leaves the checkbox checked with nothing written.
                Dim rk As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
                ' A value under the current user's Run key makes Windows start the given path at
                ' that user's logon.
                rk.SetValue("EXAPP7", My.Application.Info.DirectoryPath & "\exapp2.exe")
                rk.Close()
                PictureBox6.Visible = True
            Catch ex As Exception

            End Try

        ElseIf CheckBox2.CheckState = CheckState.Unchecked Then
            Try
                Dim keyRoot As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Run"
                Dim rkk As Microsoft.Win32.RegistryKey = My.Computer.Registry.CurrentUser.OpenSubKey(keyRoot, True)
                ' Passing False means a value that is already absent does not raise an error.
                rkk.DeleteValue("EXAPP7", False)
                rkk.Close()
                NotifyIcon1.BalloonTipIcon = ToolTipIcon.Error
                NotifyIcon1.BalloonTipTitle = "Danger"
                NotifyIcon1.BalloonTipText = "This application doesn't start on startup, your computer will not protected!"
                NotifyIcon1.ShowBalloonTip(5000)
                PictureBox6.Visible = False
            Catch ex As Exception
                ' Any failure while removing the value shows the message, and End then terminates
                ' the whole application.
                MsgBox(ex.Message, MsgBoxStyle.Critical, "ERROR1")
                End
            End Try
        End If

        ' This check runs after either branch, so Button20 reading "Enable" hides PictureBox6 even
        ' when the branch above showed it.
        If Button20.Text = "Enable" Then
            PictureBox6.Visible = False
        End If

    End Sub
    Private Sub MediaPlayerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MediaPlayerToolStripMenuItem.Click
        Dim myprocess As Process = New Process()
        Dim myStartInfo As ProcessStartInfo
        ' The player is looked for in the application's own folder. The form is minimized once the
        ' process has started.
        myStartInfo = New ProcessStartInfo(My.Application.Info.DirectoryPath & "\Media Player.exe")
        myprocess.StartInfo = myStartInfo
        myprocess.Start()
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub Button22_Click_1(sender As Object, e As EventArgs) Handles Button22.Click

        ' A non-zero bar means a custom scan is under way, so the user confirms first. Cancel
        ' leaves the scan running and no removal starts.
        If ProgressBar6.Value <> 0 Then
            Dim msgmsg As MsgBoxResult
            msgmsg = MsgBox("Scan will be stopped. Do you want to continue?", MsgBoxStyle.OkCancel)
            If msgmsg = MsgBoxResult.Ok Then
                ' Removal starts before the scan timer stops, and the queue is cleared so a later
                ' scan starts from an empty list and a zero counter.
                Timer7.Start()
                Timer13.Stop()
                ProgressBar6.Value = 0
                ListBox9.Items.Clear()
            End If
        Else
            ' Without a running scan, removal starts at once and ListBox9 is left as it is.
            Timer7.Start()
            Timer13.Stop()
        End If

    End Sub

    ''' <summary>
    ''' Reads update.txt and warns when the version it holds is newer than the running one.
    ''' </summary>
    Private Sub httpclient_DownloadFileCompleted(sender As Object, e As AsyncCompletedEventArgs) Handles httpclient.DownloadFileCompleted
        ' The Version constructor needs at least major.minor. Any other text throws, and this
        ' handler has no Catch.
        Dim latestVersion As String = System.IO.File.ReadAllText(My.Application.Info.DirectoryPath & "\update.txt")
        If New Version(latestVersion) > My.Application.Info.Version Then
            MsgBox("This application is out of date, please CHECK FOR UPDATE Now!", MsgBoxStyle.Exclamation, "Information")
        End If
    End Sub

    ''' <summary>
    ''' Both branches run netsh with a hidden window. WaitForExit holds the UI thread until netsh
    ''' finishes.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.CheckState = CheckState.Checked Then
            Dim p As System.Diagnostics.Process = New System.Diagnostics.Process()
            Const fileApp As String = "netsh.exe"
            p.StartInfo.Arguments = "Firewall set opmode enable"
            p.StartInfo.FileName = fileApp
            p.StartInfo.UseShellExecute = False
            p.StartInfo.RedirectStandardOutput = True
            p.StartInfo.CreateNoWindow = True
            p.Start()
            p.WaitForExit()

        Else
            Dim p As System.Diagnostics.Process = New System.Diagnostics.Process()
            Const fileApp As String = "netsh.exe"
            p.StartInfo.Arguments = "Firewall set opmode disable"
            p.StartInfo.FileName = fileApp
            p.StartInfo.UseShellExecute = False
            p.StartInfo.RedirectStandardOutput = True
            p.StartInfo.CreateNoWindow = True
            p.Start()
            p.WaitForExit()

        End If
        ' Persists the current My.Settings values after the firewall command has completed.
        My.Settings.Save()
    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' This switches off the Windows Forms check that throws when a control is used from a
        ' thread other than the one that created it. The setting is shared by all forms, not just
        ' this one.
        Form.CheckForIllegalCrossThreadCalls = False
        ' Every drive letter from A to Z gets its own Try, so a missing or unready drive does not
        ' stop the scan of the letters after it.
        Try
            scanSubfolders("A:\")
        Catch ex As Exception
        End Try
        Try
            scanSubfolders("B:\")
        Catch ex As Exception
        End Try
        Try
            scanSubfolders("C:\")
        Catch ex As Exception
        End Try
        Try
            scanSubfolders("D:\")
        Catch ex As Exception
        End Try
        Try
            scanSubfolders("E:\")
        Catch ex As Exception
        End Try
        Try
            scanSubfolders("F:\")
        Catch ex As Exception
        End Try
        Try
            scanSubfolders("G:\")
        Catch ex As Exception
        End Try
        Try
            scanSubfolders("H:\")
        Catch ex As Exception
        End Try
        Try
            scanSubfolders("I:\")
        Catch ex As Exception
        End Try
        Try
            scanSubfolders("J:\")
        Catch ex As Exception
        End Try
        Try
            scanSubfolders("K:\")
        Catch ex As Exception
        End Try
        Try
            scanSubfolders("L:\")
        Catch ex As Exception
        End Try
        Try
            scanSubfolders("M:\")
        Catch ex As Exception
        End Try
        Try
            scanSubfolders("N:\")
        Catch ex As Exception
        End Try
        Try
            scanSubfolders("O:\")
        Catch ex As Exception
        End Try
        Try
            scanSubfolders("P:\")
        Catch ex As Exception
        End Try
        Try
            scanSubfolders("Q:\")
        Catch ex As Exception
        End Try
        Try
            scanSubfolders("R:\")
        Catch ex As Exception
        End Try
        Try
            scanSubfolders("S:\")
        Catch ex As Exception
        End Try
        Try
            scanSubfolders("T:\")
        Catch ex As Exception
        End Try
        Try
            scanSubfolders("U:\")
        Catch ex As Exception
        End Try
        Try
            scanSubfolders("V:\")
        Catch ex As Exception
        End Try
        Try
            scanSubfolders("W:\")
        Catch ex As Exception
        End Try
        Try
            scanSubfolders("X:\")
        Catch ex As Exception
        End Try
        Try
            scanSubfolders("Y:\")
        Catch ex As Exception
        End Try
        Try
            scanSubfolders("Z:\")
        Catch ex As Exception
        End Try

    End Sub

    Private Sub BackgroundWorker2_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker2.DoWork
        Form.CheckForIllegalCrossThreadCalls = False
        ' The selected folder is read from the worker thread when the work starts.
        scanSubfolders2(open.SelectedPath)
    End Sub

    Private Sub BTN11_MOUSEENTER(ByVal sender As Object, ByVal e As System.EventArgs)
        Button11.BackColor = Color.Gainsboro
    End Sub
    Private Sub BTN12_MOUSEENTER(ByVal sender As Object, ByVal e As System.EventArgs)
        Button12.BackColor = Color.Gainsboro
    End Sub
    Private Sub Button11_MouseLeave(sender As Object, e As EventArgs)
        Button11.BackColor = Color.Transparent
    End Sub
    Private Sub Button12_MouseLeave(sender As Object, e As EventArgs)
        Button12.BackColor = Color.Transparent
    End Sub


    Private Sub LinkLabel1_LinkClicked_2(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' The full-scan form is shown before this form closes.
        mini_form_of_FullScan.Show()
        Me.Close()

    End Sub

    ''' <summary>
    ''' Records the grab point in panel coordinates. Only the left button starts a drag.
    ''' </summary>
    Private Sub Panel1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = True
            MouseDownX = e.X
            MouseDownY = e.Y
        End If

    End Sub

    Private Sub Panel1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseMove
        If IsFormBeingDragged Then
            ' e.X and e.Y are relative to the panel, which moves with the form, so the difference
            ' is the movement since the last event. A grab at (10,5) with the mouse now at (14,5)
            ' moves the form 4 pixels right, after which the pointer is at (10,5) in the panel
            ' again.
            Me.Location = New Point((Me.Location.X + (e.X - MouseDownX)), (Me.Location.Y + (e.Y - MouseDownY)))
        End If
    End Sub

    Private Sub Panel1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Releasing the left button ends the drag, so later mouse moves over the panel leave
            ' the form where it is.
            IsFormBeingDragged = False
        End If
    End Sub

    Private Sub Button24_Click(sender As Object, e As EventArgs)
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub Button23_Click_1(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub LinkLabel2_LinkClicked_1(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Form4.Show()

    End Sub

    Private Sub LinkLabel3_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        AboutBox2.Show()

    End Sub

    Private Sub LinkLabel4_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        ' IsAvailable only reports that some network connection is up, not that the internet can
        ' be reached.
        If My.Computer.Network.IsAvailable Then
            Form7.Show()
        Else
            MsgBox("This operation need Internet access!", MsgBoxStyle.Exclamation)
        End If

    End Sub
    Sub checkdefinition()
        Try
            ' The download runs asynchronously into ver.txt, and ws_DownloadFileCompleted handles
            ' the result once it completes.
            Dim ws As New WebClient()

            AddHandler ws.DownloadFileCompleted, AddressOf ws_DownloadFileCompleted
            ws.DownloadFileAsync(New Uri("https://updates.example/verDefinition.txt"), My.Application.Info.DirectoryPath & "\ver.txt")
        Catch ex As Exception
            ' ErrorToString without arguments returns the message for the current Err object,
            ' which the Catch block sets.
            MsgBox(ErrorToString(), MsgBoxStyle.Critical)
        End Try

    End Sub
    Sub download_definition()
        Form9.Show()
    End Sub
    ''' <summary>
    ''' The downloaded ver.txt is compared as a number with My.Settings.verdef. Only a larger value
    ''' offers Form9.
    ''' </summary>
    Private Sub ws_DownloadFileCompleted(sender As Object, e As AsyncCompletedEventArgs)
        Dim defRead As String
        Dim defPath As String
        Try
            ' A failed download may leave an empty ver.txt behind (Mono does), which would read as
            ' up to date.
            If e.Error IsNot Nothing Then Throw e.Error
            Dim curverdef As String = My.Settings.verdef
            defPath = My.Application.Info.DirectoryPath & "\ver.txt"
            defRead = My.Computer.FileSystem.ReadAllText(defPath)

            ' Val compares numbers rather than text. A stored "9" against a downloaded "12" gives
            ' 9 < 12, so an update is offered, whereas a text comparison would rank "9" higher.
            If Val(curverdef) < Val(defRead) Then
                Dim u As MsgBoxResult =
                 MsgBox("Update available, do you want to udpdate now?", MsgBoxStyle.YesNo)
                If u = MsgBoxResult.Yes Then
                    ' Only a Yes answer opens Form9 for the definition download.
                    download_definition()
                Else
                    Exit Sub
                End If
            Else
                MsgBox("This definition is up to date!", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub Timer19_Tick(sender As Object, e As EventArgs) Handles Timer19.Tick
        UpdateNewsFeed()
    End Sub

    Sub UpdateNewsFeed()
        Try
            ' The timer is stopped first so no second download starts while this one is running.
            Timer19.Stop()
            If Not My.Computer.Network.IsAvailable Then
                RichTextBox1.Text = "Error: Cannot updating news from server because no internet access."


                ' When there is no network, the timer is restarted so the next tick tries again.
                ' After a download has started, the timer stays stopped until custom_scan or
                ' stopcustomscan_Click starts it again.
                Timer19.Start()
                Exit Sub
            End If
            ' Each refresh uses a new WebClient with its own completion handler attached.
            Dim feed As WebClient = New WebClient()
            AddHandler feed.DownloadFileCompleted, AddressOf feed_DownloadFileCompleted
            ' The feed is saved as feed.rtf next to the executable, and feed_DownloadFileCompleted
            ' handles it.
            feed.DownloadFileAsync(New Uri("https://updates.example/feed.rtf"), My.Application.Info.DirectoryPath & "\feed.rtf")
        Catch ex As Exception
            ' Errors raised while starting the download show up in the feed box instead of a
            ' dialog.
            RichTextBox1.Text = "Error: " & ex.Message
        End Try

    End Sub
End Class
