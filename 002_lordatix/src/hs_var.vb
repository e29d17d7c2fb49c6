''' <summary>
''' 変数・配列の変換
''' Two-dimensional arrays are laid out (column, record), as sql_dr_return returns them.
''' </summary>
Public Class hs_var

    ''' <summary>
    ''' target に delim を挟んで item を足す。空なら item だけ
    ''' </summary>
    Public Shared Sub cnvDelimString(ByRef target As String, ByVal item As String, ByVal delim As String)
        If target = "" Then
            target = item
        Else
            target = target & delim & item
        End If
    End Sub

    ''' <summary>
    ''' 条件に合うレコードだけを返す。cond(0,k)=列番号 (1,k)=比較方法 (2,k)=値。
    ''' 比較方法 0:一致 7:大文字小文字を区別せず一致 9:含む。該当なしは (0,0)="can"
    ''' </summary>
    Public Shared Function getArrayRowsFull(ByVal src As String(,), ByVal cond As String(,)) As String(,)
        Dim hits As New List(Of String())
        Dim i As Integer
        Dim k As Integer
        Dim isHit As Boolean
        For i = 0 To src.GetUpperBound(1)
            isHit = True
            For k = 0 To cond.GetUpperBound(1)
                Dim v As String = If(src(CInt(cond(0, k)), i), "")
                Dim c As String = If(cond(2, k), "")
                Select Case CInt(cond(1, k))
                    Case 7
                        isHit = String.Equals(v, c, StringComparison.OrdinalIgnoreCase)
                    Case 9
                        isHit = v.Contains(c)
                    Case Else
                        isHit = (v = c)
                End Select
                If Not isHit Then Exit For
            Next
            If isHit Then hits.Add(arry2_arry1_rec(src, i))
        Next
        If hits.Count = 0 Then
            Dim can(0, 0) As String
            can(0, 0) = "can"
            Return can
        End If
        Return cnvListToD2Array(hits)
    End Function

    Private Shared Function arry2_arry1_rec(ByVal src As String(,), ByVal rec As Integer) As String()
        Dim r(src.GetUpperBound(0)) As String
        For c As Integer = 0 To src.GetUpperBound(0)
            r(c) = src(c, rec)
        Next
        Return r
    End Function

    ''' <summary>
    ''' src(idx, *) を一次元配列で返す
    ''' </summary>
    Public Shared Function arry2_arry1(ByVal src As String(,), ByVal idx As Integer) As String()
        Dim r(src.GetUpperBound(1)) As String
        For i As Integer = 0 To src.GetUpperBound(1)
            r(i) = src(idx, i)
        Next
        Return r
    End Function

    ''' <summary>
    ''' レコードのリストを (列, レコード) の配列にする
    ''' </summary>
    Public Shared Function cnvListToD2Array(ByVal list As List(Of String())) As String(,)
        Dim cols As Integer = 0
        For Each rec As String() In list
            cols = Math.Max(cols, rec.Length)
        Next
        Dim r(cols - 1, list.Count - 1) As String
        For i As Integer = 0 To list.Count - 1
            For c As Integer = 0 To list(i).GetUpperBound(0)
                r(c, i) = list(i)(c)
            Next
        Next
        Return r
    End Function

    ''' <summary>
    ''' src(idx, *) を delim でつなぐ
    ''' </summary>
    Public Shared Function getArrayToString(ByVal src As String(,), ByVal idx As Integer, ByVal delim As String) As String
        Return getStringFromArray(arry2_arry1(src, idx), delim)
    End Function

    ''' <summary>
    ''' 配列を delim でつなぐ。空の配列は ""
    ''' </summary>
    Public Shared Function getStringFromArray(ByVal arr As String(), ByVal delim As String) As String
        If arr Is Nothing Then Return ""
        Return String.Join(delim, arr)
    End Function

    ''' <summary>
    ''' 配列を順につなぐ
    ''' </summary>
    Public Shared Function joinD1D1(ByVal parts As List(Of String())) As String()
        Dim r As New List(Of String)
        For Each p As String() In parts
            If p IsNot Nothing Then r.AddRange(p)
        Next
        Return r.ToArray
    End Function

    ''' <summary>
    ''' 一行の (列, 0) 配列を、列挙体の名前をキーにした辞書にする
    ''' </summary>
    Public Shared Function cnvOneRowD2ToDic(ByVal d2 As String(,), ByVal enumType As Type) As Dictionary(Of String, String)
        Dim dic As New Dictionary(Of String, String)
        For Each v As Object In [Enum].GetValues(enumType)
            dic([Enum].GetName(enumType, v)) = d2(CInt(v), 0)
        Next
        Return dic
    End Function

    ''' <summary>
    ''' 辞書を (0,i)=列名 (1,i)=値 の配列にする。isQuote で値を '' で囲み、isEscape で ' を重ねる
    ''' </summary>
    Public Shared Function cnvDicToD2(ByVal dic As Dictionary(Of String, String), ByVal isQuote As Boolean, ByVal isEscape As Boolean) As String(,)
        Dim r(1, dic.Count - 1) As String
        Dim i As Integer = 0
        For Each kv As KeyValuePair(Of String, String) In dic
            Dim v As String = If(kv.Value, "")
            If isEscape Then v = hs_sql.getSqlString(v)
            If isQuote Then v = "'" & v & "'"
            r(0, i) = kv.Key
            r(1, i) = v
            i += 1
        Next
        Return r
    End Function

    ''' <summary>
    ''' 辞書を WHERE 句 (列='値' and 列='値') にする。空の辞書は ""
    ''' </summary>
    Public Shared Function cnvDicToSql(ByVal dic As Dictionary(Of String, String), ByVal joinWord As String) As String
        Dim r As String = ""
        For Each kv As KeyValuePair(Of String, String) In dic
            cnvDelimString(r, kv.Key & "='" & hs_sql.getSqlString(kv.Value) & "'", " " & joinWord & " ")
        Next
        Return r
    End Function

    Public Shared Function getSqlString(ByVal s As String) As String
        Return hs_sql.getSqlString(s)
    End Function

    ''' <summary>
    ''' 入力値を数値にする。カンマと空白は除く。数値でなければ -1
    ''' </summary>
    Public Shared Function stringToNumeric_custom(ByVal v As Object) As Double
        If v Is Nothing OrElse IsDBNull(v) Then Return -1
        Dim s As String = v.ToString.Replace(",", "").Trim
        If Not IsNumeric(s) Then Return -1
        Return CDbl(s)
    End Function

    ''' <summary>
    ''' (列, レコード) の配列をレコード方向につなぐ
    ''' </summary>
    Public Shared Function joinD2arrayToD2arrayRow(ByVal parts As List(Of String(,))) As String(,)
        Dim recs As New List(Of String())
        For Each p As String(,) In parts
            For i As Integer = 0 To p.GetUpperBound(1)
                recs.Add(arry2_arry1_rec(p, i))
            Next
        Next
        Return cnvListToD2Array(recs)
    End Function
End Class
