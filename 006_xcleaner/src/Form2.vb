''' <summary>
''' Lets the user choose which kinds of files to clean, with one checkbox for each of seven kinds,
''' and copies each choice into a matching boolean in My.Settings. On load, a background thread sets
''' all seven flags to True, and each checkbox's change handler then keeps its flag in step with the
''' box. The proceed button needs at least one box ticked. It then saves the settings, hides this
''' form and shows Form3, which can read the saved flags. Closing the form asks for confirmation,
''' and confirming ends the whole program rather than only this form.
''' </summary>
Public Class Form2

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' The And operators check all seven checkboxes without short-circuiting, so the warning
        ' appears only when every box is unticked. Any single ticked box lets the user continue.
        If CheckBox1.Checked = False And mdf.Checked = False And recycle.Checked = False And temp.Checked = False And iechc.Checked = False And hisfiles.Checked = False And owebpages.Checked = False Then
            MessageBox.Show("No files selected, please select file type(s)!", "CalteTix Cleaner", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        Else
            ' The settings are saved before Form3 appears, so Form3 sees the current choices. Hide
            ' does not raise FormClosing, so no confirmation is asked here.
            My.Settings.Save()
            Me.Hide()
            Form3.Show()
        End If
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        ' Close raises FormClosing, so this button goes through the same Yes/No confirmation.
        Me.Close()
    End Sub

    Private Sub recycle_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles recycle.CheckedChanged
        If recycle.CheckState = CheckState.Checked Then
            My.Settings.recycle = True
        Else
            My.Settings.recycle = False
        End If

    End Sub

    Private Sub temp_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles temp.CheckedChanged
        If temp.CheckState = CheckState.Checked Then
            My.Settings.Temp = True
        Else
            My.Settings.Temp = False
        End If
    End Sub

    Private Sub owebpages_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles owebpages.CheckedChanged
        If owebpages.CheckState = CheckState.Checked Then
            My.Settings.cookie = True
        Else
            My.Settings.cookie = False
        End If
    End Sub

    Private Sub iechc_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles iechc.CheckedChanged
        If iechc.CheckState = CheckState.Checked Then
            My.Settings.iefile = True
        Else
            My.Settings.iefile = False
        End If
    End Sub

    Private Sub hisfiles_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles hisfiles.CheckedChanged
        If hisfiles.CheckState = CheckState.Checked Then
            My.Settings.history = True
        Else
            My.Settings.history = False
        End If
    End Sub

    Private Sub Form2_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim msg As DialogResult
        msg = MessageBox.Show("Are you sure want to close this tool?", "CalteTix Cleaner", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        ' Choosing No sets e.Cancel and keeps the form open. Choosing Yes runs End, which stops
        ' the whole process at once, including Form3 if it is open.
        If msg = Windows.Forms.DialogResult.No Then
            e.Cancel = True
            Exit Sub
        ElseIf msg = Windows.Forms.DialogResult.Yes Then
            End
        End If

    End Sub

    Private Sub Form2_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim t As System.Threading.Thread = New System.Threading.Thread(New System.Threading.ThreadStart(AddressOf SelectAllKinds))
        t.Start()
    End Sub
    ''' <summary>
    ''' Runs on the thread started in Form2_Load and sets all seven flags to True, including WER and
    ''' memorydump. A checkbox that later changes state overwrites its flag.
    ''' </summary>
    Sub SelectAllKinds()
        My.Settings.history = True
        My.Settings.iefile = True
        My.Settings.cookie = True
        My.Settings.recycle = True
        My.Settings.Temp = True
        My.Settings.WER = True
        My.Settings.memorydump = True

    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.CheckState = CheckState.Checked Then
            ' The checkbox named CheckBox1 controls the WER setting.
            My.Settings.WER = True
        Else
            My.Settings.WER = False
        End If
    End Sub

    Private Sub mdf_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles mdf.CheckedChanged
        If mdf.CheckState = CheckState.Checked Then
            My.Settings.memorydump = True
        Else
            My.Settings.memorydump = False
        End If
    End Sub


End Class
