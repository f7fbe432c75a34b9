Imports System.Reflection

''' <summary>
''' Runs one scenario of the tests in a process of its own: for paths that end the process (End),
''' or that need an environment fixed at its start (Mono reads TMPDIR once).
''' </summary>
Module Child
    ''' <summary>Tests.exe Class.Method: runs that Shared Sub on a UI thread and says how it went.</summary>
    Sub Main(args As String())
        Dim parts() As String = args(0).Split("."c)
        Dim m As MethodInfo = GetType(Child).Assembly.GetType("Tests." & parts(0)).GetMethod(parts(1))
        Try
            Ui.Run(Sub() m.Invoke(Nothing, Nothing))
            Console.WriteLine("scenario passed")
        Catch ex As Exception
            Console.WriteLine("scenario failed: " & ex.ToString())
        End Try
    End Sub

    ''' <summary>Runs the scenario in a child process with these variables; returns what it printed.</summary>
    Function Run(scenario As String, ParamArray variables() As String) As String
        Dim info As New ProcessStartInfo("mono", """" & GetType(Child).Assembly.Location & """ " & scenario) With {
            .UseShellExecute = False, .RedirectStandardOutput = True}
        For i As Integer = 0 To variables.Length - 1 Step 2
            info.EnvironmentVariables(variables(i)) = variables(i + 1)
        Next
        Using p As Process = Process.Start(info)
            Dim output As Task(Of String) = p.StandardOutput.ReadToEndAsync()
            Dim ended As Boolean = p.WaitForExit(60000)
            If Not ended Then p.Kill()
            Assert.True(ended, "the scenario did not end: " & output.Result)
            Return output.Result
        End Using
    End Function

    ''' <summary>Asserts that the scenario whose output this is passed; the output is the message.</summary>
    Sub Passed(output As String)
        Assert.True(output.Contains("scenario passed"), output)
    End Sub

    ''' <summary>
    ''' Runs the scenario as Run does, with settings and a registry of its own (Mono keeps them
    ''' under XDG_DATA_HOME and HOME), so that what it sets stays in it.
    ''' </summary>
    Function RunApart(scenario As String, ParamArray variables() As String) As String
        Return Run(scenario, variables.Concat({"XDG_DATA_HOME", NewFolder(), "HOME", NewFolder()}).ToArray())
    End Function

    ''' <summary>Starts, or with "stop" stops, a stand-in server by its script in stubs/.</summary>
    Sub Stub(script As String, Optional action As String = "start")
        Using p As Process = Process.Start("bash", Path.Combine(Repo, "stubs", script) & " " & action)
            p.WaitForExit()
        End Using
    End Sub

    ''' <summary>The repository's folder.</summary>
    ReadOnly Property Repo As String
        Get
            Return Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", ".."))
        End Get
    End Property

    ''' <summary>A new empty folder under the system's temp folder.</summary>
    Function NewFolder() As String
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    End Function
End Module
