Public Class CleanerTest
    ''' <summary>
    ''' Child scenario: leaves checked only the boxes named in KINDS, presses Next and prints what
    ''' Form3 reports.
    ''' </summary>
    Public Shared Sub Clean()
        Dim form2 As xcleaner.Form2 = xcleaner.My.MyProject.Forms.Form2
        form2.Show()
        Ui.Settle(500)
        For Each box As CheckBox In form2.Controls.OfType(Of CheckBox)()
            box.Checked = Environment.GetEnvironmentVariable("KINDS").Split(","c).Contains(box.Name)
        Next
        form2.Button1.PerformClick()
        Ui.Settle(300)
        Console.WriteLine(xcleaner.My.MyProject.Forms.Form3.Label1.Text)
    End Sub

    Private Shared Function Fill(folder As String, ParamArray names() As String) As String
        For Each name As String In names
            Directory.CreateDirectory(Path.GetDirectoryName(Path.Combine(folder, name)))
            File.WriteAllText(Path.Combine(folder, name), name)
        Next
        Return folder
    End Function

    <Fact>
    Sub TemporaryFilesAloneAreDeletedAndCounted()
        Dim temp As String = Fill(Child.NewFolder(), "a.txt", "b.log", "sub/c.tmp", "d.ro")
        File.SetAttributes(Path.Combine(temp, "d.ro"), FileAttributes.ReadOnly)
        Dim data As String = Fill(Child.NewFolder(), "Microsoft/Windows/WER/report.wer")
        Dim output As String = Child.Run("CleanerTest.Clean", "KINDS", "temp", "TMPDIR", temp, "XDG_DATA_HOME", data)
        Assert.Contains("4 file(s) deleted.", output)
        Assert.Empty(Directory.GetFiles(temp, "*", SearchOption.AllDirectories))
        Assert.True(File.Exists(Path.Combine(data, "Microsoft/Windows/WER/report.wer")), "an unchecked kind was cleaned")
    End Sub

    <Fact>
    Sub ErrorReportsAreFoundUnderLocalApplicationData()
        Dim temp As String = Fill(Child.NewFolder(), "a.txt")
        Dim data As String = Fill(Child.NewFolder(), "Microsoft/Windows/WER/one.wer", "Microsoft/Windows/WER/two.wer", "other.txt")
        Dim output As String = Child.Run("CleanerTest.Clean", "KINDS", "CheckBox1", "TMPDIR", temp, "XDG_DATA_HOME", data)
        Assert.Contains("2 file(s) deleted.", output)
        Assert.True(File.Exists(Path.Combine(temp, "a.txt")) And File.Exists(Path.Combine(data, "other.txt")))
    End Sub

    <Fact>
    Sub NextWithNothingCheckedWarnsAndCancelNoKeepsTheWindow()
        Ui.Run(Sub()
                   Dim form2 As New xcleaner.Form2()
                   form2.Show()
                   For Each box As CheckBox In form2.Controls.OfType(Of CheckBox)()
                       box.Checked = False
                   Next
                   Dim shown = Ui.Answer({"OK", "No"}, Sub()
                                                          form2.Button1.PerformClick()
                                                          form2.Button2.PerformClick()
                                                      End Sub)
                   Assert.Equal({"No files selected, please select file type(s)!", "Are you sure want to close this tool?"}, shown)
                   Assert.True(form2.Visible)
                   form2.Hide()
               End Sub)
    End Sub
End Class
