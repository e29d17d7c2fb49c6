' Handles the events of the f_Repeater form. Preset buttons fill the syukei and taisyou date
' pickers. Two calc buttons switch the form's panels and set isAcseptMouseWheel, which gates the
' day-shift buttons that move the syukei range and rerun bt_bunseki. When _dgMode is 1, dg_data
' draws rows 0, 5 and 11 as merged bands, and clicking row 11 reads column 1 of rows 6 to 10 and
' appends eight computed rows. calcDgDataBasic fills columns 13 to 16 of a data row and hands it
' to saveDgRowData, which deletes the matching row in t_計算済みデータ before inserting it again.
Partial Public Class f_Repeater
    Inherits System.Windows.Forms.Form

    Private Sub ct_repData_GetToolTipText(sender As System.Object, e As System.Windows.Forms.DataVisualization.Charting.ToolTipEventArgs) Handles ct_repData.GetToolTipText
        '形式を「Series名(軸ラベル):データ値」とする
        If e.HitTestResult.ChartElementType = DataVisualization.Charting.ChartElementType.DataPoint Then
            ' Other chart elements keep their default tooltip. For a data point in series "A" with
            ' axis label "X" and first Y value 12, the text becomes "A(X) : 12".
            Dim i As Integer = e.HitTestResult.PointIndex
            Dim dp As DataVisualization.Charting.DataPoint = e.HitTestResult.Series.Points(i)
            e.Text = String.Format("{0}({1}) : {2}", e.HitTestResult.Series.Name, dp.AxisLabel, dp.YValues(0))
        End If
    End Sub

    Private Sub bt_syukei_month_Click(sender As System.Object, e As System.EventArgs) Handles bt_syukei_month.Click

        ' Every preset button, the taisyou ones included, ticks this same checkbox before writing
        ' its pickers.
        cb_isSyukiKikanSet.Checked = True

        ' The helper returns an array that is called once per picker, with index 0 used as the
        ' start and index 1 as the end.
        dtp_syukei_start.Value = lordatix.hs_day.getFdateLdate_smallDataTime(Today)(0)
        dtp_syukei_end.Value = lordatix.hs_day.getFdateLdate_smallDataTime(Today)(1)

    End Sub

    Private Sub bt_syukei_week_Click(sender As System.Object, e As System.EventArgs) Handles bt_syukei_week.Click

        cb_isSyukiKikanSet.Checked = True

        ' The start is seven days back and the end is today, so both ends count. Today being the
        ' 15th gives the 8th to the 15th.
        dtp_syukei_start.Value = DateAdd(DateInterval.Day, -7, Today)
        dtp_syukei_end.Value = Today

    End Sub

    Private Sub bt_syukei_today_Click(sender As System.Object, e As System.EventArgs) Handles bt_syukei_today.Click

        cb_isSyukiKikanSet.Checked = True

        ' Today carries a midnight time, so start and end are the same instant.
        dtp_syukei_start.Value = Today
        dtp_syukei_end.Value = Today

    End Sub

    Private Sub bt_taisyou_month_Click(sender As System.Object, e As System.EventArgs) Handles bt_taisyou_month.Click

        cb_isSyukiKikanSet.Checked = True
        ' Same as the syukei month preset, but it fills the taisyou pickers.
        dtp_taisyou_start.Value = lordatix.hs_day.getFdateLdate_smallDataTime(Today)(0)
        dtp_taisyou_end.Value = lordatix.hs_day.getFdateLdate_smallDataTime(Today)(1)

    End Sub

    Private Sub bt_taisyou_week_Click(sender As System.Object, e As System.EventArgs) Handles bt_taisyou_week.Click

        cb_isSyukiKikanSet.Checked = True
        ' Same as the syukei week preset, but it fills the taisyou pickers.
        dtp_taisyou_start.Value = DateAdd(DateInterval.Day, -7, Today)
        dtp_taisyou_end.Value = Today

    End Sub

    Private Sub bt_taisyou_today_Click(sender As System.Object, e As System.EventArgs) Handles bt_taisyou_today.Click

        cb_isSyukiKikanSet.Checked = True
        dtp_taisyou_start.Value = Today
        dtp_taisyou_end.Value = Today

    End Sub

    Private Sub bt_calc_Click(sender As System.Object, e As System.EventArgs) Handles bt_calc.Click

        ' Adding pn_sharedControl to GroupBox1 removes it from its previous parent. Its Location
        ' is then reset because coordinates are relative to the new parent.
        SplitContainer3.Panel2Collapsed = False : SplitContainer3.Panel1Collapsed = True
        GroupBox1.Controls.Add(pn_sharedControl)
        pn_sharedControl.Location = New Point(18, 26)
        ' This mode disables the chart button, hides Panel2 of SplitContainer2 and clears the
        ' flag, so bt_incrDay and bt_decrDay return at once.
        bt_chertArea.Enabled = False

        SplitContainer2.Panel2Collapsed = True

        Me.isAcseptMouseWheel = False

    End Sub

    Private Sub bt_ditCalc_Click(sender As System.Object, e As System.EventArgs) Handles bt_ditCalc.Click

        SplitContainer3.Panel2Collapsed = False : SplitContainer3.Panel1Collapsed = True
        GroupBox1.Controls.Add(pn_sharedControl)
        pn_sharedControl.Location = New Point(18, 26)
        ' This differs from bt_calc_Click only in enabling the chart button, showing Panel2 of
        ' SplitContainer2, and arming the shift buttons when cb_autoTarmSet is ticked.
        bt_chertArea.Enabled = True

        SplitContainer2.Panel2Collapsed = False
        If cb_autoTarmSet.Checked Then
            Me.isAcseptMouseWheel = True
            bt_incrDay.Enabled = True
            bt_decrDay.Enabled = True
        Else
            Me.isAcseptMouseWheel = False
            bt_incrDay.Enabled = False
            bt_decrDay.Enabled = False
        End If

    End Sub

    Private Sub bt_incrDay_Click(sender As Object, e As EventArgs) Handles bt_incrDay.Click

        ' The flag set by the calc buttons is the only gate. When it is False, a click changes
        ' nothing and does not rerun the analysis.
        If Not Me.isAcseptMouseWheel Then Exit Sub

        ' cb_calcTani must have a selection. An item other than the three handled labels leaves
        ' the dates as they are, but bt_bunseki still runs.
        Dim kikan As String = cb_calcTani.SelectedItem.ToString
        If kikan = "月" Then

            ' DateAdd by month clamps to the last day of a shorter month. An end on day 31 moves
            ' to day 30 or earlier, and shifting back does not restore 31.
            dtp_syukei_start.Value = DateAdd(DateInterval.Month, 1, dtp_syukei_start.Value)
            dtp_syukei_end.Value = DateAdd(DateInterval.Month, 1, dtp_syukei_end.Value)

        ElseIf kikan = "週" Then

            ' Both ends move together, so the length of the range is kept.
            dtp_syukei_start.Value = DateAdd(DateInterval.Day, 7, dtp_syukei_start.Value)
            dtp_syukei_end.Value = DateAdd(DateInterval.Day, 7, dtp_syukei_end.Value)

        ElseIf kikan = "日" Then

            dtp_syukei_start.Value = DateAdd(DateInterval.Day, 1, dtp_syukei_start.Value)
            dtp_syukei_end.Value = DateAdd(DateInterval.Day, 1, dtp_syukei_end.Value)

        End If

        ' PerformClick raises bt_bunseki's Click only while that button can be selected, that is,
        ' while it is visible and enabled.
        bt_bunseki.PerformClick()

    End Sub

    Private Sub bt_decrDay_Click(sender As Object, e As EventArgs) Handles bt_decrDay.Click

        ' This mirrors bt_incrDay_Click with negative offsets. The same month clamping applies,
        ' and the same rerun of bt_bunseki follows.
        If Not Me.isAcseptMouseWheel Then Exit Sub

        Dim kikan As String = cb_calcTani.SelectedItem.ToString
        If kikan = "月" Then

            dtp_syukei_start.Value = DateAdd(DateInterval.Month, -1, dtp_syukei_start.Value)
            dtp_syukei_end.Value = DateAdd(DateInterval.Month, -1, dtp_syukei_end.Value)

        ElseIf kikan = "週" Then

            dtp_syukei_start.Value = DateAdd(DateInterval.Day, -7, dtp_syukei_start.Value)
            dtp_syukei_end.Value = DateAdd(DateInterval.Day, -7, dtp_syukei_end.Value)

        ElseIf kikan = "日" Then

            dtp_syukei_start.Value = DateAdd(DateInterval.Day, -1, dtp_syukei_start.Value)
            dtp_syukei_end.Value = DateAdd(DateInterval.Day, -1, dtp_syukei_end.Value)

        End If

        bt_bunseki.PerformClick()

    End Sub

    Private Sub bt_syukei_year_Click(sender As System.Object, e As System.EventArgs) Handles bt_syukei_year.Click

        cb_isSyukiKikanSet.Checked = True
        ' Unlike the month preset, only index 0 of the helper's result is used. The range ends
        ' today rather than at index 1.
        dtp_syukei_start.Value = lordatix.hs_day.getYearStartEndBySmallDateTime(Today)(0)
        dtp_syukei_end.Value = Today

    End Sub

    Private Sub bt_taisyou_year_Click(sender As System.Object, e As System.EventArgs) Handles bt_taisyou_year.Click

        cb_isSyukiKikanSet.Checked = True
        ' Same as the syukei year preset, but it fills the taisyou pickers.
        dtp_taisyou_start.Value = lordatix.hs_day.getYearStartEndBySmallDateTime(Today)(0)
        dtp_taisyou_end.Value = Today

    End Sub

    ''' <summary>
    ''' Empty handler: cell content clicks are handled in dg_data_Click instead.
    ''' </summary>
    Private Sub dg_data_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg_data.CellContentClick

    End Sub

    Private Sub dg_data_CellMouseEnter(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg_data.CellMouseEnter

        ' In mode 1, row 11 acts as a button. Entering any of its cells gives it a hover colour,
        ' and leaving restores gray on white.
        If e.RowIndex = 11 AndAlso _dgMode = 1 Then
            Dim dg As DataGridView = DirectCast(sender, DataGridView)
            dg.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.Silver
            dg.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.Blue
        End If

    End Sub

    Private Sub dg_data_CellMouseLeave(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg_data.CellMouseLeave

        If e.RowIndex = 11 AndAlso _dgMode = 1 Then
            Dim dg As DataGridView = DirectCast(sender, DataGridView)
            dg.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.Gray
            dg.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.White
        End If

    End Sub

    ''' <summary>
    ''' Outside mode 1 every cell paints normally. In mode 1, header cells with index -1 paint
    ''' normally too, as do all rows except 0, 5 and 11.
    ''' </summary>
    Private Sub dg_data_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles dg_data.CellPainting

        'セルをマージする
        If _dgMode = 1 Then
            '列ヘッダーは塗りつぶさない
            '行ヘッダーの一部も塗りつぶさない
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            If e.RowIndex <> 11 AndAlso e.RowIndex <> 0 AndAlso e.RowIndex <> 5 Then Exit Sub
            ' Columns 0 to 2 of a merged row are marked handled without drawing anything, and the
            ' last one, column 3, draws the band across all four: Mono fills each cell just before
            ' its CellPainting, which would paint over a band drawn by column 0.
            If e.ColumnIndex <> 3 Then
                '3列以外の時は塗りつぶす（くぼんで見える）
                e.Handled = True
                Exit Sub
            Else
                ' 注)ドキュメントのままでは列幅が違う場合、動作がおかしくなるため、修正
                Dim rc2 As DataGridViewCell = dg_data(e.ColumnIndex - 1, e.RowIndex)
                Dim rc3 As DataGridViewCell = dg_data(e.ColumnIndex - 2, e.RowIndex)
                Dim rc4 As DataGridViewCell = dg_data(e.ColumnIndex - 3, e.RowIndex)
                ' 描画する範囲を決定する
                Dim rect As Rectangle = e.CellBounds
                ' The band spans column 3 plus the three columns before it, so mode 1 needs at least
                ' four columns. Widths are summed cell by cell, e.g. 80 + 60 + 60 + 60 gives 260.
                rect.Width += rc2.Size.Width + rc3.Size.Width + rc4.Size.Width
                ' X moves left by the same total that was added to the width, so the band starts
                ' at column 0's left edge.
                rect.X -= rc2.Size.Width + rc3.Size.Width + rc4.Size.Width
                ' 背景で塗りつぶす（くぼんで見える現象を打ち消す）
                Dim bgBrush As New SolidBrush(e.CellStyle.BackColor)
                ' The fill moves one pixel up and left so it covers the grid lines of the cells it
                ' merges. The width is not changed, so the right edge moves left as well.
                rect.X = rect.X - 1
                rect.Y = rect.Y - 1
                e.Graphics.FillRectangle(bgBrush, rect)
                ' The brush is released by hand here, while the pen below uses Using. Either way,
                ' no GDI object outlives the paint call.
                bgBrush.Dispose()

                ' セルの境界線を描画する
                Using gridPen As New Pen(dg_data.GridColor)
                    ' DrawRectangle outlines rect one pixel past its width and height, which
                    ' redraws the band's border in the grid colour.
                    e.Graphics.DrawRectangle(gridPen, rect)
                End Using
                ' テキストを描画する (the band's text is column 0's)
                TextRenderer.DrawText(e.Graphics, rc4.FormattedValue.ToString(), _
                    e.CellStyle.Font, rect, e.CellStyle.ForeColor, _
                    TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
                ' Without Handled, the grid would paint column 3 over the band.
                e.Handled = True
            End If
        End If

    End Sub

    Private Sub dg_data_Click(sender As Object, e As EventArgs) Handles dg_data.Click

        ' Click fires for any click on the grid, so the row is checked through CurrentRow. Only a
        ' click on row 11 in mode 1 runs the calculation.
        If _dgMode = 1 AndAlso dg_data.CurrentRow.Index = 11 Then
            Dim dg As DataGridView = dg_data

            Dim kouAn_kouriyakuKingaku As Integer = -1
            Dim kouAn_koudoku As Integer = -1
            Dim kouAn_rieki As Integer = -1
            Dim kouAn_arari As Integer = -1
            Dim kouAn_kyakutanka As Integer = -1
            Dim kouAn_kaiinSuu As Integer = -1 '購入者数
            Dim kouAn_kyakutankaKingaku As Integer = -1 '客単価
            Dim kouAn_repUriage As Integer = -1
            Dim kouAn_repRieki As Integer = -1
            Dim kouAn_giroAllRieki As Integer = -1
            Dim kouAn_riekiKingaku As Integer = -1 '利益

            ' The inputs come from column 1 of rows 6 to 10. stringToNumeric_custom turns each
            ' cell value into a number that is stored as Integer.
            kouAn_kouriyakuKingaku = lordatix.hs_var.stringToNumeric_custom(dg.Item(1, 6).Value)
            kouAn_koudoku = lordatix.hs_var.stringToNumeric_custom(dg.Item(1, 7).Value)
            kouAn_rieki = lordatix.hs_var.stringToNumeric_custom(dg.Item(1, 8).Value)
            kouAn_arari = lordatix.hs_var.stringToNumeric_custom(dg.Item(1, 9).Value)
            kouAn_kyakutanka = lordatix.hs_var.stringToNumeric_custom(dg.Item(1, 10).Value)
            ' kouAn_koudoku and kouAn_rieki must be greater than zero. The other three may be zero
            ' but not negative. Any failure shows a message and leaves the rows unchanged.
            If Not IsNumeric(kouAn_kouriyakuKingaku) OrElse kouAn_kouriyakuKingaku < 0 OrElse _
                Not IsNumeric(kouAn_koudoku) OrElse kouAn_koudoku <= 0 OrElse _
                Not IsNumeric(kouAn_rieki) OrElse kouAn_rieki <= 0 OrElse _
                Not IsNumeric(kouAn_arari) OrElse kouAn_arari < 0 OrElse _
                Not IsNumeric(kouAn_kyakutanka) OrElse kouAn_kyakutanka < 0 Then
                MsgBox("入力値に誤りがあります")
                Exit Sub
            End If

            ' Rows after index 11 hold the previous result, so they are removed first. Repeated
            ' clicks then replace the result instead of piling rows up.
            While dg.Rows.Count > 12
                dg.Rows.RemoveAt(dg.Rows.Count - 1)
            End While

            Dim newDr As DataGridViewRow

            Dim drs As New List(Of DataGridViewRow)

            newDr = New DataGridViewRow()
            ' CreateCells builds one cell per column of dg, and each row below writes cells 0 to
            ' 3.
            newDr.CreateCells(dg)
            newDr.Height = dg.RowTemplate.Height
            ' kouAn_rieki is applied as a percentage. kouAn_koudoku 200 with kouAn_rieki 3 gives
            ' 200 × 0.03 = 6 buyers.
            kouAn_kaiinSuu = lordatix.hs_math.ToRoundUp(kouAn_koudoku * (kouAn_rieki / 100), 0)
            newDr.Cells(0).Value = "購入者数"
            newDr.Cells(1).Value = kouAn_kaiinSuu
            newDr.Cells(2).Value = "人"
            newDr.Cells(3).Value = ""
            newDr.ReadOnly = True
            drs.Add(newDr)

            newDr = New DataGridViewRow()
            newDr.CreateCells(dg)
            newDr.Height = dg.RowTemplate.Height
            ' With kouAn_kouriyakuKingaku 30000 and 6 buyers, this gives 5000. The "/" operator
            ' yields a Double before ToRoundUp.
            kouAn_kyakutankaKingaku = lordatix.hs_math.ToRoundUp(kouAn_kouriyakuKingaku / kouAn_kaiinSuu, 0)
            newDr.Cells(0).Value = "客単価"
            newDr.Cells(1).Value = kouAn_kyakutankaKingaku
            newDr.Cells(2).Value = "円"
            newDr.Cells(3).Value = ""
            newDr.ReadOnly = True
            drs.Add(newDr)

            newDr = New DataGridViewRow()
            newDr.CreateCells(dg)
            newDr.Height = dg.RowTemplate.Height
            newDr.Cells(0).Value = "獲得単価"
            ' This value is not kept in a variable. kouAn_arari 6000 over 6 buyers gives 1000.
            newDr.Cells(1).Value = lordatix.hs_math.ToRoundUp(kouAn_arari / kouAn_kaiinSuu, 0)
            newDr.Cells(2).Value = "円"
            newDr.Cells(3).Value = ""
            newDr.ReadOnly = True
            drs.Add(newDr)

            newDr = New DataGridViewRow()
            newDr.CreateCells(dg)
            newDr.Height = dg.RowTemplate.Height
            ' kouAn_kyakutanka is applied as a percentage here. 30000 × 40 / 100 gives 12000.
            kouAn_riekiKingaku = lordatix.hs_math.ToRoundUp(kouAn_kouriyakuKingaku * (kouAn_kyakutanka / 100), 0)
            newDr.Cells(0).Value = "利益"
            newDr.Cells(1).Value = kouAn_riekiKingaku
            newDr.Cells(2).Value = "円"
            newDr.Cells(3).Value = ""
            newDr.ReadOnly = True
            drs.Add(newDr)

            newDr = New DataGridViewRow()
            newDr.CreateCells(dg)
            newDr.Height = dg.RowTemplate.Height
            ' This subtracts kouAn_arari from the amount above: 12000 − 6000 gives 6000.
            kouAn_giroAllRieki = lordatix.hs_math.ToRoundUp(kouAn_riekiKingaku - kouAn_arari, 0)
            newDr.Cells(0).Value = "粗利益"
            newDr.Cells(1).Value = kouAn_giroAllRieki
            newDr.Cells(2).Value = "円"
            newDr.Cells(3).Value = ""
            newDr.ReadOnly = True
            drs.Add(newDr)


            'リピータ分野---------------------------------------------------------------------------------
            newDr = New DataGridViewRow()
            newDr.CreateCells(dg)
            newDr.Height = dg.RowTemplate.Height


            ' Two counts from _nowDataClass multiply the per-buyer amount. 5000 × 2 × 3 gives
            ' 30000.
            kouAn_repUriage = lordatix.hs_math.ToRoundUp((kouAn_kyakutankaKingaku * _nowDataClass._repCustomerCount * _nowDataClass._limitRepCustomerCount), 0)
            newDr.Cells(0).Value = "リピーターでの予想売上"
            newDr.Cells(1).Value = kouAn_repUriage
            newDr.Cells(2).Value = "円"
            newDr.Cells(3).Value = ""
            newDr.ReadOnly = True
            drs.Add(newDr)

            newDr = New DataGridViewRow()
            newDr.CreateCells(dg)
            newDr.Height = dg.RowTemplate.Height
            ' The same percentage as the kouAn_riekiKingaku row is reused: 30000 × 40 / 100 gives
            ' 12000.
            kouAn_repRieki = lordatix.hs_math.ToRoundUp(kouAn_repUriage * (kouAn_kyakutanka / 100), 0)
            newDr.Cells(0).Value = "リピーターでの予想利益"
            newDr.Cells(1).Value = kouAn_repRieki
            newDr.Cells(2).Value = "円"
            newDr.Cells(3).Value = ""
            newDr.ReadOnly = True
            drs.Add(newDr)
            'ここまで---------------------------------------------------------------------------------

            'リピータと化した後の売上見込----------------------------------------------------------------

            newDr = New DataGridViewRow()
            newDr.CreateCells(dg)
            newDr.Height = dg.RowTemplate.Height
            newDr.Cells(0).Value = "リピータを含めた総売上"
            ' This sums two rows already rounded to Integer, so there is no further rounding. 6000
            ' + 12000 gives 18000.
            newDr.Cells(1).Value = kouAn_giroAllRieki + kouAn_repRieki
            newDr.Cells(2).Value = "円"
            newDr.Cells(3).Value = ""
            newDr.ReadOnly = True
            drs.Add(newDr)


            'ここまで------------------------------------------------------------------------------------
            dg.Rows.AddRange(drs.ToArray)

        End If

    End Sub

    ''' <summary>
    ''' Cell 12 must parse to a non-negative number. Otherwise the row is neither recalculated nor
    ''' saved.
    ''' </summary>
    Public Sub calcDgDataBasic(ByRef dr As DataGridViewRow)

        Dim riekiRitu As Integer = -1

        riekiRitu = lordatix.hs_var.stringToNumeric_custom(dr.Cells(12).Value)
        If Not IsNumeric(riekiRitu) OrElse riekiRitu < 0 Then Exit Sub

        ' Cell 3 is applied as a percentage. 50 × 20 / 100 × 3 × 4000 gives 120000. The product
        ' can be fractional.
        dr.Cells(13).Value = CInt(dr.Cells(6).Value) * (CInt(dr.Cells(3).Value) / 100) * CInt(dr.Cells(5).Value) * CInt(dr.Cells(11).Value)
        ' CInt rounds cell 13 to the nearest integer, with halves going to the even one. Then
        ' 200000 + 80000 + 120000 gives 400000.
        dr.Cells(14).Value = CInt(dr.Cells(8).Value) + CInt(dr.Cells(9).Value) + CInt(dr.Cells(13).Value)
        ' Cell 12 is parsed again here and applied as a percentage: 400000 × 25 / 100 gives
        ' 100000.
        dr.Cells(15).Value = CInt(dr.Cells(14).Value) * (lordatix.hs_var.stringToNumeric_custom(dr.Cells(12).Value.ToString()) / 100)
        Dim chumonSuu As Integer = CInt(dr.Cells(0).Value) + CInt(dr.Cells(1).Value)
        ' Cells 0 and 1 are summed as the order count. A zero count stores 0 instead of the
        ' Infinity or NaN that "/" would give. 100000 over 30 + 20 orders gives 2000.
        dr.Cells(16).Value = If(chumonSuu = 0, 0, CInt(dr.Cells(15).Value) / chumonSuu)

        ' The row is saved only after all the derived cells are written, so the database gets the
        ' updated columns 13 to 16.
        saveDgRowData(dr)

    End Sub

    Public Sub saveDgRowData(dr As DataGridViewRow)

        ' Row 0 is never saved, and nothing is saved while _limMode is True.
        If dr.Index = 0 OrElse _limMode Then Exit Sub

        Dim sqlVar As New lordatix.hs_sql_ins_var(My.Settings.CONSTRING_LOCALDB)
        Try
            ' The selected item of cb_store must be a valBandDispValItem-type entry. DirectCast
            ' throws for any other type or for no selection.
            Dim storeId As String = DirectCast(cb_store.SelectedItem, lordatix.hs_structure.valAndDispValItem).Id

            ' The delete uses the same four values that are written below as store, nm_repSpan,
            ' cell 2 and nm_reidatuSpan. The insert that follows therefore replaces the stored row
            ' instead of adding a second one.
            sqlVar.sql("DELETE FROM t_計算済みデータ WHERE c_モールコード=" & storeId & _
                       " and c_リピーターと判断しない時間間隔=" & nm_repSpan.Value.ToString() & _
                       " and c_年月='" & dr.Cells(2).Value.ToString().Replace("'", "''") & _
                       "' and c_離脱者と判断する時間間隔=" & nm_reidatuSpan.Value)

            ' Keys are enum member names, and every cell from 0 to 16 is stored. Any cell whose
            ' Value is Nothing makes ToString throw before the insert, after the delete has
            ' already run.
            Dim dic As New Dictionary(Of String, String)
            dic.Add(cl_rootData.e_calcdData.c_リピータの平均購入回数.ToString(), dr.Cells(5).Value.ToString())
            dic.Add(cl_rootData.e_calcdData.c_リピータの購入回数.ToString(), dr.Cells(1).Value.ToString())
            dic.Add(cl_rootData.e_calcdData.c_リピータ人数.ToString(), dr.Cells(4).Value.ToString())
            dic.Add(cl_rootData.e_calcdData.c_リピータからの売上.ToString(), dr.Cells(9).Value.ToString())
            dic.Add(cl_rootData.e_calcdData.c_リピーターの客単価.ToString(), dr.Cells(11).Value.ToString())
            dic.Add(cl_rootData.e_calcdData.c_リピータを見込んだ利益.ToString(), dr.Cells(15).Value.ToString())
            dic.Add(cl_rootData.e_calcdData.c_リピート率.ToString(), dr.Cells(3).Value.ToString())
            dic.Add(cl_rootData.e_calcdData.c_新規顧客からの売上.ToString(), dr.Cells(8).Value.ToString())
            dic.Add(cl_rootData.e_calcdData.c_新規客がリピータになった時の売上見込.ToString(), dr.Cells(13).Value.ToString())
            dic.Add(cl_rootData.e_calcdData.c_新規客の客単価.ToString(), dr.Cells(10).Value.ToString())
            dic.Add(cl_rootData.e_calcdData.c_新規顧客の購入回数.ToString(), dr.Cells(0).Value.ToString())
            dic.Add(cl_rootData.e_calcdData.c_新規顧客数.ToString(), dr.Cells(6).Value.ToString())
            dic.Add(cl_rootData.e_calcdData.c_1注文の利益.ToString(), dr.Cells(16).Value.ToString())
            dic.Add(cl_rootData.e_calcdData.c_年月.ToString(), dr.Cells(2).Value.ToString())
            dic.Add(cl_rootData.e_calcdData.c_売上見込.ToString(), dr.Cells(14).Value.ToString())
            dic.Add(cl_rootData.e_calcdData.c_利益率.ToString(), dr.Cells(12).Value.ToString())
            dic.Add(cl_rootData.e_calcdData.c_モールコード.ToString(), storeId)
            dic.Add(cl_rootData.e_calcdData.c_離脱者数.ToString(), dr.Cells(7).Value.ToString())
            dic.Add(cl_rootData.e_calcdData.c_リピーターと判断しない時間間隔.ToString(), nm_repSpan.Value.ToString())
            dic.Add(cl_rootData.e_calcdData.c_離脱者と判断する時間間隔.ToString(), nm_reidatuSpan.Value.ToString())

            ' The row goes into t_計算済みデータ, with c_計算済みデータコード passed as the key column and the
            ' dictionary converted by cnvDicToD2.
            sqlVar.addNewRow(cl_rootData.e_localDbTables.t_計算済みデータ.ToString(), cl_rootData.e_calcdData.c_計算済みデータコード.ToString(), lordatix.hs_var.cnvDicToD2(dic, True, True), 1)
        Finally
            ' Finally releases sqlVar even when the delete or the insert throws, and the exception
            ' still reaches the caller.
            sqlVar.Dispose()
        End Try

    End Sub

End Class
