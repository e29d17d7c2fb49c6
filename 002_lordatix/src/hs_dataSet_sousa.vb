''' <summary>
''' データセット操作。BindingSource に結び付いた DataTable をローカル DB (hs_sql_ins_var) と読み書きする
''' </summary>
Public Class hs_dataSet_sousa
    Private _conStr As String
    Private _keyCol As String
    Private _table As DataTable
    Private _bs As BindingSource
    Private _filter As String
    Private _sort As String
    Private _dg As DataGridView

    Public Sub New(ByVal conStr As String, ByVal keyCol As String, ByVal table As DataTable, ByVal bs As BindingSource,
                   ByVal filter As String, ByVal sort As String, ByVal dg As DataGridView, ByVal mode As Integer)
        _conStr = conStr
        _keyCol = keyCol
        _table = table
        _bs = bs
        _filter = filter
        _sort = sort
        _dg = dg
    End Sub

    Private Function colNames() As String()
        Return (From c As DataColumn In _table.Columns Select c.ColumnName).ToArray
    End Function

    ''' <summary>
    ''' 条件に合う行を DB から読み直す
    ''' </summary>
    Public Sub fill()
        Dim cols() As String = colNames()
        Dim d2(,) As String
        Using sql As New hs_sql_ins_var(_conStr)
            d2 = sql.sql_dr_return(_table.TableName, cols, _filter)
        End Using
        _table.Clear()
        If d2(0, 0) <> "can" Then
            For i As Integer = 0 To d2.GetUpperBound(1)
                Dim r As DataRow = _table.NewRow
                For c As Integer = 0 To cols.GetUpperBound(0)
                    If d2(c, i) = "" AndAlso _table.Columns(c).DataType IsNot GetType(String) Then
                        r(c) = DBNull.Value
                    Else
                        r(c) = d2(c, i)
                    End If
                Next
                _table.Rows.Add(r)
            Next
        End If
        _table.AcceptChanges()
        If _sort <> "" Then _bs.Sort = _sort
    End Sub

    ''' <summary>
    ''' 列名→値 の行を DB に追加し、表にも加えてその行へ移る
    ''' </summary>
    Public Sub new_row(ByVal values As Hashtable, ByVal mode As Integer)
        Dim dic As New Dictionary(Of String, String)
        For Each k As Object In values.Keys
            dic(CStr(k)) = CStr(values(k))
        Next
        Dim key As Integer
        Using sql As New hs_sql_ins_var(_conStr)
            key = sql.addNewRow(_table.TableName, _keyCol, hs_var.cnvDicToD2(dic, True, True), 1)(0)
        End Using
        Dim r As DataRow = _table.NewRow
        r(_keyCol) = key
        For Each kv In dic
            r(kv.Key) = kv.Value
        Next
        _table.Rows.Add(r)
        r.AcceptChanges()
        _bs.Position = _bs.Find(_keyCol, key)
    End Sub

    ''' <summary>
    ''' flagCol に flag を書く (論理削除)。削除した行は表から外す
    ''' </summary>
    Public Sub delDatarow(ByVal key As Integer, ByVal flagCol As String, ByVal flag As Boolean)
        Dim v(1, 0) As String
        v(0, 0) = flagCol
        v(1, 0) = flag.ToString.ToLower
        Using sql As New hs_sql_ins_var(_conStr)
            sql.upDateRow(_table.TableName, _keyCol, key.ToString, v)
        End Using
        For Each r As DataRow In _table.Select(_keyCol & "=" & key)
            If flag Then
                r.Delete()
                r.AcceptChanges()
            Else
                r(flagCol) = flag
                r.AcceptChanges()
            End If
        Next
    End Sub

    ''' <summary>
    ''' 変更・追加・削除された行をすべて DB に保存する
    ''' </summary>
    Public Sub hozon_all()
        _bs.EndEdit()
        Using sql As New hs_sql_ins_var(_conStr)
            For Each r As DataRow In _table.Rows
                Select Case r.RowState
                    Case DataRowState.Modified, DataRowState.Added
                        Dim dic As New Dictionary(Of String, String)
                        For Each c As DataColumn In _table.Columns
                            If c.ColumnName = _keyCol Then Continue For
                            dic(c.ColumnName) = If(IsDBNull(r(c)), "", r(c).ToString)
                        Next
                        If r.RowState = DataRowState.Added OrElse IsDBNull(r(_keyCol)) Then
                            r(_keyCol) = sql.addNewRow(_table.TableName, _keyCol, hs_var.cnvDicToD2(dic, True, True), 1)(0)
                        Else
                            sql.upDateRow(_table.TableName, _keyCol, r(_keyCol).ToString, hs_var.cnvDicToD2(dic, False, False))
                        End If
                    Case DataRowState.Deleted
                        sql.delRow(_table.TableName, _keyCol, {r(_keyCol, DataRowVersion.Original).ToString})
                End Select
            Next
        End Using
        _table.AcceptChanges()
    End Sub
End Class
