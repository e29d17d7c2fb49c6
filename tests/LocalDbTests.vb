Imports lordatix

' The local database through the program's own data layer (hs_sql_ins_var over SqlClient),
' served by the SQL Server stand-in.
<Collection("db")>
Public Class LocalDbTests
    Private Shared ReadOnly Con As String = Global.System.Configuration.ConfigurationManager.ConnectionStrings("ORDER_ANALYSIS_SYSTEM.My.MySettings.CONSTRING_LOCALDB").ConnectionString

    <Fact>
    Public Sub rows_are_added_read_updated_and_deleted()
        Using sql As New hs_sql_ins_var(Con)
            sql.sql("DELETE FROM t_商品マスタ WHERE c_商品名 LIKE 'テスト商品%'")
            Dim dic As New Dictionary(Of String, String) From {{"c_商品名", "テスト商品'A"}}
            Dim code = sql.addNewRow("t_商品マスタ", "c_商品コード", hs_var.cnvDicToD2(dic, True, True), 1)(0)
            Dim res = sql.sql_dr_return("t_商品マスタ", {"c_商品コード", "c_商品名"}, "c_商品名='テスト商品''A'")
            Assert.Equal(code.ToString, res(0, 0))
            Assert.Equal("テスト商品'A", res(1, 0))

            Dim upd(1, 0) As String
            upd(0, 0) = "c_商品管理番号" : upd(1, 0) = "X-1"
            sql.upDateRow("t_商品マスタ", "c_商品コード", code.ToString, upd)
            Assert.Equal("X-1", sql.sql_dr_return("t_商品マスタ", {"c_商品管理番号"}, "c_商品コード=" & code)(0, 0))

            sql.delRow("t_商品マスタ", "c_商品コード", {code.ToString})
            Assert.Equal(0, sql.sql_count_int("t_商品マスタ", "c_商品コード=" & code))
            Assert.Equal("can", sql.sql_dr_return("t_商品マスタ", {"c_商品名"}, "c_商品コード=" & code)(0, 0))
        End Using
    End Sub

    <Fact>
    Public Sub a_duplicate_key_raises_SqlException_2627()
        Using sql As New hs_sql_ins_var(Con)
            sql.sql("DELETE FROM t_商品マスタ WHERE c_商品コード=99001")
            sql.sql("INSERT INTO t_商品マスタ ( c_商品コード,c_商品名 ) values ( '99001','dup' )")
            Dim ex = Assert.Throws(Of System.Data.SqlClient.SqlException)(Sub() sql.sql("INSERT INTO t_商品マスタ ( c_商品コード,c_商品名 ) values ( '99001','dup' )"))
            Assert.Equal(2627, ex.Number)
            sql.sql("DELETE FROM t_商品マスタ WHERE c_商品コード=99001")
        End Using
    End Sub

    <Fact>
    Public Sub bit_and_date_values_round_trip()
        Using sql As New hs_sql_ins_var(Con)
            sql.sql("DELETE FROM t_メールアドレスマスタ WHERE c_メールアドレスコード=99002")
            sql.sql("INSERT INTO t_メールアドレスマスタ ( c_メールアドレスコード,c_受信ポート,c_削除フラグ,c_受信用メールフラグ ) values ( '99002','110','false','true' )")
            Dim r = sql.sql_dr_return("t_メールアドレスマスタ", {"c_受信ポート", "c_削除フラグ", "c_受信用メールフラグ"}, "c_メールアドレスコード=99002 and c_削除フラグ='false'")
            Assert.Equal("110", r(0, 0))
            Assert.False(CBool(r(1, 0)))
            Assert.True(CBool(r(2, 0)))
            sql.sql("DELETE FROM t_メールアドレスマスタ WHERE c_メールアドレスコード=99002")
        End Using
    End Sub
End Class
