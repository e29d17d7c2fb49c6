Imports lordatix
Imports ORDER_ANALYSIS_SYSTEM

' Log in / log out, new account, change account.
<Collection("db")>
Public Class AccountTests

    Friend Shared Sub ClearAccounts()
        For Each t In {"t_userMas", "t_accountMas", "t_request"}
            Remote("DELETE FROM " & t)
        Next
        Remote("DELETE FROM postfix.alias")
        Remote("DELETE FROM postfix.mailbox")
    End Sub

    ''' <summary>A user registered through the program's own addUser, as f_user_add does.</summary>
    Friend Shared Function AddUser(ByVal mail As String, ByVal pass As String) As Dictionary(Of String, String)
        Dim d As New Dictionary(Of String, String) From {
            {"c_adrr", "東京都千代田区1-1"}, {"c_adrr2", ""}, {"c_copoName", "テスト商店"}, {"c_mailAdrr", mail},
            {"c_pass", pass}, {"c_satffName", "山田太郎"}, {"c_tel", "03-0000-0000"}, {"c_zipCode", "100-0001"}}
        Using c As New hs_mySql_ins_var(RemDb)
            Assert.True(New cl_authServerOper(New cl_rootData(Nothing)).addUser(d, c))
        End Using
        Return d
    End Function

    Private Shared Sub Fill(ByVal f As f_user_add, ByVal mail As String, ByVal pass As String, ByVal rePass As String)
        f.tb_name.Text = "佐藤花子" : f.tb_hurigana.Text = "サトウハナコ" : f.tb_houjinmei.Text = "花子ストア"
        f.tb_zipCode.Text = "150-0001" : f.tb_jyusyo1.Text = "東京都渋谷区1-2-3" : f.tb_jyusyo2.Text = ""
        f.tb_tel.Text = "03-1111-2222" : f.tb_mail.Text = mail : f.tb_pass.Text = pass : f.tb_rePass.Text = rePass
    End Sub

    <Fact>
    Public Sub new_account_adds_the_user_the_mailbox_and_sends_the_confirmation()
        ClearAccounts()
        ClearMaildir("hanako@shop.example") : ClearMaildir("copy@mailcopy.example")
        Ui.Run(Sub(u)
                   Dim m As f_main = ORDER_ANALYSIS_SYSTEM.My.MyProject.Forms.f_main
                   m.Show()
                   Dim loginShown As Boolean = False
                   u.Handlers("f_login") = Sub(f)
                                               loginShown = True
                                               DirectCast(f, f_login).bt_freeUse.PerformClick()
                                           End Sub
                   m.bt_account.PerformClick()
                   Dim ua = Ui.OpenForm(Of f_user_add)()
                   Fill(ua, "hanako@shop.example", "abc123", "abc123")
                   ua.cb_doui.Checked = True
                   ua.bt_userSet.PerformClick()
                   Assert.Contains("登録が正常に完了しました。", u.Messages.Last)
                   Assert.True(loginShown)
                   Assert.True(m.Visible)
                   m.isEnd = True : m._serviceFrom.Close() : m.Close()
               End Sub)
        Dim user = UserRow("hanako@shop.example")
        Assert.Equal("サトウハナコ", user("c_satffNameRpi"))
        Assert.Equal("false", user("c_enabFlag"))
        Assert.Equal("false", user("c_delFlag"))
        Assert.Equal(22, user("c_authString").Length)
        Assert.Matches("^[a-z0-9]{3}" & user("c_userCode") & "@ordermail\.example$", user("c_privenoMail"))
        Assert.Equal(8, user("c_privenoPass").Length)
        Using c As New hs_mySql_ins_var(ORDER_ANALYSIS_SYSTEM.My.MySettings.Default.CONSTRING_postFix)
            Assert.Equal(1, c.sql_count_int("mailbox", "username='" & user("c_privenoMail") & "' and password='" & user("c_privenoPass") & "'"))
            Assert.Equal(1, c.sql_count_int("alias", "address='" & user("c_privenoMail") & "'"))
        End Using
        Assert.True(Ui.WaitFor(Function() Maildir("hanako@shop.example").Count = 1 AndAlso Maildir("copy@mailcopy.example").Count = 1, 10))
        Dim body = MailText(Maildir("hanako@shop.example")(0))
        Assert.Contains("【注文管理システム】メールアドレス認証のご案内", body)
        Assert.Contains("佐藤花子 様", body)
        Assert.Contains("http://ordermail.example/auth.php?uc=" & user("c_userCode") & "&ac=" & user("c_authString"), body)
    End Sub

    Friend Shared Function UserRow(ByVal mail As String) As Dictionary(Of String, String)
        Using c As New hs_mySql_ins_var(RemDb)
            Dim r = c.sql_dr_return("t_userMas", [Enum].GetNames(GetType(cl_rootData.e_userMasCol)), "c_mailAdrr='" & mail & "'")
            Return hs_var.cnvOneRowD2ToDic(r, GetType(cl_rootData.e_userMasCol))
        End Using
    End Function

    <Fact>
    Public Sub input_checks_give_their_messages()
        ClearAccounts()
        AddUser("taken@shop.example", "pass1")
        Ui.Run(Sub(u)
                   Dim m As f_main = ORDER_ANALYSIS_SYSTEM.My.MyProject.Forms.f_main
                   Dim ua As New f_user_add With {._mainForm = m}
                   ua.Show()
                   Dim check = Function(mail As String, pass As String, rePass As String, doui As Boolean) As String
                                   Fill(ua, mail, pass, rePass)
                                   ua.cb_doui.Checked = doui
                                   ua.bt_userSet.PerformClick()
                                   Return u.Messages.Last
                               End Function
                   ua.tb_tel.Text = ""
                   ua.bt_userSet.PerformClick()
                   Assert.Equal("必須項目が入力されていません", u.Messages.Last)
                   Assert.Equal("パスワードが一致しません", check("a@shop.example", "abc123", "abc124", True))
                   Assert.Equal("メールアドレスが正しくありません", check("a.shop.example", "abc123", "abc123", True))
                   Assert.Equal("パスワードが正しくありません", check("a@shop.example", "abc-12", "abc-12", True))
                   Assert.Equal("パスワードの文字数が正しくありません", check("a@shop.example", "abcd12345", "abcd12345", True))
                   Assert.Equal("パスワードの文字数が正しくありません", check("a@shop.example", "ab1", "ab1", True))
                   Assert.Equal("このメールアドレスは既に登録されています", check("taken@shop.example", "abc123", "abc123", True))
                   Assert.Equal("利用規約に同意されない方は登録できません。", check("a@shop.example", "abc123", "abc123", False))
                   ua.Dispose()
               End Sub)
        Assert.Equal(0, CountUsers("a@shop.example"))
    End Sub

    Private Shared Function CountUsers(ByVal mail As String) As Integer
        Using c As New hs_mySql_ins_var(RemDb)
            Return c.sql_count_int("t_userMas", "c_mailAdrr='" & mail & "'")
        End Using
    End Function

    <Fact>
    Public Sub login_and_logout()
        ClearAccounts()
        AddUser("login@shop.example", "pw1234")
        ORDER_ANALYSIS_SYSTEM.My.MySettings.Default.isKeepLogin = False
        Ui.Run(Sub(u)
                   Dim m As f_main = ORDER_ANALYSIS_SYSTEM.My.MyProject.Forms.f_main
                   m.Show()
                   Dim tries As New Queue(Of String())({({"", ""}), ({"login@shop.example", "wrong"}), ({"login@shop.example", "pw1234"})})
                   u.Handlers("f_login") = Sub(f)
                                               Dim l = DirectCast(f, f_login)
                                               l.cb_isKeepLogin.Checked = True
                                               While tries.Count > 0 AndAlso l.Visible
                                                   Dim t = tries.Dequeue
                                                   l.tb_mailAdrr.Text = t(0) : l.tb_pass.Text = t(1)
                                                   l.bt_login.PerformClick()
                                               End While
                                           End Sub
                   m.bt_login.PerformClick()
                   Assert.Equal("ログインID(メールアドレス)とパスワードを入力してください", u.Messages(0))
                   Assert.Equal("ログインID(メールアドレス)または、パスワードが違います", u.Messages(1))
                   Assert.True(m.cli_rootData.rp_isLogin)
                   Assert.Equal("山田太郎", m.cli_rootData.rp_userMasData("c_satffName"))
                   Assert.False(m.bt_login.Enabled)
                   Assert.True(m.bt_logout.Enabled)
                   Assert.True(ORDER_ANALYSIS_SYSTEM.My.MySettings.Default.isKeepLogin)
                   ' kept encrypted, not as typed
                   Assert.DoesNotContain("pw1234", ORDER_ANALYSIS_SYSTEM.My.MySettings.Default.pass)
                   m.bt_logout.PerformClick()
                   Assert.Equal("ログアウトしました。", u.Messages.Last)
                   Assert.False(m.cli_rootData.rp_isLogin)
                   Assert.True(m.bt_login.Enabled)
                   m.isEnd = True : m._serviceFrom.Close() : m.Close()
               End Sub)
        ' keep-login: the next start logs in by itself
        Ui.Run(Sub(u)
                   Dim m As f_main = ORDER_ANALYSIS_SYSTEM.My.MyProject.Forms.f_main
                   m.Show()
                   Assert.True(m.cli_rootData.rp_isLogin)
                   m.isEnd = True : m._serviceFrom.Close() : m.Close()
               End Sub)
        ORDER_ANALYSIS_SYSTEM.My.MySettings.Default.isKeepLogin = False
    End Sub

    <Fact>
    Public Sub change_account_saves_and_rereads_the_user()
        ClearAccounts()
        AddUser("change@shop.example", "pw1234")
        Ui.Run(Sub(u)
                   Dim m As f_main = ORDER_ANALYSIS_SYSTEM.My.MyProject.Forms.f_main
                   Using c As New hs_mySql_ins_var(RemDb)
                       Assert.True(m.cli_authServerOper.logIn("change@shop.example", "pw1234", c))
                   End Using
                   Dim ua As New f_user_add With {._mainForm = m}
                   ua.Show()
                   Assert.Equal("山田太郎", ua.tb_name.Text)
                   ua.tb_hurigana.Text = "ヤマダタロウ"
                   ua.tb_tel.Text = "06-9999-0000"
                   ua.bt_userSet.PerformClick()
                   Assert.Equal("ユーザー情報の変更が完了しました。", u.Messages.Last)
                   Assert.Equal("06-9999-0000", m.cli_rootData.rp_userMasData("c_tel"))
                   ua.Dispose()
               End Sub)
        Dim user = UserRow("change@shop.example")
        Assert.Equal("06-9999-0000", user("c_tel"))
        Assert.Equal("ヤマダタロウ", user("c_satffNameRpi"))
        Assert.Equal("山田太郎", user("c_satffName"))
    End Sub
End Class
