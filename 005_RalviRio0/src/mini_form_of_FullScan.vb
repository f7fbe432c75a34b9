''' <summary>
''' Shows a small window that mirrors Form1's full-scan progress by polling on a timer started at
''' load, copying a progress bar and four labels each tick; closing it by any means restores Form1
''' to a normal, focused window.
''' </summary>
Public Class mini_form_of_FullScan
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub mini_form_of_FullScan_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Maximum is copied before Value so the new Value never exceeds the range, which would
        ' make the ProgressBar throw.
        Me.ProgressBar1.Maximum = Form1.ProgressBar7.Maximum
        Me.ProgressBar1.Value = Form1.ProgressBar7.Value
        Me.lblProgress.Text = Form1.Label16.Text
        Me.lblPath.Text = Form1.lblObjects.Text
        Me.lblinfected.Text = Form1.det.Text
        Me.lblFilesScanned.Text = Form1.jlmh_objests.Text

    End Sub

    Private Sub Form_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Form1.Show()
        Form1.WindowState = FormWindowState.Normal
        Form1.Focus()


    End Sub

End Class
