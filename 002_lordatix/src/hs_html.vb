' Pulls pieces out of HTML with regular expressions: CSS background URLs, img src URLs, tags, href
' values and plain URLs. It also strips or replaces tags, downloads pages as text, and cuts out
' text between markers. The ...WithPlace functions, getTags and getHrefs return a Hashtable keyed
' by the match position as a string, and Hashtable enumeration does not follow those positions.
' dalTagsFromTable works on getTags' result and removes tags by text replacement. The URL-only
' getHtmlSouce decodes the page as EUC-JP first. If a charset declaration is found, it fetches the
' page again through the encoding overload.
Imports System.Text.RegularExpressions
Imports System.Net
Imports System.Text

Public Class hs_html
    '正規表現オブジェクトの作成
    Shared Function getcssBgUrlWithPlace(ByVal inputString As String) As Hashtable
        Dim r As Regex
        ' CR and LF are removed first, so the index keys refer to positions in the joined text,
        ' not in inputString. In the pattern, the URL is either quoted (the same quote character
        ' must close it, via \k<quot>) or an unquoted run up to whitespace or '>'. Both forms land
        ' in the "url" group, and the closing ')' must be followed by a space or ';'.
        Dim str As String = inputString.Replace(ControlChars.Cr, "").Replace(ControlChars.Lf, "")
        'パターンを指定（background-image）
        Dim pattern As String = "background-image:\s*url[(](?:(?<quot>[""'])(?<url>.*?)\k<quot>|(?<url>[^\s>]+))[)]( |;)"

        'Regexオブジェクトの作成
        r = New Regex(pattern, RegexOptions.IgnoreCase Or RegexOptions.Compiled)

        'パターンを解析
        Dim m As Match = r.Match(str)

        ' Each match starts at a different index, so using the index string as key keeps every
        ' match; callers get both the position (key) and the Match (value).
        Dim h As New Hashtable
        '次のMatchオブジェクトを取得（キャプチャリテキストがなくなるまで繰り返す）
        While m.Success()
            '表示・キーは出現位置を文字列にした物　なにも比較する条件がないので大きさがそのまま（こうしないとアドレスが重複する）
            h.Item(CStr(m.Index)) = m

            m = m.NextMatch()
        End While
        Return h
    End Function
    Shared Function getImgSrcUrlWithPlace(ByVal inputString As String) As Hashtable
        Dim r As Regex
        ' As in getCssBgUrlWithPlace, positions are counted without CR/LF. The src value must be
        ' followed by a space or '>', so <img src="a.png"> yields url "a.png" at the index of
        ' "<img".
        Dim str As String = inputString.Replace(ControlChars.Cr, "").Replace(ControlChars.Lf, "")
        'パターンを指定（imgタグ）
        Dim pattern As String = "<img\s+[^>]*src\s*=\s*(?:(?<quot>[""'])(?<url>.*?)\k<quot>|(?<url>[^\s>]+))( |>)"
        'Regexオブジェクトの作成
        r = New Regex(pattern, RegexOptions.IgnoreCase Or RegexOptions.Compiled)

        'パターンを解析
        Dim m As Match = r.Match(str)

        Dim h As New Hashtable
        '次のMatchオブジェクトを取得（キャプチャリテキストがなくなるまで繰り返す）
        While m.Success()
            '表示・キーは出現位置を文字列にした物　なにも比較する条件がないので大きさがそのまま（こうしないとアドレスが重複する）
            h.Item(CStr(m.Index)) = m

            m = m.NextMatch()
        End While
        Return h
    End Function

    Shared Function getImgSrcUrl(ByVal sorce As String) As Generic.List(Of String)
        Dim selectD As Generic.List(Of String) = New Generic.List(Of String)
        ' Same img pattern as getImgSrcUrlWithPlace, but here line breaks stay in the text and
        ' Singleline lets a quoted value span lines.
        Dim pattern As String = "<img\s+[^>]*src\s*=\s*(?:(?<quot>[""'])(?<url>.*?)\k<quot>|(?<url>[^\s>]+))( |>)"
        Dim options As RegexOptions = RegexOptions.IgnoreCase Or _
           RegexOptions.Singleline
        For Each m As Match In Regex.Matches(sorce, pattern, options)
            ' Only the url group text is kept, in document order, duplicates included.
            selectD.Add(m.Groups("url").Value)
        Next m

        Return selectD
    End Function
    ''' <summary>
    ''' With isTableDel True, deletes the opening and closing tags whose names are listed in
    ''' tagTable; with False, deletes every tag except those. Names are matched with Like against
    ''' "&lt;name*&gt;" and "&lt;/name&gt;". The "*" also takes longer names, so "b" matches
    ''' "&lt;br&gt;" and "&lt;body class=x&gt;" as well as "&lt;b&gt;".
    ''' </summary>
    Shared Function dalTagsFromTable(ByVal sorce As String, ByVal tagTable As String(), Optional isTableDel As Boolean = True) As String
        ' CR/LF are kept so that each tag's text, even when it spans lines, is found verbatim when
        ' it is replaced in sorce.
        Dim h As Hashtable = getTags(sorce, True)
        Dim tagStr As String = ""
        Dim tagEnd As String = ""
        Dim delList As List(Of String) = New List(Of String)
        Dim nextFlg As Boolean = False
        If isTableDel Then
            For Each i As String In tagTable
                If i = "" Then Continue For
                tagStr = "<" & i & "*>"
                tagEnd = "</" & i & ">"
                ' delList records tag texts already removed for the current name; a repeated
                ' identical tag is skipped because Replace already removed all its copies.
                delList.Clear()
                For Each m As DictionaryEntry In h
                    If delList.Count <> 0 AndAlso delList.Contains(m.Value.ToString) Then
                        '無視する
                    Else
                        If m.Value.ToString.ToString Like tagStr OrElse m.Value.ToString.ToString Like tagEnd Then
                            ' Replace removes every occurrence of this exact tag text in sorce,
                            ' not only the one at this match's position.
                            sorce = Replace(sorce, m.Value.ToString.ToString, "")
                            delList.Add(m.Value.ToString.ToString)
                        End If
                    End If
                Next
            Next
        Else
            For Each m As DictionaryEntry In h
                If delList.Count <> 0 AndAlso delList.Contains(m.Value.ToString) Then
                    '無視する
                Else
                    ' nextFlg stays True only when the tag matches none of the non-empty names in
                    ' tagTable, and only then is it deleted.
                    nextFlg = True
                    For Each i As String In tagTable
                        If i = "" Then Continue For
                        tagStr = "<" & i & "*>"
                        tagEnd = "</" & i & ">"
                        If m.Value.ToString Like tagStr OrElse m.Value.ToString Like tagEnd Then
                            nextFlg = False
                            Exit For
                        End If
                    Next
                    If nextFlg Then
                        sorce = Replace(sorce, m.Value.ToString, "")
                        delList.Add(m.Value.ToString)
                    End If
                End If
            Next
        End If

        Return sorce
    End Function
    Shared Function getTags(ByVal inputString As String, Optional ByVal keepCrLf As Boolean = False) As Hashtable
        '正規表現オブジェクトの作成
        Dim r As System.Text.RegularExpressions.Regex
        ' Unless keepCrLf is set, positions refer to the text with CR and LF removed.
        Dim str As String = If(keepCrLf, inputString, inputString.Replace(ControlChars.Cr, "").Replace(ControlChars.Lf, ""))
        'htmlタグ全般取得
        Dim pattern As String = "<(""[^""]*""|'[^']*'|[^'"">])*>"

        ' The pattern is '<', then any mix of double-quoted runs, single-quoted runs or characters
        ' other than quotes and '>', then '>'. A '>' inside quotes therefore does not end the tag,
        ' and <a title="x>y"> is one match.
        r = New System.Text.RegularExpressions.Regex( _
                               pattern, _
                               System.Text.RegularExpressions.RegexOptions.IgnoreCase Or _
                               System.Text.RegularExpressions.RegexOptions.Compiled)

        'パターンを解析
        Dim m As System.Text.RegularExpressions.Match = r.Match(str)

        Dim h As Hashtable = New Hashtable
        '次のMatchオブジェクトを取得（キャプチャリテキストがなくなるまで繰り返す）
        While m.Success()
            '表示・キーは出現位置を文字列にした物　なにも比較する条件がないので大きさがそのまま（こうしないとアドレスが重複する）
            h.Item(CStr(m.Index)) = m


            m = m.NextMatch()
        End While
        Return h
    End Function
    Shared Function getHrefs(ByVal inputString As String) As Hashtable
        '正規表現オブジェクトの作成
        Dim r As System.Text.RegularExpressions.Regex
        Dim str As String = inputString
        ' The value is taken from double quotes, single quotes or an unquoted non-whitespace run;
        ' all three forms fill group 1.
        Dim pattern As String = "href\s*=\s*(?:""(?<1>[^""]*)""|'(?<1>[^']*)'|(?<1>\S+))"

        r = New System.Text.RegularExpressions.Regex( _
                               pattern, _
                               System.Text.RegularExpressions.RegexOptions.IgnoreCase Or _
                               System.Text.RegularExpressions.RegexOptions.Compiled)

        'パターンを解析
        Dim m As System.Text.RegularExpressions.Match = r.Match(str)

        ' Unlike the other collectors, the key is the index of the value itself (group 1) and the
        ' stored item is that Group, not the whole Match.
        Dim h As Hashtable = New Hashtable
        '次のMatchオブジェクトを取得（キャプチャリテキストがなくなるまで繰り返す）
        While m.Success()
            '表示・キーは出現位置を文字列にした物　なにも比較する条件がないので大きさがそのまま（こうしないとアドレスが重複する）
            h.Item(CStr(m.Groups(1).Index)) = m.Groups(1)
            m = m.NextMatch()
        End While
        Return h
    End Function
    '文字コードを指定してページを取得し、文字列で返す
    Shared Function getHtmlSouce(ByVal url As String, ByVal encString As String) As String


        ' GetEncoding throws for an unknown name before any request is sent; the auto-detecting
        ' overload relies on this in its Try.
        Dim myEncoding As Encoding = System.Text.Encoding.GetEncoding(encString)

        'WebRequestの作成
        Dim wrq As HttpWebRequest = DirectCast(WebRequest.Create(url), HttpWebRequest)

        ' With Proxy set to Nothing, the request goes out directly, without any system proxy.
        wrq.Proxy = Nothing
        wrq.UserAgent = "Mozilla/4.0 (compatible; MSIE 6.0; Windows XP)"
        'URLにアクセスする
        Using wres As WebResponse = wrq.GetResponse()
            'ResponseStreamを取得
            Dim resStream As System.IO.Stream = wres.GetResponseStream()
            Dim html As String
            Using sr As New System.IO.StreamReader(resStream, myEncoding)
                'すべてを読み取る
                html = sr.ReadToEnd()
                sr.Close()
            End Using

            resStream.Close()

            Return html
        End Using
    End Function
    '文字コードを自動で判別し、ページを取得し、文字列で返す
    Shared Function getHtmlSouce(ByVal url As String, Optional ByVal isAutoEnc As Boolean = True) As String


        ' EUC-JP is the first-pass decoding in both branches, and the only one when isAutoEnc is
        ' False.
        Dim myEncoding As Encoding = System.Text.Encoding.GetEncoding("EUC-JP")

        'WebRequestの作成
        Dim wrq As HttpWebRequest = DirectCast(WebRequest.Create(url), HttpWebRequest)

        wrq.Proxy = Nothing
        wrq.UserAgent = "Mozilla/4.0 (compatible; MSIE 6.0; Windows XP)"
        'URLにアクセスする
        Dim wres As WebResponse = wrq.GetResponse()
        'ResponseStreamを取得
        Dim resStream As System.IO.Stream = wres.GetResponseStream()
        If isAutoEnc Then
            Dim html As String
            Dim sr As New System.IO.StreamReader(resStream, myEncoding)
            'すべてを読み取る
            html = sr.ReadToEnd()
            sr.Close()

            resStream.Close()
            ' Takes the first "charset=", optionally quoted, with a lazy value up to ';', a quote
            ' or the end of the text. For content="text/html; charset=Shift_JIS" the cs group is
            ' "Shift_JIS".
            If hs_regx.isMaches(html, "charset=[""']?(?<cs>.*?)(;|[""']|\z)", _
                               RegexOptions.IgnoreCase Or _
                               RegexOptions.Compiled Or _
                               RegexOptions.Singleline) Then
                Dim enc As String = hs_regx.maches_GroupName(html, "charset=[""']?(?<cs>.*?)(;|[""']|\z)", "cs", _
                                      RegexOptions.IgnoreCase Or _
                                      RegexOptions.Compiled Or _
                                      RegexOptions.Singleline)
                Try
                    ' The page is downloaded a second time and decoded with the declared charset.
                    Return getHtmlSouce(url, enc)
                Catch ex As Exception
                    ' If that name is unknown or the second request fails, the EUC-JP text becomes
                    ' the function result, and it is returned when the function ends.
                    getHtmlSouce = html
                End Try
            Else
                '指定しない場合　EUC-JPを返す
                Return html
            End If
        Else

            Dim html As String
            Dim sr As New System.IO.StreamReader(resStream, myEncoding)
            'すべてを読み取る
            html = sr.ReadToEnd()
            sr.Close()
            resStream.Close()
            Return html
        End If


    End Function

    ''' <summary>
    ''' Returns the text between the first kaisi found at or after the first kijyun (or from the
    ''' start when kijyun is empty) and the next syuuryou after it; otherwise it returns the fixed
    ''' failure text. For sorce "id=&lt;b&gt;42&lt;/b&gt;", kaisi "&lt;b&gt;" and syuuryou
    ''' "&lt;/b&gt;", kaisi_start_REAL is 4 and kaisi_end is 9, so Mid(sorce, 7, 2) gives "42".
    ''' </summary>
    Shared Function serchString(sorce As String, kaisi As String, syuuryou As String, Optional ByVal kijyun As String = "") As String
        Dim val As String = "取得失敗"
        ' This Like pre-check needs kaisi and then syuuryou somewhere in sorce; characters such as
        ' *, ?, # or [ in them act as Like pattern characters.
        If sorce Like "*" & kaisi & "*" & syuuryou & "*" Then
            Dim kaisi_start As Integer = 1
            If kijyun <> "" Then kaisi_start = InStr(sorce, kijyun)
            If kaisi_start = 0 Then Return val
            Dim kaisi_start_REAL As Integer = InStr(kaisi_start, sorce, kaisi)
            Dim kaisi_end As Integer = InStr(kaisi_start_REAL + Len(kaisi), sorce, syuuryou)

            ' Both searches must succeed, since a kaisi found only after kijyun may lack a
            ' following syuuryou.
            If kaisi_start_REAL > 0 AndAlso kaisi_end > 0 Then val = Mid(sorce, kaisi_start_REAL + Len(kaisi), kaisi_end - kaisi_start_REAL - Len(kaisi))
        End If
        Return val
    End Function
    Shared Function serchString(sorce As String, kaisi As String, syuuryou As String, jyun As Integer, Optional ByVal kijyun As String = "") As String
        Dim val As String = "取得失敗"
        If sorce Like "*" & kaisi & "*" & syuuryou & "*" Then
            Dim kaisi_start As Integer = 1
            If kijyun <> "" Then
                kaisi_start = InStr(sorce, kijyun)
                If kaisi_start = 0 Then Return val

                ' Moves to the jyun-th occurrence of kijyun, each search starting one past the
                ' previous hit; jyun 1 or less keeps the first, and jyun has no effect when kijyun
                ' is empty.
                For count As Integer = 1 To jyun - 1
                    kaisi_start = InStr(kaisi_start + 1, sorce, kijyun)
                    If kaisi_start = 0 Then Return val
                Next

            End If
            Dim kaisi_start_REAL As Integer = InStr(kaisi_start, sorce, kaisi)
            Dim kaisi_end As Integer = InStr(kaisi_start_REAL + Len(kaisi), sorce, syuuryou)

            If kaisi_start_REAL > 0 AndAlso kaisi_end > 0 Then val = Mid(sorce, kaisi_start_REAL + Len(kaisi), kaisi_end - kaisi_start_REAL - Len(kaisi))
        End If
        Return val
    End Function
    Shared Function getHtmlInURLNonCrLf(ByVal html As String) As String()
        ' An optional scheme (characters other than '=', '"', ':' or whitespace, then ':')
        ' followed by "//" and a run up to whitespace or '"'. "//cdn/x.js" without a scheme also
        ' matches.
        Dim regex As Regex = New Regex("([^="":\s]+:)?//[^\s""]+")

        '2. 配列の大きさを取得(全文を一括取得できない)＋単体取得)
        Dim array(regex.Matches(html).Count() - 1) As String

        '3. TableDetailの生成
        Dim tmp As Integer = 0

        ' The array was sized from a first Matches call; with no matches its upper bound is -1 and
        ' an empty array comes back.
        For Each m As Match In regex.Matches(html)
            array(tmp) = m.Value
            tmp += 1
        Next m
        Return array
    End Function
    Shared Function getHtmlInURL(ByVal html As String) As String()
        '1. 正規表現オブジェクト取得
        Dim regex As Regex = New Regex("([^="":\s]+:)?//[^\s""]+")

        '2. 配列の大きさを取得(全文を一括取得できない)＋単体取得)
        Dim array(regex.Matches(html).Count() - 1) As String

        '3. TableDetailの生成
        Dim tmp As Integer = 0

        For Each m As Match In regex.Matches(html)
            ' Unlike getHtmlInURLNonCrLf, each URL gets CRLF appended, so joining the array yields
            ' one URL per line.
            array(tmp) = m.Value + vbCrLf
            tmp += 1
        Next m
        Return array
    End Function
    Shared Function repTag(ByVal html As String, ByVal ar(,) As String) As String
        Dim cnt As Integer = 0
        ' ar is 2 by n: row 0 holds the search texts and row 1 their replacements. Pairs apply in
        ' column order, so later pairs see the output of earlier ones.
        For cnt = 0 To ar.GetUpperBound(1)
            html = Replace(html, ar(0, cnt), ar(1, cnt))
        Next
        Return html
    End Function
    Shared Function delTag(ByVal html As String) As String
        Dim re1 As New Regex("<(no)?script.*?script>", _
                RegexOptions.IgnoreCase Or _
                RegexOptions.Singleline)
        Dim re2 As New Regex("<.*?>", _
                            RegexOptions.Singleline)
        ' Script and noscript blocks go first, contents included, up to the first "script>";
        ' removing tags first would leave script bodies behind as plain text.
        html = re1.Replace(html, "")
        ' The lazy "<.*?>" ends at the first '>', even inside a quoted attribute.
        html = re2.Replace(html, "")
        Return html
    End Function
    Shared Function delTagVer2(ByVal html As String, Optional ByVal LFDel As Boolean = False, Optional ByVal brToLF As Boolean = False) As String
        If LFDel Then
            html = html.Replace(ControlChars.Cr, "").Replace(ControlChars.Lf, "")
        End If
        If brToLF Then
            ' Only these three exact casings become line breaks; other forms such as "<br />" are
            ' removed later as ordinary tags.
            html = Replace(html, "<br>", vbCrLf)
            html = Replace(html, "<BR>", vbCrLf)
            html = Replace(html, "<Br>", vbCrLf)
        End If
        ' The same quote-aware tag pattern as getTags, so a '>' inside an attribute value does not
        ' cut a tag short.
        Dim re2 As New Regex("<(""[^""]*""|'[^']*'|[^'"">])*>", _
                           RegexOptions.IgnoreCase Or _
                           RegexOptions.Singleline)
        html = re2.Replace(html, "")
        Return html
    End Function

End Class
