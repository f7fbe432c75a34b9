<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Removable_Drive_Scanning
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        '
        'ListBox1
        '
        Me.ListBox1.Location = New System.Drawing.Point(12, 36)
        Me.ListBox1.Size = New System.Drawing.Size(396, 180)
        Me.ListBox1.Name = "ListBox1"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(252, 226)
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.Text = "Delete All"
        Me.Button1.Name = "Button1"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(333, 226)
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.Text = "Close"
        Me.Button2.Name = "Button2"
        '
        'Removable_Drive_Scanning
        '
        Me.ClientSize = New System.Drawing.Size(420, 260)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Removable_Drive_Scanning"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Removable Drive Scanning"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
