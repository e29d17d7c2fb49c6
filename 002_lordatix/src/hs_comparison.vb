' Static helpers for comparing values and for counting or adjusting calendar days. Several date
' routines send a DateTime through Format(…, "d") and back to drop its time part. They then step
' one day at a time with DateAdd and treat a day as Sunday when WeekdayName(…, True) returns "日",
' the short Japanese name, so Sunday detection depends on a Japanese culture. Holiday arrays
' passed in are normalised and sorted in place, so callers see their own arrays changed. Other
' members build difference lists, pick the larger or smaller of two values, and convert between
' minute counts and "X時間Y分" text.
Imports System.Windows.Forms
Imports System
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports System.Data.OleDb
Imports Microsoft.VisualBasic
Public Class hs_comparison
    '2つの配列、異なる項目を出力
    Public Shared Function arry_arry(ByVal ar1() As Integer, ByVal ar2() As Integer) As String()
        ' Collects, in ar1 order, each element of ar1 that equals no element of ar2, joins them
        ' with commas and splits them back into strings. Duplicates in ar1 are kept: ar1 {1,2,2,3}
        ' with ar2 {3} gives {"1","2","2"}. When nothing is left, Split of the empty string gives
        ' a single empty element rather than an empty array.
        Dim same_item As String = ""   '異なる要素の一覧
        Dim first_in As Integer = 0    '最初の追加か
        Dim j, i As Integer
        j = 0
        first_in = 0
        For Each f As Integer In ar1
            For Each s As Integer In ar2
                '共通の要素が見つかった
                If f = s Then
                    j = 1
                    Exit For
                End If
            Next s

            If j = 0 Then
                '最初の追加
                If first_in = 0 Then
                    same_item = same_item & f
                    first_in = 1
                Else
                    same_item = same_item & "," & f
                End If
            End If
            ' Resetting the match flag before the next ar1 element keeps one match from hiding
            ' every later element.
            j = 0
        Next f
        arry_arry = Split(same_item, ",")
    End Function
    ''' <summary>2つの配列、異なる項目を出力
    ''' </summary>
    Public Shared Function arry_arry(ByVal ar1() As String, ByVal ar2() As String) As String()
        ' Same walk as the Integer overload, using string equality; an ar1 element that itself
        ' contains a comma comes back as several elements after the final Split.
        Dim same_item As String = ""   '異なる要素の一覧
        Dim first_in As Integer = 0    '最初の追加か
        Dim j, i As Integer
        j = 0
        first_in = 0
        For Each f As String In ar1
            For Each s As String In ar2
                '共通の要素が見つかった
                If f = s Then
                    j = 1
                    Exit For
                End If
            Next s

            If j = 0 Then
                '最初の追加
                If first_in = 0 Then
                    same_item = same_item & f
                    first_in = 1
                Else
                    same_item = same_item & "," & f
                End If
            End If
            j = 0
        Next f
        arry_arry = Split(same_item, ",")
    End Function
    ''' <summary>大きい方の値を返す</summary>
    ''' <param name="int1">比較値１</param>
    ''' <param name="int2">比較値２</param>
    Public Shared Function comparison_int_max(ByVal int1 As Integer, ByVal int2 As Integer)
        ' On a tie int1 is returned.
        If int1 >= int2 Then
            return int1
        Else
            return int2
        End If
    End Function
    ''' <summary>小さい方の値を返す</summary>
    ''' <param name="int1">比較値１</param>
    ''' <param name="int2">比較値２</param>
    Public Shared Function comparison_int_min(ByVal int1 As Integer, ByVal int2 As Integer)
        ' On a tie int1 is returned.
        If int1 <= int2 Then
            return int1
        Else
            return int2
        End If
    End Function
    ''' <summary>大きい方の値を返す</summary>
    ''' <param name="day1">比較値１</param>
    ''' <param name="day2">比較値２</param>
    Public Shared Function comparison_day_max(ByVal day1 As DateTime, ByVal day2 As DateTime)
        ' The comparison includes the time of day; equal values return day1.
        If day1 >= day2 Then
            return day1
        Else
            return day2
        End If
    End Function
    ''' <summary>小さい方の値を返す</summary>
    ''' <param name="day1">比較値１</param>
    ''' <param name="day2">比較値２</param>
    Public Shared Function comparison_day_min(ByVal day1 As DateTime, ByVal day2 As DateTime)
        If day1 <= day2 Then
            return day1
        Else
            return day2
        End If
    End Function
    ''' <summary>
    ''' period
    ''' </summary>
    ''' <param name="day_min">期間ｽﾀｰﾄ</param>
    ''' <param name="day_max">期間ｴﾝﾄﾞ</param>
    ''' <param name="day_comparison">比較値</param>
    Public Shared Function period_day(ByVal day_min As Date, ByVal day_max As Date, ByVal day_comparison As Date) As Boolean
        ' True when the comparison date lies between start and end, inclusive, judged on the
        ' values hs_day.cnvDayToSir gives for the three dates; a start later than the end always
        ' gives False.
        Dim s, e, h As Integer
        s = hs_day.cnvDayToSir(day_min)
        e = hs_day.cnvDayToSir(day_max)
        h = hs_day.cnvDayToSir(day_comparison)
        If s <= h And h <= e Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' 休日でないことのチェック
    ''' </summary>
    Public Shared Function h_d_kakunin(ByVal d As DateTime) As DateTime
        ' The round trip through the short-date string drops the time part, leaving midnight of
        ' the same day.
        d = Format(d, "d")
        ' Moves forward while the day is Sunday; Monday follows, so at most one step is taken.
        Do While (WeekdayName(Weekday(d), True) = "日")
            d = DateAdd("d", 1, d)
        Loop
        Return d
    End Function
    ''' <summary>
    ''' dH 仕様
    ''' d
    ''' </summary>
    Public Shared Function h_d_kakunin(ByVal d As DateTime, ByVal h_d() As DateTime) As DateTime
        d = Format(d, "d")
        ' Holiday entries are stripped of their time and sorted in place, so the caller's array is
        ' changed.
        For i As Integer = 0 To UBound(h_d)
            h_d(i) = Format(h_d(i), "d")
        Next
        System.Array.Sort(h_d) ''昇順にソート
        ' Repeats until one pass finds d neither a Sunday nor a listed holiday. A hit moves d one
        ' day and restarts, so a run such as a listed Saturday, then Sunday, then a listed Monday
        ' is skipped as a whole.
        Do
            '日曜日でない
            Do While (WeekdayName(Weekday(d), True) = "日")
                d = DateAdd("d", 1, d)
            Loop
            '休日でない
            Dim h_d_m As DateTime
            For Each h_d_m In h_d
                If h_d_m = d Then
                    d = DateAdd("d", 1, d)
                    ' Continue Do checks the new day for Sunday again before the holidays are
                    ' scanned once more.
                    Continue Do
                End If
            Next
            Exit Do
        Loop
        Return d
    End Function
    ''' <summary>休日の日数を返す</summary>
    ''' <param name="min_d">対象期間初</param>
    ''' <param name="max_d">対象期間終</param>
    ''' <param name="h_d">無視休日ｼﾌﾄ[]</param>
    Public Shared Function h_day(ByVal min_d As Date, ByVal max_d As Date, ByVal h_d() As Date) As Integer
        ' Counts the days from min_d to max_d inclusive that are Sunday or listed in h_d. A listed
        ' Sunday counts once, because the list is only checked on non-Sundays. A Monday-to-Sunday
        ' week with one listed Wednesday gives 2; min_d after max_d gives 0.
        Dim day_no As Integer = 0
        Dim date_m As Date = Format(min_d, "d")
        max_d = Format(max_d, "d")
        For i As Integer = 0 To UBound(h_d)
            h_d(i) = Format(h_d(i), "d")
        Next
        System.Array.Sort(h_d) ''昇順にソート
        Do Until date_m > max_d

            If WeekdayName(Weekday(date_m), True) = "日" Then
                '日曜日のとき
                day_no += 1
            Else
                Dim h_d_m As DateTime
                For Each h_d_m In h_d
                    If h_d_m = date_m Then
                        day_no += 1
                        Exit For
                    End If
                Next
            End If
            date_m = DateAdd("d", 1, date_m)
        Loop
        h_day = day_no
    End Function
    ''' <summary>休日の日数を返す</summary>
    ''' <param name="min_d">対象期間初</param>
    ''' <param name="max_d">対象期間終</param>
    Public Shared Function h_day(ByVal min_d As Date, ByVal max_d As Date) As Integer
        ' Counts only the Sundays in the inclusive range.
        Dim day_no As Integer = 0
        Dim date_m As Date = Format(min_d, "d")
        max_d = Format(max_d, "d")
        Do Until date_m > max_d
            If WeekdayName(Weekday(date_m), True) = "日" Then
                '日曜日のとき
                day_no += 1
            End If
            date_m = DateAdd("d", 1, date_m)
        Loop
        h_day = day_no
    End Function
    ''' <summary>分に変換する</summary>
    ''' <param name="s">○時間●分</param>
    Public Shared Function jikan_hun(ByVal s As String) As Integer
        ' Parses text such as "2時間30分": removing "分" and splitting on "時間" gives {"2","30"}, so
        ' the result is 2*60+30 = 150. Text without "時間", or with an empty or non-numeric part,
        ' throws inside the Try and yields 0.
        Try
            s = Trim(s)
            s = Replace(s, "分", "")

            Dim ss(1) As String
            ss = Split(s, "時間")
            jikan_hun = CType(ss(0), Integer) * 60 + CType(ss(1), Integer)
        Catch ex As Exception
            jikan_hun = 0
        End Try

    End Function
    ''' <summary>文字列に変換する</summary>
    ''' <param name="i">分</param>
    Public Shared Function hun_jikan(ByVal i As Integer) As String
        ' Inverse of jikan_hun: integer division gives the hours and Mod the remaining minutes, so
        ' 150 gives "2時間" and 30, which hs_math.ToRoundUp formats before "分".
        hun_jikan = i \ 60 & "時間" & hs_math.ToRoundUp(i Mod 60, 0) & "分"
    End Function
    ''' <summary>
    ''' 比較です
    ''' </summary>
    ''' <param name="d1_s">基準日</param>
    ''' <param name="d1_e">基準日</param>
    ''' <param name="d2_s">比較日</param>
    ''' <param name="d2_e">比較日</param>
    ''' <param name="swich">日曜日のカウント如何</param>
    Public Shared Function kikan_kikan_day_n(ByVal d1_s As DateTime, ByVal d1_e As DateTime, ByVal d2_s As DateTime, ByVal d2_e As DateTime, ByVal swich As Integer) As Integer
        ' Sorting the four dates puts the inner two in d(1) and d(2). For overlapping periods
        ' these bound the overlap: 1–10 and 5–20 sort to 1,5,10,20 and give 10−5+1 = 6 days. For
        ' disjoint periods the same formula counts the gap with both ends, so 1–3 and 7–9 give 5.
        Dim d(0 To 3) As DateTime
        d(0) = d1_s
        d(1) = d1_e
        d(2) = d2_s
        d(3) = d2_e
        System.Array.Sort(d) ''昇順にソート
        Dim day_c As Integer
        day_c = DateDiff("d", d(1), d(2)) + 1
        ' swich 0 returns the plain count; any other value subtracts every Sunday from d(1)
        ' through d(2).
        If swich = 0 Then Return day_c
        Dim day As DateTime = d(1)
        Do While day <= d(2)
            If (WeekdayName(Weekday(day), True) = "日") Then
                day_c -= 1
            End If
            day = DateAdd(DateInterval.Day, 1, day)
        Loop
        Return day_c
    End Function
    ''' <summary>
    ''' 比較するよ
    ''' </summary>
    ''' <param name="d1_s">基準日</param>
    ''' <param name="d1_e">基準日</param>
    ''' <param name="d2_s">比較日</param>
    ''' <param name="d2_e">比較日</param>
    ''' <param name="swich">日曜を抜くかどうか</param>
    ''' <param name="hd">休日データ</param>
    Public Function kikan_kikan_day_n(ByVal d1_s As DateTime, ByVal d1_e As DateTime, ByVal d2_s As DateTime, ByVal d2_e As DateTime, ByVal swich As Integer, ByVal hd() As DateTime) As Integer
        ' Same inner-range count as the Shared overload, then subtracts each hd entry that equals
        ' a day in the range. With swich nonzero, a holiday already removed as a Sunday is not
        ' removed again.
        Dim d(0 To 3) As DateTime
        d(0) = d1_s
        d(1) = d1_e
        d(2) = d2_s
        d(3) = d2_e
        System.Array.Sort(d) ''昇順にソート
        Dim day_c As Integer
        day_c = DateDiff("d", d(1), d(2)) + 1
        '基準日の次の日から日を計算
        Dim day As DateTime = d(1)
        If Not swich = 0 Then
            Do While day <= d(2)
                '日曜日の場合は日数をカウントしない
                If (WeekdayName(Weekday(day), True) = "日") Then
                    day_c -= 1
                End If
                day = DateAdd(DateInterval.Day, 1, day)
            Loop
        End If
        For Each h As DateTime In hd
            day = d(1)
            ' Matching is exact DateTime equality against days stepped from d(1), so an hd entry
            ' counts only if its time part equals that of d(1); a date listed twice is subtracted
            ' twice.
            Do While day <= d(2)
                If h = day AndAlso (swich = 0 OrElse WeekdayName(Weekday(day), True) <> "日") Then
                    day_c -= 1
                End If
                day = DateAdd(DateInterval.Day, 1, day)
            Loop
        Next
        Return day_c
    End Function
    ''' <summary>
    '''配列に値があるか
    ''' </summary>
    Public Function arry_comp_val(arry() As Integer, ByVal val As Integer) As Boolean
        ' Linear search: True at the first equal element, False for an empty array.
        Dim one As Integer
        For Each one In arry
            If one = val Then Return True
        Next
        Return False
    End Function
    ''' <summary>
    ''' 配列に値があるか
    ''' </summary>
    Public Function arry_comp_val(arry() As String, val As String) As Boolean
        Dim one As String
        For Each one In arry
            If one = val Then Return True
        Next
        Return False
    End Function
    ''' <summary>
    ''' 配列に値があるか
    ''' </summary>
    Public Function arry_comp_val(arry() As DateTime, val As DateTime) As Boolean
        Dim one As DateTime
        ' Both sides lose their time part, so any time on the same day matches; reassigning one
        ' changes only the loop copy, not the array.
        val = Format(val, "d")
        For Each one In arry
            one = Format(one, "d")
            If one = val Then Return True
        Next
        Return False
    End Function
    ''' <summary>
    ''' pd and sd hold a start at index 0 and an end at index 1. The periods count as overlapping
    ''' unless one ends before the other starts, so touching ends count: pd 1–5 with sd 5–9 gives
    ''' True.
    ''' </summary>
    Public Shared Function isJyuhukuDay(pd() As Date, sd() As Date) As Boolean

        '重複対象外
        If pd(1) < sd(0) OrElse sd(1) < pd(0) Then

            Return False
        End If
        Return True
    End Function

End Class
