Imports MailKit.Net.Pop3
Imports MailKit.Security
Imports MimeKit

''' <summary>
''' POP3 受信 (MailKit)。1通は String() で (0)=UID (1)=差出人 (2)=宛先 (無ければ "-1") (3)=日時 (4)=件名 (5)=本文
''' </summary>
Public Class hs_mailRes
    Private _host As String
    Private _port As Integer
    Private _user As String
    Private _pass As String
    Private _authMode As String
    Private _ssl As Boolean
    Private _apop As Boolean
    ''' <summary>
    ''' 受信済みの UID。サーバーに残したメールを次の受信で取り込まない
    ''' </summary>
    Private _gotUids As New HashSet(Of String)

    Public Sub New(ByVal host As String, ByVal port As Integer, ByVal user As String, ByVal pass As String,
                   ByVal authMode As String, ByVal ssl As Boolean, ByVal apop As Boolean)
        _host = host
        _port = port
        _user = user
        _pass = pass
        _authMode = authMode
        _ssl = ssl
        _apop = apop
    End Sub

    Private Function connect() As Pop3Client
        Dim cl As New Pop3Client
        cl.Timeout = 60000
        cl.Connect(_host, _port, If(_ssl, SecureSocketOptions.SslOnConnect, SecureSocketOptions.None))
        ' APOP は指定時だけ使う。"AUTO" はサーバーが出す方式から選ぶ
        If Not _apop Then cl.AuthenticationMechanisms.Remove("APOP")
        If _authMode <> "AUTO" Then
            For Each m As String In cl.AuthenticationMechanisms.ToArray
                If m <> _authMode Then cl.AuthenticationMechanisms.Remove(m)
            Next
        End If
        cl.Authenticate(_user, _pass)
        Return cl
    End Function

    ''' <summary>
    ''' ログインしてメールの UID 一覧を返す。失敗は例外
    ''' </summary>
    Public Function getList() As List(Of String)
        Using cl As Pop3Client = connect()
            Dim uids As New List(Of String)
            If cl.Count > 0 Then uids.AddRange(cl.GetMessageUids())
            cl.Disconnect(True)
            Return uids
        End Using
    End Function

    ''' <summary>
    ''' 全メールを取得する。isDelete で受信後サーバーから削除、isNewOnly で受信済みを除く。
    ''' 接続・ログインの失敗は SocketException
    ''' </summary>
    Public Function getAllmail(ByVal isDelete As Boolean, ByVal isNewOnly As Boolean) As List(Of String())
        Dim res As New List(Of String())
        Dim cl As Pop3Client
        Try
            cl = connect()
        Catch ex As Exception When TypeOf ex Is AuthenticationException OrElse TypeOf ex Is Pop3ProtocolException OrElse
                                   TypeOf ex Is Pop3CommandException OrElse TypeOf ex Is System.IO.IOException
            Throw New Net.Sockets.SocketException(CInt(Net.Sockets.SocketError.NotConnected))
        End Try
        Using cl
            Dim uids As IList(Of String) = If(cl.Count > 0, cl.GetMessageUids(), New List(Of String))
            For i As Integer = 0 To uids.Count - 1
                If isNewOnly AndAlso _gotUids.Contains(uids(i)) Then Continue For
                Dim msg As MimeMessage = cl.GetMessage(i)
                Dim m(5) As String
                m(0) = uids(i)
                m(1) = If(msg.From.Mailboxes.Select(Function(a) a.Address).FirstOrDefault, "")
                m(2) = If(msg.To.Mailboxes.Select(Function(a) a.Address).FirstOrDefault, "-1")
                m(3) = msg.Date.LocalDateTime.ToString
                m(4) = If(msg.Subject, "")
                m(5) = If(msg.TextBody, If(msg.HtmlBody, ""))
                res.Add(m)
                _gotUids.Add(uids(i))
                If isDelete Then cl.DeleteMessage(i)
            Next
            cl.Disconnect(True)
        End Using
        Return res
    End Function
End Class
