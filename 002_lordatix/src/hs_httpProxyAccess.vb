Option Strict On
Option Explicit On

Imports System.Net
Imports System.IO


''' <summary>
''' htp通信にpro隠す。
''' </summary>
Public Class hs_httpProxyAccess

    ''' <summary>
    ''' Each entry is the text found between &lt;ip&gt; tags and is passed as is to WebProxy.
    ''' </summary>
    Private _proxyList As List(Of String)
    Private _proxyListIndex As Integer = 0

    ''' <summary>
    ''' The auto methods read from this index, so it must stay below _proxyList.Count or the next
    ''' call throws before any request.
    ''' </summary>
    Public Property proxyListIndex As Integer
        Get
            Return _proxyListIndex
        End Get
        Set(value As Integer)
            _proxyListIndex = value
        End Set
    End Property

    ''' <summary>
    ''' Member names are sent as the area code. Members are numbered 0 to 238 in this order, and
    ''' getProxyList_rnd picks by number, so inserting or reordering changes which codes are
    ''' reached. GetName returns Nothing for a number no member has.
    ''' </summary>
    Public Enum e_cuntCode
        BN     '       ブルネイ
        BT     '       ブータン
        CC     '       ココス諸島
        CN     '       中国
        HK     '       香港
        ID     '       インドネシア
        JP     '       日本
        KH     '       カンボジア
        KP     '       北朝鮮
        KR     '       韓国
        LA     '       ラオス
        LK     '       スリランカ
        MM     '       ミャンマー
        MN     '       モンゴル
        MO     '       マカオ
        MV     '       モルジブ
        NP     '       ネパール
        PH     '       フィリピン
        PK     '       パキスタン
        SG     '       シンガポール
        TH     '       タイ
        TP     '       東チモール
        TW     '       台湾
        VN     '       ベトナム
        AC     '       アセンション島
        AO     '       アンゴラ
        BF     '       ブルキナファソ
        BI     '       ブルンジ
        BJ     '       ベナン
        BW     '       ボツワナ
        CD     '       コンゴ民主共和国
        CF     '       中央アフリカ
        CG     '       コンゴ共和国
        CI     '       コートジボアール
        CM     '       カメルーン
        CV     '       カーボベルデ
        DJ     '       ジブチ
        DZ     '       アルジェリア
        EG     '       エジプト
        EH     '       西サハラ
        ER     '       エリトリア
        ET     '       エチオピア
        GA     '       ガボン
        GH     '       ガーナ
        GM     '       ガンビア
        GN     '       ギニア
        GQ     '       赤道ギニア
        GW     '       ギニアビサウ
        HM     '       ハード島/マクドナルド諸島
        IO     '       イギリス領インド洋地域
        KE     '       ケニア
        KM     '       コモロ
        LR     '       リベリア
        LS     '       レソト
        LY     '       リビア
        MA     '       モロッコ
        MG     '       マダガスカル
        ML     '       マリ
        MR     '       モーリタニア
        MU     '       モーリシャス
        MW     '       マラウィ
        MZ     '       モザンビーク
        NA     '       ナミビア
        NE     '       ニジェール
        NG     '       ナイジェリア
        RE     '       レユニオン
        RW     '       ルワンダ
        SC     '       セーシェル
        SD     '       スーダン
        SH     '       セントヘレナ
        SL     '       シエラレオネ
        SN     '       セネガル
        SO     '       ソマリア
        ST     '       サントメ・プリンシペ
        SZ     '       スワジランド
        TD     '       チャド
        TF     '       フランス領極南地域
        TG     '       トーゴ
        TN     '       チュニジア
        TZ     '       タンザニア
        UG     '       ウガンダ
        YT     '       マヨット
        ZA     '       南アフリカ
        ZM     '       ザンビア
        ZW     '       ジンバブエ
        AQ     '       南極
        BV     '       ブーベ島
        AD     '       アンドラ
        AL     '       アルバニア
        AT     '       オーストリア
        AX     '       オーランド
        BA     '       ボスニアヘルツェゴビナ
        BE     '       ベルギー
        BG     '       ブルガリア
        CH     '       スイス
        CS     '       セルビア・モンテネグロ
        CY     '       キプロス
        CZ     '       チェコ
        DE     '       ドイツ
        DK     '       デンマーク
        EE     '       エストニア
        ES     '       スペイン
        FI     '       フィンランド
        FO     '       フェロー諸島
        FR     '       フランス
        FX     '       フランス本土
        GB     '       イギリス
        GG     '       ガーンジー
        GI     '       ジブラルタル
        GL     '       グリーンランド
        GR     '       ギリシャ
        HR     '       クロアチア
        HU     '       ハンガリー
        IE     '       アイルランド
        IM     '       マン島
        IT     '       イタリア
        JE     '       ジャージー
        LI     '       リヒテンシュタイン
        LT     '       リトアニア
        LU     '       ルクセンブルク
        LV     '       ラトビア
        MC     '       モナコ
        MK     '       マケドニア
        MT     '       マルタ
        NL     '       オランダ
        NO     '       ノルウェー
        PL     '       ポーランド
        PT     '       ポルトガル
        RO     '       ルーマニア
        SE     '       スウェーデン
        SI     '       スロベニア
        SJ     '       スバルバル諸島
        SK     '       スロバキア
        SM     '       サンマリノ
        UK     '       イギリス
        VA     '       バチカン
        YU     '       ユーゴスラビア
        AM     '       アルメニア
        AZ     '       アゼルバイジャン
        GE     '       グルジア
        KG     '       キルギスタン
        KZ     '       カザフスタン
        MD     '       モルドバ
        RU     '       ロシア連邦
        TJ     '       タジキスタン
        TM     '       トルクメニスタン
        UA     '       ウクライナ
        UZ     '       ウズベキスタン
        AU     '       オーストラリア
        CK     '       クック諸島
        CX     '       クリスマス島
        FJ     '       フィジー
        FM     '       ミクロネシア連邦
        GU     '       グアム
        KI     '       キリバス
        MH     '       マーシャル諸島
        MP     '       北マリアナ諸島
        NC     '       ニューカレドニア
        NF     '       ノーフォーク島
        NR     '       ナウル
        NU     '       ニウエ
        NZ     '       ニュージーランド
        PF     '       仏領ポリネシア
        PG     '       パプアニューギニア
        PM     '       サンピエール島/ミクロン
        PN     '       ピトケアン島
        PW     '       パラオ
        SB     '       ソロモン諸島
        TK     '       トケラウ
        TV     '       ツバル
        UM     '       合衆国領有小島
        VU     '       バヌアツ
        WF     '       ワリス/フトゥナ諸島
        WS     '       サモア
        AE     '       アラブ首長国連邦
        AF     '       アフガニスタン
        BH     '       バーレーン
        IL     '       イスラエル
        IQ     '       イラク
        IR     '       イラン
        JO     '       ヨルダン
        KW     '       クウェート
        LB     '       レバノン
        OM     '       オマーン
        PS     '       パレスチナ
        QA     '       カタール
        SA     '       サウジアラビア
        SY     '       シリア
        TR     '       トルコ
        YE     '       イエメン
        AG     '       アンティグア・バーブーダ
        AI     '       アンギラ
        AN     '       オランダ領アンティル
        AR     '       アルゼンチン
        AW     '       アルバ
        BB     '       バルバドス
        BM     '       バミューダ
        BO     '       ボリビア
        BR     '       ブラジル
        BS     '       バハマ
        BZ     '       ベリーズ
        CL     '       チリ
        CO     '       コロンビア
        CR     '       コスタリカ
        CU     '       キューバ
        DM     '       ドミニカ国
        EC     '       エクアドル
        FK     '       フォークランド諸島
        GD     '       グレナダ
        GF     '       フランス領ギアナ
        GP     '       グアドループ
        GS     '       サウス・ジョージア・サウス・サンドイッチ諸島
        GT     '       グアテマラ
        GY     '       ガイアナ
        HN     '       ホンジュラス
        HT     '       ハイチ
        JM     '       ジャマイカ
        KN     '       セントクリストファー・ネイビス
        KY     '       ケイマン諸島
        LC     '       セントルシア
        MQ     '       マルティニーク
        MS     '       モントセラト
        MX     '       メキシコ
        NI     '       ニカラグア
        PA     '       パナマ
        PE     '       ペルー
        PR     '       プエルトリコ
        PY     '       パラグアイ
        SR     '       スリナム
        SV     '       エルサルバドル
        TC     '       タークス・カイコス諸島
        TT     '       トリニダード・トバゴ
        UY     '       ウルグアイ
        VC     '       セントビンセントおよびグレナディーン諸島
        VE     '       ベネズエラ
        VG     '       ヴァージン諸島（英）
        VI     '       ヴァージン諸島（米）
        CA     '       カナダ
        US     '       合衆国
    End Enum
    ''' <summary>
    ''' The list passed in is kept by reference, so later changes by the caller are seen here.
    ''' Nothing makes the constructor fetch the list for JP page 1 over the network. An empty list
    ''' makes every fetch throw when it indexes it.
    ''' </summary>
    Public Sub New(ByVal proxyList As List(Of String))

        _proxyList = proxyList
        _proxyListIndex = 0
        If IsNothing(proxyList) Then
            getProxyList()
        End If
    End Sub
    ''' <summary>
    ''' プロキシーリスト取得
    ''' </summary>
    Public Sub getProxyList(Optional ByVal page As Integer = 1, Optional ByVal cuntryCode As String = "JP")

        Dim aakkL As Dictionary(Of String, String)
        Dim sc As String

        sc = hs_html.getHtmlSouce("http://www.getproxy.jp/proxyapi?ApiKey=YOUR_API_KEY&area=" & cuntryCode & "&sort=requesttime&orderby=asc&page=" & page.ToString, "utf-8")

        ' The greedy .* stops only at a line end, so each <ip> element must sit on its own line.
        aakkL = hs_regx.maches_allGroupName(sc, "<ip>(?<ip>.*)</ip>", "ip")
        ' The old list is dropped even when the response holds no <ip> element, which leaves the
        ' list empty.
        _proxyList = New List(Of String)
        For Each kv As KeyValuePair(Of String, String) In aakkL
            _proxyList.Add(kv.Value)
        Next

    End Sub
    ''' <summary>
    ''' プロキシーリスト取得ランダム
    ''' </summary>
    Public Sub getProxyList_rnd()

        'ランダムcod
        Dim _cuntryCode As String = System.Enum.GetName(GetType(hs_httpProxyAccess.e_cuntCode), hs_string.creRandamNum(239, 0))
        ' The area and the page are both picked at random on every call.
        Dim page As Integer = hs_string.creRandamNum(10, 0)
        Dim aakkL As Dictionary(Of String, String)
        Dim sc As String

        sc = hs_html.getHtmlSouce("http://www.getproxy.jp/proxyapi?ApiKey=YOUR_API_KEY&area=" & _cuntryCode & "&sort=requesttime&orderby=asc&page=" & page.ToString, "utf-8")

        aakkL = hs_regx.maches_allGroupName(sc, "<ip>(?<ip>.*)</ip>", "ip")
        _proxyList = New List(Of String)
        For Each kv As KeyValuePair(Of String, String) In aakkL
            _proxyList.Add(kv.Value)
        Next

        ' An empty result calls this again with a new random area and page, so it returns only
        ' after some response yields at least one address.
        If _proxyList.Count = 0 Then
            getProxyList_rnd()
        End If
    End Sub

    ''' <summary>
    ''' ソースヒを読み込む。
    ''' </summary>
    ''' <param name="url">取得したいHTMLソースのURL</param>
    ''' <param name="encString">取得したいhtmlの文字コード　デフォルトEUC</param>
    Public Function getHtmlSouce_munProxy(ByVal url As String, Optional proxyIndex As Integer = -1, Optional ByVal encString As String = "EUC-JP") As String
        ' An unknown encoding name throws here, before any request is made.
        Dim enc As _
            System.Text.Encoding = _
            System.Text.Encoding.GetEncoding(encString)
        'urlから、HttpWebRequestのインスタンスを作成する
        Dim req As System.Net.HttpWebRequest = _
            CType(System.Net.WebRequest.Create(url), _
                    System.Net.HttpWebRequest)
        Dim proxyNum As Integer = 0
        If proxyIndex = -1 Then
            ' -1 means a random entry. Any other value must be a valid index into _proxyList.
            proxyNum = hs_string.creRandamNum(_proxyList.Count - 1, 0)
        Else
            proxyNum = proxyIndex
        End If
        'プロキシを作成します
        Dim my_proxy As _
            System.Net.WebProxy = _
            New System.Net.WebProxy(_proxyList(proxyNum))
        req.Proxy = my_proxy
        req.Proxy = Nothing
        req.UserAgent = "Mozilla/4.0 (compatible; MSIE 6.0; Windows XP)"
        ' There is no retry here, so a failed request throws to the caller.
        Dim res As System.Net.WebResponse = req.GetResponse()

        Dim resStrm As System.IO.Stream = res.GetResponseStream()
        Dim sr As System.IO.StreamReader = New System.IO.StreamReader(resStrm, enc)

        getHtmlSouce_munProxy = sr.ReadToEnd()

        sr.Close()
        resStrm.Close()

        Return getHtmlSouce_munProxy

    End Function
    ''' <summary>
    ''' ソースヒを読み込む。
    ''' </summary>
    ''' <param name="url">取得したいHTMLソースのURL</param>
    ''' <param name="encString">取得したいhtmlの文字コード　デフォルトEUC</param>
    Public Function getHtmlSouce_autoProxy_jp(ByVal url As String, Optional ByVal encString As String = "EUC-JP") As String
        Dim enc As _
            System.Text.Encoding = _
            System.Text.Encoding.GetEncoding(encString)
        'urlから、HttpWebRequestのインスタンスを作成する
        Dim req As System.Net.HttpWebRequest = _
            CType(System.Net.WebRequest.Create(url), _
                    System.Net.HttpWebRequest)
        Dim proxyNum As Integer = 0
        ' Stays True only when GetResponse succeeds. The loop has no attempt limit.
        Dim iskaihi As Boolean = True
        'プロキシを作成します
        Dim my_proxy As _
            System.Net.WebProxy = _
            New System.Net.WebProxy(_proxyList(_proxyListIndex))
        req.Proxy = my_proxy
        req.Proxy = Nothing
        req.UserAgent = "Mozilla/4.0 (compatible; MSIE 6.0; Windows XP)"
        Dim res As System.Net.WebResponse = Nothing
        Dim resStrm As System.IO.Stream = Nothing
        Dim sr As System.IO.StreamReader
        Dim page As Integer = 1
        Do
            Try
                iskaihi = True
                res = req.GetResponse()
            Catch ex As Exception
                iskaihi = False
                ' Each failure moves to the next proxy. Past the last one the JP list is refetched
                ' and the index wraps to 0.
                _proxyListIndex = _proxyListIndex + 1
                If _proxyListIndex > _proxyList.Count - 1 Then
                    getProxyList(page, "JP")
                    _proxyListIndex = 0
                    ' The first refill asks for page 1 again. Later refills ask for pages 2 to 99,
                    ' then start over at 1.
                    If page >= 99 Then page = 1 Else page = page + 1
                End If
                req = Nothing
                ' A new request is built because an HttpWebRequest cannot be sent a second time
                ' after GetResponse.
                req = CType(WebRequest.Create(url), HttpWebRequest)
                my_proxy = New System.Net.WebProxy(_proxyList(_proxyListIndex))
                req.Proxy = my_proxy
            End Try
        Loop Until iskaihi = True
        resStrm = res.GetResponseStream()
        sr = New System.IO.StreamReader(resStrm, enc)

        getHtmlSouce_autoProxy_jp = sr.ReadToEnd()

        sr.Close()
        resStrm.Close()

        Return getHtmlSouce_autoProxy_jp

    End Function

    ''' <summary>
    ''' ソースヒを読み込む。
    ''' </summary>
    ''' <param name="url">取得したいHTMLソースのURL</param>
    ''' <param name="encString">取得したいhtmlの文字コード　デフォルトEUC</param>
    Public Function getHtmlSouce_autoProxy_rnd(ByVal url As String, Optional ByVal encString As String = "EUC-JP") As String
        Dim enc As _
            System.Text.Encoding = _
            System.Text.Encoding.GetEncoding(encString)
        'urlから、HttpWebRequestのインスタンスを作成する
        Dim req As System.Net.HttpWebRequest = _
            CType(System.Net.WebRequest.Create(url), _
                    System.Net.HttpWebRequest)
        Dim proxyNum As Integer = 0
        Dim iskaihi As Boolean = True
        'プロキシを作成します
        Dim my_proxy As _
            System.Net.WebProxy = _
            New System.Net.WebProxy(_proxyList(_proxyListIndex))
        req.Proxy = my_proxy
        req.Proxy = Nothing
        req.UserAgent = "Mozilla/4.0 (compatible; MSIE 6.0; Windows XP)"
        Dim res As System.Net.WebResponse = Nothing
        Dim resStrm As System.IO.Stream = Nothing
        Dim sr As System.IO.StreamReader
        Dim tryCount As Integer = 0
        Do
            Try
                iskaihi = True
                res = req.GetResponse()

            Catch ex As Exception
                ' Any message containing "404" ends the call with "" without trying other proxies.
                If hs_regx.isMaches(ex.Message, "404") Then
                    Return ""
                End If
                ' tryCount is checked before it is incremented, so at most 7 requests are sent:
                ' the first and 6 retries.
                If tryCount > 5 Then
                    Return ""
                End If
                tryCount = tryCount + 1
                iskaihi = False
                _proxyListIndex = _proxyListIndex + 1
                If _proxyListIndex > _proxyList.Count - 1 Then
                    ' A random area is fetched. _proxyListIndex is kept between calls, so the next
                    ' call starts at the proxy that last worked.
                    getProxyList_rnd()
                    _proxyListIndex = 0
                End If
                req = Nothing
                req = CType(WebRequest.Create(url), HttpWebRequest)
                my_proxy = New System.Net.WebProxy(_proxyList(_proxyListIndex))
                req.Proxy = my_proxy
            End Try
        Loop Until iskaihi = True
        resStrm = res.GetResponseStream()
        sr = New System.IO.StreamReader(resStrm, enc)

        getHtmlSouce_autoProxy_rnd = sr.ReadToEnd()

        sr.Close()
        resStrm.Close()

        Return getHtmlSouce_autoProxy_rnd

    End Function
End Class
