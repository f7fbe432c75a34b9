<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.recycle = New System.Windows.Forms.CheckBox()
        Me.hisfiles = New System.Windows.Forms.CheckBox()
        Me.iechc = New System.Windows.Forms.CheckBox()
        Me.owebpages = New System.Windows.Forms.CheckBox()
        Me.temp = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.mdf = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(10, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(258, 18)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Select files type do you want to delete:"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(285, 263)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "Next >>"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(204, 263)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "Cancel"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'recycle
        '
        Me.recycle.AutoSize = True
        Me.recycle.BackColor = System.Drawing.Color.Transparent
        Me.recycle.Checked = True
        Me.recycle.CheckState = System.Windows.Forms.CheckState.Checked
        Me.recycle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.recycle.ForeColor = System.Drawing.Color.White
        Me.recycle.Location = New System.Drawing.Point(12, 57)
        Me.recycle.Name = "recycle"
        Me.recycle.Size = New System.Drawing.Size(101, 21)
        Me.recycle.TabIndex = 5
        Me.recycle.Text = "Recycle Bin"
        Me.recycle.UseVisualStyleBackColor = False
        '
        'hisfiles
        '
        Me.hisfiles.AutoSize = True
        Me.hisfiles.BackColor = System.Drawing.Color.Transparent
        Me.hisfiles.Checked = True
        Me.hisfiles.CheckState = System.Windows.Forms.CheckState.Checked
        Me.hisfiles.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.hisfiles.ForeColor = System.Drawing.Color.White
        Me.hisfiles.Location = New System.Drawing.Point(12, 165)
        Me.hisfiles.Name = "hisfiles"
        Me.hisfiles.Size = New System.Drawing.Size(104, 21)
        Me.hisfiles.TabIndex = 6
        Me.hisfiles.Text = "History Files"
        Me.hisfiles.UseVisualStyleBackColor = False
        '
        'iechc
        '
        Me.iechc.AutoSize = True
        Me.iechc.BackColor = System.Drawing.Color.Transparent
        Me.iechc.Checked = True
        Me.iechc.CheckState = System.Windows.Forms.CheckState.Checked
        Me.iechc.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.iechc.ForeColor = System.Drawing.Color.White
        Me.iechc.Location = New System.Drawing.Point(12, 138)
        Me.iechc.Name = "iechc"
        Me.iechc.Size = New System.Drawing.Size(119, 21)
        Me.iechc.TabIndex = 7
        Me.iechc.Text = "Internet Cache"
        Me.iechc.UseVisualStyleBackColor = False
        '
        'owebpages
        '
        Me.owebpages.AutoSize = True
        Me.owebpages.BackColor = System.Drawing.Color.Transparent
        Me.owebpages.Checked = True
        Me.owebpages.CheckState = System.Windows.Forms.CheckState.Checked
        Me.owebpages.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.owebpages.ForeColor = System.Drawing.Color.White
        Me.owebpages.Location = New System.Drawing.Point(12, 111)
        Me.owebpages.Name = "owebpages"
        Me.owebpages.Size = New System.Drawing.Size(96, 21)
        Me.owebpages.TabIndex = 8
        Me.owebpages.Text = "All Cookies"
        Me.owebpages.UseVisualStyleBackColor = False
        '
        'temp
        '
        Me.temp.AutoSize = True
        Me.temp.BackColor = System.Drawing.Color.Transparent
        Me.temp.Checked = True
        Me.temp.CheckState = System.Windows.Forms.CheckState.Checked
        Me.temp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.temp.ForeColor = System.Drawing.Color.White
        Me.temp.Location = New System.Drawing.Point(12, 84)
        Me.temp.Name = "temp"
        Me.temp.Size = New System.Drawing.Size(129, 21)
        Me.temp.TabIndex = 9
        Me.temp.Text = "Temporary Files"
        Me.temp.UseVisualStyleBackColor = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.CheckBox1.ForeColor = System.Drawing.Color.White
        Me.CheckBox1.Location = New System.Drawing.Point(12, 192)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(218, 21)
        Me.CheckBox1.TabIndex = 10
        Me.CheckBox1.Text = "Windows Error Reporting Files"
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'mdf
        '
        Me.mdf.AutoSize = True
        Me.mdf.BackColor = System.Drawing.Color.Transparent
        Me.mdf.Checked = True
        Me.mdf.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mdf.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.mdf.ForeColor = System.Drawing.Color.White
        Me.mdf.Location = New System.Drawing.Point(12, 219)
        Me.mdf.Name = "mdf"
        Me.mdf.Size = New System.Drawing.Size(151, 21)
        Me.mdf.TabIndex = 11
        Me.mdf.Text = "Memory Dump Files"
        Me.mdf.UseVisualStyleBackColor = False
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.main_bg
        Me.ClientSize = New System.Drawing.Size(372, 298)
        Me.Controls.Add(Me.mdf)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.temp)
        Me.Controls.Add(Me.owebpages)
        Me.Controls.Add(Me.iechc)
        Me.Controls.Add(Me.hisfiles)
        Me.Controls.Add(Me.recycle)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CalteTix Cleaner"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents recycle As System.Windows.Forms.CheckBox
    Friend WithEvents hisfiles As System.Windows.Forms.CheckBox
    Friend WithEvents iechc As System.Windows.Forms.CheckBox
    Friend WithEvents owebpages As System.Windows.Forms.CheckBox
    Friend WithEvents temp As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents mdf As System.Windows.Forms.CheckBox
End Class
