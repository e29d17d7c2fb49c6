Imports lordatix
Imports ORDER_ANALYSIS_SYSTEM

' The settings screen.
<Collection("db")>
Public Class SettingTests

    <Fact>
    Public Sub stores_and_the_receiving_account_are_edited_and_saved()
        MailImportTests.ClearOrders()
        Local("INSERT INTO t_モールマスタ ( c_モールコード,c_モール管理名,c_店舗名,c_モール種類コード,c_削除フラグ ) values ( '1','旧店舗管理名','旧店舗','1','true' )")
        ClearMaildir(MailImportTests.Shop)
        ORDER_ANALYSIS_SYSTEM.My.MySettings.Default.isKeepLogin = False
        Ui.Run(Sub(u)
                   Dim m As f_main = ORDER_ANALYSIS_SYSTEM.My.MyProject.Forms.f_main
                   m.Show()
                   m.bt_setting.PerformClick()
                   Dim s = Ui.OpenForm(Of f_appSetting)()
                   Assert.False(m.Visible)
                   ' the stores not deleted, with the mall type's name
                   Assert.Equal(1, s.T_モールマスタBindingSource.Count)
                   Assert.Equal("テストショップ", s.C_店舗名TextBox.Text)
                   Assert.Equal("楽天市場", s.tb_mallName.Text)
                   ' add a store, edit it, delete the first one
                   s.bt_addMall.PerformClick()
                   Assert.Equal(2, s.T_モールマスタBindingSource.Count)
                   Assert.Equal("新規店舗名", s.C_店舗名TextBox.Text)
                   s.C_店舗名TextBox.Text = "二号店"
                   s.C_店舗名TextBox.DataBindings(0).WriteValue()   ' as leaving the field does
                   s.T_モールマスタBindingSource.Position = 0
                   s.bt_delMall.PerformClick()
                   Assert.Equal(1, s.T_モールマスタBindingSource.Count)
                   ' the receiving account made with its defaults; edit it and test it
                   s.tbc_Setting.SelectedTab = s.tbp_resvMailSetting
                   Assert.Equal("110", s.C_受信ポートTextBox.Text)
                   s.C_POPサーバーTextBox.Text = "mx.ordermail.example"
                   s.C_アカウントTextBox.Text = MailImportTests.Shop
                   s.C_パスワードTextBox.Text = "shop_pop_pw"
                   s.bt_resvTest.PerformClick()
                   Assert.Equal("受信テスト成功", u.Messages.Last)
                   s.C_受信ポートTextBox.Text = "pop"
                   s.bt_resvTest.PerformClick()
                   Assert.Equal("受信テスト失敗", u.Messages.Last)
                   s.C_受信ポートTextBox.Text = "110"
                   For Each c As Control In {s.C_POPサーバーTextBox, s.C_アカウントTextBox, s.C_パスワードTextBox, s.C_受信ポートTextBox}
                       c.DataBindings(0).WriteValue()
                   Next
                   ' polling span and manual mail
                   s.tb_mailResvSpan_minute.Text = "5"
                   s.rb_isManualMailUse.Checked = True
                   s.Close()
                   Assert.True(m.Visible)
                   ' the running program has the saved stores
                   Assert.Equal("二号店", m.cli_rootData.rp_mallMasData(2, 0))
                   Assert.True(Ui.WaitFor(Function() m._serviceFrom.bgw_resvMail.IsBusy, 5))
                   m.isEnd = True : m._serviceFrom.Close() : m.Close()
               End Sub)
        Assert.Equal("5", ORDER_ANALYSIS_SYSTEM.My.MySettings.Default.mailGettingSpanByMin)
        Assert.False(ORDER_ANALYSIS_SYSTEM.My.MySettings.Default.isPrivenoMailUse)
        Dim stores = LocalRows("t_モールマスタ", {"c_モールコード", "c_店舗名", "c_削除フラグ"}, "c_削除フラグ='false'")
        Assert.Equal(0, stores.GetUpperBound(1))
        Assert.Equal("二号店", stores(1, 0))
        Dim acc = LocalRows("t_メールアドレスマスタ", {"c_POPサーバー", "c_アカウント", "c_パスワード", "c_受信ポート", "c_受信用メールフラグ"})
        Assert.Equal(0, acc.GetUpperBound(1))
        Assert.Equal({"mx.ordermail.example", MailImportTests.Shop, "shop_pop_pw", "110", "True"}, hs_var.arry2_arry1(Transpose(acc), 0))
    End Sub

    <Fact>
    Public Sub the_default_receiving_account_is_created_only_once()
        MailImportTests.ClearOrders()
        Ui.Run(Sub(u)
                   Dim m As f_main = ORDER_ANALYSIS_SYSTEM.My.MyProject.Forms.f_main
                   For i = 1 To 2
                       Dim s As New f_appSetting(m)
                       s.Show()
                       s.Dispose()
                   Next
               End Sub)
        Assert.Equal(0, LocalRows("t_メールアドレスマスタ", {"c_メールアドレスコード"}).GetUpperBound(1))
    End Sub

    Private Shared Function Transpose(ByVal d2 As String(,)) As String(,)
        Dim r(0, d2.GetUpperBound(0)) As String
        For c = 0 To d2.GetUpperBound(0)
            r(0, c) = d2(c, 0)
        Next
        Return r
    End Function
End Class
