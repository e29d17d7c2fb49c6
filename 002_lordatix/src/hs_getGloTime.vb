''' <summary>
''' Queries an NTP server for the time: a 48-byte request goes by UDP to port 123 of the host in
''' appSettings key ntpServer, or a fixed address if unset, and the reply fills a 51-byte buffer.
''' Bytes 40 to 43 form the whole seconds big-endian, fractions ignored, and subtracting 2208988800
''' moves the count from the 1900 to the 1970 epoch. Integer division and Mod then split it; for
''' example 3900000000 leaves 1691011200, that is 19571 days and 76800 seconds, so 21:20:00. A Date
''' is parsed from the epoch plus those days and that time, then moved nine hours ahead.
''' </summary>
Public Class hs_getGloTime
    ''' <summary>
    ''' 正確な時刻を返す、名古屋大学時間協力研究センタと同期という前提
    ''' Winsock（SOCK_DGRAM）は、NTP（sntp）に必要なプロトコルであるUDP通信を想定ししています。これはICMPをサポートしていないNTPサーバからの応答を試みるためのものです。
    ''' 注：このコードを使用して他のサーバに負担をかけないでください。各サーバにはクエリの最大速度があります。通常は1秒に1回のクエリです。  
    ''' </summary>
    ''' <returns>日付（世界標準時(UTC-0))）</returns>
    ''' <remarks></remarks>
    Public Shared Function DoSocketNTPTime() As Date
        '時刻設定リクエストサーバに送信
        Dim ntpServer As String = If(System.Configuration.ConfigurationManager.AppSettings("ntpServer"), "130.69.251.23") '名古屋大学時間協力研究センタ (.config の appSettings ntpServer で変更可)

        'Encoding用のオブジェクトを作成
        Dim enc As System.Text.Encoding =
            System.Text.Encoding.ASCII
        'SNTP用のパケットを用意する（大きさは48バイトでよい）
        Dim data(47) As Byte
        data(0) = 11
        '応答データは48バイト以上あるか調べる
        Dim data2(50) As Byte
        '文字列
        Dim getStr As String = Nothing
        'NTPサーバのIPアドレスを求める
        Dim hostEntry As System.Net.IPAddress =
            System.Net.Dns.Resolve(ntpServer).AddressList(0)
        'NTPサーバの123番ポートにつなぐソケットを作成
        Dim ipEnd As New System.Net.IPEndPoint(
            hostEntry, 123)
        Dim soc As New System.Net.Sockets.Socket(
            System.Net.Sockets.AddressFamily.InterNetwork,
            System.Net.Sockets.SocketType.Dgram,
            System.Net.Sockets.ProtocolType.Udp)

        Dim getTime As Integer
        Try
            'NTPインターネット標準時サーバを取得
            soc.Connect(ipEnd)
            '分散がなければ
            If soc.Connected = False Then '接続に失敗した時
                getStr = _
                    "Unable　to　connect　to　host"
                DoSocketNTPTime = getStr
                Exit Function
            End If

            '受信
            soc.Send(data)
            getTime = soc.Receive(data2)
        Finally
            soc.Close()
        End Try
        getStr = "Default　HTML　page　on　" +
            ntpServer + ":" + vbCrLf
        getStr += enc.GetString(data2, 0, getTime)

        '参考 https://support.microsoft.com/ja-jp/kb/200326

        '時間取得。40から4バイト（秒の整数部）で返す
        Dim vbd As Decimal = CDec(data2(40)) * 256 ^ 3 + CDec(data2(41)) * 256 ^ 2 + CDec(data2(42)) * 256 ^ 1 + CDec(data2(43))

        'エポックを引く
        vbd -= 2208988800L
        ' 基準時刻となる1970/01/01の後となった日数（2,085,978,496 / 86400）を返す
        Dim day As Decimal = vbd \ 86400

        '２１４８５年問題を考えると本来long
        '後となった日数（2,085,978,496 Mod 86400）を返す
        vbd = vbd Mod 86400
        Dim hour As Decimal = vbd \ 3600
        vbd = vbd Mod 3600
        Dim min As Decimal = vbd \ 60
        vbd = vbd Mod 60
        Dim sec As Decimal = vbd

        Dim gmt As Date = CDate(DateAdd("d", day, "1970/01/01") & "　" & hour & ":" & min & ":" & sec)
        gmt = DateAdd("h", 9, gmt)

        '戻り値
        DoSocketNTPTime = gmt
    End Function
End Class
