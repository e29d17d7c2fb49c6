' Starts minimized and runs order-mail analysis on a background worker, using a mail client bound
' to the main form passed in. Errors from the worker appear in a message box, and the button and
' double-click show the default f_main instance.
Imports System.ComponentModel
Public Class f_service
    Public _mainFroem As f_main
    Public cli_mailClient As cl_mailClient
    Public Sub New(ByRef patFrom As f_main)

        InitializeComponent()
        _mainFroem = patFrom
    End Sub

    Private Sub f_service_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Created here, before RunWorkerAsync, because DoWork uses it as soon as the worker
        ' starts.
        cli_mailClient = New cl_mailClient(_mainFroem)
        Me.WindowState = FormWindowState.Minimized
        bgw_resvMail.RunWorkerAsync()
    End Sub

    Private Sub bt_showMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_showMain.Click
        f_main.Show()
    End Sub

    Private Sub bgw_resvMail_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgw_resvMail.DoWork
        cli_mailClient.getOrderMailAnaly(False, Nothing)
    End Sub

    Private Sub bgw_resvMail_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgw_resvMail.RunWorkerCompleted
        ' Runs on the UI thread once DoWork has finished.
        If e.Error IsNot Nothing Then
            MsgBox(e.Error.Message)
        End If
    End Sub

    Private Sub service_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles service.MouseDoubleClick
        f_main.Show()
        f_main.Focus()
    End Sub
End Class
