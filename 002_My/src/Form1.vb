Namespace Parental_Control

    ''' <summary>
    ''' The parental-control program's window. The antivirus starts this program as xanapc.exe and
    ''' stops it by that process name.
    ''' </summary>
    Public Class Form1
        Inherits Form

        Public Sub New()
            Me.Text = "Parental Control"
            Me.ClientSize = New Size(360, 200)
            Me.StartPosition = FormStartPosition.CenterScreen
        End Sub
    End Class
End Namespace
