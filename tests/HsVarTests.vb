Imports lordatix

' The hs_var / hs_sql rules that the program's SQL building rests on.
Public Class HsVarTests
    Enum e_twoCols
        c_code
        c_name
    End Enum

    <Fact>
    Public Sub cnvDicToD2_quotes_and_escapes_for_addNewRow()
        Dim dic As New Dictionary(Of String, String) From {{"c_氏名", "O'Neil"}, {"c_住所", ""}}
        Dim d2 = hs_var.cnvDicToD2(dic, True, True)
        Assert.Equal("c_氏名", d2(0, 0))
        Assert.Equal("'O''Neil'", d2(1, 0))
        Assert.Equal("''", d2(1, 1))
        ' upDateRow quotes by itself: no quotes, and no escaping when asked not to
        Dim plain = hs_var.cnvDicToD2(dic, False, False)
        Assert.Equal("O'Neil", plain(1, 0))
        Assert.Equal("c_氏名,c_住所", hs_var.getArrayToString(d2, 0, ","))
    End Sub

    <Fact>
    Public Sub cnvDicToSql_builds_where_and_is_empty_for_empty_dic()
        Dim dic As New Dictionary(Of String, String) From {{"c_受注番号", "1-2"}, {"c_支払方法", "代引'"}}
        Assert.Equal("c_受注番号='1-2' and c_支払方法='代引'''", hs_var.cnvDicToSql(dic, "and"))
        Assert.Equal("", hs_var.cnvDicToSql(New Dictionary(Of String, String), "and"))
    End Sub

    <Fact>
    Public Sub getArrayRowsFull_filters_by_column_and_mode()
        ' (column, record): column 1 = mall type, column 2 = flag, column 3 = name
        Dim src(3, 3) As String
        Dim recs = {({"0", "1", "true", "楽天ショップ"}), ({"1", "2", "true", "別モール"}), ({"2", "1", "True", "楽天2"}), ({"3", "1", "false", "その他"})}
        For r = 0 To 3
            For c = 0 To 3
                src(c, r) = recs(r)(c)
            Next
        Next
        Dim cond(2, 1) As String
        cond(0, 0) = "1" : cond(1, 0) = "0" : cond(2, 0) = "1"
        cond(0, 1) = "2" : cond(1, 1) = "7" : cond(2, 1) = "true"
        Dim hit = hs_var.getArrayRowsFull(src, cond)
        Assert.Equal(1, hit.GetUpperBound(1))
        Assert.Equal("0", hit(0, 0))
        Assert.Equal("2", hit(0, 1))

        Dim part(2, 0) As String
        part(0, 0) = "3" : part(1, 0) = "9" : part(2, 0) = "楽天"
        Assert.Equal(1, hs_var.getArrayRowsFull(src, part).GetUpperBound(1))

        part(2, 0) = "無い"
        Assert.Equal("can", hs_var.getArrayRowsFull(src, part)(0, 0))
    End Sub

    <Fact>
    Public Sub cnvDelimString_accumulates_reasons()
        Dim s As String = ""
        hs_var.cnvDelimString(s, "受注番号取得失敗", ",")
        hs_var.cnvDelimString(s, "注文日時取得失敗", ",")
        Assert.Equal("受注番号取得失敗,注文日時取得失敗", s)
    End Sub

    <Fact>
    Public Sub stringToNumeric_custom_gives_negative_for_bad_input()
        Assert.Equal(1200.0, hs_var.stringToNumeric_custom("1,200"))
        Assert.True(hs_var.stringToNumeric_custom("abc") < 0)
        Assert.True(hs_var.stringToNumeric_custom(Nothing) < 0)
    End Sub

    <Fact>
    Public Sub joinD2arrayToD2arrayRow_appends_records_and_cnvOneRowD2ToDic_names_them()
        Dim a(1, 0) As String
        a(0, 0) = "1" : a(1, 0) = "x"
        Dim b(1, 0) As String
        b(0, 0) = "2" : b(1, 0) = "y"
        Dim j = hs_var.joinD2arrayToD2arrayRow(New List(Of String(,)) From {a, b})
        Assert.Equal("2", j(0, 1))
        Assert.Equal("y", j(1, 1))
        Dim dic = hs_var.cnvOneRowD2ToDic(a, GetType(e_twoCols))
        Assert.Equal("1", dic("c_code"))
        Assert.Equal("x", dic("c_name"))
    End Sub
End Class
