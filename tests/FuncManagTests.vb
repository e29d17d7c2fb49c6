Imports lordatix
Imports ORDER_ANALYSIS_SYSTEM

' Licence list and purchase.
<Collection("db")>
Public Class FuncManagTests

    Private Shared Function LoggedIn(ByVal mail As String) As f_main
        Dim m As f_main = ORDER_ANALYSIS_SYSTEM.My.MyProject.Forms.f_main
        Dim a As New cl_authServerOper(m.cli_rootData)
        Using c As New hs_mySql_ins_var(RemDb)
            m.cli_authServerOper.setRp_funcMasData(c)
            m.cli_authServerOper.setRp_couponMasData(c)
            m.cli_authServerOper.setRp_funcCodeToFuncNameDic(c)
            Assert.True(m.cli_authServerOper.logIn(mail, "pw1234", c))
        End Using
        Return m
    End Function

    Private Shared Sub AddLicence(ByVal code As Integer, ByVal userCode As String, ByVal endDay As Date, ByVal enab As Integer)
        Remote("INSERT INTO t_accountMas VALUES (" & code & "," & userCode & ",1,'" & endDay.AddMonths(-1).ToString("yyyy-MM-dd") & "','" & endDay.ToString("yyyy-MM-dd") & "'," & enab & ")")
    End Sub

    <Fact>
    Public Sub licences_are_listed_and_a_purchase_writes_disabled_rows_and_mails()
        AccountTests.ClearAccounts()
        AccountTests.AddUser("buyer@shop.example", "pw1234")
        Dim userCode = AccountTests.UserRow("buyer@shop.example")("c_userCode")
        AddLicence(0, userCode, Today.AddMonths(-3), 1)
        ClearMaildir("buyer@shop.example")
        Ui.Run(Sub(u)
                   Dim m = LoggedIn("buyer@shop.example")
                   Dim ua As New f_user_add With {._mainForm = m}
                   ua.Show()
                   ua.tab_manager.SelectedTab = ua.tbp_funcManag
                   ua.creFuncTableDg()
                   Assert.Equal(1, ua.dg_funcTable.Rows.Count)
                   Assert.Equal("リピート分析", ua.dg_funcTable.Rows(0).Cells(f_user_add.e_dg_funcTableCol.機能名).Value)
                   Assert.Equal("有効", ua.dg_funcTable.Rows(0).Cells(f_user_add.e_dg_funcTableCol.状態).Value)
                   u.Handlers("f_funcManag") = Sub(f)
                                                   Dim fm = DirectCast(f, f_funcManag)
                                                   fm.cb_addFuncSelect.SelectedIndex = 0
                                                   fm.cb_spanSelect.SelectedItem = "3ヶ月"
                                                   fm.tb_kupon.Text = "PER10"
                                                   Assert.Equal("10％OFFクーポン", fm.la_kuponCont.Text)
                                                   Assert.Equal("初期費用", fm.dg_reding.Rows(2).Cells(0).Value)
                                                   Assert.Equal("12,600 円", fm.dg_reding.Rows(fm.dg_reding.Rows.Count - 1).Cells(4).Value)
                                                   fm.bt_add.PerformClick()
                                               End Sub
                   ua.tsb_addAcc.PerformClick()
                   Assert.Equal(2, ua.dg_funcTable.Rows.Count)
                   Assert.Equal("無効", ua.dg_funcTable.Rows(1).Cells(f_user_add.e_dg_funcTableCol.状態).Value)
                   Assert.Contains("変更処理が正常に完了しました。", u.Messages.Last)
                   ua.Dispose()
               End Sub)
        Using c As New hs_mySql_ins_var(RemDb)
            Dim acc = c.sql_dr_return("t_accountMas", {"c_accountCode", "c_funcCode", "c_enabFlag", "c_endDay"}, "c_userCode=" & userCode & " and c_accountCode<>0")
            Assert.Equal("1", acc(1, 0))
            Assert.False(CBool(acc(2, 0)))
            Assert.Equal(Today.AddMonths(3), CDate(acc(3, 0)))
            Dim req = c.sql_dr_return("t_request", {"c_requestPlice", "c_paydFlag", "c_couponMasCode"}, "c_userCode=" & userCode)
            Assert.Equal("12600", req(0, 0))
            Assert.Equal("False", req(1, 0))
            Assert.Equal("PER10", req(2, 0))
            ' nothing made a licence active
            Assert.Equal(1, c.sql_count_int("t_accountMas", "c_enabFlag=1"))
        End Using
        Assert.True(Ui.WaitFor(Function() Maildir("buyer@shop.example").Count = 1, 10))
        Dim body = MailText(Maildir("buyer@shop.example")(0))
        Assert.Contains("テスト商店　山田太郎 様", body)
        Assert.Contains("機能：リピート分析", body)
        Assert.Contains("クーポン：10％OFFクーポン", body)
        Assert.Contains("お支払い金額：12,600 円", body)
        Assert.Contains(Today.ToString("D") & "～" & Today.AddMonths(3).ToString("D"), body)
    End Sub

    ''' <summary>The total of the price table for a function, period and coupon, and the user's licence history.</summary>
    Private Shared Function Total(ByVal m As f_main, ByVal months As String, ByVal coupon As String, Optional ByRef hasInitial As Boolean = False) As String
        Dim fm As New f_funcManag(m)
        fm.Show()
        fm.cb_addFuncSelect.SelectedIndex = 0
        fm.cb_spanSelect.SelectedItem = months
        fm.tb_kupon.Text = coupon
        hasInitial = fm.dg_reding.Rows.Cast(Of DataGridViewRow).Any(Function(r) CStr(r.Cells(0).Value) = "初期費用")
        Dim t = CStr(fm.dg_reding.Rows(fm.dg_reding.Rows.Count - 1).Cells(4).Value)
        fm.Dispose()
        Return t
    End Function

    <Fact>
    Public Sub price_rules_initial_cost_and_coupons()
        AccountTests.ClearAccounts()
        AccountTests.AddUser("price@shop.example", "pw1234")
        Remote("DELETE FROM t_couponMas WHERE c_couponMasCode=90")
        Remote("INSERT INTO t_couponMas (c_couponMasCode,c_couponCode,c_disCountPlice,c_cupoCont) VALUES (90,'OFFBIG',99999,'大きな割引')")
        Dim userCode = AccountTests.UserRow("price@shop.example")("c_userCode")
        Try
            Ui.Run(Sub(u)
                       Dim m = LoggedIn("price@shop.example")
                       Dim initial As Boolean
                       ' no licence before: no initial cost
                       Assert.Equal("3,000 円", Total(m, "1ヶ月", "", initial))
                       Assert.False(initial)
                       Assert.Equal("2,000 円", Total(m, "1ヶ月", "OFF1000"))
                       Assert.Equal("5,000 円", Total(m, "2年", "SET5000"))
                       Assert.Equal("8,100 円", Total(m, "3ヶ月", "PER10"))
                       Assert.Equal("0 円", Total(m, "1ヶ月", "OFFBIG"))
                       Assert.Equal("18,000 円", Total(m, "6ヶ月", "NOCODE"))
                   End Sub)
            ' a licence of the function that ended more than two months ago: the initial cost again
            AddLicence(1, userCode, Today.AddMonths(-3), 0)
            Ui.Run(Sub(u)
                       Dim m = LoggedIn("price@shop.example")
                       Dim initial As Boolean
                       Assert.Equal("8,000 円", Total(m, "1ヶ月", "", initial))
                       Assert.True(initial)
                   End Sub)
            ' ... but not when it ended within the last two months
            AddLicence(2, userCode, Today.AddMonths(-1), 0)
            Ui.Run(Sub(u)
                       Dim m = LoggedIn("price@shop.example")
                       Assert.Equal("3,000 円", Total(m, "1ヶ月", ""))
                   End Sub)
        Finally
            Remote("DELETE FROM t_couponMas WHERE c_couponMasCode=90")
        End Try
    End Sub
End Class
