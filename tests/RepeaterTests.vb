Imports lordatix
Imports ORDER_ANALYSIS_SYSTEM

' Single period, by month/week/day with the chart, basic monthly analysis: the
' repeat-analysis screen in trial mode (no active licence) on a small set of orders:
'   A: 2024-01-10 10:00, 2024-01-10 11:00 (inside the 3-hour span: not a repeat), 2024-02-15 (repeat)
'   B: 2024-01-20, 2024-03-05 (repeat)      C: 2024-02-01, 2024-02-20 (cancelled)      D: 2024-03-10
'   E: 2024-02-10, order code 501 (left out in trial mode)
<Collection("db")>
Public Class RepeaterTests

    Friend Shared Sub MakeOrders()
        MailImportTests.ClearOrders()
        Local("DELETE FROM t_計算済みデータ")
        Dim orders = {({"1", "1", "2024/01/10 10:00:00", "false", "1000", "1"}), ({"2", "1", "2024/01/10 11:00:00", "false", "1000", "1"}),
                      ({"3", "1", "2024/02/15 10:00:00", "false", "3000", "2"}), ({"4", "2", "2024/01/20 10:00:00", "false", "1000", "1"}),
                      ({"5", "2", "2024/03/05 10:00:00", "false", "1000", "1"}), ({"6", "3", "2024/02/01 10:00:00", "false", "1000", "1"}),
                      ({"7", "3", "2024/02/20 10:00:00", "true", "1000", "1"}), ({"8", "4", "2024/03/10 10:00:00", "false", "1000", "1"}),
                      ({"501", "5", "2024/02/10 10:00:00", "false", "1000", "1"})}
        For Each o In orders
            Local("INSERT INTO t_注文情報 ( c_注文情報コード,c_モールコード,c_注文者コード,c_受注番号,c_注文日時,c_支払方法,c_キャンセルフラグ,c_キャリア ) values ( '" & o(0) & "','0','" & o(1) & "','R-" & o(0) & "','" & o(2) & "','銀行振込','" & o(3) & "','0' )")
            Local("INSERT INTO t_注文詳細 ( c_注文詳細コード,c_注文情報コード,c_商品コード,c_価格,c_数量 ) values ( '" & o(0) & "','" & o(0) & "','0','" & o(4) & "','" & o(5) & "' )")
        Next
    End Sub

    ''' <summary>f_main's リピート分析, not logged in: the login dialog's free use, then the screen in trial mode.</summary>
    Friend Shared Function OpenRepeater(ByVal u As Ui) As f_Repeater
        ORDER_ANALYSIS_SYSTEM.My.MySettings.Default.isKeepLogin = False
        Dim m As f_main = ORDER_ANALYSIS_SYSTEM.My.MyProject.Forms.f_main
        m.Show()
        u.Handlers("f_login") = Sub(f) DirectCast(f, f_login).bt_freeUse.PerformClick()
        m.bt_repeater.PerformClick()
        Dim r = Ui.OpenForm(Of f_Repeater)()
        Assert.True(r._limMode)
        Assert.True(r.la_limDisc.Visible)
        Return r
    End Function

    Private Shared Function Cells(ByVal dg As DataGridView, ByVal row As Integer) As String()
        Return dg.Rows(row).Cells.Cast(Of DataGridViewCell).Select(Function(c) Convert.ToString(c.Value)).ToArray
    End Function

    Private Shared Sub ClickRow(ByVal dg As DataGridView, ByVal row As Integer)
        dg.CurrentCell = dg.Rows(row).Cells(0)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(dg, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub single_period_figures_and_estimate_rows()
        MakeOrders()
        Ui.Run(Sub(u)
                   Dim r = OpenRepeater(u)
                   r.bt_calc.PerformClick()
                   r.bt_bunseki.PerformClick()
                   Assert.Equal("▼ 集計期間 2024年1月10日 ～ 2024年3月10日 ▼", r.dg_data.Rows(0).Cells(0).Value)
                   Assert.Equal("50", Cells(r.dg_data, 1)(1))     ' repeat rate: 2 repeaters of 4 customers
                   Assert.Equal("2", Cells(r.dg_data, 2)(1))      ' repeaters
                   Assert.Equal("1", Cells(r.dg_data, 3)(1))      ' average repeat purchases
                   Assert.Equal("4", Cells(r.dg_data, 4)(1))      ' new customers
                   ' the period band is drawn across the row: grey under the 値 column too
                   Using bmp As New Bitmap(r.dg_data.Width, r.dg_data.Height), g = Graphics.FromImage(bmp)
                       GetType(Control).GetMethod("OnPaint", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(r.dg_data, {New PaintEventArgs(g, r.dg_data.ClientRectangle)})
                       Dim c = r.dg_data.GetCellDisplayRectangle(1, 0, False)
                       Assert.Equal(Color.Gray.ToArgb, bmp.GetPixel(c.X + 5, c.Y + c.Height \ 2).ToArgb)
                   End Using
                   ' the estimate rows from the inputs
                   For Each v In {({6, "300000"}), ({7, "1000"}), ({8, "3"}), ({9, "60000"}), ({10, "40"})}
                       r.dg_data.Rows(CInt(v(0))).Cells(1).Value = v(1)
                   Next
                   ClickRow(r.dg_data, 11)
                   Assert.Equal(20, r.dg_data.Rows.Count)
                   Assert.Equal({"購入者数", "30"}, Cells(r.dg_data, 12).Take(2))
                   Assert.Equal({"客単価", "10000"}, Cells(r.dg_data, 13).Take(2))
                   Assert.Equal({"獲得単価", "2000"}, Cells(r.dg_data, 14).Take(2))
                   Assert.Equal({"利益", "120000"}, Cells(r.dg_data, 15).Take(2))
                   Assert.Equal({"粗利益", "60000"}, Cells(r.dg_data, 16).Take(2))
                   Assert.Equal({"リピーターでの予想売上", "20000"}, Cells(r.dg_data, 17).Take(2))
                   Assert.Equal({"リピーターでの予想利益", "8000"}, Cells(r.dg_data, 18).Take(2))
                   Assert.Equal({"リピータを含めた総売上", "68000"}, Cells(r.dg_data, 19).Take(2))
                   ' a second click replaces the rows; a non-number is refused
                   r.dg_data.Rows(8).Cells(1).Value = "三"
                   ClickRow(r.dg_data, 11)
                   Assert.Equal("入力値に誤りがあります", u.Messages.Last)
                   r.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub without_a_store_the_analysis_asks_for_one()
        MailImportTests.ClearOrders()
        Local("DELETE FROM t_モールマスタ")
        Ui.Run(Sub(u)
                   Dim r = OpenRepeater(u)
                   Assert.Equal(0, r.cb_store.Items.Count)
                   r.bt_calc.PerformClick()
                   r.bt_bunseki.PerformClick()
                   Assert.Equal("集計する店舗を選択してください。", u.Messages.Last)
                   r.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub monthly_rows_and_chart()
        MakeOrders()
        Ui.Run(Sub(u)
                   Dim r = OpenRepeater(u)
                   r.bt_ditCalc.PerformClick()
                   r.cb_calcTani.SelectedItem = "月"
                   r.bt_bunseki.PerformClick()
                   Assert.Equal(3, r.dg_data.Rows.Count)
                   Assert.Equal({"2024年1月1日 ～ 2024年1月31日", "0", "3", "2", "0", "2", "0"}, Cells(r.dg_data, 0))
                   Assert.Equal({"2024年2月1日 ～ 2024年2月29日", "33.3", "5", "3", "1", "1", "1"}, Cells(r.dg_data, 1))
                   Assert.Equal({"2024年3月1日 ～ 2024年3月31日", "25", "7", "4", "1", "1", "1"}, Cells(r.dg_data, 2))
                   Assert.True(r.ct_repData.Series.Count > 0)
                   r.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub a_long_day_range_is_adjusted_and_the_step_buttons_move_it()
        MakeOrders()
        Ui.Run(Sub(u)
                   Dim r = OpenRepeater(u)
                   r.bt_ditCalc.PerformClick()
                   r.cb_calcTani.SelectedItem = "日"
                   r.cb_autoTarmSet.Checked = False
                   u.MsgAnswer = DialogResult.Yes
                   r.bt_bunseki.PerformClick()
                   Assert.Contains("自動調整を行いますか？", u.Messages.Last)
                   Assert.True(r.cb_autoTarmSet.Checked)
                   Assert.Equal(15, r.dg_data.Rows.Count)
                   Assert.Equal("2024年1月10日", r.dg_data.Rows(0).Cells(0).Value)
                   Assert.Equal("2024年1月24日", r.dg_data.Rows(14).Cells(0).Value)
                   ' the step buttons work once the chart area is opened with auto-adjust on, the
                   ' forward one at the chart panel's right edge
                   r.bt_ditCalc.PerformClick()
                   Assert.InRange(r.bt_incrDay.Right, r.bt_incrDay.Parent.ClientSize.Width - 20, r.bt_incrDay.Parent.ClientSize.Width)
                   r.bt_incrDay.PerformClick()
                   Assert.Equal("2024年1月11日", r.dg_data.Rows(0).Cells(0).Value)
                   r.bt_decrDay.PerformClick()
                   r.bt_decrDay.PerformClick()
                   Assert.Equal("2024年1月9日", r.dg_data.Rows(0).Cells(0).Value)
                   ' 2024-01-10: A's two orders within the span, so no repeater; 2 orders
                   Assert.Equal({"2024年1月10日", "0", "2", "1", "0", "1", "0"}, Cells(r.dg_data, 1))
                   r.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub basic_monthly_analysis_recalculates_an_edited_margin_and_saves_nothing_in_trial_mode()
        MakeOrders()
        Ui.Run(Sub(u)
                   Dim r = OpenRepeater(u)
                   r.bt_basicCalc.PerformClick()
                   r.bt_basicBunseki.PerformClick()
                   Assert.Equal(4, r.dg_basicCalc.Rows.Count)   ' the checkbox row and 3 months
                   Dim feb = r.dg_basicCalc.Rows(2)
                   Assert.Equal("2024年2月", feb.Cells(2).Value)
                   Assert.Equal({"1", "1", "2024年2月", "33.3", "1", "1", "1", "0", "1000", "6000", "1000", "6000"}, Cells(r.dg_basicCalc, 2).Take(12))
                   Assert.True(r.ct_basicCalc.Series.Count > 0)
                   ' the margin is edited as a user does: its cell, its edit box, then another row
                   r.dg_basicCalc.CurrentCell = feb.Cells(12)
                   r.dg_basicCalc.BeginEdit(True)
                   r.dg_basicCalc.EditingControl.Text = "20"
                   r.dg_basicCalc.CurrentCell = r.dg_basicCalc.Rows(1).Cells(2)
                   Assert.Equal("20", feb.Cells(12).Value)
                   Assert.Equal({"1980", "8980", "1796", "898"}, Cells(r.dg_basicCalc, 2).Skip(13).Take(4))
                   ' the preset combo chooses the chart's columns
                   r.cb_cheatType.SelectedIndex = 2
                   Assert.True(CBool(r.dg_basicCalc.Item(16, 0).Value))
                   Assert.False(CBool(r.dg_basicCalc.Item(4, 0).Value))
                   ' next month shifts the window
                   r.bt_incrBasicData.PerformClick()
                   Assert.Equal("2024年2月", r.dg_basicCalc.Rows(1).Cells(2).Value)
                   r.Close()
               End Sub)
        Assert.Equal("can", LocalRows("t_計算済みデータ", {"c_計算済みデータコード"})(0, 0))
    End Sub

    <Fact>
    Public Sub an_order_hours_after_a_repeat_order_is_a_repeat_purchase()
        ' A's fourth order, two hours after the repeat order of 2024-02-15, goes with that order
        MakeOrders()
        Local("INSERT INTO t_注文情報 ( c_注文情報コード,c_モールコード,c_注文者コード,c_受注番号,c_注文日時,c_支払方法,c_キャンセルフラグ,c_キャリア ) values ( '9','0','1','R-9','2024/02/15 12:00:00','銀行振込','false','0' )")
        Local("INSERT INTO t_注文詳細 ( c_注文詳細コード,c_注文情報コード,c_商品コード,c_価格,c_数量 ) values ( '9','9','0','1000','1' )")
        Ui.Run(Sub(u)
                   Dim r = OpenRepeater(u)
                   r.bt_basicCalc.PerformClick()
                   r.bt_basicBunseki.PerformClick()
                   ' A stays a repeater and not a new customer; its sales and order price are a repeater's
                   Assert.Equal({"1", "1", "2024年2月"}, Cells(r.dg_basicCalc, 2).Take(3))
                   Assert.Equal({"1000", "7000", "1000", "3500"}, Cells(r.dg_basicCalc, 2).Skip(8).Take(4))
                   r.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub clearing_saved_results_deletes_only_the_stores_rows()
        MakeOrders()
        Local("INSERT INTO t_計算済みデータ ( c_計算済みデータコード,c_モールコード,c_年月 ) values ( '1','0','2024年1月' )")
        Local("INSERT INTO t_計算済みデータ ( c_計算済みデータコード,c_モールコード,c_年月 ) values ( '2','9','2024年1月' )")
        Ui.Run(Sub(u)
                   Dim r = OpenRepeater(u)
                   u.MsgAnswer = DialogResult.No
                   r.bt_cashClaer.PerformClick()
                   Assert.Equal(1, LocalRows("t_計算済みデータ", {"c_計算済みデータコード"}, "c_モールコード=0").GetUpperBound(1) + 1)
                   u.MsgAnswer = DialogResult.Yes
                   r.bt_cashClaer.PerformClick()
                   r.Close()
               End Sub)
        Assert.Equal("2", LocalRows("t_計算済みデータ", {"c_計算済みデータコード"})(0, 0))
        Assert.Equal(0, LocalRows("t_計算済みデータ", {"c_計算済みデータコード"}).GetUpperBound(1))
    End Sub
End Class
