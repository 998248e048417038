Imports System.ComponentModel

Public Class WaitDialog
    Public doWorkHandler As DoWorkEventHandler

    Public Sub New(ByVal doWorkHandler As DoWorkEventHandler)
        MyBase.New()

        InitializeComponent()

        Me.doWorkHandler = doWorkHandler
    End Sub

    Private Sub BackgroundWorker1_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        ProgressBar1.Value = e.ProgressPercentage
    End Sub

    ''' <summary>
    ''' Closing here ends the wait dialog when the work finishes. Work that threw closes it with Abort, which
    ''' ShowDialog returns to the caller.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        If e.Error IsNot Nothing Then Me.DialogResult = DialogResult.Abort
        Me.Close()
    End Sub

    ''' <summary>
    ''' Work starts only once the dialog is visible. Shown fires once per instance, so the handler
    ''' is added and the worker started once.
    ''' </summary>
    Private Sub waitDlg_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        AddHandler BackgroundWorker1.DoWork, doWorkHandler
        BackgroundWorker1.RunWorkerAsync()
    End Sub
End Class
