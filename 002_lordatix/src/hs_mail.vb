Imports System.Net.Mail
Imports System.Net
Imports Kodama.Mail

Public Class hs_mail

    ''' <summary>
    ''' Sends a plain-text body with an HTML alternative view, so clients that render HTML show
    ''' htmlBody and others show textBody. Returns 0 on success and -1 on any exception, including a
    ''' bad address, an invalid baseUrl or a non-numeric port.
    ''' </summary>
    Shared Function sendHtmlMail_multipart( _
        ByVal SmtpSer As String, _
        ByVal id As String, _
        ByVal pass As String, _
        ByVal From As String, _
        ByVal sendTo As String, _
        ByVal Subject As String, _
        ByVal htmlBody As String, _
        ByVal textBody As String, _
         Optional ByVal baseUrl As String = "", _
         Optional ByVal port As String = "25") As Integer

        Dim rslt As Integer = -1

        Try
            Dim msg As New MailMessage(From, sendTo)
            msg.IsBodyHtml = False
            msg.Body = textBody
            msg.Subject = Subject

            Dim av As AlternateView = AlternateView.CreateAlternateViewFromString( _
                        htmlBody, _
                        Nothing, _
                        System.Net.Mime.MediaTypeNames.Text.Html)

            ' The HTML part is Base64-encoded, so its long lines and non-ASCII text pass through
            ' mail servers unchanged.
            av.TransferEncoding = System.Net.Mime.TransferEncoding.Base64
            ' An empty baseUrl leaves BaseUri unset; otherwise relative links in the HTML resolve
            ' against it.
            If baseUrl <> "" Then
                av.BaseUri = New Uri(baseUrl)
            End If

            msg.AlternateViews.Add(av)

            Dim client As New SmtpClient(SmtpSer, port)
            client.Credentials = New System.Net.NetworkCredential(id, pass)

            ' SSL is always requested, so the server must accept it on the given port; the timeout
            ' is 60000 ms, which is one minute.
            client.EnableSsl = True
            client.Timeout = 60000
            client.Send(msg)
            rslt = 0
        Catch ex As Exception
            rslt = -1
        End Try

        Return rslt

    End Function

    ''' <summary>
    ''' Uses the same sending path as sendHtmlMail_multipart, but with a single HTML body and no
    ''' text fallback; it returns 0 or -1 the same way.
    ''' </summary>
    Shared Function sendHtmlMail( _
        ByVal SmtpSer As String, _
        ByVal id As String, _
        ByVal pass As String, _
        ByVal From As String, _
        ByVal sendTo As String, _
        ByVal Subject As String, _
        ByVal Body As String, _
        Optional ByVal port As String = "25") As Integer

        Dim rslt As Integer = -1
        Try

            Dim msg As New MailMessage(From, sendTo)
            msg.IsBodyHtml = True
            msg.Body = Body
            msg.Subject = Subject

            Dim client As New SmtpClient(SmtpSer, port)
            client.Credentials = New System.Net.NetworkCredential(id, pass)

            client.EnableSsl = True
            client.Timeout = 60000
            client.Send(msg)
            rslt = 0
        Catch ex As Exception
            rslt = -1
        End Try

        Return rslt
    End Function

    ''' <summary>
    ''' Sends Body to fixed addresses through a fixed server on port 587. The subject is the local
    ''' host name, so each message shows which machine sent it. No exception is caught here.
    ''' </summary>
    Shared Sub sendMail(ByVal Body As String)
        Dim mail As New Smtp("smtp.mail.yahoo.co.jp")
        mail.From = "mailsender@mail.example"
        mail.To = "recipient@mail.example"
        mail.Subject = Dns.GetHostName()
        mail.Body = Body
        mail.Auth = Smtp.MailAuth.yes
        ' The account is set at install in the program's .config (appSettings).
        mail.Login = System.Configuration.ConfigurationManager.AppSettings("mailSenderLogin")
        mail.Password = System.Configuration.ConfigurationManager.AppSettings("mailSenderPassword")
        mail.Port = 587
        mail.Send()
    End Sub

    Shared Function sendMail( _
        ByVal SmtpSer As String, _
        ByVal id As String, _
        ByVal pass As String, _
        ByVal From As String, _
        ByVal sendTo As String, _
        ByVal Subject As String, _
        ByVal Body As String, _
        Optional ByVal port As String = "25") As Integer

        Dim mail As New Smtp(SmtpSer)
        mail.From = From
        mail.To = sendTo
        mail.Subject = Subject
        mail.Body = Body
        mail.Port = port
        ' Authentication is turned off only when both id and pass are empty; if either is given,
        ' both are sent as the login.
        If id = "" AndAlso pass = "" Then
            mail.Auth = Smtp.MailAuth.no
        Else
            mail.Auth = Smtp.MailAuth.yes
            mail.Login = id
            mail.Password = pass
        End If

        ' Returns whatever the library's Send reports, unlike the 0 or -1 of the System.Net.Mail
        ' methods above.
        Return mail.Send

    End Function

    Shared Function sendMail( _
        ByVal From As String, _
        ByVal sendTo As String, _
        ByVal Subject As String, _
        ByVal Body As String, _
        Optional ByVal port As String = "25") As Integer

        ' Relays through an SMTP server on the local machine, with no authentication set.
        Dim mail As New Smtp("127.0.0.1")
        mail.From = From
        mail.To = sendTo
        mail.Subject = Subject
        mail.Body = Body
        mail.Port = port

        Return mail.Send
    End Function


End Class
