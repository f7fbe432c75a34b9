''' <summary>
''' Shown at start while My.Settings.prky is "no": this copy is not registered. There is no key to
''' enter; Continue opens the main window, whose Load locks the licensed features, and Exit ends.
''' </summary>
Public Class regform

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Form1.Show()
        Me.Hide()
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        End
    End Sub
End Class
