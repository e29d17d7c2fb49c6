''' <summary>
''' Copies a DataTable row under a new key and provides calendar helpers for Japanese holidays,
''' business days, month, day and year ranges, and date-to-number conversions. hs_dataset.row_copy
''' works alone on the table it is given, and every hs_day function is Shared and keeps no state.
''' HolidayGet holds the holiday rules. getHolyDay adds Saturdays and Sundays to it,
''' getNormalDayList walks the month range from getFdateLdate through getHolyDay, and getMoveDay
''' steps forward over the same kinds of days. delTime truncates times so that getOverlapDayCount,
''' getDateList and getNormalDayList compare whole days.
''' </summary>
Public Class hs_dataset
    ''' <summary>
    ''' データテーブルから指定カラムのキーで行をコピーし、指定列を置き換えて追加します
    ''' </summary>
    ''' <returns>追加した行のキー</returns>
    Public Shared Function row_copy(ByRef dt As DataTable,
                                    ByVal key_colum_name As String,
                                    ByVal key_val As Integer, ByVal okikae(,) As String) As Integer
        Dim cn As Integer
        Dim key As Integer = key_val
        ' The filter is built by concatenating key_val into the expression, so it matches rows
        ' whose key column equals it; with no match the view is empty and aks.Item(0) below
        ' throws.
        Dim aks As New DataView(dt, key_colum_name & "=" & key,
                                key_colum_name, DataViewRowState.CurrentRows)
        Dim dr As DataRow = dt.NewRow

        ' Column 0 is skipped and keeps whatever NewRow gives it; every other column, including
        ' the key column when it is not column 0, starts as a copy of the first matching row.
        For cn = 1 To dt.Columns.Count() - 1
            dr.Item(cn) = aks.Item(0).Item(cn)
        Next
        ' Each okikae row is a pair of column name and new value as a string; rows run from 0 to
        ' the first dimension's upper bound, and a later pair for the same column overwrites an
        ' earlier one.
        For cn = 0 To okikae.GetUpperBound(0)
            dr.Item(okikae(cn, 0)) = okikae(cn, 1)
        Next
        dt.Rows.Add(dr)
        ' Returns the new row's key column after the overrides and Add, converted to Integer; if
        ' the key column was copied and not overridden, this equals key_val.
        row_copy = dr.Item(key_colum_name)
    End Function



End Class
''' <summary>
''' Stateless date helpers; all members are Shared.
''' </summary>
Public Class hs_day
    '2つのDateTimeList間の重複日数（時刻は無視）を返す
    Public Shared Function getOverlapDayCount(ByVal dayList1 As List(Of DateTime), ByVal dayList2 As List(Of DateTime)) As Integer
        Dim t1 As DateTime
        Dim t2 As DateTime
        Dim DayCount As Integer = 0
        ' Times are stripped from dayList2 first so that matches compare only calendar dates.
        Dim tempDayList As New List(Of DateTime)

        For Each t1 In dayList2
            tempDayList.Add(delTime(t1))
        Next

        ' Each entry of dayList1 counts once per occurrence, so duplicates count again; dayList1
        ' {3/1 9:00, 3/1 18:00, 3/2} against dayList2 {3/1} gives 2.
        For Each t2 In dayList1
            If tempDayList.Contains(delTime(t2)) Then
                DayCount += 1
            End If
        Next

        Return DayCount
    End Function

    Public Shared Function getDateList(ByVal strateDay As DateTime, ByVal endDay As DateTime) As List(Of DateTime)
        Dim tempDay As DateTime
        Dim dayList As New List(Of Date)

        strateDay = delTime(strateDay)
        ' endDay becomes the day after its date, so the loop stops only after the end date is
        ' added and both ends are included: 3/30 to 4/2 yields 3/30, 3/31, 4/1, 4/2. The loop ends
        ' only on reaching this value, so strateDay must not be after endDay.
        endDay = DateAdd(DateInterval.Day, 1, delTime(endDay))

        tempDay = strateDay
        Do While (tempDay <> endDay)
            dayList.Add(tempDay)
            tempDay = DateAdd(DateInterval.Day, 1, tempDay)
        Loop

        Return dayList
    End Function

    Public Shared Function getNormalDayList(ByVal ditDay As DateTime) As List(Of DateTime)
        Dim normalDayList As New List(Of DateTime)
        Dim tempDay As DateTime

        ' getFdateLdate gives the month's first day at 0:00:00 and last day at 23:59:59; the last
        ' is truncated and moved one day on to serve as the exclusive stop.
        Dim FandLDay As DateTime() = getFdateLdate(ditDay)
        tempDay = delTime(FandLDay(0))
        FandLDay(1) = DateAdd(DateInterval.Day, 1, delTime(FandLDay(1)))

        Do While tempDay <> FandLDay(1)
            ' A day is kept only when it is not Saturday, not Sunday and not a HolidayGet holiday.
            If getHolyDay(tempDay) = False Then
                normalDayList.Add(tempDay)
            End If
            tempDay = DateAdd(DateInterval.Day, 1, tempDay)
        Loop

        Return normalDayList
    End Function
    Public Shared Function getHolyDay(ByVal ditDay As DateTime) As Boolean
        ' With vbSunday as the first day, Weekday returns 1 for Sunday and 7 for Saturday.
        If Weekday(ditDay, vbSunday) = 1 Then
            Return True
        Else
            If Weekday(ditDay, vbSunday) = 7 Then
                Return True
            Else
                ' The holiday name is not needed, so an empty string is passed for the ByRef name.
                If HolidayGet(ditDay, "") Then
                    Return True
                End If
            End If
        End If

        Return False
    End Function

    Public Shared Function getTimeString(ByVal munits As Integer) As String
        ' Integer division gives whole hours and the remainder goes through hs_math.ToRoundUp; 135
        ' gives 2 hours and a remainder of 15.
        Dim hours As Integer = munits \ 60

        Return hours & "時間" & hs_math.ToRoundUp(munits Mod 60, 0) & "分"
    End Function
    'datDate : 調べたい日付
    'strHdName : 祝日名が返ります
    '
    'TRUE : 祝日
    'FALSE : 祝日ではない
    Public Shared Function HolidayGet(ByVal datDate As DateTime, ByRef strHdName As String) As Boolean
        Dim intYear As Integer     'Year
        Dim intMonth As Integer    'Month
        Dim intDay As Integer      'Day
        Dim intNum As Integer      'week比較
        Dim intHday As Integer     'Holiday比較
        Dim intWeek As Integer     'Weekday
        Dim intSyuubun As Integer  '秋分

        ''初期設定
        intYear = datDate.Year     'Year
        intMonth = datDate.Month   'Month
        intDay = datDate.Day       'Day
        ' intNum is the occurrence of the date's weekday within the month: days 1-7 give 1, 8-14
        ' give 2, 15-21 give 3, so intNum = 2 with Monday means the second Monday.
        intNum = (datDate.Day - 1) \ 7 + 1  'week比較
        intWeek = datDate.DayOfWeek 'Weekday


        ' Starts as not a holiday with an empty name; only a branch below that sets a non-empty
        ' name makes the result True.
        HolidayGet = False
        strHdName = ""

        Select Case intMonth   '月ごと
            Case 1                 '1月
                Select Case intDay
                    Case 1  '元旦
                        strHdName = "元日"
                    Case 2  '元旦の振替
                        ' Substitute days are found only as the day after a fixed-date holiday
                        ' when that day is Monday, meaning the holiday fell on Sunday.
                        If intWeek = DayOfWeek.Monday Then strHdName = "振替休日"
                    Case Else
                        '成人の日の年度設定
                        If intYear < 2000 Then
                            Select Case intDay
                                Case 15  '成人の日
                                    strHdName = "成人の日"
                                Case 16  '成人の日の振替
                                    If intWeek = DayOfWeek.Monday Then strHdName = "振替休日"
                            End Select
                        Else
                            '2000年から
                            If (intNum = 2) And (intWeek = DayOfWeek.Monday) Then
                                strHdName = "成人の日"
                            End If
                        End If
                End Select
            Case 2                 '2月
                Select Case intDay
                    Case 11  '建国記念
                        strHdName = "建国記念の日"
                    Case 12  '建国記念の振替
                        If intWeek = 1 Then strHdName = "振替休日"
                    Case 23  '天皇誕生日
                        If intYear >= 2020 Then strHdName = "天皇誕生日"
                    Case 24  '天皇誕生日の振替
                        If intYear >= 2020 And intWeek = DayOfWeek.Monday Then strHdName = "振替休日"
                End Select
            Case 3                 '3月
                '春分の日を出す
                intHday = Fix(20.8431 + 0.242194 * (intYear - 1980)) - Fix((intYear - 1980) / 4)
                Select Case intDay
                    Case intHday  '春分の日
                        strHdName = "春分の日"
                    Case intHday + 1  '春分の日の振替休日
                        If intWeek = DayOfWeek.Monday Then strHdName = "振替休日"
                End Select
            Case 4                '4月
                Select Case intDay
                    Case 29  'みどりの日、昭和の日
                        If intYear >= 2007 Then
                            strHdName = "昭和の日"
                        Else
                            strHdName = "みどりの日"
                        End If
                    Case 30  'みどりの日、昭和の日の振替休日
                        If intWeek = DayOfWeek.Monday Then strHdName = "振替休日"
                End Select
            Case 5                '5月
                Select Case intDay
                    Case 3  '憲法記念日
                        strHdName = "憲法記念日"
                    Case 4  '中日（国民の休日）
                        If intYear >= 2007 Then
                            'みどりの日
                            strHdName = "みどりの日"
                        Else
                            '2007以前
                            strHdName = "国民の休日"
                        End If
                    Case 5  '子供の日
                        strHdName = "こどもの日"
                    Case 6  '中日、子供の日の振替休日
                        ' From 2007 the 6th is a substitute when it is Monday, Tuesday or
                        ' Wednesday, which is when Sunday falls on the 5th, 4th or 3rd.
                        If intYear >= 2007 Then
                            '2007年以降。意味不明な法改正。
                            If (intWeek = DayOfWeek.Monday) Or
                                (intWeek = DayOfWeek.Tuesday) Or
                                (intWeek = DayOfWeek.Wednesday) Then
                                strHdName = "振替休日"
                            End If
                        Else
                            '2007年以前
                            If intWeek = DayOfWeek.Monday Then strHdName = "振替休日"
                        End If
                End Select
            ' June and August have no holidays in these rules.
            Case 6  '6月

            Case 7                                '7月
                '海の日の年度設定
                If intYear >= 2003 Then
                    ' From 2003 the holiday is the third Monday (days 15-21); from 1996 to 2002 it
                    ' is fixed on the 20th; before 1996 July has none.
                    If intNum = 3 And intWeek = DayOfWeek.Monday Then
                        strHdName = "海の日"
                    End If
                Else
                    If intYear >= 1996 Then
                        Select Case intDay
                            Case 20                  '海の日
                                strHdName = "海の日"
                            Case 21                  '海の日の振替休日
                                If intWeek = DayOfWeek.Monday Then strHdName = "振替休日"
                        End Select
                    End If
                End If
            Case 8  '8月

            Case 9                                '9月
                ' For 2024: Fix(23.2488 + 10.656536) = 33, minus 11, gives 22.
                intSyuubun = Fix(23.2488 + 0.242194 * (intYear - 1980)) - Fix((intYear - 1980) / 4) '秋分の日の算出
                Select Case intDay
                    Case intSyuubun  '秋分の日
                        strHdName = "秋分の日"
                    Case intSyuubun + 1  '秋分の日の振替休日
                        If intWeek = DayOfWeek.Monday Then strHdName = "振替休日"
                    ' Select Case takes the first matching case, so an equinox on the 22nd wins
                    ' here. The 22nd always gives intNum 4, since (22 - 1) \ 7 + 1 = 4, so this
                    ' test reduces to a Tuesday from 2007 on.
                    Case 22  '中日(敬老の日と秋分の日に挟まれている為)
                        If intYear >= 2007 Then
                            If intNum = 4 And intWeek = DayOfWeek.Tuesday Then strHdName = "国民の休日"
                        End If
                    Case Else
                        '敬老の日の年度設定
                        If intYear < 2003 Then
                            Select Case intDay
                                Case 15  '敬老の日
                                    strHdName = "敬老の日"
                                Case 16  '敬老の日の振替休日
                                    If intWeek = DayOfWeek.Monday Then strHdName = "振替休日"
                            End Select
                        Else
                            '2003年から
                            If (intNum = 3) And (intWeek = DayOfWeek.Monday) Then
                                strHdName = "敬老の日"
                            End If
                        End If
                End Select
            Case 10     '10月
                '体育の日の設定
                If intYear < 2000 Then
                    Select Case intDay
                        Case 10  '体育の日
                            strHdName = "体育の日"
                        Case 11  '体育の日の振替休日
                            If intWeek = DayOfWeek.Monday Then strHdName = "振替休日"
                    End Select
                Else
                    '2000年から

                    If (intNum = 2) And (intWeek = DayOfWeek.Monday) Then
                        strHdName = "体育の日"
                    End If
                End If
            Case 11                '11月
                Select Case intDay
                    Case 3  '文化の日
                        strHdName = "文化の日"
                    Case 4  '文化の日の振替休日
                        If intWeek = DayOfWeek.Monday Then strHdName = "振替休日"
                    Case 23  '勤労感謝の日
                        strHdName = "勤労感謝の日"
                    Case 24  '勤労感謝の日の振替休日
                        If intWeek = DayOfWeek.Monday Then strHdName = "振替休日"
                End Select
            Case 12                '12月
                Select Case intDay
                    Case 23  '平成天皇誕生日
                        ' Dec 23 counts only before 2019 and Feb 23 only from 2020, so 2019 has
                        ' neither.
                        If intYear < 2019 Then strHdName = "天皇誕生日"
                    Case 24  '平成天皇誕生日の振替
                        If intYear < 2019 And intWeek = DayOfWeek.Monday Then strHdName = "振替休日"
                End Select


        End Select

        '戻り値を設定
        If strHdName <> "" Then
            strHdName = strHdName  '祝日名
            HolidayGet = True
        End If

    End Function
    ''' <summary>
    ''' Moves forward one day at a time and counts down only on business days, so the result is the
    ''' moveDay-th business day after day; a Friday with moveDay 1 gives the next Monday unless that
    ''' Monday is a holiday. A moveDay of 0 returns day unchanged, and since the loop ends only when
    ''' the count reaches zero, moveDay is expected to be non-negative.
    ''' </summary>
    Public Shared Function getMoveDay(ByVal day As DateTime, ByVal moveDay As Integer, Optional ByVal nonList As List(Of DateTime) = Nothing) As DateTime

        Do While moveDay <> 0

            '日付をひとつ進める
            day = DateAdd(DateInterval.Day, 1, day)

            '祝日だったら次へ
            If HolidayGet(day, "") Then
                Continue Do
            End If

            '土曜、日曜だったら次へ
            If Weekday(day, vbSunday) = 1 OrElse Weekday(day, vbSunday) = 7 Then
                Continue Do
            End If

            '指定日時リストに含まれていたら
            If IsNothing(nonList) = False Then
                ' Contains compares full DateTime values, so entries in nonList must carry the
                ' same time of day as day to match.
                If nonList.Contains(day) Then
                    Continue Do
                End If
            End If

            '営業日なので移動日数を1減らす
            moveDay = moveDay - 1
        Loop

        Return day
    End Function
    Public Shared Function cnvFromSqlDateVal(ByVal dateString As String, Optional ByVal siteisi As String = "F") As String
        ' Empty or unparsable input, or 1900/01/01 at midnight, gives ""; anything else is
        ' reformatted with siteisi, which defaults to "F".
        If dateString = "" Then Return ""
        If IsDate(dateString) = False Then Return ""
        If CDate("1900/01/01 0:00:00") = CDate(dateString) Then Return ""
        Return CDate(dateString).ToString(siteisi)
    End Function
    ''' <summary>
    ''' 日付文字列を比較し、新しい日付のほうを返す
    ''' </summary>
    Public Shared Function maxDay(ByVal d As String, ByVal dd As String) As DateTime
        ' When only one string parses as a date, that one is returned; when neither does, Nothing
        ' becomes DateTime.MinValue.
        If Not (IsDate(d)) AndAlso IsDate(dd) Then Return dd
        If Not (IsDate(dd)) AndAlso IsDate(d) Then Return d
        If Not (IsDate(dd)) AndAlso Not (IsDate(d)) Then Return Nothing
        ' When the dates are equal, d is returned.
        If CDate(d) < CDate(dd) Then Return dd

        Return d
    End Function
    ''' <summary>
    ''' 日付文字列を比較し、古い日付のほうを返す
    ''' </summary>
    Public Shared Function minDay(ByVal d As String, ByVal dd As String) As DateTime
        If Not (IsDate(d)) AndAlso IsDate(dd) Then Return dd
        If Not (IsDate(dd)) AndAlso IsDate(d) Then Return d
        If Not (IsDate(dd)) AndAlso Not (IsDate(d)) Then Return Nothing
        ' When the dates are equal, d is returned.
        If CDate(d) > CDate(dd) Then Return dd

        Return d
    End Function
    Public Shared Function cnvDayToSir_time(ByVal d As Date) As Integer
        Dim tref As Integer
        ' The parts are concatenated into a yyyyMMddHH string and converted to Integer, so
        ' 2024-03-05 at 14:xx becomes 2024030514.
        tref = Format(d, "yyyy") & Format(d, "MM") & Format(d, "dd") & Format(d, "HH")
        Return tref
    End Function
    Public Shared Function cnvDayToSir(ByVal d As Date) As Integer
        Dim tref As Integer
        ' Same conversion without the hour, so 2024-03-05 becomes 20240305.
        tref = Format(d, "yyyy") & Format(d, "MM") & Format(d, "dd")
        Return tref
    End Function
    ''' <summary>
    ''' 時間の表示を消す
    ''' </summary>
    Public Shared Function delTime(ByVal d As DateTime) As DateTime
        ' Rebuilds the date from year, month and day text, so the result is that date at midnight.
        Return CDate(Year(d) & "年" & Month(d) & "月" & DateAndTime.Day(d) & "日")
    End Function
    ''' <summary>
    ''' 先月末日 翌月1日
    ''' </summary>
    Public Shared Function d1_d2_out(ByVal d As DateTime) As DateTime()
        Dim d2 As DateTime
        Dim dr As DateTime() = New DateTime(1) {}

        ' Parsing year and month alone gives the 1st of the month, and one day earlier is the
        ' previous month's last day; for 2024/03/15 this returns 2024/02/29 and 2024/04/01.
        dr(0) = DateAdd(DateInterval.Day, -1, CDate(Year(d) & "年" & Month(d) & "月"))
        ' Only d2's year and month are used, so a day number that does not exist in the next month
        ' does not matter.
        d2 = DateAdd(DateInterval.Month, 1, d)
        dr(1) = CDate(Year(d2) & "年" & Month(d2) & "月")
        Return dr
    End Function
    ''' <summary>
    ''' 今月1日 今月晦日
    ''' </summary>
    Public Shared Function d1_d2_in(ByVal d As DateTime) As DateTime()
        Dim d2 As DateTime
        Dim dr As DateTime() = New DateTime(1) {}

        dr(0) = CDate(Year(d) & "年" & Month(d) & "月")
        d2 = DateAdd(DateInterval.Month, 1, d)
        ' For 2024/03/15 this returns 2024/03/01 and 2024/03/31.
        dr(1) = DateAdd(DateInterval.Day, -1, CDate(Year(d2) & "年" & Month(d2) & "月"))

        Return dr
    End Function
    ''' <summary>
    ''' 今月1日0時0分 今月末日23時59分
    ''' </summary>
    Public Shared Function getFdateLdate_smallDataTime(ByVal d As DateTime) As DateTime()
        Dim d2 As DateTime
        Dim dr As DateTime() = New DateTime(1) {}

        dr(0) = CDate(Year(d) & "年" & Month(d) & "月1日0時0分0秒")
        d2 = DateAdd(DateInterval.Month, 1, d)
        ' One minute before the next month's 1st is the last day at 23:59.
        dr(1) = DateAdd(DateInterval.Minute, -1, CDate(Year(d2) & "年" & Month(d2) & "月"))
        ' Round-tripping through the "f" format, which shows a short time, drops any seconds.
        dr(0) = CDate(dr(0).ToString("f"))
        dr(1) = CDate(dr(1).ToString("f"))
        Return dr
    End Function
    ''' <summary>
    ''' その日の0時0分 その日の23時59分
    ''' </summary>
    Public Shared Function getDayStartEndBySmallDateTime(ByVal d As DateTime) As DateTime()
        Dim dr As DateTime() = New DateTime(1) {}
        dr(0) = d.Date
        ' The next midnight minus one minute is 23:59 of the same day.
        dr(1) = d.Date.AddDays(1).AddMinutes(-1)
        Return dr
    End Function
    ''' <summary>
    ''' その年の1月1日0時0分 12月31日23時59分
    ''' </summary>
    Public Shared Function getYearStartEndBySmallDateTime(ByVal d As DateTime) As DateTime()
        Dim dr As DateTime() = New DateTime(1) {}
        dr(0) = New DateTime(d.Year, 1, 1)
        ' The next Jan 1 minus one minute is Dec 31 at 23:59.
        dr(1) = dr(0).AddYears(1).AddMinutes(-1)
        Return dr
    End Function
    ''' <summary>
    ''' 今月1日0時0分0秒 今月末日23時59分59秒
    ''' </summary>
    Public Shared Function getFdateLdate(ByVal d As DateTime) As DateTime()
        Dim d2 As DateTime
        Dim dr As DateTime() = New DateTime(1) {}

        dr(0) = CDate(Year(d) & "年" & Month(d) & "月1日0時0分0秒")
        d2 = DateAdd(DateInterval.Month, 1, d)
        ' One second before the next month's 1st is the last day at 23:59:59, which
        ' getNormalDayList relies on.
        dr(1) = DateAdd(DateInterval.Second, -1, CDate(Year(d2) & "年" & Month(d2) & "月"))
        Return dr
    End Function


End Class
