' Lets the user resolve a store name missing from the mall master, either by giving that name to
' an existing store of the same mall type or by registering it as a new store. The caller must
' fill the public fields before Load runs, because Load reads the master array and root data.
' Execute leaves the chosen store code in _resStoreCode, reloads the master and closes the form.
Option Explicit On
Imports lordatix

Public Class f_autoStoreName

    '*******************************************************************************
    '機能：未登録の店舗データを検出した時のフォーム
    '引数：

    '返り値：

    '*******************************************************************************
    Public _unkStoreName As String = ""             '未登録店舗名
    Public _mallTypeCode As String = ""             'モール種類コード
    Public _sqlClient As hs_sql_ins_var
    ''' <summary>
    ''' Each store is one index of the second dimension: row 0 is the key code, row 2 the display
    ''' name, row 3 the mall type code and row 4 a flag read with CBool.
    ''' </summary>
    Public _mallMas As String(,)
    Public cli_localDbOper As cl_localDbOper
    Public _rootData As cl_rootData

    ''' <summary>
    ''' Stays empty if the form closes without executing or with neither option checked.
    ''' </summary>
    Public _resStoreCode As String = ""

    Private Sub f_autoStoreName_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        '   店舗マスタ読込成功
        If Not Information.IsNothing(_mallMas) AndAlso _mallMas(0, 0) <> "can" Then

            '   店舗マスタを抽出
            For iLp As Integer = 0 To _mallMas.GetUpperBound(1)
                '   該当モール種類コードでなければスキップ
                If Not CBool(_mallMas(4, iLp)) AndAlso _mallTypeCode = _mallMas(3, iLp) Then
                Else
                    Continue For
                End If
                '   該当モール種類コードの店舗をコンボボックスに表示
                Dim storeData As New hs_structure.valAndDispValItem(_mallMas(0, iLp), _mallMas(2, iLp))
                cb_sotreName.Items.Add(storeData)
            Next

            '   コンボボックスを先頭選択
            Try
                ' Setting index 0 on an empty combo box throws, so when no store matches, the form
                ' switches to add-new and disables the rename choice.
                cb_sotreName.SelectedIndex = 0
            Catch ex As Exception
                rb_addNewStoreName.Checked = True
                rb_chengStoreName.Enabled = False
                GroupBox1.Enabled = False
            End Try
        End If

        '   ラベル更新
        la_storeName.Text = "検出した店舗名：" + _unkStoreName
        ' The dictionary maps the mall type code to a column index, and row 1 of that column is
        ' the label text; an unknown code throws here.
        la_mallType.Text = "モール：" + _rootData.rp_mallTypeMasData(1, CInt(_rootData.rp_mallTypeMasDataDic(_mallTypeCode)))
    End Sub

    '*******************************************************************************
    '機能：終了
    '引数：

    '返り値：

    '*******************************************************************************
    Private Sub bt_close_Click(sender As System.Object, e As System.EventArgs) Handles bt_close.Click
        Me.Close()
    End Sub

    '*******************************************************************************
    '機能：実行
    '引数：

    '返り値：

    '*******************************************************************************
    Private Sub bt_upData_Click(sender As System.Object, e As System.EventArgs) Handles bt_upData.Click

        Dim backPressBt As Boolean = False
        Dim setValArr(,) As String
        Dim whereValArr(,) As String
        ' The first checked option wins; with neither checked, nothing is written, but the master
        ' is still reloaded.
        Select Case True
            Case rb_chengStoreName.Checked          '既存店舗の店舗名を変更

                '   エラーチェック
                If Information.IsNothing(cb_sotreName.SelectedItem) OrElse
                    cb_sotreName.SelectedItem.ToString = "" Then

                    MsgBox("店舗名を変更する店舗を選択してください。")
                    Exit Sub
                End If

                '   選択されている店舗コード
                _resStoreCode = CType(cb_sotreName.SelectedItem, hs_structure.valAndDispValItem).Id

                '   書き込みデータ作成
                ReDim setValArr(1, 0)
                setValArr(0, 0) = cl_rootData.e_mallMasCol.c_店舗名.ToString
                setValArr(1, 0) = _unkStoreName

                '   SQL文実行
                _sqlClient.upDateRow(cl_rootData.e_localDbTables.t_モールマスタ.ToString,
                                     cl_rootData.e_mallMasCol.c_モールコード.ToString,
                                     _resStoreCode,
                                     setValArr)

            Case rb_addNewStoreName.Checked         '新規店舗として追加
                ' Unlike the rename path, each value here is a quoted SQL literal with apostrophes
                ' doubled, so A'B becomes 'A''B'.
                ReDim setValArr(1, 3)
                setValArr(0, 0) = cl_rootData.e_mallMasCol.c_モール管理名.ToString
                setValArr(1, 0) = "'" + Replace(_unkStoreName, "'", "''") + "管理名'"
                setValArr(0, 1) = cl_rootData.e_mallMasCol.c_モール種類コード.ToString
                setValArr(1, 1) = "'" + Replace(_mallTypeCode, "'", "''") + "'"
                setValArr(0, 2) = cl_rootData.e_mallMasCol.c_削除フラグ.ToString
                setValArr(1, 2) = "'false'"
                setValArr(0, 3) = cl_rootData.e_mallMasCol.c_店舗名.ToString
                setValArr(1, 3) = "'" + Replace(_unkStoreName, "'", "''") + "'"

                '   マスタに追加
                _resStoreCode = _sqlClient.addNewRow(cl_rootData.e_localDbTables.t_モールマスタ.ToString,
                                                     cl_rootData.e_mallMasCol.c_モールコード.ToString,
                                                     setValArr,
                                                     1)(0).ToString
        End Select

        '   店舗、モール種類固有データを更新
        cli_localDbOper.setRp_mallMas(_sqlClient)

        '   終了
        Me.Close()
    End Sub
End Class
