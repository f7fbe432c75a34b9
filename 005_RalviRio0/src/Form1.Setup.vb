' Sets up the form's shared state, a folder picker, two start flags, a process lookup, a hidden
' text box and a drag flag, and releases its designer components when disposed.
Imports System.ComponentModel
Imports System.Security
Imports System.Security.Permissions
Imports Microsoft.Win32

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Dim open As New FolderBrowserDialog
    Dim startcustom As Boolean = True
    Dim startsmart As Boolean = True
    ''' <summary>
    ''' The process lookup runs once, when each form instance is created, before the constructor
    ''' body.
    ''' </summary>
    Dim zata() As Process = Process.GetProcessesByName(My.Application.Info.DirectoryPath & "\xnlb")

    Private virusList As New System.Windows.Forms.TextBox
    Private IsFormBeingDragged As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary> 
    ''' Clean up any resources being used.
    ''' </summary>
    ''' <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(disposing As Boolean)
        Try
            ' Components are released only on an explicit dispose, not during finalization.
            If disposing AndAlso (Not components Is Nothing) Then
                components.Dispose()
            End If
        Finally
            ' The Finally block lets the base form dispose itself even if releasing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
