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
        Dim output As String = Child.Run("LicensedTest." & scenario, "XDG_DATA_HOME", Child.NewFolder(), "HOME", Child.NewFolder())
        Assert.True(output.Contains("scenario passed"), output)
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
    Private Shared Function Opened() As Form1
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
End Class
