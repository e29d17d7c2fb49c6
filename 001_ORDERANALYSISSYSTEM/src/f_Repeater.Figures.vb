Option Explicit On
Option Strict On
Imports lordatix
Imports lordatix.hs_day
Imports lordatix.hs_math
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class f_Repeater
    Inherits System.Windows.Forms.Form


    Public Function getDateClass(ByVal storeCode As String, ByVal stertDay_syukei As Date, ByVal endDay_syukei As Date, ByVal stertDay_taisyou As Date, ByVal endDay_taisyou As Date, ByRef sqlClient As lordatix.hs_sql_ins_var, Optional ByVal isMustMonth As Boolean = False, Optional ByVal isBasic As Boolean = False) As cl_repeaterData


        Dim result As New cl_repeaterData

        stertDay_syukei = getDayStartEndBySmallDateTime(stertDay_syukei)(0)
        endDay_syukei = getDayStartEndBySmallDateTime(endDay_syukei)(1)
        stertDay_taisyou = getDayStartEndBySmallDateTime(stertDay_taisyou)(0)
        endDay_taisyou = getDayStartEndBySmallDateTime(endDay_taisyou)(1)
        result._period_start = stertDay_syukei
        result._period_end = endDay_syukei

        Dim getSql As String = ""

        If isBasic = True Then
            getSql = "c_年月='" & stertDay_syukei.ToString("Y") & "' and c_モールコード=" & storeCode & " and c_リピーターと判断しない時間間隔=" & nm_repSpan.Value & " and c_離脱者と判断する時間間隔=" & nm_reidatuSpan.Value
        Else
            If cb_calcTani.SelectedItem.ToString = "日" AndAlso isMustMonth = False Then
                getSql = "c_年月='" & stertDay_syukei.ToString("D") & "' and c_モールコード=" & storeCode & " and c_リピーターと判断しない時間間隔=" & nm_repSpan.Value & " and c_離脱者と判断する時間間隔=" & nm_reidatuSpan.Value
            Else
                getSql = "c_年月='" & stertDay_syukei.ToString("D") & " ～ " & endDay_syukei.ToString("D") & "' and c_モールコード=" & storeCode & " and c_リピーターと判断しない時間間隔=" & nm_repSpan.Value & " and c_離脱者と判断する時間間隔=" & nm_reidatuSpan.Value
            End If
        End If

        Dim dbData As String(,) = sqlClient.sql_dr_return(cl_rootData.e_localDbTables.t_計算済みデータ.ToString, System.Enum.GetNames(GetType(cl_rootData.e_calcdData)), getSql)

        Dim isToday As Boolean = False
        If getFdateLdate(stertDay_syukei)(0) = getFdateLdate(Today)(0) Then
            isToday = True
        End If

        If dbData(0, 0) = "can" OrElse isToday = True OrElse _limMode = True Then

            'ユニーク全顧客数
            result._allCustomerCount = sqlClient.getDistinctData(cl_rootData.e_localDbTables.t_注文情報.ToString, cl_rootData.e_orderMasCol.c_注文者コード.ToString, _limitSqlCommand & "c_キャンセルフラグ='false' and c_注文日時>='" & stertDay_taisyou & "' and c_注文日時<='" & endDay_taisyou & "' and c_モールコード=" & storeCode).Count

            '注文数
            result._orderCount = sqlClient.sql_count_int(cl_rootData.e_localDbTables.t_注文情報.ToString, _limitSqlCommand & "c_キャンセルフラグ='false' and c_注文日時>='" & stertDay_taisyou & "' and c_注文日時<='" & endDay_taisyou & "' and c_モールコード=" & storeCode)

            'CUSTOMER_IDと初回購入日時のDicを作成（不要）
            Dim firstMtime_dic As New Dictionary(Of String, String)

            Dim getDs As String(,) = sqlClient.sql_dr_return(cl_rootData.e_localDbTables.t_注文情報.ToString, System.Enum.GetNames(GetType(cl_rootData.e_orderMasCol)), _limitSqlCommand & "c_キャンセルフラグ='false' and c_注文日時>='" & getDayStartEndBySmallDateTime(stertDay_syukei)(0) & "' and c_注文日時<='" & getDayStartEndBySmallDateTime(endDay_syukei)(1) & "' and c_モールコード=" & storeCode)

            Dim loopCnt As Integer = 0

            Dim newCust As New List(Of String)
            Dim reUsersArray As New List(Of String)
            Dim tmpCount As Integer = 0

            If getDs(0, 0) = "can" Then Return result

            Dim orderCount As Integer = 0
            Dim orderCount_After As Integer = 0
            Dim isRep As Boolean = False

            Dim uriageInt_rep As Integer = 0
            Dim uriageInt_new As Integer = 0
            Dim orderCount_repCustomer As Integer = 0
            Dim orderCount_newCustomer As Integer = 0


            For loopCnt = 0 To getDs.GetUpperBound(1)
                isRep = False

                orderCount = sqlClient.sql_count_int(cl_rootData.e_localDbTables.t_注文情報.ToString, _limitSqlCommand & "c_キャンセルフラグ='false' and c_注文日時>='" & getDayStartEndBySmallDateTime(stertDay_taisyou)(0) & "' and c_注文日時<='" & getDs(4, loopCnt) & "' and c_モールコード=" & storeCode & " and c_注文者コード=" & getDs(2, loopCnt))

                If orderCount > 1 AndAlso nm_repSpan.Value <> 0 Then
                    orderCount_After = sqlClient.sql_count_int(cl_rootData.e_localDbTables.t_注文情報.ToString, _limitSqlCommand & "c_キャンセルフラグ='false' and c_注文日時>='" & DateAdd(DateInterval.Hour, CDbl(-nm_repSpan.Value), CDate(getDs(4, loopCnt))) & "' and c_注文日時<'" & getDs(4, loopCnt) & "' and c_モールコード=" & storeCode & " and c_注文者コード=" & getDs(2, loopCnt))

                    If orderCount_After <> 0 Then
                        orderCount = orderCount - orderCount_After
                    End If
                End If

                If Not (orderCount > 1 AndAlso isRep = False) Then

                    '新規だったら
                    If newCust.Contains(getDs(2, loopCnt)) = False Then
                        newCust.Add(getDs(2, loopCnt))
                    End If

                    orderCount_newCustomer += 1
                    uriageInt_new += _mainForm.cli_localDbOper.getUriage(getDs(0, loopCnt), sqlClient)

                Else

                    If reUsersArray.Contains(getDs(2, loopCnt)) = False Then
                        reUsersArray.Add(getDs(2, loopCnt))
                    End If

                    orderCount_repCustomer += 1
                    uriageInt_rep += _mainForm.cli_localDbOper.getUriage(getDs(0, loopCnt), sqlClient)

                End If
            Next

            '新規：
            result._newCustomerCount = newCust.Count
            'リピーター数
            result._repCustomerCount = reUsersArray.Count

            loopCnt = 0
            tmpCount = 0
            Dim ary As New List(Of String)

            'CUSTOMER_IDと初回購入日時のDicを作成（不要）
            Dim fMt As New Dictionary(Of String, String)

            Dim getDs2 As String(,) = sqlClient.sql_dr_return(cl_rootData.e_localDbTables.t_注文情報.ToString, System.Enum.GetNames(GetType(cl_rootData.e_orderMasCol)), _limitSqlCommand & "c_キャンセルフラグ='false' and c_注文日時>='" & getDayStartEndBySmallDateTime(stertDay_taisyou)(0) & "' and c_注文日時<='" & getDayStartEndBySmallDateTime(endDay_taisyou)(1) & "' and c_モールコード=" & storeCode)
            If getDs2(0, 0) = "can" Then
                result._limitRepCustomerCount = 0
            Else
                For loopCnt = 0 To getDs2.GetUpperBound(1)
                    isRep = False
                    orderCount = sqlClient.sql_count_int(cl_rootData.e_localDbTables.t_注文情報.ToString, _limitSqlCommand & "c_キャンセルフラグ='false' and c_注文日時>='" & getDayStartEndBySmallDateTime(stertDay_taisyou)(0) & "' and c_注文日時<'" & DateAdd(DateInterval.Hour, -CDbl(nm_repSpan.Value), CDate(getDs2(4, loopCnt))) & "' and c_モールコード=" & storeCode & " and c_注文者コード=" & getDs2(2, loopCnt))

                    If orderCount >= 1 Then
                        tmpCount = tmpCount + 1

                        If ary.Contains(getDs2(2, loopCnt)) = False Then ary.Add(getDs2(2, loopCnt))
                    End If

                Next

                If tmpCount = 0 Then
                    result._limitRepCustomerCount = 0
                Else
                    result._limitRepCustomerCount = CSng(ToHalfAdjust(tmpCount / ary.Count, 1))
                End If


            End If


            'ユニーク離脱客
            Dim reid_tImei As New List(Of String)

            Dim reidDs As String(,) = sqlClient.sql_dr_return(cl_rootData.e_localDbTables.t_注文情報.ToString, System.Enum.GetNames(GetType(cl_rootData.e_orderMasCol)), _limitSqlCommand & "c_キャンセルフラグ='false' and c_注文日時>='" & DateAdd(DateInterval.Month, -CDbl(nm_reidatuSpan.Value), getDayStartEndBySmallDateTime(stertDay_syukei)(0)) & "' and c_注文日時<='" & DateAdd(DateInterval.Month, -CDbl(nm_reidatuSpan.Value), getDayStartEndBySmallDateTime(endDay_syukei)(1)) & "' and c_モールコード=" & storeCode)

            Dim reid_Count As Integer = 0
            Dim tmpCnt As Integer = 0

            If reidDs(0, 0) <> "can" Then
                For tmpCnt = 0 To reidDs.GetUpperBound(1)
                    isRep = False
                    orderCount = sqlClient.sql_count_int(cl_rootData.e_localDbTables.t_注文情報.ToString, _limitSqlCommand & "c_キャンセルフラグ='false' and c_注文日時>='" & getDayStartEndBySmallDateTime(stertDay_taisyou)(0) & "' and c_注文日時<'" & DateAdd(DateInterval.Hour, -CDbl(nm_repSpan.Value), CDate(reidDs(4, tmpCnt))) & "' and c_モールコード=" & storeCode & " and c_注文者コード=" & reidDs(2, tmpCnt))

                    If orderCount >= 1 Then

                        reid_Count = sqlClient.sql_count_int(cl_rootData.e_localDbTables.t_注文情報.ToString, _limitSqlCommand & "c_キャンセルフラグ='false' and c_注文日時>'" & CDate(reidDs(4, tmpCnt)) & "' and c_注文日時<'" & getDayStartEndBySmallDateTime(endDay_syukei)(1) & "' and c_モールコード=" & storeCode & " and c_注文者コード=" & reidDs(2, tmpCnt))

                        If reid_Count <= 0 Then
                            If reid_tImei.Contains(reidDs(2, tmpCnt)) = False Then reid_tImei.Add(reidDs(2, tmpCnt))
                        End If

                    End If
                Next
            End If


            result._newCustomerOrderCount = orderCount_newCustomer
            result._repCustomerOrderCount = orderCount_repCustomer

            If result._allCustomerCount <> 0 Then
                result._repeatRate = CSng(ToHalfAdjust((reUsersArray.Count / result._allCustomerCount) * 100, 1))
            Else
                result._repeatRate = 0
            End If


            result._uriage_newCustomer = uriageInt_new
            result._uriage_repCustomer = uriageInt_rep


            If orderCount_newCustomer = 0 Then
                result._kyakutanka_newCustomer = 0
            Else
                result._kyakutanka_newCustomer = CInt(ToHalfAdjust(uriageInt_new / orderCount_newCustomer, 0))
            End If
            If orderCount_repCustomer = 0 Then
                result._kyakutanka_repCustomer = 0
            Else
                result._kyakutanka_repCustomer = CInt(ToHalfAdjust(uriageInt_rep / orderCount_repCustomer, 0))
            End If

            'すでにあった場合違うところにデータ入れる
            If dbData(0, 0) <> "can" Then
                result._dbSet_riekiritu = dbData(12, 0)
            End If

            result._ridatuCustomerCount = reid_tImei.Count

        Else

            result._repeatRate = CSng(dbData(4, 0))
            result._repCustomerCount = CInt(dbData(5, 0))
            result._limitRepCustomerCount = CSng(dbData(6, 0))
            result._newCustomerCount = CInt(dbData(7, 0))

            result._uriage_newCustomer = CInt(dbData(21, 0))
            result._uriage_repCustomer = CInt(dbData(22, 0))
            result._kyakutanka_newCustomer = CInt(dbData(23, 0))
            result._kyakutanka_repCustomer = CInt(dbData(24, 0))

            result._dbSet_riekiritu = dbData(12, 0)

            result._repUriagemikomi = CInt(dbData(25, 0))
            result._maxUriagemikomi = CInt(dbData(26, 0))
            result._maxRieki = CInt(dbData(27, 0))
            result._riekiByOrder = CInt(dbData(28, 0))

            result._ridatuCustomerCount = CInt(dbData(31, 0))


        End If

        Return result

    End Function

    Public Sub setDgData(ByVal repDataList As List(Of cl_repeaterData))

        Me.dg_data.Rows.Clear()
        chgDgCol(e_dgDispType.詳細表示)
        With Me.dg_data
            Dim tmpRowC As DataGridViewRow
            Dim rowList As New List(Of DataGridViewRow)
            Dim loopCnt As Integer = 0
            For Each tmpRepData As cl_repeaterData In repDataList
                '初期化
                tmpRowC = New DataGridViewRow
                tmpRowC.CreateCells(dg_data)

                tmpRowC.Height = dg_data.RowTemplate.Height

                If cb_calcTani.SelectedItem.ToString = "日" Then
                    tmpRowC.Cells(0).Value = tmpRepData._period_start.ToString("D")
                Else
                    tmpRowC.Cells(0).Value = tmpRepData._period_start.ToString("D") & " ～ " & tmpRepData._period_end.ToString("D")
                End If

                '集計期間中のリピート率
                tmpRowC.Cells(1).Value = tmpRepData._repeatRate
                '注文数
                tmpRowC.Cells(2).Value = tmpRepData._orderCount
                '全顧客数
                tmpRowC.Cells(3).Value = tmpRepData._allCustomerCount
                'リピーター数
                tmpRowC.Cells(4).Value = tmpRepData._repCustomerCount
                '集計期間内に注文のあった新規顧客数
                tmpRowC.Cells(5).Value = tmpRepData._newCustomerCount
                'リピーターの平均購入回数
                tmpRowC.Cells(6).Value = tmpRepData._limitRepCustomerCount

                rowList.Add(tmpRowC)
            Next

            .Rows.AddRange(rowList.ToArray)
        End With
    End Sub

    Public Sub setDgData_simple(ByVal repData As cl_repeaterData)

        Me.dg_data.Rows.Clear()
        chgDgCol(e_dgDispType.簡易表示)
        With Me.dg_data
            Dim tmpRowC As DataGridViewRow
            Dim dgBt As DataGridViewButtonCell
            Dim rowList As New List(Of DataGridViewRow)
            Dim loopCnt As Integer = 0

            tmpRowC = New DataGridViewRow
            tmpRowC.CreateCells(dg_data)
            tmpRowC.Height = dg_data.RowTemplate.Height
            tmpRowC.Cells(0).Value = "▼ 集計期間 " & repData._period_start.ToString("D") & " ～ " & repData._period_end.ToString("D") & " ▼"
            tmpRowC.Cells(2).Value = ""
            tmpRowC.Cells(3).Value = ""
            tmpRowC.DefaultCellStyle.ForeColor = Color.White
            tmpRowC.DefaultCellStyle.BackColor = Color.Gray
            tmpRowC.Cells(0).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            tmpRowC.ReadOnly = True
            rowList.Add(tmpRowC)

            tmpRowC = New DataGridViewRow
            tmpRowC.CreateCells(dg_data)
            tmpRowC.Height = dg_data.RowTemplate.Height
            tmpRowC.Cells(0).Value = "リピート率"
            tmpRowC.Cells(1).Value = repData._repeatRate
            tmpRowC.Cells(2).Value = "％"
            tmpRowC.Cells(3).Value = "集計期間中のリピート率、全客中何％の顧客がもう一回買うかという値。"
            tmpRowC.ReadOnly = True
            rowList.Add(tmpRowC)

            tmpRowC = New DataGridViewRow
            tmpRowC.CreateCells(dg_data)
            tmpRowC.Height = dg_data.RowTemplate.Height
            tmpRowC.Cells(0).Value = "リピーター人数"
            tmpRowC.Cells(1).Value = repData._repCustomerCount
            tmpRowC.Cells(2).Value = "人"
            tmpRowC.Cells(3).Value = "集計期間内に注文のあったリピーター数。"
            tmpRowC.ReadOnly = True
            rowList.Add(tmpRowC)

            tmpRowC = New DataGridViewRow
            tmpRowC.CreateCells(dg_data)
            tmpRowC.Height = dg_data.RowTemplate.Height
            tmpRowC.Cells(0).Value = "リピーターの平均購入回数"
            tmpRowC.Cells(1).Value = repData._limitRepCustomerCount
            tmpRowC.Cells(2).Value = "回"
            tmpRowC.Cells(3).Value = "対象期間内のリピーターの平均購入回数（初回注文は回数に含みません）。"
            tmpRowC.ReadOnly = True
            rowList.Add(tmpRowC)

            tmpRowC = New DataGridViewRow
            tmpRowC.CreateCells(dg_data)
            tmpRowC.Height = dg_data.RowTemplate.Height
            tmpRowC.Cells(0).Value = "集計期間内に注文のあった新規顧客数"
            tmpRowC.Cells(1).Value = repData._newCustomerCount
            tmpRowC.Cells(2).Value = "人"
            tmpRowC.Cells(3).Value = "集計期間内に注文のあった新規顧客数。"
            tmpRowC.ReadOnly = True
            rowList.Add(tmpRowC)

            tmpRowC = New DataGridViewRow
            tmpRowC.CreateCells(dg_data)
            tmpRowC.Height = dg_data.RowTemplate.Height
            tmpRowC.Cells(0).Value = "▼更に詳しく分析する▼ (RMSから下記データを入力すると、更に詳しく分析可能です。集計期間を合わせたデータを入力して下さい。)"
            tmpRowC.Cells(1).Value = ""
            tmpRowC.Cells(2).Value = ""
            tmpRowC.Cells(3).Value = ""
            tmpRowC.DefaultCellStyle.ForeColor = Color.White
            tmpRowC.DefaultCellStyle.BackColor = Color.Gray
            tmpRowC.Cells(0).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            tmpRowC.ReadOnly = True
            rowList.Add(tmpRowC)

            tmpRowC = New DataGridViewRow
            tmpRowC.CreateCells(dg_data)
            tmpRowC.Height = dg_data.RowTemplate.Height
            tmpRowC.Cells(0).Value = "売上"
            tmpRowC.Cells(1).Value = ""
            tmpRowC.Cells(2).Value = "円"
            tmpRowC.Cells(3).Value = "RMSから同じ集計期間の売上を入力して下さい。"
            tmpRowC.Cells(1).Style.BackColor = Color.Pink
            tmpRowC.Cells(0).ReadOnly = True
            tmpRowC.Cells(2).ReadOnly = True
            tmpRowC.Cells(3).ReadOnly = True
            tmpRowC.Cells(1).ReadOnly = False
            rowList.Add(tmpRowC)

            tmpRowC = New DataGridViewRow
            tmpRowC.CreateCells(dg_data)
            tmpRowC.Height = dg_data.RowTemplate.Height
            tmpRowC.Cells(0).Value = "アクセス人数"
            tmpRowC.Cells(1).Value = ""
            tmpRowC.Cells(2).Value = "人"
            tmpRowC.Cells(3).Value = "RMSから同じ集計期間のアクセス人数を入力して下さい。"
            tmpRowC.Cells(1).Style.BackColor = Color.Pink
            tmpRowC.Cells(0).ReadOnly = True
            tmpRowC.Cells(2).ReadOnly = True
            tmpRowC.Cells(3).ReadOnly = True
            tmpRowC.Cells(1).ReadOnly = False
            rowList.Add(tmpRowC)

            tmpRowC = New DataGridViewRow
            tmpRowC.CreateCells(dg_data)
            tmpRowC.Height = dg_data.RowTemplate.Height
            tmpRowC.Cells(0).Value = "転換率"
            tmpRowC.Cells(1).Value = ""
            tmpRowC.Cells(2).Value = "%"
            tmpRowC.Cells(3).Value = "RMSから同じ集計期間の転換率を入力して下さい。"
            tmpRowC.Cells(1).Style.BackColor = Color.Pink
            tmpRowC.Cells(0).ReadOnly = True
            tmpRowC.Cells(2).ReadOnly = True
            tmpRowC.Cells(3).ReadOnly = True
            tmpRowC.Cells(1).ReadOnly = False
            rowList.Add(tmpRowC)

            tmpRowC = New DataGridViewRow
            tmpRowC.CreateCells(dg_data)
            tmpRowC.Height = dg_data.RowTemplate.Height
            tmpRowC.Cells(0).Value = "広告費"
            tmpRowC.Cells(1).Value = ""
            tmpRowC.Cells(2).Value = "円"
            tmpRowC.Cells(3).Value = "RMSから同じ集計期間の広告費を入力して下さい。"
            tmpRowC.Cells(1).Style.BackColor = Color.Pink
            tmpRowC.Cells(0).ReadOnly = True
            tmpRowC.Cells(2).ReadOnly = True
            tmpRowC.Cells(3).ReadOnly = True
            tmpRowC.Cells(1).ReadOnly = False
            rowList.Add(tmpRowC)

            tmpRowC = New DataGridViewRow
            tmpRowC.CreateCells(dg_data)
            tmpRowC.Height = dg_data.RowTemplate.Height
            tmpRowC.Cells(0).Value = "利益率"
            tmpRowC.Cells(1).Value = ""
            tmpRowC.Cells(2).Value = "%"
            tmpRowC.Cells(3).Value = "御社商品のおおまかな利益率を入力して下さい。"
            tmpRowC.Cells(1).Style.BackColor = Color.Pink
            tmpRowC.Cells(0).ReadOnly = True
            tmpRowC.Cells(2).ReadOnly = True
            tmpRowC.Cells(3).ReadOnly = True
            tmpRowC.Cells(1).ReadOnly = False
            rowList.Add(tmpRowC)

            tmpRowC = New DataGridViewRow
            tmpRowC.CreateCells(dg_data)
            tmpRowC.Height = dg_data.RowTemplate.Height
            dgBt = New DataGridViewButtonCell
            tmpRowC.Cells.RemoveAt(0) : tmpRowC.Cells.Insert(0, dgBt)
            tmpRowC.Cells(0).Value = "■入力後ここをクリックして下さい■"
            tmpRowC.Cells(1).Value = ""
            tmpRowC.Cells(2).Value = ""
            tmpRowC.Cells(3).Value = ""
            tmpRowC.DefaultCellStyle.ForeColor = Color.White
            tmpRowC.DefaultCellStyle.BackColor = Color.Gray
            tmpRowC.Cells(0).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            tmpRowC.ReadOnly = True
            rowList.Add(tmpRowC)

            .Rows.AddRange(rowList.ToArray)
        End With
    End Sub


    Private Sub bt_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_close.Click
        Me.Close()
    End Sub

    Private Sub bt_chertArea_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_chertArea.Click
        Me.SplitContainer2.Panel2Collapsed = Not Me.SplitContainer2.Panel2Collapsed
    End Sub

    Private Sub ct_repData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ct_repData.Click

    End Sub
End Class
