' Main form that sets up the shared helper objects and runs the program's startup sequence. On
' load it first brings the local database schema up to date. It then checks the PC clock against
' network time, points the log folder at a fixed path and loads master data from the remote MySQL
' and local SQL databases. Next it tries a saved auto-login and shows the service form. Its
' buttons open the other forms, passing this form to them, and then hide it. Closing only hides
' the form until isEnd is set, and login and logout events keep the two login buttons in opposite
' states.
Imports lordatix

Public Class f_main
    ''' <summary>
    ''' Field initializers run in declaration order, so cli_rootData already exists when
    ''' cli_authServerOper is built around it and both work on the same root data.
    ''' </summary>
    Public WithEvents cli_rootData As New cl_rootData(Me)
    Public WithEvents cli_authServerOper As New cl_authServerOper(cli_rootData)
    Public WithEvents cli_localDbOper As New cl_localDbOper(Me)
    Public WithEvents _serviceFrom As New f_service(Me)
    Public WithEvents cli_logOper As New cl_logOper(Me)

    ''' <summary>
    ''' Checked by f_main_FormClosing: while False a close request is cancelled and the form is only
    ''' hidden, so every path that really ends the program sets it first.
    ''' </summary>
    Public isEnd As Boolean = False

#Region "sub from"

    ''' <summary>
    ''' Opens the account form modelessly and hides this form; the new form gets a reference to this
    ''' form through _mainForm.
    ''' </summary>
    Sub showF_user_add()
        Dim wp_f_loginingUser As New f_user_add()
        wp_f_loginingUser._mainForm = Me
        wp_f_loginingUser.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' ShowDialog blocks until the login form closes, so callers can read cli_rootData.rp_isLogin
    ''' straight afterwards to see the outcome.
    ''' </summary>
    Sub showF_login()
        Dim wp_f_loginingUser As New f_login()
        wp_f_loginingUser._mainForm = Me
        wp_f_loginingUser.ShowDialog()
    End Sub

    ''' <summary>
    ''' Runs only when keep-login is on and both saved ID and password are non-empty. The saved
    ''' password is Base64 text of bytes protected with DPAPI for the current Windows user, and it
    ''' is unprotected and read as UTF-8. If any step throws, such as bad Base64 or data protected
    ''' by another user, the attempt ends with no message and startup continues logged out.
    ''' </summary>
    Private Sub doAutoLogin(ByRef mySqlClient As hs_mySql_ins_var)
        Try
            If My.Settings.isKeepLogin = True AndAlso My.Settings.loginID <> "" AndAlso My.Settings.pass <> "" Then
                cli_authServerOper.logIn(My.Settings.loginID, System.Text.Encoding.UTF8.GetString(System.Security.Cryptography.ProtectedData.Unprotect(Convert.FromBase64String(My.Settings.pass), Nothing, System.Security.Cryptography.DataProtectionScope.CurrentUser)), mySqlClient)
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "ui sub"
    ''' <summary>
    ''' Clears the box first, so an invalid date or a day with no log file leaves it empty.
    ''' Otherwise it reads the file named from the date by hs_day.cnvDayToSir in the log folder as
    ''' Shift_JIS text.
    ''' </summary>
    Public Sub showLog()
        tb_log.Text = ""
        If IsDate(tb_logDay.Text) = False Then Exit Sub
        Dim wp_logFileName As String = hs_day.cnvDayToSir(CDate(tb_logDay.Text))
        If hs_file.isInFile(IO.Path.Combine(cli_rootData.rp_logingDir, wp_logFileName)) = False Then
            Exit Sub
        End If
        tb_log.Text = hs_string.textIn(IO.Path.Combine(cli_rootData.rp_logingDir, wp_logFileName), "shift_jis")
    End Sub


    ''' <summary>
    ''' Applies staged schema patches gated by the saved My.Settings.dbPachVer. Each block raises
    ''' the version and saves it even when its SQL throws, so a failed patch is not retried on the
    ''' next start. Example: at version 0 all three blocks run in turn and the version ends at 3; at
    ''' version 2 only the last block runs.
    ''' </summary>
    Private Sub setDbPach()
        '' *** db levelの確認 ***
        Dim wp_locDb As New hs_sql_ins_var(My.Settings.CONSTRING_LOCALDB)
        Dim wp_sqlExpr As String
        If My.Settings.dbPachVer <= 0 Then
            '' *** version0以前の場合 ***

            '' *** pach0 ***
            Try
                wp_sqlExpr = "ALTER TABLE t_注文情報 add c_キャンセルフラグ bit,c_キャリア VARCHAR(16)"
                wp_locDb.sql(wp_sqlExpr)
                ' Gives the rows that already exist values in the two new columns instead of
                ' leaving them NULL.
                wp_sqlExpr = "UPDATE t_注文情報 SET c_キャンセルフラグ='false',c_キャリア=0"
                wp_locDb.sql(wp_sqlExpr)
            Catch ex As Exception

            End Try
            '' *** パッチバージョンを更新 ***
            My.Settings.dbPachVer = 1
            My.Settings.Save()
        End If

        If My.Settings.dbPachVer <= 1 Then
            '' *** pach1 キャッシュテーブルを作成　***
            Try
                ' Creates the table that stores computed figures per computed-data code, mall code
                ' and repeater interval; the figures are stored as VARCHAR(128) text.
                wp_sqlExpr = "CREATE TABLE t_計算済みデータ(" & _
                             "c_計算済みデータコード         INT NOT NULL," & _
                             "c_モールコード                 INT NULL," & _
                             "c_リピーターと判断しない時間間隔 SMALLINT NULL," & _
                             "c_年月                         VARCHAR(128) NULL," & _
                             "c_リピート率                   VARCHAR(128) NULL," & _
                             "c_リピータ人数                 VARCHAR(128) NULL," & _
                             "c_リピータの平均購入回数       VARCHAR(128) NULL," & _
                             "c_新規顧客数                   VARCHAR(128) NULL," & _
                             "c_売上                         VARCHAR(128) NULL," & _
                             "c_アクセス人数                 VARCHAR(128) NULL," & _
                             "c_転換率                       VARCHAR(128) NULL," & _
                             "c_広告費                       VARCHAR(128) NULL," & _
                             "c_利益率                       VARCHAR(128) NULL," & _
                             "c_購入者数                     VARCHAR(128) NULL," & _
                             "c_客単価                       VARCHAR(128) NULL," & _
                             "c_獲得単価                     VARCHAR(128) NULL," & _
                             "c_利益                         VARCHAR(128) NULL," & _
                             "c_粗利益                       VARCHAR(128) NULL," & _
                             "c_リピータの売上予測           VARCHAR(128) NULL," & _
                             "c_リピータの利益予測           VARCHAR(128) NULL," & _
                             "c_総売上                       VARCHAR(128) NULL" & _
                             ")"
                wp_locDb.sql(wp_sqlExpr)
                ' The primary key on the code column is added in a second statement after the
                ' table exists.
                wp_sqlExpr = "ALTER TABLE t_計算済みデータ ADD CONSTRAINT PK_t_計算済みデータ PRIMARY KEY  (" & _
                             "c_計算済みデータコード" & _
                             ")"
                wp_locDb.sql(wp_sqlExpr)
            Catch ex As Exception

            End Try

            '' *** パッチバージョンを更新 ***
            My.Settings.dbPachVer = 2
            My.Settings.Save()
        End If

        If My.Settings.dbPachVer <= 3 Then
            '' *** pach2 ***
            Try
                ' Adds more columns to the table created by the previous patch, so it needs that
                ' patch to have succeeded.
                wp_sqlExpr = "ALTER TABLE t_計算済みデータ add " & _
                            "c_新規顧客からの売上           VARCHAR(128) NULL," & _
                            "c_リピータからの売上           VARCHAR(128) NULL," & _
                            "c_新規客の客単価               VARCHAR(128) NULL," & _
                            "c_リピーターの客単価           VARCHAR(128) NULL," & _
                            "c_新規客がリピータになった時の売上見込 VARCHAR(128) NULL," & _
                            "c_売上見込                     VARCHAR(128) NULL," & _
                            "c_リピータを見込んだ利益       VARCHAR(128) NULL," & _
                            "c_1注文の利益                  VARCHAR(128) NULL," & _
                            "c_新規顧客の購入回数           VARCHAR(128) NULL," & _
                            "c_リピータの購入回数           VARCHAR(128) NULL," & _
                            "c_離脱者数                     VARCHAR(128) NULL," & _
                            "c_離脱者と判断する時間間隔     SMALLINT NULL"
                wp_locDb.sql(wp_sqlExpr)

            Catch ex As Exception

            End Try

            '' *** パッチバージョンを更新 ***
            My.Settings.dbPachVer = 3
            My.Settings.Save()
        End If
        ' Releases the local database client once all patches have been tried.
        wp_locDb.Dispose()
    End Sub
#End Region

    Private Sub f_main_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If isEnd = False Then
            '' *** realEndでないならタスクトレイに ***
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

    Private Sub f_main_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        '' *** DBレベルを確認 ***
        setDbPach()

        '' *** 設定時刻にずれがないか確認 ***
        Try
            ' Accepts the local clock only within ten minutes either side of network time.
            ' Example: with network time 12:00, a local time of 11:50 to 12:10 passes and 12:11
            ' exits. If the network time cannot be fetched, the exception skips the check
            ' entirely.
            Dim wp_nowGloDay As Date = hs_getGloTime.DoSocketNTPTime() '' *** グローバルな時間 ***
            Dim wp_gloDayAft10min As Date = DateAdd(DateInterval.Minute, -10, wp_nowGloDay)
            Dim wp_gloDayFor10min As Date = DateAdd(DateInterval.Minute, +10, wp_nowGloDay)
            '' *** 現在時刻と10分前と前後10分 ***
            If Now < wp_gloDayAft10min OrElse Now > wp_gloDayFor10min Then
                MsgBox("時刻設定がずれている可能性があります。時刻設定を確認してください。" & vbCrLf & _
                       "EC Adviserを終了します。")
                ' as bt_close_Click: without isEnd, FormClosing cancels the close and only hides the form
                isEnd = True
                Application.Exit()
            End If
        Catch ex As Exception

        End Try

        '読み込み
        ' one real folder on every system: Mono takes backslashes as part of a file name
        cli_rootData.rp_logingDir = IO.Path.GetFullPath("c:\ECAdviserSetting\log\".Replace("\"c, IO.Path.DirectorySeparatorChar))
        ' Setting Text raises TextChanged, which calls showLog, so today's log appears at once.
        ' That is why rp_logingDir has to be set on the line before.
        tb_logDay.Text = Today.ToString("D")
        ' the designer's size again: Mono's ToolStrip first lays the day box out at width 0
        tb_logDay.Size = New Size(100, 31)
        Me.Location = New Point(0, 0)

        ' Both clients serve only this load. The MySQL one is also used by the auto-login, and
        ' both are disposed at the end of the handler.
        Dim wp_mySQlCli As New hs_mySql_ins_var(My.Settings.CONSTRING_REMDB)
        Dim wp_sqlCli As New hs_sql_ins_var(My.Settings.CONSTRING_LOCALDB)

        ' Loads the remote master data through the shared auth object before the auto-login runs.
        cli_authServerOper.setRp_funcMasData(wp_mySQlCli)
        cli_authServerOper.setRp_mallTypeMasData(wp_mySQlCli)
        cli_authServerOper.setRp_couponMasData(wp_mySQlCli)
        cli_authServerOper.setRp_funcCodeToFuncNameDic(wp_mySQlCli)
        cli_localDbOper.setRp_mailAdrrMasData(wp_sqlCli)
        cli_localDbOper.setRp_mallMas(wp_sqlCli)

        doAutoLogin(wp_mySQlCli)

        ' The service form is shown only after the login attempt, so it starts with the login
        ' state already settled.
        _serviceFrom.Show()

        wp_mySQlCli.Dispose()
        wp_sqlCli.Dispose()
    End Sub

#Region "button click"

    Private Sub bt_close_Click(sender As System.Object, e As System.EventArgs) Handles bt_close.Click
        ' Stops the order-mail analysis on the service form before exiting.
        _serviceFrom.cli_mailClient.stopGetOrderMailAnaly()
        isEnd = True
        Application.Exit()
    End Sub

    Private Sub bt_mini_Click(sender As System.Object, e As System.EventArgs) Handles bt_mini.Click
        Me.Hide()
    End Sub

    ''' <summary>
    ''' The repeater form opens in limited mode when the user is still not logged in after the login
    ''' dialog. It also opens limited when the server authorization check for this user with code
    ''' "1" fails.
    ''' </summary>
    Private Sub bt_repeater_Click(sender As System.Object, e As System.EventArgs) Handles bt_repeater.Click
        Dim wp_f_repeater As New f_Repeater
        If cli_rootData.rp_isLogin = False Then
            showF_login()
        End If
        If cli_rootData.rp_isLogin = False Then
            wp_f_repeater._limMode = True
        End If
        If wp_f_repeater._limMode = False Then
            Dim wp_mySqlCli As New hs_mySql_ins_var(My.Settings.CONSTRING_REMDB)
            If cli_authServerOper.isAuthCheack(cli_rootData.rp_userMasData(cl_rootData.e_userMasCol.c_userCode.ToString), "1", wp_mySqlCli) = False Then
                wp_f_repeater._limMode = True
            End If
            wp_mySqlCli.Dispose()
        End If
        wp_f_repeater._mainForm = Me
        wp_f_repeater.Show()
        Me.Hide()
    End Sub

    Private Sub bt_log_Click(sender As System.Object, e As System.EventArgs) Handles bt_log.Click
        ' Toggles between the narrow width 190 and the wide width 553; any other current width
        ' becomes 190.
        If Me.Width = 190 Then
            Me.Width = 553
        Else
            Me.Width = 190
        End If
    End Sub

    Private Sub bt_account_Click(sender As System.Object, e As System.EventArgs) Handles bt_account.Click
        '' *** アカウント設定***
        showF_user_add()
    End Sub

    Private Sub bt_setting_Click(sender As System.Object, e As System.EventArgs) Handles bt_setting.Click
        '' *** 環境設定***
        If IsNothing(_serviceFrom.cli_mailClient) = False Then
            _serviceFrom.cli_mailClient.stopGetOrderMailAnaly()
        End If
        Dim wp_f_appSetting As New f_appSetting(Me)
        wp_f_appSetting.Show()
        Me.Hide()
    End Sub

    Private Sub tb_logDay_TextChanged(sender As System.Object, e As System.EventArgs) Handles tb_logDay.TextChanged
        showLog()
    End Sub

    Private Sub bt_openDir_Click(sender As System.Object, e As System.EventArgs) Handles bt_openDir.Click
        ' Mono's Process.Start opens no folder: the desktop's xdg-open does
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            ' The path is wrapped in quotes so a folder path containing spaces reaches xdg-open as
            ' a single argument.
            System.Diagnostics.Process.Start("xdg-open", """" & cli_rootData.rp_logingDir & """")
        Else
            System.Diagnostics.Process.Start(cli_rootData.rp_logingDir)
        End If
    End Sub

    Private Sub bt_incrDay_Click(sender As System.Object, e As System.EventArgs) Handles bt_incrDay.Click
        ' Moves the shown day forward by one; the new Text raises TextChanged, which reloads the
        ' log for that day.
        Dim wp_selDay As Date = CDate(tb_logDay.Text)
        tb_logDay.Text = DateAdd(DateInterval.Day, 1, wp_selDay).ToString("D")
    End Sub


    Private Sub bt_decrDay_Click(sender As System.Object, e As System.EventArgs) Handles bt_decrDay.Click
        ' Moves the shown day back by one, and the same TextChanged path reloads the log.
        Dim wp_selDay As Date = CDate(tb_logDay.Text)
        tb_logDay.Text = DateAdd(DateInterval.Day, -1, wp_selDay).ToString("D")
    End Sub

    Private Sub bt_dbManag_Click(sender As System.Object, e As System.EventArgs) Handles bt_dbManag.Click
        Dim wp_f_dbManag As New f_dbManag(Me)
        wp_f_dbManag.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Each handler sets both buttons, so they stay opposite. (Reading Enabled to flip it fails while
    ''' the modal login dialog has disabled this form.)
    ''' </summary>
    Private Sub cli_authServerOper_logind() Handles cli_authServerOper.logind
        bt_login.Enabled = False
        bt_logout.Enabled = True
    End Sub

    Private Sub cli_authServerOper_logoutd() Handles cli_authServerOper.logoutd
        bt_login.Enabled = True
        bt_logout.Enabled = False
    End Sub

    Private Sub bt_login_Click(sender As System.Object, e As System.EventArgs) Handles bt_login.Click
        showF_login()
    End Sub

    Private Sub bt_logout_Click(sender As System.Object, e As System.EventArgs) Handles bt_logout.Click
        ' Only calls logOut on the auth object; the login buttons change through the logoutd
        ' handler and not here.
        cli_authServerOper.logOut()
        MsgBox("ログアウトしました。")
    End Sub

#End Region

End Class
