' Part of the SQL Server stand-in: turns the T-SQL the program sends into MariaDB's.
Imports System.Text
Imports System.Text.RegularExpressions

Public Module TSql

    ''' <summary>Splits a batch on ';' outside quotes and brackets.</summary>
    Public Function SplitStatements(ByVal sql As String) As List(Of String)
        Dim res As New List(Of String)
        Dim sb As New StringBuilder
        Dim inQ As Boolean = False, inB As Boolean = False
        For Each c As Char In sql
            If c = "'"c AndAlso Not inB Then inQ = Not inQ
            If c = "["c AndAlso Not inQ Then inB = True
            If c = "]"c AndAlso Not inQ Then inB = False
            If c = ";"c AndAlso Not inQ AndAlso Not inB Then
                If sb.ToString.Trim <> "" Then res.Add(sb.ToString.Trim)
                sb.Clear()
            Else
                sb.Append(c)
            End If
        Next
        If sb.ToString.Trim <> "" Then res.Add(sb.ToString.Trim)
        Return res
    End Function

    ''' <summary>Applies fn to the parts of sql outside string literals.</summary>
    Private Function OutsideLiterals(ByVal sql As String, ByVal fn As Func(Of String, String)) As String
        Dim parts = Regex.Split(sql, "('(?:[^']|'')*')")
        For i As Integer = 0 To parts.Length - 1
            If Not parts(i).StartsWith("'") Then parts(i) = fn(parts(i))
        Next
        Return String.Join("", parts)
    End Function

    Public Function ToMariaDb(ByVal sql As String) As String
        Dim s As String = sql.Trim
        ' 'true'/'false' literals are bit values
        s = Regex.Replace(s, "'(true|false)'", Function(x) If(x.Groups(1).Value.ToLower = "true", "1", "0"), RegexOptions.IgnoreCase)
        s = OutsideLiterals(s, Function(p)
                                   p = Regex.Replace(p, "\[dbo\]\.|\bdbo\.", "", RegexOptions.IgnoreCase)
                                   p = Regex.Replace(p, "\[([^\]]+)\]", "`$1`")
                                   p = Regex.Replace(p, "\bN?VARCHAR\s*\(\s*MAX\s*\)", "LONGTEXT", RegexOptions.IgnoreCase)
                                   p = Regex.Replace(p, "\bNVARCHAR\b", "VARCHAR", RegexOptions.IgnoreCase)
                                   p = Regex.Replace(p, "\bsmalldatetime\b", "DATETIME", RegexOptions.IgnoreCase)
                                   p = Regex.Replace(p, "(\s)bit\b", "$1BOOLEAN", RegexOptions.IgnoreCase)
                                   Return p
                               End Function)
        ' TOP n -> LIMIT n
        Dim m = Regex.Match(s, "^SELECT\s+(DISTINCT\s+)?TOP\s+(\d+)\s+(.*)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        If m.Success Then s = "SELECT " & m.Groups(1).Value & m.Groups(3).Value & " LIMIT " & m.Groups(2).Value
        ' ALTER TABLE t add c1 type, c2 type -> ALTER TABLE t ADD (c1 type, c2 type)
        m = Regex.Match(s, "^ALTER\s+TABLE\s+(\S+)\s+ADD\s+(?!CONSTRAINT\b)(.*)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        If m.Success Then s = "ALTER TABLE " & m.Groups(1).Value & " ADD (" & m.Groups(2).Value & ")"
        Return s
    End Function

    ''' <summary>SQL Server's error number for a MariaDB error.</summary>
    Public Function ErrorNumber(ByVal mariaDbNumber As Integer) As Integer
        Select Case mariaDbNumber
            Case 1062 : Return 2627     ' duplicate key
            Case 1054 : Return 207      ' invalid column name
            Case 1146 : Return 208      ' invalid object name
            Case 1050 : Return 2714     ' object already exists
            Case 1060 : Return 2705     ' column names must be unique
            Case 1064 : Return 102      ' syntax error
            Case Else : Return 50000
        End Select
    End Function
End Module
