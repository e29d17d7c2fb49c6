' Stand-in for Kodama.Mail.Smtp, an outside mail library that can't be had here.
' Only the members that lordatix (hs_mail, hs_err) calls; the mail goes out through
' System.Net.Mail.SmtpClient.
Imports System.Net.Mail

Namespace Kodama.Mail
    Public Class Smtp
        Public Enum MailAuth
            no
            yes
            ESMTPAuth
        End Enum

        Public Property From As String = ""
        Public Property [To] As String = ""
        Public Property Subject As String = ""
        Public Property Body As String = ""
        Public Property Login As String = ""
        Public Property Password As String = ""
        Public Property Port As Integer = 25
        Public Property Auth As MailAuth = MailAuth.no
        Private ReadOnly _host As String

        Public Sub New(ByVal host As String)
            _host = host
        End Sub

        ''' <summary>Sends the mail; 0 when the server took it. A failure throws, as the callers expect.</summary>
        Public Function Send() As Integer
            Using msg As New MailMessage(From, [To])
                msg.Subject = Subject
                msg.Body = Body
                msg.SubjectEncoding = System.Text.Encoding.UTF8
                msg.BodyEncoding = System.Text.Encoding.UTF8
                Using client As New SmtpClient(_host, Port)
                    If Auth <> MailAuth.no Then
                        client.Credentials = New System.Net.NetworkCredential(Login, Password)
                    End If
                    client.Timeout = 60000
                    client.Send(msg)
                End Using
            End Using
            Return 0
        End Function
    End Class
End Namespace
