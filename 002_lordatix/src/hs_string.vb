' String helpers: fixed-width cutting and padding, random numbers and alphanumeric keys,
' byte-based substrings on Shift_JIS bytes, and text file reading and writing in shift_jis by
' default. getTable reads a file through textInArray and splits each line once at the delimiter
' into a two-row key/value array. setTable and setTable_res turn such an array back into lines
' through hs_var.cnvDelimString, and setTable writes the result with textOut.
Imports System.Text.RegularExpressions

Public Class hs_string
    Shared Function getEcliString(ByVal dataString As String, ByVal maxLength As Integer) As String
        ' Longer strings become maxLength-3 characters plus "...", so the result is exactly
        ' maxLength long; "abcdefgh" with 6 gives "abc...". Shorter strings are padded with spaces
        ' to maxLength.
        If dataString.Length > maxLength Then
            dataString = Left(dataString, maxLength - 3)
            dataString += "..."
        Else
            dataString = dataString.PadRight(maxLength)
        End If
        Return dataString
    End Function
    Shared Function creRandamNum(ByVal lngUpper As Integer, ByVal lngLower As Integer) As Integer
        Dim lngRnd As Integer
        lngLower = lngLower
        lngUpper = lngUpper
        ' Rnd is in [0,1), so the product lies in [lngLower, lngUpper); assigning it to an Integer
        ' rounds it before hs_math.ToRoundUp runs.
        lngRnd = (lngUpper - lngLower) * Rnd() + lngLower
        creRandamNum = hs_math.ToRoundUp(lngRnd, 0)
    End Function
    'ファイルから配列を作る
    Shared Function getTable(ByVal filePath As String, Optional ByVal dlim As String = ",") As String(,)
        Dim tmpArrayS As String()
        Dim tmpArrayD(,) As String
        Dim lineString As String
        Dim mpCount As Integer
        '文字列をメモリへ読み込み
        Dim m As String() = textInArray(filePath)
        If m.Length = 0 Then Return Nothing

        ' Row 0 holds keys and row 1 holds values, one column per file line; this is the layout
        ' setTable and repTag read.
        ReDim tmpArrayD(1, m.GetUpperBound(0))
        mpCount = 0
        For Each lineString In m
            ' The limit of 2 keeps later delimiters inside the value, so "a,b,c" gives key "a" and
            ' value "b,c".
            tmpArrayS = Split(lineString, dlim, 2)
            tmpArrayD(0, mpCount) = tmpArrayS(0)
            tmpArrayD(1, mpCount) = tmpArrayS(1)
            mpCount += 1
        Next
        Return tmpArrayD
    End Function
    'ファイルへ配列を書き込む
    Shared Sub setTable(ByVal sorce(,) As String, ByVal filePath As String, Optional ByVal dlim As String = ",")
        Dim tmp As String = ""
        Dim cnt As Integer = 0
        For cnt = 0 To sorce.GetUpperBound(1)
            ' Each column becomes one "key, dlim, value" line, joined with CRLF.
            hs_var.cnvDelimString(tmp, sorce(0, cnt) & dlim & sorce(1, cnt), vbCrLf)
        Next
        textOut(filePath, tmp, "shift_jis")
    End Sub
    Shared Function setTable_res(ByVal sorce(,) As String, Optional ByVal dlim As String = ",") As String
        Dim tmp As String = ""
        Dim cnt As Integer = 0
        For cnt = 0 To sorce.GetUpperBound(1)
            hs_var.cnvDelimString(tmp, sorce(0, cnt) & dlim & sorce(1, cnt), vbCrLf)
        Next
        Return tmp
    End Function
    '指定バイト数のデーターを返す
    Public Shared Function LeftB(ByVal stTarget As String, ByVal iByteSize As Integer) As String
        ' Byte positions are 1-based, so LeftB("abcde", 3) gives "abc".
        Return MidB(stTarget, 1, iByteSize)
    End Function

    '指定開始位置より開始する文字列を返す
    Public Shared Function MidB(ByVal stTarget As String, ByVal iStart As Integer) As String
        Dim cSJIS As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")
        Dim bytChars As Byte() = cSJIS.GetBytes(stTarget)
        ' Takes from byte iStart to the end: "abcde" with iStart 2 takes 4 bytes starting at
        ' offset 1 and gives "bcde".
        Return cSJIS.GetString(bytChars, iStart - 1, bytChars.Length - iStart + 1)
    End Function

    Public Shared Function MidB(ByVal stTarget As String, ByVal iStart As Integer, ByVal iByteSize As Integer) As String
        Dim cSJIS As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")
        Dim bytChars As Byte() = cSJIS.GetBytes(stTarget)
        Return cSJIS.GetString(bytChars, iStart - 1, iByteSize)
    End Function

    '右端より指定バイト分の文字を返す
    Public Shared Function RightB(ByVal stTarget As String, ByVal iByteSize As Integer) As String
        Dim cSJIS As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")
        Dim bytChars As Byte() = cSJIS.GetBytes(stTarget)
        ' Decodes the last iByteSize bytes of the Shift_JIS form.
        Return cSJIS.GetString(bytChars, bytChars.Length - iByteSize, iByteSize)
    End Function

    'バイト数の計算
    Public Shared Function LenB(ByVal stTarget As String) As Integer
        'バイト数を返す
        Return System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(stTarget)
    End Function
    '指定した文字列で挟まれる文字列の削除
    Shared Function delStringPatrn(ByVal sorce As String, ByVal patrnStart As String, ByVal patrnEnd As String) As String
        '文字列の削除パターン
        Dim rep1 As New Regex(patrnStart & ".*?" & patrnEnd, _
                RegexOptions.Singleline)
        ' patrnStart and patrnEnd are pasted in as regex text, so metacharacters in them act as
        ' pattern syntax. Each shortest span between them is removed, across lines thanks to
        ' Singleline.
        Return rep1.Replace(sorce, "")
    End Function
    Shared Function CreateRandomString(ByVal intKeyLen As Integer) As String
        Dim strResult As String = ""
        Dim strKey As String = ""
        While Len(strKey) < intKeyLen
            ' RollDice(75) yields 1 to 75, so adding 47 gives character codes 48 to 122.
            ' Characters outside 0-9, A-Z and a-z are dropped and drawn again until intKeyLen
            ' characters are kept; intKeyLen of 0 or less returns an empty string.
            Dim tmpKeyCd As String = CStr(Chr(RollDice(75) + 47))
            Dim Key_Code As String = tmpKeyCd
            Select Case Key_Code
                Case "0" To "9"
                Case "A" To "Z"
                Case "a" To "z"
                Case Else
                    Continue While
            End Select
            strKey += tmpKeyCd
        End While
        strResult = strKey
        Return strResult
    End Function

    Private Shared Function RollDice(ByVal NumSides As Integer) As Integer
        Dim b(0) As Byte
        Dim r As New System.Security.Cryptography.RNGCryptoServiceProvider()
        r.GetBytes(b)

        Dim roll As Integer
        roll = System.Convert.ToInt32(b(0))

        ' One random byte from 0 to 255, taken Mod NumSides and plus 1, gives a value from 1 to
        ' NumSides.
        Return roll Mod NumSides + 1
    End Function
    Public Shared Function randamString() As String
        ' GetRandomFileName gives a random name in 8.3 form, dot included.
        Return System.IO.Path.GetRandomFileName
    End Function
    '配列へ高速で読み込む
    Public Shared Function textInArray(ByVal path As String) As String()
        '読み込むファイルのパス
        Dim refFile As String = path
        'テキストファイルの読み込み。文字コードをSJISに指定して開く
        Return System.IO.File.ReadAllLines(refFile, System.Text.Encoding.GetEncoding("shift_jis"))
    End Function
    '文字列ファイルの読み込み
    Public Shared Function textIn(ByVal path As String, Optional ByVal encd As String = "shift_jis") As String
        '読み込むファイルのパス
        Dim refFile As String = path
        'テキストファイルの読み込み。文字コードを指定して開く
        Return System.IO.File.ReadAllText(refFile, System.Text.Encoding.GetEncoding(encd))
    End Function
    'テキストファイルへ文字列を書き込む
    Public Shared Sub textOutOver(ByVal path As String, ByVal tex As String)
        '書き込むファイルが既に存在している場合は、ファイルに追記する
        '書き込むファイルが存在しない場合は、新しくファイルを作成する
        System.IO.File.AppendAllText(path, tex, System.Text.Encoding.GetEncoding("shift_jis"))
    End Sub
    'テキストファイルへの書き込み
    Public Shared Sub textOut(ByVal path As String, ByVal tex As String, Optional ByVal encd As String = "shift_jis")
        'すべてのデータをファイルに書き込んでから閉じる (上書き)
        System.IO.File.WriteAllText(path, tex, System.Text.Encoding.GetEncoding(encd))
        '書き込むファイルが既に存在している場合は、上書きする
        '書き込むファイルが存在しない場合は、新しくファイルを作成する

    End Sub
    ''' <summary>
    ''' Same logic as hs_html.serchString without jyun: the text between kaisi and the next
    ''' syuuryou, searched from the first kijyun, or the fixed failure text.
    ''' </summary>
    Public Shared Function serchString(sorce As String, kaisi As String, syuuryou As String, Optional ByVal kijyun As String = "") As String
        Dim val As String = "取得失敗"
        If sorce Like "*" & kaisi & "*" & syuuryou & "*" Then
            Dim kaisi_start As Integer = 1
            If kijyun <> "" Then kaisi_start = InStr(sorce, kijyun)
            If kaisi_start = 0 Then Return val
            Dim kaisi_start_REAL As Integer = InStr(kaisi_start, sorce, kaisi)
            Dim kaisi_end As Integer = InStr(kaisi_start_REAL + Len(kaisi), sorce, syuuryou)

            If kaisi_start_REAL > 0 AndAlso kaisi_end > 0 Then val = Mid(sorce, kaisi_start_REAL + Len(kaisi), kaisi_end - kaisi_start_REAL - Len(kaisi))
        End If
        Return val
    End Function
End Class
