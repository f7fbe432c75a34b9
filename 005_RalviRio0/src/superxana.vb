''' <summary>
''' Runs a splash screen whose timer fills a progress bar and then, at the halfway mark, hands
''' control either to a registration form or to the main form Form1. The choice depends on
''' My.Settings.prky. On the main-form path it copies the auto_update and Parental_Control settings
''' into Form1's check boxes, starts Form1's protection routine, timers and folder scan, and then
''' shows a tray balloon. The balloon reports either protection or risk, depending on the state of
''' Form1's timers and check boxes.
''' </summary>
Public Class superxana
    Inherits System.Windows.Forms.Form

#Region "Código agregado por el Diseñador de Windows Forms"

    Public Sub New()
        InitializeComponent()
        ' The Load handler is attached here rather than by a Handles clause, so showing the form
        ' starts the timer.
        AddHandler Me.Load, AddressOf superxana_Load
    End Sub

#End Region

#Region "Codigo"
    Dim objMutex As Threading.Mutex
    Dim database As New TextBox
    Dim ws As Net.WebClient

    Private Sub superxana_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Everything after the splash runs from Timer1's ticks, not from Load itself.
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The interval is reset on every tick, so only the first tick waits for the designer's
        ' interval and later ticks follow every 2 ms.
        Timer1.Interval = 2

        ProgressBar1.Value += 1

        ProgressBar1.Maximum = 101

        ' The run stops at 50, so the label tops out at "(50%)" even though the maximum is 101.
        Label1.Text = "Preparing WELRANIX Evolution Antivirus.....   (" & ProgressBar1.Value & "%)"


        ' At the 50th increment the splash ends, and the value is reset so that a restarted Timer1
        ' would count up from zero again.
        If ProgressBar1.Value = 50 Then

            Timer1.Stop()

            ProgressBar1.Value = 0

            Me.Hide()

            Form1.Hide()


            ' Only the exact string "no" leads to the registration form; any other value,
            ' including an empty one, starts protection.
            If My.Settings.prky = "no" Then

                Me.Hide()

                regform.Show()
            Else

                ' Errors while applying auto_update are swallowed, so the protection steps below
                ' still run.
                Try
                    ' Only "on" starts Timer20; any other value stops it and unchecks CheckBox4.
                    If My.Settings.auto_update = "on" Then

                        Form1.CheckBox4.CheckState = CheckState.Checked


                        Form1.Timer20.Start()

                    Else

                        Form1.Timer20.Stop()

                        Form1.CheckBox4.CheckState = CheckState.Unchecked


                    End If
                Catch ex As Exception

                End Try


                If My.Settings.Parental_Control Then

                    Form1.chkParental.CheckState = CheckState.Checked

                Else

                    Form1.chkParental.CheckState = CheckState.Unchecked

                End If


                Form1.CheckBox3.CheckState = Windows.Forms.CheckState.Checked

                Form1.StartProtection()

                Form1.Timer10.Start()

                Form1.Timer11.Start()

                Form1.CheckBox1.CheckState = Windows.Forms.CheckState.Checked

                Form1.CheckBox3.CheckState = Windows.Forms.CheckState.Checked

                Form1.Timer8.Start()

                ' The scan bar's range is set to the number of entries in lst_path before scanwin
                ' starts; an empty list gives a maximum of 0.
                Form1.proc_scan.Maximum = Form1.lst_path.Items.Count

                Form1.scanwin.Start()

                ' Timer11 and CheckBox3 were just set above, so in practice the Info balloon
                ' depends on CheckBox2 being checked elsewhere and on Timer20 running, which needs
                ' auto_update to be "on".
                If Form1.Timer11.Enabled = True And
                    Form1.CheckBox3.CheckState = CheckState.Checked And
                    Form1.CheckBox2.CheckState = CheckState.Checked And
                    Form1.Timer20.Enabled = True Then

                    Form1.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info

                    Form1.NotifyIcon1.BalloonTipTitle = "CalteTix Info"

                    Form1.NotifyIcon1.BalloonTipText = "Your computer is protected by: CalteTix" & vbNewLine & _
                    "Please click this icon for activate CalteTix Interface"

                    Form1.NotifyIcon1.ShowBalloonTip(7000)

                Else

                    Form1.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Warning

                    Form1.NotifyIcon1.BalloonTipTitle = "CalteTix Info"

                    Form1.NotifyIcon1.BalloonTipText = "Your computer security is at risk!" & vbNewLine & _
                    "Please click this icon for activate CalteTix Interface"

                    Form1.NotifyIcon1.ShowBalloonTip(5000)

                End If
            End If
        End If
    End Sub


#End Region

End Class
