''' <summary>
''' Polls a POP mailbox in a loop and, whenever messages arrive, reloads import patterns and mall
''' types from the remote database and hands the messages to cl_mailAnalsys, which parses them
''' against the local database. getOrderMailAnaly runs the loop until stopGetOrderMailAnaly sets the
''' private stop flag. The two methods also share rp_isMailGetting on cl_rootData: the loop sets it
''' True before polling and its Finally clears it, and that is what ends the stop method's wait.
''' Server settings come either from the logged-in user's record or from the mail address master row
''' chosen by rp_popServerIndex.
''' </summary>
Public Class cl_mailClient

    Private _ROOTDATA As cl_rootData
    Private _mainForm As f_main
    Private _cli_authServerOper As cl_authServerOper

    Public mailClient As lordatix.hs_mailRes

    ''' <summary>
    ''' The references are copied once here, so the form's cli_rootData and cli_authServerOper must
    ''' already be assigned when this object is created.
    ''' </summary>
    Sub New(ByRef mainForm As f_main)
        _mainForm = mainForm
        _ROOTDATA = mainForm.cli_rootData
        _cli_authServerOper = _mainForm.cli_authServerOper
    End Sub


    ''' <summary>
    ''' 注文メールを取得し解析に掛けます
    ''' </summary>
    ''' <param name="isShowProgBar"></param>
    ''' <param name="progBarPatForm"></param>
    ''' <remarks></remarks>
    Public Sub getOrderMailAnaly(isShowProgBar As Boolean, progBarPatForm As Form)

        ' When cell (0,0) of rp_mallMasData holds "can", the whole method does nothing.
        If _ROOTDATA.rp_mallMasData(0, 0) = "can" Then
        Else
            'モールマスタ取得
            Dim sql_ins As New lordatix.hs_sql_ins_var(My.Settings.CONSTRING_LOCALDB)
            _mainForm.cli_localDbOper.setRp_mailAdrrMasData(sql_ins)
            sql_ins.Dispose()

            ' -1 is cl_rootData's initial value. Leaving here, before rp_isMailGetting is set,
            ' means a later stop call does not wait.
            If _ROOTDATA.rp_popServerIndex = -1 Then
                Exit Sub
            End If

            ' Clearing the flag here keeps an earlier stop request from ending this run at once.
            getOrderMailAnalyStop = False
            _ROOTDATA.rp_isMailGetting = True

            'メールサーバー設定
            If My.Settings.isPrivenoMailUse = True And _ROOTDATA.rp_isLogin = False Then
                _ROOTDATA.rp_isMailGetting = False
                Exit Sub
            ElseIf My.Settings.isPrivenoMailUse = True And _ROOTDATA.rp_isLogin = True Then
                ' This branch uses a fixed host and port 110 with the user record's credentials,
                ' passing False for both final flags.
                mailClient = New lordatix.hs_mailRes("mx.ordermail.example", 110, _ROOTDATA.rp_userMasData(cl_rootData.e_userMasCol.c_privenoMail.ToString), _ROOTDATA.rp_userMasData(cl_rootData.e_userMasCol.c_privenoPass.ToString), "AUTO",
                                                   False, False)
            Else
                ' Indices are (column, row). Columns 4, 9, 5, 6, 17 and 18 are the POP server,
                ' receive port, account, password, POP SSL flag and POP APOP flag in
                ' e_mailAdrrMasCol.
                mailClient = New lordatix.hs_mailRes(_ROOTDATA.rp_mailAdrrMasData(4, _ROOTDATA.rp_popServerIndex), _ROOTDATA.rp_mailAdrrMasData(9, _ROOTDATA.rp_popServerIndex),
                                                   _ROOTDATA.rp_mailAdrrMasData(5, _ROOTDATA.rp_popServerIndex),
                                                   _ROOTDATA.rp_mailAdrrMasData(6, _ROOTDATA.rp_popServerIndex), "AUTO",
                                                   _ROOTDATA.rp_mailAdrrMasData(17, _ROOTDATA.rp_popServerIndex),
                                                   _ROOTDATA.rp_mailAdrrMasData(18, _ROOTDATA.rp_popServerIndex))
            End If

            'メールがある場合
            Dim checkTime As DateTime = DateAdd(DateInterval.Minute, -1, Now)
            Try
                ' checkTime starts one minute in the past, so the first pass polls immediately.
                ' Later passes spin through Continue While until the scheduled time, still
                ' rechecking the stop flag each time.
                While getOrderMailAnalyStop = False
                    '前回のチェック時間より1分以上あける
                    If Now < checkTime Then
                        Continue While
                    End If

                    Dim mails As List(Of String())
                    ' A SocketException from fetching or analysing is swallowed and the next check
                    ' is still scheduled. Any other exception leaves the loop, and the outer
                    ' Finally clears rp_isMailGetting.
                    Try
                        mails = mailClient.getAllmail(True, True)
                        ' Remote data is reloaded only when at least one message was fetched, and
                        ' it is refreshed for each batch.
                        If mails.Count <> 0 Then
                            '解析用データ取得
                            Dim sql_ins_rem As New lordatix.hs_mySql_ins_var(My.Settings.CONSTRING_REMDB)
                            Try
                                _cli_authServerOper.setRp_importPatternData(sql_ins_rem)
                                _cli_authServerOper.setRp_mallTypeMasData(sql_ins_rem)
                            Finally
                                sql_ins_rem.Dispose()
                            End Try
                            _ROOTDATA.rp_isMailAnaliysing = True
                            '解析実行
                            Dim analy As New cl_mailAnalsys(_mainForm)
                            Dim sql_ins_local As New lordatix.hs_sql_ins_var(My.Settings.CONSTRING_LOCALDB)
                            Try
                                analy.analyMail(mails, sql_ins_local, isShowProgBar, progBarPatForm, "")
                            Finally
                                analy.Dispose()
                                sql_ins_local.Dispose()
                            End Try
                            _ROOTDATA.rp_isMailAnaliysing = False
                        End If

                    Catch ex As Net.Sockets.SocketException
                        '普通に使っていればここには絶対に来ない
                    End Try

                    'チェック時間を指定分後に設定
                    Dim span As Double = 3
                    ' If the setting cannot be read, the interval falls back to 3 minutes.
                    Try
                        span = My.Settings.mailGettingSpanByMin
                    Catch ex As Exception
                        span = 3
                    End Try
                    ' For example, with span 5 and a check finishing at 10:00, the next poll
                    ' happens no earlier than 10:05.
                    checkTime = DateAdd(DateInterval.Minute, span, Now)

                End While
            Finally
                ' This line runs after a stop request or an exception, and it releases the wait in
                ' stopGetOrderMailAnaly.
                _ROOTDATA.rp_isMailGetting = False
            End Try
        End If
    End Sub

    Private getOrderMailAnalyStop As Boolean = False
    ''' <summary>
    ''' Sets the stop flag, shows a loading window using gif-load.gif from the current directory,
    ''' then spins until rp_isMailGetting turns False. If no loop is running and the flag is already
    ''' False, the method returns at once.
    ''' </summary>
    Public Sub stopGetOrderMailAnaly()
        getOrderMailAnalyStop = True
        Dim lodMsg As String = "メール解析処理を停止中です。しばらくお待ちください。"
        Dim gifImage As Image = Image.FromFile(IO.Path.Combine(IO.Directory.GetCurrentDirectory, "gif-load.gif"))
        Dim progBar As New lordatix.hs_lodeing3(gifImage, _mainForm, lodMsg)
        progBar.showWindow()
        While _ROOTDATA.rp_isMailGetting = True
            'wait
        End While
        progBar.Closewindow()
        gifImage.Dispose()
    End Sub


End Class
