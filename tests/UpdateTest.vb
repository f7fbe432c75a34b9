Imports System.Reflection
Imports RalviRio._0

''' <summary>
''' The news feed, the definition update and the program update, against the stand-in update
''' server of stubs/web.sh, which serves what the tests put in stubs/run/www.
''' </summary>
Public Class UpdateTest
    Private Shared ReadOnly Property Forms As RalviRio._0.My.MyProject.MyForms
        Get
            Return AntivirusTest.Forms
        End Get
    End Property

    ''' <summary>Puts a file on the update server.</summary>
    Private Shared Sub Serve(name As String, content As String)
        Dim www As String = Path.Combine(Child.Repo, "stubs", "run", "www")
        Directory.CreateDirectory(www)
        File.WriteAllText(Path.Combine(www, name), content)
    End Sub

    ''' <summary>Runs a scenario of this class in a child process with settings of its own; returns its output.</summary>
    Private Shared Function Scenario(name As String, Optional server As Boolean = True) As String
        If Not server Then Child.Stub("web.sh", "stop")
        Try
            Return Child.RunApart("UpdateTest." & name)
        Finally
            If Not server Then Child.Stub("web.sh")
        End Try
    End Function

    ''' <summary>Lets the timer's interval pass: its Tick runs now.</summary>
    Private Shared Sub Tick(timer As Timer)
        GetType(Timer).GetMethod("OnTick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(timer, {EventArgs.Empty})
    End Sub

    Private Shared Function Beside(name As String) As String
        Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, name)
    End Function

    Public Shared Sub NewsFeed()
        File.Delete(Beside("feed.rtf"))
        Dim main As Form1 = AntivirusTest.Started()
        main.chknewsfeed.Checked = True
        Assert.Equal("Updating News Channel...", main.RichTextBox1.Text)
        Tick(main.Timer19)
        Ui.WaitFor(Function() main.RichTextBox1.Text <> "Updating News Channel...", 10)
        Console.WriteLine("news: " & main.RichTextBox1.Text)
    End Sub

    <Fact>
    Sub CheckingTheNewsBoxShowsTheServedFeed()
        Serve("feed.rtf", "{\rtf1\ansi CalteTix 5.1 is out\par}")
        Assert.Contains("news: CalteTix 5.1 is out", Scenario("NewsFeed"))
    End Sub

    <Fact>
    Sub WithTheServerStoppedTheNewsPanelShowsTheError()
        Assert.Contains("news: Error: ", Scenario("NewsFeed", server:=False))
    End Sub

    ''' <summary>Opens the Update window of a registered copy and checks for a new definition.</summary>
    Private Shared Function CheckDefinition(answers() As String) As List(Of String)
        File.Delete(Beside("ver.txt"))
        LicensedTest.Opened()
        Return CheckNow("1", answers)
    End Function

    ''' <summary>Opens the Update window, which shows the definition version, and checks for a new definition.</summary>
    Private Shared Function CheckNow(version As String, answers() As String) As List(Of String)
        AntivirusTest.ClickLink(Forms.Form1.LinkLabel4)
        Assert.Equal("Definition version: " & version, Forms.Form7.Label1.Text)
        Return Ui.Answer(answers, Sub() Forms.Form7.Button1.PerformClick())
    End Function

    ''' <summary>Asserts that the definition is now 2 and that the main window's list, which its scans use, holds SAMPLE's hash.</summary>
    Private Shared Sub NewDefinitionIsUsed()
        Assert.Equal("2", RalviRio._0.My.MySettings.Default.verdef)
        Assert.Contains(New XXProj.Form1().GetMD5(Environment.GetEnvironmentVariable("SAMPLE")), AntivirusTest.LoadedList(Forms.Form1))
    End Sub

    ''' <summary>Serves definition 2, which lists a new sample file; runs the scenario with it and checks the list was kept.</summary>
    Private Shared Sub WithNewDefinition(scenario As String)
        Dim sample As String = Path.Combine(Child.NewFolder(), "new.exe")
        File.WriteAllText(sample, "a virus of the new definition")
        Dim hash As String = New XXProj.Form1().GetMD5(sample)
        Serve("verDefinition.txt", "2")
        Serve("listvir.txt", vbNewLine & hash)
        Child.Passed(Child.RunApart("UpdateTest." & scenario, "SAMPLE", sample))
        Assert.Contains(hash, File.ReadAllText(Beside("listvir.txt")))
    End Sub

    Public Shared Sub NewDefinition()
        Dim shown = CheckDefinition({"Yes", "OK"})
        Assert.Equal({"Update available, do you want to udpdate now?", "The definition has been updated to version 2."}, shown)
        NewDefinitionIsUsed()
        Dim folder As String = Path.GetDirectoryName(Environment.GetEnvironmentVariable("SAMPLE"))
        Dim main As Form1 = Forms.Form1
        Ui.Answer({folder}, Sub() main.Button11.PerformClick())
        Assert.Equal({"Threat(s) detected!"}, Ui.Answer({"OK"}, Sub() main.Button15.PerformClick()))
        Assert.Equal(Environment.GetEnvironmentVariable("SAMPLE"), main.ListBox4.Items(0))
    End Sub

    <Fact>
    Sub ANewerDefinitionIsDownloadedKeptAndUsed()
        WithNewDefinition("NewDefinition")
    End Sub

    Public Shared Sub SameDefinition()
        Assert.Equal({"This definition is up to date!"}, CheckDefinition({"OK"}))
    End Sub

    <Fact>
    Sub TheSameDefinitionIsUpToDate()
        Serve("verDefinition.txt", "1" & vbNewLine)
        Child.Passed(Scenario("SameDefinition"))
    End Sub

    Public Shared Sub DefinitionError()
        Dim shown = CheckDefinition({"OK"})
        Assert.Contains("Connection refused", shown.Single())
    End Sub

    <Fact>
    Sub WithTheServerStoppedTheDefinitionCheckShowsTheError()
        Child.Passed(Scenario("DefinitionError", server:=False))
    End Sub

    Public Shared Sub AutoUpdate()
        Dim main As Form1 = LicensedTest.Opened()
        ' One connection at a time: the definition check ends before the program check, so the
        ' download window is open under the program's question when its download ends.
        Net.ServicePointManager.FindServicePoint(New Uri("http://updates.example/")).ConnectionLimit = 1
        Dim shown = Ui.Answer({"OK", "No"}, Sub() Tick(main.Timer20))
        Assert.Equal({"The definition has been updated to version 2.", "Update version available, do you want to udpdate now?"}, shown)
        NewDefinitionIsUsed()
        Assert.False(Forms.Form9.Visible, "the finished download window stays open")
        ' The same definition, with a line end after it, is not downloaded again.
        Serve("verDefinition.txt", "2" & vbNewLine)
        shown = Ui.Answer({"No"}, Sub() Tick(main.Timer20))
        Assert.Equal({"Update version available, do you want to udpdate now?"}, shown)
        ' The next definition update downloads again; 10 is newer than 2.
        Serve("verDefinition.txt", "10")
        shown = CheckNow("2", {"Yes", "OK"})
        Assert.Equal({"Update available, do you want to udpdate now?", "The definition has been updated to version 10."}, shown)
        ' The window still answers a click, which comes through its message loop.
        main.BeginInvoke(New Action(AddressOf main.Button14.PerformClick))
        Assert.True(Ui.WaitFor(Function() Forms.Form4.Visible, 10), "the main window no longer answers")
    End Sub

    <Fact>
    Sub AutoUpdateUpdatesTheDefinitionOffersANewerProgramAndKeepsAnswering()
        ' Newer than the program's 5.0.0.2.
        Serve("xcode.txt", "10.0.0.0")
        WithNewDefinition("AutoUpdate")
    End Sub

    Public Shared Sub AutoUpdateOffline()
        Dim main As Form1 = LicensedTest.Opened()
        File.Delete(Beside("versionav.txt"))
        Tick(main.Timer20)
        Ui.Settle(3000)
        Assert.False(Application.OpenForms.Cast(Of Form).Any(Function(f) f.Visible AndAlso f.GetType().Name = "MessageBoxForm"))
        Assert.False(Forms.Form9.Visible Or Forms.Form10.Visible)
    End Sub

    <Fact>
    Sub WithTheServerStoppedAutoUpdateOffersNothing()
        Child.Passed(Scenario("AutoUpdateOffline", server:=False))
    End Sub

    ''' <summary>Child scenario: the program update from LinkLabel5, saved where SAVE says; it ends the program.</summary>
    Public Shared Sub ProgramUpdate()
        Dim main As Form1 = AntivirusTest.Started()
        Ui.Answer({Environment.GetEnvironmentVariable("SAVE"), "OK"}, Sub() AntivirusTest.ClickLink(main.LinkLabel5))
    End Sub

    ''' <summary>Child scenario: the program update, cancelled while it downloads; then the time the download takes.</summary>
    Public Shared Sub ProgramUpdateCancelled()
        Dim main As Form1 = AntivirusTest.Started()
        Ui.Answer({Environment.GetEnvironmentVariable("SAVE"), "OK"}, Sub()
                                                                         AntivirusTest.ClickLink(main.LinkLabel5)
                                                                         Forms.Form10.Button1.PerformClick()
                                                                     End Sub)
        Assert.False(Forms.Form10.Visible)
        Ui.Settle(6000)
    End Sub

    <Fact>
    Sub TheProgramUpdateIsSavedWhereChosenAndStarted()
        File.Copy(Path.Combine(Child.Repo, "build", "StandIn.exe"), Path.Combine(Child.Repo, "stubs", "run", "www", "xea.exe"), True)
        Dim saved As String = Path.Combine(Child.NewFolder(), "xea.exe")
        Dim output As String = Child.RunApart("UpdateTest.ProgramUpdate", "SAVE", saved)
        Assert.Contains("message: Download setup complete!", output)
        Assert.Equal(File.ReadAllBytes(Path.Combine(Child.Repo, "build", "StandIn.exe")), File.ReadAllBytes(saved))
        Assert.True(Ui.WaitFor(Function() File.Exists(Path.Combine(Path.GetDirectoryName(saved), "stand-in.log")), 10), "the saved installer was not started")
    End Sub

    <Fact>
    Sub ACancelledProgramUpdateStartsNothing()
        ' Served at 1 KB a second (stubs/nginx.conf), the download takes about three seconds.
        Serve("xea.exe", New String("x"c, 3000))
        Serve("slow", "")
        Try
            Dim saved As String = Path.Combine(Child.NewFolder(), "xea.exe")
            Dim output As String = Child.RunApart("UpdateTest.ProgramUpdateCancelled", "SAVE", saved)
            Assert.DoesNotContain("Download setup complete!", output)
            Child.Passed(output)
        Finally
            File.Delete(Path.Combine(Child.Repo, "stubs", "run", "www", "slow"))
        End Try
    End Sub

    <Fact>
    Sub WithTheServerStoppedTheProgramUpdateShowsTheErrorAndStartsNothing()
        Child.Stub("web.sh", "stop")
        Try
            Dim output As String = Child.RunApart("UpdateTest.ProgramUpdate", "SAVE", Path.Combine(Child.NewFolder(), "xea.exe"))
            Assert.Contains("message: Error: ConnectFailure (Connection refused)", output)
            Assert.DoesNotContain("Download setup complete!", output)
        Finally
            Child.Stub("web.sh")
        End Try
    End Sub
End Class
