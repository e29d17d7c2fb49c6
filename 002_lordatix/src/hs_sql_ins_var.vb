Option Explicit On

Public Class hs_sql_ins_var

    Implements IDisposable


    ''' <summary>
    ''' The one SqlConnection that every command in the class runs on. Without MARS a connection
    ''' allows one open data reader at a time, so each method closes its reader before the next
    ''' command uses cn.
    ''' </summary>
    Private cn As System.Data.SqlClient.SqlConnection
    ''' <summary>
    ''' Keeps the connection string passed to New, the same string set on cn.
    ''' </summary>
    Private _cns As String
    Private _connectFlag As Boolean
    ''' <summary>
    ''' Reports only what New, cnStop and cnReStart have set. It does not read cn.State, so it goes
    ''' out of step if cn is closed some other way, or if a caller sets it directly.
    ''' </summary>
    Public Property isConnect() As Boolean
        Set(value As Boolean)
            _connectFlag = value
            Return
        End Set
        Get
            Return _connectFlag
        End Get
    End Property
    ''' <summary>
    ''' Opens the connection at once. If Open throws, the exception leaves New and no usable object
    ''' is returned. Every query method assumes cn is open from this point on.
    ''' </summary>
    Public Sub New(ByVal cns As String)

        cn = New System.Data.SqlClient.SqlConnection()
        cn.ConnectionString = cns
        _cns = cns
        cn.Open()
        isConnect = True

    End Sub
    Public Sub cnStop()
        ' The flag guard makes a second cnStop a no-op, so Close runs only once per open.
        If isConnect = False Then Exit Sub

        cn.Close()
        isConnect = False
    End Sub
    Public Sub cnReStart()
        ' Open on an already open SqlConnection throws, so the flag check keeps a repeated call
        ' harmless.
        If isConnect = True Then Exit Sub
        cn.Open()
        isConnect = True

    End Sub
    ''' <summary>
    ''' Runs SELECT DISTINCT TOP and returns every field of every row in one flat list. With no rows
    ''' it returns an empty list, not a sentinel.
    ''' </summary>
    Public Function getDistinctDataByTop(ByVal tableName As String, ByVal colName As String, ByVal topNum As String, Optional ByVal jyouken As String = "") As List(Of String)
        Dim sqlst As String = ""
        Dim i As Integer = 0
        Dim i2 As Integer = 0
        ' topNum is inserted as text, so "5" gives SELECT DISTINCT TOP 5 col FROM t. colName may
        ' list several columns; jyouken, when not empty, is placed after WHERE unchanged.
        sqlst = "SELECT DISTINCT TOP " & topNum & " " & colName & " FROM " & tableName
        If jyouken <> "" Then
            sqlst += " WHERE " & jyouken

        End If

        Dim v As New List(Of String)

        Dim dr As SqlClient.SqlDataReader

        Using cmd_db As New SqlClient.SqlCommand
            cmd_db.Connection = cn
            cmd_db.CommandText = sqlst
            dr = cmd_db.ExecuteReader
            If dr.HasRows Then
                While dr.Read
                    ' Fields are added row by row. For colName "a,b" and two rows, the list is a1,
                    ' b1, a2, b2, so callers must know the column count to regroup it.
                    For i2 = 0 To dr.FieldCount - 1
                        ' A NULL field becomes "" so the list never holds DBNull.
                        If dr.Item(i2) IsNot DBNull.Value Then
                            v.Add(dr.Item(i2))

                        Else
                            v.Add("")
                        End If


                    Next

                End While
            Else

            End If
        End Using
        ' The Using block disposes only the command. The reader is closed here, after the block,
        ' before cn can run another command.
        dr.Close()
        Return v
    End Function
    ''' <summary>
    ''' Same as getDistinctDataByTop without a TOP limit. The flattening and the NULL-to-"" rule are
    ''' the same.
    ''' </summary>
    Public Function getDistinctData(ByVal tableName As String, ByVal colName As String, Optional ByVal jyouken As String = "") As List(Of String)
        Dim sqlst As String = ""
        Dim i As Integer = 0
        Dim i2 As Integer = 0
        sqlst = "SELECT DISTINCT " & colName & " FROM " & tableName
        If jyouken <> "" Then
            sqlst += " WHERE " & jyouken

        End If

        Dim v As New List(Of String)

        Dim dr As SqlClient.SqlDataReader

        Using cmd_db As New SqlClient.SqlCommand
            cmd_db.Connection = cn
            cmd_db.CommandText = sqlst
            dr = cmd_db.ExecuteReader
            If dr.HasRows Then
                While dr.Read
                    For i2 = 0 To dr.FieldCount - 1
                        If dr.Item(i2) IsNot DBNull.Value Then
                            v.Add(dr.Item(i2))

                        Else
                            v.Add("")
                        End If


                    Next

                End While
            Else

            End If
        End Using
        dr.Close()
        Return v
    End Function


    ''' <summary>
    ''' Returns AVG of colName cast to decimal and rounded to mathCuor places. If no row matches, or
    ''' every value is NULL, it returns 0.
    ''' </summary>
    Public Function getAvr(ByVal table_name As String, ByVal colName As String, Optional ByVal jyouken As String = "", Optional ByVal mathCuor As Integer = 0) As Double
        ' Example: values 1 and 2 with mathCuor 0 give AVG 1.5, and ROUND then gives 2. The cast
        ' to decimal keeps an integer column from being averaged with integer division.
        Dim win_sql As String = "SELECT ROUND(AVG(CAST(" & colName & " as decimal))," & mathCuor & ") from " & table_name
        Dim result As Double
        If jyouken <> "" Then
            win_sql += " WHERE " + jyouken
        End If
        Using cmd_db As New SqlClient.SqlCommand
            cmd_db.Connection = cn
            cmd_db.CommandText = win_sql
            Try
                ' When AVG yields NULL, ExecuteScalar returns DBNull, CDbl throws
                ' InvalidCastException, and the catch turns that into 0.
                result = CDbl(cmd_db.ExecuteScalar)
            Catch ex As InvalidCastException
                result = 0
            End Try
        End Using
        Return result

    End Function

    ''' <summary>
    ''' Reads one column through sql_dr_return and passes each row's value, in order, to
    ''' hs_var.cnvDelimString together with returnStr and drim.
    ''' </summary>
    Public Function getDrimString(ByVal table_name As String, ByVal colName As String, Optional jyouken As String = "", Optional ByVal drim As String = ",") As String
        Dim returnStr As String = ""
        Dim win_str(0, 0) As String


        win_str = sql_dr_return(table_name, {colName}, jyouken)

        ' sql_dr_return returns a 1x1 array holding "can" when no rows match, so the empty
        ' returnStr comes back.
        If win_str(0, 0) = "can" Then
            Return returnStr
        End If

        ' The second dimension of the array is the row index, so GetUpperBound(1) is the last row.
        ' Column 0 is the only column requested.
        For i = 0 To win_str.GetUpperBound(1)
            Call hs_var.cnvDelimString(returnStr, win_str(0, i), drim)

        Next

        Return returnStr
    End Function

    ''' <summary>
    ''' Returns a String(1, n) array with the group value in index 0 and the SUM in index 1, one
    ''' entry per group. It also fills ht with each group value mapped to its row index.
    ''' </summary>
    Public Function sql_sum_group(ByVal table_name As String, ByVal sum_col_name As String, ByVal group_col_name As String, ByRef ht As Collections.Hashtable, Optional ByVal jyouken As String = "") As String(,)
        Dim selectStr As String = "SELECT "
        ' COUNT(DISTINCT group) is run first, with the same WHERE, only to size the result array
        ' before reading.
        Dim selectCountStr As String = "SELECT " & "COUNT(DISTINCT " & group_col_name & ") "
        Dim i As Integer = 0
        Dim i2 As Integer = 0
        Dim i3 As Integer = 0
        Dim i4 As Integer = 0
        Dim win_str(0, 0) As String
        ' A 1x1 array holding "can" is the no-rows result that callers test for.
        win_str(0, 0) = "can"

        selectStr = "SELECT " & group_col_name & ",sum(" & sum_col_name & ") as exp FROM " & table_name

        selectCountStr += " FROM " & table_name

        If jyouken <> "" Then
            ' jyouken must sit between WHERE and GROUP BY, so the two branches build the text in
            ' different orders. The count query never gets GROUP BY.
            selectStr += " WHERE " + jyouken & " GROUP BY " & group_col_name
            selectCountStr += " WHERE " + jyouken
        Else
            selectStr += " GROUP BY " & group_col_name
        End If

        '件数取得
        i = 0
        Using cmd_db As New SqlClient.SqlCommand
            cmd_db.Connection = cn
            cmd_db.CommandText = selectCountStr
            i = CInt(cmd_db.ExecuteScalar)
        End Using

        Dim dr As SqlClient.SqlDataReader
        Using cmd_db As New SqlClient.SqlCommand
            cmd_db.Connection = cn
            cmd_db.CommandText = selectStr
            dr = cmd_db.ExecuteReader
            Try
                If dr.HasRows Then
                    ' Example: 3 groups give win_str(1, 2). Index 0 holds group values and index 1
                    ' holds sums, with one column per row read.
                    ReDim win_str(1, i - 1)
                    While dr.Read
                        ' COUNT(DISTINCT) leaves out a NULL group, which GROUP BY still returns.
                        If i2 > win_str.GetUpperBound(1) Then ReDim Preserve win_str(1, i2)
                        For i3 = 0 To dr.FieldCount - 1
                            If dr.Item(i3) IsNot DBNull.Value Then
                                win_str(i3, i2) = dr.Item(i3)
                            Else
                                win_str(i3, i2) = ""
                            End If

                            If i3 = 0 Then
                                ' ht maps the group value (or "" for a NULL group) to the row
                                ' index i2 at which it was stored. Entries already in the caller's
                                ' ht stay unless a key repeats.
                                ht(win_str(i3, i2)) = i4
                                i4 += 1
                            End If
                        Next
                        i2 += 1
                    End While
                Else
                    '該当データがなかった場合'

                End If
            Finally
                ' Finally closes the reader even when filling the array throws, so cn is not left
                ' with an open reader.
                dr.Close()
            End Try
        End Using


        Return win_str

    End Function

    ''' <summary>
    ''' Same shape as sql_sum_group but with COUNT(count_col_name). dic receives each group value
    ''' mapped to its row index.
    ''' </summary>
    Public Function sql_count_group(ByVal table_name As String, ByVal count_col_name As String, ByVal group_col_name As String, ByRef dic As Dictionary(Of String, String), Optional ByVal jyouken As String = "") As String(,)
        Dim selectStr As String = "SELECT "
        Dim selectCountStr As String = "SELECT " & "COUNT(DISTINCT " & group_col_name & ") "
        Dim i As Integer = 0
        Dim i2 As Integer = 0
        Dim i3 As Integer = 0
        Dim i4 As Integer = 0
        Dim win_str(0, 0) As String
        win_str(0, 0) = "can"

        selectStr = "SELECT " & group_col_name & ",COUNT(" & count_col_name & ") as exp FROM " & table_name

        selectCountStr += " FROM " & table_name

        If jyouken <> "" Then
            selectStr += " WHERE " + jyouken & " GROUP BY " & group_col_name
            selectCountStr += " WHERE " + jyouken
        Else
            selectStr += " GROUP BY " & group_col_name
        End If

        '件数取得
        i = 0
        Using cmd_db As New SqlClient.SqlCommand
            cmd_db.Connection = cn
            cmd_db.CommandText = selectCountStr
            i = CInt(cmd_db.ExecuteScalar)
        End Using

        Dim dr As SqlClient.SqlDataReader
        Using cmd_db As New SqlClient.SqlCommand
            cmd_db.Connection = cn
            cmd_db.CommandText = selectStr
            dr = cmd_db.ExecuteReader
            If dr.HasRows Then
                ReDim win_str(1, i - 1)
                While dr.Read
                    For i3 = 0 To dr.FieldCount - 1
                        If dr.Item(i3) IsNot DBNull.Value Then
                            win_str(i3, i2) = dr.Item(i3)
                        Else
                            win_str(i3, i2) = ""
                        End If

                        If i3 = 0 Then
                            ' The key is CStr of the raw field. The Integer index is stored in the
                            ' String dictionary by implicit conversion, so row 2 is stored as "2".
                            dic(CStr(dr.Item(i3))) = i4
                            i4 += 1
                        End If
                    Next
                    i2 += 1
                End While
            Else
                '該当データがなかった場合'

            End If
        End Using
        dr.Close()


        Return win_str

    End Function


    ''' <summary>
    ''' Like sql_dr_return, but the data query ends with ORDER BY orederColName, so row index i2
    ''' follows that order.
    ''' </summary>
    Public Function sql_dr_return_with_oreder(ByVal table_name As String, ByVal val_col_name() As String, ByVal orederColName As String, Optional ByVal jyouken As String = "") As String(,)
        Dim selectStr As String = "SELECT "
        Dim selectCountStr As String = "SELECT " & "COUNT(*) "
        Dim i As Integer = 0
        Dim i2 As Integer = 0
        Dim i3 As Integer = 0
        Dim win_str(0, 0) As String
        win_str(0, 0) = "can"
        Dim wcol_name As String

        ' i flips to 1 after the first name so that only later names get a leading comma:
        ' {"a","b","c"} gives SELECT a,b,c.
        For Each wcol_name In val_col_name

            If i = 0 Then
                selectStr += wcol_name
            End If

            If i = 1 Then
                selectStr += "," + wcol_name
            End If
            i = 1
        Next

        selectStr += " FROM " + table_name
        selectCountStr += " FROM " & table_name

        If jyouken <> "" Then
            ' ORDER BY must come after WHERE. It is added only to the data query, because the
            ' COUNT(*) query needs no order.
            selectStr += " WHERE " + jyouken & " ORDER BY " & orederColName
            selectCountStr += " WHERE " + jyouken
        Else
            selectStr += " ORDER BY " & orederColName
        End If


        '件数取得
        i = 0
        Using cmd_db As New SqlClient.SqlCommand
            cmd_db.Connection = cn
            cmd_db.CommandText = selectCountStr
            i = CInt(cmd_db.ExecuteScalar)
        End Using

        Dim dr As SqlClient.SqlDataReader

        Using cmd_db As New SqlClient.SqlCommand
            cmd_db.Connection = cn
            cmd_db.CommandText = selectStr
            dr = cmd_db.ExecuteReader
            If dr.HasRows Then
                ' The first dimension is the column (UBound of the name list) and the second is
                ' the row, sized from the COUNT(*) just taken with the same WHERE. Example: 3
                ' names and 5 rows give (2, 4).
                ReDim win_str(UBound(val_col_name), i - 1)
                While dr.Read
                    For i3 = 0 To dr.FieldCount - 1
                        If dr.Item(i3) IsNot DBNull.Value Then
                            win_str(i3, i2) = dr.Item(i3)
                        Else
                            win_str(i3, i2) = ""
                        End If

                    Next
                    i2 += 1
                End While
            Else
                '該当データがなかった場合'

            End If
        End Using
        dr.Close()


        Return win_str
    End Function

    ''' <summary>
    ''' Builds the same column-by-row array without a count query. Rows are gathered into a list
    ''' first and converted by hs_var.cnvListToD2Array; with no rows the "can" sentinel comes back.
    ''' </summary>
    Public Function sql_dr_return_listVar(ByVal table_name As String, ByVal val_col_name() As String, Optional ByVal jyouken As String = "") As String(,)
        Dim selectStr As String = "SELECT "
        Dim i2 As Integer = 0
        Dim win_str(,) As String
        Dim wcol_name As String

        For Each wcol_name In val_col_name

            If i2 = 0 Then
                selectStr += wcol_name
            End If

            If i2 = 1 Then
                selectStr += "," + wcol_name
            End If
            i2 = 1
        Next

        selectStr += " FROM " + table_name

        If jyouken <> "" Then
            selectStr += " WHERE " + jyouken
        End If

        Dim dr As SqlClient.SqlDataReader
        Dim lV As New List(Of String())

        Using cmd_db As New SqlClient.SqlCommand
            Dim i As Integer

            cmd_db.Connection = cn
            cmd_db.CommandText = selectStr
            dr = cmd_db.ExecuteReader
            If dr.HasRows Then
                While dr.Read
                    ' A fresh array is declared inside the loop for every row. The list holds
                    ' references, so reusing one array would leave every entry showing the last
                    ' row.
                    Dim sV(dr.FieldCount - 1) As String
                    For i = 0 To dr.FieldCount - 1

                        If dr.Item(i) IsNot DBNull.Value Then
                            sV(i) = dr.Item(i)
                        Else
                            sV(i) = ""
                        End If


                    Next
                    lV.Add(sV)


                End While
            Else
                '該当データがなかった場合'

            End If
        End Using
        dr.Close()

        ' The sentinel is set only after reading, and it is replaced only when at least one row
        ' was collected.
        ReDim win_str(0, 0)
        win_str(0, 0) = "can"
        If lV.Count <> 0 Then
            win_str = hs_var.cnvListToD2Array(lV)
        End If


        Return win_str
    End Function
    ''' <summary>
    ''' The general reader that getDrimString, getHt, getList, getDyctionary and both getOneRow
    ''' methods build on. It returns values as win_str(column, row), with NULL as "", or a 1x1 "can"
    ''' array when there are no rows.
    ''' </summary>
    Public Function sql_dr_return(ByVal table_name As String, ByVal val_col_name() As String, Optional ByVal jyouken As String = "") As String(,)
        Dim selectStr As String = "SELECT "
        Dim selectCountStr As String = "SELECT " & "COUNT(*) "
        Dim i As Integer = 0
        Dim i2 As Integer = 0
        Dim i3 As Integer = 0
        Dim win_str(0, 0) As String
        win_str(0, 0) = "can"
        Dim wcol_name As String

        For Each wcol_name In val_col_name

            If i = 0 Then
                selectStr += wcol_name
            End If

            If i = 1 Then
                selectStr += "," + wcol_name
            End If
            i = 1
        Next

        selectStr += " FROM " + table_name
        selectCountStr += " FROM " & table_name

        If jyouken <> "" Then
            selectStr += " WHERE " + jyouken
            selectCountStr += " WHERE " + jyouken
        End If


        '件数取得
        i = 0
        Using cmd_db As New SqlClient.SqlCommand
            cmd_db.Connection = cn
            cmd_db.CommandText = selectCountStr
            ' The row count comes from COUNT(*) with the same WHERE, so the array can be
            ' dimensioned once before the reader is opened.
            i = CInt(cmd_db.ExecuteScalar)
        End Using

        Dim dr As SqlClient.SqlDataReader

        Using cmd_db As New SqlClient.SqlCommand
            cmd_db.Connection = cn
            cmd_db.CommandText = selectStr
            dr = cmd_db.ExecuteReader
            If dr.HasRows Then
                ' Example: val_col_name {"id","name"} with 3 matching rows gives win_str(1, 2).
                ' win_str(1, 0) is the name in the first row read.
                ReDim win_str(UBound(val_col_name), i - 1)
                While dr.Read
                    For i3 = 0 To dr.FieldCount - 1
                        If dr.Item(i3) IsNot DBNull.Value Then
                            win_str(i3, i2) = dr.Item(i3)
                        Else
                            win_str(i3, i2) = ""
                        End If

                    Next
                    i2 += 1
                End While
            Else
                '該当データがなかった場合'

            End If
        End Using
        dr.Close()


        Return win_str
    End Function

    ''' <summary>
    ''' Returns a Hashtable mapping the values in keyColName to those in valColName. With no rows it
    ''' returns an empty table.
    ''' </summary>
    Public Function getHt(ByVal tableName As String, ByVal keyColName As String, ByVal valColName As String, Optional ByVal jyouken As String = "") As Collections.Hashtable
        Dim win_ht As New Collections.Hashtable
        Dim wSa(1) As String
        Dim win_r(,) As String
        Dim i As Integer = 0
        Dim i2 As Integer = 0

        wSa(0) = keyColName
        wSa(1) = valColName
        win_r = sql_dr_return(tableName, wSa, jyouken)
        If win_r(0, 0) = "can" Then
            Return win_ht
        End If
        For i = 0 To win_r.GetUpperBound(1)
            ' When a key occurs twice, the row read later overwrites the earlier value.
            win_ht(win_r(0, i)) = win_r(1, i)

        Next

        Return win_ht

    End Function


    ''' <summary>
    ''' Returns one column as a list in reader order, or an empty list when nothing matches.
    ''' </summary>
    Public Function getList(ByVal tableName As String, ByVal ColName As String, Optional ByVal jyouken As String = "") As List(Of String)
        Dim wSa(0) As String
        Dim win_r(,) As String
        Dim retL As New List(Of String)
        Dim i As Integer = 0
        Dim i2 As Integer = 0

        wSa(0) = ColName
        win_r = sql_dr_return(tableName, wSa, jyouken)
        If win_r(0, 0) = "can" Then
            Return retL
        End If
        For i = 0 To win_r.GetUpperBound(1)
            retL.Add(win_r(0, i))

        Next

        Return retL

    End Function

    ''' <summary>
    ''' Dictionary form of getHt. The indexer assignment overwrites a repeated key instead of
    ''' throwing as Add would.
    ''' </summary>
    Public Function getDyctionary(ByVal tableName As String, ByVal keyColName As String, ByVal valColName As String, Optional ByVal jyouken As String = "") As Dictionary(Of String, String)
        Dim win_ht As New Dictionary(Of String, String)
        Dim wSa(1) As String
        Dim win_r(,) As String
        Dim i As Integer = 0
        Dim i2 As Integer = 0

        wSa(0) = keyColName
        wSa(1) = valColName
        win_r = sql_dr_return(tableName, wSa, jyouken)
        If win_r(0, 0) = "can" Then
            Return win_ht
        End If
        For i = 0 To win_r.GetUpperBound(1)
            win_ht(win_r(0, i)) = win_r(1, i)

        Next

        Return win_ht

    End Function

    ''' <summary>
    ''' Reads the table's column names from syscolumns, optionally rewrites them, then returns the
    ''' first row whose keyColName equals keyVal. The result maps each rewritten name to its value,
    ''' and is empty when no row matches.
    ''' </summary>
    Public Function getOneRowDic(ByVal tableName As String, ByVal keyColName As String, ByVal keyVal As String, Optional ByVal colNameOkikaeHt As Collections.Hashtable = Nothing) As Dictionary(Of String, String)
        Dim win_str(,) As String
        Dim sql As String
        Dim win_ht As New Dictionary(Of String, String)

        Dim w_s_array() As String
        ' The table name is placed inside object_id('...'), so the lookup covers whatever object
        ' that name resolves to.
        Dim sub_sql As String = "SELECT * FROM syscolumns WHERE id = object_id('" & tableName & "')"
        Dim i As Integer = 0
        Dim col_name As String = ""
        Dim dr As SqlClient.SqlDataReader

        Using cmd_db As New SqlClient.SqlCommand
            cmd_db.Connection = cn
            cmd_db.CommandText = sub_sql
            dr = cmd_db.ExecuteReader
            If dr.HasRows Then
                While dr.Read
                    If col_name = "" Then
                        ' The first field of a syscolumns row is the column name. The names are
                        ' joined with commas into one list.
                        col_name = dr.Item(0)
                    Else
                        col_name += "," & dr.Item(0)
                    End If

                End While
            End If

            ' The reader is closed inside the Using block, because sql_dr_return opens its own
            ' commands on cn next.
            dr.Close()

        End Using
        If colNameOkikaeHt IsNot Nothing Then
            For Each col_name_hs As DictionaryEntry In colNameOkikaeHt
                ' Replace works on substrings of the whole comma list. A key "cd" with value "x"
                ' also turns a column "cd2" into "x2", and each entry applies to the output of the
                ' ones before it.
                col_name = Replace(col_name, col_name_hs.Key, col_name_hs.Value)
            Next
        End If

        i = 0
        w_s_array = Split(col_name, ",")
        ' The key value is quoted through hs_sql.getSqlString. A Nothing keyVal becomes "", so the
        ' query compares against an empty string.
        win_str = sql_dr_return(tableName, w_s_array, keyColName + "='" + hs_sql.getSqlString(If(keyVal, "")) + "'")
        If win_str(0, 0) = "can" Then
            Return win_ht
        End If

        ' Only row 0 is read. The dictionary keys are the split names after rewriting, so an
        ' expression used as a rewrite value becomes a key.
        For i = 0 To w_s_array.GetUpperBound(0)
            win_ht(w_s_array(i)) = win_str(i, 0)

        Next

        Return win_ht
    End Function
    ''' <summary>
    ''' Hashtable form of getOneRowDic, with the same column discovery, rewriting and first-row
    ''' rule.
    ''' </summary>
    Public Function getOneRowHt(ByVal tableName As String, ByVal keyColName As String, ByVal keyVal As String, Optional ByVal colNameOkikaeHt As Collections.Hashtable = Nothing) As Collections.Hashtable
        Dim win_str(,) As String
        Dim sql As String
        Dim win_ht As New Collections.Hashtable

        Dim w_s_array() As String
        Dim sub_sql As String = "SELECT * FROM syscolumns WHERE id = object_id('" & tableName & "')"
        Dim i As Integer = 0
        Dim col_name As String = ""
        Dim dr As SqlClient.SqlDataReader

        Using cmd_db As New SqlClient.SqlCommand
            cmd_db.Connection = cn
            cmd_db.CommandText = sub_sql
            dr = cmd_db.ExecuteReader
            If dr.HasRows Then
                While dr.Read
                    If col_name = "" Then
                        col_name = dr.Item(0)
                    Else
                        col_name += "," & dr.Item(0)
                    End If

                End While
            End If

            dr.Close()

        End Using
        If colNameOkikaeHt IsNot Nothing Then
            For Each col_name_hs As DictionaryEntry In colNameOkikaeHt
                col_name = Replace(col_name, col_name_hs.Key, col_name_hs.Value)
            Next
        End If

        i = 0
        w_s_array = Split(col_name, ",")
        win_str = sql_dr_return(tableName, w_s_array, keyColName + "='" + hs_sql.getSqlString(If(keyVal, "")) + "'")
        If win_str(0, 0) = "can" Then
            Return win_ht
        End If

        For i = 0 To w_s_array.GetUpperBound(0)
            win_ht(w_s_array(i)) = win_str(i, 0)

        Next

        Return win_ht
    End Function

    ''' <summary>
    ''' Returns COUNT(*) with jyouken as the WHERE. The Integer count is converted to the String
    ''' return type.
    ''' </summary>
    Public Function sql_count(ByVal tableName As String, Optional ByVal jyouken As String = "") As String
        Dim result As Integer
        Dim sql As String = "SELECT COUNT(*) FROM " & tableName
        If jyouken <> "" Then
            sql += " WHERE " & jyouken
        End If

        Using cmd_db As New SqlClient.SqlCommand
            cmd_db.Connection = cn
            cmd_db.CommandText = sql
            Try
                result = CInt(cmd_db.ExecuteScalar)
            Catch ex As InvalidCastException
                result = CInt("")
            End Try
        End Using
        Return result

    End Function

    ''' <summary>
    ''' Returns SUM(colName) as an Integer. A NULL sum, when no row matches, makes CInt throw
    ''' InvalidCastException and the result is 0.
    ''' </summary>
    Public Function sql_sum(ByVal tableName As String, ByVal colName As String, Optional ByVal jyouken As String = "") As Integer
        Dim result As Integer
        Dim sql As String = "SELECT SUM(" & colName & ") FROM " & tableName
        If jyouken <> "" Then
            sql += " WHERE " & jyouken
        End If

        Using cmd_db As New SqlClient.SqlCommand
            cmd_db.Connection = cn
            cmd_db.CommandText = sql
            Try
                result = CInt(cmd_db.ExecuteScalar)
            Catch ex As InvalidCastException
                result = 0
            End Try
        End Using
        Return result

    End Function

    ''' <summary>
    ''' Runs BACKUP DATABASE to a file named from the current time, inside the folder path, and
    ''' returns that file's full path.
    ''' </summary>
    Public Function sqlBackUp(ByVal dbName As String, ByVal path As String) As String
        Dim fileName As String

        ' The yyyyMMddHHmmss pattern gives a 14-digit name that sorts by time. Now is read again
        ' for the backup set name, so the two stamps can differ by a second.
        fileName = Format(Now, "yyyyMMddHHmmss")
        Dim sql As String = "BACKUP DATABASE [" & dbName & "] TO  DISK = '" & path & "\" & fileName & ".bak' " &
            "WITH FORMAT,  NAME = 'データベース バックアップ" & Format(Now, "yyyyMMddHHmmss") & "', SKIP, STATS = 10"
        ' Sent through sql(), which runs the statement and returns no result.
        Me.sql(sql)
        Return path & "\" & fileName & ".bak"

    End Function


    ''' <summary>
    ''' Updates one row found by keyColName. setVal holds column names in index 0 and new values in
    ''' index 1, one pair per second-index entry.
    ''' </summary>
    Public Function upDateRow(ByVal tableName As String, ByVal keyColName As String, ByVal keyColVal As String, ByVal setVal(,) As String) As Boolean
        Dim i As Integer = 0
        Dim st As String = ""
        For i = 0 To setVal.GetUpperBound(1)

            If st = "" Then
                ' Column names go in as text and every value is quoted through
                ' hs_sql.getSqlString. Example: {{"a","b"},{"1","x"}} gives a='1',b='x'.
                st = setVal(0, i) & "='" & hs_sql.getSqlString(setVal(1, i)) & "'"
            Else
                st &= "," & setVal(0, i) & "='" & hs_sql.getSqlString(setVal(1, i)) & "'"
            End If

        Next

        Using cmd_db As New SqlClient.SqlCommand
            cmd_db.Connection = cn
            cmd_db.CommandText = "UPDATE " & tableName & " SET " & st & " WHERE " & keyColName & "=@keyColVal"
            ' The key is sent as a parameter. A Nothing key becomes "", so only rows whose key
            ' equals "" are matched.
            cmd_db.Parameters.AddWithValue("@keyColVal", If(keyColVal, ""))
            cmd_db.ExecuteNonQuery()
        End Using


        ' True is returned whenever ExecuteNonQuery does not throw, even if no row matched.
        Return True
    End Function

    ''' <summary>
    ''' Returns MAX(colName) as an Integer, or 0 when the column is NULL for every match or no row
    ''' matches.
    ''' </summary>
    Public Function sql_max(ByVal tableName As String, ByVal colName As String, Optional ByVal jyouken As String = "") As Integer
        Dim result As Integer
        Dim sql As String = "SELECT max(" & colName & ") FROM " & tableName
        If jyouken <> "" Then
            sql += " WHERE " & jyouken
        End If

        Using cmd_db As New SqlClient.SqlCommand
            cmd_db.Connection = cn
            cmd_db.CommandText = sql
            Try
                result = CInt(cmd_db.ExecuteScalar)
            Catch ex As InvalidCastException
                result = 0
            End Try
        End Using
        Return result

    End Function


    Public Sub upDateRows(ByVal tableName As String, ByVal colArray As String(), ByVal valArray As String(,))
        Dim i As Integer = 0
        Dim i2 As Integer = 0
        Dim sql As String = ""
        Dim setSql As String

        Using cmd_db As New SqlClient.SqlCommand
            cmd_db.Connection = cn

            For i = 0 To valArray.GetUpperBound(1)
                setSql = ""
                ' The same command object is reused for every row, so old parameters are cleared;
                ' otherwise a second @v0 would be added.
                cmd_db.Parameters.Clear()
                For i2 = 0 To colArray.GetUpperBound(0)
                    hs_var.cnvDelimString(setSql, colArray(i2) & "=@v" & i2, ",")
                    cmd_db.Parameters.AddWithValue("@v" & i2, If(valArray(i2, i), ""))

                Next
                ' Example: colArray {"id","name"} gives UPDATE t SET id=@v0,name=@v1 WHERE id=@v0.
                ' The key column is set to its own value.
                sql = "UPDATE " & tableName & " SET " & setSql & " WHERE " & colArray(0) & "=@v0"
                cmd_db.CommandText = sql
                cmd_db.ExecuteNonQuery()

            Next

        End Using

    End Sub
    ''' <summary>
    ''' Inserts i new rows. Each gets a key from getMaxCode, and the keys are returned in creation
    ''' order.
    ''' </summary>
    Public Function addNewRow(ByVal tableName As String, ByVal keyColName As String, ByVal defVal(,) As String, Optional ByVal i As Integer = 1) As Integer()
        Dim keyVal As Integer
        ' The array has i slots. With i = 0 it is empty, the loop never runs and an empty array is
        ' returned.
        Dim addArray(i - 1) As Integer
        Dim colVal As String = ""
        Dim colName As String = ""
        Dim i2 As Integer = 0
        Dim isCont As Boolean = False

        If Not IsNothing(defVal) Then
            ' The strings taken from defVal with index 0 and index 1 are used, in that order, as
            ' the column list and the value list of the INSERT. The value list is inserted
            ' unquoted, so it must already be SQL literals.
            colVal = hs_var.getArrayToString(defVal, 0, ",")
            colName = hs_var.getArrayToString(defVal, 1, ",")
        End If

        Using cmd_db As New SqlClient.SqlCommand
            cmd_db.Connection = cn

            For i2 = 1 To i
                isCont = False
                Do Until isCont = True
                    isCont = True
                    ' The key is recomputed on every attempt, so a retry after a duplicate key
                    ' picks up whatever code is free by then.
                    keyVal = getMaxCode(tableName, keyColName)
                    If colVal = "" AndAlso colName = "" Then
                        ' With no defVal only the key column is written, quoted as text. The other
                        ' columns take their defaults.
                        cmd_db.CommandText = "INSERT INTO " & tableName & " ( " & keyColName & " ) values ( '" & keyVal & "' )"
                    Else
                        cmd_db.CommandText = "INSERT INTO " & tableName & " ( " & keyColName & "," & colVal & " ) values ( '" & keyVal & "'," & colName & " )"
                    End If


                    Try
                        cmd_db.ExecuteNonQuery()

                    Catch ex As SqlClient.SqlException

                        ' 2627 is a duplicate key: another row took keyVal after getMaxCode, so the
                        ' insert is tried again with the next code.
                        If ex.Number = 2627 Then
                            isCont = False
                        Else
                            Throw
                        End If

                    End Try
                Loop
                ' keyVal is recorded only after an attempt succeeds. Any SqlException other than
                ' 2627 leaves through Throw.
                addArray(i2 - 1) = keyVal

            Next

        End Using


        Return addArray
    End Function

    ''' <summary>
    ''' Returns the smallest key+1 value that is not already a key, or -1 when there is none.
    ''' </summary>
    Public Function getCodeLostNum(ByVal tableName As String, ByVal keyColName As String) As Integer
        Dim code As Integer = -1
        Dim retLostNum As Integer

        Using cmd_db As New SqlClient.SqlCommand
            cmd_db.Connection = cn
            ' Example: keys 1, 2, 3 and 5 give candidates 4 and 6, and MIN returns 4. Keys 2 and 3
            ' give 4, because a gap below the lowest key is never seen.
            cmd_db.CommandText = "SELECT MIN(" & keyColName & "+1) FROM " & tableName & " WHERE " & keyColName & "+1 NOT IN (SELECT " & keyColName & " FROM " & tableName & ")"
            Try
                code = CInt(cmd_db.ExecuteScalar)
            Catch ex As InvalidCastException
                ' An empty table yields NULL, CInt throws, and -1 is returned.
                retLostNum = -1
                Return retLostNum
            End Try
            retLostNum = code
        End Using
        Return retLostNum
    End Function

    ''' <summary>
    ''' Returns MAX of a date column. jyouken must be passed but may be "".
    ''' </summary>
    Public Function getMaxDate(ByVal tableName As String, ByVal keyColName As String, ByVal jyouken As String) As Date
        Dim retMaxDate As Date
        Dim sql As String = "SELECT max(" & keyColName & ") FROM " & tableName
        If jyouken <> "" Then
            sql += " WHERE " & jyouken
        End If
        Using cmd_db As New SqlClient.SqlCommand
            cmd_db.Connection = cn
            cmd_db.CommandText = sql

            Try
                retMaxDate = CDate(cmd_db.ExecuteScalar)
            Catch ex As InvalidCastException
                ' When there is no value, Return Nothing gives the default Date value, not an
                ' error.
                Return Nothing
            End Try
        End Using
        Return retMaxDate
    End Function
    ''' <summary>
    ''' Returns MIN of a date column. isNULLIgnore leaves out NULLs and the 1900/01/01 value before
    ''' MIN is taken.
    ''' </summary>
    Public Function getMinDate(ByVal tableName As String, ByVal keyColName As String, ByVal jyouken As String, Optional ByVal isNULLIgnore As Boolean = False) As Date
        Dim returnDate As Date
        Dim sql As String = "SELECT min(" & keyColName & ") FROM " & tableName
        If jyouken <> "" Then
            sql += " WHERE " & jyouken
            If isNULLIgnore = True Then
                ' The extra test is joined with "and" when jyouken is present, or starts its own
                ' WHERE when it is not.
                sql += " and (NOT (" & keyColName & " IS NULL)) AND (NOT (" & keyColName & " = '1900/01/01 0:00:00'))"
            End If
        Else
            If isNULLIgnore = True Then
                sql += " WHERE (NOT (" & keyColName & " IS NULL)) AND (NOT (" & keyColName & " = '1900/01/01 0:00:00'))"

            End If

        End If
        Using cmd_db As New SqlClient.SqlCommand
            cmd_db.Connection = cn
            cmd_db.CommandText = sql

            Try
                returnDate = CDate(cmd_db.ExecuteScalar)
            Catch ex As InvalidCastException
                Return Nothing
            End Try
        End Using
        Return returnDate

    End Function
    ''' <summary>
    ''' Returns the current MAX of the key column without searching for a free code, or -1 when the
    ''' table is empty.
    ''' </summary>
    Public Function getMaxCode_nonCheck(ByVal tableName As String, ByVal keyColName As String) As Integer
        Dim code As Integer = -1
        Dim retMaxCode As Integer
        Using cmd_db As New SqlClient.SqlCommand
            cmd_db.Connection = cn
            cmd_db.CommandText = "SELECT max(" & keyColName & ") FROM " & tableName
            Try
                code = CInt(cmd_db.ExecuteScalar)
            Catch ex As InvalidCastException
                retMaxCode = -1
                Return retMaxCode
            End Try
            retMaxCode = code
        End Using
        Return retMaxCode
    End Function
    ''' <summary>
    ''' Returns the first integer above the current MAX that no row uses as its key. addNewRow and
    ''' both copy methods take new keys from here.
    ''' </summary>
    Public Function getMaxCode(ByVal tableName As String, ByVal keyColName As String) As Integer
        Dim code As Integer = 0
        Dim countRows As Integer = 1
        Dim retNewCode As Integer

        Using cmd_db As New SqlClient.SqlCommand
            cmd_db.Connection = cn
            cmd_db.CommandText = "SELECT max(" & keyColName & ") FROM " & tableName
            Try
                ' An empty table gives DBNull, and 0 is returned at once without the search loop.
                code = CInt(cmd_db.ExecuteScalar)
            Catch ex As InvalidCastException
                retNewCode = 0
                Return retNewCode
            End Try

            ' Example: max 7 checks 8. If 8 is absent, 8 is returned; otherwise 9 is checked next.
            Do Until countRows = 0

                code += 1
                cmd_db.CommandText = "SELECT " & keyColName & " FROM " & tableName & " WHERE " & keyColName & "='" & code & "'"
                ' ExecuteScalar returns Nothing when no row has that code, and CInt(Nothing) is 0,
                ' which ends the loop. When the code exists it returns that code, which is not 0
                ' here.
                countRows = CInt(cmd_db.ExecuteScalar)

            Loop
            retNewCode = code
        End Using
        Return retNewCode
    End Function


    ''' <summary>
    ''' Adds 1 to a numeric column of the row whose key is keyColVal, writes it back and returns the
    ''' new value as a String. Any failure returns "".
    ''' </summary>
    Public Function valIncre(ByVal tableName As String, ByVal keyColName As String, ByVal keyColVal As String, ByVal colName As String) As String

        Dim result As Integer


        Try
            result = 0
            '戻り値
            Using cmd_db As New SqlClient.SqlCommand
                cmd_db.Connection = cn
                cmd_db.Parameters.AddWithValue("@keyColVal", If(keyColVal, ""))

                cmd_db.CommandText = "SELECT " & colName & " FROM " & tableName & " where " & keyColName & "=@keyColVal"
                Try
                    ' A NULL value raises InvalidCastException and a missing row gives
                    ' CInt(Nothing), so both start from 0.
                    result = CInt(cmd_db.ExecuteScalar)
                Catch ex As InvalidCastException
                    result = 0
                End Try
                ' Example: a stored 41 becomes 42 and is written back quoted as '42'. When no row
                ' matches, the UPDATE touches nothing and "1" is still returned.
                result += 1

                '更新''
                cmd_db.CommandText = "update " & tableName & " set " & colName & "='" & result & "' where " & keyColName & "=@keyColVal"


                '実行''
                cmd_db.ExecuteNonQuery()
                ' Returning inside Using still disposes the command. The Integer result is
                ' converted to the String return type.
                Return result
            End Using
        Catch ex As Exception
            Return ""
        End Try

    End Function


    ''' <summary>
    ''' Deletes every row whose key is in delKey, with each key sent as its own parameter.
    ''' </summary>
    Public Sub delRow(ByVal tableName As String, ByVal keyColName As String, ByVal delKey() As String)
        Dim key_val As String = hs_var.getStringFromArray(delKey, ",")
        ' The joined string is used only to skip the delete when the keys join to "". The
        ' statement itself uses the parameters.
        If key_val = "" Then Exit Sub

        Using cmd_db As New SqlClient.SqlCommand
            cmd_db.Connection = cn
            cmd_db.CommandText = "DELETE FROM " & tableName & " WHERE " & keyColName & " IN ( " & addKeyParams(cmd_db, delKey) & " )"
            cmd_db.ExecuteNonQuery()
        End Using
    End Sub

    Private Function addKeyParams(ByVal cmd_db As SqlClient.SqlCommand, ByVal keys() As String) As String
        Dim names As New List(Of String)
        For k As Integer = 0 To keys.GetUpperBound(0)
            names.Add("@key" & k)
            cmd_db.Parameters.AddWithValue("@key" & k, If(keys(k), ""))
        Next
        Return String.Join(",", names)
    End Function


    ''' <summary>
    ''' Marks the rows instead of deleting them, setting flagColName to 'true' for every key in
    ''' delKey. The key handling is the same as in delRow.
    ''' </summary>
    Public Sub delRowByFlag(ByVal tableName As String, ByVal keyColName As String, ByVal delKey() As String, ByVal flagColName As String)
        Dim key_val As String = hs_var.getStringFromArray(delKey, ",")

        If key_val = "" Then Exit Sub

        Using cmd_db As New SqlClient.SqlCommand
            cmd_db.Connection = cn
            cmd_db.CommandText = "UPDATE " & tableName & " SET " & flagColName & "='true' WHERE " & keyColName & " IN ( " & addKeyParams(cmd_db, delKey) & " )"
            cmd_db.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Reads one value from the row whose code column equals code. The Integer is put into the SQL
    ''' text directly.
    ''' </summary>
    Public Function sql_return(ByVal code_c_name As String, ByVal code As Integer, ByVal table_name As String, ByVal val_c_name As String) As String
        Dim retSa As String
        Using cmd_db As New SqlClient.SqlCommand
            cmd_db.Connection = cn
            cmd_db.CommandText = "select " & val_c_name & " from " & table_name & " where " & code_c_name & "=" & code
            Try
                ' A NULL value makes CStr throw InvalidCastException, and "" is returned.
                retSa = CStr(cmd_db.ExecuteScalar)
            Catch ex As InvalidCastException
                retSa = ""
                Return retSa
            End Try
        End Using
        Return retSa
    End Function

    ''' <summary>
    ''' Copies parent rows under new keys, then copies their child rows under new child keys that
    ''' point to the new parents. The returned Hashtable maps each old parent key to its new key as
    ''' a string.
    ''' </summary>
    Public Function copyRowWithChTable(ByVal tableNamePa As String, ByVal keyColNamePa As String, ByVal copyKey() As String, ByVal tableNameCh As String, ByVal jointColName As String, ByVal keyColNameCh As String, ByVal colNameOkikaeHt As Collections.Hashtable) As Collections.Hashtable

        Dim ht As New Collections.Hashtable
        Dim sql As String
        Dim newKeyCode As Integer
        Dim colNameStrPa As String = ""
        Dim colNameStrCh As String = ""
        Dim dr As SqlClient.SqlDataReader
        Dim dr2 As SqlClient.SqlDataReader
        Dim w_ht_map As Collections.Hashtable

        ' A Nothing array returns an empty table before any SQL runs.
        If copyKey Is Nothing Then Return ht

        sql = "SELECT * FROM syscolumns WHERE id = object_id('" & tableNamePa & "')"

        Using cmd_db As New SqlClient.SqlCommand
            cmd_db.Connection = cn
            cmd_db.CommandText = sql
            dr = cmd_db.ExecuteReader
            If dr.HasRows Then
                While dr.Read
                    If colNameStrPa = "" Then
                        colNameStrPa = dr.Item(0)
                    Else
                        colNameStrPa += "," & dr.Item(0)
                    End If

                End While
            End If

            dr.Close()

            If Not IsNothing(colNameOkikaeHt) Then
                For Each col_name_hs As DictionaryEntry In colNameOkikaeHt
                    ' Parent names are rewritten with plain substring Replace, so a key that is
                    ' part of a longer column name also changes that name.
                    colNameStrPa = Replace(colNameStrPa, col_name_hs.Key, col_name_hs.Value)
                Next
            End If


            For Each strKey As String In copyKey
                ' Each copied row takes a fresh key, so copies made in this loop get ascending
                ' codes.
                newKeyCode = getMaxCode(tableNamePa, keyColNamePa)
                ' In the SELECT list the key column is replaced by the new code literal. Example:
                ' "id,name" with code 12 gives SELECT '12',name, copying every other column as it
                ' is.
                cmd_db.CommandText = "INSERT INTO " & tableNamePa & " SELECT " & Replace(colNameStrPa, keyColNamePa, "'" & newKeyCode & "'") & " FROM " & tableNamePa & " WHERE " & keyColNamePa & "=@copyKey"
                cmd_db.Parameters.Clear()
                cmd_db.Parameters.AddWithValue("@copyKey", If(strKey, ""))
                cmd_db.ExecuteNonQuery()
                ' The old-to-new key map is what the child phase walks, so every parent must be
                ' copied before its children.
                ht(strKey) = CStr(newKeyCode)

            Next

            'tableNameChのコピー
            sql = "SELECT * FROM syscolumns WHERE id = object_id('" & tableNameCh & "')"
            ' Clears the @copyKey parameter left on the reused command before it runs the
            ' syscolumns query.
            cmd_db.Parameters.Clear()
            cmd_db.CommandText = sql
            dr2 = cmd_db.ExecuteReader
            If dr2.HasRows Then
                While dr2.Read
                    If colNameStrCh = "" Then
                        colNameStrCh = dr2.Item(0)
                    Else
                        colNameStrCh += "," & dr2.Item(0)
                    End If

                End While
            End If

            dr2.Close()

            If Not IsNothing(colNameOkikaeHt) Then
                For Each col_name_hs As DictionaryEntry In colNameOkikaeHt
                    colNameStrCh = Replace(colNameStrCh, col_name_hs.Key, col_name_hs.Value)
                Next
            End If

            ' For each copied parent, ht gives the old key and the new key as Key and Value.
            For Each strKey As DictionaryEntry In ht



                ' getHt maps each child key to its joint value for the children of the old parent.
                ' Only the keys are used, one INSERT per child.
                w_ht_map = getHt(tableNameCh, keyColNameCh, jointColName, jointColName + "='" & hs_sql.getSqlString(CStr(strKey.Key)) & "'")
                For Each sukey As String In w_ht_map.Keys
                    newKeyCode = getMaxCode(tableNameCh, keyColNameCh)
                    sql = ""
                    ' The child key column becomes the new child code, and the joint column
                    ' becomes the new parent key, both as quoted literals.
                    sql = hs_sql.replaceColName(colNameStrCh, keyColNameCh, "'" & newKeyCode & "'")
                    sql = hs_sql.replaceColName(sql, jointColName, "'" & strKey.Value & "'")
                    cmd_db.CommandText = "INSERT INTO " & tableNameCh & " SELECT " & sql & " FROM " & tableNameCh & " WHERE " & keyColNameCh & "=@copyKey"
                    cmd_db.Parameters.Clear()
                    cmd_db.Parameters.AddWithValue("@copyKey", If(sukey, ""))
                    cmd_db.ExecuteNonQuery()
                Next

            Next

        End Using
        Return ht
    End Function

    ''' <summary>
    ''' Single-table form of copyRowWithChTable. It returns old key mapped to new key and returns an
    ''' empty table when copyKey is Nothing.
    ''' </summary>
    Public Function copyRow(ByVal tableName As String, ByVal keyColName As String, ByVal copyKey() As String, ByVal colNameOkikaeHt As Collections.Hashtable) As Collections.Hashtable
        Dim ht As New Collections.Hashtable
        Dim sql As String
        Dim newKeyCode As Integer
        Dim colNameStr As String = ""

        Dim dr As SqlClient.SqlDataReader

        If copyKey Is Nothing Then Return ht

        sql = "SELECT * FROM syscolumns WHERE id = object_id('" & tableName & "')"

        Using cmd_db As New SqlClient.SqlCommand
            cmd_db.Connection = cn
            cmd_db.CommandText = sql
            dr = cmd_db.ExecuteReader
            If dr.HasRows Then
                While dr.Read
                    If colNameStr = "" Then
                        colNameStr = dr.Item(0)
                    Else
                        colNameStr += "," & dr.Item(0)
                    End If

                End While
            End If

            dr.Close()

            If Not IsNothing(colNameOkikaeHt) Then
                For Each col_name_hs As DictionaryEntry In colNameOkikaeHt
                    colNameStr = Replace(colNameStr, col_name_hs.Key, col_name_hs.Value)
                Next

            End If
            For Each strKey As String In copyKey
                newKeyCode = getMaxCode(tableName, keyColName)
                ' The key column is swapped for the new code through hs_sql.replaceColName, not
                ' the plain Replace used in copyRowWithChTable.
                cmd_db.CommandText = "INSERT INTO " & tableName & " SELECT " & hs_sql.replaceColName(colNameStr, keyColName, "'" & newKeyCode & "'") & " FROM " & tableName & " WHERE " & keyColName & "=@copyKey"
                cmd_db.Parameters.Clear()
                cmd_db.Parameters.AddWithValue("@copyKey", If(strKey, ""))
                cmd_db.ExecuteNonQuery()
                ht(strKey) = CStr(newKeyCode)

            Next

        End Using


        Return ht
    End Function
    ''' <summary>
    ''' Returns the first field of the first syscolumns row for the table, or "" when the table has
    ''' no rows there.
    ''' </summary>
    Public Function sqlGetPrymaryKeyName(ByVal table_name As String) As String
        Dim sql As String
        Dim dr As SqlClient.SqlDataReader
        sql = "SELECT * FROM syscolumns WHERE id = object_id('" & table_name & "')"

        Using cmd_db As New SqlClient.SqlCommand
            cmd_db.Connection = cn
            cmd_db.CommandText = sql
            dr = cmd_db.ExecuteReader
            Try

                If dr.HasRows = False Then
                    Return ""
                End If
                dr.Read()

                ' Only one Read is done, so the result is the name from whichever syscolumns row
                ' the server returns first.
                Return dr.GetString(0)
            Finally
                ' Finally closes the reader on both return paths, the empty-result return and the
                ' value return.
                dr.Close()
            End Try

        End Using
    End Function

    ''' <summary>
    ''' Runs any statement text on cn and discards any result. sqlBackUp depends on it.
    ''' </summary>
    Public Sub sql(ByVal sql As String)
        Using cmd_db As New SqlClient.SqlCommand
            cmd_db.Connection = cn
            cmd_db.CommandText = sql
            cmd_db.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Integer form of sql_count. It returns -1 if the scalar cannot be converted.
    ''' </summary>
    Public Function sql_count_int(ByVal tableName As String, Optional ByVal jyouken As String = "") As Integer
        Dim result As Integer

        Dim sql As String = "SELECT COUNT(*) FROM " & tableName
        If jyouken <> "" Then
            sql += " WHERE " & jyouken
        End If

        Using cmd_db As New SqlClient.SqlCommand
            cmd_db.Connection = cn
            cmd_db.CommandText = sql
            Try
                result = CInt(cmd_db.ExecuteScalar)
            Catch ex As InvalidCastException
                result = -1
            End Try
        End Using
        Return result

    End Function

    ''' <summary>
    ''' Builds, but does not run, an UPDATE statement for a DataRow. Every column is set as a quoted
    ''' string, and the first column is treated as the key.
    ''' </summary>
    Public Function sql_stri_up(ByVal dr As DataRow) As String
        Dim seve_sql As String
        Dim col_name As String
        Dim i As Integer = 0
        seve_sql = "UPDATE " & dr.Table.TableName & " SET "


        For i = 0 To dr.Table.Columns.Count - 1


            ' Column names are bracketed and values go through hs_sql.getSqlString. Appending ""
            ' turns DBNull into an empty string.
            seve_sql = seve_sql & "[" & dr.Table.Columns(i).ColumnName & "]='" _
                & hs_sql.getSqlString(dr.Item(dr.Table.Columns(i).ColumnName) & "")
            If i = dr.Table.Columns.Count - 1 Then
                seve_sql += "'"
            Else
                seve_sql += "',"
            End If

        Next

        ' Example: table T with columns id and name gives UPDATE T SET [id]='1',[name]='x' WHERE
        ' id='1'.
        seve_sql = seve_sql & " WHERE " & dr.Table.Columns(0).ColumnName & "='" & hs_sql.getSqlString(dr.Item(0) & "") & "'"


        Return seve_sql
    End Function

    ''' <summary>
    ''' Same as sql_dr_return, but also fills ht with the value in column htKeyCodeIndex mapped to
    ''' its row index. Existing entries in ht are kept.
    ''' </summary>
    Public Function sql_dr_return_with_ht(ByVal table_name As String, ByVal val_col_name() As String, ByVal htKeyCodeIndex As Integer, ByRef ht As Collections.Hashtable, Optional ByVal jyouken As String = "") As String(,)
        Dim selectStr As String = "SELECT "
        Dim selectCountStr As String = "SELECT " & "COUNT(*) "
        Dim i As Integer = 0
        Dim i2 As Integer = 0
        Dim i3 As Integer = 0
        Dim i4 As Integer = 0
        Dim win_str(0, 0) As String
        win_str(0, 0) = "can"
        Dim wcol_name As String

        For Each wcol_name In val_col_name

            If i = 0 Then
                selectStr += wcol_name
            End If

            If i = 1 Then
                selectStr += "," + wcol_name
            End If
            i = 1
        Next

        selectStr += " FROM " + table_name
        selectCountStr += " FROM " & table_name

        If jyouken <> "" Then
            selectStr += " WHERE " + jyouken
            selectCountStr += " WHERE " + jyouken
        End If


        '件数取得
        i = 0
        Using cmd_db As New SqlClient.SqlCommand
            cmd_db.Connection = cn
            cmd_db.CommandText = selectCountStr
            i = CInt(cmd_db.ExecuteScalar)
        End Using

        Dim dr As SqlClient.SqlDataReader

        Using cmd_db As New SqlClient.SqlCommand
            cmd_db.Connection = cn
            cmd_db.CommandText = selectStr
            dr = cmd_db.ExecuteReader
            If dr.HasRows Then
                ReDim win_str(UBound(val_col_name), i - 1)
                While dr.Read
                    For i3 = 0 To dr.FieldCount - 1
                        If dr.Item(i3) IsNot DBNull.Value Then
                            win_str(i3, i2) = dr.Item(i3)
                        Else
                            win_str(i3, i2) = ""
                        End If

                        If i3 = htKeyCodeIndex Then
                            ' The key is CStr of the raw field. A repeated value keeps the index
                            ' of the last row in which it appears.
                            ht(CStr(dr.Item(i3))) = i4
                            i4 += 1
                        End If
                    Next
                    i2 += 1
                End While
            Else
                '該当データがなかった場合'

            End If
        End Using
        dr.Close()


        Return win_str
    End Function
    ''' <summary>
    ''' Dictionary form of sql_dr_return_with_ht. The index is stored as a string.
    ''' </summary>
    Public Function sql_dr_return_with_dictionsry(ByVal table_name As String, ByVal val_col_name() As String, ByVal htKeyCodeIndex As Integer, ByRef ht As Dictionary(Of String, String), Optional ByVal jyouken As String = "") As String(,)
        ' The caller's dictionary is replaced with a new empty one, so entries passed in are
        ' discarded.
        ht = New Dictionary(Of String, String)
        Dim selectStr As String = "SELECT "
        Dim selectCountStr As String = "SELECT " & "COUNT(*) "
        Dim i As Integer = 0
        Dim i2 As Integer = 0
        Dim i3 As Integer = 0
        Dim i4 As Integer = 0
        Dim win_str(0, 0) As String
        win_str(0, 0) = "can"
        Dim wcol_name As String

        For Each wcol_name In val_col_name

            If i = 0 Then
                selectStr += wcol_name
            End If

            If i = 1 Then
                selectStr += "," + wcol_name
            End If
            i = 1
        Next

        selectStr += " FROM " + table_name
        selectCountStr += " FROM " & table_name

        If jyouken <> "" Then
            selectStr += " WHERE " + jyouken
            selectCountStr += " WHERE " + jyouken
        End If


        '件数取得
        i = 0
        Using cmd_db As New SqlClient.SqlCommand
            cmd_db.Connection = cn
            cmd_db.CommandText = selectCountStr
            i = CInt(cmd_db.ExecuteScalar)
        End Using

        Dim dr As SqlClient.SqlDataReader

        Using cmd_db As New SqlClient.SqlCommand
            cmd_db.Connection = cn
            cmd_db.CommandText = selectStr
            dr = cmd_db.ExecuteReader
            If dr.HasRows Then
                ReDim win_str(UBound(val_col_name), i - 1)
                While dr.Read
                    For i3 = 0 To dr.FieldCount - 1
                        If dr.Item(i3) IsNot DBNull.Value Then
                            win_str(i3, i2) = dr.Item(i3)
                        Else
                            win_str(i3, i2) = ""
                        End If

                        If i3 = htKeyCodeIndex Then
                            ' i4 counts rows, so for a key in column 0, row 3 maps to "2".
                            ht(CStr(dr.Item(i3))) = i4
                            i4 += 1
                        End If
                    Next
                    i2 += 1
                End While
            Else
                '該当データがなかった場合'

            End If
        End Using
        dr.Close()


        Return win_str
    End Function


#Region "IDisposable Support"
    ''' <summary>
    ''' Makes Dispose(Boolean) act only once, however many times it is called.
    ''' </summary>
    Private disposedValue As Boolean = False ' 重複する呼び出しを検出するには

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            ' cn is closed and disposed only on the Dispose() path. The disposing False path
            ' releases nothing.
            If disposing Then
                cn.Close()
                cn.Dispose()
            End If

        End If
        ' Set outside the inner If, so a call with disposing False also marks the object disposed,
        ' and cn is then never closed by a later Dispose().
        Me.disposedValue = True
    End Sub

    ' このコードは、破棄可能なパターンを正しく実装できるように Visual Basic によって追加されました。
    Public Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(disposing As Boolean) に記述します。
        Dispose(True)
        ' Tells the garbage collector not to run a finalizer for this object, since Dispose has
        ' already run.
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
