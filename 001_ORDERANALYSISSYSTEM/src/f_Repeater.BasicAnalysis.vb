' Runs a monthly repeat-customer analysis for one store and shows it in a grid and a chart.
' dispDate_basic picks a month range from the store's non-cancelled orders and collects one
' cl_repeaterData per month. It passes that list to setDgData_basic, which fills dg_basicCalc, and
' then creChert_basic charts the grid. Row 0 of the grid holds checkboxes that decide which
' columns become chart series; the dirty-state handler and the preset combo box change them and
' redraw. The range and store last analysed are kept in nowStartDay, nowEndDay and nowStoreCode,
' which the month-shift buttons reuse and the store combo box compares against.
Imports lordatix.hs_day

Partial Public Class f_Repeater
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' リピーター分析結果表示。（基礎分析）
    ''' </summary>
    ''' <param name="inputStartDay">集計開始日</param>
    ''' <param name="inputEndDay">集計終了日</param>
    ''' <remarks></remarks>
    Public Sub dispDate_basic(Optional ByVal inputStartDay As Date = Nothing, Optional ByVal inputEndDay As Date = Nothing)
        ' A store must be chosen first, because its Id is the mall code that filters every order
        ' query below.
        If IsNothing(cb_store.SelectedItem) OrElse cb_store.SelectedItem.ToString = "" Then
            MsgBox("集計する店舗を選択してください。")
            Exit Sub
        End If

        Dim db As New lordatix.hs_sql_ins_var(My.Settings.CONSTRING_LOCALDB)
        ' The combo box items are valAndDispValItem objects; only their Id is used as the store
        ' code.
        Dim str_storeCode As String = CType(cb_store.SelectedItem, lordatix.hs_structure.valAndDispValItem).Id

        Dim repDataList As New List(Of cl_repeaterData)
        Dim nowDate, nowFdate, nowLdate, minDate, maxDate, minDateForLimiting, maxDateForLimiting As Date
        ' Both bounds must be non-default for the explicit range to apply; if either is left as
        ' Nothing, the whole stored history is used instead.
        If inputStartDay <> Nothing AndAlso inputEndDay <> Nothing Then
            ' minDate and maxDate always span the store's full non-cancelled order history, even
            ' when the analysed window is narrower. minDate is passed to getDateClass for every
            ' month.
            minDate = db.getMinDate(cl_rootData.e_localDbTables.t_注文情報.ToString, cl_rootData.e_orderMasCol.c_注文日時.ToString, "c_キャンセルフラグ='false' and c_モールコード=" & str_storeCode, True)
            maxDate = db.getMaxDate(cl_rootData.e_localDbTables.t_注文情報.ToString, cl_rootData.e_orderMasCol.c_注文日時.ToString, "c_キャンセルフラグ='false' and c_モールコード=" & str_storeCode)

            minDateForLimiting = inputStartDay
            maxDateForLimiting = inputEndDay
        Else
            minDate = db.getMinDate(cl_rootData.e_localDbTables.t_注文情報.ToString, cl_rootData.e_orderMasCol.c_注文日時.ToString, "c_キャンセルフラグ='false' and c_モールコード=" & str_storeCode, True)
            maxDate = db.getMaxDate(cl_rootData.e_localDbTables.t_注文情報.ToString, cl_rootData.e_orderMasCol.c_注文日時.ToString, "c_キャンセルフラグ='false' and c_モールコード=" & str_storeCode)

            ' With no range given, the limits start as the full order span and are then capped
            ' below.
            minDateForLimiting = db.getMinDate(cl_rootData.e_localDbTables.t_注文情報.ToString, cl_rootData.e_orderMasCol.c_注文日時.ToString, "c_キャンセルフラグ='false' and c_モールコード=" & str_storeCode, True)
            maxDateForLimiting = db.getMaxDate(cl_rootData.e_localDbTables.t_注文情報.ToString, cl_rootData.e_orderMasCol.c_注文日時.ToString, "c_キャンセルフラグ='false' and c_モールコード=" & str_storeCode)

            Dim mustDigit As Integer = 0 '指定する月数
            Dim flgOverMustDigit As Boolean = False '分析必要な月数より多く月があるか見る。
            ' The span is capped at 14 months. For example, if the orders cover 20 months, the
            ' start is moved to 14 months before the latest order. The date pickers and the period
            ' checkbox are then set, so the UI shows the range actually used.
            If DateAdd(DateInterval.Month, 14, minDateForLimiting) < maxDateForLimiting Then flgOverMustDigit = True

            If flgOverMustDigit Then '必要な月数より多く月が道山場合。
                minDateForLimiting = DateAdd(DateInterval.Month, -14, maxDateForLimiting)
                cb_isSyukiKikanSet.Checked = True
                dtp_syukei_start.Value = minDateForLimiting
                dtp_syukei_end.Value = maxDateForLimiting
            End If
        End If

        ' Elements 0 and 1 of getFdateLdate_smallDataTime's result feed the loop cursor (nowDate)
        ' and its per-month value (nowFdate). Element 1 for the end limit becomes the loop's stop
        ' point.
        nowDate = getFdateLdate_smallDataTime(minDateForLimiting)(0)
        nowFdate = getFdateLdate_smallDataTime(minDateForLimiting)(1)
        nowLdate = getFdateLdate_smallDataTime(maxDateForLimiting)(1)

        Dim prog As New lordatix.hs_window_progbar
        Dim proVal As Integer = 0
        ' A maximum of 16 fits one step for each month of a capped range plus the chart-drawing
        ' step.
        prog.max = 16
        prog.update(proVal, "分析準備中")
        prog.show(Me)
        ' delTime is applied to both sides before comparing, so the loop stops on the stripped
        ' values. An explicit range whose end lies before its start runs no months and gives an
        ' empty list.
        Do Until CDate(delTime(nowDate)) > CDate(delTime(nowLdate))
            proVal += 1
            prog.update(proVal, nowDate.ToString("Y") & "のデータを分析中")
            ' Each month produces one cl_repeaterData, added in chronological order; that order
            ' becomes the grid's row order and the chart's X order. The same day bound from
            ' nowFdate is passed twice.
            repDataList.Add(getDateClass(str_storeCode, nowDate, getDayStartEndBySmallDateTime(nowFdate)(1), minDate, getDayStartEndBySmallDateTime(nowFdate)(1), db, True, True))

            ' After adding a month, the cursor is normalised through getFdateLdate_smallDataTime
            ' again, and nowFdate is recomputed from the new cursor.
            nowDate = DateAdd(DateInterval.Month, 1, nowDate)
            nowDate = getFdateLdate_smallDataTime(nowDate)(0)

            nowFdate = getFdateLdate_smallDataTime(nowDate)(1)
        Loop
        ' The connection is disposed here, because the grid and chart steps below read only the
        ' collected list.
        db.Dispose()

        setDgData_basic(repDataList)
        proVal += 1
        prog.update(prog.val + 1, "グラフ描画中")
        creChert_basic()

        ' These fields record what was just shown. The month-shift buttons offset nowStartDay and
        ' nowEndDay, and the store combo box compares against nowStoreCode.
        nowStartDay = minDateForLimiting
        nowEndDay = nowLdate
        nowStoreCode = str_storeCode

        ' Shifting is enabled only after a successful run, because it needs the stored range.
        bt_incrBasicData.Enabled = True
        bt_decrBasicData.Enabled = True
        prog.close()
    End Sub

    ''' <summary>
    ''' リピーターデータをデータグリッドに書き出し。（基礎分析）
    ''' </summary>
    ''' <param name="repDataList"></param>
    ''' <remarks></remarks>
    Public Sub setDgData_basic(ByVal repDataList As List(Of cl_repeaterData))
        ' Rebuilds the grid from scratch. chgDgCol sets the column layout before any rows are
        ' built against it.
        dg_basicCalc.Rows.Clear()

        chgDgCol(e_dgDispType.詳細表示)

        ' Rows are gathered in a list and inserted with one AddRange at the end, rather than added
        ' one by one.
        Dim rowList As New List(Of DataGridViewRow)

        Dim nowRow As Integer = 0

        Dim tmp_dg As DataGridView = dg_basicCalc
        With tmp_dg
            ' Row 0 is a control row, not data. Each cell is a checkbox that marks whether its
            ' column is charted, except column 2, which gets a read-only text cell so the
            ' year-month column has no checkbox. Exactly one cell is added per grid column, so the
            ' row matches ColumnCount.
            Dim tmp_row As New DataGridViewRow
            tmp_row.Height = .RowTemplate.Height

            Dim tmpCheckBox As DataGridViewCheckBoxCell

            Dim tmpKikanStartCharCell As DataGridViewTextBoxCell

            '空（年月と、チェックボックスを繋げて空にするための列）
            For cc As Integer = 0 To dg_basicCalc.ColumnCount - 1
                tmpCheckBox = New DataGridViewCheckBoxCell
                tmpCheckBox.Style.Alignment = DataGridViewContentAlignment.MiddleCenter

                'フォーマットを消す
                tmpCheckBox.Style.Format = ""

                Select Case cc
                    ' A new text cell is created only for column 2. The checkbox made in the same
                    ' pass is discarded for that column.
                    Case 2
                        tmpKikanStartCharCell = New DataGridViewTextBoxCell
                        tmpKikanStartCharCell.Style.BackColor = Color.FromArgb(247, 248, 250)

                    ' Columns 3 to 7 are charted by default; every other checkbox starts
                    ' unchecked.
                    Case 3 'リピート率
                        tmpCheckBox.Value = True
                    Case 4 'リピーター人数
                        tmpCheckBox.Value = True
                    Case 5 'の平均購入回数
                        tmpCheckBox.Value = True
                    Case 6 '新規の人数
                        tmpCheckBox.Value = True
                    Case 7 '離脱者数
                        tmpCheckBox.Value = True
                    Case Else
                        tmpCheckBox.Value = False
                End Select

                If cc <> 2 Then
                    tmp_row.Cells.Add(tmpCheckBox)
                Else
                    tmp_row.Cells.Add(tmpKikanStartCharCell)
                    tmpKikanStartCharCell.ReadOnly = True
                End If
            Next

            rowList.Add(tmp_row)

            ' Data rows use CreateCells, so their cell types follow the grid's columns. Columns 0
            ' and 1 repeat the new and repeat customer counts also shown in columns 6 and 4.
            For Each rData As cl_repeaterData In repDataList
                tmp_row = New DataGridViewRow
                tmp_row.CreateCells(tmp_dg)

                tmp_row.Height = .RowTemplate.Height
                tmp_row.Cells(0).Value = rData._newCustomerCount
                tmp_row.Cells(1).Value = rData._repCustomerCount
                tmp_row.Cells(2).Value = rData._period_start.ToString("Y")
                tmp_row.Cells(3).Value = rData._repeatRate
                tmp_row.Cells(4).Value = rData._repCustomerCount
                tmp_row.Cells(5).Value = rData._limitRepCustomerCount
                tmp_row.Cells(6).Value = rData._newCustomerCount
                ' Column 12 holds the profit rate and is the only data cell left editable. It is
                ' tinted pink to show that. Editing it triggers the recalculation in
                ' dg_basicCalc_CellEndEdit.
                tmp_row.Cells(12).Value = rData._dbSet_riekiritu

                tmp_row.Cells(8).Value = rData._uriage_newCustomer
                tmp_row.Cells(9).Value = rData._uriage_repCustomer
                tmp_row.Cells(10).Value = rData._kyakutanka_newCustomer
                tmp_row.Cells(11).Value = rData._kyakutanka_repCustomer
                tmp_row.Cells(13).Value = rData._repUriagemikomi
                tmp_row.Cells(14).Value = rData._maxUriagemikomi
                tmp_row.Cells(15).Value = rData._maxRieki
                tmp_row.Cells(16).Value = rData._riekiByOrder
                tmp_row.Cells(7).Value = rData._ridatuCustomerCount

                tmp_row.Cells(2).ReadOnly = True
                tmp_row.Cells(3).ReadOnly = True
                tmp_row.Cells(4).ReadOnly = True
                tmp_row.Cells(5).ReadOnly = True
                tmp_row.Cells(6).ReadOnly = True
                tmp_row.Cells(12).ReadOnly = False

                tmp_row.Cells(8).ReadOnly = True
                tmp_row.Cells(9).ReadOnly = True
                tmp_row.Cells(10).ReadOnly = True
                tmp_row.Cells(11).ReadOnly = True
                tmp_row.Cells(13).ReadOnly = True
                tmp_row.Cells(14).ReadOnly = True
                tmp_row.Cells(15).ReadOnly = True
                tmp_row.Cells(16).ReadOnly = True
                tmp_row.Cells(7).ReadOnly = True

                tmp_row.Cells(12).Style.BackColor = Color.LightPink

                rowList.Add(tmp_row)
            Next

            .Rows.AddRange(rowList.ToArray)
            ' Freezing row 0 keeps the checkboxes visible while the month rows scroll.
            .Rows(0).Frozen = True
        End With
    End Sub

    ''' <summary>
    ''' チャート作成。（基礎分析）
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub creChert_basic()
        Dim i, x As Integer
        ' With only the checkbox row present there is no data to chart.
        If dg_basicCalc.RowCount <= 1 Then Exit Sub
        Dim ds As New DataSet
        Dim dt As New DataTable

        x = 0

        Dim KeyToHikarikata As Integer = 0
        Dim tmpVal, val_max As Single
        Dim ntmpVal As Integer = 0
        val_max = -1

        i = 0

        ' The chart table mirrors the grid from column 2 on, skipping hidden columns. Header text
        ' becomes the table column names, which later become the series names matched in the
        ' Select Case.
        For i = 2 To dg_basicCalc.ColumnCount - 1
            If dg_basicCalc.Columns(i).Visible = False Then Continue For
            dt.Columns.Add(dg_basicCalc.Columns(i).HeaderText)
        Next

        Dim dr As DataRow
        ' Data starts at row 1, so the checkbox row is never plotted. Grid column c is written to
        ' table column c - 2.
        For r As Integer = 1 To dg_basicCalc.RowCount - 1
            dr = dt.NewRow()

            For c As Integer = 2 To dg_basicCalc.ColumnCount - 1

                If dg_basicCalc.Columns(c).Visible = False Then Continue For
                dr(c - 2) = dg_basicCalc(c, r).Value

            Next
            dt.Rows.Add(dr)

            If val_max < dg_basicCalc("リピート率", r).Value Then
                val_max = dg_basicCalc("リピート率", r).Value
                ntmpVal = i
            End If

            i += 1
        Next

        ds.Tables.Add(dt)


        With ct_basicCalc
            .Series.Clear()
            .Annotations.Clear()
            .Legends.Clear()
            .Legends.Add("lend")
            .Legends("lend").Alignment = StringAlignment.Center
            .Legends("lend").BorderColor = Color.Black
            .Legends("lend").Docking = DataVisualization.Charting.Docking.Top
            .DataSource = ds
        End With

        Dim str_col As String
        Dim x_colNum, y_colNum As Integer
        Dim x_colVal, y_colVal As String
        Dim max_val As Double
        max_val = 0
        x_colNum = 0
        y_colNum = 0
        x_colVal = ""
        Dim aggregateCol As Integer = 0
        ' Series are added from the last table column back to the first, which sets their order in
        ' the legend and in drawing. A column gets a series only if its checkbox in grid row 0 is
        ' ticked. The year-month column is skipped because its row-0 cell is a text cell with no
        ' value.
        For y As Integer = ds.Tables(0).Columns.Count - 1 To 0 Step -1
            '集計しない列だったら追加しない。
            If Not dg_basicCalc(y + 2, 0).Value Then Continue For
            y_colNum = ds.Tables(0).Columns(y).Ordinal
            y_colVal = ds.Tables(0).Columns(y_colNum).ColumnName.ToString
            ct_basicCalc.Series.Add(y_colVal)

            ' Table column 0, the year-month text, is the X value for every series. "#VALY" labels
            ' each point with its Y value.
            ct_basicCalc.Series(y_colVal).XValueMember = ds.Tables(0).Columns(0).ColumnName.ToString 'カラム名(必須) X軸に使用する値の入っているフィールドを指定します。
            ct_basicCalc.Series(y_colVal).YValueMembers = y_colVal 'カラム名(必須) Y軸に使用する値の入ったフィールドを指定します。
            ct_basicCalc.Series(y_colVal).Label = "#VALY" '表示ラベルを指定します。

            ' Styles are chosen by header text. Some cases compare enum names and others compare
            ' literal strings, so a header that matches neither falls to Case Else and keeps the
            ' default colour.
            Select Case y_colVal
                ' Repeat rate and average purchase count are drawn as lines on the secondary Y
                ' axis, so their small values are not flattened against the customer and sales
                ' counts on the primary axis.
                Case e_dgBasicCalc.リピート率.ToString
                    ct_basicCalc.Series(y_colVal).ChartType = DataVisualization.Charting.SeriesChartType.Line
                    ct_basicCalc.Series(y_colVal).MarkerStyle = DataVisualization.Charting.MarkerStyle.Circle
                    ct_basicCalc.Series(y_colVal).MarkerSize = 5
                    ct_basicCalc.Series(y_colVal).Color = Color.FromArgb(65, 140, 240)
                    ct_basicCalc.Series(y_colVal).LabelForeColor = Color.FromArgb(65, 140, 240)
                    ct_basicCalc.Series(y_colVal).YAxisType = DataVisualization.Charting.AxisType.Secondary
                Case e_dgBasicCalc.リピーター人数.ToString
                    '                                オレンジ系灰色
                    ct_basicCalc.Series(y_colVal).ChartType = DataVisualization.Charting.SeriesChartType.Column
                    ct_basicCalc.Series(y_colVal)("DrawingStyle") = "Cylinder"
                    ct_basicCalc.Series(y_colVal)("PointWidth") = "0.5"
                    ct_basicCalc.Series(y_colVal).Color = Color.FromArgb(252, 180, 65)
                    ct_basicCalc.Series(y_colVal).LabelForeColor = Color.FromArgb(252, 180, 65)
                Case e_dgBasicCalc.リピーターの平均購入回数.ToString
                    ct_basicCalc.Series(y_colVal).ChartType = DataVisualization.Charting.SeriesChartType.Line
                    ct_basicCalc.Series(y_colVal).MarkerStyle = DataVisualization.Charting.MarkerStyle.Circle
                    ct_basicCalc.Series(y_colVal).MarkerSize = 5
                    ct_basicCalc.Series(y_colVal).Color = Color.FromArgb(224, 64, 10)
                    ct_basicCalc.Series(y_colVal).LabelForeColor = Color.FromArgb(224, 64, 10)
                    ct_basicCalc.Series(y_colVal).YAxisType = DataVisualization.Charting.AxisType.Secondary
                Case e_dgBasicCalc.新規顧客数.ToString
                    '                                                                        青系灰色
                    ct_basicCalc.Series(y_colVal).ChartType = DataVisualization.Charting.SeriesChartType.Column
                    ct_basicCalc.Series(y_colVal)("DrawingStyle") = "Cylinder"
                    ct_basicCalc.Series(y_colVal)("PointWidth") = "0.5"
                    ct_basicCalc.Series(y_colVal).Color = Color.FromArgb(5, 100, 146)
                    ct_basicCalc.Series(y_colVal).LabelForeColor = Color.FromArgb(5, 100, 146)
                Case e_dgBasicCalc.離脱者数.ToString
                    '                                                                        ブラウン系灰色
                    ct_basicCalc.Series(y_colVal).ChartType = DataVisualization.Charting.SeriesChartType.Column
                    ct_basicCalc.Series(y_colVal)("DrawingStyle") = "Cylinder"
                    ct_basicCalc.Series(y_colVal)("PointWidth") = "0.5"
                    ct_basicCalc.Series(y_colVal).Color = Color.FromArgb(137, 28, 33)
                    ct_basicCalc.Series(y_colVal).LabelForeColor = Color.FromArgb(137, 28, 33)
                Case "新規顧客からの売上"

                    ct_basicCalc.Series(y_colVal).ChartType = DataVisualization.Charting.SeriesChartType.Column
                    ct_basicCalc.Series(y_colVal)("DrawingStyle") = "Cylinder"
                    ct_basicCalc.Series(y_colVal)("PointWidth") = "0.5"
                    ct_basicCalc.Series(y_colVal).Color = Color.FromArgb(191, 191, 191)
                    ct_basicCalc.Series(y_colVal).LabelForeColor = Color.FromArgb(191, 191, 191)
                Case e_dgBasicCalc.リピータからの売上.ToString

                    ct_basicCalc.Series(y_colVal).ChartType = DataVisualization.Charting.SeriesChartType.Column
                    ct_basicCalc.Series(y_colVal)("DrawingStyle") = "Cylinder"
                    ct_basicCalc.Series(y_colVal)("PointWidth") = "0.5"
                    ct_basicCalc.Series(y_colVal).Color = Color.FromArgb(26, 59, 105)
                    ct_basicCalc.Series(y_colVal).LabelForeColor = Color.FromArgb(26, 59, 105)
                Case "新規顧客の客単価"

                    ct_basicCalc.Series(y_colVal).ChartType = DataVisualization.Charting.SeriesChartType.Column
                    ct_basicCalc.Series(y_colVal)("DrawingStyle") = "Cylinder"
                    ct_basicCalc.Series(y_colVal)("PointWidth") = "0.5"
                    ct_basicCalc.Series(y_colVal).Color = Color.FromArgb(255, 227, 130)
                    ct_basicCalc.Series(y_colVal).LabelForeColor = Color.FromArgb(255, 227, 130)
                Case e_dgBasicCalc.リピータの客単価.ToString

                    ct_basicCalc.Series(y_colVal).ChartType = DataVisualization.Charting.SeriesChartType.Column
                    ct_basicCalc.Series(y_colVal)("DrawingStyle") = "Cylinder"
                    ct_basicCalc.Series(y_colVal)("PointWidth") = "0.5"
                    ct_basicCalc.Series(y_colVal).Color = Color.FromArgb(18, 156, 221)
                    ct_basicCalc.Series(y_colVal).LabelForeColor = Color.FromArgb(18, 156, 221)
                Case e_dgBasicCalc.利益率.ToString

                    ct_basicCalc.Series(y_colVal).ChartType = DataVisualization.Charting.SeriesChartType.Column
                    ct_basicCalc.Series(y_colVal)("DrawingStyle") = "Cylinder"
                    ct_basicCalc.Series(y_colVal)("PointWidth") = "0.5"
                    ct_basicCalc.Series(y_colVal).Color = Color.FromArgb(202, 107, 75)
                    ct_basicCalc.Series(y_colVal).LabelForeColor = Color.FromArgb(202, 107, 75)
                Case "新規顧客がリピータになった時の売上見込"

                    ct_basicCalc.Series(y_colVal).ChartType = DataVisualization.Charting.SeriesChartType.Column
                    ct_basicCalc.Series(y_colVal)("DrawingStyle") = "Cylinder"
                    ct_basicCalc.Series(y_colVal)("PointWidth") = "0.5"
                    ct_basicCalc.Series(y_colVal).Color = Color.FromArgb(0, 92, 219)
                    ct_basicCalc.Series(y_colVal).LabelForeColor = Color.FromArgb(0, 92, 219)
                    '###売上見込
                Case e_dgBasicCalc.売上見込.ToString

                    ct_basicCalc.Series(y_colVal).ChartType = DataVisualization.Charting.SeriesChartType.Column
                    ct_basicCalc.Series(y_colVal)("DrawingStyle") = "Cylinder"
                    ct_basicCalc.Series(y_colVal)("PointWidth") = "0.5"
                    ct_basicCalc.Series(y_colVal).Color = Color.FromArgb(243, 210, 136)
                    ct_basicCalc.Series(y_colVal).LabelForeColor = Color.FromArgb(243, 210, 136)
                Case e_dgBasicCalc.リピータを見込んだ利益.ToString

                    ct_basicCalc.Series(y_colVal).ChartType = DataVisualization.Charting.SeriesChartType.Column
                    ct_basicCalc.Series(y_colVal)("DrawingStyle") = "Cylinder"
                    ct_basicCalc.Series(y_colVal)("PointWidth") = "0.5"
                    ct_basicCalc.Series(y_colVal).Color = Color.FromArgb(83, 99, 129)
                    ct_basicCalc.Series(y_colVal).LabelForeColor = Color.FromArgb(83, 99, 129)

                Case "1注文の利益"

                    ct_basicCalc.Series(y_colVal).ChartType = DataVisualization.Charting.SeriesChartType.Column
                    ct_basicCalc.Series(y_colVal)("DrawingStyle") = "Cylinder"
                    ct_basicCalc.Series(y_colVal)("PointWidth") = "0.5"
                    ct_basicCalc.Series(y_colVal).Color = Color.FromArgb(241, 185, 168)
                    ct_basicCalc.Series(y_colVal).LabelForeColor = Color.FromArgb(241, 185, 168)
                Case Else

                    ct_basicCalc.Series(y_colVal).ChartType = DataVisualization.Charting.SeriesChartType.Column
                    ct_basicCalc.Series(y_colVal)("DrawingStyle") = "Cylinder"
                    ct_basicCalc.Series(y_colVal)("PointWidth") = "0.5"

            End Select
        Next
    End Sub

    Private Sub bt_basicCalc_Click(sender As System.Object, e As System.EventArgs) Handles bt_basicCalc.Click
        ' Shows the basic-analysis panel and hides the other one. Adding pn_sharedControl to
        ' SplitContainer4.Panel1 moves the shared controls here, because a control has only one
        ' parent.
        SplitContainer3.Panel1Collapsed = False : SplitContainer3.Panel2Collapsed = True
        SplitContainer4.Panel1.Controls.Add(pn_sharedControl)

        pn_sharedControl.Location = New Point(15, 35)
    End Sub

    Private Sub dg_basicCalc_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg_basicCalc.CellContentClick

    End Sub

    Private Sub dg_basicCalc_CurrentCellDirtyStateChanged(sender As Object, e As System.EventArgs) Handles dg_basicCalc.CurrentCellDirtyStateChanged
        ' Only edits in checkbox row 0 matter here. CommitEdit pushes a checkbox click into the
        ' cell value at once, so the chart redraws on the click rather than when the cell is left.
        If dg_basicCalc.CurrentRow.Index <> 0 Then Exit Sub
        dg_basicCalc.CommitEdit(DataGridViewDataErrorContexts.Commit)

        creChert_basic()
    End Sub

    Private Sub dg_basicCalc_CellEndEdit(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg_basicCalc.CellEndEdit
        ' This recalculates the row when the user leaves an edited cell (Mono's grid raises no
        ' RowValidating), so an edited profit rate is reflected in the derived figures.
        calcDgDataBasic(dg_basicCalc.Rows(e.RowIndex))
    End Sub

    Private Sub bt_incrBasicData_Click(sender As System.Object, e As System.EventArgs) Handles bt_incrBasicData.Click
        ' Moves the whole window one month later, keeping its length. Because both dates are
        ' passed, the 14-month cap branch in dispDate_basic is not used.
        dispDate_basic(DateAdd(DateInterval.Month, 1, nowStartDay), DateAdd(DateInterval.Month, 1, nowEndDay))
    End Sub
    Private Sub bt_decrBasicData_Click(sender As System.Object, e As System.EventArgs) Handles bt_decrBasicData.Click
        ' Moves the whole window one month earlier in the same way as the increment button.
        dispDate_basic(DateAdd(DateInterval.Month, -1, nowStartDay), DateAdd(DateInterval.Month, -1, nowEndDay))
    End Sub

    Private Sub cb_store_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cb_store.SelectedIndexChanged
        Dim str_storeCode As String = CType(cb_store.SelectedItem, lordatix.hs_structure.valAndDispValItem).Id
        ' The stored range belongs to nowStoreCode. Shifting is allowed only while that same store
        ' is selected, and re-selecting it turns shifting back on.
        If str_storeCode <> nowStoreCode Then
            bt_incrBasicData.Enabled = False
            bt_decrBasicData.Enabled = False
        Else
            bt_incrBasicData.Enabled = True
            bt_decrBasicData.Enabled = True
        End If
    End Sub

    Private Sub bt_bunseki_Click(sender As System.Object, e As System.EventArgs) Handles bt_bunseki.Click
        ' Chooses between the two non-basic analysis routines, depending on whether Panel2 of
        ' SplitContainer2 is collapsed.
        If SplitContainer2.Panel2Collapsed Then
            dispDate()
        Else
            dispDateDit()
        End If
    End Sub

    Private Sub bt_basicBunseki_Click(sender As System.Object, e As System.EventArgs) Handles bt_basicBunseki.Click
        ' After the analysis, every grid row, including the checkbox row 0, is passed to
        ' saveDgRowData.
        dispDate_basic()
        For Each dgr As DataGridViewRow In dg_basicCalc.Rows
            saveDgRowData(dgr)
        Next
    End Sub

    Private Sub bt_cashClaer_Click(sender As Object, e As System.EventArgs) Handles bt_cashClaer.Click
        If IsNothing(cb_store.SelectedItem) OrElse cb_store.SelectedItem.ToString = "" Then
            MsgBox("計算結果を消去する店舗を選択してください。")
            Exit Sub
        End If

        ' The Yes/No result decides whether the cached results are deleted.
        Dim ret As DialogResult = MsgBox("EC ADVISERは、一度計算したデータを保存することで、表示を高速化しています。" & vbNewLine & _
                                         "保存している結果を消去すると、再度計算する際に時間がかかります。" & vbNewLine & vbNewLine & _
                                         cb_store.SelectedItem.ToString & "の保存している計算結果を削除してよろしいですか？", MsgBoxStyle.YesNo)

        If ret = System.Windows.Forms.DialogResult.No Then Exit Sub

        Dim str_storeCode As String = CType(cb_store.SelectedItem, lordatix.hs_structure.valAndDispValItem).Id
        Dim db As New lordatix.hs_sql_ins_var(My.Settings.CONSTRING_LOCALDB)
        ' Removes every cached computed result for the selected store code from t_計算済みデータ. Later
        ' analyses of that store must then recompute instead of reading the cache.
        db.sql("DELETE FROM " & cl_rootData.e_localDbTables.t_計算済みデータ.ToString & " WHERE c_モールコード=" & str_storeCode)
        db.Dispose()
    End Sub

    Private Sub ToolStripContainer1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripContainer1.Click

    End Sub

    Private Sub cb_cheatType_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cb_cheatType.SelectedIndexChanged
        ' With no rows there is no checkbox row 0 to update.
        If dg_basicCalc.Rows.Count = 0 Then Exit Sub

        Dim selectedItemList As New List(Of Integer)

        ' Each preset lists grid column indices whose row-0 checkbox should be ticked. Index 0
        ' gives the same set as the grid's default (3 to 7). Any other index leaves the list
        ' empty, so every checkbox is cleared and the chart has no series.
        Select Case cb_cheatType.SelectedIndex
            Case 0 '気が動転してるとき。
                selectedItemList.Add(3)
                selectedItemList.Add(4)
                selectedItemList.Add(5)
                selectedItemList.Add(6)
                selectedItemList.Add(7)
            Case 1 '売上アップ。
                selectedItemList.Add(3)
                selectedItemList.Add(5)
                selectedItemList.Add(8)
                selectedItemList.Add(9)
                selectedItemList.Add(13)
                selectedItemList.Add(14)
            Case 2 '客単価アップ
                selectedItemList.Add(3)
                selectedItemList.Add(5)
                selectedItemList.Add(10)
                selectedItemList.Add(11)
                selectedItemList.Add(12)
                selectedItemList.Add(16)
        End Select

        Dim tmpCol As DataGridViewColumn
        For Each tmpCol In dg_basicCalc.Columns
            ' Columns 0 to 2 are never changed by a preset; column 2's row-0 cell is the text
            ' cell, not a checkbox.
            If tmpCol.Index <= 2 Then Continue For
            If selectedItemList.Contains(tmpCol.Index) Then
                dg_basicCalc.Item(tmpCol.Index, 0).Value = True
            Else
                dg_basicCalc.Item(tmpCol.Index, 0).Value = False
            End If
        Next

        ' Presets change cell values in code, which does not go through the dirty-state handler,
        ' so the chart is redrawn explicitly.
        creChert_basic()
    End Sub

End Class
