''' <summary>
''' Mini Games: guess a number from 1 to 100, told higher or lower, with the count of tries.
''' </summary>
Public Class FORMMINIGAMES
    Private secret As Integer = New Random().Next(1, 101)
    Private tries As Integer

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim guess As Integer
        If Not Integer.TryParse(TextBox1.Text, guess) Then
            Label2.Text = "Type a whole number."
            Exit Sub
        End If
        tries += 1
        Label3.Text = "Tries: " & tries
        If guess < secret Then
            Label2.Text = "Higher!"
        ElseIf guess > secret Then
            Label2.Text = "Lower!"
        Else
            Label2.Text = "Right! It was " & secret & ". A new number is chosen."
            secret = New Random().Next(1, 101)
            tries = 0
        End If
    End Sub
End Class
