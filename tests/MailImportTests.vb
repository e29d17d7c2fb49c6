Imports lordatix
Imports ORDER_ANALYSIS_SYSTEM

' Order-mail import and unknown store: mails sent by SMTP to the polled mailbox, imported by
' the program's own background polling (f_service -> cl_mailClient -> hs_mailRes -> cl_mailAnalsys).
<Collection("db")>
Public Class MailImportTests
    Friend Const Shop As String = "shop@shop.example"
    Friend Const TwoItems As String = "[商品]" & vbCrLf & "テスト商品A" & vbCrLf & "価格 1,980(円) x 1(個) = 1,980(円)" & vbCrLf &
                                      "----------" & vbCrLf & "テスト商品B" & vbCrLf & "価格 500(円) x 2(個) = 1,000(円)" & vbCrLf & "[商品ここまで]"

    Friend Shared Function MailBody(ByVal file As String, ByVal store As String, ByVal order As String,
                                    Optional ByVal orderDate As String = "2024-03-05 14:03:07", Optional ByVal items As String = TwoItems,
                                    Optional ByVal name As String = "山田 太郎") As String
        Dim t = IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "mails", file)).Replace(vbCrLf, vbLf).Replace(vbLf, vbCrLf)
        Return t.Replace("{store}", store).Replace("{order}", order).Replace("{date}", orderDate).Replace("{items}", items).Replace("{name}", name)
    End Function

    ''' <summary>Sends a Japanese (ISO-2022-JP) mail addressed to the customer, delivered to the mailbox.</summary>
    Friend Shared Sub Send(ByVal mailbox As String, ByVal subject As String, ByVal body As String)
        Dim msg As New MimeKit.MimeMessage
        msg.From.Add(New MimeKit.MailboxAddress("楽天市場", "order@rakuten.example"))
        msg.To.Add(New MimeKit.MailboxAddress("", "taro@customer.example"))
        msg.Subject = subject
        Dim part As New MimeKit.TextPart("plain")
        part.SetText("iso-2022-jp", body)
        msg.Body = part
        Dim before = Maildir(mailbox).Count
        Using c As New MailKit.Net.Smtp.SmtpClient
            c.Connect("127.0.0.1", 25, MailKit.Security.SecureSocketOptions.None)
            c.Send(msg, New MimeKit.MailboxAddress("", "order@rakuten.example"), {New MimeKit.MailboxAddress("", mailbox)})
            c.Disconnect(True)
        End Using
        ' delivered before the program polls
        Assert.True(Ui.WaitFor(Function() Maildir(mailbox).Count > before, 10))
    End Sub

    Friend Shared Sub ClearOrders()
        ' start-up patches the local DB again, whatever an earlier run left
        ORDER_ANALYSIS_SYSTEM.My.MySettings.Default.dbPachVer = 0
        For Each t In {"t_注文情報", "t_注文者情報", "t_注文詳細", "t_商品マスタ", "t_取得失敗メール情報", "t_モールマスタ", "t_メールアドレスマスタ"}
            Local("DELETE FROM " & t)
        Next
        Local("INSERT INTO t_モールマスタ ( c_モールコード,c_モール管理名,c_店舗名,c_モール種類コード,c_削除フラグ ) values ( '0','テストショップ管理名','テストショップ','1','false' )")
    End Sub

    Friend Shared Sub UseShopAccount()
        Local("INSERT INTO t_メールアドレスマスタ ( c_メールアドレスコード,c_POPサーバー,c_アカウント,c_パスワード,c_受信ポート,c_受信用メールフラグ,c_削除フラグ,c_POP_SSlフラグ,c_POP_APOPフラグ ) values ( '0','mx.ordermail.example','" & Shop & "','shop_pop_pw','110','true','false','false','false' )")
        ORDER_ANALYSIS_SYSTEM.My.MySettings.Default.isPrivenoMailUse = False
        ORDER_ANALYSIS_SYSTEM.My.MySettings.Default.isAnalyErrRepFlag = True
        ORDER_ANALYSIS_SYSTEM.My.MySettings.Default.isAnalyErrRep_mainDataErr = True
        ORDER_ANALYSIS_SYSTEM.My.MySettings.Default.isAnalyErrRepForBender = False
        ClearMaildir(Shop)
    End Sub

    Friend Shared Function OrderCount(Optional ByVal where As String = "") As Integer
        Using c As New hs_sql_ins_var(LocalDb)
            Return c.sql_count_int("t_注文情報", where)
        End Using
    End Function

    ''' <summary>Starts the program, lets its polling import, then stops it as closing does.</summary>
    Friend Shared Sub Poll(ByVal u As Ui, ByVal done As Func(Of Boolean))
        Dim m As f_main = ORDER_ANALYSIS_SYSTEM.My.MyProject.Forms.f_main
        m.Show()
        Assert.True(Ui.WaitFor(done, 60), "the mails were not imported")
        m._serviceFrom.cli_mailClient.stopGetOrderMailAnaly()
        Assert.False(m.cli_rootData.rp_isMailGetting)
        m.isEnd = True : m._serviceFrom.Close() : m.Close()
    End Sub

    <Fact>
    Public Sub order_mails_become_orders_and_a_cancellation_flags_its_order()
        ClearOrders()
        UseShopAccount()
        Send(Shop, "【楽天市場】注文内容ご確認（自動配信メール）", MailBody("order.txt", "テストショップ", "100000-20240305-0000000001"))
        Send(Shop, "お問い合わせ", MailBody("other.txt", "", ""))
        Send(Shop, "【楽天市場】注文内容ご確認（自動配信メール）", MailBody("order.txt", "テストショップ", "100000-20240401-0000000002", "2024-04-01 09:30:00",
                                                           "[商品]" & vbCrLf & "テスト商品B" & vbCrLf & "価格 500(円) x 3(個) = 1,500(円)" & vbCrLf & "[商品ここまで]"))
        Send(Shop, "【楽天市場】注文キャンセル受付", MailBody("cancel.txt", "テストショップ", "100000-20240305-0000000001"))
        Ui.Run(Sub(u) Poll(u, Function() OrderCount("c_キャンセルフラグ='true'") = 1))

        Dim orders = LocalRows("t_注文情報", {"c_注文情報コード", "c_モールコード", "c_注文者コード", "c_受注番号", "c_注文日時", "c_支払方法", "c_キャンセルフラグ"}, "c_受注番号 LIKE '100000-%'")
        Assert.Equal(1, orders.GetUpperBound(1))
        Dim first = If(orders(3, 0).EndsWith("1"), 0, 1)
        Assert.Equal("0", orders(1, first))
        Assert.Equal(New Date(2024, 3, 5, 14, 3, 7), CDate(orders(4, first)))
        Assert.Equal("クレジットカード", orders(5, first))
        Assert.True(CBool(orders(6, first)))
        Assert.False(CBool(orders(6, 1 - first)))
        ' one customer for both orders
        Assert.Equal(orders(2, 0), orders(2, 1))
        Dim cust = LocalRows("t_注文者情報", {"c_氏名", "c_フリガナ", "c_郵便番号", "c_住所", "c_電話番号", "c_メールアドレス"})
        Assert.Equal(0, cust.GetUpperBound(1))
        Assert.Equal({"山田 太郎", "ヤマダ タロウ", "100-0001", "東京都千代田区千代田1-1", "03-0000-0000", "taro@customer.example"}, hs_var.arry2_arry1(To1D(cust), 0))
        Dim items = LocalRows("t_商品マスタ", {"c_商品名"})
        Assert.Equal(1, items.GetUpperBound(1))
        Dim details = LocalRows("t_注文詳細", {"c_価格", "c_数量"}, "c_注文情報コード=" & orders(0, first))
        Assert.Equal("1980", details(0, 0))
        Assert.Equal("1", details(1, 0))
        Assert.Equal("500", details(0, 1))
        Assert.Equal("2", details(1, 1))
        Assert.Equal(0, Maildir(Shop).Count)
    End Sub

    <Fact>
    Public Sub a_mail_that_fails_parsing_is_stored_logged_and_alerted()
        ClearOrders()
        UseShopAccount()
        ' the day's file in the program's log folder (c:\ECAdviserSetting\log\ under the working folder on Mono)
        Dim logFile = IO.Path.Combine("c:", "ECAdviserSetting", "log", hs_day.cnvDayToSir(Today))
        If IO.File.Exists(logFile) Then IO.File.Delete(logFile)
        Send(Shop, "【楽天市場】注文内容ご確認（自動配信メール）", MailBody("order.txt", "テストショップ", "100000-20240305-0000000003", items:=""))
        Dim alerted As Boolean = False
        Ui.Run(Sub(u) Poll(u, Function()
                                  alerted = alerted OrElse Application.OpenForms.Cast(Of Form).Any(Function(f) f.Text = "メールの解析に失敗しました。")
                                  Return alerted AndAlso LocalRows("t_取得失敗メール情報", {"c_取得失敗メールコード"})(0, 0) <> "can"
                              End Function))
        Dim failed = LocalRows("t_取得失敗メール情報", {"c_注文情報コード", "c_送信元", "c_タイトル", "c_本文", "c_失敗理由"})
        Assert.Equal(0, failed.GetUpperBound(1))
        Assert.Equal("商品部分取得失敗", failed(4, 0))
        Assert.Equal("order@rakuten.example", failed(1, 0))
        Assert.Equal("【楽天市場】注文内容ご確認（自動配信メール）", failed(2, 0))
        Assert.Contains("100000-20240305-0000000003", failed(3, 0))
        Assert.Equal(OrderCount("c_受注番号='100000-20240305-0000000003'"), 1)
        Assert.Contains("メールの解析に失敗しました。", IO.File.ReadAllText(logFile, Text.Encoding.GetEncoding("shift_jis")))
    End Sub

    <Fact>
    Public Sub an_unknown_store_is_added_renamed_or_recorded_as_failed()
        ClearOrders()
        UseShopAccount()
        ' the alert of a failed mail has its own test
        ORDER_ANALYSIS_SYSTEM.My.MySettings.Default.isAnalyErrRepFlag = False
        Send(Shop, "注文1", MailBody("order.txt", "新しいショップ", "200000-20240305-0000000001"))
        Ui.Run(Sub(u)
                   u.Handlers("f_autoStoreName") = Sub(f)
                                                       Dim a = DirectCast(f, f_autoStoreName)
                                                       Assert.Equal("検出した店舗名：新しいショップ", a.la_storeName.Text)
                                                       Assert.Equal("モール：楽天市場", a.la_mallType.Text)
                                                       a.rb_addNewStoreName.Checked = True
                                                       a.bt_upData.PerformClick()
                                                   End Sub
                   Poll(u, Function() OrderCount() = 1)
               End Sub)
        Dim stores = LocalRows("t_モールマスタ", {"c_モールコード", "c_モール管理名"}, "c_店舗名='新しいショップ'")
        Assert.Equal("新しいショップ管理名", stores(1, 0))
        Assert.Equal(1, OrderCount("c_モールコード=" & stores(0, 0) & " and c_受注番号='200000-20240305-0000000001'"))

        ' renaming the existing store to the found name
        Send(Shop, "注文2", MailBody("order.txt", "改名ショップ", "200000-20240305-0000000002"))
        Ui.Run(Sub(u)
                   u.Handlers("f_autoStoreName") = Sub(f)
                                                       Dim a = DirectCast(f, f_autoStoreName)
                                                       a.rb_chengStoreName.Checked = True
                                                       a.cb_sotreName.SelectedIndex = a.cb_sotreName.Items.Cast(Of hs_structure.valAndDispValItem).ToList.FindIndex(Function(i) i.Id = "0")
                                                       a.bt_upData.PerformClick()
                                                   End Sub
                   Poll(u, Function() OrderCount() = 2)
               End Sub)
        Assert.Equal("改名ショップ", LocalRows("t_モールマスタ", {"c_店舗名"}, "c_モールコード=0")(0, 0))
        Assert.Equal(1, OrderCount("c_モールコード=0 and c_受注番号='200000-20240305-0000000002'"))

        ' closing without a choice records the mail as failed
        Send(Shop, "注文3", MailBody("order.txt", "謎のショップ", "200000-20240305-0000000003"))
        Ui.Run(Sub(u)
                   u.Handlers("f_autoStoreName") = Sub(f) DirectCast(f, f_autoStoreName).bt_close.PerformClick()
                   Poll(u, Function() LocalRows("t_取得失敗メール情報", {"c_失敗理由"})(0, 0) = "店舗名取得失敗")
               End Sub)
        Assert.Equal(1, OrderCount("c_モールコード=-1 and c_受注番号='200000-20240305-0000000003'"))
    End Sub

    <Fact>
    Public Sub the_hosted_mailbox_of_a_logged_in_user_is_polled()
        ClearOrders()
        AccountTests.ClearAccounts()
        AccountTests.AddUser("hosted@shop.example", "pw1234")
        Dim user = AccountTests.UserRow("hosted@shop.example")
        With ORDER_ANALYSIS_SYSTEM.My.MySettings.Default
            .isPrivenoMailUse = True
            .isKeepLogin = True
            .loginID = "hosted@shop.example"
            .pass = Convert.ToBase64String(Security.Cryptography.ProtectedData.Protect(Text.Encoding.UTF8.GetBytes("pw1234"), Nothing, Security.Cryptography.DataProtectionScope.CurrentUser))
        End With
        ' the receiving-account row must exist, as the settings screen creates it
        Local("INSERT INTO t_メールアドレスマスタ ( c_メールアドレスコード,c_受信ポート,c_受信用メールフラグ,c_削除フラグ ) values ( '0','110','true','false' )")
        Try
            Send(user("c_privenoMail"), "注文", MailBody("order.txt", "テストショップ", "300000-20240305-0000000001"))
            Ui.Run(Sub(u) Poll(u, Function() OrderCount() = 1))
            Assert.Equal(0, Maildir(user("c_privenoMail")).Count)
        Finally
            ORDER_ANALYSIS_SYSTEM.My.MySettings.Default.isKeepLogin = False
        End Try
    End Sub

    Private Shared Function To1D(ByVal d2 As String(,)) As String(,)
        Dim r(0, d2.GetUpperBound(0)) As String
        For c = 0 To d2.GetUpperBound(0)
            r(0, c) = d2(c, 0)
        Next
        Return r
    End Function
End Class
