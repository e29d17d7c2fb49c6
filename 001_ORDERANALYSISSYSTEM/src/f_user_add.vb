''' <summary>
''' Registers a new user or edits the logged-in user's master record, and lists that user's function
''' access rows in a grid. Load picks the mode from the shared root data's login flag. Saving runs
''' isOk first. A new user is then sent to addUser as a full column dictionary. An existing user
''' gets only the changed columns written, and the row is reread into rp_userMasData. The function
''' tab grid is rebuilt whenever the tab is entered and after the function management dialog closes.
''' _mainForm must be set before the form loads, because Load takes the root data and auth client
''' from it.
''' </summary>
Public Class f_user_add

#Region "宣言"
    ''' <summary>
    ''' Owner form that supplies the shared root data and auth client, and is shown again when this
    ''' form closes.
    ''' </summary>
    Public _mainForm As f_main = Nothing
    Public _rootData As cl_rootData
    Public _cli_authServerOper As cl_authServerOper
    ''' <summary>
    ''' Recomputed in Load as "not logged in". It selects the insert or update path on save and
    ''' turns on the duplicate-mail and terms checks in isOk.
    ''' </summary>
    Public _isNew As Boolean = True
    ''' <summary>
    ''' Set only after addUser succeeds, so that closing the form then opens the login form.
    ''' </summary>
    Public _isNewUser As Boolean = False

#End Region

#Region "イベント"

    ''' <summary>
    ''' After a successful registration, the login form is opened before the main form is shown
    ''' again. Any other close just returns to the main form.
    ''' </summary>
    Private Sub f_user_add_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If _isNewUser Then
            _mainForm.showF_login()
        End If

        If Not IsNothing(_mainForm) Then
            _mainForm.Show()
        End If
    End Sub

    Private Sub f_user_add_Load(sender As Object, e As EventArgs) Handles Me.Load
        _rootData = _mainForm.cli_rootData
        _cli_authServerOper = _mainForm.cli_authServerOper

        ' In edit mode both password boxes get the stored password, so the match check in isOk
        ' passes when the user leaves them untouched.
        _isNew = (Not _rootData.rp_isLogin)
        If Not _isNew Then
            tb_name.Text = _rootData.rp_userMasData(cl_rootData.e_userMasCol.c_satffName.ToString())
            tb_hurigana.Text = _rootData.rp_userMasData(cl_rootData.e_userMasCol.c_satffNameRpi.ToString())
            tb_houjinmei.Text = _rootData.rp_userMasData(cl_rootData.e_userMasCol.c_copoName.ToString())
            tb_zipCode.Text = _rootData.rp_userMasData(cl_rootData.e_userMasCol.c_zipCode.ToString())
            tb_jyusyo1.Text = _rootData.rp_userMasData(cl_rootData.e_userMasCol.c_adrr.ToString())
            tb_jyusyo2.Text = _rootData.rp_userMasData(cl_rootData.e_userMasCol.c_adrr2.ToString())
            tb_tel.Text = _rootData.rp_userMasData(cl_rootData.e_userMasCol.c_tel.ToString())
            tb_mail.Text = _rootData.rp_userMasData(cl_rootData.e_userMasCol.c_mailAdrr.ToString())
            tb_pass.Text = _rootData.rp_userMasData(cl_rootData.e_userMasCol.c_pass.ToString())
            tb_rePass.Text = _rootData.rp_userMasData(cl_rootData.e_userMasCol.c_pass.ToString())
            ' The button label marks edit mode; the click handler itself branches on _isNew, not
            ' on this text.
            bt_userSet.Text = "変 更"
        End If
    End Sub

    Private Sub tab_manager_Selecting(sender As Object, e As TabControlCancelEventArgs) Handles tab_manager.Selecting
        ' Any tab switch while logged out first offers the login form.
        If Not _rootData.rp_isLogin Then
            _mainForm.showF_login()
        End If

        ' rp_isLogin is read again here, so a login completed in showF_login lets the function tab
        ' open; otherwise selecting that tab is cancelled.
        If Not _rootData.rp_isLogin Then
            If e.TabPage.Name = "tbp_funcManag" Then
                MsgBox("機能管理機能はログイン後に使用できます。")
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub bt_userSet_Click(sender As Object, e As EventArgs) Handles bt_userSet.Click
        ' A new database client is made per click and disposed in Finally, including when
        ' validation fails or an exception escapes.
        Dim tmp_sqlClient As New lordatix.hs_mySql_ins_var(My.Settings.CONSTRING_REMDB)
        Dim tmp_adcAdReturnVal As Boolean = False
        Dim tmp_userMasDic_ins As Dictionary(Of String, String)
        Dim tmp_userMasDic_upd As Dictionary(Of String, String)
        Dim tmp_userMasD2 As String(,)
        Try
            If Not isOk(tmp_sqlClient) Then
                Exit Sub
            End If

            ' Insert path: every editable column is filled from the text boxes, and the delete and
            ' enabled flags both start as "false". No user code is supplied here.
            If _isNew Then
                'e_userMasCol
                tmp_userMasDic_ins = New Dictionary(Of String, String)
                tmp_userMasDic_ins.Add(cl_rootData.e_userMasCol.c_adrr.ToString, tb_jyusyo1.Text)
                tmp_userMasDic_ins.Add(cl_rootData.e_userMasCol.c_adrr2.ToString, tb_jyusyo2.Text)
                tmp_userMasDic_ins.Add(cl_rootData.e_userMasCol.c_copoName.ToString, tb_houjinmei.Text)
                tmp_userMasDic_ins.Add(cl_rootData.e_userMasCol.c_delFlag.ToString, "false")
                tmp_userMasDic_ins.Add(cl_rootData.e_userMasCol.c_enabFlag.ToString, "false")
                tmp_userMasDic_ins.Add(cl_rootData.e_userMasCol.c_mailAdrr.ToString, tb_mail.Text)
                tmp_userMasDic_ins.Add(cl_rootData.e_userMasCol.c_pass.ToString, tb_pass.Text)
                tmp_userMasDic_ins.Add(cl_rootData.e_userMasCol.c_satffName.ToString, tb_name.Text)
                tmp_userMasDic_ins.Add(cl_rootData.e_userMasCol.c_satffNameRpi.ToString, tb_hurigana.Text)
                tmp_userMasDic_ins.Add(cl_rootData.e_userMasCol.c_tel.ToString, tb_tel.Text)
                tmp_userMasDic_ins.Add(cl_rootData.e_userMasCol.c_zipCode.ToString, tb_zipCode.Text)

                ' On success the close flag and _isNewUser are set. On failure the form stays open
                ' with its input intact so the user can retry.
                If _cli_authServerOper.addUser(tmp_userMasDic_ins, tmp_sqlClient) Then
                    MsgBox("登録が正常に完了しました。" & vbCrLf &
                           "ECアドバイザーへようこそ。" & vbCrLf & vbCrLf &
                           "ご使用前にメールアドレスの認証が必要です。" & vbCrLf &
                           "録頂いたメールアドレスに、メールアドレス認証の案内を送信致しましたので" & vbCrLf &
                           "案内に記載されている手順に従って認証して下さい。" & vbCrLf & vbCrLf &
                           "10分以上経過してメールが届かない場合は、お問い合わせ下さい。")
                    _isNewUser = True
                    tmp_adcAdReturnVal = True
                Else
                    MsgBox("登録に失敗しました。" & vbCrLf & vbCrLf &
                           "時間をおいて再度登録操作を行なって下さい。")
                End If
            Else
                ' Update path: only columns whose box differs from the stored value go into the
                ' dictionary. For example, changing just the phone number sends a single c_tel
                ' entry.
                tmp_userMasDic_upd = New Dictionary(Of String, String)
                If tb_name.Text <> _rootData.rp_userMasData(cl_rootData.e_userMasCol.c_satffName.ToString()) Then
                    tmp_userMasDic_upd.Item(cl_rootData.e_userMasCol.c_satffName.ToString) = tb_name.Text
                End If
                If tb_hurigana.Text <> _rootData.rp_userMasData(cl_rootData.e_userMasCol.c_satffNameRpi.ToString()) Then
                    tmp_userMasDic_upd.Item(cl_rootData.e_userMasCol.c_satffNameRpi.ToString) = tb_hurigana.Text
                End If

                If tb_houjinmei.Text <> _rootData.rp_userMasData(cl_rootData.e_userMasCol.c_copoName.ToString()) Then
                    tmp_userMasDic_upd.Item(cl_rootData.e_userMasCol.c_copoName.ToString) = tb_houjinmei.Text
                End If
                If tb_zipCode.Text <> _rootData.rp_userMasData(cl_rootData.e_userMasCol.c_zipCode.ToString()) Then
                    tmp_userMasDic_upd.Item(cl_rootData.e_userMasCol.c_zipCode.ToString) = tb_zipCode.Text
                End If

                If tb_jyusyo1.Text <> _rootData.rp_userMasData(cl_rootData.e_userMasCol.c_adrr.ToString()) Then
                    tmp_userMasDic_upd.Item(cl_rootData.e_userMasCol.c_adrr.ToString) = tb_jyusyo1.Text
                End If
                If tb_jyusyo2.Text <> _rootData.rp_userMasData(cl_rootData.e_userMasCol.c_adrr2.ToString()) Then
                    tmp_userMasDic_upd.Item(cl_rootData.e_userMasCol.c_adrr2.ToString) = tb_jyusyo2.Text
                End If

                If tb_tel.Text <> _rootData.rp_userMasData(cl_rootData.e_userMasCol.c_tel.ToString()) Then
                    tmp_userMasDic_upd.Item(cl_rootData.e_userMasCol.c_tel.ToString) = tb_tel.Text
                End If
                If tb_mail.Text <> _rootData.rp_userMasData(cl_rootData.e_userMasCol.c_mailAdrr.ToString()) Then
                    tmp_userMasDic_upd.Item(cl_rootData.e_userMasCol.c_mailAdrr.ToString) = tb_mail.Text
                End If
                If tb_pass.Text <> _rootData.rp_userMasData(cl_rootData.e_userMasCol.c_pass.ToString()) Then
                    tmp_userMasDic_upd.Item(cl_rootData.e_userMasCol.c_pass.ToString) = tb_pass.Text
                End If


                ' Writes the changed columns to the user master row matched by the stored user
                ' code.
                tmp_sqlClient.upDateRow(cl_rootData.e_remDbTables.t_userMas.ToString,
                                        cl_rootData.e_userMasCol.c_userCode.ToString,
                                        _rootData.rp_userMasData(cl_rootData.e_userMasCol.c_userCode.ToString()),
                                        lordatix.hs_var.cnvDicToD2(tmp_userMasDic_upd, False, False))
                ' Rereads every column named in e_userMasCol for that user code and replaces
                ' rp_userMasData. Later edits are then compared against the saved values.
                tmp_userMasD2 = tmp_sqlClient.sql_dr_return(cl_rootData.e_remDbTables.t_userMas.ToString,
                                                            System.Enum.GetNames(GetType(cl_rootData.e_userMasCol)),
                                                            "c_userCode=" & _rootData.rp_userMasData(cl_rootData.e_userMasCol.c_userCode.ToString))
                _rootData.rp_userMasData = lordatix.hs_var.cnvOneRowD2ToDic(tmp_userMasD2, GetType(cl_rootData.e_userMasCol))
                MsgBox("ユーザー情報の変更が完了しました。")
            End If

        Finally
            tmp_sqlClient.Dispose()
        End Try
        ' Only a successful registration closes the form, and it does so after Finally has
        ' disposed the client. After an update the form stays open.
        If tmp_adcAdReturnVal Then
            Me.Close()
        End If


    End Sub

#End Region

#Region "メソッド"

    ''' <summary>
    ''' Checks run in order and stop at the first failure with one message: required fields,
    ''' password match, mail format, alphanumeric password, password length, then, for new users
    ''' only, an unused mail address and terms agreement. The client is used only for the mail
    ''' lookup.
    ''' </summary>
    Public Function isOk(mySqlClient As lordatix.hs_mySql_ins_var) As Boolean
        Dim tmp_isErr As Boolean = False

        ' Corporate name and second address line are the only text boxes not required.
        If (
            tb_name.Text = "" OrElse tb_hurigana.Text = "" OrElse
            tb_zipCode.Text = "" OrElse
            tb_jyusyo1.Text = "" OrElse
            tb_tel.Text = "" OrElse
            tb_mail.Text = "" OrElse
            tb_rePass.Text = "" OrElse
            tb_pass.Text = ""
            ) Then
            tmp_isErr = True
        End If

        If tmp_isErr Then
            MsgBox("必須項目が入力されていません")
            Return False
        End If

        If tb_pass.Text <> tb_rePass.Text Then

            MsgBox("パスワードが一致しません")
            Return False
        End If

        If Not lordatix.hs_check.e_mail_check(tb_mail.Text) Then

            MsgBox("メールアドレスが正しくありません")
            Return False
        End If


        ' Only ASCII letters and digits pass. A password such as "ab_12" is rejected here, before
        ' the length check.
        Dim regex As New System.Text.RegularExpressions.Regex("^[a-zA-Z0-9]+$")

        If Not regex.IsMatch(tb_pass.Text) Then

            MsgBox("パスワードが正しくありません")
            Return False
        End If
        ' The LenB result must lie between 4 and 8 inclusive.
        If Not (lordatix.hs_string.LenB(tb_pass.Text) >= 4 AndAlso lordatix.hs_string.LenB(tb_pass.Text) <= 8) Then

            MsgBox("パスワードの文字数が正しくありません")
            Return False
        End If

        If _isNew Then
            Dim tmp_ruterValBool As Boolean
            ' A False result from authMailAdrr is treated as the address already being registered.
            tmp_ruterValBool = _cli_authServerOper.authMailAdrr(tb_mail.Text, mySqlClient)
            If Not tmp_ruterValBool Then
                MsgBox("このメールアドレスは既に登録されています")
                Return False
            End If
            If Not cb_doui.Checked Then
                MsgBox("利用規約に同意されない方は登録できません。")
                Return False
            End If
        End If
        Return True
    End Function

    Private Sub tsb_addAcc_Click(sender As Object, e As EventArgs) Handles tsb_addAcc.Click
        ' The dialog is modal, so the grid rebuild below runs only after it closes and sees any
        ' access changes it made.
        Dim funcManagForm As New f_funcManag(_mainForm)
        funcManagForm.ShowDialog()
        funcManagForm.Dispose()
        creFuncTableDg()
    End Sub

    Private Sub tbp_funcManag_Enter(sender As Object, e As EventArgs) Handles tbp_funcManag.Enter
        creFuncTableDg()
    End Sub

    ''' <summary>
    ''' Clears the grid, then builds one row per record in rp_accMasData. The second array dimension
    ''' indexes records and the first indexes fields. Nothing is added when the data is Nothing or
    ''' its first cell is "can".
    ''' </summary>
    Public Sub creFuncTableDg()
        Dim tmp_row As DataGridViewRow
        Dim tmp_dg As DataGridView = dg_funcTable
        Dim tmp_addRowList As New List(Of DataGridViewRow)
        dg_funcTable.Rows.Clear()
        If Not IsNothing(_rootData.rp_accMasData) AndAlso _rootData.rp_accMasData(0, 0) <> "can" Then
            For j As Integer = 0 To _rootData.rp_accMasData.GetUpperBound(1)
                tmp_row = New DataGridViewRow
                tmp_row.CreateCells(tmp_dg)
                tmp_row.Height = tmp_dg.RowTemplate.Height

                ' The enum values 開始日 (3) and 終了日 (4) double as field indices into rp_accMasData,
                ' beside the literal indices 2 for the function code and 5 for the flag. Dates use
                ' the current culture's long date pattern "D".
                tmp_row.Cells(e_dg_funcTableCol.開始日).Value = CDate(_rootData.rp_accMasData(e_dg_funcTableCol.開始日, j)).ToString("D")
                tmp_row.Cells(e_dg_funcTableCol.機能コード).Value = _rootData.rp_accMasData(2, j)
                ' The display name is looked up by function code in rp_funcCodeToFuncNameDic.
                tmp_row.Cells(e_dg_funcTableCol.機能名).Value = _rootData.rp_funcCodeToFuncNameDic(_rootData.rp_accMasData(2, j))
                tmp_row.Cells(e_dg_funcTableCol.終了日).Value = CDate(_rootData.rp_accMasData(e_dg_funcTableCol.終了日, j)).ToString("D")
                tmp_row.Cells(e_dg_funcTableCol.有効フラグ).Value = _rootData.rp_accMasData(5, j)
                ' The flag string is converted with CBool, so "True" shows 有効 and "False" shows
                ' 無効.
                If CBool(_rootData.rp_accMasData(5, j)) Then
                    tmp_row.Cells(e_dg_funcTableCol.状態).Value = "有効"
                Else
                    tmp_row.Cells(e_dg_funcTableCol.状態).Value = "無効"
                End If


                tmp_addRowList.Add(tmp_row)
            Next
            ' Rows are collected first and added in one AddRange call rather than one at a time.
            tmp_dg.Rows.AddRange(tmp_addRowList.ToArray)
        End If

    End Sub

#End Region

#Region "定数"


    ''' <summary>
    ''' Member order fixes the grid column indices, 機能コード at 0 through 状態 at 5. Because 開始日 and 終了日
    ''' also index fields of rp_accMasData, reordering changes both the grid and the data read.
    ''' </summary>
    Public Enum e_dg_funcTableCol
        機能コード
        有効フラグ
        機能名
        開始日
        終了日
        状態
    End Enum

#End Region

End Class
