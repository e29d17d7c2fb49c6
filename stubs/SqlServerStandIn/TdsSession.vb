' Part of the SQL Server stand-in: one TDS connection of System.Data.SqlClient, served from
' MariaDB (see Program.vb).
Imports System.Configuration
Imports System.IO
Imports System.Net.Sockets
Imports System.Text
Imports MySql.Data.MySqlClient

Public Class TdsSession
    Implements IDisposable

    Private ReadOnly _client As TcpClient
    Private ReadOnly _stream As NetworkStream
    Private _db As MySqlConnection
    Private _packetSize As Integer = 4096
    Private _resetAck As Boolean
    Private Shared ReadOnly Uni As Encoding = Encoding.Unicode
    Private Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}

    Public Sub New(ByVal client As TcpClient)
        _client = client
        _stream = client.GetStream()
    End Sub

    Public Sub Run()
        Do
            Dim type As Byte
            Dim status As Byte
            Dim msg = ReadMessage(type, status)
            If msg Is Nothing Then Exit Do
            If (status And &H18) <> 0 Then _resetAck = True
            Select Case type
                Case &H12 : PreLogin()
                Case &H10 : If Not Login(msg) Then Exit Do
                Case &H1 : SqlBatch(msg)
                Case &H3 : Rpc(msg)
                Case &H6
                    Dim w As New MemoryStream
                    Done(w, &HFD, &H20, 0)
                    Send(w)
                Case &HE
                    ' transaction manager requests: acknowledged, nothing to do
                    Dim w As New MemoryStream
                    Done(w, &HFD, 0, 0)
                    Send(w)
            End Select
        Loop
    End Sub

#Region "packets"
    Private Function ReadExact(ByVal n As Integer) As Byte()
        Dim buf(n - 1) As Byte
        Dim got As Integer = 0
        While got < n
            Dim r = _stream.Read(buf, got, n - got)
            If r = 0 Then Return Nothing
            got += r
        End While
        Return buf
    End Function

    Private Function ReadMessage(ByRef type As Byte, ByRef status As Byte) As Byte()
        Dim ms As New MemoryStream
        Dim firstStatus As Byte = 0
        Dim first As Boolean = True
        Do
            Dim h = ReadExact(8)
            If h Is Nothing Then Return Nothing
            type = h(0)
            If first Then firstStatus = h(1) : first = False
            Dim len = (CInt(h(2)) << 8) Or h(3)
            Dim body = ReadExact(len - 8)
            If body Is Nothing Then Return Nothing
            ms.Write(body, 0, body.Length)
            If (h(1) And &H1) <> 0 Then Exit Do
        Loop
        status = firstStatus
        Return ms.ToArray
    End Function

    ''' <summary>Sends a tabular-result message, split into packets of the negotiated size.</summary>
    Private Sub Send(ByVal w As MemoryStream, Optional ByVal type As Byte = &H4)
        Dim data = w.ToArray
        Dim max = _packetSize - 8
        Dim pos As Integer = 0
        Dim id As Byte = 1
        Do
            Dim n = Math.Min(max, data.Length - pos)
            Dim last = (pos + n >= data.Length)
            Dim h As Byte() = {type, If(last, CByte(1), CByte(0)), CByte((n + 8) >> 8), CByte((n + 8) And &HFF), 0, 0, id, 0}
            _stream.Write(h, 0, 8)
            _stream.Write(data, pos, n)
            pos += n
            id = CByte((id + 1) Mod 256)
            If last Then Exit Do
        Loop
        _stream.Flush()
    End Sub
#End Region

#Region "writing tokens"
    Private Shared Sub U16(ByVal w As Stream, ByVal v As Integer)
        w.WriteByte(CByte(v And &HFF)) : w.WriteByte(CByte((v >> 8) And &HFF))
    End Sub
    Private Shared Sub U32(ByVal w As Stream, ByVal v As Long)
        For i = 0 To 3 : w.WriteByte(CByte((v >> (8 * i)) And &HFF)) : Next
    End Sub
    Private Shared Sub U64(ByVal w As Stream, ByVal v As Long)
        For i = 0 To 7 : w.WriteByte(CByte((v >> (8 * i)) And &HFF)) : Next
    End Sub
    Private Shared Sub BVarChar(ByVal w As Stream, ByVal s As String)
        w.WriteByte(CByte(s.Length))
        Dim b = Uni.GetBytes(s)
        w.Write(b, 0, b.Length)
    End Sub
    Private Shared Sub USVarChar(ByVal w As Stream, ByVal s As String)
        U16(w, s.Length)
        Dim b = Uni.GetBytes(s)
        w.Write(b, 0, b.Length)
    End Sub

    Private Shared Sub Done(ByVal w As Stream, ByVal token As Byte, ByVal status As Integer, ByVal count As Long)
        w.WriteByte(token)
        U16(w, status)
        U16(w, 0)
        U64(w, count)
    End Sub

    Private Shared Sub EnvChange(ByVal w As Stream, ByVal type As Byte, ByVal newV As String, ByVal oldV As String)
        Dim body As New MemoryStream
        body.WriteByte(type)
        BVarChar(body, newV)
        BVarChar(body, oldV)
        w.WriteByte(&HE3)
        U16(w, CInt(body.Length))
        body.WriteTo(w)
    End Sub

    Private Sub ErrorToken(ByVal w As Stream, ByVal number As Integer, ByVal message As String)
        Dim body As New MemoryStream
        U32(body, number)
        body.WriteByte(1)
        body.WriteByte(16)
        USVarChar(body, message)
        BVarChar(body, "SqlServerStandIn")
        BVarChar(body, "")
        U32(body, 1)
        w.WriteByte(&HAA)
        U16(w, CInt(body.Length))
        body.WriteTo(w)
    End Sub

    ''' <summary>ENVCHANGE 18 answers a request that reset a pooled connection.</summary>
    Private Sub ResetAck(ByVal w As Stream)
        If Not _resetAck Then Exit Sub
        _resetAck = False
        w.WriteByte(&HE3) : U16(w, 3) : w.WriteByte(18) : w.WriteByte(0) : w.WriteByte(0)
    End Sub
#End Region

#Region "login"
    Private Sub PreLogin()
        Dim w As New MemoryStream
        ' options: VERSION, ENCRYPTION (not supported), INSTOPT, THREADID, MARS
        Dim opts As Byte()() = {New Byte() {14, 0, 0, 0, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {0, 0, 0, 0}, New Byte() {0}}
        Dim offset As Integer = opts.Length * 5 + 1
        For i = 0 To opts.Length - 1
            w.WriteByte(CByte(i))
            w.WriteByte(CByte(offset >> 8)) : w.WriteByte(CByte(offset And &HFF))
            w.WriteByte(0) : w.WriteByte(CByte(opts(i).Length))
            offset += opts(i).Length
        Next
        w.WriteByte(&HFF)
        For Each o In opts : w.Write(o, 0, o.Length) : Next
        Send(w)
    End Sub

    Private Shared Function LoginString(ByVal msg As Byte(), ByVal at As Integer) As String
        Dim off = BitConverter.ToUInt16(msg, at)
        Dim len = BitConverter.ToUInt16(msg, at + 2)
        Return Uni.GetString(msg, off, len * 2)
    End Function

    Private Function Login(ByVal msg As Byte()) As Boolean
        Dim requested = BitConverter.ToInt32(msg, 8)
        If requested >= 512 AndAlso requested <= 32767 Then _packetSize = requested
        Dim user = LoginString(msg, 40)
        Dim pOff = BitConverter.ToUInt16(msg, 44)
        Dim pLen = BitConverter.ToUInt16(msg, 46)
        Dim pw(pLen * 2 - 1) As Byte
        For i = 0 To pw.Length - 1
            Dim b = msg(pOff + i) Xor &HA5
            pw(i) = CByte(((b << 4) Or (b >> 4)) And &HFF)
        Next
        Dim pass = Uni.GetString(pw)
        Dim database = LoginString(msg, 68)

        Dim w As New MemoryStream
        If user <> ConfigurationManager.AppSettings("login") OrElse pass <> ConfigurationManager.AppSettings("password") Then
            ErrorToken(w, 18456, "Login failed for user '" & user & "'.")
            Done(w, &HFD, &H2, 0)
            Send(w)
            Return False
        End If
        _db = New MySqlConnection(ConfigurationManager.AppSettings("mariadb"))
        _db.Open()
        EnvChange(w, 1, If(database = "", "master", database), "master")
        ' collation
        Dim col As New MemoryStream
        col.WriteByte(7) : col.WriteByte(5) : col.Write(Collation, 0, 5) : col.WriteByte(0)
        w.WriteByte(&HE3) : U16(w, CInt(col.Length)) : col.WriteTo(w)
        EnvChange(w, 2, "us_english", "")
        ' LOGINACK
        Dim ack As New MemoryStream
        ack.WriteByte(1)
        ack.Write(New Byte() {&H74, 0, 0, &H4}, 0, 4)
        BVarChar(ack, "Microsoft SQL Server")
        ack.Write(New Byte() {14, 0, 0, 0}, 0, 4)
        w.WriteByte(&HAD) : U16(w, CInt(ack.Length)) : ack.WriteTo(w)
        EnvChange(w, 4, _packetSize.ToString, _packetSize.ToString)
        Done(w, &HFD, 0, 0)
        Send(w)
        Return True
    End Function
#End Region

#Region "requests"
    Private Shared Function SkipAllHeaders(ByVal msg As Byte()) As Integer
        Return BitConverter.ToInt32(msg, 0)
    End Function

    Private Sub SqlBatch(ByVal msg As Byte())
        Dim start = SkipAllHeaders(msg)
        Dim sql = Uni.GetString(msg, start, msg.Length - start)
        Execute(sql, New List(Of MySqlParameter), False)
    End Sub

    Private Sub Rpc(ByVal msg As Byte())
        Dim p = SkipAllHeaders(msg)
        Dim nameLen = BitConverter.ToUInt16(msg, p) : p += 2
        If nameLen = &HFFFF Then
            p += 2
        Else
            p += nameLen * 2
        End If
        p += 2 ' option flags
        Dim sql As String = Nothing
        Dim pars As New List(Of MySqlParameter)
        Dim idx As Integer = 0
        While p < msg.Length
            Dim nl = msg(p) : p += 1
            Dim name = Uni.GetString(msg, p, nl * 2) : p += nl * 2
            p += 1 ' status flags
            Dim v = ReadValue(msg, p)
            If idx = 0 Then
                sql = CStr(v)
            ElseIf idx > 1 Then
                pars.Add(New MySqlParameter(name, If(v, DBNull.Value)))
            End If
            idx += 1
        End While
        Execute(sql, pars, True)
    End Sub

    ''' <summary>Reads TYPE_INFO and the value of one RPC parameter.</summary>
    Private Shared Function ReadValue(ByVal m As Byte(), ByRef p As Integer) As Object
        Dim t = m(p) : p += 1
        Select Case t
            Case &HE7, &HA7, &HEF, &HAF, &HA5, &HAD ' n/varchar, n/char, varbinary, binary
                Dim maxLen = BitConverter.ToUInt16(m, p) : p += 2
                Dim isChar = (t <> &HA5 AndAlso t <> &HAD)
                If isChar Then p += 5
                Dim data As Byte()
                If maxLen = &HFFFF Then
                    Dim total = BitConverter.ToUInt64(m, p) : p += 8
                    If total = &HFFFFFFFFFFFFFFFFUL Then Return Nothing
                    Dim ms As New MemoryStream
                    Do
                        Dim cl = BitConverter.ToInt32(m, p) : p += 4
                        If cl = 0 Then Exit Do
                        ms.Write(m, p, cl) : p += cl
                    Loop
                    data = ms.ToArray
                Else
                    Dim l = BitConverter.ToUInt16(m, p) : p += 2
                    If l = &HFFFF Then Return Nothing
                    data = New Byte(l - 1) {}
                    Array.Copy(m, p, data, 0, l) : p += l
                End If
                If Not isChar Then Return data
                If t = &HE7 OrElse t = &HEF Then Return Uni.GetString(data)
                Return Encoding.GetEncoding(1252).GetString(data)
            Case &H26, &H68, &H6F, &H6D, &H6E ' intn, bitn, datetimn, fltn, moneyn
                p += 1
                Dim l = m(p) : p += 1
                If l = 0 Then Return Nothing
                Dim b(l - 1) As Byte
                Array.Copy(m, p, b, 0, l) : p += l
                Select Case t
                    Case &H26
                        Select Case l
                            Case 1 : Return CInt(b(0))
                            Case 2 : Return BitConverter.ToInt16(b, 0)
                            Case 4 : Return BitConverter.ToInt32(b, 0)
                            Case Else : Return BitConverter.ToInt64(b, 0)
                        End Select
                    Case &H68 : Return b(0) <> 0
                    Case &H6F
                        If l = 4 Then Return New Date(1900, 1, 1).AddDays(BitConverter.ToUInt16(b, 0)).AddMinutes(BitConverter.ToUInt16(b, 2))
                        Return New Date(1900, 1, 1).AddDays(BitConverter.ToInt32(b, 0)).AddMilliseconds(BitConverter.ToUInt32(b, 4) * 10.0 / 3.0)
                    Case &H6D : Return If(l = 4, CDbl(BitConverter.ToSingle(b, 0)), BitConverter.ToDouble(b, 0))
                    Case Else
                        Dim v As Long = If(l = 4, BitConverter.ToInt32(b, 0), (CLng(BitConverter.ToInt32(b, 0)) << 32) Or BitConverter.ToUInt32(b, 4))
                        Return v / 10000D
                End Select
            Case &H6A, &H6C ' decimaln, numericn
                p += 1
                p += 1 ' precision
                Dim scale = m(p) : p += 1
                Dim l = m(p) : p += 1
                If l = 0 Then Return Nothing
                Dim sign = m(p)
                Dim mag As New System.Numerics.BigInteger(m.Skip(p + 1).Take(l - 1).Concat({CByte(0)}).ToArray)
                p += l
                Dim v = CDec(mag.ToString) / CDec(Math.Pow(10, scale))
                Return If(sign = 0, -v, v)
            Case &H30 : p += 1 : Return CInt(m(p - 1))
            Case &H34 : p += 2 : Return BitConverter.ToInt16(m, p - 2)
            Case &H38 : p += 4 : Return BitConverter.ToInt32(m, p - 4)
            Case &H7F : p += 8 : Return BitConverter.ToInt64(m, p - 8)
            Case &H32 : p += 1 : Return m(p - 1) <> 0
            Case Else
                Throw New NotSupportedException("TDS type " & t)
        End Select
    End Function

    Private Sub Execute(ByVal sql As String, ByVal pars As List(Of MySqlParameter), ByVal isRpc As Boolean)
        Dim w As New MemoryStream
        ResetAck(w)
        Dim doneToken As Byte = If(isRpc, CByte(&HFF), CByte(&HFD))
        Dim stmts = TSql.SplitStatements(sql)
        Dim failed As Boolean = False
        For i = 0 To stmts.Count - 1
            Dim more = If(i < stmts.Count - 1 OrElse isRpc, &H1, 0)
            Try
                Using cmd As New MySqlCommand(TSql.ToMariaDb(stmts(i)), _db)
                    For Each p In pars
                        cmd.Parameters.Add(New MySqlParameter(p.ParameterName, p.Value))
                    Next
                    Using r = cmd.ExecuteReader()
                        If r.FieldCount > 0 Then
                            Dim rows = WriteResult(w, r)
                            Done(w, doneToken, more Or &H10, rows)
                        Else
                            r.Close()
                            Done(w, doneToken, more Or &H10, Math.Max(r.RecordsAffected, 0))
                        End If
                    End Using
                End Using
            Catch ex As MySqlException
                ErrorToken(w, TSql.ErrorNumber(ex.Number), ex.Message)
                Done(w, doneToken, &H2, 0)
                failed = True
                Exit For
            End Try
        Next
        If stmts.Count = 0 AndAlso Not isRpc Then Done(w, &HFD, 0, 0)
        If isRpc Then
            w.WriteByte(&H79) : U32(w, If(failed, 1, 0))
            Done(w, &HFE, If(failed, &H2, 0), 0)
        End If
        Send(w)
    End Sub

    ''' <summary>COLMETADATA and ROWs of one result set; returns the row count.</summary>
    Private Function WriteResult(ByVal w As Stream, ByVal r As MySqlDataReader) As Long
        Dim n = r.FieldCount
        Dim kinds(n - 1) As Char
        w.WriteByte(&H81)
        U16(w, n)
        For i = 0 To n - 1
            U32(w, 0)               ' user type
            U16(w, &H9)             ' nullable, updatable unknown
            Dim t = r.GetFieldType(i)
            If t Is GetType(Boolean) Then
                kinds(i) = "b"c : w.WriteByte(&H68) : w.WriteByte(1)
            ElseIf t Is GetType(Int16) OrElse t Is GetType(SByte) OrElse t Is GetType(Byte) Then
                kinds(i) = "s"c : w.WriteByte(&H26) : w.WriteByte(2)
            ElseIf t Is GetType(Int32) OrElse t Is GetType(UInt16) Then
                kinds(i) = "i"c : w.WriteByte(&H26) : w.WriteByte(4)
            ElseIf t Is GetType(Int64) OrElse t Is GetType(UInt32) OrElse t Is GetType(UInt64) Then
                kinds(i) = "l"c : w.WriteByte(&H26) : w.WriteByte(8)
            ElseIf t Is GetType(Double) OrElse t Is GetType(Single) OrElse t Is GetType(Decimal) Then
                kinds(i) = "f"c : w.WriteByte(&H6D) : w.WriteByte(8)
            ElseIf t Is GetType(DateTime) Then
                kinds(i) = "d"c : w.WriteByte(&H6F) : w.WriteByte(8)
            Else
                kinds(i) = "t"c : w.WriteByte(&HE7) : U16(w, &HFFFF) : w.Write(Collation, 0, 5)
            End If
            BVarChar(w, r.GetName(i))
        Next
        Dim rows As Long = 0
        While r.Read()
            w.WriteByte(&HD1)
            For i = 0 To n - 1
                Dim v = r.GetValue(i)
                Dim isNull = IsDBNull(v)
                Select Case kinds(i)
                    Case "b"c
                        If isNull Then w.WriteByte(0) Else w.WriteByte(1) : w.WriteByte(If(CBool(v), CByte(1), CByte(0)))
                    Case "s"c
                        If isNull Then w.WriteByte(0) Else w.WriteByte(2) : U16(w, CShort(v))
                    Case "i"c
                        If isNull Then w.WriteByte(0) Else w.WriteByte(4) : U32(w, CInt(v))
                    Case "l"c
                        If isNull Then w.WriteByte(0) Else w.WriteByte(8) : U64(w, CLng(v))
                    Case "f"c
                        If isNull Then
                            w.WriteByte(0)
                        Else
                            w.WriteByte(8)
                            Dim b = BitConverter.GetBytes(CDbl(v))
                            w.Write(b, 0, 8)
                        End If
                    Case "d"c
                        If isNull Then
                            w.WriteByte(0)
                        Else
                            Dim d = CDate(v)
                            ' a zero date (SQL Server's '' -> 1900-01-01) reads as 1900-01-01
                            If d.Year < 1753 Then d = New Date(1900, 1, 1)
                            Dim base As New Date(1900, 1, 1)
                            w.WriteByte(8)
                            U32(w, CInt((d.Date - base).TotalDays))
                            U32(w, CLng(Math.Round((d - d.Date).TotalMilliseconds * 0.3)))
                        End If
                    Case Else
                        If isNull Then
                            U64(w, -1)
                        Else
                            Dim b = Uni.GetBytes(If(TypeOf v Is Byte(), Encoding.UTF8.GetString(DirectCast(v, Byte())), Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)))
                            U64(w, b.Length)
                            If b.Length > 0 Then
                                U32(w, b.Length)
                                w.Write(b, 0, b.Length)
                            End If
                            U32(w, 0)
                        End If
                End Select
            Next
            rows += 1
        End While
        Return rows
    End Function
#End Region

    Public Sub Dispose() Implements IDisposable.Dispose
        If _db IsNot Nothing Then _db.Dispose()
        _client.Close()
    End Sub
End Class
