' Computes repeat-customer figures for the store picked in cb_store, either per day, week or
' month, or as one total over the whole range. dispDateDit first resolves a target range and an
' aggregation range, each from the date pickers or from the earliest and latest non-cancelled
' order dates of that store. It can shorten an overly long aggregation range, then walks that
' range one period at a time through getDateClass and passes the list to setDgData and creChert.
' creChert binds two count column series and a rate line to ct_repData, and puts a callout on the
' highest rate. dispDate and getDateClass_simple build one record for the whole range, and
' dispDate keeps it in _nowDataClass.
Imports lordatix

Partial Public Class f_Repeater
    Inherits System.Windows.Forms.Form

#Region "変数"

#End Region


    ''' <summary>
    ''' Builds one cl_repeaterData per period of the unit chosen in cb_calcTani. The order is:
    ''' resolve the ranges, warn and maybe shorten, step through the periods, then display.
    ''' </summary>
    Public Sub dispDateDit()
        Dim a_sql_ins_var As hs_sql_ins_var
        Dim a_dateDataList As List(Of cl_repeaterData)
        Dim storeId As String
        Dim syuke_start As DateTime
        Dim syukei_end As DateTime
        Dim taisyou_start As DateTime
        Dim taisyou_end As DateTime
        Dim tmp_end As DateTime

        Dim cnt As Int32
        Dim ansForm As MsgBoxResult

        Dim calç_chui As Boolean
        Dim col_dateChangeNum As String

        Dim end_date As DateTime
        Dim start_date As DateTime
        Dim col_calcTani As String

        '---検索対象選択チェック---
        If IsNothing(cb_store.SelectedItem) OrElse cb_store.SelectedItem.ToString = "" Then
            MsgBox("集計する店舗を選択してください。")

            ' Leaving here happens before hs_sql_ins_var is created, so nothing needs disposing on
            ' this path.
            Exit Sub
        End If

        '---クエリ発行---
        a_sql_ins_var = New hs_sql_ins_var(My.Settings.CONSTRING_LOCALDB)

        '---検索条件設定---
        storeId = DirectCast(cb_store.SelectedItem, lordatix.hs_structure.valAndDispValItem).Id

        ' If the loop below never runs, for example because the start is after the end, setDgData
        ' and creChert receive an empty list.
        a_dateDataList = New List(Of cl_repeaterData)
        start_date = Nothing
        end_date = Nothing
        tmp_end = Nothing

        ' When the box is checked, the pickers are widened to the start of the first day (index 0)
        ' and the end of the last day (index 1). Otherwise the range is the min and max of c_注文日時
        ' over non-cancelled orders of this store.
        If (cb_isTaisyoukikanSet.Checked = True) Then
            taisyou_start = hs_day.getDayStartEndBySmallDateTime(dtp_taisyou_start.Value)(0)
            taisyou_end = hs_day.getDayStartEndBySmallDateTime(dtp_taisyou_end.Value)(1)
        Else
            taisyou_start = a_sql_ins_var.getMinDate(cl_rootData.e_localDbTables.t_注文情報.ToString, cl_rootData.e_orderMasCol.c_注文日時.ToString, "c_キャンセルフラグ='false' and c_モールコード=" + storeId, True)
            taisyou_end = a_sql_ins_var.getMaxDate(cl_rootData.e_localDbTables.t_注文情報.ToString, cl_rootData.e_orderMasCol.c_注文日時.ToString, "c_キャンセルフラグ='false' and c_モールコード=" + storeId)
        End If

        ' Resolved the same way but independently of the target range, so the two ranges can
        ' differ.
        If (cb_isSyukiKikanSet.Checked = True) Then
            syuke_start = hs_day.getDayStartEndBySmallDateTime(dtp_syukei_start.Value)(0)
            syukei_end = hs_day.getDayStartEndBySmallDateTime(dtp_syukei_end.Value)(1)
        Else
            syuke_start = a_sql_ins_var.getMinDate(cl_rootData.e_localDbTables.t_注文情報.ToString, cl_rootData.e_orderMasCol.c_注文日時.ToString, "c_キャンセルフラグ='false' and c_モールコード=" + storeId, True)
            syukei_end = a_sql_ins_var.getMaxDate(cl_rootData.e_localDbTables.t_注文情報.ToString, cl_rootData.e_orderMasCol.c_注文日時.ToString, "c_キャンセルフラグ='false' and c_モールコード=" + storeId)
        End If

        cnt = 0
        calç_chui = False

        '集計単位の時間が長い場合に警告！
        '---集計単位の桁毎に設定する（日：14（二週間）集計、週：15（15週間）月：14（14か月間））データ件数を縮小する---
        col_calcTani = cb_calcTani.SelectedItem.ToString

        ' Thresholds are 14 months, 105 days (15 weeks of 7 days) or 14 days. Example: with the
        ' day unit, a range from day 1 to day 20 passes day 1 + 14 = day 15 < day 20, so the
        ' warning is raised.
        Select Case col_calcTani
            Case "月"
                If DateAdd(DateInterval.Month, 14, syuke_start) < syukei_end Then
                    calç_chui = True
                End If
            Case "週" '061:週15週間表示
                If DateAdd(DateInterval.Day, 105, syuke_start) < syukei_end Then
                    calç_chui = True
                End If
            Case "日" '060:日2週間表示
                If DateAdd(DateInterval.Day, 14, syuke_start) < syukei_end Then
                    calç_chui = True
                End If
        End Select

        '確認メッセージ表示
        If calç_chui = True AndAlso cb_autoTarmSet.Checked = False Then
            ansForm = MsgBox("設定された集計範囲が大きいため、集計に時間がかかったり、" + vbCrLf + "グラフが見にくくなる可能性があります。" + vbCrLf + vbCrLf + "自動調整を行いますか？", MsgBoxStyle.YesNo)

            If ansForm = MsgBoxResult.Yes Then
                cb_autoTarmSet.Checked = True
            End If
        End If

        '自動調整の場合
        If calç_chui = True AndAlso cb_autoTarmSet.Checked = True Then
            col_dateChangeNum = cb_calcTani.SelectedItem.ToString
            Select Case col_dateChangeNum
                Case "月"
                    syukei_end = DateAdd(DateInterval.Month, 14, syuke_start)

                Case "週" '061:週15週間表示
                    syukei_end = DateAdd(DateInterval.Day, 105, syuke_start)

                Case "日" '060:日2週間表示
                    syukei_end = DateAdd(DateInterval.Day, 14, syuke_start)

            End Select

            Me.cb_isSyukiKikanSet.Checked = True

            Me.dtp_syukei_start.Value = syuke_start
            Me.dtp_syukei_end.Value = syukei_end


        End If

        ' Month: the first period is the whole month holding syuke_start, and tmp_end is the last
        ' day of syukei_end's month, so the final partial month is counted in full. Week: 7-day
        ' blocks start from syuke_start. Day: each period is a single day.
        col_calcTani = cb_calcTani.SelectedItem.ToString
        Select Case col_calcTani

            Case "月" '表示開始日付の月初、月末を求める

                start_date = hs_day.getFdateLdate_smallDataTime(syuke_start)(0)
                end_date = hs_day.getFdateLdate_smallDataTime(syuke_start)(1)
                tmp_end = hs_day.getFdateLdate_smallDataTime(syukei_end)(1)

            Case "週"

                start_date = syuke_start
                end_date = DateAdd(DateInterval.Day, 6, start_date)
                tmp_end = syukei_end

            Case "日"

                start_date = syuke_start
                end_date = start_date
                tmp_end = syukei_end

        End Select

        ' The loop runs while a period's start is not after tmp_end, so the last week can reach
        ' past syukei_end. Example: a 10-day range gives weeks day 1–7 and day 8–14.
        Do While hs_day.delTime(start_date) <= hs_day.delTime(tmp_end)

            ' The target window passed always begins at taisyou_start and ends at the end of this
            ' period's last day. It therefore grows with each period.
            a_dateDataList.Add(getDateClass(storeId, start_date, hs_day.getDayStartEndBySmallDateTime(end_date)(1), taisyou_start, hs_day.getDayStartEndBySmallDateTime(end_date)(1), a_sql_ins_var, False, False))

            col_calcTani = cb_calcTani.SelectedItem.ToString
            Select Case col_calcTani
                ' Because start_date is always a month's first day here, adding a month and
                ' snapping to its first day keeps every period a full calendar month.
                Case "月" '表示開始日付の月初、月末を求める
                    ' 開始が終わったら次は翌月の１日単位にする

                    start_date = DateAdd(DateInterval.Month, 1, start_date)
                    start_date = hs_day.getFdateLdate_smallDataTime(start_date)(0)
                    end_date = hs_day.getFdateLdate_smallDataTime(start_date)(1)

                ' The next week begins the day after the previous one ended, so weeks neither
                ' overlap nor leave gaps.
                Case "週"

                    start_date = DateAdd(DateInterval.Day, 1, end_date)
                    end_date = DateAdd(DateInterval.Day, 6, start_date)

                Case "日"

                    start_date = DateAdd(DateInterval.Day, 1, start_date)
                    start_date = start_date
                    end_date = start_date

            End Select


        Loop

        ' All getDateClass calls are done, so the connection object is released before the UI is
        ' filled.
        a_sql_ins_var.Dispose()

        Call setDgData(a_dateDataList)

        '表にする
        Call creChert(a_dateDataList)


    End Sub

    ''' <summary>
    ''' Fills a DataTable from the list and binds it to ct_repData. It also remembers the row with
    ''' the highest repeat rate for the callout.
    ''' </summary>
    Public Sub creChert(ByVal dateList As List(Of cl_repeaterData))
        Dim dataList As List(Of cl_repeaterData)
        Dim stockDataClass As cl_repeaterData
        Dim myDataSet As New DataSet
        Dim myDataTable As New DataTable
        Dim NewRow As DataRow
        Dim rowcnt As Int32 = 0
        Dim maxRow As Int32 = 0
        Dim repCount As Single = -1

        dataList = dateList

        '表用DataTable作成
        myDataTable.Columns.Add("日付")
        myDataTable.Columns.Add("新規顧客数")

        myDataTable.Columns.Add("リピータ数")
        myDataTable.Columns.Add("リピート率")

        'データをDataTableに追加
        For Each stockDataClass In dataList
            NewRow = myDataTable.NewRow
            ' The long date text ("D", current culture) is the X value of every series.
            NewRow("日付") = stockDataClass._period_start.ToString("D")
            NewRow("リピート率") = stockDataClass._repeatRate
            NewRow("新規顧客数") = stockDataClass._newCustomerCount
            NewRow("リピータ数") = stockDataClass._repCustomerCount
            myDataTable.Rows.Add(NewRow)

            ' 最大の数と行番号を記録（吹き出しを付与するため）
            If repCount < stockDataClass._repeatRate Then
                repCount = stockDataClass._repeatRate
                maxRow = rowcnt
            End If
            rowcnt += 1
        Next

        'グラフ用データセットにテーブルを追加
        myDataSet.Tables.Add(myDataTable)
        '----------------------------------ここからグラフ構築---------------------------------------

        With ct_repData

            ' Clearing first stops a repeated call from adding a second series of the same name
            ' and keeps the callout at Annotations(0).
            .Series.Clear()
            .Annotations.Clear()

            'データソースをセット
            .DataSource = myDataSet

            '************************************
            '系列１の構築を行う（新規顧客数）
            '************************************
            '系列名
            Dim s As String = ""
            Dim col_num As Int32 = 0

            ' Each series index used for Label is its column ordinal minus 1: 新規顧客数 is ordinal 1
            ' and index 0, リピータ数 is 2 and 1, リピート率 is 3 and 2. This depends on the columns and
            ' series being added in the same order.
            col_num = myDataSet.Tables(0).Columns("新規顧客数").Ordinal()
            s = myDataSet.Tables(0).Columns(col_num).ColumnName.ToString()

            .Series.Add(s)
            .Series(s).ChartType = DataVisualization.Charting.SeriesChartType.Column 'グラフ型
            .Series(s).XValueMember = myDataSet.Tables(0).Columns(0).ColumnName.ToString

            .Series(s).YValueMembers = s '値

            'データラベルの追加
            .Series(col_num - 1).Label = "#VALY"
            .Series(s).LabelForeColor = System.Drawing.Color.MidnightBlue


            'マーカーを個別設定
            .Series(s).Item("DrawingStyle") = "Cylinder"
            .Series(s).Item("PointWidth") = "0.4"

            '************************************
            '系列2の構築を行う（リピータ数）
            '************************************
            '系列名
            col_num = myDataSet.Tables(0).Columns("リピータ数").Ordinal()
            s = myDataSet.Tables(0).Columns(col_num).ColumnName.ToString()

            .Series.Add(s)
            .Series(s).ChartType = DataVisualization.Charting.SeriesChartType.Column 'グラフ型
            .Series(s).XValueMember = myDataSet.Tables(0).Columns(0).ColumnName.ToString

            .Series(s).YValueMembers = s '値

            'データラベルの追加
            .Series(col_num - 1).Label = "#VALY"
            .Series(s).LabelForeColor = System.Drawing.Color.Goldenrod


            'マーカーを個別設定
            .Series(s).Item("DrawingStyle") = "Cylinder"
            .Series(s).Item("PointWidth") = "0.4"

            '************************************
            '系列３の構築を行う（リピート率）
            '************************************
            '系列名
            col_num = myDataSet.Tables(0).Columns("リピート率").Ordinal()
            s = myDataSet.Tables(0).Columns(col_num).ColumnName.ToString()

            .Series.Add(s)
            ' The rate is a line on the secondary Y axis so its percent scale does not squeeze the
            ' count columns.
            .Series(s).ChartType = DataVisualization.Charting.SeriesChartType.Line 'グラフ型
            .Series(s).XValueMember = myDataSet.Tables(0).Columns(0).ColumnName.ToString

            .Series(s).YValueMembers = s '値

            'データラベルの追加
            .Series(col_num - 1).Label = "#VALY"
            .Series(s).MarkerStyle = DataVisualization.Charting.MarkerStyle.Circle
            .Series(s).MarkerSize = 5
            .Series(s).LabelForeColor = System.Drawing.Color.Maroon
            .Series(s).YAxisType = DataVisualization.Charting.AxisType.Secondary

            '吹き出し機能の構築
            Dim ca As New DataVisualization.Charting.CalloutAnnotation()
            ca.Name = "CA1"
            ca.CalloutStyle = DataVisualization.Charting.CalloutStyle.Borderline
            ca.Text = "リピート率最大" & repCount & "%"
            ca.ShadowOffset = 3
            ca.AllowMoving = True
            .Annotations.Add(ca)

            With Me.ct_repData
                ' The callout is tied to the X axis and the secondary Y axis. Points bound to text
                ' X values sit at 1, 2, 3…, hence maxRow + 1. With an empty list it anchors at 1
                ' and -1.
                .Annotations(0).AxisX = .ChartAreas(0).AxisX
                .Annotations(0).AxisY = .ChartAreas(0).AxisY2
                .Annotations(0).AnchorX = maxRow + 1
                .Annotations(0).AnchorY = repCount
            End With

        End With

    End Sub

    ''' <summary>
    ''' Shows one aggregate for the whole range. The connection is created before the store check,
    ''' so the early exit disposes it too.
    ''' </summary>
    Public Sub dispDate()
        Dim a_sql_ins_var As New hs_sql_ins_var(My.Settings.CONSTRING_LOCALDB)
        Dim a_dateDataClass As cl_repeaterData


        If IsNothing(cb_store.SelectedItem) OrElse cb_store.SelectedItem.ToString = "" Then
            MsgBox("集計する店舗を選択してください。")
            a_sql_ins_var.Dispose()

            Exit Sub
        End If

        a_dateDataClass = getDateClass_simple(a_sql_ins_var)

        a_sql_ins_var.Dispose()


        'データの表示
        Call setDgData_simple(a_dateDataClass)

        ' The record shown is kept in _nowDataClass for other code of this form.
        _nowDataClass = a_dateDataClass

    End Sub

    ''' <summary>
    ''' Resolves both ranges exactly like dispDateDit, but without the length warning or shortening.
    ''' The whole aggregation range is treated as one period. The caller must have checked that a
    ''' store is selected, and it keeps ownership of sqlClient and disposes it.
    ''' </summary>
    Public Function getDateClass_simple(ByRef sqlClient As hs_sql_ins_var) As cl_repeaterData
        Dim ans As cl_repeaterData = New cl_repeaterData
        Dim syuke_syuKi_start As DateTime
        Dim syukei_end As DateTime
        Dim taisyou_syukei_start As DateTime
        Dim taisyou_syukei_end As DateTime
        Dim storeId As String
        '---検索条件設定---
        storeId = DirectCast(cb_store.SelectedItem, lordatix.hs_structure.valAndDispValItem).Id

        If (cb_isTaisyoukikanSet.Checked = True) Then
            taisyou_syukei_start = hs_day.getDayStartEndBySmallDateTime(dtp_taisyou_start.Value)(0)
            taisyou_syukei_end = hs_day.getDayStartEndBySmallDateTime(dtp_taisyou_end.Value)(1)
        Else
            taisyou_syukei_start = sqlClient.getMinDate(cl_rootData.e_localDbTables.t_注文情報.ToString, cl_rootData.e_orderMasCol.c_注文日時.ToString, "c_キャンセルフラグ='false' and c_モールコード=" + storeId, True)
            taisyou_syukei_end = sqlClient.getMaxDate(cl_rootData.e_localDbTables.t_注文情報.ToString, cl_rootData.e_orderMasCol.c_注文日時.ToString, "c_キャンセルフラグ='false' and c_モールコード=" + storeId)
        End If

        If (cb_isSyukiKikanSet.Checked = True) Then
            syuke_syuKi_start = hs_day.getDayStartEndBySmallDateTime(dtp_syukei_start.Value)(0)
            syukei_end = hs_day.getDayStartEndBySmallDateTime(dtp_syukei_end.Value)(1)
        Else
            syuke_syuKi_start = sqlClient.getMinDate(cl_rootData.e_localDbTables.t_注文情報.ToString, cl_rootData.e_orderMasCol.c_注文日時.ToString, "c_キャンセルフラグ='false' and c_モールコード=" + storeId, True)
            syukei_end = sqlClient.getMaxDate(cl_rootData.e_localDbTables.t_注文情報.ToString, cl_rootData.e_orderMasCol.c_注文日時.ToString, "c_キャンセルフラグ='false' and c_モールコード=" + storeId)
        End If


        ' Here the aggregation end and the real target end are passed unchanged, unlike the
        ' per-period target ends in dispDateDit.
        ans = getDateClass(storeId, syuke_syuKi_start, syukei_end, taisyou_syukei_start, taisyou_syukei_end, sqlClient, False, False)

        Return ans
    End Function

End Class
