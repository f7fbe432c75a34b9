Imports Microsoft.VisualBasic.ApplicationServices
Imports System.Reflection

Public Class XanapcTest
    ''' <summary>The form the program's own start makes its main window.</summary>
    Friend Shared Function MainFormOf(app As WindowsFormsApplicationBase) As Form
        Dim flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
        GetType(WindowsFormsApplicationBase).GetMethod("OnCreateMainForm", flags).Invoke(app, Nothing)
        Return CType(GetType(WindowsFormsApplicationBase).GetProperty("MainForm", flags).GetValue(app), Form)
    End Function

    <Fact>
    Sub StartsWithTheParentalControlWindow()
        Ui.Run(Sub()
                   Dim form As Form = MainFormOf(New Global.My.MyApplication())
                   form.Show()
                   Ui.Settle(200)
                   Assert.True(form.Visible)
                   Assert.Equal("Parental Control", form.Text)
                   form.Close()
               End Sub)
    End Sub
End Class
