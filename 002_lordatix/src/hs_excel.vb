' Drives Excel through COM interop: one helper evaluates a worksheet formula, and the others write
' DataSet rows to a new workbook and save it. Each method creates its own hidden Excel instance,
' adds a workbook and works on its first sheet. In a Finally it closes the workbook without saving
' and quits Excel, so the instance is shut down even when a step throws. Export writes header rows
' first, then one row per selected record. The columns are chosen and ordered by a list of names,
' and some values are replaced by text looked up in a second DataSet.
Imports Microsoft.Office.Interop
Public Class hs_excel
    ''' <summary>
    ''' excel関数の実行を行う
    ''' </summary>
    ''' <param name="siki">実行したい関数</param>
    ''' <returns>実行結果</returns>
    Public Shared Function getFunctionInRange(ByVal siki As String) As String
        ' Puts "=" plus siki into A1 of a scratch sheet and reads the computed value back, so siki
        ' "SUM(1,2)" yields "3".
        Dim objExcelApp As Excel.Application
        Dim objWorkBook As Excel.Workbook = Nothing
        Dim objWorkSheet As Excel.Worksheet
        Dim result As String

        objExcelApp = New Excel.Application
        Try

            objWorkBook = objExcelApp.Workbooks.Add
            objWorkSheet = objWorkBook.Worksheets(1)

            objWorkSheet.Range("A1").Value = "=" + siki
            result = objWorkSheet.Range("A1").Value

        Finally
            If objWorkBook IsNot Nothing Then objWorkBook.Close(False)
            objExcelApp.Quit()
        End Try

        objWorkSheet = Nothing
        objWorkBook = Nothing
        objExcelApp = Nothing

        ' Dropping the references and forcing a collection lets the COM wrappers be released so
        ' the Excel process can end.
        System.GC.Collect()

        Return result

    End Function
    ''' <param name="path">出力先パス（エクセルファイル名）</param>
    ''' <param name="ds">出力データ</param>
    ''' <param name="table_name">出力テーブル名</param>
    ''' <param name="j_c_name">フィルタかける。カラム名</param>
    ''' <param name="j_c_val">フィルタかける。値</param>
    ''' <param name="culum">出力対象カラム名の配列</param>
    ''' <param name="begin_c">開始列</param>
    ''' <param name="begin_r">開始行</param>
    ''' <param name="headr">ヘッダー出力あり。独自出力</param>
    ''' <param name="okikaesaki_ds">置き換え先のデータ</param>
    ''' <param name="okikaesaki_tablename">置き換え先テーブル名</param>
    ''' <param name="okikae_c">ヘッダー、置き換え先検索キー、取得するカラム　例）okikae_c(0,0)=５５（置き換え対象カラム）okikae_c(0,x)=置き換え先検索キー'
    ''' okikae_c(0,x)...に置き換える値</param>
    ''' <param name="okikae">１次元目置き換え対象カラム、２次元目置き換え先検索キー</param>
    Public Shared Function excel_table_out(ByVal path As String, ByVal ds As DataSet, ByVal table_name As String, ByVal j_c_name As String, ByVal j_c_val As Integer, _
                                           ByVal culum() As String, ByVal begin_c As Integer, ByVal begin_r As Integer, ByVal headr(,) As String, _
                                           okikaesaki_ds As DataSet, ByVal okikaesaki_tablename As String, ByVal okikae_c(,) As String, ByVal okikae(,) As String)
        ' Cells(k, j) is row k, column j, both 1-based. headr is written one sheet row per
        ' first-dimension index from begin_r and begin_c, and data starts on the row after the
        ' last header row: begin_r 1 with two header rows puts the first record on row 3.
        Dim oExcel As New Excel.Application
        Dim oBook As Excel.Workbook = Nothing
        Dim oSheet As Excel.Worksheet
        Try
            '新規Excelブックを追加
            oBook = oExcel.Workbooks.Add
            'Sheet1を操作対象とする
            oSheet = oBook.Worksheets(1)
            'Excelを表示しない(処理を高速化する)
            oExcel.Visible = False

            Dim i, j, k, m, n As Integer, l_moji As String
            j = begin_c
            k = begin_r
            Dim chk_okikae As Integer '高速化
            Dim ds_exc As DataSet
            ds_exc = ds
            For i = 0 To headr.GetUpperBound(0)
                For j1 = 0 To headr.GetUpperBound(1)
                    oSheet.Cells(k, j).Value = headr(i, j1)
                    j = j + 1
                Next
                j = begin_c
                k = k + 1
            Next

            j = begin_c
            ' Only rows whose j_c_name value equals j_c_val are written, each on its own sheet
            ' row.
            For i = 0 To ds_exc.Tables(table_name).Rows.Count - 1
                If ds_exc.Tables(table_name).Rows(i).Item(j_c_name) = j_c_val Then
                    ' Columns appear in culum order; a name not found in the table writes nothing
                    ' and does not advance j, so later columns shift left.
                    For m = 0 To culum.GetUpperBound(0)
                        For k1 = 0 To ds_exc.Tables(table_name).Columns.Count - 1
                            If culum(m) = ds_exc.Tables(table_name).Columns(k1).ColumnName Then
                                l_moji = ""
                                chk_okikae = 0
                                ' Exit For leaves n on the okikae row that names this column,
                                ' which the lookup below reads through okikae(n, 1) and
                                ' okikae_c(n, …).
                                For n = 0 To okikae.GetUpperBound(0)
                                    If culum(m) = okikae(n, 0) Then
                                        'オレだよぉ
                                        chk_okikae = 1
                                        Exit For
                                    End If
                                Next
                                If chk_okikae = 1 Then
                                    ' Every lookup row whose okikae(n, 1) column equals the value
                                    ' adds its okikae_c(n, 0…) columns. l_moji is not reset
                                    ' between matching rows, so several matches are joined in one
                                    ' cell; no match leaves the cell empty.
                                    For i1 = 0 To okikaesaki_ds.Tables(okikaesaki_tablename).Rows.Count - 1
                                        If okikaesaki_ds.Tables(okikaesaki_tablename).Rows(i1).Item(okikae(n, 1)) = ds_exc.Tables(table_name).Rows(i).Item(ds_exc.Tables(table_name).Columns(k1).ColumnName) Then
                                            For j1 = 0 To okikae_c.GetUpperBound(1)
                                                l_moji = l_moji & okikaesaki_ds.Tables(okikaesaki_tablename).Rows(i1).Item(okikae_c(n, j1))
                                                oSheet.Cells(k, j).Value = l_moji
                                            Next
                                        End If
                                    Next
                                Else
                                    oSheet.Cells(k, j).Value = ds_exc.Tables(table_name).Rows(i).Item(ds_exc.Tables(table_name).Columns(k1).ColumnName)
                                End If

                                j = j + 1
                                Exit For
                            End If
                        Next
                    Next
                    j = begin_c
                    k = k + 1
                End If
            Next
            ' With alerts off, SaveAs overwrites an existing file at path without a prompt.
            oExcel.DisplayAlerts = False
            oSheet.SaveAs(path)
        Finally
            oSheet = Nothing
            If oBook IsNot Nothing Then oBook.Close(False)
            oBook = Nothing
            oExcel.Quit()
            oExcel = Nothing
        End Try
        ' Always returns 0; failures surface as exceptions after the Finally has shut Excel down.
        Return 0
    End Function

    'Excel出力 期間指定
    Public Shared Function excel_table_out(ByVal path As String, ByVal ds As DataSet, ByVal table_name As String, ByVal j_c_name As String, ByVal j_c_val As Integer, _
                                           ByVal culum() As String, ByVal begin_c As Integer, ByVal begin_r As Integer, ByVal headr(,) As String, _
                                           okikaesaki_ds As DataSet, ByVal okikaesaki_tablename As String, ByVal okikae_c(,) As String, ByVal okikae(,) As String, _
                                           ByVal j_dai1 As DateTime, ByVal j_dai2 As DateTime, ByVal j_day_c_name As String)
        ' Same export as the overload above, with one more row filter on a date column.
        Dim oExcel As New Excel.Application
        Dim oBook As Excel.Workbook = Nothing
        Dim oSheet As Excel.Worksheet
        Try
            '新規Excelブックを追加
            oBook = oExcel.Workbooks.Add
            'Sheet1を操作対象とする
            oSheet = oBook.Worksheets(1)
            'Excelを表示しない(処理を高速化する)
            oExcel.Visible = False

            Dim i, j, k, m, n As Integer, l_moji As String
            j = begin_c
            k = begin_r
            Dim chk_okikae As Integer '高速化
            Dim ds_exc As DataSet
            ds_exc = ds
            For i = 0 To headr.GetUpperBound(0)
                For j1 = 0 To headr.GetUpperBound(1)
                    oSheet.Cells(k, j).Value = headr(i, j1)
                    j = j + 1
                Next
                j = begin_c
                k = k + 1
            Next

            j = begin_c
            For i = 0 To ds_exc.Tables(table_name).Rows.Count - 1
                ' A row is kept only when its j_c_name value equals j_c_val and its j_day_c_name
                ' value lies strictly between j_dai1 and j_dai2, so rows dated exactly on either
                ' bound are left out.
                If (ds_exc.Tables(table_name).Rows(i).Item(j_c_name) = j_c_val) And (j_dai1 < ds_exc.Tables(table_name).Rows(i).Item(j_day_c_name)) And (ds_exc.Tables(table_name).Rows(i).Item(j_day_c_name) < j_dai2) Then
                    For m = 0 To culum.GetUpperBound(0)
                        For k1 = 0 To ds_exc.Tables(table_name).Columns.Count - 1
                            If culum(m) = ds_exc.Tables(table_name).Columns(k1).ColumnName Then
                                l_moji = ""
                                chk_okikae = 0
                                For n = 0 To okikae.GetUpperBound(0)
                                    If culum(m) = okikae(n, 0) Then
                                        'オレだよぉ
                                        chk_okikae = 1
                                        Exit For
                                    End If
                                Next
                                If chk_okikae = 1 Then
                                    For i1 = 0 To okikaesaki_ds.Tables(okikaesaki_tablename).Rows.Count - 1
                                        If okikaesaki_ds.Tables(okikaesaki_tablename).Rows(i1).Item(okikae(n, 1)) = ds_exc.Tables(table_name).Rows(i).Item(ds_exc.Tables(table_name).Columns(k1).ColumnName) Then
                                            For j1 = 0 To okikae_c.GetUpperBound(1)
                                                l_moji = l_moji & okikaesaki_ds.Tables(okikaesaki_tablename).Rows(i1).Item(okikae_c(n, j1))
                                                oSheet.Cells(k, j).Value = l_moji
                                            Next
                                        End If
                                    Next
                                Else
                                    oSheet.Cells(k, j).Value = ds_exc.Tables(table_name).Rows(i).Item(ds_exc.Tables(table_name).Columns(k1).ColumnName)
                                End If

                                j = j + 1
                                Exit For
                            End If
                        Next
                    Next
                    j = begin_c
                    k = k + 1
                End If
            Next
            oExcel.DisplayAlerts = False
            oSheet.SaveAs(path)
        Finally
            oSheet = Nothing
            If oBook IsNot Nothing Then oBook.Close(False)
            oBook = Nothing
            oExcel.Quit()
            oExcel = Nothing
        End Try
        Return 0
    End Function
End Class
