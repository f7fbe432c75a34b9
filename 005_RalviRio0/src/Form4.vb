''' <summary>
''' Acts as a launcher menu: each button either shows another form through its default instance or
''' starts an executable from the application's own folder, and then closes this form. Several
''' launch buttons also minimize Form1, so the launched window takes the foreground while Form1
''' stays open.
''' </summary>
Public Class Form4

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' The target form is shown before this one closes, so the user always sees a window during
        ' the switch.
        Form5.Show()
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        xanaxx.Show()
        ' Maximizing after Show applies to the already visible default instance, so it also takes
        ' effect if xanaxx was opened earlier.
        xanaxx.WindowState = FormWindowState.Maximized
        Me.Close()
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub


    Private Sub Form4_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Button2 is re-enabled on every load, whatever state the designer gave it.
        Button2.Enabled = True
    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        Dim p As New Process()
        ' The path is built from the folder the application runs from, so the external program
        ' must sit next to this program's executable.
        p.StartInfo.FileName = My.Application.Info.DirectoryPath + "\Mini Browser.exe"
        p.Start()
        Me.Close()
        ' Form1 is minimized only after this form closes, leaving it open to be restored later.
        Form1.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        FORMMINIGAMES.Show()
        Me.Close()
        Form1.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click
        Dim p As New Process()
        p.StartInfo.FileName = My.Application.Info.DirectoryPath + "\Media Player.exe"
        p.Start()
        Me.Close()
        Form1.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub Button7_Click(sender As System.Object, e As System.EventArgs) Handles Button7.Click
        Dim p As New Process()
        p.StartInfo.FileName = My.Application.Info.DirectoryPath + "\vdcvt.exe"
        p.Start()
        Me.Close()
        Form1.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub Button8_Click(sender As System.Object, e As System.EventArgs) Handles Button8.Click
        Dim p As New Process()
        p.StartInfo.FileName = My.Application.Info.DirectoryPath + "\WELRANIX Sound Recorder.exe"
        p.Start()
        ' Unlike the other launchers, this one closes Form1 instead of minimizing it.
        Form1.Close()
        Me.Close()
    End Sub

    Private Sub Button9_Click(sender As System.Object, e As System.EventArgs) Handles Button9.Click
        Dim p As New Process()
        p.StartInfo.FileName = My.Application.Info.DirectoryPath + "\xcleaner.exe"
        p.Start()
        ' Form1 is left in its current window state here.
        Me.Close()
    End Sub

    Private Sub Button10_Click(sender As System.Object, e As System.EventArgs) Handles Button10.Click
        Dim p As New Process()
        p.StartInfo.FileName = My.Application.Info.DirectoryPath + "\vk.exe"
        p.Start()
        Me.Close()
    End Sub

    Private Sub Button11_Click(sender As System.Object, e As System.EventArgs) Handles Button11.Click
        deleter.Show()
        Me.Close()
    End Sub

    Private Sub Button12_Click(sender As System.Object, e As System.EventArgs) Handles Button12.Click
        task_force.Show()
        Me.Close()
    End Sub
End Class
