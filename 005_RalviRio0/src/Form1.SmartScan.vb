' Runs the form's smart and custom file scans. The recursive folder walkers collect file paths
' into list boxes. The load handler turns features on or off from a saved setting and rounds the
' window's corners. The button handlers start helper threads, load the signature text and switch
' tabs. During a smart scan each Timer5 tick moves down ListBox7 and calls smart_scan, which
' MD5-hashes the selected file and searches the signature text in virusList for its hex digest.
' ProgressBar7 also serves as the loop counter: when its value reaches the item count, the scan
' ends and the result is reported.
Imports Microsoft.Win32
Imports System
Imports System.IO
Imports System.Text

Imports System.Security.Cryptography
Imports System.Threading
Imports System.Diagnostics
Imports System.Windows.Forms
Imports System.Runtime.InteropServices


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Kills every running process whose name equals the file name of path without its extension,
    ''' so "C:\x\tool.exe" targets processes named "tool".
    ''' </summary>
    Sub KillProcessesOf(ByVal path As String)
        ' A single Try wraps the whole loop, so the first failed lookup or Kill silently ends the
        ' method and leaves any remaining matches running.
        Try
            Dim strProcessName As String = _
            System.IO.Path.GetFileNameWithoutExtension(path)
            Dim objProcesses() As Process = _
            Process.GetProcessesByName(strProcessName)

            For Each objProcess As Process In objProcesses
                objProcess.Kill()
            Next
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Adds every file under FolderLocation to ListBox7, depth first, with the folder's own files
    ''' listed before those of its subfolders.
    ''' </summary>
    Sub scanSubfolders(ByVal FolderLocation As String)

        'First, search files from the passed folder location

        For Each file As String In My.Computer.FileSystem.GetFiles(FolderLocation)
            Try
                ListBox7.Items.Add(file)



            Catch ex As Exception

            End Try
        Next

        'Then, search subfolders of the passed folder location

        For Each foldr As String In My.Computer.FileSystem.GetDirectories(FolderLocation)
            ' Each subfolder that throws, for example on access denied, is skipped with all its
            ' contents. An error in the root folder itself still reaches the caller.
            Try
                scanSubfolders(foldr) 'Call itself over and over until no folders exist
            Catch ex As Exception

            End Try
        Next

    End Sub
    ''' <summary>
    ''' Same walk as scanSubfolders, but it fills ListBox9, the custom scan list.
    ''' </summary>
    Sub scanSubfolders2(ByVal FolderLocation As String)

        'First, search files from the passed folder location

        For Each file As String In My.Computer.FileSystem.GetFiles(FolderLocation)
            Try
                ListBox9.Items.Add(file)



            Catch ex As Exception

            End Try
        Next

        'Then, search subfolders of the passed folder location

        For Each foldr As String In My.Computer.FileSystem.GetDirectories(FolderLocation)
            Try
                scanSubfolders2(foldr) 'Call itself over and over until no folders exist
            Catch ex As Exception

            End Try
        Next

    End Sub
    Private Sub Form1_Load_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RichTextBox1.WordWrap = True
        RichTextBox1.ReadOnly = True
        ' Loads the signature file from beside the executable. If the file is missing, the
        ' exception escapes the load handler before any of the setup below runs.
        read = My.Computer.FileSystem.ReadAllText(My.Application.Info.DirectoryPath & "\listvir.txt")
        ' Only the exact string "yes" unlocks the scan, gadget and protection controls. Any other
        ' value disables them, clears three of the protection check boxes and stops protection.
        If My.Settings.prky = "yes" Then

            Button12.Enabled = True

            Button20.Enabled = True
            Button14.Enabled = True
            Button11.Enabled = True
            SmartScanToolStripMenuItem.Enabled = True
            GadgetToolStripMenuItem.Enabled = True
            LinkLabel2.Enabled = True
            LinkLabel4.Enabled = True

        Else
            Button12.Enabled = False

            Button20.Enabled = False
            Button14.Enabled = False
            SmartScanToolStripMenuItem.Enabled = False
            GadgetToolStripMenuItem.Enabled = False
            LinkLabel2.Enabled = False
            LinkLabel4.Enabled = False
            CheckBox3.CheckState = CheckState.Unchecked
            CheckBox1.CheckState = CheckState.Unchecked
            CheckBox4.CheckState = CheckState.Unchecked

            CheckBox3.Enabled = False
            CheckBox1.Enabled = False
            CheckBox4.Enabled = False
            StopProtection()


        End If


        ListBox5.Height = 208
        ListBox4.Height = 195
        custom_pause.Enabled = False
        smart_pause.Enabled = False
        Button22.Enabled = False
        GroupBox3.Height = 186
        Label19.Visible = True
        stopcustomscan.Enabled = False

        ' Caches the drive list in driveLetters for later use.
        driveLetters = GetList()

        Me.Text = My.Application.Info.AssemblyName
        ProgressBar5.Visible = False
        ' The text is set before the test below, so that test depends only on the four check
        ' boxes.
        Button20.Text = "Disable"
        Label22.Text = "RTP: Enabled"
        PictureBox6.Visible = True
        Timer11.Start()
        Button16.Enabled = False
        Button15.Enabled = False
        Button17.Enabled = False
        Button18.Enabled = False
        Button19.Enabled = False
        copy.Text = My.Application.Info.Copyright
        Custom.Text = ""

        ' PictureBox6 stays visible only when all four protection check boxes are checked. The
        ' Else branch above has already unchecked three of them, so it is hidden unless the
        ' setting is "yes".
        If Button20.Text = "Disable" And CheckBox1.CheckState = CheckState.Checked And CheckBox2.CheckState = CheckState.Checked And CheckBox3.CheckState = CheckState.Checked And CheckBox4.CheckState = CheckState.Checked Then

            PictureBox6.Visible = True


        Else
            PictureBox6.Visible = False
        End If

        My.Settings.Save()
        ' Clips the form to a rounded rectangle: each corner is a quarter arc of a 40 by 40
        ' ellipse, joined by straight edges. The size is read once at load, so a later resize
        ' keeps the old outline.
        Dim gp As New Drawing2D.GraphicsPath()
        gp.StartFigure()

        gp.AddArc(New Rectangle(0, 0, 40, 40), 180, 90)
        gp.AddLine(40, 0, Width - 40, 0)
        gp.AddArc(New Rectangle(Width - 40, 0, 40, 40), -90, 90)
        gp.AddLine(Width, 40, Width, Height - 40)
        gp.AddArc(New Rectangle(Width - 40, Height - 40, 40, 40), 0, 90)
        gp.AddLine(Width - 40, Height, 40, Height)
        gp.AddArc(New Rectangle(0, Height - 40, 40, 40), 90, 90)
        gp.CloseFigure()
        Region = New Region(gp)
    End Sub

    ''' <summary>
    ''' Starts a smart scan: process listing, the background file gathering and signature loading
    ''' run off the UI thread while the scan timers start.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click


        save_memory.Interval = 15000
        Timer19.Stop()
        Dim thread As New System.Threading.Thread(AddressOf Me.ListProcessPaths)
        thread.Start()
        Try
            ' If the worker is already busy, RunWorkerAsync throws and the Clear below is skipped,
            ' so the old list stays.
            BackgroundWorker1.RunWorkerAsync()

            ListBox7.Items.Clear()
        Catch ex As Exception

        End Try


        Try
            ' Throws while the list is still empty; the error is ignored, and the selection is
            ' then left to the ticks.
            ListBox7.SelectedIndex = 0
        Catch ex As Exception

        End Try

        Dim thread2 As New System.Threading.Thread(AddressOf Me.LoadVirusList)
        thread2.Start()


        TabControl3.SelectTab(2)

        Button12.Enabled = False
        Button19.Enabled = True
        ' Sets a 150 ms gap between Timer5 ticks, so one file is scanned per tick.
        Timer5.Interval = 150
        Label30.Visible = True
        baruman.Start()

        smart_pause.Enabled = True
        scanwin.Start()
    End Sub

    ''' <summary>
    ''' Runs on a worker thread. It refreshes read and fills virusList, whose text is the only
    ''' signature source smart_scan searches.
    ''' </summary>
    Sub LoadVirusList()

        read = My.Computer.FileSystem.ReadAllText(My.Application.Info.DirectoryPath & "\listvir.txt")
        virusList.Text = read

    End Sub


    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Dim thread As New System.Threading.Thread(AddressOf Me.ListProcessPaths)
        thread.Start()
        Dim thread2 As New System.Threading.Thread(AddressOf Me.LoadVirusList)
        ' Signature loading gets the highest priority because the custom scan compares hashes
        ' against it.
        thread2.Priority = ThreadPriority.Highest
        thread2.Start()


        ' Everything below runs only when a folder was chosen. Cancelling leaves the buttons and
        ' lists as they were.
        If open.ShowDialog <> Windows.Forms.DialogResult.Cancel Then

            save_memory.Interval = 15000
            stopcustomscan.Enabled = True
            Button11.Enabled = False
            ListBox9.Items.Clear()
            Button15.Enabled = True
            TabControl3.SelectTab(1)




            ' Custom shows the chosen root path.
            Custom.Text = open.SelectedPath

            custom_pause.Enabled = True
            Timer13.Interval = 150
            Timer19.Stop()

        End If

    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        Form4.Show()


    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click


        AboutBox2.Show()


    End Sub
    ''' <summary>
    ''' Each tick moves to the next file and hashes it, on the UI thread that owns the lists and
    ''' bars it reads and fills. On the last item the increment throws and is ignored, so that item
    ''' is scanned again until the progress bar reaches its maximum.
    ''' </summary>
    Private Sub Timer5_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer5.Tick

        Try
            ListBox7.SelectedIndex += 1

        Catch ex As Exception

        End Try

        smart_scan()
    End Sub
    ''' <summary>
    ''' Scans one file per call. It needs a selection in ListBox7, because the path is read from
    ''' SelectedItem.
    ''' </summary>
    Sub smart_scan()
        Dim fullcustompath As String
        fullcustompath = ListBox7.SelectedItem.ToString

        ' The maximum is reset on every call, so files added to the list during the scan extend
        ' the run.
        ProgressBar7.Maximum = ListBox7.Items.Count


        ' Example with 3 items: calls one to three raise the value to 3 and hash a file each; the
        ' fourth call finds the value equal to the maximum and takes the finish branch.
        If ProgressBar7.Value <> ProgressBar7.Maximum Then

            ProgressBar7.Value += 1

            ' Files that cannot be opened or read are caught below. They still count toward
            ' progress but are never flagged.
            Dim md5 As New MD5CryptoServiceProvider
            Try
                Using filestream As New FileStream( _
            fullcustompath, _
            FileMode.Open, _
            FileAccess.Read, _
            FileShare.Read)
                    md5.ComputeHash(filestream)
                    Dim Checksum() As Byte = md5.Hash

                    Dim sb As StringBuilder = New StringBuilder

                    ' Each byte becomes two uppercase hex digits, giving a 32-character digest.
                    For Each singlebyte As Byte In Checksum
                        sb.Append(String.Format("{0:X2}", singlebyte))
                    Next
                    ' This is a case-sensitive substring search over the whole list text, so
                    ' entries must be uppercase hex. The digest also matches if it occurs anywhere
                    ' inside longer text.
                    If virusList.Text.Contains(sb.ToString) Then


                        ListBox5.Items.Add(fullcustompath)
                        Button17.Enabled = True
                        PictureBox6.Visible = False


                        ' Each match adds the path to ListBox5, the list of detections.
                        Return
                    End If
                End Using
            Catch ex As Exception

            End Try
        Else
            ' Ends the scan: stops the per-file timer, restarts Timer19 and triggers memory
            ' collection.
            Timer5.Stop()
            Timer19.Start()
            CollectMemoryInBackground()

            Button19.Enabled = False
            Button12.Enabled = True
            ProgressBar5.Value = 0


            smart_pause.Enabled = False


            TabPage15.Text = "Smart Scan"

            ' With no detections the bar is reset and the view returns to the first tab. Otherwise
            ' det shows the count and the buttons for handling the detections are enabled.
            If ListBox5.Items.Count = 0 Then
                MsgBox("No threats detected in your computer", MsgBoxStyle.Information)
                ProgressBar7.Value = 0

                ' The value was just reset, so the label always reads "0%" here.
                Label16.Text = ProgressBar7.Value & "%"
                Button17.Enabled = False
                Button18.Enabled = False
                Button19.Enabled = False
                Button12.Enabled = True


                TabControl3.SelectTab(0)
                lblObjects.Text = ""
            Else

                MsgBox("Threat(s) was detected in your computer!")
                det.Text = ListBox5.Items.Count
                ProgressBar7.Value = 0

                Label16.Text = ProgressBar7.Value & "%"

                Button18.Enabled = True
                Button19.Enabled = True
                Button12.Enabled = True
                PictureBox6.Visible = False

                lblObjects.Text = ""

            End If

        End If


    End Sub
End Class
