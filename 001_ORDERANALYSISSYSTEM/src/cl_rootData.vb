''' <summary>
''' Holds the application-wide state that forms and helpers reach through the main form: master
''' tables kept as 2-D string arrays or dictionaries, enums giving column positions and table names,
''' mail settings, and flags that coordinate mail fetching. Column enums rely on member order,
''' because code indexes the arrays with fixed numbers. The shared err routine shows an error dialog
''' and, if the user chooses, mails an error report through err_send.
''' </summary>
Public Class cl_rootData
    Dim rp_mainFroem As f_main

    ''' <summary>
    ''' Only the form reference is stored here, so every array field stays Nothing until a loader
    ''' fills it.
    ''' </summary>
    Sub New(ByRef patFrom As f_main)
        rp_mainFroem = patFrom
    End Sub

    ''' <summary>
    '''  遠隔データベース上のテーブル名を定義
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum e_remDbTables
        t_userMas
        t_accountMas
        t_funcMas
        t_importPattern
        t_mallTypeMas
        t_couponMas
        t_request
    End Enum

    '4ユーザーマスター
    Public Enum e_userMasCol
        c_userCode
        c_copoName
        c_satffName
        c_mailAdrr
        c_zipCode
        c_adrr
        c_tel
        c_pass
        c_enabFlag
        c_delFlag
        c_authString
        c_satffNameRpi
        c_adrr2
        c_privenoMail
        c_privenoPass
    End Enum

    ''' <summary>
    ''' Keyed by enum member names, as in e_userMasCol.c_privenoMail.ToString in cl_mailClient.
    ''' </summary>
    Public rp_userMasData As New Dictionary(Of String, String)

    '1顧客マスター
    Public Enum e_custmerMasCol
        c_注文者コード
        c_氏名
        c_フリガナ
        c_郵便番号
        c_住所
        c_電話番号
        c_メールアドレス
        c_備考
        c_初回注文日時
    End Enum

    Public rp_accMasData As String(,)
    Public Enum e_accMasCol
        ''' <summary>
        ''' The explicit values fix each column position, so reordering members does not shift the
        ''' indices.
        ''' </summary>
        c_accountCode = 0
        c_userCode = 1
        c_funcCode = 2
        c_startDay = 3
        c_endDay = 4
        c_enabFlag = 5
    End Enum


    Public rp_importPatternData As String(,)
    Public Enum e_importPatternCol
        c_importPatternCode = 0 '取り込みパターンコード
        c_mallTypeCode = 1 '　　モール種類コード
        c_patternName = 2 '　　　　パターン名
        c_priority = 3 '　優先度
        c_pattern = 4 ' 　　　　　　　パターン
        c_storeNameFlag = 5 '    店舗名_フラグ
        c_orderNumberFlag = 6 '　　受注番号_フラグ
        c_orderDayTimeFlag = 7 '  注文日時_フラグ
        c_custNameFlag = 8 '    注文者名_フラグ
        c_custNameRupiFlag = 9 '    注文者名フリガナ_フラグ
        c_zipCodeFlag = 10 '   郵便番号_フラグ
        c_adrrFlag = 11 '      住所_フラグ
        c_telFlag = 12 '     電話番号_フラグ
        c_paymentMethodFlag = 13 '  支払方法	フラグ
        c_deliveryMethodFlag = 14 ' 配送方法	フラグ
        c_itemPartFlag = 15 ' 商品情報部分範囲_フラグ
        c_itemManagNumFlag = 16 ' 商品管理番号_フラグ
        c_itemNameFlag = 17 ' 商品名_フラグ
        c_itemPliceFlag = 18 ' 価格_フラグ
        c_itemQuantityFlag = 19 ' 数量_フラグ
        c_patGroupName = 20 ' パターングループ名
        ''' <summary>
        ''' The highest index here is 21, so an import pattern row has 22 columns.
        ''' </summary>
        c_judgeMallFlag = 21 '取り込み時に店舗判定を行う？
    End Enum
    Public rp_mallTypeMasData As String(,)
    Public Enum e_mallTypeCol
        c_mallTypeCode
        c_mallCode
    End Enum

    Public rp_mallTypeMasDataDic As New Dictionary(Of String, String)

    ''' <summary>
    ''' When Priveno mail is enabled, no mail is fetched while this is False.
    ''' </summary>
    Public rp_isLogin As Boolean = False
    ''' <summary>
    ''' Set True by getOrderMailAnaly while its loop runs. stopGetOrderMailAnaly spins until this
    ''' turns False.
    ''' </summary>
    Public rp_isMailGetting As Boolean = False
    Public rp_logingDir As String

    Public rp_funcMasData As String(,)
    Public Enum e_funcMasCol
        c_funcCode
        c_funcName
        c_iniCost
        c_monthlyCost
    End Enum
    Public rp_funcMasDataDic As Dictionary(Of String, String)
    Public rp_couponMasData As String(,)
    Public Enum e_couponMasCol
        c_couponMasCode
        c_couponCode
        c_disCountPlice
        c_setPlice
        c_PercentPlice
        c_cretoer
        c_creDay
        c_delFlag
        c_enbTimeStart
        c_enbTimeEnd
        c_rectur
        c_cupoCont
    End Enum
    Public rp_couponMasDataDic As Dictionary(Of String, String)


    Public rp_smtpSerVer As String = "smtp.ordermail.example"
    Public rp_mailPass As String = "YOUR_MAIL_PASSWORD"
    Public rp_mailPort As String = "587"
    Public rp_supportMailAderr As String = "support@ordermail.example"


    Public rp_funcCodeToFuncNameDic As Dictionary(Of String, String)

    Public rp_mailAdrrMasData As String(,)
    ''' <summary>
    ''' Positions come from member order: the POP server is 4 and the POP APOP flag is 18. These
    ''' match the literal indices used in cl_mailClient, so inserting or reordering members would
    ''' break that code.
    ''' </summary>
    Public Enum e_mailAdrrMasCol
        c_メールアドレスコード
        c_管理名
        c_メールアドレス
        c_SMTPサーバー
        c_POPサーバー
        c_アカウント
        c_パスワード
        c_送信アカウント
        c_送信パスワード
        c_受信ポート
        c_送信ポート
        c_認証要否フラグ
        c_受信と同じフラグ
        c_送信前に受信フラグ
        c_SPA認証フラグ
        c_削除フラグ
        c_受信用メールフラグ
        c_POP_SSlフラグ
        c_POP_APOPフラグ
    End Enum
    Public rp_mailAdrrMasDataDic As Dictionary(Of String, String)

    ''' <summary>
    ''' Selects the second index (row) of rp_mailAdrrMasData. While it is -1, getOrderMailAnaly
    ''' returns without fetching.
    ''' </summary>
    Public rp_popServerIndex As Integer = -1

    ''' <summary>
    ''' True only while cl_mailAnalsys.analyMail is processing a fetched batch.
    ''' </summary>
    Public rp_isMailAnaliysing As Boolean = False

    Public Enum e_requestCol
        c_requestCode = 0
        c_userCode = 1
        c_requestDay = 2
        c_mailSendFlag = 3
        c_requestPlice = 4
        c_paydFlag = 5
        c_couponMasCode = 6
    End Enum

    Public rp_mallMasData As String(,)
    Public Enum e_mallMasCol
        c_モールコード 'masが取得引数になります
        c_モール管理名
        c_店舗名
        c_モール種類コード
        c_削除フラグ
    End Enum

    ''' <summary>
    ''' Shows f_errDialog modally, then reads the user's text and chosen button before disposing the
    ''' dialog.
    ''' </summary>
    Public Shared Sub err(ex As Exception)

        'エラーメッセージ作成
        Dim msg As String = "予期しないエラーが発生しました。" + vbCrLf + vbCrLf + _
            ex.GetType().ToString() + vbCrLf + vbCrLf + _
            ex.Message + vbCrLf + vbCrLf + _
            "エラー情報を送信しますか？" + vbCrLf + vbCrLf + _
            "(送信は専用サーバーを介しエラー情報以外は一切送信されません。)"

        Dim errDig = New f_errDialog
        errDig.msg = msg
        errDig.ShowDialog()
        Dim userMsg As String = errDig.reMas
        Dim reDig As Integer = errDig.reSwitch
        errDig.Dispose()

        ' Only choice 1 sends a report. Choice 2 and any other value do nothing.
        Select Case reDig
            '送信
            Case 1
                err_send(ex, userMsg)
                '送信しない
            Case 2
        End Select

    End Sub

    ''' <summary>
    ''' The report body is the host name, exception type, message, stack trace and the user's text,
    ''' separated by blank lines.
    ''' </summary>
    Private Shared Sub err_send(ex As Exception, msg As String)

        'エラーメッセージ作成
        Dim mail As String = System.Net.Dns.GetHostName + vbCrLf + vbCrLf + _
           ex.GetType().ToString() + vbCrLf + vbCrLf + _
           ex.Message + vbCrLf + vbCrLf + _
           ex.StackTrace + vbCrLf + vbCrLf + _
           msg

        'メール送信   
        lordatix.hs_mail.sendMail(mail)

    End Sub

    Public Enum e_nonGetMailCol
        c_取得失敗メールコード
        c_注文情報コード
        c_受信日時
        c_送信元
        c_タイトル
        c_本文
        c_失敗理由
    End Enum

    Public Enum e_orderMasCol
        c_注文情報コード
        c_モールコード
        c_注文者コード
        c_受注番号
        c_注文日時
        c_支払方法
        c_キャンセルフラグ
        c_キャリア
    End Enum

    Public Enum e_orderDitCol
        c_注文詳細コード
        c_注文情報コード
        c_商品コード
        c_価格
        c_数量
    End Enum

    Public Enum e_itemMasCol
        c_商品コード
        c_商品管理番号
        c_商品名
    End Enum

    Public Enum e_localDbTables
        t_注文情報
        t_注文者情報
        t_注文詳細
        t_商品マスタ
        t_取得失敗メール情報
        t_モールマスタ
        t_メールマスタ
        t_メール条件情報
        t_メールアドレスマスタ
        t_メール履歴
        t_計算済みデータ
    End Enum
    ''' <summary>
    ''' Positions are implicit from 0, so c_総売上 is 20 and the last member, c_離脱者と判断する時間間隔, is 32.
    ''' </summary>
    Public Enum e_calcdData
        c_計算済みデータコード
        c_モールコード
        c_リピーターと判断しない時間間隔
        c_年月
        c_リピート率
        c_リピータ人数
        c_リピータの平均購入回数
        c_新規顧客数
        c_売上
        c_アクセス人数
        c_転換率
        c_広告費
        c_利益率
        c_購入者数
        c_客単価
        c_獲得単価
        c_利益
        c_粗利益
        c_リピータの売上予測
        c_リピータの利益予測
        '2月15日追加カラム
        c_総売上
        c_新規顧客からの売上
        c_リピータからの売上
        c_新規客の客単価
        c_リピーターの客単価
        c_新規客がリピータになった時の売上見込
        c_売上見込
        c_リピータを見込んだ利益
        c_1注文の利益
        c_新規顧客の購入回数
        c_リピータの購入回数
        c_離脱者数
        c_離脱者と判断する時間間隔
    End Enum


End Class
