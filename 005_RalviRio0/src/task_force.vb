''' <summary>
''' Each button resets one Windows policy value to 0 under the current user's Policies keys and then
''' launches the matching system tool: registry editor, command prompt, Task Manager or Control
''' Panel. A failure to write the registry is silently ignored, so the tool launch is still
''' attempted. A failed launch is reported by RunTool in a message box.
''' </summary>
Public Class task_force
    ''' <summary>
    ''' Button1 to Button3 share this key; Button4 uses the Explorer key below.
    ''' </summary>
    Dim systemPolicies As String = "Software\Microsoft\Windows\CurrentVersion\Policies\System"
    Dim explorerPolicies As String = "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer"
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Try
            ' OpenSubKey returns Nothing when the key does not exist, so SetValue then throws, the
            ' Catch absorbs it, and the tool still starts.
            Dim key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(systemPolicies, True)
            key.SetValue("DisableRegistryTools", 0)
            key.Close()
        Catch ex As Exception
        End Try
        RunTool("regedit.exe")
    End Sub
    ''' <summary>
    ''' A program that cannot be started, such as a missing one, gives a message with the reason.
    ''' </summary>
    Sub RunTool(program As String)
        Try
            ' Shell starts the program and returns without waiting for it to exit.
            Shell(program, AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Try
            Dim key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(systemPolicies, True)
            key.SetValue("DisableCMD", 0)
            key.Close()
        Catch ex As Exception
        End Try
        RunTool("cmd.exe")
    End Sub
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Try
            Dim key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(systemPolicies, True)
            key.SetValue("DisableTaskMgr", 0)
            key.Close()
        Catch ex As Exception
        End Try
        RunTool("taskmgr.exe")
    End Sub
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        Try
            Dim key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(explorerPolicies, True)
            key.SetValue("NoControlPanel", 0)
            key.Close()
        Catch ex As Exception
        End Try
        RunTool("control.exe")
    End Sub
End Class
