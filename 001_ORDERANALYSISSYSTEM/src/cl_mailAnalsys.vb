' Reads incoming order mails, sorts each one into skipped, cancellation or order-confirmation
' kinds, and writes order, customer, item and detail rows into the local database through
' cl_localDbOper. analyMail drives the whole run: jugProcess_sub classifies a mail, analyMail_sub
' pulls each field out with the import patterns in _patMas for the mall type code, and the
' customer and item helpers turn the parsed fields into codes. A mail whose store cannot be
' resolved goes through the unknownStoreSetting dialog, procMallNotGet_sub, or both. Failures
' become rows in the non-got mail table and log lines. Cancellation mails are held back and
' applied after every other mail in the batch.
Imports System.Text.RegularExpressions
Imports lordatix

Public Class cl_mailAnalsys : Implements IDisposable

    Public _rootData As cl_rootData
    ''' <summary>
    ''' Shared by analyMail and procMallNotGet_sub to pop up the parse-failure alert when
    ''' My.Settings.isAnalyErrRepFlag is on.
    ''' </summary>
    Public _alert As New lordatix.hs_AlertWindow
    Public cli_localDbOper As cl_localDbOper
    Public cli_logOper As cl_logOper
    ''' <summary>
    ''' Selects which field analyMail_sub extracts. Each member except 商品名 maps to one flag column
    ''' of the import pattern table, and 商品名 is parsed by line rules instead.
    ''' </summary>
    Enum e_analyCont
        店舗名
        受注番号
        注文日時
        氏名
        フリガナ
        郵便番号
        住所
        電話番号
        支払方法
        配送方法
        商品部分
        商品管理番号
        商品名
        価格
        数量
    End Enum
    ''' <summary>
    ''' Result of jugProcess_sub. Only 楽天注文確認メール is parsed at once, 楽天キャンセルメール is queued for the
    ''' cancellation pass, and the other two results skip the mail.
    ''' </summary>
    Enum e_jugProcessResult
        不明
        処理しない
        楽天キャンセルメール
        楽天注文確認メール
    End Enum

    Private _mainForm As f_main
    ''' <summary>
    ''' Takes the root data, database helper and logger from the main form. The import pattern table
    ''' is read into _patMas once, here, so analyMail_sub filters whatever array this call returned.
    ''' </summary>
    Public Sub New(ByRef mainFrom As f_main)
        _mainForm = mainFrom
        _rootData = mainFrom.cli_rootData
        Me._patMas = Me._rootData.rp_importPatternData
        cli_localDbOper = mainFrom.cli_localDbOper
        Me.cli_logOper = mainFrom.cli_logOper
    End Sub
    ''' <summary>
    ''' Pattern table that analyMail_sub filters. Column 4 holds the regex, column 20 the group name
    ''' to read, and column 1 is matched against the mall type code.
    ''' </summary>
    Public _patMas(,) As String
    ''' <summary>
    ''' Parses every mail in mailList and returns False if any mail's order parse failed. Each entry
    ''' is used as element 1 sender, element 2 address, element 4 title and element 5 body. When
    ''' ditStoreName is given it replaces the parsed store name, but it must then match a mall
    ''' master row. Store-name failures handled by procMallNotGet_sub leave the return value True.
    ''' </summary>
    Public Function analyMail(ByVal mailList As List(Of String()), ByRef sqlClient As lordatix.hs_sql_ins_var, ByVal isProgBorShow As Boolean, ByVal progbarPatForm As Form, Optional ByVal ditStoreName As String = "") As Boolean

        Dim mallTypeCode As String = ""
        Dim orderTargetWk(2, 0) As String
        Dim orderCode As String = ""
        Dim e_orderCustmerMas As New Dictionary(Of String, String)
        Dim errDit As String = ""
        Dim i As Integer
        Dim orderCodeA As Integer = -1
        Dim mallName As String = ""
        Dim itemPart As String = ""
        Dim getMailTitle As String = ""
        Dim getMailBody As String = ""
        Dim resProcFlag As Boolean = True
        Dim mallCode As String = "-1"
        Dim canselDicList As New List(Of String())
        Dim mainErrFlag As Boolean = False
        Dim custErrFlag As Boolean = False
        Dim procCount As Integer = 0
        Dim MyProgress As New lordatix.hs_window_progbarDb.ProgressDialog

        ' The dialog counts whole mails, so Maximum is the list size. It is closed at the end even
        ' when it was never shown.
        If isProgBorShow = True Then
            MyProgress.Title = "進行中"
            MyProgress.Minimum = 0
            MyProgress.Maximum = mailList.Count
            MyProgress.Value = 0
            MyProgress.Show(progbarPatForm)
        End If
        '店舗名を特定し、店舗名の未取得メールの処理
        For Each s In mailList
            ' Value runs one ahead of the count in the message. For 10 mails the first pass sets
            ' Value 1 and shows "10件中0件目". procCount only advances while the dialog is shown.
            If isProgBorShow = True Then
                MyProgress.Value = procCount + 1
                MyProgress.Message = mailList.Count & "件中" & procCount & "件目　取り込み中"
                procCount = procCount + 1
            End If
            ' A mail with an empty body is skipped without any record.
            If s(5) = "" Then
            Else
                '不要な部分を消す
                s(5) = lordatix.hs_regx.replace(s(5), "^>", "", RegexOptions.IgnoreCase Or RegexOptions.Multiline Or RegexOptions.Compiled)

                ' Per-mail state is reset here because these variables live outside the loop.
                ' Stale flags or a stale reason text would otherwise leak into the next mail's
                ' records.
                mallTypeCode = ""
                orderCode = ""
                orderCodeA = -1
                e_orderCustmerMas.Clear()
                getMailTitle = ""
                getMailBody = ""
                mallName = ""
                itemPart = ""
                errDit = ""
                mallCode = ""
                mainErrFlag = False
                custErrFlag = False
                'タイトルで分岐
                Select Case jugProcess_sub(s(5), s(4))
                    '処理しないメールの場合
                    Case e_jugProcessResult.処理しない
                        Continue For
                    ' Cancellation mails are only collected now. They are applied after the loop,
                    ' so an order added later in the same batch can still be flagged.
                    Case e_jugProcessResult.楽天キャンセルメール
                        canselDicList.Add(s)
                        Continue For
                    Case e_jugProcessResult.楽天注文確認メール
                        ' Mall type code "1" is the only type this method sets. It picks which
                        ' rows of _patMas every later analyMail_sub call uses.
                        mallTypeCode = "1"
                    Case e_jugProcessResult.不明
                        Continue For
                End Select

                '店舗名特定
                If ditStoreName = "" Then
                    mallName = analyMail_sub(e_analyCont.店舗名, s(5), mallTypeCode)
                Else
                    mallName = ditStoreName
                End If
                ' No store name means the mail is stored as unresolved and goes no further.
                If mallName = "" Then
                    procMallNotGet_sub(s, sqlClient, mallTypeCode)
                Else
                    '店舗名を取得できた場合
                    '取得した店舗名によりモールコードを特定
                    For i = 0 To Me._rootData.rp_mallMasData.GetUpperBound(1)
                        If mallName = Me._rootData.rp_mallMasData(2, i) AndAlso mallTypeCode = Me._rootData.rp_mallMasData(3, i) Then
                        Else
                            Continue For
                        End If
                        mallCode = Me._rootData.rp_mallMasData(0, i)
                        Exit For
                    Next

                    ' A caller-supplied store name that matches no master row is treated as a
                    ' failure and never offered to the dialog.
                    If ditStoreName <> "" AndAlso mallCode = "" Then
                        procMallNotGet_sub(s, sqlClient, mallTypeCode)
                    Else
                        '店舗名解析OK! ここからが本処理
                        '店舗名が未取得の場合、処理を続ける
                        '     店舗名が取得できなかった時の処理
                        '     (パターンが未登録の場合)　未知の店舗として未取得メールテーブルに登録＋店舗名設定ウィンドウにて、パターンの登録

                        If mallCode = "" Then
                            ' A parsed but unknown store name opens the f_autoStoreName dialog. An
                            ' empty code back from it means the store is still unresolved, so the
                            ' mail is recorded as such and skipped.
                            mallCode = unknownStoreSetting(mallName, mallTypeCode, sqlClient)
                            If mallCode = "" Then
                                procMallNotGet_sub(s, sqlClient, mallTypeCode)
                                Continue For
                            End If

                        End If

                        '受注番号取得
                        orderCode = analyMail_sub(e_analyCont.受注番号, s(5), mallTypeCode)

                        If orderCode = "" Then
                            custErrFlag = True
                            hs_var.cnvDelimString(errDit, "受注番号取得失敗", ",")

                        End If


                        '注文日時取得
                        getMailBody = analyMail_sub(e_analyCont.注文日時, s(5), mallTypeCode)
                        If getMailBody = "" Then
                            custErrFlag = True
                            hs_var.cnvDelimString(errDit, "注文日時取得失敗", ",")
                        End If


                        '支払方法取得
                        getMailTitle = analyMail_sub(e_analyCont.支払方法, s(5), mallTypeCode)
                        If getMailTitle = "" Then
                            custErrFlag = True
                            hs_var.cnvDelimString(errDit, "支払い方法取得失敗", ",")
                        End If


                        '注文情報DB用DICに格納
                        e_orderCustmerMas.Clear()
                        e_orderCustmerMas(cl_rootData.e_orderMasCol.c_モールコード.ToString) = mallCode
                        ' Customer fields are parsed and the customer row is resolved before the
                        ' order row, because the order row needs the returned customer code.
                        e_orderCustmerMas(cl_rootData.e_orderMasCol.c_注文者コード.ToString) = analyMail_sub_custmer(s(5), mallTypeCode, mainErrFlag, custErrFlag, sqlClient, errDit, s(2))
                        e_orderCustmerMas(cl_rootData.e_orderMasCol.c_受注番号.ToString) = orderCode
                        e_orderCustmerMas(cl_rootData.e_orderMasCol.c_注文日時.ToString) = getMailBody
                        e_orderCustmerMas(cl_rootData.e_orderMasCol.c_支払方法.ToString) = getMailTitle

                        '本DBに挿入
                        orderCodeA = cli_localDbOper.getOrderData_op_new(sqlClient, e_orderCustmerMas)


                        '商品情報の部分を抜き出し
                        itemPart = analyMail_sub(e_analyCont.商品部分, s(5), mallTypeCode)
                        If itemPart = "" Then
                            mainErrFlag = True
                            custErrFlag = True
                            hs_var.cnvDelimString(errDit, "商品部分取得失敗", ",")
                        Else

                            '詳細削除し、挿入
                            sqlClient.sql("DELETE FROM t_注文詳細 WHERE c_注文情報コード=" & orderCodeA)

                            Dim x As Integer = 0
                            ' Each piece of the item section between "----------" separators
                            ' becomes one detail row. Text before the first separator and after
                            ' the last one is also a piece.
                            For Each itemMailBody In Split(itemPart, "----------")

                                e_orderCustmerMas.Clear()
                                e_orderCustmerMas(cl_rootData.e_orderDitCol.c_注文情報コード.ToString) = CStr(orderCodeA)
                                e_orderCustmerMas(cl_rootData.e_orderDitCol.c_商品コード.ToString) = analyMail_sub_item(itemMailBody, mallTypeCode, mainErrFlag, custErrFlag, sqlClient, errDit)

                                e_orderCustmerMas(cl_rootData.e_orderDitCol.c_価格.ToString) = analyMail_sub(e_analyCont.価格, itemMailBody, mallTypeCode)
                                e_orderCustmerMas(cl_rootData.e_orderDitCol.c_数量.ToString) = analyMail_sub(e_analyCont.数量, itemMailBody, mallTypeCode)

                                cli_localDbOper.setOrderDit(sqlClient, e_orderCustmerMas)

                                x += 1
                            Next
                        End If
                        ' With isAnalyErrRep_mainDataErr on, only a missing item section raises
                        ' the alert. With it off, any failure that set custErrFlag does, which
                        ' includes a missing item section.
                        If My.Settings.isAnalyErrRepFlag = True Then
                            Dim errShow As Boolean = False
                            If My.Settings.isAnalyErrRep_mainDataErr = True AndAlso mainErrFlag = True Then
                                errShow = True
                            End If
                            If My.Settings.isAnalyErrRep_mainDataErr = False AndAlso custErrFlag = True Then
                                errShow = True
                            End If

                            If errShow = True Then
                                _alert.showAlert("メールの解析に失敗しました。" & vbCrLf & "データ管理からご確認下さい。", "メールの解析に失敗しました。")
                            End If
                        End If
                        ' Any flagged failure makes the whole call return False. It also stores
                        ' the mail with the joined reasons and the order code, so the partly
                        ' filled order can be found from the data screens.
                        If custErrFlag = True Then
                            resProcFlag = False
                            cli_logOper.inputLog(Now.ToString("g") & ": メールの解析に失敗しました。")
                            e_orderCustmerMas.Clear()
                            e_orderCustmerMas(cl_rootData.e_nonGetMailCol.c_タイトル.ToString) = s(4)
                            e_orderCustmerMas(cl_rootData.e_nonGetMailCol.c_失敗理由.ToString) = errDit
                            e_orderCustmerMas(cl_rootData.e_nonGetMailCol.c_受信日時.ToString) = Now.ToString
                            e_orderCustmerMas(cl_rootData.e_nonGetMailCol.c_送信元.ToString) = s(1)
                            e_orderCustmerMas(cl_rootData.e_nonGetMailCol.c_注文情報コード.ToString) = orderCodeA.ToString
                            e_orderCustmerMas(cl_rootData.e_nonGetMailCol.c_本文.ToString) = s(5)

                            cli_localDbOper.getNonGetMallData_op_new(sqlClient, e_orderCustmerMas)
                        End If

                        ' The mail sent out lists, one "key:value" per line, whatever the shared
                        ' dictionary last held. That is the failure row if one was written,
                        ' otherwise the last detail row.
                        If My.Settings.isAnalyErrRepForBender = True Then
                            Dim mailBody As String = ""
                            For Each i2 In e_orderCustmerMas

                                hs_var.cnvDelimString(mailBody, i2.Key & ":" & i2.Value, vbCrLf)
                            Next
                            hs_mail.sendMail(mailBody)
                        End If
                        ' Cancellation is checked only after a mail that reached full parsing.
                        ' Answering No clears the flag and the run goes on. Answering Yes leaves
                        ' the main loop, but the queued cancellations below still run.
                        If MyProgress.canceled = True Then
                            Select Case MsgBox("取り込み処理を中止します。" & vbCrLf & "よろしいですか？", MsgBoxStyle.YesNo)
                                Case MsgBoxResult.Yes
                                    Exit For
                                Case Else
                                    MyProgress.canceled = False
                            End Select
                        End If
                    End If
                End If
            End If
        Next

        'キャンセル処理
        For Each s In canselDicList
            ' Cancellation mails always use mall type "1" patterns. A mail with no order number is
            ' dropped silently.
            orderCode = analyMail_sub(e_analyCont.受注番号, s(5), "1")
            If orderCode = "" Then
                Continue For
            End If
            ' Update pairs for upDateRow: row 0 holds the column name and row 1 the new value.
            ' Every order row with this order number gets its cancel flag set to "true".
            Dim upWhereCont(1, 0) As String
            upWhereCont(0, 0) = cl_rootData.e_orderMasCol.c_キャンセルフラグ.ToString
            upWhereCont(1, 0) = "true"

            sqlClient.upDateRow(cl_rootData.e_localDbTables.t_注文情報.ToString, cl_rootData.e_orderMasCol.c_受注番号.ToString, _
                                orderCode, upWhereCont)
        Next
        MyProgress.Close()
        Return resProcFlag
    End Function
    ''' <summary>
    ''' Resolves one detail piece to an item code by its product name. A missing name sets errFlag
    ''' and adds "商品名取得失敗", but lookup still runs with the empty name. mainErrFlag is accepted and
    ''' never changed.
    ''' </summary>
    Private Function analyMail_sub_item(ByVal itemPart As String, ByVal mallTypeCode As String, ByRef mainErrFlag As Boolean, ByRef errFlag As Boolean, ByRef sqlClient As lordatix.hs_sql_ins_var, ByRef errDit As String) As String


        Dim itemCode As String = ""
        Dim itemMailbody As String = ""
        Dim custmerDic2 As New Dictionary(Of String, String)

        itemMailbody = analyMail_sub(e_analyCont.商品名, itemPart, mallTypeCode)
        If itemMailbody = "" Then
            errFlag = True
            hs_var.cnvDelimString(errDit, "商品名取得失敗", ",")
        End If

        custmerDic2(cl_rootData.e_itemMasCol.c_商品名.ToString) = itemMailbody

        Return cli_localDbOper.getItemData_op_new(sqlClient, custmerDic2)

    End Function
    ''' <summary>
    ''' Parses the five customer fields and returns the customer code from getCustData_op_new. Any
    ''' empty field sets errFlag, but no reason is added to errDit, so such failures carry only the
    ''' other reasons.
    ''' </summary>
    Private Function analyMail_sub_custmer(ByVal mailBody As String, ByVal mallTypeCode As String, ByRef mainErrFlag As Boolean, ByRef errFlag As Boolean, ByRef sqlClient As lordatix.hs_sql_ins_var, ByRef errDit As String, ByVal mailAddr As String) As String

        Dim cname As String = ""
        Dim cNoryoku As String = ""
        Dim cadr As String = ""
        Dim ctel As String = ""
        Dim mailAdr As String = ""
        Dim custmerDic2 As New Dictionary(Of String, String)
        Dim czip As String = ""

        cname = analyMail_sub(e_analyCont.氏名, mailBody, mallTypeCode)
        If cname = "" Then
            errFlag = True
        End If
        cNoryoku = analyMail_sub(e_analyCont.フリガナ, mailBody, mallTypeCode)
        If cNoryoku = "" Then
            errFlag = True
        End If
        czip = analyMail_sub(e_analyCont.郵便番号, mailBody, mallTypeCode)
        If czip = "" Then
            errFlag = True
        End If
        cadr = analyMail_sub(e_analyCont.住所, mailBody, mallTypeCode)
        If cadr = "" Then
            errFlag = True
        End If
        ctel = analyMail_sub(e_analyCont.電話番号, mailBody, mallTypeCode)
        If ctel = "" Then
            errFlag = True
        End If
        ' An address of "-1" means the caller has none. The address is then read from the body's
        ' "To:" line, up to the first address ending in "jp" that is followed by a line-break
        ' character.
        If mailAddr = "-1" Then
            '楽天以外の処理
            Try
                ' Any exception from the regex helper is treated as "no address", and the customer
                ' is stored with an empty mail address.
                mailAdr = lordatix.hs_regx.maches_GroupName(mailBody, "To:\s(?<ma>.*?@.*?jp)[\r\n|\r|\n]", "ma", RegexOptions.IgnoreCase Or RegexOptions.Compiled Or RegexOptions.Singleline)
            Catch ex As Exception
                mailAdr = ""
            End Try
            If mailAdr = "" Then
            End If
        Else
            mailAdr = mailAddr
        End If
        '文字列検索で切り出しパラメーター
        custmerDic2(cl_rootData.e_custmerMasCol.c_氏名.ToString) = cname
        custmerDic2(cl_rootData.e_custmerMasCol.c_フリガナ.ToString) = cNoryoku
        custmerDic2(cl_rootData.e_custmerMasCol.c_郵便番号.ToString) = czip
        custmerDic2(cl_rootData.e_custmerMasCol.c_住所.ToString) = cadr
        custmerDic2(cl_rootData.e_custmerMasCol.c_電話番号.ToString) = ctel
        custmerDic2(cl_rootData.e_custmerMasCol.c_メールアドレス.ToString) = mailAdr

        Return cli_localDbOper.getCustData_op_new(sqlClient, custmerDic2)

    End Function

    ''' <summary>
    ''' Returns one field from a mail, or "" when nothing matches. Product names are cut by line
    ''' rules. Every other field is tried against the pattern rows for this mall type whose flag
    ''' column for the field is "true", in table order, and the first non-empty group match wins.
    ''' </summary>
    Private Function analyMail_sub(ByVal cont As e_analyCont, ByVal mailBody As String, ByVal mallTypeCode As String) As String

        Dim setPatMas(,) As String
        Dim getPatMas(,) As String
        Dim resStr As String = ""
        Dim pimportpatColName As cl_rootData.e_importPatternCol = cl_rootData.e_importPatternCol.c_importPatternCode
        Dim j As Integer
        Dim x As Integer
        Dim i As Integer

        Select Case cont
            Case e_analyCont.店舗名
                pimportpatColName = cl_rootData.e_importPatternCol.c_storeNameFlag
            Case e_analyCont.受注番号
                pimportpatColName = cl_rootData.e_importPatternCol.c_orderNumberFlag
            Case e_analyCont.フリガナ
                pimportpatColName = cl_rootData.e_importPatternCol.c_custNameRupiFlag
            Case e_analyCont.価格
                pimportpatColName = cl_rootData.e_importPatternCol.c_itemPliceFlag
            Case e_analyCont.支払方法
                pimportpatColName = cl_rootData.e_importPatternCol.c_paymentMethodFlag
            Case e_analyCont.氏名
                pimportpatColName = cl_rootData.e_importPatternCol.c_custNameFlag
            Case e_analyCont.住所
                pimportpatColName = cl_rootData.e_importPatternCol.c_adrrFlag
            Case e_analyCont.商品管理番号
                pimportpatColName = cl_rootData.e_importPatternCol.c_itemManagNumFlag
            Case e_analyCont.商品部分
                pimportpatColName = cl_rootData.e_importPatternCol.c_itemPartFlag
            Case e_analyCont.商品名

                ' Only one leading line break is removed, so the first line is the product name
                ' line even when a "----------" separator left a line break at the start of the
                ' piece.
                If mailBody Like vbCrLf & "*" Then
                    mailBody = Replace(mailBody, vbCrLf, "", , 1)
                End If
                If mailBody Like vbLf & "*" Then
                    mailBody = Replace(mailBody, vbLf, "", , 1)
                End If
                pimportpatColName = cl_rootData.e_importPatternCol.c_itemNameFlag
                Dim lineAry() As String = Split(mailBody, vbCrLf)
                ' A single element after splitting on CRLF means the text uses bare LF line ends,
                ' so it is split again on LF.
                If lineAry.GetUpperBound(0) = 0 Then
                    lineAry = Split(mailBody, vbLf)
                End If
                j = 0
                Dim resSt As String = lineAry(j)
                x = 0
                j = 1

                ' A first line measuring under 72 by hs_string.LenB is taken as the whole name.
                ' Longer lines are treated as wrapped, and the following lines are joined on.
                If hs_string.LenB(resSt) < 72 Then
                    Return resSt
                End If

                ' Joining stops at the end of the text or at the price line ("価格 … (円) x"), so
                ' price text never becomes part of the name.
                Do Until j > lineAry.GetUpperBound(0) OrElse hs_regx.isMaches(lineAry(j), "^価格\s*?[\d|,]*?\(円\)\s*?x", RegexOptions.Compiled Or RegexOptions.IgnoreCase Or RegexOptions.Singleline)

                    ' The first short line ends the name before it is appended. For example, with
                    ' lines measuring 80, 80 and 30, the result is the first two lines joined and
                    ' the 30 line is left out.
                    If hs_string.LenB(lineAry(j)) < 74 Then
                        x = x + 1
                        If x >= 1 Then
                            '行数が複数行の場合
                            Exit Do
                        End If
                    End If
                    resSt = resSt & lineAry(j)
                    If x >= 1 AndAlso hs_regx.isMaches(lineAry(j + 1), "^\(.*?\)$", RegexOptions.Compiled Or RegexOptions.IgnoreCase Or RegexOptions.Singleline) Then
                        resSt = resSt & lineAry(j + 1)
                    End If
                    j = j + 1

                Loop

                Return resSt

            Case e_analyCont.郵便番号
                pimportpatColName = cl_rootData.e_importPatternCol.c_zipCodeFlag
            Case e_analyCont.数量
                pimportpatColName = cl_rootData.e_importPatternCol.c_itemQuantityFlag
            Case e_analyCont.注文日時
                pimportpatColName = cl_rootData.e_importPatternCol.c_orderDayTimeFlag
            Case e_analyCont.電話番号
                pimportpatColName = cl_rootData.e_importPatternCol.c_telFlag
            Case e_analyCont.配送方法
                pimportpatColName = cl_rootData.e_importPatternCol.c_deliveryMethodFlag

        End Select

        ' Filter for hs_var.getArrayRowsFull with two criteria. The first compares column 1 with
        ' mallTypeCode, and the second requires the field's flag column to hold "true".
        ReDim getPatMas(2, 1)
        getPatMas(0, 0) = 1
        getPatMas(1, 0) = 0
        getPatMas(2, 0) = mallTypeCode


        getPatMas(0, 1) = pimportpatColName
        getPatMas(1, 1) = 7
        getPatMas(2, 1) = "true"


        setPatMas = hs_var.getArrayRowsFull(Me._patMas, getPatMas)

        ' A first cell of "can" from the filter means no pattern row applies, and "" is returned.
        If setPatMas(0, 0) = "can" Then
            Return resStr
        Else
            For i = 0 To setPatMas.GetUpperBound(1)

                resStr = lordatix.hs_regx.maches_GroupName(mailBody, setPatMas(4, i), setPatMas(20, i), RegexOptions.IgnoreCase Or RegexOptions.Compiled Or RegexOptions.Singleline)
                If resStr <> "" Then
                    ' Thousands separators are removed from prices, so "1,980" is stored as
                    ' "1980".
                    If cont = e_analyCont.価格 Then
                        resStr = Replace(resStr, ",", "")
                    End If
                    Return resStr
                End If

            Next i


            Return resStr

        End If

    End Function
    ''' <summary>
    ''' Checks run in a fixed order and the first hit decides. Empty bodies, subscription delivery
    ''' notices and titles containing "(携帯)" are skipped before any cancellation or confirmation
    ''' text is looked for, so such a mail is skipped even if it also has that text.
    ''' </summary>
    Private Function jugProcess_sub(ByVal mailBody As String, ByVal mailTitle As String) As e_jugProcessResult

        If mailBody = "" Then
            Return e_jugProcessResult.処理しない
        End If

        '本メールはお客様が申し込まれた定期購入商品のお届け予定日前に送信される、自動配信メールです。下記内容をご確認下さい。
        If hs_regx.isMaches(mailBody, "-*?[\r\n|\r|\n|\s]*?本メールはお客様が申し込まれた定期購入商品のお届け予定日前に送信さ[\r\n|\r|\n|\s]*?れる、自動配信メールです。下記内容をご確認下さい。[\r\n|\r|\n|\s]*?-*?", RegexOptions.IgnoreCase Or RegexOptions.Compiled Or RegexOptions.Singleline) Then
            Return e_jugProcessResult.処理しない
        End If

        If IsNothing(mailTitle) = False Then
            If hs_regx.isMaches(mailTitle, "\(携帯\)", RegexOptions.IgnoreCase Or RegexOptions.Compiled Or RegexOptions.Singleline) Then
                Return e_jugProcessResult.処理しない
            End If
        End If

        ' Either of the two cancellation sentences is enough to mark the mail as a cancellation.
        If hs_regx.isMaches(mailBody, "お客様ご自身でご注文のキャンセルをされた際に配信されるメールです。", RegexOptions.IgnoreCase Or RegexOptions.Compiled Or RegexOptions.Singleline) OrElse _
            hs_regx.isMaches(mailBody, "このキャンセル処理は、下記のような理由によりおこなっております。", RegexOptions.IgnoreCase Or RegexOptions.Compiled Or RegexOptions.Singleline) Then
            Return e_jugProcessResult.楽天キャンセルメール
        End If

        If hs_regx.isMaches(mailBody, "-*?[\r\n|\r|\n|\s]*?本メールはお客様のご注文情報が楽天市場のサーバに到達した時点で送信[\r\n|\r|\n|\s]*?される、自動配信メールです。ショップからの確認の連絡、または商品の発送[\r\n|\r|\n|\s]*?をもって売買契約成立となります。[\r\n|\r|\n|\s]*?-*?", RegexOptions.IgnoreCase Or RegexOptions.Compiled Or RegexOptions.Singleline) Then
            Return e_jugProcessResult.楽天注文確認メール
        End If

        '     処理対象か？　処理対象ならどのメールかを判別
        '   　　　　　　　　　楽天キャンセルメール？　楽天注文確認メール？
        Return e_jugProcessResult.不明

    End Function

    ''' <summary>
    ''' Records a mail whose store is unknown. The order number is still parsed and an order row is
    ''' made with mall code "-1", so the failure row can point at it. The alert honours only
    ''' isAnalyErrRepFlag, and the log line is always written.
    ''' </summary>
    Private Sub procMallNotGet_sub(ByVal mc() As String, ByRef sqlClient As lordatix.hs_sql_ins_var, ByVal mallTypeCode As String)
        Dim orderCodeDic As New Dictionary(Of String, String)
        Dim orderCode As String = ""
        Dim mallNmae As String = ""

        orderCode = analyMail_sub(e_analyCont.受注番号, mc(5), mallTypeCode)
        orderCodeDic.Add(cl_rootData.e_orderMasCol.c_受注番号.ToString, orderCode)
        orderCodeDic.Add(cl_rootData.e_orderMasCol.c_モールコード.ToString, "-1")
        '注文情報DBに登録
        orderCode = cli_localDbOper.getOrderData_op_new(sqlClient, orderCodeDic)

        orderCodeDic.Clear()
        orderCodeDic(cl_rootData.e_nonGetMailCol.c_タイトル.ToString) = mc(4)
        orderCodeDic(cl_rootData.e_nonGetMailCol.c_失敗理由.ToString) = "店舗名取得失敗"
        orderCodeDic(cl_rootData.e_nonGetMailCol.c_受信日時.ToString) = Now.ToString
        orderCodeDic(cl_rootData.e_nonGetMailCol.c_送信元.ToString) = mc(1)
        orderCodeDic(cl_rootData.e_nonGetMailCol.c_注文情報コード.ToString) = orderCode.ToString
        orderCodeDic(cl_rootData.e_nonGetMailCol.c_本文.ToString) = mc(5)

        cli_localDbOper.getNonGetMallData_op_new(sqlClient, orderCodeDic)
        If My.Settings.isAnalyErrRepFlag = True Then

            _alert.showAlert("メールの解析に失敗しました。" & vbCrLf & "データ管理からご確認下さい。", "メールの解析に失敗しました。")
        End If
        cli_logOper.inputLog(Now.ToString("g") & ": メールの解析に失敗しました。")
    End Sub
    ''' <summary>
    ''' Opens the f_autoStoreName dialog with the unknown name and mall data and returns the store
    ''' code it leaves behind. An empty return tells analyMail that the store is still unresolved.
    ''' </summary>
    Function unknownStoreSetting(ByVal ukStoreName As String, ByVal mallTypeCode As String, ByRef sqlClient As lordatix.hs_sql_ins_var) As String
        Dim monParam As New f_autoStoreName
        monParam._mallMas = Me._rootData.rp_mallMasData
        monParam._mallTypeCode = mallTypeCode
        monParam._rootData = Me._rootData
        monParam._sqlClient = sqlClient
        monParam._unkStoreName = ukStoreName
        monParam.cli_localDbOper = Me.cli_localDbOper
        _mainForm.Invoke(Sub() monParam.ShowDialog()) ' on the screen's thread (a dialog on the worker thread hangs Mono)

        ' The result is read before Dispose, because the form's fields are read from the disposed
        ' dialog otherwise.
        unknownStoreSetting = monParam._resStoreCode
        monParam.Dispose()

    End Function
#Region " IDisposable Support "
    Private disposedValue As Boolean ' 重複する呼び出しを検出するには

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
