''' <summary>
''' The Update window: shows the definition version and checks it through Form1.checkdefinition,
''' which offers Form9 when a newer list exists.
''' </summary>
Public Class Form7

    Private Sub Form7_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Label1.Text = "Definition version: " & My.Settings.verdef
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Form1.checkdefinition()
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
