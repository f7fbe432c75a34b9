''' <summary>
''' The Calculator gadget: one of the four operations on the two numbers.
''' </summary>
Public Class Form5

    Private Sub Operation_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click, Button2.Click, Button3.Click, Button4.Click
        Dim a, b As Double
        If Not Double.TryParse(TextBox1.Text, a) Or Not Double.TryParse(TextBox2.Text, b) Then
            MsgBox("Please type two numbers.", MsgBoxStyle.Exclamation, "Calculator")
            Exit Sub
        End If
        Select Case CType(sender, Button).Text
            Case "+"
                Label1.Text = "Result: " & (a + b)
            Case "-"
                Label1.Text = "Result: " & (a - b)
            Case "*"
                Label1.Text = "Result: " & (a * b)
            Case "/"
                If b = 0 Then
                    MsgBox("Cannot divide by zero.", MsgBoxStyle.Exclamation, "Calculator")
                Else
                    Label1.Text = "Result: " & (a / b)
                End If
        End Select
    End Sub
End Class
