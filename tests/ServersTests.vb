Imports lordatix

' The servers the program talks to, through lordatix as the program calls it.
<Collection("db")>
Public Class ServersTests

    <Fact>
    Public Sub the_clock_check_reads_this_machines_time_from_the_ntp_server_in_the_config()
        Assert.Equal("127.0.0.1", Configuration.ConfigurationManager.AppSettings("ntpServer"))
        Dim t = hs_getGloTime.DoSocketNTPTime()
        Assert.InRange((t - Now).TotalSeconds, -60, 60)
    End Sub

    <Fact>
    Public Sub hs_mailRes_decodes_a_japanese_mail_and_does_not_return_it_twice()
        ClearMaildir(MailImportTests.Shop)
        MailImportTests.Send(MailImportTests.Shop, "【楽天市場】注文内容ご確認", "[店舗名] テストショップ" & vbCrLf & "日本語の本文")
        Dim pop As New hs_mailRes("mx.ordermail.example", 110, MailImportTests.Shop, "shop_pop_pw", "AUTO", False, False)
        Assert.True(Ui.WaitFor(Function() pop.getList().Count = 1, 10))
        Dim mails = pop.getAllmail(False, True)
        Assert.Single(mails)
        Assert.Equal("order@rakuten.example", mails(0)(1))
        Assert.Equal("taro@customer.example", mails(0)(2))
        Assert.Equal("【楽天市場】注文内容ご確認", mails(0)(4))
        Assert.Contains("日本語の本文", mails(0)(5))
        ' left on the server, not returned again; deleted when asked
        Assert.Empty(pop.getAllmail(True, True))
        Assert.Single(New hs_mailRes("mx.ordermail.example", 110, MailImportTests.Shop, "shop_pop_pw", "AUTO", False, False).getAllmail(True, False))
        Assert.Empty(pop.getList())
        Assert.ThrowsAny(Of Exception)(Function() New hs_mailRes("mx.ordermail.example", 110, MailImportTests.Shop, "wrong", "AUTO", False, False).getList())
        Assert.Throws(Of Net.Sockets.SocketException)(Function() New hs_mailRes("mx.ordermail.example", 110, MailImportTests.Shop, "wrong", "AUTO", False, False).getAllmail(True, True))
    End Sub
End Class
