''' <summary>
''' Checks form input strings (zip code shape, date, URL, phone characters, e-mail shape) and checks
''' edited values against DataTable column limits. check_edit_data walks a field/value array and
''' calls checkmaxlength for each row, stopping at the first value whose byte count in code page 932
''' exceeds that column's MaxLength.
''' </summary>
Public Class hs_check
    Shared Function isZipCode(ByVal s As String) As Boolean
        s = Trim(s)
        ' After trimming, accepts three digits, an optional hyphen, then four digits; "123-4567"
        ' and "1234567" pass, while "12-34567" fails.
        If System.Text.RegularExpressions.Regex.IsMatch(s, "^[0-9]{3}[\-]?[0-9]{4}$") Then
            Return True
        Else
            Return False
        End If
    End Function
    Shared Function dayConvCheck(ByVal val As String, ByVal reVal As String) As String
        ' A parseable date comes back through CDate and then the implicit String return, so its
        ' text follows the current culture; anything else returns reVal unchanged.
        If IsDate(val) Then Return CDate(val)
        Return reVal
    End Function
    Shared Function urlCheck(url As String) As Boolean
        '正規表現オブジェクトの作成
        Dim r As New System.Text.RegularExpressions.Regex( _
                              "([^="":\s]+:)?//[^\s""]+")

        'URLかどうか調べる
        Return r.IsMatch(url)
    End Function

    Shared Function phone_number_check(ByVal s As String) As Boolean
        ' Empty input counts as valid; otherwise every character must be a digit or '-'.
        If s = "" Then Return True
        Dim i As Integer
        Dim onemozi As String
        For i = 1 To Len(s)
            onemozi = Mid(s, i, 1)
            If Not (onemozi >= "0" AndAlso onemozi <= "9") Then
                If Not (onemozi = "-") Then
                    Return False
                End If
            End If
        Next
        Return True
    End Function
    Shared Function e_mail_check(ByVal s As String) As Boolean
        If s = "" Then Return True
        ' Only checks that '@' and '.' each appear somewhere, in any order.
        If s.IndexOf("@") = -1 OrElse s.IndexOf(".") = -1 Then
            Return False
        Else
            Return True
        End If
    End Function
    Shared Function check_edit_data(ByVal dt As DataTable, ByVal arry(,) As String) As Boolean
        Dim cnt As Integer
        For cnt = 0 To arry.GetUpperBound(0)
            If Not checkmaxlength(arry(cnt, 0), arry(cnt, 1), dt) Then
                MsgBox("値　" & arry(cnt, 1) & "は文字数がオーバーしています。")

                Return False
            End If
        Next
        Return True
    End Function
    Shared Function checkmaxlength(ByVal fildname As String, ByVal value As String, ByVal dt As DataTable) As Boolean

        Dim dc As System.Data.DataColumn = dt.Columns(fildname)
        Dim byteCount As Integer = System.Text.Encoding.GetEncoding(932).GetByteCount(value)
        ' A negative MaxLength means the column has no limit.
        If dc.MaxLength >= 0 AndAlso byteCount > dc.MaxLength Then
            Return False
        End If
        Return True
    End Function
End Class
