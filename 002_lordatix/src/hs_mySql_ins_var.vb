Imports MySql.Data.MySqlClient
''' <summary>
''' Every method runs its commands over the one connection cn, which the constructor opens. Methods
''' that return arrays index them as (column, row). When no row matches, they return a 1x1 array
''' holding "can".
''' </summary>
Public Class hs_mySql_ins_var
    Implements IDisposable

    ''' <summary>
    ''' This single connection is shared by every method. MySqlConnection allows only one open data
    ''' reader at a time, so each method closes its reader before the next command on cn runs. For
    ''' the same reason, calls to getMaxCode and getHt come only after any reader here has been
    ''' closed.
    ''' </summary>
    Dim cn As New MySqlConnection
    ' the table's column names in order, for the row copies; @tableName is the table
    Private Const columnNamesSql As String = "SELECT COLUMN_NAME FROM information_schema.COLUMNS WHERE TABLE_SCHEMA = DATABASE() AND TABLE_NAME = @tableName ORDER BY ORDINAL_POSITION"
    Dim _cns As String
    Dim _connectFlag As Boolean

    ''' <summary>
    ''' This flag holds only what the constructor, cnStop and cnReStart last recorded; it is never
    ''' read from cn.State. A value set from outside, or a connection the server drops, leaves it
    ''' out of step with the real connection.
    ''' </summary>
    Public Property isConnect() As Boolean
        Get
            Return _connectFlag
        End Get
        Set(ByVal Value As Boolean)
            _connectFlag = Value
        End Set
    End Property
    ''' <summary>
    ''' The connection opens at once, so a bad connection string or an unreachable server throws
    ''' from New. isConnect becomes True only after Open succeeds.
    ''' </summary>
    Public Sub New(ByVal cns As String) '   ←コンストラクタ
        cn.ConnectionString = cns
        _cns = cns
        cn.Open()
        isConnect = True
    End Sub
    Public Sub cnStop()
        ' Because of the flag, a second cnStop in a row returns early without touching cn.
        If isConnect = False Then Exit Sub
        cn.Close()
        isConnect = False
    End Sub
    ''' <summary>
    ''' This reopens the same connection object with its stored connection string. It returns early
    ''' while the flag says the connection is open, because opening a MySqlConnection that is
    ''' already open throws.
    ''' </summary>
    Public Sub cnReStart()
        If isConnect = True Then Exit Sub
        cn.Open()
        isConnect = True
    End Sub

    ''' <summary>
    ''' MySQL averages colName over table_name after casting it to decimal, then rounds to mathCuor
    ''' places; the result is converted to Double. For example, values 1, 2 and 2 with mathCuor 2
    ''' give 1.67. When nothing matches, AVG returns NULL, CDbl cannot convert it, and 0 is
    ''' returned.
    ''' </summary>
    Public Function getAvr(ByVal table_name As String, _
    ByVal colName As String, _
    Optional ByVal jyouken As String = "", _
    Optional ByVal mathCuor As Integer = 0) As Double
        Dim r_cd As String = "SELECT ROUND(AVG(CAST(" & colName & " as decimal)),"
        r_cd = r_cd & mathCuor & ") from " & table_name

        ' jyouken is appended verbatim after WHERE, so it must be a complete SQL condition. The
        ' same holds for every method here that takes jyouken.
        If jyouken <> "" Then r_cd = r_cd & " WHERE " & jyouken
        Using cm As New MySqlCommand()
            cm.Connection = cn
            cm.CommandText = r_cd
            Try
                Return CDbl(cm.ExecuteScalar())
            Catch ex As InvalidCastException
                Return 0
            End Try
        End Using
    End Function

    ''' <summary>
    ''' This joins the values of one column across all matching rows into one string, separated by
    ''' drim, through hs_var.cnvDelimString. With no matching rows it returns "".
    ''' </summary>
    Public Function getDrimString(ByVal table_name As String, _
                                       ByVal colName As String, _
                                       Optional ByVal jyouken As String = "", _
                                       Optional ByVal drim As String = ",") As String
        getDrimString = ""
        Dim dr As String(,) = sql_dr_return(table_name, New String() {colName}, jyouken)
        If dr(0, 0) = "can" Then Exit Function
        ' The single requested column sits at first index 0, and the second index walks every
        ' matching row in turn.
        For i As Integer = 0 To dr.GetUpperBound(1)
            hs_var.cnvDelimString(getDrimString, dr(0, i), drim)
        Next
    End Function

    ''' <summary>
    ''' This groups table_name by group_col_name and sums sum_col_name for each group. The result
    ''' holds the group value at column 0 and the sum at column 1, one group per row index, and ht
    ''' receives group value → row index. The caller must pass an existing Hashtable; its entries
    ''' are added to or overwritten but never cleared.
    ''' </summary>
    Public Function sql_sum_group(ByVal table_name As String, _
                                      ByVal sum_col_name As String, _
                                      ByVal group_col_name As String, _
                                      ByRef ht As Hashtable, _
                               Optional ByVal jyouken As String = "") As String(,)
        Dim sql_cd As String = "SELECT "
        ' Counting distinct groups first gives the array width before reading, because the reader
        ' cannot report its row count in advance.
        Dim cnt_cd As String = "SELECT COUNT(DISTINCT " & group_col_name & ") "

        Dim int_cnt As Integer = 0
        Dim a_cnt%, z_cnt%
        Dim int_h2 As Integer = 0
        a_cnt = 0
        z_cnt = 0
        ' The result starts as the "can" sentinel, so a query with no groups returns a 1x1 array.
        sql_sum_group = New String(0, 0) {}
        sql_sum_group.SetValue("can", 0, 0)

        sql_cd = sql_cd & group_col_name & ",sum(" & sum_col_name & ") as exp FROM " & table_name
        cnt_cd = cnt_cd & " FROM " & table_name

        If jyouken <> "" Then
            sql_cd = sql_cd & " WHERE " & jyouken & " GROUP BY " & group_col_name
            cnt_cd = cnt_cd & " WHERE " & jyouken
        Else
            sql_cd = sql_cd & " GROUP BY " & group_col_name
        End If
        int_cnt = 0
        Using cm As New MySqlCommand()
            cm.Connection = cn
            cm.CommandText = cnt_cd
            int_cnt = CInt(cm.ExecuteScalar())
        End Using

        Dim dtr As MySqlDataReader
        Using cm As New MySqlCommand()
            cm.Connection = cn
            cm.CommandText = sql_cd
            dtr = cm.ExecuteReader()
            Try
                If dtr.HasRows = True Then
                    ' The width int_cnt - 1 fits the distinct non-NULL groups. For example, groups
                    ' A, B and NULL give int_cnt 2 and an array (1,1), which the NULL row then
                    ' grows to (1,2).
                    ReDim sql_sum_group(1, int_cnt - 1)
                    While dtr.Read() = True
                        ' COUNT(DISTINCT) leaves out a NULL group, which GROUP BY still returns.
                        If a_cnt > sql_sum_group.GetUpperBound(1) Then ReDim Preserve sql_sum_group(1, a_cnt)
                        For z_cnt = 0 To dtr.FieldCount - 1
                            If dtr(z_cnt) IsNot DBNull.Value Then
                                sql_sum_group.SetValue(CStr(dtr(z_cnt)), z_cnt, a_cnt)
                            Else
                                sql_sum_group.SetValue("", z_cnt, a_cnt)
                            End If
                            ' Only the group column feeds ht, so ht maps each group value to the
                            ' row index where it was stored. Convert.ToString turns a NULL group
                            ' into the key "", giving for example A→0, B→1, ""→2.
                            If z_cnt = 0 Then
                                ht(Convert.ToString(dtr(z_cnt))) = int_h2
                                int_h2 = int_h2 + 1
                            End If
                        Next
                        a_cnt = a_cnt + 1
                    End While
                End If
            Finally
                ' The reader is closed in Finally, even if reading throws, so cn is free for the
                ' next command.
                dtr.Close()
            End Try
        End Using
    End Function

    ''' <summary>
    ''' This works like sql_dr_return but appends ORDER BY orederColName, so row index 0 holds the
    ''' first row in that order. The count query needs no ordering and leaves it out.
    ''' </summary>
    Public Function sql_dr_return_with_oreder(ByVal table_name As String, _
                                 ByVal val_col_name As String(), _
                                 ByVal orederColName As String, _
                          Optional ByVal jyouken As String = "") As String(,)
        Dim sql_cd As String = "SELECT "
        Dim cnt_cd As String = "SELECT COUNT(*) "

        Dim int_cnt As Integer = 0
        Dim a_cnt%, z_cnt%
        a_cnt = 0
        z_cnt = 0
        sql_dr_return_with_oreder = New String(0, 0) {}
        sql_dr_return_with_oreder.SetValue("can", 0, 0)

        ' int_cnt serves as a first-item flag here, so the columns join as a,b,c with no leading
        ' comma. It is reused afterwards for the row count.
        For Each col_name As String In val_col_name
            If int_cnt = 0 Then sql_cd = sql_cd & col_name
            If int_cnt = 1 Then sql_cd = sql_cd & "," & col_name
            int_cnt = 1
        Next

        sql_cd = sql_cd & " FROM " & table_name
        cnt_cd = cnt_cd & " FROM " & table_name

        If jyouken <> "" Then
            sql_cd = sql_cd & " WHERE " & jyouken & " ORDER BY " & orederColName
            cnt_cd = cnt_cd & " WHERE " & jyouken
        Else
            sql_cd = sql_cd & " ORDER BY " & orederColName
        End If
        int_cnt = 0
        Using cm As New MySqlCommand()
            cm.Connection = cn
            cm.CommandText = cnt_cd
            int_cnt = CInt(cm.ExecuteScalar())
        End Using

        Dim dtr As MySqlDataReader
        Using cm As New MySqlCommand()
            cm.Connection = cn
            cm.CommandText = sql_cd
            dtr = cm.ExecuteReader()
            If dtr.HasRows = True Then
                ' The first dimension is sized from the requested column list and the second from
                ' the count. For example, 3 columns and 4 rows give an array (2,3).
                ReDim sql_dr_return_with_oreder(UBound(val_col_name), int_cnt - 1)
                While dtr.Read() = True
                    For z_cnt = 0 To dtr.FieldCount - 1
                        If dtr(z_cnt) IsNot DBNull.Value Then
                            sql_dr_return_with_oreder.SetValue(CStr(dtr(z_cnt)), z_cnt, a_cnt)
                        Else
                            sql_dr_return_with_oreder.SetValue("", z_cnt, a_cnt)
                        End If
                    Next
                    a_cnt = a_cnt + 1
                End While
            End If
        End Using
        dtr.Close()
    End Function

    ''' <summary>
    ''' This skips the count query. Each row is read into its own string array of FieldCount items,
    ''' with "" for NULL, and the rows are collected in a list. hs_var.cnvListToD2Array then builds
    ''' the returned 2-D array from that list.
    ''' </summary>
    Public Function sql_dr_return_listVar(ByVal table_name As String, _
                                          ByVal val_col_name As String(), _
                               Optional ByVal jyouken As String = "") As String(,)
        Dim sql_cd As String = "SELECT "

        Dim int_cnt As Integer = 0
        Dim z_cnt%
        z_cnt = 0

        For Each col_name As String In val_col_name
            If int_cnt = 0 Then sql_cd = sql_cd & col_name
            If int_cnt = 1 Then sql_cd = sql_cd & "," & col_name
            int_cnt = 1
        Next


        sql_cd = sql_cd & " FROM " & table_name
        If jyouken <> "" Then sql_cd = sql_cd & " WHERE " & jyouken

        Dim outLi As List(Of String()) = New List(Of String())
        Dim dtr As MySqlDataReader
        Using cm As New MySqlCommand()
            cm.Connection = cn
            cm.CommandText = sql_cd
            dtr = cm.ExecuteReader()
            If dtr.HasRows = True Then
                While dtr.Read() = True
                    Dim vA As String() = New String(dtr.FieldCount - 1) {}
                    For z_cnt = 0 To dtr.FieldCount - 1
                        If dtr(z_cnt) IsNot DBNull.Value Then
                            vA(z_cnt) = dtr(z_cnt)
                        Else
                            vA(z_cnt) = ""
                        End If
                    Next
                    outLi.Add(vA)
                End While
            End If
        End Using
        dtr.Close()

        ' The "can" sentinel stays only when no row was read, matching the other query methods.
        sql_dr_return_listVar = New String(0, 0) {}
        sql_dr_return_listVar.SetValue("can", 0, 0)
        If 0 < outLi.Count Then
            sql_dr_return_listVar = hs_var.cnvListToD2Array(outLi)
        End If
    End Function

    ''' <summary>
    ''' This is the core row query used by getHt, getDyctionary, getDrimString and getOneRowHt. It
    ''' selects the given columns and counts the matches with the same WHERE to size the array. It
    ''' then fills the array with CStr of each value, or "" for NULL, indexed (column, row). When
    ''' nothing matches, it returns the 1x1 "can" array, so a real value "can" in the first cell
    ''' reads the same as an empty result.
    ''' </summary>
    Public Function sql_dr_return(ByVal table_name As String, _
                                  ByVal val_col_name As String(), _
                           Optional ByVal jyouken As String = "") As String(,)
        Dim sql_cd As String = "SELECT "
        Dim cnt_cd As String = "SELECT COUNT(*) "

        Dim int_cnt As Integer = 0
        Dim a_cnt%, z_cnt%
        a_cnt = 0
        z_cnt = 0
        '配列初期化
        sql_dr_return = New String(0, 0) {}
        sql_dr_return.SetValue("can", 0, 0)


        For Each col_name As String In val_col_name
            If int_cnt = 0 Then sql_cd = sql_cd & col_name
            If int_cnt = 1 Then sql_cd = sql_cd & "," & col_name
            int_cnt = 1
        Next

        sql_cd = sql_cd & " FROM " & table_name
        cnt_cd = cnt_cd & " FROM " & table_name

        If jyouken <> "" Then
            sql_cd = sql_cd & " WHERE " & jyouken
            cnt_cd = cnt_cd & " WHERE " & jyouken
        End If
        int_cnt = 0
        Using cm As New MySqlCommand()
            cm.Connection = cn
            cm.CommandText = cnt_cd
            int_cnt = CInt(cm.ExecuteScalar())
        End Using

        Dim dtr As MySqlDataReader
        Using cm As New MySqlCommand()
            cm.Connection = cn
            cm.CommandText = sql_cd
            dtr = cm.ExecuteReader()
            If dtr.HasRows = True Then
                '配列再定義
                ReDim sql_dr_return(UBound(val_col_name), int_cnt - 1)
                ' For example, columns {"id","name"} and 3 matching rows give an array (1,2),
                ' where (1,2) holds the name of the third row.
                While dtr.Read() = True
                    For z_cnt = 0 To dtr.FieldCount - 1
                        If dtr(z_cnt) IsNot DBNull.Value Then
                            sql_dr_return.SetValue(CStr(dtr(z_cnt)), z_cnt, a_cnt)
                        Else
                            sql_dr_return.SetValue("", z_cnt, a_cnt)
                        End If
                    Next
                    a_cnt = a_cnt + 1
                End While
            End If
        End Using
        dtr.Close()
    End Function

    ''' <summary>
    ''' This maps each keyColName value to the valColName value on the same row. When a key repeats,
    ''' the later row read overwrites the earlier one. A NULL key or value arrives as "" from
    ''' sql_dr_return, and an empty result gives an empty Hashtable.
    ''' </summary>
    Public Function getHt(ByVal tableName As String, _
                          ByVal keyColName As String, _
                          ByVal valColName As String, _
                          Optional ByVal jyouken As String = "") As Hashtable
        Dim ht As New Hashtable
        Dim keys As String() = {keyColName, valColName}
        Dim dr2 As String(,) = sql_dr_return(tableName, keys, jyouken)

        If dr2(0, 0) = "can" Then
            Return ht
        End If

        Dim view_cnt As Integer = 0

        For view_cnt = 0 To dr2.GetUpperBound(1)
            ht(dr2(0, view_cnt)) = dr2(1, view_cnt)
        Next
        Return ht
    End Function
    ''' <summary>
    ''' This builds the same mapping as getHt, but into a Dictionary(Of String, String). Assigning
    ''' through the indexer overwrites a repeated key instead of throwing as Add would.
    ''' </summary>
    Public Function getDyctionary(ByVal tableName As String, _
                          ByVal keyColName As String, _
                          ByVal valColName As String, _
                          Optional ByVal jyouken As String = "") As Dictionary(Of String, String)
        Dim ht As New Dictionary(Of String, String)
        Dim keys As String() = {keyColName, valColName}
        Dim dr2 As String(,) = sql_dr_return(tableName, keys, jyouken)

        If dr2(0, 0) = "can" Then
            Return ht
        End If

        Dim view_cnt As Integer = 0

        For view_cnt = 0 To dr2.GetUpperBound(1)
            ht(dr2(0, view_cnt)) = dr2(1, view_cnt)
        Next
        Return ht
    End Function

    ''' <summary>
    ''' This returns one row as a column-name → value Hashtable. It gathers column names from the
    ''' first field of each row of the catalog query and applies the colNameOkikaeHt replacements.
    ''' It then selects those columns where keyColName equals keyVal.
    ''' </summary>
    Public Function getOneRowHt(ByVal tableName As String, _
                                ByVal keyColName As String, _
                                ByVal keyVal As String, _
                                Optional ByVal colNameOkikaeHt As Hashtable = Nothing) As Hashtable
        getOneRowHt = New Hashtable
        Dim dr As String(,)
        Dim cols As String()
        Dim val_cols As String
        '----列一覧取得------------------------------------
        Dim sql_cd As String = "SELECT * FROM syscolumns WHERE id = object_id('" & tableName & "')"

        val_cols = ""
        Using cm As New MySqlCommand()
            cm.Connection = cn
            cm.CommandText = sql_cd
            Dim dtr As MySqlDataReader = cm.ExecuteReader()
            If dtr.HasRows = True Then
                While dtr.Read() = True
                    If val_cols = "" Then
                        val_cols = dtr(0)
                    Else
                        val_cols = val_cols & "," & dtr(0)
                    End If
                End While
            End If
            dtr.Close()
        End Using

        ' Replace works on the whole comma-joined list as text, so a key also rewrites any longer
        ' column name that contains it. The replaced text becomes both the SELECT item and the
        ' Hashtable key.
        If colNameOkikaeHt IsNot Nothing Then
            For Each de As DictionaryEntry In colNameOkikaeHt
                val_cols = Replace(val_cols, de.Key, de.Value)
            Next
        End If
        '-----------------------------------------
        Dim i As Integer = 0
        cols = Split(val_cols, ",")
        ' keyVal passes through MySqlHelper.EscapeString and is then quoted, with Nothing treated
        ' as "".
        dr = sql_dr_return(tableName, cols, keyColName & "='" & MySqlHelper.EscapeString(If(keyVal, "")) & "'")
        If dr(0, 0) = "can" Then
            Exit Function
        End If
        ' cols and the array's first dimension share one order, so value i of row 0 belongs to
        ' cols(i). If several rows match, the other rows are ignored.
        For i = 0 To cols.GetUpperBound(0)
            getOneRowHt.Item(cols(i)) = dr(i, 0)
        Next
    End Function

    ''' <summary>
    ''' Returns COUNT(*) of the rows matching jyouken. The count passes through the Integer val and
    ''' is returned as its String form.
    ''' </summary>
    Public Function sql_count(ByVal tableName As String, _
                              Optional ByVal jyouken As String = "") As String
        Dim r_cd As String = "SELECT COUNT(*) FROM " & tableName
        If jyouken <> "" Then r_cd = r_cd & " WHERE " & jyouken
        Dim val As Integer
        Using cm As New MySqlCommand()
            cm.Connection = cn
            cm.CommandText = r_cd
            Try
                val = CInt(cm.ExecuteScalar())
            Catch ex As InvalidCastException
                val = ""
            End Try
        End Using
        Return (val)
    End Function

    ''' <summary>
    ''' The SUM of the matching rows is converted with CInt, which rounds to even, so a sum of 2.5
    ''' gives 2. With no matching rows SUM is NULL, CInt throws InvalidCastException, and the catch
    ''' returns 0.
    ''' </summary>
    Public Function sql_sum(ByVal tableName As String, _
                            ByVal colName As String, _
                              Optional ByVal jyouken As String = "") As Integer
        Dim r_cd As String = "SELECT SUM(" & colName & ") FROM " & tableName
        If jyouken <> "" Then r_cd = r_cd & " WHERE " & jyouken
        Dim val As Integer
        Using cm As New MySqlCommand()
            cm.Connection = cn
            cm.CommandText = r_cd
            Try
                val = CInt(cm.ExecuteScalar())
            Catch ex As InvalidCastException
                val = 0
            End Try
        End Using
        Return (val)
    End Function

    ''' <summary>
    ''' This sends a BACKUP DATABASE statement through sql, writing dbName to a file inside path
    ''' named by the current time in yyyyMMddHHmmss form. It returns that file path: for example,
    ''' path D:\bk gives D:\bk\ followed by 14 digits and .bak.
    ''' </summary>
    Public Function sqlBackUp(ByVal dbName As String, ByVal path As String) As String
        Dim nowDateTime As String = Format(Now, "yyyyMMddHHmmss")
        Dim sql_cd As String
        sql_cd = "BACKUP DATABASE [" & dbName & "] TO  DISK = '" & path & "\" & nowDateTime & ".bak' WITH FORMAT,  NAME = 'データベース バックアップ" & Format(Now, "yyyyMMddHHmmss") & "', SKIP, STATS = 10"
        sql(sql_cd)
        Return path & "\" & nowDateTime & ".bak"
    End Function

    ''' <summary>
    ''' Updates the rows where keyColName equals keyColVal. setVal holds column names at (0,n) and
    ''' new values at (1,n), so {a→1, b→2} yields SET a='1',b='2'. Each value passes through
    ''' hs_sql.getSqlString before quoting, while the key is bound as a parameter. True is returned
    ''' whenever the statement runs, even if no row matched.
    ''' </summary>
    Public Function upDateRow(ByVal tableName As String, _
                         ByVal keyColName As String, _
                         ByVal keyColVal As String, _
                         ByVal setVal As String(,)) As Boolean

        Dim int_cnt As Integer = 0
        Dim valStr As String = ""
        For int_cnt = 0 To setVal.GetUpperBound(1)
            If valStr = "" Then
                valStr = setVal(0, int_cnt) & "='" & hs_sql.getSqlString(setVal(1, int_cnt)) & "'"
            Else
                valStr = valStr & "," & setVal(0, int_cnt) & "='" & hs_sql.getSqlString(setVal(1, int_cnt)) & "'"
            End If
        Next

        Using cm As New MySqlCommand()
            cm.Connection = cn
            cm.CommandText = "UPDATE " & tableName & " SET " & valStr & " WHERE " & keyColName & "=@keyColVal"
            cm.Parameters.AddWithValue("@keyColVal", If(keyColVal, ""))
            cm.ExecuteNonQuery()
        End Using
        Return (True)
    End Function

    ''' <summary>
    ''' Returns the largest colName value as an Integer. An empty match gives NULL, which becomes 0,
    ''' so 0 is also what a real maximum of 0 returns.
    ''' </summary>
    Public Function sql_max(ByVal tableName As String, _
                            ByVal colName As String, _
                              Optional ByVal jyouken As String = "") As Integer
        Dim r_cd As String = "SELECT max(" & colName & ") FROM " & tableName
        If jyouken <> "" Then r_cd = r_cd & " WHERE " & jyouken
        Dim val As Integer
        Using cm As New MySqlCommand()
            cm.Connection = cn
            cm.CommandText = r_cd
            Try
                val = CInt(cm.ExecuteScalar())
            Catch ex As InvalidCastException
                val = 0
            End Try
        End Using
        Return (val)
    End Function

    ''' <summary>
    ''' Updates one row for each second-dimension index of valArray, matching rows on colArray(0).
    ''' valArray(c, r) is the value for colArray(c) in row r, so valArray(0, r) is the key and is
    ''' also written back to the key column. The first dimension of valArray must reach at least the
    ''' upper bound of colArray.
    ''' </summary>
    Public Sub upDateRows(ByVal tableName As String, _
                          ByVal colArray As String(), _
                          ByVal valArray As String(,))
        Dim int_row As Integer = 0
        Dim int_col As Integer = 0
        Dim q As String = ""
        Dim vals As String
        Using cm As New MySqlCommand()
            cm.Connection = cn
            For int_row = 0 To valArray.GetUpperBound(1)
                vals = ""
                ' One command serves every row, so the previous row's parameters are cleared
                ' before @v0..@vN are bound again. The SET list pairs each colArray(c) with @vc,
                ' and a Nothing value is bound as "".
                cm.Parameters.Clear()
                For int_col = 0 To colArray.GetUpperBound(0)
                    hs_var.cnvDelimString(vals, colArray(int_col) & "=@v" & int_col, ",")
                    cm.Parameters.AddWithValue("@v" & int_col, If(valArray(int_col, int_row), ""))
                Next
                q = "UPDATE " & tableName & " SET " & vals & " WHERE " & colArray(0) & "=@v0"
                cm.CommandText = q
                cm.ExecuteNonQuery()
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Inserts i rows that share the defaults in defVal, with names at (0,n) and values at (1,n).
    ''' It returns the new keys in insertion order. An i of 0 gives an empty array and inserts
    ''' nothing.
    ''' </summary>
    Public Function addNewRow(ByVal tableName As String, _
                              ByVal keyColName As String, _
                              ByVal defVal As String(,), _
           Optional ByVal i As Integer = 1) As Integer()
        Dim key As Integer
        Dim cols As String
        Dim vals As String
        Dim int_row As Integer
        ReDim addNewRow(i - 1)
        cols = hs_var.getArrayToString(defVal, 0, ",")
        ' The value strings from defVal row 1 go into VALUES unquoted, so each must already be an
        ' SQL literal such as 'x' or 12. Only the key is quoted here.
        vals = hs_var.getArrayToString(defVal, 1, ",")
        int_row = 0
        Using cm As New MySqlCommand()
            cm.Connection = cn
            For int_row = 1 To i
                ' getMaxCode runs before each insert, so each row sees the key inserted just
                ' before it. For example, a current maximum of 7 with i = 3 yields keys 8, 9 and
                ' 10.
                key = getMaxCode(tableName, keyColName)
                cm.CommandText = "INSERT INTO " & tableName & " ( " & keyColName & "," & cols & " ) values ( '" & key & "'," & vals & " )"
                cm.ExecuteNonQuery()
                addNewRow.SetValue(key, int_row - 1)
            Next
        End Using
    End Function

    ''' <summary>
    ''' Returns the next free key by starting at MAX(keyColName)+1 and stepping up while a row with
    ''' that key exists. An empty table gives a NULL maximum, which takes the InvalidCastException
    ''' path and returns 0 without probing.
    ''' </summary>
    Public Function getMaxCode(ByVal tableName As String, _
                               ByVal keyColName As String) As Integer
        Dim key As Integer
        Dim code As Integer
        code = 1

        Using cm As New MySqlCommand()
            cm.Connection = cn
            cm.CommandText = "SELECT max(" & keyColName & ") FROM " & tableName
            Try
                key = CInt(cm.ExecuteScalar())
            Catch ex As InvalidCastException
                Return 0
            End Try

            ' code starts at 1, so the probe runs at least once. A missing row makes ExecuteScalar
            ' return Nothing, which CInt turns into 0, ending the loop: a maximum of 7 with no row
            ' 8 returns 8. A row that is found returns its key value, which keeps the loop going
            ' while it is non-zero.
            Do While code <> 0
                key = key + 1
                cm.CommandText = "SELECT " & keyColName & " FROM " & tableName & " WHERE " & keyColName & "='" & key & "'"
                code = CInt(cm.ExecuteScalar())
            Loop

            Return (key)
        End Using
    End Function

    ''' <summary>
    ''' Adds one to the stored colName value in the row matched by keyColVal and returns the new
    ''' value as text. A NULL value, or no matching row, counts as 0, so the result is "1". Any
    ''' other exception, including one from the update, returns "".
    ''' </summary>
    Public Function valIncre(ByVal tableName As String, _
                             ByVal keyColName As String, _
                             ByVal keyColVal As String, _
                             ByVal colName As String) As String
        Dim cnt As Integer
        Try
            cnt = 0
            Using cm As New MySqlCommand()
                cm.Connection = cn
                cm.CommandText = "SELECT " & colName & " FROM " & tableName & " where " & keyColName & "=@keyColVal"
                cm.Parameters.AddWithValue("@keyColVal", If(keyColVal, ""))
                Try
                    cnt = CInt(cm.ExecuteScalar())
                Catch ex As InvalidCastException
                    cnt = 0
                End Try
                cnt = cnt + 1
                ' The @keyColVal parameter is still bound from the select, because the collection
                ' is never cleared, and the update reuses it.
                cm.CommandText = "update " & tableName & " set " & colName & "='" & cnt & "' where " & keyColName & "=@keyColVal"
                cm.ExecuteNonQuery()
                Return (cnt)
            End Using
        Catch ex As Exception
            Return ("")
        End Try
    End Function

    Public Sub delRow(ByVal tableName As String, _
                      ByVal keyColName As String, _
                      ByVal delKey As String())
        Dim delStr As String = hs_var.getStringFromArray(delKey, ",")
        If delStr = "" Then Exit Sub
        Using cm As New MySqlCommand()
            cm.Connection = cn
            Dim inStr As String = ""
            For j As Integer = 0 To delKey.GetUpperBound(0)
                hs_var.cnvDelimString(inStr, "@d" & j, ",")
                cm.Parameters.AddWithValue("@d" & j, If(delKey(j), ""))
            Next
            ' For example, keys {"3","7"} are bound as @d0 and @d1; a Nothing element is bound as
            ' "".
            cm.CommandText = "DELETE FROM " & tableName & " WHERE " & keyColName & " IN ( " & inStr & " )"
            cm.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Marks rows instead of deleting them: flagColName is set to the text 'true' for each key in
    ''' delKey, bound the same way as in delRow.
    ''' </summary>
    Public Sub delRowByFlag(ByVal tableName As String, _
                             ByVal keyColName As String, _
                             ByVal delKey As String(), _
                             ByVal flagColName As String)
        Dim delStr As String = hs_var.getStringFromArray(delKey, ",")
        If delStr = "" Then Exit Sub
        Using cm As New MySqlCommand()
            cm.Connection = cn
            Dim inStr As String = ""
            For j As Integer = 0 To delKey.GetUpperBound(0)
                hs_var.cnvDelimString(inStr, "@d" & j, ",")
                cm.Parameters.AddWithValue("@d" & j, If(delKey(j), ""))
            Next
            cm.CommandText = "UPDATE " & tableName & " SET " & flagColName & "='true' WHERE " & keyColName & " IN ( " & inStr & " )"
            cm.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Looks up val_c_name in the row whose code_c_name equals code, with the integer written
    ''' directly into the SQL text. A NULL value, which CStr cannot convert, returns "".
    ''' </summary>
    Public Function sql_return(ByVal code_c_name As String, _
                                ByVal code As Integer, _
                                ByVal table_name As String, _
                                ByVal val_c_name As String) As String
        Using cm As New MySqlCommand()
            cm.Connection = cn
            cm.CommandText = "select " & val_c_name & " from " & table_name & " where " & code_c_name & "=" & code
            Try
                Return CStr(cm.ExecuteScalar())
            Catch ex As InvalidCastException
                Return ""
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Copies each parent row named in copyKey under a new key from getMaxCode. It then copies each
    ''' child row whose jointColName equals that old parent key, passing the new parent key to
    ''' hs_sql.replaceColName for the joint column. The returned Hashtable maps each old parent key
    ''' to its new key as text, and it also drives the child pass.
    ''' </summary>
    Public Function copyRowWithChTable(ByVal tableNamePa As String, _
                                ByVal keyColNamePa As String, _
                                ByVal copyKey As String(), _
                                ByVal tableNameCh As String, _
                                ByVal jointColName As String, _
                                ByVal keyColNameCh As String, _
                                ByVal colNameOkikaeHt As Hashtable) As Hashtable
        Dim code As Integer
        Dim val_cols As String
        Dim val_cols2 As String
        Dim dtr As MySqlDataReader
        Dim ht As New Hashtable

        If copyKey Is Nothing Then Return ht
        Using cm As New MySqlCommand()
            '----列一覧取得------------------------------------
            Dim sql_cd As String
            sql_cd = columnNamesSql

            val_cols = ""
            val_cols2 = ""
            cm.Connection = cn
            cm.CommandText = sql_cd
            ' Column names come from information_schema in ordinal order. That is the column order
            ' INSERT ... SELECT without a column list requires.
            cm.Parameters.AddWithValue("@tableName", tableNamePa)
            dtr = cm.ExecuteReader()
            If dtr.HasRows = True Then
                While dtr.Read() = True
                    If val_cols = "" Then
                        val_cols = dtr(0)
                    Else
                        val_cols = val_cols & "," & dtr(0)
                    End If
                End While
            End If
            dtr.Close()

            If IsNothing(colNameOkikaeHt) = False Then
                For Each de1 As DictionaryEntry In colNameOkikaeHt
                    val_cols = Replace(val_cols, de1.Key, de1.Value)
                Next
            End If
            '-----------------------------------------
            Dim drKey As String
            ' All parent rows are copied before any child, so every old → new pair is in ht when
            ' the child pass starts. A key listed twice is copied twice, but ht keeps only the
            ' later new key.
            For Each drKey In copyKey
                code = getMaxCode(tableNamePa, keyColNamePa)
                cm.CommandText = "INSERT INTO " & tableNamePa & " SELECT " & hs_sql.replaceColName(val_cols, keyColNamePa, "'" & code & "'") & " FROM " & tableNamePa & " WHERE " & keyColNamePa & "=@drKey"
                cm.Parameters.Clear()
                cm.Parameters.AddWithValue("@drKey", If(drKey, ""))
                cm.ExecuteNonQuery()
                ht(drKey) = CStr(code)
            Next
            Dim de2 As DictionaryEntry
            ' The same command and column query are reused for the child table, with @tableName
            ' rebound after the parameters are cleared.
            cm.CommandText = sql_cd
            cm.Parameters.Clear()
            cm.Parameters.AddWithValue("@tableName", tableNameCh)
            dtr = cm.ExecuteReader()
            If dtr.HasRows = True Then
                While dtr.Read() = True
                    If val_cols2 = "" Then
                        val_cols2 = dtr(0)
                    Else
                        val_cols2 = val_cols2 & "," & dtr(0)
                    End If
                End While
            End If
            dtr.Close()

            If IsNothing(colNameOkikaeHt) = False Then
                For Each de2 In colNameOkikaeHt
                    val_cols2 = Replace(val_cols2, de2.Key, de2.Value)
                Next
            End If
            Dim de As DictionaryEntry
            Dim chKeyHt As Hashtable
            Dim ins_cd As String
            Dim chKey As String
            For Each de In ht
                ' getHt returns child key → joint value for the children of the old parent, whose
                ' key is escaped and quoted; only the child keys are used here.
                chKeyHt = getHt(tableNameCh, keyColNameCh, jointColName, jointColName & "='" & MySqlHelper.EscapeString(CStr(de.Key)) & "'")
                For Each chKey In chKeyHt.Keys
                    ' Each child copy gets a fresh key, looked up after the previous insert, so
                    ' child copies receive successive free keys.
                    code = getMaxCode(tableNameCh, keyColNameCh)
                    ins_cd = ""
                    ins_cd = hs_sql.replaceColName(val_cols2, keyColNameCh, "'" & code & "'")
                    ins_cd = hs_sql.replaceColName(ins_cd, jointColName, "'" & de.Value & "'")
                    cm.CommandText = "INSERT INTO " & tableNameCh & " SELECT " & ins_cd & " FROM " & tableNameCh & " WHERE " & keyColNameCh & "=@chKey"
                    cm.Parameters.Clear()
                    cm.Parameters.AddWithValue("@chKey", If(chKey, ""))
                    cm.ExecuteNonQuery()
                Next
            Next
        End Using

        Return ht
    End Function

    ''' <summary>
    ''' This is the single-table form of copyRowWithChTable. Each row in copyKey is copied under a
    ''' new key from getMaxCode, and the result maps old key → new key as text. Nothing for copyKey
    ''' gives an empty Hashtable.
    ''' </summary>
    Public Function copyRow(ByVal tableName As String, _
                            ByVal keyColName As String, _
                            ByVal copyKey As String(), _
                            ByVal colNameOkikaeHt As Hashtable) As Hashtable
        Dim dtr As MySqlDataReader

        copyRow = New Hashtable
        If copyKey Is Nothing Then Exit Function
        Dim code As Integer
        Dim val_cols As String
        Using cm As New MySqlCommand()
            '----列一覧取得------------------------------------
            Dim sql_cd As String
            sql_cd = columnNamesSql

            val_cols = ""
            cm.Connection = cn
            cm.CommandText = sql_cd
            cm.Parameters.AddWithValue("@tableName", tableName)
            dtr = cm.ExecuteReader()
            If dtr.HasRows = True Then
                While dtr.Read() = True
                    If val_cols = "" Then
                        val_cols = dtr(0)
                    Else
                        val_cols = val_cols & "," & dtr(0)
                    End If
                End While
            End If
            dtr.Close()

            ' colNameOkikaeHt lets the caller swap a column name for another SELECT item in the
            ' copy. The swap is plain text replacement over the joined list.
            If IsNothing(colNameOkikaeHt) = False Then
                For Each de As DictionaryEntry In colNameOkikaeHt
                    val_cols = Replace(val_cols, de.Key, de.Value)
                Next
            End If
            '-----------------------------------------
            For Each drKey As String In copyKey
                code = getMaxCode(tableName, keyColName)
                cm.CommandText = "INSERT INTO " & tableName & " SELECT " & hs_sql.replaceColName(val_cols, keyColName, "'" & code & "'") & " FROM " & tableName & " WHERE " & keyColName & "=@drKey"
                cm.Parameters.Clear()
                cm.Parameters.AddWithValue("@drKey", If(drKey, ""))
                cm.ExecuteNonQuery()
                copyRow.Item(drKey) = CStr(code)
            Next
        End Using
        Return copyRow
    End Function

    ''' <summary>
    ''' Returns the first field of the first row of the catalog query, or "" when the query returns
    ''' no rows.
    ''' </summary>
    Public Function sqlGetPrymaryKeyName(ByVal table_name As String) As String
        '-----プライマリーキー取得-----------------------
        Dim sql_cd As String
        sql_cd = "SELECT * FROM syscolumns WHERE id = object_id('" & table_name & "')"
        Using cm As New MySqlCommand()
            cm.Connection = cn
            cm.CommandText = sql_cd
            Dim dtr As MySqlDataReader
            dtr = cm.ExecuteReader()
            If dtr.HasRows <> True Then
                dtr.Close()
                Return ("")
            End If
            dtr.Read()
            Dim keyName As String = dtr.GetString(0)
            dtr.Close()
            Return (keyName)
        End Using
    End Function

    ''' <summary>
    ''' Runs any statement without a result set on cn; sqlBackUp sends its statement through here.
    ''' </summary>
    Public Sub sql(ByVal sql As String)
        Using cm As New MySqlCommand()
            cm.Connection = cn
            cm.CommandText = sql
            cm.ExecuteNonQuery()
        End Using
    End Sub


    ''' <summary>
    ''' Counts like sql_count but returns an Integer, with -1 when the result cannot be converted.
    ''' </summary>
    Public Function sql_count_int(ByVal tableName As String, _
                                  Optional ByVal jyouken As String = "") As Integer
        Dim r_cd As String = "SELECT COUNT(*) FROM " & tableName
        If jyouken <> "" Then r_cd = r_cd & " WHERE " & jyouken
        Dim val As Integer
        Using cm As New MySqlCommand()
            cm.Connection = cn
            cm.CommandText = r_cd
            Try
                val = CInt(cm.ExecuteScalar())
            Catch ex As InvalidCastException
                val = -1
            End Try
        End Using
        Return val
    End Function

    ''' <summary>
    ''' Builds, without running, an UPDATE for dr that sets every column to its current value, with
    ''' bracketed names and quoted values. It keys on the first column, whose value stays unquoted.
    ''' For example, table t with columns id and name and the row (5, "x") gives UPDATE t SET
    ''' [id]='5',[name]='x' WHERE id=5.
    ''' </summary>
    Public Function sql_stri_up(ByVal dr As DataRow) As String
        Dim int_cnt As Integer = 0
        Dim sql_cd As String = "UPDATE " & dr.Table.TableName & " SET "
        For int_cnt = 0 To dr.Table.Columns.Count - 1
            sql_cd = sql_cd & "[" & dr.Table.Columns(int_cnt).ColumnName & "]='" & dr(dr.Table.Columns(int_cnt).ColumnName)
            If int_cnt = dr.Table.Columns.Count - 1 Then
                sql_cd = sql_cd & "'"
            Else
                sql_cd = sql_cd & "',"
            End If
        Next

        sql_cd = sql_cd & " WHERE " & dr.Table.Columns(0).ColumnName & "=" & dr(0)
        Return sql_cd
    End Function

    ''' <summary>
    ''' This is sql_dr_return plus a map filled during the read. The value in column htKeyCodeIndex
    ''' of each row becomes a key in ht that points to that row's index, and later rows overwrite
    ''' earlier ones with the same value. ht must be an existing Hashtable, and an index outside the
    ''' selected columns adds nothing.
    ''' </summary>
    Public Function sql_dr_return_with_ht(ByVal table_name As String, _
                                          ByVal val_col_name As String(), _
                                          ByVal htKeyCodeIndex As Integer, _
                                          ByRef ht As Hashtable, _
                                   Optional ByVal jyouken As String = "") As String(,)
        Dim sql_cd As String = "SELECT "
        Dim cnt_cd As String = "SELECT COUNT(*) "

        Dim int_cnt As Integer = 0
        Dim a_cnt%, z_cnt%
        Dim int_h2 As Integer = 0
        a_cnt = 0
        z_cnt = 0
        '配列初期化
        sql_dr_return_with_ht = New String(0, 0) {}
        sql_dr_return_with_ht.SetValue("can", 0, 0)


        For Each col_name As String In val_col_name
            If int_cnt = 0 Then sql_cd = sql_cd & col_name
            If int_cnt = 1 Then sql_cd = sql_cd & "," & col_name
            int_cnt = 1
        Next

        sql_cd = sql_cd & " FROM " & table_name
        cnt_cd = cnt_cd & " FROM " & table_name

        If jyouken <> "" Then
            sql_cd = sql_cd & " WHERE " & jyouken
            cnt_cd = cnt_cd & " WHERE " & jyouken

        End If
        int_cnt = 0
        Using cm As New MySqlCommand()
            cm.Connection = cn
            cm.CommandText = cnt_cd
            int_cnt = CInt(cm.ExecuteScalar())
        End Using

        Dim dtr As MySqlDataReader
        Using cm As New MySqlCommand()
            cm.Connection = cn
            cm.CommandText = sql_cd
            dtr = cm.ExecuteReader()
            If dtr.HasRows = True Then
                '配列再定義
                ReDim sql_dr_return_with_ht(UBound(val_col_name), int_cnt - 1)
                While dtr.Read() = True
                    For z_cnt = 0 To dtr.FieldCount - 1
                        If dtr(z_cnt) IsNot DBNull.Value Then
                            sql_dr_return_with_ht.SetValue(CStr(dtr(z_cnt)), z_cnt, a_cnt)
                        Else
                            sql_dr_return_with_ht.SetValue("", z_cnt, a_cnt)
                        End If
                        ' Convert.ToString maps a NULL key to "", so all NULL rows share that one
                        ' key.
                        If z_cnt = htKeyCodeIndex Then
                            ht(Convert.ToString(dtr(z_cnt))) = int_h2
                            int_h2 = int_h2 + 1
                        End If
                    Next
                    a_cnt = a_cnt + 1
                End While
            End If
        End Using
        dtr.Close()
    End Function

    ''' <summary>
    ''' Works like sql_dr_return_with_ht, but ht is replaced with a new Dictionary on entry, so
    ''' earlier contents are discarded. Each row index is stored as text, so the third row's key
    ''' maps to "2".
    ''' </summary>
    Public Function sql_dr_return_with_dictionsry(ByVal table_name As String, _
                                      ByVal val_col_name As String(), _
                                      ByVal htKeyCodeIndex As Integer, _
                                      ByRef ht As Dictionary(Of String, String), _
                               Optional ByVal jyouken As String = "") As String(,)
        ht = New Dictionary(Of String, String)
        Dim sql_cd As String = "SELECT "
        Dim cnt_cd As String = "SELECT COUNT(*) "

        Dim int_cnt As Integer = 0
        Dim a_cnt%, z_cnt%
        Dim int_h2 As Integer = 0
        a_cnt = 0
        z_cnt = 0
        '配列初期化
        sql_dr_return_with_dictionsry = New String(0, 0) {}
        sql_dr_return_with_dictionsry.SetValue("can", 0, 0)


        For Each col_name As String In val_col_name
            If int_cnt = 0 Then sql_cd = sql_cd & col_name
            If int_cnt = 1 Then sql_cd = sql_cd & "," & col_name
            int_cnt = 1
        Next

        sql_cd = sql_cd & " FROM " & table_name
        cnt_cd = cnt_cd & " FROM " & table_name

        If jyouken <> "" Then
            sql_cd = sql_cd & " WHERE " & jyouken
            cnt_cd = cnt_cd & " WHERE " & jyouken

        End If
        int_cnt = 0
        Using cm As New MySqlCommand()
            cm.Connection = cn
            cm.CommandText = cnt_cd
            int_cnt = CInt(cm.ExecuteScalar())
        End Using

        Dim dtr As MySqlDataReader
        Using cm As New MySqlCommand()
            cm.Connection = cn
            cm.CommandText = sql_cd
            dtr = cm.ExecuteReader()
            If dtr.HasRows = True Then
                '配列再定義
                ReDim sql_dr_return_with_dictionsry(UBound(val_col_name), int_cnt - 1)
                While dtr.Read() = True
                    For z_cnt = 0 To dtr.FieldCount - 1
                        If dtr(z_cnt) IsNot DBNull.Value Then
                            sql_dr_return_with_dictionsry.SetValue(CStr(dtr(z_cnt)), z_cnt, a_cnt)
                        Else
                            sql_dr_return_with_dictionsry.SetValue("", z_cnt, a_cnt)
                        End If
                        If z_cnt = htKeyCodeIndex Then
                            ht(CStr(dtr(z_cnt))) = CStr(int_h2)
                            int_h2 = int_h2 + 1
                        End If
                    Next
                    a_cnt = a_cnt + 1
                End While
            End If
        End Using
        dtr.Close()
    End Function

#Region "IDisposable Support"
    ''' <summary>
    ''' Set after the first Dispose call, so later calls skip closing the connection again.
    ''' </summary>
    Private disposedValue As Boolean = False        ' 重複する呼び出しを検出するには

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            ' The connection is closed and disposed only on the Dispose() path, where disposing is
            ' True.
            If disposing Then
                cn.Close()
                cn.Dispose()
            End If
        End If
        Me.disposedValue = True
    End Sub

    ' このコードは、破棄可能なパターンを正しく実装できるように Visual Basic によって追加されました。
    Public Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(disposing As Boolean) に記述します。
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region


End Class
