Imports lordatix
Imports lordatix.hs_structure
Imports lordatix.hs_string
Imports lordatix.hs_day
Imports lordatix.hs_mail
Imports lordatix.hs_var
Imports lordatix.hs_control
Imports lordatix.hs_mySql

''' <summary>
''' Form for buying a licence for one function: the user picks a function, a span and optionally a
''' coupon, sees an itemised price in dg_reding, and on confirmation the purchase is stored in the
''' remote database, merged into the shared in-memory account data and announced by mail.
''' </summary>
Public Class f_funcManag
    ''' <summary>
    ''' Set only in the constructor; it supplies the shared cl_rootData and authentication operator
    ''' that every other member reads.
    ''' </summary>
    Public _mainForm As f_main = Nothing
    Public _rootData As cl_rootData
    Public _cli_authServerOper As cl_authServerOper
    ''' <summary>
    ''' Each of these three coupon fields stays -1 when the coupon does not use that kind of
    ''' reduction; setKupon fills them from the coupon master and setPlice reads only their -1 test,
    ''' taking the amounts from the coupon master again.
    ''' </summary>
    Public _downPlice As Integer = -1
    Public _siteiPlice As Integer = -1
    Public _persentDown As Integer = -1
    ''' <summary>
    ''' Coupon code of the last matched coupon, used by setPlice as the key into rp_couponMasDataDic
    ''' and stored with the purchase request.
    ''' </summary>
    Private useKuponCode As String = ""
    ''' <summary>
    ''' Total computed by the last complete run of setPlice, or -1 if it exited early; bt_add_Click
    ''' writes it into the request row and the mail.
    ''' </summary>
    Private payPlice As Integer = -1
    ''' <summary>
    ''' Months of the chosen span, kept so bt_add_Click computes the same end day that setPlice
    ''' displayed.
    ''' </summary>
    Private selectedMonth As Integer = -1


    ''' <summary>
    ''' mainForm must already hold cli_rootData, because the Load handler and every price
    ''' calculation read _rootData without checking it.
    ''' </summary>
    Public Sub New(ByRef mainForm As f_main)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        _mainForm = mainForm
        _rootData = _mainForm.cli_rootData
        _cli_authServerOper = _mainForm.cli_authServerOper
    End Sub

    ''' <summary>
    ''' The function master array has columns in its first dimension and records in its second, so
    ''' looping to GetUpperBound(1) visits every function once; each combo item carries the code as
    ''' Id and the name as display text.
    ''' </summary>
    Private Sub f_funcManag_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For i As Integer = 0 To _rootData.rp_funcMasData.GetUpperBound(1)
            Dim wVal As New valAndDispValItem(_rootData.rp_funcMasData(cl_rootData.e_funcMasCol.c_funcCode, i), _
                                             _rootData.rp_funcMasData(cl_rootData.e_funcMasCol.c_funcName, i))
            cb_addFuncSelect.Items.Add(wVal)
        Next i
    End Sub


    ''' <summary>
    ''' Rebuilds the breakdown grid from the current selections: validity row, function row,
    ''' optional initial cost, coupon rows, total. The coupons act in a fixed order: an amount
    ''' discount subtracts, a fixed price then replaces the whole running total, and a percentage
    ''' applies to whatever total remains. Example: 3000 yen monthly for 3 months is 9000, plus a
    ''' 5000 initial cost gives 14000, and a 1000 discount leaves 13000.
    ''' </summary>
    Public Sub setPlice()
        ' Clearing the grid and payPlice first means any early exit below leaves an empty grid and
        ' payPlice at -1.
        dg_reding.Rows.Clear()
        payPlice = -1

        ' The Nothing checks come first so ToString is never called on a missing selection; OrElse
        ' stops at the first failing test.
        If IsNothing(cb_addFuncSelect.SelectedItem) OrElse IsNothing(cb_spanSelect.SelectedItem) Then
            Exit Sub
        ElseIf cb_addFuncSelect.SelectedItem.ToString = "" _
            OrElse cb_spanSelect.SelectedItem.ToString = "" Then

            Exit Sub
        End If


        With dg_reding
            Dim wFuncCode As String = DirectCast(cb_addFuncSelect.SelectedItem, valAndDispValItem).Id
            Dim wMonth As Integer = 0

            ' Span text outside these five cases leaves wMonth at 0, so the monthly charge is 0
            ' and the period starts and ends today.
            Select Case cb_spanSelect.SelectedItem.ToString

                Case "1ヶ月"
                    wMonth = 1

                Case "3ヶ月"
                    wMonth = 3

                Case "6ヶ月"
                    wMonth = 6

                Case "1年"
                    wMonth = 12

                Case "2年"
                    wMonth = 24

            End Select
            selectedMonth = wMonth

            Dim wRow As DataGridViewRow = Nothing

            Dim rowList As New List(Of DataGridViewRow)
            Dim Plice As Integer = 0
            Dim wSumPlice As Integer = 0

            ' The first row shows only the validity period, from today to today plus wMonth
            ' months, in long date format.
            wRow = New DataGridViewRow
            wRow.CreateCells(dg_reding)
            wRow.Height = .RowTemplate.Height

            wRow.Cells(0).Value = ("有効期限 " & _
                                   Today.ToString("D") & _
                                   "～" & _
                                   DateAdd(DateInterval.Month, wMonth, Today).ToString("D"))
            wRow.Cells(1).Value = ""
            wRow.Cells(2).Value = ""
            wRow.Cells(3).Value = ""
            wRow.Cells(4).Value = ""

            rowList.Add(wRow)

            wRow = New DataGridViewRow
            wRow.CreateCells(dg_reding)
            wRow.Height = .RowTemplate.Height

            wRow.Cells(0).Value = cb_addFuncSelect.SelectedItem.ToString
            ' rp_funcMasDataDic maps a function code to its record index in the second dimension
            ' of rp_funcMasData.
            wRow.Cells(1).Value = (String.Format("{0:#,##0} 円", _
                                                 _rootData.rp_funcMasData(cl_rootData.e_funcMasCol.c_monthlyCost, _
                                                                          _rootData.rp_funcMasDataDic(wFuncCode))))
            wRow.Cells(2).Value = wMonth
            wRow.Cells(3).Value = "ヶ月"
            wRow.Cells(4).Value = (String.Format("{0:#,##0} 円", _
                                                CType(_rootData.rp_funcMasData(cl_rootData.e_funcMasCol.c_monthlyCost, _
                                                                               _rootData.rp_funcMasDataDic(wFuncCode)), _
                                                      Integer) * wMonth))

            ' Monthly cost times months starts the running total, e.g. 3000 × 6 = 18000.
            wSumPlice += (CType(_rootData.rp_funcMasData(cl_rootData.e_funcMasCol.c_monthlyCost, _
                                                         _rootData.rp_funcMasDataDic(wFuncCode)), _
                              Integer) * wMonth)

            rowList.Add(wRow)

            ' The initial cost is added once, as a single set, only when isReqInitialCost decides
            ' this user must pay it.
            If isReqInitialCost() = True Then
                wRow = New DataGridViewRow
                wRow.CreateCells(dg_reding)
                wRow.Height = .RowTemplate.Height

                wRow.Cells(0).Value = "初期費用"
                wRow.Cells(1).Value = (String.Format("{0:#,##0} 円", _
                                                     _rootData.rp_funcMasData(cl_rootData.e_funcMasCol.c_iniCost, _
                                                                              _rootData.rp_funcMasDataDic(wFuncCode))))
                wRow.Cells(2).Value = 1
                wRow.Cells(3).Value = "式"
                wRow.Cells(4).Value = (String.Format("{0:#,##0} 円", _
                                                    CType(_rootData.rp_funcMasData(cl_rootData.e_funcMasCol.c_iniCost, _
                                                                                   _rootData.rp_funcMasDataDic(wFuncCode)), _
                                                          Integer)))

                wSumPlice += (CType(_rootData.rp_funcMasData(cl_rootData.e_funcMasCol.c_iniCost, _
                                                             _rootData.rp_funcMasDataDic(wFuncCode)), _
                                    Integer))

                rowList.Add(wRow)
            End If

            ' The discount cell holds a plain negative integer, not a yen-formatted string like
            ' the other amount cells.
            If _downPlice <> -1 Then
                wRow = New DataGridViewRow
                wRow.CreateCells(dg_reding)
                wRow.Height = .RowTemplate.Height

                wRow.Cells(0).Value = ("金額割引クーポン適用")
                wRow.Cells(1).Value = ("-")
                wRow.Cells(2).Value = ("-")
                wRow.Cells(3).Value = ("-")
                wRow.Cells(4).Value = (-1 * CType(_rootData.rp_couponMasData(cl_rootData.e_couponMasCol.c_disCountPlice, _
                                                                               _rootData.rp_couponMasDataDic(useKuponCode)), _
                                                  Integer))

                wSumPlice -= (CType(_rootData.rp_couponMasData(cl_rootData.e_couponMasCol.c_disCountPlice, _
                                                                _rootData.rp_couponMasDataDic(useKuponCode)), _
                                                      Integer))

                rowList.Add(wRow)
            End If

            ' Assignment rather than subtraction: a fixed-price coupon discards the function,
            ' initial cost and any earlier discount rows from the total.
            If _siteiPlice <> -1 Then
                wRow = New DataGridViewRow
                wRow.CreateCells(dg_reding)
                wRow.Height = .RowTemplate.Height

                wRow.Cells(0).Value = ("金額指定クーポン適用")
                wRow.Cells(1).Value = ("-")
                wRow.Cells(2).Value = ("-")
                wRow.Cells(3).Value = ("-")
                wRow.Cells(4).Value = ("-")
                wSumPlice = CType(_rootData.rp_couponMasData(cl_rootData.e_couponMasCol.c_setPlice, _
                                                             _rootData.rp_couponMasDataDic(useKuponCode)), _
                                  Integer)

                rowList.Add(wRow)
            End If

            ' The percentage is converted to Integer and the remaining share is multiplied in,
            ' e.g. 20 percent off 10000 gives 10000 × 0.8 = 8000 before hs_math.ToRoundUp is
            ' applied with 0 digits.
            If _persentDown <> -1 Then
                wRow = New DataGridViewRow
                wRow.CreateCells(dg_reding)
                wRow.Height = .RowTemplate.Height

                wRow.Cells(0).Value = (_rootData.rp_couponMasData(cl_rootData.e_couponMasCol.c_PercentPlice, _
                                                                  _rootData.rp_couponMasDataDic(useKuponCode)) & _
                                       "％OFFクーポン適用")
                wRow.Cells(1).Value = ("-")
                wRow.Cells(2).Value = ("-")
                wRow.Cells(3).Value = ("-")
                wRow.Cells(4).Value = ("-")
                wSumPlice = (hs_math.ToRoundUp(wSumPlice * ((100 - CType(_rootData.rp_couponMasData(cl_rootData.e_couponMasCol.c_PercentPlice, _
                                                                                         _rootData.rp_couponMasDataDic(useKuponCode)), Integer)) / 100), 0))

                rowList.Add(wRow)
            End If

            wRow = New DataGridViewRow
            wRow.CreateCells(dg_reding)
            wRow.Height = .RowTemplate.Height

            ' A discount larger than the charges, e.g. 2000 off 1500, would give -500; the total
            ' is clamped to 0 instead.
            If wSumPlice < 0 Then wSumPlice = 0

            wRow.Cells(0).Value = ""
            wRow.Cells(1).Value = ""
            wRow.Cells(2).Value = ""
            wRow.Cells(3).Value = ("合計")
            wRow.Cells(4).Value = String.Format("{0:#,##0} 円", _
                                                wSumPlice)

            rowList.Add(wRow)

            ' All rows are added in one call after the list is built, so the grid goes from empty
            ' to the complete breakdown in one step.
            .Rows.AddRange(rowList.ToArray)
            Me.payPlice = wSumPlice

        End With

    End Sub

    ''' <summary>
    ''' Clears the three coupon fields, then, when tb_kupon holds an exact coupon key, records its
    ''' description, code and each non-empty reduction column; the empty-string checks decide which
    ''' fields leave -1. The string values become Integer by implicit conversion.
    ''' </summary>
    Public Sub setKupon()
        _downPlice = -1
        _siteiPlice = -1
        _persentDown = -1

        Dim wSalePlice As Integer = 0

        ' Being called on every text change, a coupon matches on the keystroke that completes its
        ' exact key.
        If _rootData.rp_couponMasDataDic.ContainsKey(tb_kupon.Text) = True Then
            ' Disabling the box stops further TextChanged events, so a matched coupon stays
            ' applied for the life of the form.
            tb_kupon.Enabled = False
            la_kuponCont.Text = _rootData.rp_couponMasData(cl_rootData.e_couponMasCol.c_cupoCont, _
                                                           _rootData.rp_couponMasDataDic(tb_kupon.Text))

            useKuponCode = _rootData.rp_couponMasData(cl_rootData.e_couponMasCol.c_couponCode, _
                                                      _rootData.rp_couponMasDataDic(tb_kupon.Text))
            If _rootData.rp_couponMasData(cl_rootData.e_couponMasCol.c_disCountPlice, _
                                          _rootData.rp_couponMasDataDic(tb_kupon.Text)) <> "" Then
                _downPlice = _rootData.rp_couponMasData(cl_rootData.e_couponMasCol.c_disCountPlice, _
                                                        _rootData.rp_couponMasDataDic(tb_kupon.Text))
            End If

            If _rootData.rp_couponMasData(cl_rootData.e_couponMasCol.c_setPlice, _
                                          _rootData.rp_couponMasDataDic(tb_kupon.Text)) <> "" Then
                _siteiPlice = _rootData.rp_couponMasData(cl_rootData.e_couponMasCol.c_setPlice, _
                                                        _rootData.rp_couponMasDataDic(tb_kupon.Text))
            End If

            If _rootData.rp_couponMasData(cl_rootData.e_couponMasCol.c_PercentPlice, _
                                          _rootData.rp_couponMasDataDic(tb_kupon.Text)) <> "" Then
                _persentDown = _rootData.rp_couponMasData(cl_rootData.e_couponMasCol.c_PercentPlice, _
                                                        _rootData.rp_couponMasDataDic(tb_kupon.Text))
            End If

        End If


        ' Runs even without a match, so the price is recomputed with all coupon fields back at -1.
        Call setPlice()

    End Sub

    ''' <summary>
    ''' Names the five grid column indexes that setPlice fills by literal index: applied item, unit
    ''' price, quantity, unit and amount.
    ''' </summary>
    Public Enum e_dgCol As Integer
        適用 = 0
        単価 = 1
        数量 = 2
        単位 = 3
        金額 = 4
    End Enum

    ''' <summary>
    ''' Every edit re-runs the coupon lookup, which in turn recomputes the price.
    ''' </summary>
    Private Sub tb_kupon_TextChanged(sender As Object, e As EventArgs) Handles tb_kupon.TextChanged
        Call setKupon()
    End Sub

    ''' <summary>
    ''' Changing the function or the span both recompute the whole breakdown.
    ''' </summary>
    Private Sub cb_addFuncSelect_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cb_addFuncSelect.SelectedIndexChanged
        Call setPlice()
    End Sub

    Private Sub cb_spanSelect_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cb_spanSelect.SelectedIndexChanged
        Call setPlice()
    End Sub

    Private Sub bt_cancel_Click(sender As Object, e As EventArgs) Handles bt_cancel.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' After confirmation, inserts a disabled account row and a request row into the remote
    ''' database, merges the new account into rp_accMasData, mails the user from a template and
    ''' closes the form.
    ''' </summary>
    Private Sub bt_add_Click(sender As Object, e As EventArgs) Handles bt_add.Click
        Dim wFormBar As String = Nothing

        Dim wMsgBtn As MsgBoxResult = _
            MsgBox("ライセンス追加を行います。よろしいですか？", MsgBoxStyle.OkCancel)

        If wMsgBtn = MsgBoxResult.Cancel Then Exit Sub

        ' The inserter uses the remote database connection string and is disposed after the mail
        ' step.
        Dim ins As New hs_mySql_ins_var(My.Settings.CONSTRING_REMDB)

        Dim wAddFuncCode As String = DirectCast(cb_addFuncSelect.SelectedItem, valAndDispValItem).Id
        Dim wAccMasVal As New Dictionary(Of String, String)
        wAccMasVal(cl_rootData.e_accMasCol.c_userCode.ToString) = _rootData.rp_userMasData(cl_rootData.e_userMasCol.c_userCode.ToString)
        wAccMasVal(cl_rootData.e_accMasCol.c_funcCode.ToString) = wAddFuncCode
        wAccMasVal(cl_rootData.e_accMasCol.c_startDay.ToString) = Today.ToString
        ' The end day uses selectedMonth from the last setPlice run, matching the period shown in
        ' the grid.
        wAccMasVal(cl_rootData.e_accMasCol.c_endDay.ToString) = DateAdd(DateInterval.Month, Me.selectedMonth, Today).ToString("G")
        wAccMasVal(cl_rootData.e_accMasCol.c_enabFlag.ToString) = False.ToString

        ' addNewRow returns the generated codes as an array; with one row inserted, element 0 is
        ' the new account code.
        Dim wAccCode As Integer = ins.addNewRow(cl_rootData.e_remDbTables.t_accountMas.ToString, _
                                                cl_rootData.e_accMasCol.c_accountCode.ToString, _
                                                cnvDicToD2(wAccMasVal, True, False), _
                                                1)(0)

        ' Shaped like rp_accMasData, columns by records with six columns and one record, so it can
        ' replace or be appended to that array.
        Dim wAccMasData(5, 0) As String
        wAccMasData(cl_rootData.e_accMasCol.c_accountCode, 0) = wAccCode
        wAccMasData(cl_rootData.e_accMasCol.c_userCode, 0) = wAccMasVal(cl_rootData.e_accMasCol.c_userCode.ToString)
        wAccMasData(cl_rootData.e_accMasCol.c_funcCode, 0) = wAccMasVal(cl_rootData.e_accMasCol.c_funcCode.ToString)
        wAccMasData(cl_rootData.e_accMasCol.c_startDay, 0) = wAccMasVal(cl_rootData.e_accMasCol.c_startDay.ToString)
        wAccMasData(cl_rootData.e_accMasCol.c_endDay, 0) = wAccMasVal(cl_rootData.e_accMasCol.c_endDay.ToString)
        wAccMasData(cl_rootData.e_accMasCol.c_enabFlag, 0) = False.ToString

        ' The same dictionary is reused for the request row; its request day is read again later
        ' for the mail text.
        wAccMasVal.Clear()

        wAccMasVal(cl_rootData.e_requestCol.c_userCode.ToString) = _rootData.rp_userMasData(cl_rootData.e_userMasCol.c_userCode.ToString)
        wAccMasVal(cl_rootData.e_requestCol.c_requestDay.ToString) = Now.ToString("g")
        wAccMasVal(cl_rootData.e_requestCol.c_mailSendFlag.ToString) = True.ToString
        ' payPlice is an Integer stored in a String dictionary through implicit conversion.
        wAccMasVal(cl_rootData.e_requestCol.c_requestPlice.ToString) = Me.payPlice
        wAccMasVal(cl_rootData.e_requestCol.c_paydFlag.ToString) = False.ToString
        wAccMasVal(cl_rootData.e_requestCol.c_couponMasCode.ToString) = Me.useKuponCode

        ins.addNewRow(cl_rootData.e_remDbTables.t_request.ToString, _
                      cl_rootData.e_requestCol.c_requestCode.ToString, _
                      cnvDicToD2(wAccMasVal, True, False), _
                      1)

        ' An account code of "can" in the first record marks an account array with no real
        ' accounts; the new record then replaces it instead of being appended after it.
        If _rootData.rp_accMasData(cl_rootData.e_accMasCol.c_accountCode, 0) = "can" Then
            _rootData.rp_accMasData = wAccMasData
        Else
            Dim joinData As New List(Of String(,))
            joinData.Add(_rootData.rp_accMasData)
            joinData.Add(wAccMasData)
            _rootData.rp_accMasData = joinD2arrayToD2arrayRow(joinData)
        End If

        wFormBar = "【ECアドバイザー】ライセンスのご購入ありがとうございます"

        ' The template is read as Shift_JIS from the current directory; its placeholders 0 to 6
        ' receive, in order: company and staff name, account code, request time, function name,
        ' coupon description, formatted price and validity period.
        Dim strVal As String = textIn(IO.Path.Combine(IO.Directory.GetCurrentDirectory, "addFuncMail.txt"), "shift_jis")

        strVal = String.Format(strVal, _
                               _rootData.rp_userMasData(cl_rootData.e_userMasCol.c_copoName.ToString) & "　" & _
                               _rootData.rp_userMasData(cl_rootData.e_userMasCol.c_satffName.ToString), _
                               wAccCode, _
                               wAccMasVal(cl_rootData.e_requestCol.c_requestDay.ToString), _
                               cb_addFuncSelect.SelectedItem.ToString, _
                               la_kuponCont.Text, _
                               (String.Format("{0:#,##0} 円", Me.payPlice)), _
                               Today.ToString("D") & _
                               "～" & _
                               DateAdd(DateInterval.Month, Me.selectedMonth, Today).ToString("D"))

        ' Sent from the support address to the user's mail address; a return value of 0 is treated
        ' as success.
        Dim wRet As Integer = sendMail(_rootData.rp_smtpSerVer, _
                                       _rootData.rp_supportMailAderr, _
                                       _rootData.rp_mailPass, _
                                       _rootData.rp_supportMailAderr, _
                                       _rootData.rp_userMasData(cl_rootData.e_userMasCol.c_mailAdrr.ToString), _
                                       wFormBar, _
                                       strVal, _
                                       _rootData.rp_mailPort)

        If wRet <> 0 Then
            ' On failure, the single-argument overload sends a notice that includes the account
            ' code, so the purchase mail can be sent by hand.
            sendMail("ライセンス購入メールの送信に失敗しました。手動送信の必要があります。請求情報コード：" & wAccCode)
        End If

        ins.Dispose()

        MsgBox("変更処理が正常に完了しました。" & _
               vbCrLf & _
               vbCrLf & _
               "いつもECアドバイザーをご利用いただきありがとうございます。" & _
               vbCrLf & _
               "支払方法等につきましては、後ほど送信いたしますお支払い案内メールをご覧ください。")
        Me.Close()
    End Sub


    ''' <summary>
    ''' Returns False when the user has no accounts, when no account for the chosen function is
    ''' found, or when the latest end day for that function is no more than two months before today.
    ''' For example, a licence for the same function that ended one month ago waives the fee; one
    ''' that ended three months ago makes it due.
    ''' </summary>
    Private Function isReqInitialCost() As Boolean
        'ユーザーの持つ過去のライセンス保有情報を参照し、初期費用が必要か否かを判別する。
        'trueの時、初期費用は必要
        '       過去にライセンス購入をしている場合、その購入状況を元に絞込み、終了期間の直近2ヶ月以下の場合、請求をしない。

        If _rootData.rp_accMasData(cl_rootData.e_accMasCol.c_accountCode, 0) = "can" Then Return False

        Dim getReqCode As String = DirectCast(cb_addFuncSelect.SelectedItem, valAndDispValItem).Id
        ' Nothing gives DateTime.MinValue, so the first matching account's end day always replaces
        ' it.
        Dim lastEndDay As DateTime = Nothing

        '指定された機能コードで且つ、最終利用終了年月日を取得できたものの内、最終利用終了年月日が最終のものを検索

        For bb As Integer = 0 To _rootData.rp_accMasData.GetUpperBound(1)
            ' The end day strings are converted with CType, so a matching record must hold a text
            ' that converts to a date.
            If _rootData.rp_accMasData(cl_rootData.e_accMasCol.c_funcCode, bb) <> getReqCode Then
                '指定された機能コードで無ければ、次データへ
                Continue For
            Else
                '機能コードが一致する場合、判定を行う

                If lastEndDay < CType(_rootData.rp_accMasData(cl_rootData.e_accMasCol.c_endDay, bb), DateTime) Then
                    lastEndDay = _rootData.rp_accMasData(cl_rootData.e_accMasCol.c_endDay, bb)
                End If
            End If

        Next bb

        ' When cnvFromSqlDateVal gives an empty result for lastEndDay, or the latest end day is on
        ' or after the date two months before today, the fee is waived.
        If cnvFromSqlDateVal(lastEndDay, "F") = "" _
            OrElse lastEndDay >= DateAdd(DateInterval.Month, -2, Today) Then

            Return False
        End If


        'ここまで到達した場合 true (初期費用が必要)
        Return True

    End Function

End Class
