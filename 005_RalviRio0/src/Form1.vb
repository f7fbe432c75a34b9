' Declares the form's controls, timers, dialogs and tray icon as WithEvents fields, along with a
' few state fields, drive-type constants and Win32 imports. Because the class is Partial, the
' handlers and logic that use these members sit in the other part of Form1 and attach to the
' controls through Handles clauses. GetLogicalDriveStrings yields drive roots in the form
' GetDriveType accepts, and GetDriveType returns codes that can be compared with DRIVE_REMOVABLE
' and DRIVE_CDROM.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets any Sub in the class attach to this control's events with a Handles clause.
    ''' Assigning a new instance to the field moves those handlers to it and detaches them from the
    ''' old one.
    ''' </summary>
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents ListBox3 As System.Windows.Forms.ListBox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' ShowDialog on these dialogs returns DialogResult.OK only when the user confirms, and
    ''' SelectedPath or FileName should be read only in that case.
    ''' </summary>
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    ''' <summary>
    ''' System.Windows.Forms.Timer raises Tick on the UI thread, so its handlers can read and change
    ''' controls directly, unlike myTimer below.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents labellastreal As System.Windows.Forms.Label
    ''' <summary>
    ''' FileSystemWatcher raises its events on a thread-pool thread unless SynchronizingObject is
    ''' set to a control such as this form. Without that, handlers must marshal to the UI thread
    ''' before touching controls.
    ''' </summary>
    Friend WithEvents FileSystemWatcher1 As System.IO.FileSystemWatcher
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents realtime As System.Windows.Forms.Label
    Friend WithEvents detected As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents scanbox As System.Windows.Forms.TextBox
    Friend WithEvents Full As System.Windows.Forms.Button
    Friend WithEvents ProgressBar4 As System.Windows.Forms.ProgressBar
    Friend WithEvents ProgressBar3 As System.Windows.Forms.ProgressBar
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents nn As System.Windows.Forms.ProgressBar
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents FolderBrowserDialog2 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents copy As System.Windows.Forms.Label
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ListBox5 As System.Windows.Forms.ListBox
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Timer5 As System.Windows.Forms.Timer
    Friend WithEvents Timer6 As System.Windows.Forms.Timer
    Friend WithEvents ProgressBar7 As System.Windows.Forms.ProgressBar
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents ProgressBar8 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents det As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label29 As System.Windows.Forms.Label
    ''' <summary>
    ''' The tray icon stays in the notification area until Visible is set to False or the icon is
    ''' disposed.
    ''' </summary>
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents ProgressBar5 As System.Windows.Forms.ProgressBar
    Friend WithEvents ListBox6 As System.Windows.Forms.ListBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents TabControl3 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage13 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage14 As System.Windows.Forms.TabPage
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents ListBox7 As System.Windows.Forms.ListBox
    Friend WithEvents TabPage15 As System.Windows.Forms.TabPage
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents VideoConverterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblFileName_CScan As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents VoiceRecorderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chknewsfeed As System.Windows.Forms.CheckBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents lblIndex As System.Windows.Forms.Label
    Friend WithEvents idxprog As System.Windows.Forms.ProgressBar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents baruman As System.Windows.Forms.Timer
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents custom_pause As System.Windows.Forms.Button
    Friend WithEvents smart_pause As System.Windows.Forms.Button
    Friend WithEvents lblCustomPause As System.Windows.Forms.Label
    Friend WithEvents lblSmartPause As System.Windows.Forms.Label
    Friend WithEvents chkParental As System.Windows.Forms.CheckBox
    Friend WithEvents LinkLabel5 As System.Windows.Forms.LinkLabel
    Friend WithEvents save_memory As System.Windows.Forms.Timer
    Friend WithEvents WELRANIXLabCleanerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VirtualKeyboardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileDeleterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WELRANIXLabTaskForceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lst_path As System.Windows.Forms.ListBox
    Friend WithEvents scanwin As System.Windows.Forms.Timer
    Friend WithEvents proc_scan As System.Windows.Forms.ProgressBar

    ''' <summary>
    ''' SAPI voice object from the SpeechLib COM interop. It stays Nothing until the other part of
    ''' the class creates it, so calls such as Speak only work after it is assigned.
    ''' </summary>
    Dim voice As SpeechLib.SpVoice
    Dim driveLetters As String

#Region "Variables"
    ''' <summary>
    ''' Typed as Object, so member calls on it are late-bound and resolved at run time, which
    ''' compiles only with Option Strict Off.
    ''' </summary>
    Private protection As Object
    Private read As String
#End Region

    ''' <summary>
    ''' Win32 return codes of GetDriveType. 2 marks a removable drive and 5 an optical drive, while
    ''' other codes include 3 for fixed disks.
    ''' </summary>
    Private Const DRIVE_REMOVABLE As Integer = 2
    Private Const DRIVE_CDROM As Integer = 5

    ''' <summary>
    ''' A threading timer runs its callback on a thread-pool thread, not the UI thread, so any
    ''' control access from that callback needs Invoke or BeginInvoke. Holding it in a field keeps
    ''' it referenced so the garbage collector does not reclaim it while it runs.
    ''' </summary>
    Private myTimer As System.Threading.Timer
    ''' <summary>
    ''' Kept at class level so a position stored by one mouse handler can be read by a later one.
    ''' </summary>
    Dim MouseDownX As Integer
    Dim MouseDownY As Integer
    ''' <summary>
    ''' Passing -1 for both sizes asks Windows to trim the process working set, paging memory out.
    ''' The sizes are declared as Integer, so nothing above Integer.MaxValue can be passed.
    ''' </summary>
    Declare Function SetProcessWorkingSetSize Lib "kernel32.dll" (ByVal process As IntPtr, ByVal minimumWorkingSetSize As Integer, ByVal maximumWorkingSetSize As Integer) As Integer

    ''' <summary>
    ''' Auto picks the Unicode or ANSI entry point by platform. wParam and lParam are Integer here,
    ''' so only 32-bit values fit, and the meaning of the return value depends on msg.
    ''' </summary>
    Declare Auto Function SendMessage Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer

    ''' <summary>
    ''' ANSI entry point, so the strings are marshaled as ANSI. A returned value greater than 32
    ''' means success, and 32 or less is an error code.
    ''' </summary>
    Declare Function ShellExecuteA Lib "shell32.dll" (ByVal hWnd As IntPtr, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As IntPtr

    ''' <summary>
    ''' Expects a root path with a trailing backslash, such as C:\. It returns 0 when the type
    ''' cannot be determined and 1 when the path is not a valid root.
    ''' </summary>
    Private Declare Function GetDriveType Lib "kernel32" Alias "GetDriveTypeA" _
         (ByVal nDrive As String) As Integer

    ''' <summary>
    ''' Fills lpBuffer with null-terminated root strings followed by one extra null, and returns the
    ''' number of characters written, not counting that final null. With drives C and D, the buffer
    ''' holds C:\, a null, D:\ and a null, so 4 + 4 = 8 is returned. If nBufferLength is too small,
    ''' nothing is written and the required size is returned instead, so the caller must pre-size
    ''' the string and compare the result with its length.
    ''' </summary>
    Private Declare Function GetLogicalDriveStrings Lib "kernel32" Alias "GetLogicalDriveStringsA" _
         (ByVal nBufferLength As Integer, ByVal lpBuffer As String) As Integer

End Class
