''' <summary>
''' 接続文字列で呼ぶ SQL 操作 (hs_sql_ins_var の共有版)
''' </summary>
Public Class hs_sql

    ''' <summary>
    ''' '...' の中に置く値にする (' を重ねる)
    ''' </summary>
    Public Shared Function getSqlString(ByVal s As String) As String
        If s Is Nothing Then Return ""
        Return s.Replace("'", "''")
    End Function

    ''' <summary>
    ''' , で区切った列一覧のうち colName と同じ列だけを newVal にする (名前の一部が同じ列は変えない)
    ''' </summary>
    Friend Shared Function replaceColName(ByVal colList As String, ByVal colName As String, ByVal newVal As String) As String
        Dim parts() As String = Split(colList, ",")
        For k As Integer = 0 To parts.GetUpperBound(0)
            If parts(k) = colName Then parts(k) = newVal
        Next
        Return String.Join(",", parts)
    End Function

    ''' <summary>
    ''' (列, 行) の配列を返す。該当なしは (0,0)="can"
    ''' </summary>
    Public Shared Function sql_dr_return(ByVal con As String, ByVal table_name As String, ByVal val_col_name() As String, Optional ByVal jyouken As String = "") As String(,)
        Using ins As New hs_sql_ins_var(con)
            Return ins.sql_dr_return(table_name, val_col_name, jyouken)
        End Using
    End Function
End Class
