Imports System.Security.Cryptography
Imports System.IO
Imports System.Security.Principal
Imports Microsoft.Win32
Imports System.Security
Imports System.Net
Imports Microsoft.VisualBasic.FileIO
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private WithEvents httpclient As Net.WebClient
    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click

        ' Stopping asks for confirmation first; Cancel leaves the scan running and changes
        ' nothing.
        Dim BoxStyle As MsgBoxStyle = MsgBoxStyle.OkCancel
        Dim Response As MsgBoxResult
        Response = MsgBox("Are you sure want to stop scanning process?", BoxStyle)
        If Response = MsgBoxResult.Ok Then
            Timer19.Start()
            CollectMemoryInBackground()
            save_memory.Interval = 50
            CollectMemoryInBackground()
            baruman.Stop()
            lblSmartPause.Visible = False
            Label30.Visible = False
            NotifyIcon1.Text = My.Application.Info.AssemblyName
            TabPage15.Text = "Smart Scan"
            Button12.Enabled = True
            Button19.Enabled = False
            Timer5.Stop()
            Try
                ListBox7.SelectedIndex = 0
            Catch ex As Exception
            End Try
            MsgBox("Scanning has been stopped!", MsgBoxStyle.Exclamation)
            ProgressBar7.Value = 0
            Label16.Text = ProgressBar7.Value & "%"
            lblObjects.Text = "..."
            smart_pause.Text = "Pause"
            smart_pause.Enabled = False
            ' The result dialog depends on ListBox5, which still holds whatever was found before
            ' the stop.
            startsmart = True
            If ListBox5.Items.Count <> 0 Then
                MsgBox("Threat(s) Was Detected In your Computer!", MsgBoxStyle.Exclamation, "Threat(s) Detected")
                det.Text = ListBox5.Items.Count
                Button17.Enabled = True
                Button18.Enabled = True
                PictureBox6.Visible = False
            Else
                MsgBox("No Threat(s) Detected In Your Computer", MsgBoxStyle.Information, "No Virus Detected")
                Button17.Enabled = False
                Button18.Enabled = False
                TabControl3.SelectTab(0)
            End If
        ElseIf Response = MsgBoxResult.Cancel Then
        End If

    End Sub
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click

        Dim BoxStyle As MsgBoxStyle = MsgBoxStyle.OkCancel
        Dim Response As MsgBoxResult
        Response = MsgBox("Scan will be stopped. Do you want to continue?", BoxStyle)
        ' Only the currently selected entry is handled, so one threat is removed per click.
        If Response = MsgBoxResult.Ok Then 'remove one by one manually
            Timer5.Stop()
            ProgressBar7.Value = 0
            If ListBox5.Items.Count <> 0 Then
                Dim selectedFile As String
                selectedFile = CStr(ListBox5.SelectedItem)
                Try
                    ' Read-only, hidden or system attributes are cleared first because Kill does
                    ' not delete a read-only file.
                    SetAttr(selectedFile, Microsoft.VisualBasic.FileAttribute.Normal)
                Catch ex As Exception
                End Try
                KillProcessesOf(selectedFile)
                Try
                    Kill(ListBox5.SelectedItem.ToString)
                Catch ex As Exception
                    If IO.File.Exists(CStr(ListBox5.SelectedItem)) Then
                        ' A file that could not be deleted stays listed, and the reason is shown.
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                        Exit Sub
                    End If
                End Try
                ListBox5.Items.Remove(ListBox5.SelectedItem)
                ProgressBar7.Value = 0
                Label16.Text = ProgressBar7.Value & "%"
                det.Text = ListBox5.Items.Count
            Else
                PictureBox6.Visible = True
                Button12.Enabled = True
                Button17.Enabled = False
                Button18.Enabled = False
                lblObjects.Text = "..."
                jlmh_objests.Text = "0"
                TabControl3.SelectTab(0)
                ProgressBar7.Value = 0
                smart_pause.Text = "Pause"
                smart_pause.Enabled = False
                startsmart = True
            End If
        End If
    End Sub
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click

        ' A non-zero ProgressBar7 means a smart scan is running, so the user is asked before it is
        ' stopped; otherwise deletion starts at once.
        If ProgressBar7.Value <> 0 Then
            Dim BoxStyle As MsgBoxStyle = MsgBoxStyle.OkCancel
            Dim Response As MsgBoxResult
            Response = MsgBox("Scan will be stopped. Do you want to continue?", BoxStyle)
            If Response = MsgBoxResult.Ok Then
                Timer5.Stop()    'remove all files
                ' Timer6 deletes one entry per tick until ListBox5 is empty.
                Timer6.Start()
                Button19.Enabled = False
            End If
        Else
            Timer5.Stop()    'remove all files
            Timer6.Start()
        End If
    End Sub
    ''' <summary>
    ''' Removing the selected entry clears the selection to -1, so the increment selects index 0 on
    ''' the next tick. If the increment runs past the end it is swallowed and the current selection
    ''' is used. Either way the list shrinks by one per tick, until a file that is still there cannot
    ''' be deleted: the removal then stops with the reason.
    ''' </summary>
    Private Sub Timer6_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer6.Tick

        If ListBox5.Items.Count <> 0 Then
            Try
                ListBox5.SelectedIndex += 1
            Catch ex As Exception
            End Try
            Try
                SetAttr(ListBox5.SelectedItem.ToString, Microsoft.VisualBasic.FileAttribute.Normal)
            Catch ex As Exception
            End Try
            Try
                KillProcessesOf(ListBox5.SelectedItem.ToString)
            Catch ex As Exception
            End Try
            Try
                Kill(ListBox5.SelectedItem)
            Catch ex As Exception
                If IO.File.Exists(CStr(ListBox5.SelectedItem)) Then
                    ' A file that could not be deleted stays listed; the removal stops with the reason.
                    Timer6.Stop()
                    MsgBox(ex.Message, MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End Try
            Try
                ListBox5.Items.Remove(ListBox5.SelectedItem)
            Catch ex As Exception
            End Try
        Else
            ProgressBar7.Value = 0
            Timer6.Stop()
            MsgBox("All Threats Was Removed Successfully", MsgBoxStyle.Information)
            Button18.Enabled = False
            PictureBox6.Visible = True
            TabControl3.SelectTab(0)
            det.Text = ListBox5.Items.Count
            Button12.Enabled = True
            lblObjects.Text = "..."
            jlmh_objests.Text = "0"
            smart_pause.Text = "Pause"
            smart_pause.Enabled = False
            startsmart = True 'disabled sceduled scan for pause button
        End If
    End Sub
    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        If Button20.Text = "Enable" Then
            ' On Error Resume Next makes every remaining line run even if starting the helper
            ' fails, so the UI shows "Active" regardless.
            On Error Resume Next
            StartProtection()
            Label22.Text = "Status: Active"
            Button20.Text = "Disable"
            PictureBox6.Visible = True
            CheckBox1.Enabled = True
            CheckBox1.CheckState = CheckState.Checked
            CheckBox3.Enabled = True
            CheckBox3.CheckState = CheckState.Checked
            chkParental.CheckState = CheckState.Checked
        Else
            On Error Resume Next
            StopProtection()
            Label22.Text = "Status: Not Active"
            Button20.Text = "Enable"
            CheckBox3.CheckState = CheckState.Unchecked
            CheckBox3.Enabled = False
            CheckBox1.CheckState = CheckState.Unchecked
            CheckBox1.Enabled = False
            chkParental.CheckState = CheckState.Unchecked
            NotifyIcon1.BalloonTipIcon = ToolTipIcon.Warning
            PictureBox6.Hide()
            ' Turning protection off still checks CheckBox2, so UpdateStatus shows "NOT PROTECTED" rather
            ' than a mixed state.
            CheckBox2.Enabled = True
            CheckBox2.CheckState = CheckState.Checked
        End If
    End Sub
    Public Sub StartProtection()
        Try
            Dim myprocess As New Process()
            ' The helper executable must sit in the application directory; any failure to start it
            ' is swallowed.
            myprocess.StartInfo.FileName = My.Application.Info.DirectoryPath & "\exapp.exe"
            myprocess.StartInfo.CreateNoWindow = True
            myprocess.Start()
        Catch ex As Exception
        End Try
    End Sub
    Public Sub StopProtection()
        Try
            ' Process names are given without the ".exe" extension, as GetProcessesByName expects.
            killprocess("exapp")
            killprocess("xanapc")
        Catch ex As Exception
        End Try
    End Sub
    Public Function killprocess(ByVal processname As String)
        ' Every running process with this name is killed, not just the first one.
        Dim ProcessToKill() As Process = Process.GetProcessesByName(processname)
        Dim ProcessElement As Process
        For Each ProcessElement In ProcessToKill
            ProcessElement.Kill()
        Next
    End Function
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        My.Settings.Save()
        ' Closing is always cancelled and the window only hides to the tray. Every Me.Close() in
        ' this form therefore just hides it; the exit menu items end the process with End.
        e.Cancel = True
        Me.Hide()
        NotifyIcon1.Visible = True
    End Sub
    Private Sub NotifyIcon1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseMove

        Dim info As String
        Dim info2 As String
        Dim versionText As String

        versionText = "Ver. " & My.Application.Info.Version.ToString
        info = "WELRANIXLab Antivirus"
        info2 = info & vbNewLine
        If LinkLabel4.Enabled = False Then
            ' NotifyIcon.Text is limited to 63 characters in .NET Framework, so this text must
            ' stay short. A disabled LinkLabel4 marks a database update in progress.
            NotifyIcon1.Text = "Updating database..." & vbNewLine & info2 & versionText

        Else
            NotifyIcon1.Text = info2 & versionText
        End If


    End Sub
    Private Sub NotifyIcon1_click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.Show()
            Me.WindowState = FormWindowState.Normal
            Me.Activate()
            Me.Focus()
        End If
    End Sub

    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        If My.Computer.Network.IsAvailable = False Then MsgBox("Sorry, your computer is not connected to internet. Please check your internet connection!", MsgBoxStyle.Exclamation _
                     Or MsgBoxStyle.OkOnly, "Cannot Connect To Internet") : Exit Sub

        ' Win32 show-command value 4 shows the window without activating it.
        Const SW_SHOWNOACTIVATE As Integer = 4
        ShellExecuteA(Me.Handle, "open", "http://blog.example", "", "", SW_SHOWNOACTIVATE)
    End Sub
    Private Sub OpenWindowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenWindowToolStripMenuItem.Click
        Me.Show()
        Me.WindowState = FormWindowState.Normal
        Me.Activate()
        Me.Focus()
        ' While a smart scan is running, reopening the window jumps straight to its progress tab.
        If ProgressBar7.Value <> 0 Then
            TabControl2.SelectTab(0)
            TabControl3.SelectTab(2)
        End If
    End Sub
    Private Sub HideWindowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HideWindowToolStripMenuItem.Click
        Me.Close()
    End Sub
    Private Sub ComputerScanToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComputerScanToolStripMenuItem.Click
        ' The menu caption doubles as the scan state: "Custom Scan" starts a scan, and any other
        ' caption stops the running one.
        If ComputerScanToolStripMenuItem.Text = "Custom Scan" Then
            Me.Show()
            Me.WindowState = FormWindowState.Normal
            Me.Activate()
            Me.Focus()
            Button11.PerformClick()
        Else
            stopcustomscan.PerformClick()
        End If
    End Sub
    Private Sub Button16_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        Dim Response As MsgBoxResult
        ' Any answer other than Cancel goes ahead.
        Response = MsgBox("Scan will be stopped. Do you want to continue?", MsgBoxStyle.OkCancel)
        If Response <> MsgBoxResult.Cancel Then 'Delete one by one manually
            ProgressBar6.Value = 0
            ListBox9.Items.Clear()
            If ListBox4.Items.Count <> 0 Then
                Dim selectedFile As String
                selectedFile = CStr(ListBox4.SelectedItem)
                Try
                    SetAttr(selectedFile, Microsoft.VisualBasic.FileAttribute.Normal)
                Catch ex As Exception
                End Try
                ' Unlike the other deletions, this call is outside a Try, so an error here is not
                ' swallowed.
                KillProcessesOf(ListBox4.SelectedItem.ToString)
                Try
                    Kill(ListBox4.SelectedItem)
                Catch ex As Exception
                    If IO.File.Exists(CStr(ListBox4.SelectedItem)) Then
                        ' A file that could not be deleted stays listed, and the reason is shown.
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                        Exit Sub
                    End If
                End Try
                ListBox4.Items.Remove(ListBox4.SelectedItem)
                Label31.Text = ListBox4.Items.Count
            Else
                Button11.Enabled = True
                Label31.Text = ListBox4.Items.Count
                PictureBox6.Visible = True
                Button16.Enabled = False
                stopcustomscan.Enabled = False
                Button15.Enabled = False
                Button11.Enabled = True
                Custom.Text = ""
                MsgBox("All threat(s) was removed", MsgBoxStyle.Information)
                TabControl3.SelectTab(0)
                custom_pause.Text = "Pause"
                custom_pause.Enabled = False
                startcustom = True 'disabled sceduled scan for pause button
            End If
        End If

    End Sub
    Private Sub Button15_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click

        Button15.Enabled = False
        ComputerScanToolStripMenuItem.Text = "Stop Custom Scan"
        BackgroundWorker2.RunWorkerAsync()
        lblIndex.Visible = True
        idxprog.Visible = True
        ' The index progress bar counts one step per entry in lst_path, so it must be sized before
        ' scanwin starts.
        proc_scan.Maximum = lst_path.Items.Count
        scanwin.Start()
    End Sub
    Private Sub RefreshToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshToolStripMenuItem.Click
        Me.Refresh()
        Dim x As New Threading.Thread(AddressOf LoadVirusList)
        x.Start()
        ContextMenuStrip2.Close()
    End Sub
    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        Form5.Show()
        Form5.WindowState = FormWindowState.Normal
    End Sub
    Private Sub NotepadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        xanaxx.Show()
        xanaxx.WindowState = FormWindowState.Maximized
    End Sub
    Private Sub AboutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem1.Click
        Me.Close()
    End Sub
    Private Sub NotepadToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotepadToolStripMenuItem.Click
        xanaxx.Show()
        xanaxx.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub ExitWELRANIXLabAntivirusToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitWELRANIXLabAntivirusToolStripMenuItem.Click
        Dim BoxStyle As MsgBoxStyle = MsgBoxStyle.YesNo
        Dim BoxTitle As String = "Exit WELRANIXLab Antivirus"
        Dim Response As MsgBoxResult
        Response = MsgBox("Are you sure want to quit?", BoxStyle, BoxTitle)
        ' End terminates the process at once without further FormClosing handling. Settings are
        ' saved and the helper processes are stopped first, because nothing runs after End.
        If Response = MsgBoxResult.Yes Then
            NotifyIcon1.Visible = False
            My.Settings.Save()
            StopProtection()
            End
        End If
    End Sub
    Private Sub MiniBrowserToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MiniBrowserToolStripMenuItem.Click
        Dim myprocess As New Process()
        myprocess.StartInfo.FileName = My.Application.Info.DirectoryPath & "\Mini Browser.exe"
        myprocess.Start()
        Me.Close()
    End Sub
    Private Sub Timer9_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Label19.Text = ""
        jlmh_objests.Text = ProgressBar7.Value.ToString
    End Sub
    Private Sub SmartScanToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SmartScanToolStripMenuItem.Click
        If SmartScanToolStripMenuItem.Text = "Smart Scan" Then
            Me.Show()
            Me.WindowState = FormWindowState.Normal
            Me.Activate()
            Me.Focus()
            Button12.PerformClick()
        Else
            Me.Show()
            Me.WindowState = FormWindowState.Normal
            Me.Activate()
            Me.Focus()
            Button19.PerformClick()

        End If
    End Sub
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Dim BoxStyle As MsgBoxStyle = MsgBoxStyle.YesNo
        Dim BoxTitle As String = "Exit WELRANIXLab Antivirus"
        Dim Response As MsgBoxResult
        Response = MsgBox("Are you sure want to quit?", BoxStyle, BoxTitle)
        If Response = MsgBoxResult.Yes Then
            NotifyIcon1.Visible = False
            My.Settings.Save()
            StopProtection()
            End
        End If
    End Sub
    Private Sub Timer8_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer8.Tick

        Dim m As New Threading.Thread(AddressOf UpdateStatus)
        m.Start()
    End Sub
    Public Sub UpdateStatus()
        ' "PROTECTED" requires all of these at once: protection enabled, all four checkboxes
        ' checked and both threat lists empty. Any other combination falls to the branch below.
        If Button20.Text = "Disable" And CheckBox1.CheckState = CheckState.Checked And CheckBox2.CheckState = CheckState.Checked And CheckBox3.CheckState = CheckState.Checked And ListBox4.Items.Count = 0 And ListBox5.Items.Count = 0 And CheckBox4.CheckState = CheckState.Checked Then
            PictureBox6.Visible = True
            avstatus.Text = "GOOD"
            protectionstatus.Text = "ACTIVE"
            cstatus.Text = "PROTECTED"
        Else
            PictureBox6.Visible = False
            ' The button caption is the only record of whether protection is on: "Enable" means it
            ' is currently off.
            If Button20.Text = "Enable" Then
                avstatus.Text = "GOOD"
                protectionstatus.Text = "NOT ACTIVE"
                cstatus.Text = "NOT PROTECTED"
            Else
                avstatus.Text = "GOOD"
                protectionstatus.Text = "ACTIVE"
                cstatus.Text = "NOT FULLY PROTECTED"
            End If
        End If
        ' A non-zero smart scan progress switches the tray menu item into its stop form.
        If ProgressBar7.Value > 0 Then
            SmartScanToolStripMenuItem.Enabled = True
            SmartScanToolStripMenuItem.Text = "Stop Smart Scan"
        Else
            SmartScanToolStripMenuItem.Text = "Smart Scan"
        End If
        Label38.Text = ProgressBar6.Value.ToString
        det.Text = ListBox5.Items.Count
        jlmh_objests.Text = ProgressBar7.Value.ToString
        ProgressBar5.Visible = False
        Label31.Text = ListBox4.Items.Count
        ProgressBar8.Visible = False

        If ProgressBar7.Value <> 0 Then
            ' Percentage is value over maximum, rounded; for example, 30 of 120 gives 25%.
            Label16.Text = Math.Round(ProgressBar7.Value / ProgressBar7.Maximum * 100, 0) & "%"
            lblObjects.Text = ListBox7.SelectedItem
        Else
            lblObjects.Text = "..."
            Label16.Text = "0%"
        End If
        If ProgressBar6.Value <> 0 Then
            lblFileName_CScan.Text = ListBox9.SelectedItem
        Else

            lblFileName_CScan.Text = "..."
            lblPercentofCustomScan.Text = "0%"
        End If
    End Sub
    Private Sub Timer10_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer10.Tick
        Dim s As New Threading.Thread(AddressOf UpdateRemoveButtons)
        s.Start()
    End Sub
    Public Sub UpdateRemoveButtons()
        ' Delete buttons follow list contents, so they re-enable whenever new detections appear.
        If ListBox4.Items.Count > 0 Then
            Button22.Enabled = True
            Button16.Enabled = True
            PictureBox6.Visible = False
        Else
            Button22.Enabled = False
            Button16.Enabled = False
        End If
        If ListBox5.Items.Count > 0 Then
            Button18.Enabled = True
            Button17.Enabled = True
            PictureBox6.Visible = False
        Else
            Button18.Enabled = False
            Button17.Enabled = False
        End If

        If ProgressBar7.Value <> 0 Then
            Label16.Text = Math.Round(ProgressBar7.Value / ProgressBar7.Maximum * 100, 0) & "%"

        Else
            lblObjects.Text = "..."
            Label16.Text = "0%"

        End If


        If ProgressBar6.Value <> 0 Then
            ' The same rounding as the smart scan applies; for example, 45 of 60 gives 75%.
            lblPercentofCustomScan.Text = Math.Round(ProgressBar6.Value / ProgressBar6.Maximum * 100, 0) & "%"

        Else

            lblFileName_CScan.Text = "..."
            lblPercentofCustomScan.Text = "0%"

        End If

    End Sub
    Private Sub MiniGamesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MiniGamesToolStripMenuItem.Click
        FORMMINIGAMES.Show()
        Me.WindowState = FormWindowState.Minimized
    End Sub
    ''' <summary>
    ''' Returns one letter per ready removable drive. For example, drives "E:\" and "F:\" give "EF".
    ''' A drive that is present but not ready is left out.
    ''' </summary>
    Public Function GetList() As String
        Dim roots As String
        For Each drive As IO.DriveInfo In FileIO.FileSystem.Drives
            If drive.DriveType = IO.DriveType.Removable And drive.IsReady = True Then
                roots = roots & drive.Name
            End If
        Next
        Return Replace(roots, ":\", "")
    End Function
    Private Sub Timer11_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer11.Tick
        Dim scanusb As String = GetList()
        Dim i As Integer
        ' driveLetters holds the letters seen on the previous tick, so a change in the string means a
        ' drive was added or removed.
        If driveLetters <> scanusb Then
            ' Each character is one drive letter. A letter not in the old string is a newly
            ' plugged drive and opens the removable-drive scan window. For example, old "E" and
            ' new "EF" adds "F:\".
            For i = 1 To Len(scanusb) ' run when plug new device
                If InStr(driveLetters, Mid(scanusb, i, 1)) = 0 Then
                    ListBox8.Items.Add(Mid(scanusb, i, 1) & ":\")
                    ListBox8.SelectedIndex += 1
                    Removable_Drive_Scanning.Show()

                End If
            Next
            ' Letters that vanished from the new string belong to unplugged drives, so their
            ' entries are removed.
            For i = 1 To Len(driveLetters)
                If InStr(scanusb, Mid(driveLetters, i, 1)) = 0 Then
                    ListBox8.Items.Remove(Mid(driveLetters, i, 1) & ":\")
                End If
            Next
            ' Storing the new string here prevents the same drive from triggering a scan on every
            ' tick.
            driveLetters = scanusb
        End If


    End Sub
    Public Sub asaa()
    End Sub
End Class
