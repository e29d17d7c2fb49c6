Imports lordatix
Imports ORDER_ANALYSIS_SYSTEM

' Start-up, log viewer, data management, error report, hide and show: the main
' window as the program starts it (f_main's default instance).
<Collection("db")>
Public Class MainTests

    Private Shared Function StartMain() As f_main
        Dim m As f_main = ORDER_ANALYSIS_SYSTEM.My.MyProject.Forms.f_main
        m.Show()
        Return m
    End Function

    Private Shared Sub EndMain(ByVal m As f_main)
        m.isEnd = True
        m._serviceFrom.Close()
        m.Close()
    End Sub

    <Fact>
    Public Sub startup_patches_a_fresh_local_db_and_reads_master_data()
        Try : Local("DROP TABLE t_計算済みデータ") : Catch : End Try
        Try : Local("ALTER TABLE t_注文情報 DROP COLUMN c_キャンセルフラグ, DROP COLUMN c_キャリア") : Catch : End Try
        ORDER_ANALYSIS_SYSTEM.My.MySettings.Default.dbPachVer = 0
        Ui.Run(Sub(u)
                   Dim m = StartMain()
                   Assert.Equal(3, ORDER_ANALYSIS_SYSTEM.My.MySettings.Default.dbPachVer)
                   Assert.Equal("リピート分析", m.cli_rootData.rp_funcCodeToFuncNameDic("1"))
                   Assert.Equal("楽天市場", m.cli_rootData.rp_mallTypeMasData(1, CInt(m.cli_rootData.rp_mallTypeMasDataDic("1"))))
                   Assert.True(m._serviceFrom.Visible)
                   EndMain(m)
               End Sub)
        Assert.Equal(33, CountColumns("t_計算済みデータ"))
        Assert.Equal(8, CountColumns("t_注文情報"))
    End Sub

    <Fact>
    Public Sub a_clock_an_hour_off_the_time_server_ends_the_program()
        ' the test's own time server on another loopback address, an hour ahead of this machine
        Using ntp As New Net.Sockets.UdpClient(New Net.IPEndPoint(Net.IPAddress.Parse("127.0.0.2"), 123))
            Dim answer = Threading.Tasks.Task.Run(Sub()
                                                      Dim from As Net.IPEndPoint = Nothing
                                                      ntp.Receive(from)
                                                      Dim reply(47) As Byte
                                                      reply(0) = &H1C
                                                      Dim secs = CUInt((Date.UtcNow.AddHours(1) - #1/1/1900#).TotalSeconds)
                                                      BitConverter.GetBytes(secs).Reverse.ToArray.CopyTo(reply, 40)
                                                      ntp.Send(reply, reply.Length, from)
                                                  End Sub)
            SetNtpServer("127.0.0.2")
            Try
                Ui.Run(Sub(u)
                           Dim m = StartMain()
                           Assert.Contains("時刻設定がずれている可能性があります。", u.Messages.Single)
                           Assert.True(Ui.WaitFor(Function() m.IsDisposed, 10))
                       End Sub)
            Finally
                SetNtpServer("127.0.0.1")
            End Try
            Assert.True(answer.IsCompleted)
        End Using
    End Sub

    ''' <summary>
    ''' Points the program's ntpServer setting at another address. Mono keeps the loaded config and
    ''' does not read the file again, so the loaded copy is changed.
    ''' </summary>
    Private Shared Sub SetNtpServer(ByVal address As String)
        Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static Or Reflection.BindingFlags.Instance
        Dim sys = GetType(System.Configuration.ConfigurationManager).GetField("configSystem", flags).GetValue(Nothing)
        Dim cfg = DirectCast(sys.GetType.GetField("cfg", flags).GetValue(sys), System.Configuration.Configuration)
        cfg.AppSettings.Settings("ntpServer").Value = address
    End Sub

    <Fact>
    Public Sub log_viewer_shows_the_days_log_from_its_folder()
        ' xdg-open hands a folder to $BROWSER when no file manager is there: it leaves a mark in it
        Environment.SetEnvironmentVariable("BROWSER", "touch %s/opened")
        Ui.Run(Sub(u)
                   Dim m = StartMain()
                   Dim dir = m.cli_rootData.rp_logingDir
                   Dim logFile = Function(d As Date) IO.Path.Combine(dir, hs_day.cnvDayToSir(d))
                   For Each f In {logFile(Today), logFile(Today.AddDays(-1)), IO.Path.Combine(dir, "opened")}
                       If IO.File.Exists(f) Then IO.File.Delete(f)
                   Next
                   m.cli_logOper.inputLog("12:00: メールの解析に失敗しました。")
                   Assert.Contains(hs_day.cnvDayToSir(Today), IO.Directory.GetFiles(dir).Select(Function(f) IO.Path.GetFileName(f)).ToArray)
                   Assert.Equal("12:00: メールの解析に失敗しました。" & vbCrLf,
                                IO.File.ReadAllText(logFile(Today), Text.Encoding.GetEncoding("shift_jis")))
                   m.bt_decrDay.PerformClick()
                   Assert.Equal(Today.AddDays(-1).ToString("D"), m.tb_logDay.Text)
                   Assert.Equal("", m.tb_log.Text)
                   m.bt_incrDay.PerformClick()
                   Assert.Contains("メールの解析に失敗しました。", m.tb_log.Text)
                   ' the chosen day is readable in its box (Mono laid it out 1 px wide)
                   Assert.True(m.tb_logDay.TextBox.Width >= TextRenderer.MeasureText(m.tb_logDay.Text, m.tb_logDay.Font).Width * 0.9)
                   m.bt_openDir.PerformClick()
                   Assert.True(Ui.WaitFor(Function() IO.File.Exists(IO.Path.Combine(dir, "opened")), 10))
                   EndMain(m)
               End Sub)
    End Sub

    <Fact>
    Public Sub data_management_lists_and_deletes_failed_mails()
        Local("DELETE FROM t_取得失敗メール情報")
        Local("INSERT INTO t_取得失敗メール情報 ( c_取得失敗メールコード,c_注文情報コード,c_受信日時,c_送信元,c_タイトル,c_本文,c_失敗理由 ) values ( '1','-1','2024/03/05 10:00:00','shop@example.jp','注文1','本文','店舗名取得失敗' )")
        Local("INSERT INTO t_取得失敗メール情報 ( c_取得失敗メールコード,c_注文情報コード,c_受信日時,c_送信元,c_タイトル,c_本文,c_失敗理由 ) values ( '2','-1','2024/03/06 10:00:00','shop@example.jp','注文2','本文','商品部分取得失敗' )")
        Ui.Run(Sub(u)
                   Dim m = StartMain()
                   m.bt_dbManag.PerformClick()
                   Dim f = Ui.OpenForm(Of f_dbManag)()
                   Assert.False(m.Visible)
                   Assert.Equal(2, f.dg_nonGetMail.Rows.Count)
                   Assert.Equal("商品部分取得失敗", f.dg_nonGetMail.Rows(1).Cells("c_失敗理由").Value)
                   f.dg_nonGetMail.CurrentCell = f.dg_nonGetMail.Rows(1).Cells(0)
                   u.MsgAnswer = DialogResult.Yes
                   f.bt_delNonGetMail.PerformClick()
                   Assert.Equal(1, f.dg_nonGetMail.Rows.Count)
                   f.Close()
                   Assert.True(m.Visible)
                   EndMain(m)
               End Sub)
        Dim left = LocalRows("t_取得失敗メール情報", {"c_取得失敗メールコード"})
        Assert.Equal(0, left.GetUpperBound(1))
        Assert.Equal("1", left(0, 0))
    End Sub

    <Fact>
    Public Sub error_report_is_mailed_only_when_sent()
        ClearMaildir("recipient@mail.example")
        Ui.Run(Sub(u)
                   u.Handlers("f_errDialog") = Sub(f) DirectCast(f, f_errDialog).bt_nonSend.PerformClick()
                   cl_rootData.err(New InvalidOperationException("送らない例外"))
                   u.Handlers("f_errDialog") = Sub(f)
                                                   Dim d = DirectCast(f, f_errDialog)
                                                   Assert.Contains("送る例外", d.la_errTex.Text)
                                                   d.tb_msg.Text = "保存ボタンで発生"
                                                   d.bt_send.PerformClick()
                                               End Sub
                   cl_rootData.err(New InvalidOperationException("送る例外"))
               End Sub)
        Assert.True(Ui.WaitFor(Function() Maildir("recipient@mail.example").Count > 0, 10))
        Dim mails = Maildir("recipient@mail.example").Select(AddressOf MailText).ToList
        Assert.Single(mails)
        Assert.Contains("送る例外", mails(0))
        Assert.Contains("保存ボタンで発生", mails(0))
    End Sub

    <Fact>
    Public Sub minimise_hides_the_tray_window_shows_again_and_close_ends_the_polling_and_the_program()
        MailImportTests.ClearOrders()
        MailImportTests.UseShopAccount()
        Ui.Run(Sub(u)
                   Dim m = StartMain()
                   m.bt_mini.PerformClick()
                   Assert.False(m.Visible)
                   m._serviceFrom.bt_showMain.PerformClick()
                   Assert.True(m.Visible)
                   ' closing without the end flag only hides the window
                   m.Close()
                   Assert.False(m.Visible)
                   Assert.False(m.IsDisposed)
                   Assert.True(Ui.WaitFor(Function() m.cli_rootData.rp_isMailGetting, 10))
                   m.Show()
                   m.bt_close.PerformClick()
                   Assert.False(m.cli_rootData.rp_isMailGetting)
                   Assert.True(Ui.WaitFor(Function() m.IsDisposed AndAlso m._serviceFrom.IsDisposed, 10))
               End Sub)
    End Sub

    Private Shared Function CountColumns(ByVal table As String) As Integer
        Using cn As New System.Data.SqlClient.SqlConnection(LocalDb)
            cn.Open()
            Using r = New System.Data.SqlClient.SqlCommand("SELECT * FROM " & table & " WHERE 1=0", cn).ExecuteReader
                Return r.FieldCount
            End Using
        End Using
    End Function
End Class
