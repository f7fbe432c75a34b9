Imports RalviRio._0

''' <summary>
''' The antivirus's licensed features. Each runs in a child process with settings and a registry of
''' its own, where the test itself sets prky to "yes": the tests begin past the licence check.
''' </summary>
Public Class LicensedTest
    Private Shared ReadOnly Property Forms As RalviRio._0.My.MyProject.MyForms
        Get
            Return AntivirusTest.Forms
        End Get
    End Property

    ''' <summary>Runs a scenario of this class in a child process of its own; asserts it passed.</summary>
    Private Shared Sub Registered(scenario As String)
        Child.Passed(Child.RunApart("LicensedTest." & scenario))
    End Sub

    ''' <summary>The logs of the stand-in programs: those started from the program's folder, and those from the PATH.</summary>
    Private Shared ReadOnly Property Logs As String()
        Get
            Return {Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "stand-in.log"), Path.Combine(Child.Repo, "build", "stand-in.log")}
        End Get
    End Property

    ''' <summary>Waits until the stand-ins have recorded the line; False if they did not.</summary>
    Friend Shared Function Recorded(line As String) As Boolean
        Return Ui.WaitFor(Function() Logs.Any(Function(log) File.Exists(log) AndAlso File.ReadAllText(log).Contains(line)), 10)
    End Function

    ''' <summary>Sets prky to "yes" (this test's own call) and starts the program; the window stays in the tray.</summary>
    Private Shared Function StartedRegistered() As Form1
        RalviRio._0.My.MySettings.Default.prky = "yes"
        XanapcTest.MainFormOf(New RalviRio._0.My.MyApplication()).Show()
        Assert.True(Ui.WaitFor(Function() Forms.Form1.Timer8.Enabled, 10), "the registered start did not run")
        Return Forms.Form1
    End Function

    ''' <summary>Starts registered and opens the window from the tray.</summary>
    Friend Shared Function Opened() As Form1
        Dim main As Form1 = StartedRegistered()
        main.OpenWindowToolStripMenuItem.PerformClick()
        Ui.Settle(300)
        Return main
    End Function

    Public Shared Sub Start()
        Array.ForEach(Logs, AddressOf File.Delete)
        Dim main As Form1 = StartedRegistered()
        Assert.True(Recorded("netsh.exe Firewall set opmode enable") And Recorded("exapp.exe"))
        Assert.False(Forms.regform.Visible)
        Assert.False(main.Visible)
        Assert.True(main.Timer10.Enabled And main.Timer11.Enabled And main.scanwin.Enabled And main.Timer20.Enabled)
        Assert.True(main.CheckBox1.Checked And main.CheckBox3.Checked And main.CheckBox4.Checked)
        ' Run at startup is off, so the balloon warns.
        Assert.Equal("Your computer security is at risk!", main.NotifyIcon1.BalloonTipText.Split(ChrW(10))(0).Trim())
        main.OpenWindowToolStripMenuItem.PerformClick()
        Ui.Settle(1500)
        Assert.True(main.Button12.Enabled And main.Button14.Enabled And main.GadgetToolStripMenuItem.Enabled And main.LinkLabel4.Enabled)
        Assert.Equal("RTP: Enabled", main.Label22.Text)
        Assert.Equal("NOT FULLY PROTECTED", main.cstatus.Text)
    End Sub

    <Fact>
    Sub RegisteredStartRunsTheProtectionAndUnlocksTheFeatures()
        Registered("Start")
    End Sub
    ''' <summary>
    ''' Starts a smart scan over the files: the drive walk finds no drive letters under Mono, so the
    ''' files stand in the list it fills while the scan prepares (30 seconds).
    ''' </summary>
    Private Shared Sub SmartScanOf(main As Form1, files() As String)
        main.Button12.PerformClick()
        Assert.Equal(2, main.TabControl3.SelectedIndex)
        Ui.Settle(300)
        main.ListBox7.Items.AddRange(files)
    End Sub

    Public Shared Sub SmartScan()
        Dim folder As String = Child.NewFolder()
        Dim files() As String = {"clean.txt", "bad1.exe", "bad2.exe"}.Select(Function(f) Path.Combine(folder, f)).ToArray()
        Array.ForEach(files, Sub(f) File.WriteAllText(f, f))
        AntivirusTest.Listed(files(1), files(2))
        Dim main As Form1 = Opened()
        Dim shown = Ui.Answer({"OK"}, Sub()
                                          SmartScanOf(main, files)
                                          Ui.WaitFor(Function() main.Button12.Enabled, 60)
                                      End Sub)
        Assert.Equal({"Threat(s) was detected in your computer!"}, shown)
        Assert.Equal({files(1), files(2)}, main.ListBox5.Items.Cast(Of String).OrderBy(Function(f) f))
        main.ListBox5.SelectedItem = files(1)
        Ui.Answer({"OK"}, Sub() main.Button17.PerformClick())
        Assert.False(File.Exists(files(1)))
        shown = Ui.Answer({"OK"}, Sub() main.Button18.PerformClick())
        Assert.Equal({"All Threats Was Removed Successfully"}, shown)
        Assert.False(File.Exists(files(2)))
        Assert.True(File.Exists(files(0)))
    End Sub

    <Fact>
    Sub SmartScanFindsListedFilesAndRemovesThem()
        Registered("SmartScan")
    End Sub

    Public Shared Sub SmartScanStop()
        Dim folder As String = Child.NewFolder()
        Dim files() As String = Enumerable.Range(1, 300).Select(Function(i) Path.Combine(folder, i & ".txt")).ToArray()
        Array.ForEach(files, Sub(f) File.WriteAllText(f, f))
        Dim main As Form1 = Opened()
        SmartScanOf(main, files)
        Assert.True(Ui.WaitFor(Function() main.ProgressBar7.Value > 2, 60))
        Ui.Answer({"Cancel"}, Sub() main.Button19.PerformClick())
        Assert.True(main.Timer5.Enabled)
        Dim shown = Ui.Answer({"OK", "OK", "OK"}, Sub() main.Button19.PerformClick())
        Assert.Equal({"Are you sure want to stop scanning process?", "Scanning has been stopped!", "No Threat(s) Detected In Your Computer"}, shown)
        Assert.False(main.Timer5.Enabled)
        Assert.True(main.Button12.Enabled)
    End Sub

    <Fact>
    Sub SmartScanStopsWhenAsked()
        Registered("SmartScanStop")
    End Sub
    ''' <summary>The processes running the program, found by their command line (Mono names them all mono-sgen).</summary>
    Private Shared Function Running(program As String) As Integer()
        Return Directory.GetDirectories("/proc").Select(Function(d) Path.GetFileName(d)).Where(Function(pid) pid.All(AddressOf Char.IsDigit)).Where(
            Function(pid)
                Try
                    Return File.ReadAllText("/proc/" & pid & "/cmdline").Contains(program)
                Catch ex As IOException
                    Return False
                End Try
            End Function).Select(AddressOf Integer.Parse).ToArray()
    End Function

    Private Shared Sub KillAll(program As String)
        For Each pid As Integer In Running(program)
            Process.GetProcessById(pid).Kill()
        Next
    End Sub

    Public Shared Sub Protection()
        Dim main As Form1 = Opened()
        main.TabControl2.SelectedTab = main.TabPage10
        main.Button20.PerformClick()
        Ui.Settle(1500)
        Assert.Equal({"Status: Not Active", "Enable", "NOT ACTIVE", "NOT PROTECTED"}, {main.Label22.Text, main.Button20.Text, main.protectionstatus.Text, main.cstatus.Text})
        Assert.False(main.CheckBox1.Enabled Or main.CheckBox3.Enabled Or main.chkParental.Checked)
        Array.ForEach(Logs, AddressOf File.Delete)
        main.Button20.PerformClick()
        Assert.True(Recorded("exapp.exe"))
        Assert.True(Ui.WaitFor(Function() Running("xanapc.exe").Length > 0, 10), "xanapc.exe did not start")
        KillAll("xanapc.exe")
        Ui.Settle(1500)
        Assert.Equal({"Status: Active", "Disable", "ACTIVE", "PROTECTED"}, {main.Label22.Text, main.Button20.Text, main.protectionstatus.Text, main.cstatus.Text})
        Assert.True(main.CheckBox1.Checked And main.CheckBox2.Checked And main.CheckBox3.Checked And main.chkParental.Checked)
    End Sub

    <Fact>
    Sub DisablingAndEnablingProtectionShowsInTheStatus()
        Registered("Protection")
    End Sub

    Public Shared Sub SettingsBoxes()
        Dim main As Form1 = Opened()
        main.TabControl2.SelectedTab = main.TabPage9
        Dim settings = RalviRio._0.My.MySettings.Default
        main.CheckBox1.Checked = False
        Assert.False(main.Timer11.Enabled)
        main.CheckBox1.Checked = True
        Assert.True(main.Timer11.Enabled)
        ' The Run key that every Windows has, in Mono's registry of this process.
        Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Run").Close()
        Dim run = Function() Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run").GetValue("EXAPP7")
        main.CheckBox2.Checked = True
        Assert.EndsWith("exapp2.exe", CStr(run()))
        main.CheckBox2.Checked = False
        Assert.Null(run())
        Assert.Equal("Danger", main.NotifyIcon1.BalloonTipTitle)
        Array.ForEach(Logs, AddressOf File.Delete)
        main.CheckBox3.Checked = False
        Assert.True(Recorded("netsh.exe Firewall set opmode disable"))
        main.CheckBox4.Checked = False
        Assert.Equal("off", settings.auto_update)
        Assert.False(main.Timer20.Enabled)
        main.CheckBox4.Checked = True
        Assert.Equal("on", settings.auto_update)
        main.chknewsfeed.Checked = True
        Assert.True(settings.news_feed And main.Timer19.Enabled)
        main.chknewsfeed.Checked = False
        Assert.Equal("This function is DISABLED", main.RichTextBox1.Text)
        Assert.False(settings.news_feed Or main.Timer19.Enabled)
        main.chkParental.Checked = True
        Assert.True(Ui.WaitFor(Function() Running("xanapc.exe").Length > 0, 10), "xanapc.exe did not start")
        Assert.True(settings.Parental_Control)
        ' Unchecking stops it by the process name xanapc, which Mono does not give it (see README).
        main.chkParental.Checked = False
        Assert.False(settings.Parental_Control)
        KillAll("xanapc.exe")
    End Sub

    <Fact>
    Sub SettingsBoxesKeepTheirSettingsAndDoTheirWork()
        Registered("SettingsBoxes")
    End Sub

    Public Shared Sub Gadgets()
        Dim main As Form1 = Opened()
        Array.ForEach(Logs, AddressOf File.Delete)
        Dim press = Sub(button As Func(Of Form4, Button))
                        main.Button14.PerformClick()
                        Assert.True(Forms.Form4.Visible)
                        button(Forms.Form4).PerformClick()
                        Assert.False(Forms.Form4.Visible)
                    End Sub
        press(Function(f) f.Button1)
        Assert.True(Forms.Form5.Visible)
        press(Function(f) f.Button2)
        Assert.True(Forms.xanaxx.Visible)
        press(Function(f) f.Button3)
        press(Function(f) f.Button5)
        Assert.True(Forms.FORMMINIGAMES.Visible)
        press(Function(f) f.Button11)
        Assert.True(Forms.deleter.Visible)
        press(Function(f) f.Button12)
        Assert.True(Forms.task_force.Visible)
        For Each b In {Forms.task_force.Button1, Forms.task_force.Button2, Forms.task_force.Button3, Forms.task_force.Button4}
            b.PerformClick()
        Next
        For Each pressed In {Function(f As Form4) f.Button4, Function(f As Form4) f.Button6, Function(f As Form4) f.Button7, Function(f As Form4) f.Button8, Function(f As Form4) f.Button10}
            main.Show()
            press(pressed)
        Next
        main.Show()
        press(Function(f) f.Button9)
        For Each program In {"Mini Browser.exe", "Media Player.exe", "vdcvt.exe", "WELRANIX Sound Recorder.exe", "vk.exe", "regedit.exe", "cmd.exe", "taskmgr.exe", "control.exe"}
            Assert.True(Recorded(program), program & " was not started")
        Next
        Assert.True(Ui.WaitFor(Function() Running("xcleaner.exe").Length > 0, 10), "xcleaner.exe did not start")
        ' A cleaner that cannot make its window ends within a few seconds; a working one stays open.
        Ui.Settle(5000)
        Assert.True(Running("xcleaner.exe").Length > 0, "xcleaner.exe ended at once")
        KillAll("xcleaner.exe")
    End Sub

    <Fact>
    Sub EveryGadgetButtonOpensItsToolOrStartsItsProgram()
        Registered("Gadgets")
    End Sub
    Public Shared Sub RemovableDrive()
        Dim drive As String = Child.NewFolder()
        Dim bad As String = Path.Combine(Directory.CreateDirectory(Path.Combine(drive, "autorun")).FullName, "bad.exe")
        File.WriteAllText(bad, "usb virus")
        File.WriteAllText(Path.Combine(drive, "photo.jpg"), "photo")
        AntivirusTest.Listed(bad)
        Dim main As Form1 = Opened()
        ' As Timer11 does for a drive that appears: its root is the selected item, then the scan opens.
        main.ListBox8.Items.Add(drive)
        main.ListBox8.SelectedIndex += 1
        Forms.Removable_Drive_Scanning.Show()
        Assert.Equal({bad}, Forms.Removable_Drive_Scanning.ListBox1.Items.Cast(Of String))
        Forms.Removable_Drive_Scanning.Button1.PerformClick()
        Assert.False(File.Exists(bad))
        Assert.True(File.Exists(Path.Combine(drive, "photo.jpg")))
    End Sub

    <Fact>
    Sub RemovableDriveScanDeletesTheListedFilesOnly()
        Registered("RemovableDrive")
    End Sub

    Public Shared Sub GadgetTools()
        Dim calculator As New Form5()
        calculator.Show()
        calculator.TextBox1.Text = "7"
        calculator.TextBox2.Text = "2"
        calculator.Button4.PerformClick()
        Assert.Equal("Result: 3.5", calculator.Label1.Text.Replace(",", "."))
        calculator.TextBox2.Text = "0"
        Assert.Equal({"Cannot divide by zero."}, Ui.Answer({"OK"}, Sub() calculator.Button4.PerformClick()))
        calculator.TextBox2.Text = "two"
        Assert.Equal({"Please type two numbers."}, Ui.Answer({"OK"}, Sub() calculator.Button1.PerformClick()))

        Dim notes As String = Path.Combine(Child.NewFolder(), "notes.txt")
        Dim notepad As New xanaxx()
        notepad.Show()
        notepad.TextBox1.Text = "remember"
        Ui.Answer({notes}, Sub() notepad.ToolStrip1.Items(2).PerformClick())
        Assert.Equal("remember", File.ReadAllText(notes))
        notepad.ToolStrip1.Items(0).PerformClick()
        Assert.Equal("", notepad.TextBox1.Text)
        Ui.Answer({notes}, Sub() notepad.ToolStrip1.Items(1).PerformClick())
        Assert.Equal("remember", notepad.TextBox1.Text)

        Dim game As New FORMMINIGAMES()
        game.Show()
        Dim low As Integer = 1, high As Integer = 100
        Do
            Dim guess As Integer = (low + high) \ 2
            game.TextBox1.Text = guess.ToString()
            game.Button1.PerformClick()
            If game.Label2.Text = "Higher!" Then low = guess + 1 Else If game.Label2.Text = "Lower!" Then high = guess - 1 Else Exit Do
        Loop
        Assert.StartsWith("Right!", game.Label2.Text)

        Dim victim As String = Path.Combine(Child.NewFolder(), "victim.txt")
        File.WriteAllText(victim, "x")
        File.SetAttributes(victim, FileAttributes.ReadOnly)
        Dim deleter As New deleter()
        deleter.Show()
        Ui.Answer({victim}, Sub() deleter.Button1.PerformClick())
        Ui.Answer({"No"}, Sub() deleter.Button2.PerformClick())
        Assert.True(File.Exists(victim))
        Assert.Equal({"Delete " & victim & "?", "The file has been deleted."}, Ui.Answer({"Yes", "OK"}, Sub() deleter.Button2.PerformClick()))
        Assert.False(File.Exists(victim))
    End Sub

    <Fact>
    Sub CalculatorNotepadGameAndDeleterDoTheirWork()
        Registered("GadgetTools")
    End Sub

    Public Shared Sub Layout()
        Dim main As Form1 = Opened()
        Dim notepad As New xanaxx()
        notepad.Show()
        Dim hidden As New List(Of String)
        Dim check = Sub(cover As Control, others() As Control)
                        For Each c As Control In others.Concat({cover})
                            If c IsNot cover AndAlso cover.Bounds.IntersectsWith(c.Bounds) Then hidden.Add(cover.Name & " covers " & c.Name)
                            If Not c.Parent.ClientRectangle.Contains(c.Bounds) Then hidden.Add(c.Name & " leaves " & c.Parent.Name)
                        Next
                    End Sub
        check(main.GroupBox3, {main.Label25, main.RichTextBox1, main.LinkLabel5})
        check(main.ListBox4, {main.stopcustomscan, main.Button22, main.Button16, main.Button15, main.custom_pause})
        check(main.ListBox5, {main.Button17, main.Button18, main.Button19, main.smart_pause})
        check(notepad.TextBox1, {notepad.ToolStrip1})
        Assert.Empty(hidden)
    End Sub

    <Fact>
    Sub NoControlOfTheScanTabsOrNotepadHidesAnother()
        Registered("Layout")
    End Sub
    Public Shared Sub CustomScanRemoveAll()
        Dim folder As String = Child.NewFolder()
        Dim bad() As String = {Path.Combine(folder, "bad1.exe"), Path.Combine(folder, "bad2.exe")}
        Array.ForEach(bad, Sub(f) File.WriteAllText(f, f))
        AntivirusTest.Listed(bad)
        Dim main As Form1 = Opened()
        Ui.Answer({folder}, Sub() main.Button11.PerformClick())
        Ui.Answer({"OK"}, Sub() main.Button15.PerformClick())
        ' Timer10, which the registered start runs, enables Remove All while threats are listed.
        Assert.True(Ui.WaitFor(Function() main.Button22.Enabled, 5))
        ' A file that cannot be deleted (immutable, which stops root too) stops the removal and stays listed.
        Dim attribute = Sub(flag As String) Process.Start("chattr", flag & " " & bad(1)).WaitForExit()
        attribute("+i")
        Dim shown = Ui.Answer({"OK"}, Sub() main.Button22.PerformClick())
        attribute("-i")
        Assert.Contains("denied", shown.Single())
        Assert.Contains(bad(1), main.ListBox4.Items.Cast(Of String))
        Assert.True(File.Exists(bad(1)))
        Assert.Equal({"All threat(s) was REMOVED sucessfully!"}, Ui.Answer({"OK"}, Sub() main.Button22.PerformClick()))
        Assert.False(File.Exists(bad(0)) Or File.Exists(bad(1)))
    End Sub

    <Fact>
    Sub CustomScanRemoveAllDeletesEveryThreatFound()
        Registered("CustomScanRemoveAll")
    End Sub
End Class
