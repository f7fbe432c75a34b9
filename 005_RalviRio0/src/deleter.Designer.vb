<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class deleter
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(12, 14)
        Me.TextBox1.Size = New System.Drawing.Size(315, 20)
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Name = "TextBox1"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(333, 12)
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.Text = "Browse..."
        Me.Button1.Name = "Button1"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(333, 60)
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.Text = "Delete"
        Me.Button2.Name = "Button2"
        '
        'deleter
        '
        Me.ClientSize = New System.Drawing.Size(420, 100)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TextBox1)
        Me.Name = "deleter"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "File Deleter"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class
