' Shows the user an unexpected exception in Japanese and, if they agree, emails its type, message
' and stack trace to a fixed address through the Kodama.Mail SMTP library, tagged with the
' machine's host name. One err overload fills the shared msg text and shows a caller-supplied
' dialog form. After the dialog closes, it reads the user's choice from the shared switch field,
' where 1 means send. The other overload asks with an OK/Cancel message box. Both routes call
' err_send only when the user accepts.
#Region "windows api"
Imports System.Net.Mail
#End Region
Public Class hs_err
    Public Shared msg As String
    Public Shared switch As Integer = 0
    Public Sub err(ByVal form_me As Form, ByVal form_da As Form, ByVal ex As Exception)
        ' Reset first so a dialog that closes without setting switch counts as "do not send".
        switch = 0
        Dim d_form As Form
        msg = "予期しないエラーが発生しました。" _
            & vbNewLine & vbNewLine & ex.GetType.ToString _
            & vbNewLine & vbNewLine & ex.Message _
            & vbNewLine & vbNewLine _
             & "エラー情報を送信しますか？" _
             & vbNewLine & vbNewLine & "(送信は専用サーバーを介し社内データ等は一切送信されません。)"
        d_form = New Form
        d_form = form_da
        ' Modal with form_me as owner; form_da is disposed once it closes, so a caller must pass a
        ' fresh dialog instance on every call.
        d_form.ShowDialog(form_me)
        d_form.Dispose()

        ' Only 0 and 1 are handled; any other value the dialog leaves shows no message at all.
        Select Case switch
            Case Is = 0
                MsgBox("ご迷惑をお掛けして申し訳ありません。")
            Case Is = 1
                err_send(ex)
                MsgBox("送信しました。ご迷惑をお掛けして申し訳ありません。")
        End Select

        ' Cleared again so a stale 1 cannot trigger a send on the next call.
        switch = 0
    End Sub

    Public Sub err(ByVal ex As Exception)
        Dim siteikan As Long

        siteikan = MsgBox("予期しないエラーが発生しました。" _
            & vbNewLine & vbNewLine & ex.GetType.ToString _
            & vbNewLine & vbNewLine & ex.Message _
            & vbNewLine & vbNewLine _
             & "エラー情報を送信しますか？" _
             & vbNewLine & vbNewLine & "(送信は専用サーバーを介し社内データ等は一切送信されません。)", MsgBoxStyle.OkCancel, "エラー発生")

        ' MsgBox returns OK as 1 and Cancel as 2; closing the box with Esc also returns Cancel.
        Select Case siteikan
            Case Is = 1
                err_send(ex)
                MsgBox("送信しました。ご迷惑をお掛けして申し訳ありません。")
            Case Is = 2
                MsgBox("ご迷惑をお掛けして申し訳ありません。")
        End Select

    End Sub

    Public Sub err_send(ByVal ex_d As Exception)

        Dim smtp As New Kodama.Mail.Smtp("smtp.mail.yahoo.co.jp")
        smtp.From = "errorreport@mail.example"
        smtp.To = "support@mail.example"
        ' The host name goes in both subject and body so reports from different machines can be
        ' told apart.
        smtp.Subject = "エラー発生" & System.Net.Dns.GetHostName()
        smtp.Body = System.Net.Dns.GetHostName() & vbNewLine & vbNewLine _
                  & ex_d.GetType.ToString & vbNewLine & vbNewLine _
                  & ex_d.Message & vbNewLine & vbNewLine _
                  & ex_d.StackTrace


        smtp.Auth = Kodama.Mail.Smtp.MailAuth.ESMTPAuth  ' 送信する際に認証が必要なとき設定
        ' The account is set at install in the program's .config (appSettings).
        smtp.Login = System.Configuration.ConfigurationManager.AppSettings("errorReportLogin")
        smtp.Password = System.Configuration.ConfigurationManager.AppSettings("errorReportPassword")

        ' Nothing here catches failures, so an error in Send propagates out of err to its caller.
        smtp.Send()
    End Sub
End Class
