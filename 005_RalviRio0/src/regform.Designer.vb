<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class regform
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 20)
        Me.Label1.Text = "This copy of CalteTix Antivirus is not registered."
        Me.Label1.Name = "Label1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 42)
        Me.Label2.Text = "Continue to use it with the licensed features locked."
        Me.Label2.Name = "Label2"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(212, 90)
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.Text = "Continue"
        Me.Button1.Name = "Button1"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(293, 90)
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.Text = "Exit"
        Me.Button2.Name = "Button2"
        '
        'regform
        '
        Me.ClientSize = New System.Drawing.Size(380, 130)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "regform"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CalteTix Antivirus"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
