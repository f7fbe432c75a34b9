''' <summary>
''' The Notepad gadget: a text area filling the window, with New, Open and Save.
''' </summary>
Public Class xanaxx

    Public Sub New()
        InitializeComponent()
        ToolStrip1.Items.Add("New", Nothing, AddressOf NewText)
        ToolStrip1.Items.Add("Open", Nothing, AddressOf OpenText)
        ToolStrip1.Items.Add("Save", Nothing, AddressOf SaveText)
    End Sub

    Private Sub NewText(sender As Object, e As EventArgs)
        TextBox1.Clear()
    End Sub

    Private Sub OpenText(sender As Object, e As EventArgs)
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            TextBox1.Text = IO.File.ReadAllText(OpenFileDialog1.FileName)
        End If
    End Sub

    Private Sub SaveText(sender As Object, e As EventArgs)
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            IO.File.WriteAllText(SaveFileDialog1.FileName, TextBox1.Text)
        End If
    End Sub
End Class
