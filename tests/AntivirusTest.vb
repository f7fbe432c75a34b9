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
End Class
