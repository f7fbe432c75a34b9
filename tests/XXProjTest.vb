Imports System.Security.Cryptography

Public Class XXProjTest
    Private Shared Function Md5Of(path As String) As String
        Using s = File.OpenRead(path)
            Return BitConverter.ToString(MD5.Create().ComputeHash(s)).Replace("-", "")
        End Using
    End Function

    <Fact>
    Sub ChosenFilesAreAddedToTheVirusListAndCancelChangesNothing()
        Dim list As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "listvir.txt")
        File.WriteAllText(list, "")
        Dim dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        Dim a As String = Path.Combine(dir, "a.bin"), b As String = Path.Combine(dir, "b.bin")
        File.WriteAllBytes(a, New Byte(1535) {})
        File.WriteAllText(b, "second")
        Ui.Run(Sub()
                   Dim form As New XXProj.Form1()
                   form.Show()
                   Ui.Answer({a, b, ""}, Sub()
                                            form.Button1.PerformClick()
                                            Assert.Equal("1.5 KB", form.lblSize.Text.Replace(",", "."))
                                            form.Button1.PerformClick()
                                            form.Button1.PerformClick()
                                        End Sub)
                   Assert.Equal(b, form.lblPath.Text)
                   Assert.Equal("0 KB", form.lblSize.Text)
                   form.Close()
               End Sub)
        Assert.Equal(vbNewLine & Md5Of(a) & vbNewLine & Md5Of(b), File.ReadAllText(list))
    End Sub

    <Fact>
    Sub AFileThatCannotBeReadIsReportedAndNotAdded()
        Dim list As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "listvir.txt")
        File.WriteAllText(list, "")
        Dim locked As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Using held As New FileStream(locked, FileMode.Create, FileAccess.Write, FileShare.None)
            Ui.Run(Sub()
                       Dim form As New XXProj.Form1()
                       form.Show()
                       Dim shown = Ui.Answer({locked, "OK"}, Sub() form.Button1.PerformClick())
                       Assert.Contains("Sharing violation", shown.Single())
                       form.Close()
                   End Sub)
        End Using
        Assert.Equal("", File.ReadAllText(list))
    End Sub
End Class
