Imports lordatix

Public Class cl_localDbOper
    'ローカルデータベースに関わる操作のクラス

    Private _ROOTDATA As cl_rootData
    ''' <summary>
    ''' The form is kept together with its cli_rootData, which the setRp_ methods fill.
    ''' </summary>
    Private _mainForm As f_main

    Public Sub New(ByRef mainForm As f_main)
        _mainForm = mainForm
        _ROOTDATA = mainForm.cli_rootData
    End Sub

    Public Function getMallMasData() As Dictionary(Of String, String)
        'モールマスタ
    End Function

    '''注文者データを新規なら生成し成功すれば注文者コードを返し失敗なら-1を返す + 
    ''' DBも更新
    Public Function getCustData_op_new(ByRef sqlClient As lordatix.hs_sql_ins_var, ByVal jyouknDic As Dictionary(Of String, String)) As Integer
        ' Collects a condition for whichever of name, phone and postal code are present, with
        ' quotes doubled and joined by " and ". For example, name A and phone B give c_氏名='A' and
        ' c_電話番号='B'.
        Dim w As String = ""

        If jyouknDic.ContainsKey(cl_rootData.e_custmerMasCol.c_氏名.ToString) Then
            hs_var.cnvDelimString(w, cl_rootData.e_custmerMasCol.c_氏名.ToString & "='" & Replace(jyouknDic(cl_rootData.e_custmerMasCol.c_氏名.ToString), "'", "''") & "'", " and ")
        End If

        If jyouknDic.ContainsKey(cl_rootData.e_custmerMasCol.c_電話番号.ToString) Then
            hs_var.cnvDelimString(w, cl_rootData.e_custmerMasCol.c_電話番号.ToString & "='" & Replace(jyouknDic(cl_rootData.e_custmerMasCol.c_電話番号.ToString), "'", "''") & "'", " and ")
        End If

        If jyouknDic.ContainsKey(cl_rootData.e_custmerMasCol.c_郵便番号.ToString) Then
            hs_var.cnvDelimString(w, cl_rootData.e_custmerMasCol.c_郵便番号.ToString & "='" & Replace(jyouknDic(cl_rootData.e_custmerMasCol.c_郵便番号.ToString), "'", "''") & "'", " and ")
        End If

        Dim custCode As Integer = -1

        Dim res(,) As String = sqlClient.sql_dr_return(cl_rootData.e_localDbTables.t_注文者情報.ToString,
                                           {cl_rootData.e_custmerMasCol.c_注文者コード.ToString},
                                                   w)

        ' This branch inserts a new customer. In both branches the customer code key is removed
        ' first so it is never written as data, and that removal is visible to the caller's
        ' dictionary.
        If res(0, 0) = "can" Then
            If jyouknDic.ContainsKey(cl_rootData.e_custmerMasCol.c_注文者コード.ToString) Then
                jyouknDic.Remove(cl_rootData.e_custmerMasCol.c_注文者コード.ToString)
            End If


            ' An address containing two @ signs is reduced to the first part ending in the fixed
            ' domain in the pattern. Addresses with one @ are stored unchanged.
            If jyouknDic.ContainsKey("c_メールアドレス") AndAlso lordatix.hs_regx.isMaches(jyouknDic("c_メールアドレス"), ".*?@.*?@", System.Text.RegularExpressions.RegexOptions.IgnoreCase Or System.Text.RegularExpressions.RegexOptions.Compiled Or System.Text.RegularExpressions.RegexOptions.Singleline) Then
                jyouknDic("c_メールアドレス") = lordatix.hs_regx.maches_GroupName(jyouknDic("c_メールアドレス"), "(?<ma>\S*?@pc.fw.rakuten.ne.jp)", "ma", System.Text.RegularExpressions.RegexOptions.IgnoreCase Or System.Text.RegularExpressions.RegexOptions.Compiled Or System.Text.RegularExpressions.RegexOptions.Singleline)
            End If


            ' The dictionary is converted for an insert, and the first generated code returned
            ' becomes the result.
            custCode = sqlClient.addNewRow(cl_rootData.e_localDbTables.t_注文者情報.ToString,
                                           cl_rootData.e_custmerMasCol.c_注文者コード.ToString,
                                           lordatix.hs_var.cnvDicToD2(jyouknDic, True, True), 1)(0)
        Else
            If jyouknDic.ContainsKey(cl_rootData.e_custmerMasCol.c_注文者コード.ToString) Then
                jyouknDic.Remove(cl_rootData.e_custmerMasCol.c_注文者コード.ToString)
            End If

            If jyouknDic.ContainsKey("c_メールアドレス") AndAlso lordatix.hs_regx.isMaches(jyouknDic("c_メールアドレス"), ".*?@.*?@", System.Text.RegularExpressions.RegexOptions.IgnoreCase Or System.Text.RegularExpressions.RegexOptions.Compiled Or System.Text.RegularExpressions.RegexOptions.Singleline) Then
                jyouknDic("c_メールアドレス") = lordatix.hs_regx.maches_GroupName(jyouknDic("c_メールアドレス"), "(?<ma>\S*?@pc.fw.rakuten.ne.jp)", "ma", System.Text.RegularExpressions.RegexOptions.IgnoreCase Or System.Text.RegularExpressions.RegexOptions.Compiled Or System.Text.RegularExpressions.RegexOptions.Singleline)
            End If


            ' For an existing customer, only the first matching code's row is updated with the
            ' remaining fields, even when several rows match.
            sqlClient.upDateRow(cl_rootData.e_localDbTables.t_注文者情報.ToString,
                                cl_rootData.e_custmerMasCol.c_注文者コード.ToString,
                                 res(0, 0), lordatix.hs_var.cnvDicToD2(jyouknDic, False, True))

            ' The code text must parse as an Integer, or CType throws.
            custCode = CType(res(0, 0), Integer)

        End If

        Return custCode
    End Function

    ''' <summary>
    ''' Finds an order matching every field in jyouknDic joined with "and". It updates the first
    ''' match or inserts a new row, and returns the order code either way.
    ''' </summary>
    Public Function getOrderData_op_new(ByRef sqlClient As lordatix.hs_sql_ins_var, ByVal jyouknDic As Dictionary(Of String, String)) As Integer
        Dim sql As String = lordatix.hs_var.cnvDicToSql(jyouknDic, "and")
        Dim conFirmVals(,) As String

        Dim res As Integer = -1

        ' An empty dictionary gives an empty condition, which is replaced by a match on order code
        ' -1, so the lookup never runs without a condition.
        If sql = "" Then
            sql = "c_注文情報コード=-1"
        End If

        conFirmVals = sqlClient.sql_dr_return(cl_rootData.e_localDbTables.t_注文情報.ToString,
                                              {cl_rootData.e_orderMasCol.c_注文情報コード.ToString},
                                              sql)
        If conFirmVals(0, 0) = "can" Then
            If jyouknDic.ContainsKey(cl_rootData.e_orderMasCol.c_注文情報コード.ToString) Then
                jyouknDic.Remove(cl_rootData.e_orderMasCol.c_注文情報コード.ToString)
            End If
            ' Add throws if the key already exists, so callers must not supply c_キャンセルフラグ or
            ' c_キャリア. New orders get cancel flag false and carrier 0, and mall code -1 only when
            ' none was given.
            jyouknDic.Add(cl_rootData.e_orderMasCol.c_キャンセルフラグ.ToString, "false")
            jyouknDic.Add(cl_rootData.e_orderMasCol.c_キャリア.ToString, "0")
            If Not jyouknDic.ContainsKey(cl_rootData.e_orderMasCol.c_モールコード.ToString) Then
                jyouknDic.Add(cl_rootData.e_orderMasCol.c_モールコード.ToString, "-1")
            End If

            res = sqlClient.addNewRow(cl_rootData.e_localDbTables.t_注文情報.ToString,
                                      cl_rootData.e_orderMasCol.c_注文情報コード.ToString,
                                      lordatix.hs_var.cnvDicToD2(jyouknDic, True, False), 1)(0)

        Else
            ' The code key is removed so the update does not try to rewrite the key column.
            If jyouknDic.ContainsKey(cl_rootData.e_orderMasCol.c_注文情報コード.ToString) Then
                jyouknDic.Remove(cl_rootData.e_orderMasCol.c_注文情報コード.ToString)
            End If

            sqlClient.upDateRow(cl_rootData.e_localDbTables.t_注文情報.ToString,
                        cl_rootData.e_orderMasCol.c_注文情報コード.ToString,
                        conFirmVals(0, 0),
                        lordatix.hs_var.cnvDicToD2(jyouknDic, False, True))

            res = CType(conFirmVals(0, 0), Integer)

        End If
        Return res
    End Function


    ''' <summary>
    ''' Does the same find-or-insert as getOrderData_op_new for the item master, but without the
    ''' empty-condition guard or default fields. The item code is returned.
    ''' </summary>
    Public Function getItemData_op_new(ByRef sqlClient As lordatix.hs_sql_ins_var, ByVal jyouknDic As Dictionary(Of String, String)) As Integer
        ' 商品存在チェック

        Dim sql As String = lordatix.hs_var.cnvDicToSql(jyouknDic, "and")
        Dim konfArray(,) As String
        Dim res As Integer = -1

        konfArray = sqlClient.sql_dr_return(cl_rootData.e_localDbTables.t_商品マスタ.ToString,
                                            {cl_rootData.e_itemMasCol.c_商品コード.ToString},
                                             sql)
        If konfArray(0, 0) = "can" Then
            If jyouknDic.ContainsKey(cl_rootData.e_itemMasCol.c_商品コード.ToString) Then
                jyouknDic.Remove(cl_rootData.e_itemMasCol.c_商品コード.ToString)
            End If

            res = sqlClient.addNewRow(cl_rootData.e_localDbTables.t_商品マスタ.ToString,
                                      cl_rootData.e_itemMasCol.c_商品コード.ToString,
                                      lordatix.hs_var.cnvDicToD2(jyouknDic, True, False), 1)(0)

        Else
            If jyouknDic.ContainsKey(cl_rootData.e_itemMasCol.c_商品コード.ToString) Then
                jyouknDic.Remove(cl_rootData.e_itemMasCol.c_商品コード.ToString)
            End If

            sqlClient.upDateRow(cl_rootData.e_localDbTables.t_商品マスタ.ToString,
                                cl_rootData.e_itemMasCol.c_商品コード.ToString,
                                konfArray(0, 0),
                                lordatix.hs_var.cnvDicToD2(jyouknDic, False, True))

            res = CType(konfArray(0, 0), Integer)

        End If
        Return res
    End Function

    ''' <summary>
    ''' Always inserts a new detail row and returns the first generated detail code.
    ''' </summary>
    Public Function setOrderDit(ByRef sqlClient As lordatix.hs_sql_ins_var, ByVal dic As Dictionary(Of String, String)) As Integer
        Return sqlClient.addNewRow(cl_rootData.e_localDbTables.t_注文詳細.ToString, cl_rootData.e_orderDitCol.c_注文詳細コード.ToString,
                                      lordatix.hs_var.cnvDicToD2(dic, True, False), 1)(0)
    End Function

    Public Function setFalseMail(ByRef sqlClient As lordatix.hs_sql_ins_var, ByVal dic As Dictionary(Of String, String)) As Integer


    End Function

    ''' <summary>
    ''' Loads mail addresses whose delete flag is 'false' into rootData and its dictionary, then
    ''' points rp_popServerIndex at the first row whose receiving flag is true.
    ''' </summary>
    Public Sub setRp_mailAdrrMasData(ByRef sqlClient As lordatix.hs_sql_ins_var)
        _ROOTDATA.rp_mailAdrrMasData = sqlClient.sql_dr_return_with_dictionsry(
                                             cl_rootData.e_localDbTables.t_メールアドレスマスタ.ToString,
                                             [Enum].GetNames(GetType(cl_rootData.e_mailAdrrMasCol)),
                                             cl_rootData.e_mailAdrrMasCol.c_メールアドレスコード,
                                             _ROOTDATA.rp_mailAdrrMasDataDic, cl_rootData.e_mailAdrrMasCol.c_削除フラグ.ToString & "='false'")

        ' The index is reset first, so an empty result or a table with no flagged row leaves it at
        ' -1.
        _ROOTDATA.rp_popServerIndex = -1

        If _ROOTDATA.rp_mailAdrrMasData(0, 0) = "can" Then
            Exit Sub
        End If

        Dim index As Integer = 0
        Dim isHit As Boolean = False
        ' The array is indexed by (column, row), so GetUpperBound(1) is the last row. With three
        ' rows flagged false, true, true, the loop stops at index 1.
        For index = 0 To _ROOTDATA.rp_mailAdrrMasData.GetUpperBound(1)
            If CType(_ROOTDATA.rp_mailAdrrMasData(cl_rootData.e_mailAdrrMasCol.c_受信用メールフラグ, index), Boolean) Then
                isHit = True
                Exit For
            End If
        Next

        ' Without a hit the loop has left index one past the last row, so it is only copied when a
        ' row was found.
        If isHit Then
            _ROOTDATA.rp_popServerIndex = index
        End If
    End Sub

    Public Sub setRp_mallMas(ByRef sqlClient As lordatix.hs_sql_ins_var)
        _ROOTDATA.rp_mallMasData = sqlClient.sql_dr_return(cl_rootData.e_localDbTables.t_モールマスタ.ToString,
                                                           [Enum].GetNames(GetType(cl_rootData.e_mallMasCol)),
                                                           cl_rootData.e_mailAdrrMasCol.c_削除フラグ.ToString & "='false'")

    End Sub


    Public Function getNonGetMallData_op_new(ByRef sqlClient As lordatix.hs_sql_ins_var, ByVal jyouknDic As Dictionary(Of String, String)) As Integer
        '取得失敗メールのデータを新規なら生成し成功すれば取得失敗メールコードを返し失敗なら-1を返す + DBも更新
        '取得失敗メールのデータ取得
        Dim jyouknDic2 As New Dictionary(Of String, String)(jyouknDic)
        ' The body and failure reason are left out of the lookup copy, so mails whose other fields
        ' match count as the same record. The original dictionary still carries both for the
        ' insert.
        jyouknDic2.Remove(cl_rootData.e_nonGetMailCol.c_本文.ToString)
        jyouknDic2.Remove(cl_rootData.e_nonGetMailCol.c_失敗理由.ToString)
        Dim sql As String = lordatix.hs_var.cnvDicToSql(jyouknDic2, "and")
        Dim conFirmVals(,) As String

        Dim res As Integer = -1

        conFirmVals = sqlClient.sql_dr_return(cl_rootData.e_localDbTables.t_取得失敗メール情報.ToString,
                                              {cl_rootData.e_nonGetMailCol.c_取得失敗メールコード.ToString},
                                              sql)
        If conFirmVals(0, 0) = "can" Then
            If jyouknDic.ContainsKey(cl_rootData.e_nonGetMailCol.c_取得失敗メールコード.ToString) Then
                jyouknDic.Remove(cl_rootData.e_nonGetMailCol.c_取得失敗メールコード.ToString)
            End If

            ' Only the insert path reads c_本文, and the key must be present or the indexer throws.
            ' getSqlString converts the body before it is stored.
            jyouknDic(cl_rootData.e_nonGetMailCol.c_本文.ToString) = lordatix.hs_var.getSqlString(jyouknDic(cl_rootData.e_nonGetMailCol.c_本文.ToString))

            ' Any exception from the insert is swallowed, leaving res at -1 as the failure result.
            Try
                res = sqlClient.addNewRow(cl_rootData.e_localDbTables.t_取得失敗メール情報.ToString,
                                          cl_rootData.e_nonGetMailCol.c_取得失敗メールコード.ToString,
                                          lordatix.hs_var.cnvDicToD2(jyouknDic, True, False), 1)(0)
            Catch ex As Exception

            End Try

        Else

            ' An existing record's code is returned as is, and unlike the other find methods no
            ' update is made.
            res = CType(conFirmVals(0, 0), Integer)

        End If
        Return res
    End Function

    ''' <summary>
    ''' Opens its own connection from CONSTRING_LOCALDB and disposes it in Finally. An exception
    ''' from creating, deleting or disposing returns False.
    ''' </summary>
    Public Function delNonGetMailData(ByVal nonGetMailCode As String) As Boolean
        Try

            Dim sqlClient As New lordatix.hs_sql_ins_var(My.Settings.CONSTRING_LOCALDB)
            Try
                sqlClient.delRow(cl_rootData.e_localDbTables.t_取得失敗メール情報.ToString,
                             cl_rootData.e_nonGetMailCol.c_取得失敗メールコード.ToString,
                             {nonGetMailCode})
            Finally
                sqlClient.Dispose()
            End Try
        Catch ex As Exception
            Return False
        End Try

        Return True
    End Function

    Public Function getUriage(ByVal orderCode As String, ByRef sqlClient As lordatix.hs_sql_ins_var) As Integer
        '注文コードごとのシメ金額
        Dim vals(,) As String = sqlClient.sql_dr_return(cl_rootData.e_localDbTables.t_注文詳細.ToString,
                                          [Enum].GetNames(GetType(cl_rootData.e_orderDitCol)),
                                          "c_注文情報コード=" & orderCode)
        ' An order with no detail rows totals 0.
        If vals(0, 0) = "can" Then
            Return 0
        End If
        Dim res As Integer = 0
        Dim ii As Integer = 0
        ' Sums the fourth column times the fifth column of each detail row, in e_orderDitCol
        ' order. Rows of 2×300 and 1×500 give 1100, and both values must parse as Integer.
        For ii = 0 To vals.GetUpperBound(1)
            res += CType(vals(3, ii), Integer) * CType(vals(4, ii), Integer)
        Next

        Return res

    End Function


End Class
