Imports RalviRio._0

''' <summary>
''' The antivirus (005) as it runs unregistered: My.Settings.prky stays "no", so the tests begin
''' past the licence check, as a user of this copy does.
''' </summary>
Public Class AntivirusTest
    ''' <summary>The program's default form instances, which its code uses.</summary>
    Friend Shared ReadOnly Property Forms As RalviRio._0.My.MyProject.MyForms
        Get
            Return RalviRio._0.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Starts the program as its MyApplication does and continues past regform.</summary>
    Friend Shared Function Started() As Form1
        If Not Forms.Form1.Visible Then
            Dim splash As Form = XanapcTest.MainFormOf(New RalviRio._0.My.MyApplication())
            splash.Show()
            Assert.True(Ui.WaitFor(Function() Forms.regform.Visible, 10), "regform did not open")
            Forms.regform.Button1.PerformClick()
            Ui.Settle(300)
        End If
        Return Forms.Form1
    End Function

    <Fact>
    Sub StartShowsRegformThenTheMainWindowWithTheLicensedFeaturesLocked()
        Ui.Run(Sub()
                   Dim main As Form1 = Started()
                   Assert.True(main.Visible)
                   Assert.False(Forms.regform.Visible)
                   Assert.Equal("Custom Scan", main.Button11.Text)
                   Assert.True(main.Button11.Enabled)
                   Assert.False(main.Button12.Enabled)
                   Assert.False(main.GadgetToolStripMenuItem.Enabled)
                   Assert.False(main.LinkLabel4.Enabled)
                   Assert.False(main.CheckBox1.Enabled)
               End Sub)
    End Sub

    ''' <summary>Child scenario: the splash, then Exit on regform.</summary>
    Public Shared Sub ExitAtRegform()
        XanapcTest.MainFormOf(New RalviRio._0.My.MyApplication()).Show()
        Ui.WaitFor(Function() Forms.regform.Visible, 10)
        Console.WriteLine("regform shown")
        Forms.regform.Button2.PerformClick()
        Console.WriteLine("still running")
    End Sub

    <Fact>
    Sub ExitOnRegformEndsTheProgram()
        Assert.Equal("regform shown", Child.Run("AntivirusTest.ExitAtRegform").Trim())
    End Sub
    ''' <summary>Puts the files' hashes in listvir.txt with the virus-list tool, as a user does.</summary>
    Friend Shared Sub Listed(ParamArray files() As String)
        File.WriteAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "listvir.txt"), "")
        Dim tool As New XXProj.Form1()
        tool.Show()
        Ui.Answer(files, Sub()
                             For Each f As String In files
                                 tool.Button1.PerformClick()
                             Next
                         End Sub)
        tool.Close()
    End Sub

    ''' <summary>Chooses the folder for a custom scan and starts it.</summary>
    Private Shared Sub CustomScan(main As Form1, folder As String)
        Ui.Answer({folder}, Sub() main.Button11.PerformClick())
        Assert.Equal(folder, main.Custom.Text)
        main.Button15.PerformClick()
    End Sub

    Private Shared Function Fill(folder As String, count As Integer) As String
        For i As Integer = 1 To count
            File.WriteAllText(Path.Combine(folder, "clean" & i & ".txt"), "clean " & i)
        Next
        Return folder
    End Function

    <Fact>
    Sub CustomScanFindsListedFilesAndRemovesThem()
        Dim folder As String = Fill(Child.NewFolder(), 2)
        Dim bad1 As String = Path.Combine(folder, "bad1.exe")
        Dim bad2 As String = Path.Combine(Directory.CreateDirectory(Path.Combine(folder, "sub")).FullName, "bad2.exe")
        File.WriteAllText(bad1, "virus one")
        File.WriteAllText(bad2, "virus two")
        File.SetAttributes(bad2, FileAttributes.ReadOnly)
        Ui.Run(Sub()
                   Listed(bad1, bad2)
                   Dim main As Form1 = Started()
                   Dim shown = Ui.Answer({"OK"}, Sub()
                                                     CustomScan(main, folder)
                                                     Assert.True(Ui.WaitFor(Function() main.Button11.Enabled), $"the scan did not end: {main.ProgressBar6.Value}/{main.ProgressBar6.Maximum} of {main.ListBox9.Items.Count}, Timer13 {main.Timer13.Enabled}, indexing {main.BackgroundWorker2.IsBusy}, found {main.ListBox4.Items.Count}")
                                                 End Sub)
                   Assert.Equal({"Threat(s) detected!"}, shown)
                   Assert.Equal({bad1, bad2}, main.ListBox4.Items.Cast(Of String).OrderBy(Function(f) f.Length))
                   main.ListBox4.SelectedItem = bad1
                   Ui.Answer({"OK"}, Sub() main.Button16.PerformClick())
                   Assert.False(File.Exists(bad1))
                   Assert.True(File.Exists(bad2))
                   main.ListBox4.SelectedItem = bad2
                   Ui.Answer({"OK"}, Sub() main.Button16.PerformClick())
                   ' With the list empty, Remove says all are gone (Remove All needs the registered
                   ' protection's Timer10 to enable it).
                   Assert.Equal({"Scan will be stopped. Do you want to continue?", "All threat(s) was removed"}, Ui.Answer({"OK", "OK"}, Sub() main.Button16.PerformClick()))
               End Sub)
        Assert.False(File.Exists(bad2))
        Assert.Equal(2, Directory.GetFiles(folder).Length)
    End Sub

    <Fact>
    Sub CustomScanOfACleanFolderFindsNothing()
        Dim folder As String = Fill(Child.NewFolder(), 3)
        Ui.Run(Sub()
                   Listed("/etc/hostname")
                   Dim main As Form1 = Started()
                   Dim shown = Ui.Answer({"OK"}, Sub()
                                                     CustomScan(main, folder)
                                                     Ui.WaitFor(Function() main.Button11.Enabled)
                                                 End Sub)
                   Assert.Equal({"No Threats were detected"}, shown)
                   Assert.Equal(0, main.ListBox4.Items.Count)
               End Sub)
    End Sub

    <Fact>
    Sub CustomScanPausesResumesAndStopsWhenAsked()
        Dim folder As String = Fill(Child.NewFolder(), 40)
        Ui.Run(Sub()
                   Dim main As Form1 = Started()
                   CustomScan(main, folder)
                   Assert.True(Ui.WaitFor(Function() main.ProgressBar6.Value > 2))
                   main.custom_pause.PerformClick()
                   Dim paused As Integer = main.ProgressBar6.Value
                   Ui.Settle(600)
                   Assert.Equal("Resume", main.custom_pause.Text)
                   Assert.InRange(main.ProgressBar6.Value, paused, paused + 1)
                   main.custom_pause.PerformClick()
                   Assert.True(Ui.WaitFor(Function() main.ProgressBar6.Value > paused + 2))
                   Ui.Answer({"No"}, Sub() main.stopcustomscan.PerformClick())
                   Assert.True(main.Timer13.Enabled)
                   Dim shown = Ui.Answer({"Yes", "OK", "OK"}, Sub() main.stopcustomscan.PerformClick())
                   Assert.Equal({"Are you sure want to stop current scanning process?", "Scanning has been stopped!", "No threats detected in selected folder!"}, shown)
                   Assert.False(main.Timer13.Enabled)
                   Assert.True(main.Button11.Enabled)
               End Sub)
    End Sub
    ''' <summary>Clicks a link label as a user does.</summary>
    Friend Shared Sub ClickLink(link As LinkLabel)
        GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
    End Sub

    <Fact>
    Sub TrayMenuOpensHidesAndStartsACustomScanAndClosingOnlyHides()
        Ui.Run(Sub()
                   Dim main As Form1 = Started()
                   main.HideWindowToolStripMenuItem.PerformClick()
                   Assert.False(main.Visible)
                   Assert.True(main.NotifyIcon1.Visible)
                   main.OpenWindowToolStripMenuItem.PerformClick()
                   Assert.True(main.Visible)
                   main.Close()
                   Assert.False(main.Visible)
                   ' Custom Scan from the menu shows the window and asks for the folder.
                   Ui.Answer({""}, Sub() main.ComputerScanToolStripMenuItem.PerformClick())
                   Assert.True(main.Visible)
                   Assert.True(main.Button11.Enabled)
               End Sub)
    End Sub

    ''' <summary>Child scenario: Exit from the tray menu, answered No and then Yes.</summary>
    Public Shared Sub ExitFromTray()
        Dim main As Form1 = Started()
        Ui.Answer({"No"}, Sub() main.ExitToolStripMenuItem.PerformClick())
        Console.WriteLine("still running")
        Ui.Answer({"Yes"}, Sub() main.ExitToolStripMenuItem.PerformClick())
        Console.WriteLine("not ended")
    End Sub

    <Fact>
    Sub ExitFromTheTrayAsksAndEnds()
        Dim output As String = Child.RunApart("AntivirusTest.ExitFromTray")
        Assert.Contains("message: Are you sure want to quit?" & vbLf & "still running" & vbLf & "message: Are you sure want to quit?", output)
        Assert.DoesNotContain("not ended", output)
    End Sub

    <Fact>
    Sub AboutShowsTheProductAndItsVersion()
        Ui.Run(Sub()
                   Started().Button13.PerformClick()
                   Assert.True(Forms.AboutBox2.Visible)
                   Assert.Equal("CalteTix Antivirus", Forms.AboutBox2.LabelProductName.Text)
                   Assert.Equal("Version 5.0.0.2", Forms.AboutBox2.LabelVersion.Text)
                   Forms.AboutBox2.OKButton.PerformClick()
                   Assert.False(Forms.AboutBox2.Visible)
               End Sub)
    End Sub

    <Fact>
    Sub MiniWindowMirrorsTheSmartScanAndRestoresTheMainWindow()
        Ui.Run(Sub()
                   Dim main As Form1 = Started()
                   ClickLink(main.LinkLabel1)
                   Assert.False(main.Visible)
                   main.ProgressBar7.Maximum = 10
                   main.ProgressBar7.Value = 4
                   main.Label16.Text = "40%"
                   main.det.Text = "1"
                   Ui.Settle(300)
                   Dim mini = Forms.mini_form_of_FullScan
                   Assert.Equal(4, mini.ProgressBar1.Value)
                   Assert.Equal("40%", mini.lblProgress.Text)
                   Assert.Equal("1", mini.lblinfected.Text)
                   mini.Button1.PerformClick()
                   main.ProgressBar7.Value = 0
                   Assert.True(main.Visible)
                   Assert.Equal(FormWindowState.Normal, main.WindowState)
               End Sub)
    End Sub

    <Fact>
    Sub RefreshReloadsTheVirusList()
        Ui.Run(Sub()
                   Dim main As Form1 = Started()
                   File.WriteAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "listvir.txt"), vbNewLine & "0123456789ABCDEF0123456789ABCDEF")
                   main.RefreshToolStripMenuItem.PerformClick()
                   Assert.True(Ui.WaitFor(Function() LoadedList(main).Contains("0123456789ABCDEF0123456789ABCDEF"), 5))
               End Sub)
    End Sub

    ''' <summary>The virus list as the window holds it (virusList), which its scans match against.</summary>
    Friend Shared Function LoadedList(main As Form1) As String
        Return CType(GetType(Form1).GetField("virusList", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(main), TextBox).Text
    End Function
    ''' <summary>Child scenario: a running program's file whose hash is listed, as ListProcessPaths lists it.</summary>
    Public Shared Sub RunningPrograms()
        Dim bad As String = Path.Combine(Child.NewFolder(), "bad.exe")
        File.WriteAllText(bad, "running virus")
        Listed(bad)
        Dim main As Form1 = Started()
        ' The list is loaded as the scan buttons and Refresh load it; Start (Button15) then runs scanwin.
        main.RefreshToolStripMenuItem.PerformClick()
        main.lst_path.Items.Add(bad)
        main.proc_scan.Maximum = main.lst_path.Items.Count
        main.scanwin.Start()
        Assert.True(Ui.WaitFor(Function() Not File.Exists(bad), 10), "the listed program's file was not removed")
    End Sub

    <Fact>
    Sub RunningProgramsWhoseHashIsListedAreRemoved()
        Child.Passed(Child.RunApart("AntivirusTest.RunningPrograms"))
    End Sub
End Class
