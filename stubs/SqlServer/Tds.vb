' Stand-in for SQL Server: the TDS 7.4 side of one client connection (PRELOGIN, LOGIN7, batches, sp_executesql, transactions).
Imports System.IO
Imports System.Net.Sockets
Imports System.Text
Imports Npgsql
Imports NpgsqlTypes

Public Class TdsSession
    Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}
    ReadOnly Sock As Stream
    ReadOnly Id As Integer
    Dim Pg As NpgsqlConnection
    Dim Database As String = "master"
    Dim InitialDb As String = "master"
    Dim InTran As Boolean
    Dim TranId As Long
    Dim Outb As New MemoryStream

    Sub New(client As TcpClient, id As Integer)
        Sock = client.GetStream()
        Me.Id = id
    End Sub

    Sub Log(s As String)
        Console.Error.WriteLine($"[{Id}] {s}")
    End Sub

    ' Reads one message (all packets until end-of-message); returns type and status of the first packet.
    Function ReadMessage(ByRef type As Integer, ByRef status As Integer) As Byte()
        Dim ms As New MemoryStream, first = True
        Do
            Dim h = ReadExact(8)
            If h Is Nothing Then Return Nothing
            Dim len = h(2) * 256 + h(3)
            If first Then type = h(0) : status = h(1) : first = False
            Dim body = ReadExact(len - 8)
            If body Is Nothing Then Return Nothing
            ms.Write(body, 0, body.Length)
            If (h(1) And 1) <> 0 Then Exit Do
        Loop
        Return ms.ToArray()
    End Function

    Function ReadExact(n As Integer) As Byte()
        Dim b(n - 1) As Byte, got = 0
        While got < n
            Dim r = Sock.Read(b, got, n - got)
            If r <= 0 Then Return Nothing
            got += r
        End While
        Return b
    End Function

    Sub Send(Optional type As Byte = 4)
        Dim data = Outb.ToArray(), pos = 0, pid As Byte = 1
        Do
            Dim n = Math.Min(4088, data.Length - pos)
            Dim last = pos + n >= data.Length
            Dim h As Byte() = {type, If(last, 1, 0), CByte((n + 8) >> 8), CByte((n + 8) And 255), 0, 0, pid, 0}
            Sock.Write(h, 0, 8) : Sock.Write(data, pos, n)
            pos += n : pid = CByte((pid + 1) And 255)
            If last Then Exit Do
        Loop
        Sock.Flush()
        Outb = New MemoryStream
    End Sub

    ' ---- writers ----
    Sub B(ParamArray v As Byte())
        Outb.Write(v, 0, v.Length)
    End Sub
    Shared Function Pre(b0 As Byte, rest As Byte()) As Byte()
        Return {b0}.Concat(rest).ToArray()
    End Function
    Sub U16(v As Integer)
        B(CByte(v And 255), CByte((v >> 8) And 255))
    End Sub
    Sub I32(v As Integer)
        B(BitConverter.GetBytes(v))
    End Sub
    Sub I64(v As Long)
        B(BitConverter.GetBytes(v))
    End Sub
    Sub BVarChar(s As String)
        B(CByte(s.Length)) : B(Encoding.Unicode.GetBytes(s))
    End Sub
    Sub UsVarChar(s As String)
        U16(s.Length) : B(Encoding.Unicode.GetBytes(s))
    End Sub
    Sub Done(status As Integer, count As Long, Optional token As Byte = &HFD, Optional cmd As Integer = &HC1)
        B(token) : U16(status Or If(InTran, 4, 0)) : U16(cmd) : I64(count)
    End Sub
    Sub EnvChange(type As Byte, newV As Byte(), oldV As Byte())
        B(&HE3) : U16(1 + newV.Length + oldV.Length) : B(type) : B(newV) : B(oldV)
    End Sub
    Sub ErrorToken(msg As String)
        Dim server = "DRAVALIN"
        If msg.Length > 2000 Then msg = msg.Substring(0, 2000)
        B(&HAA) : U16(4 + 1 + 1 + 2 + msg.Length * 2 + 1 + server.Length * 2 + 1 + 4)
        I32(50000) : B(1) : B(16) : UsVarChar(msg) : BVarChar(server) : BVarChar("") : I32(1)
    End Sub

    Sub Run()
        Try
            Dim type, status As Integer
            Do
                Dim msg = ReadMessage(type, status)
                If msg Is Nothing Then Exit Do
                ' This reset only rolls back an open transaction and returns to the login
                ' database; SQL Server's reset also clears session state such as temporary tables
                ' and SET options.
                If (status And 8) <> 0 Then ResetSession()
                Select Case type
                    Case &H12 : PreLogin()
                    Case &H10 : Login(msg)
                    Case 1 : Batch(msg)
                    Case 3 : Rpc(msg)
                    Case &HE : TranRequest(msg)
                    ' An attention is read only after the previous request has finished, so it
                    ' just gets its DONE and cancels nothing, while SQL Server cancels the running
                    ' request.
                    Case 6 : Done(&H20, 0) : Send()
                    Case Else : Log("unknown packet type " & type)
                End Select
            Loop
        Catch ex As Exception
            Log("connection ended: " & ex.Message)
        Finally
            For Each a As Action In {Sub() If InTran Then PgExec("ROLLBACK"), Sub() Pg?.Dispose(), Sub() Sock.Dispose()}
                Try
                    a()
                Catch
                End Try
            Next
        End Try
    End Sub

    Sub PreLogin()
        ' options: version, encryption (not supported), instance, thread id, MARS
        Dim data As Byte() = {0, 0, 26, 0, 6, 1, 0, 32, 0, 1, 2, 0, 33, 0, 1, 3, 0, 34, 0, 0, 4, 0, 34, 0, 1, &HFF,
                              16, 0, 16, 0, 0, 0, 2, 0, 0}
        B(data) : Send()
    End Sub

    ''' <summary>
    ''' The password is never read and any user name is accepted, unlike SQL Server, which checks
    ''' the login; user and application only go to the log.
    ''' </summary>
    Sub Login(m As Byte())
        Dim str = Function(off As Integer) As String
                      Dim ib = BitConverter.ToUInt16(m, off), cch = BitConverter.ToUInt16(m, off + 2)
                      Return Encoding.Unicode.GetString(m, ib, cch * 2)
                  End Function
        InitialDb = str(68)
        If InitialDb = "" Then InitialDb = "master"
        Log($"login user={str(40)} app={str(48)} db={InitialDb}")
        Try
            Pg = New NpgsqlConnection(Program.PgConn)
            Pg.Open()
            UseDatabase(InitialDb)
        Catch ex As Exception
            ErrorToken("Cannot open database: " & ex.Message) : Done(2, 0, cmd:=0) : Send() : Return
        End Try
        Dim dbb = Encoding.Unicode.GetBytes(InitialDb)
        EnvChange(1, Pre(CByte(InitialDb.Length), dbb), {0})
        EnvChange(7, Pre(5, Collation), {0})
        Dim name = "Microsoft SQL Server"
        B(&HAD) : U16(1 + 4 + 1 + name.Length * 2 + 4) : B(1) : B(&H74, 0, 0, 4) : BVarChar(name) : B(16, 0, 16, 0)
        Done(0, 0, cmd:=0)
        Send()
    End Sub

    Sub UseDatabase(db As String)
        Database = db
        Using c As New NpgsqlCommand("SET search_path TO " & Translator.Ident(db) & ", public", Pg)
            c.ExecuteNonQuery()
        End Using
    End Sub

    Sub ResetSession()
        Log("reset")
        If Pg Is Nothing Then Return
        If InTran Then PgExec("ROLLBACK") : InTran = False
        If Database <> InitialDb Then UseDatabase(InitialDb)
    End Sub

    Sub PgExec(sql As String)
        Using c As New NpgsqlCommand(sql, Pg)
            c.ExecuteNonQuery()
        End Using
    End Sub

    Function SkipHeaders(m As Byte()) As Integer
        Return BitConverter.ToInt32(m, 0)
    End Function

    Sub Batch(m As Byte())
        Dim p = SkipHeaders(m)
        Dim sql = Encoding.Unicode.GetString(m, p, m.Length - p)
        Execute(sql, New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase), False)
        Send()
    End Sub

    ''' <summary>
    ''' Transactions don't nest: a second begin only raises TranId, and one commit or rollback ends
    ''' it, whereas SQL Server commits only at the outermost level. Other request types only get a
    ''' DONE.
    ''' </summary>
    Sub TranRequest(m As Byte())
        Dim p = SkipHeaders(m)
        Dim req = BitConverter.ToUInt16(m, p)
        Dim desc = Function() BitConverter.GetBytes(TranId)
        Try
            Select Case req
                Case 5
                    If Not InTran Then PgExec("BEGIN")
                    InTran = True : TranId += 1
                    Log("BEGIN TRANSACTION")
                    EnvChange(8, Pre(8, desc()), {0})
                Case 7, 8
                    If InTran Then PgExec(If(req = 7, "COMMIT", "ROLLBACK"))
                    Log(If(req = 7, "COMMIT", "ROLLBACK"))
                    InTran = False
                    EnvChange(CByte(If(req = 7, 9, 10)), {0}, Pre(8, desc()))
            End Select
            Done(0, 0, cmd:=0)
        Catch ex As Exception
            Log("transaction error: " & ex.Message)
            InTran = False
            ErrorToken(ex.Message) : Done(2, 0, cmd:=0)
        End Try
        Send()
    End Sub

    ' ---- RPC (sp_executesql, the only procedure SqlClient calls here) ----
    Sub Rpc(m As Byte())
        Dim p = SkipHeaders(m)
        Dim nl = BitConverter.ToUInt16(m, p)
        ' The procedure name or id is skipped unread, so every RPC runs its first parameter as
        ' SQL, as sp_executesql would, while SQL Server runs the procedure named.
        p += 2 + If(nl = &HFFFF, 2, nl * 2) + 2 ' procedure id or name, option flags
        Dim sql As String = Nothing
        Dim pars As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Dim idx = 0
        While p < m.Length
            Dim n = m(p) : p += 1
            Dim pname = Encoding.Unicode.GetString(m, p, n * 2) : p += n * 2
            p += 1 ' status
            Dim v = ReadValue(m, p)
            If idx = 0 Then
                sql = CStr(v)
            ElseIf idx >= 2 Then
                pars(pname.TrimStart("@"c)) = v
            End If
            idx += 1
        End While
        Log("RPC params: " & String.Join(", ", pars.Select(Function(kv) $"@{kv.Key}={If(kv.Value Is DBNull.Value, "NULL", "'" & kv.Value.ToString() & "'")}")))
        Execute(sql, pars, True)
        ' The return status is always 0 and no output parameters are sent back.
        B(&H79) : I32(0)
        Done(0, 0, &HFE, 0)
        Send()
    End Sub

    ' Reads TYPE_INFO + value of an RPC parameter (the types AddWithValue sends for Integer, Decimal, Date and String); returns a .NET value or DBNull.
    Function ReadValue(m As Byte(), ByRef p As Integer) As Object
        Dim t = m(p) : p += 1
        Select Case t
            Case &H26, &H6F ' INTN DATETIMEN
                p += 1
                Dim l = m(p) : p += 1
                If l = 0 Then Return DBNull.Value
                p += l
                If t = &H6F Then Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToInt32(m, p - 8)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(m, p - 4) * 10 / 3.0))
                Return If(l = 4, CLng(BitConverter.ToInt32(m, p - 4)), BitConverter.ToInt64(m, p - 8))
            Case &H6A, &H6C ' DECIMALN NUMERICN
                p += 1
                Dim scale = m(p + 1) : p += 2
                Dim l = m(p) : p += 1
                If l = 0 Then Return DBNull.Value
                Dim sign = m(p)
                Dim mag As New System.Numerics.BigInteger(m.Skip(p + 1).Take(l - 1).Concat({CByte(0)}).ToArray())
                p += l
                Dim d = CDec(mag.ToString()) / CDec(Math.Pow(10, scale))
                Return If(sign = 1, d, -d)
            Case &HE7 ' NVARCHAR
                p += 7
                Dim l = BitConverter.ToUInt16(m, p) : p += 2
                If l = &HFFFF Then Return DBNull.Value
                p += l
                Return Encoding.Unicode.GetString(m, p - l, l)
            Case Else
                Throw New Exception("unsupported parameter type 0x" & t.ToString("X2"))
        End Select
    End Function

    ' ---- executing T-SQL through PostgreSQL ----
    Sub Execute(sql As String, pars As Dictionary(Of String, Object), rpc As Boolean)
        Dim stmts As List(Of String)
        Try
            stmts = Translator.Split(sql)
        Catch ex As Exception
            ErrorToken(ex.Message) : Done(2 Or If(rpc, 1, 0), 0, If(rpc, CByte(&HFF), CByte(&HFD))) : Return
        End Try
        Log("T-SQL: " & sql.Trim())
        If stmts.Count = 0 AndAlso Not rpc Then Done(0, 0, cmd:=0)
        For i = 0 To stmts.Count - 1
            Dim more = If(i < stmts.Count - 1 OrElse rpc, 1, 0)
            Dim tok As Byte = If(rpc, CByte(&HFF), CByte(&HFD))
            Dim tr As Translator.Result
            Try
                tr = Translator.Translate(stmts(i))
            Catch ex As Exception
                Log("translate error: " & ex.Message)
                ErrorToken(ex.Message) : Done(2 Or If(rpc, 1, 0), 0, tok) : Return
            End Try
            Log("  PG: " & tr.Sql)
            Dim sp = InTran
            Dim vals As New List(Of Object)
            Try
                For Each n In tr.Params
                    If Not pars.ContainsKey(n) Then Throw New Exception("Must declare the scalar variable ""@" & n & """.")
                    vals.Add(If(pars(n) Is DBNull.Value, DBNull.Value, ToPgText(pars(n))))
                Next
                For attempt = 0 To 1
                    Try
                        If sp Then PgExec("SAVEPOINT tds_stmt")
                        Using cmd As New NpgsqlCommand(tr.Sql, Pg)
                            For Each v In vals
                                cmd.Parameters.Add(New NpgsqlParameter With {.NpgsqlDbType = NpgsqlDbType.Unknown, .Value = v})
                            Next
                            Using rd = cmd.ExecuteReader()
                                If rd.FieldCount > 0 Then
                                    Dim n = SendResult(rd)
                                    Done(more Or &H10, n, tok)
                                Else
                                    Dim n = rd.RecordsAffected
                                    Done(more Or If(n < 0, 0, &H10), Math.Max(n, 0), tok, &HC3)
                                End If
                            End Using
                        End Using
                        If sp Then PgExec("RELEASE SAVEPOINT tds_stmt")
                        Exit For
                    Catch ex As PostgresException When attempt = 0 AndAlso {"22P02", "22007", "22008"}.Contains(ex.SqlState) AndAlso vals.Contains("")
                        ' SQL Server turns '' into 0 for numbers and 1900-01-01 for dates: retry so.
                        If sp Then PgExec("ROLLBACK TO SAVEPOINT tds_stmt")
                        EmptyToDefaults(tr.Sql, vals)
                    End Try
                Next
            Catch ex As Exception
                Dim msg = If(TypeOf ex Is PostgresException, DirectCast(ex, PostgresException).MessageText, ex.Message)
                Log("  ERROR: " & msg)
                Try
                    If sp Then PgExec("ROLLBACK TO SAVEPOINT tds_stmt")
                Catch ex2 As Exception
                    Log("  rollback to savepoint failed: " & ex2.Message)
                End Try
                ErrorToken(msg) : Done(2 Or If(rpc, 1, 0), 0, tok)
                ' The first failing statement ends the batch here, while SQL Server goes on with
                ' the next statement after many statement-level errors unless XACT_ABORT is on.
                Return
            End Try
        Next
    End Sub

    ' Asks PostgreSQL for the parameter types and replaces '' by the value SQL Server would convert it to.
    Sub EmptyToDefaults(sql As String, vals As List(Of Object))
        Dim types As String()
        Using cmd As New NpgsqlCommand("PREPARE tds_probe AS " & sql, Pg)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New NpgsqlCommand("SELECT parameter_types::text[] FROM pg_prepared_statements WHERE name = 'tds_probe'", Pg)
            types = DirectCast(cmd.ExecuteScalar(), String())
        End Using
        PgExec("DEALLOCATE tds_probe")
        For i = 0 To Math.Min(vals.Count, types.Length) - 1
            If Not "".Equals(vals(i)) Then Continue For
            If {"integer", "bigint", "smallint", "numeric", "double precision", "real"}.Contains(types(i)) Then vals(i) = "0"
            If types(i).StartsWith("timestamp") OrElse types(i) = "date" Then vals(i) = "1900-01-01"
            If types(i) = "boolean" Then vals(i) = "0"
        Next
        Log("  retry with: " & String.Join(", ", vals.Select(Function(v) If(v Is DBNull.Value, "NULL", "'" & v.ToString() & "'"))))
    End Sub

    Shared Function ToPgText(v As Object) As String
        Select Case True
            Case TypeOf v Is DateTime : Return DirectCast(v, DateTime).ToString("yyyy-MM-dd HH:mm:ss.fff")
            Case TypeOf v Is IFormattable : Return DirectCast(v, IFormattable).ToString(Nothing, Globalization.CultureInfo.InvariantCulture)
            Case Else : Return v.ToString()
        End Select
    End Function

    Class Col
        ''' <summary>
        ''' Decimal columns always report precision 38; SQL Server reports the declared precision.
        ''' </summary>
        Public Name As String, Kind As String, Prec As Integer = 38, Scale As Integer, Size As Integer
    End Class

    ' Sends COLMETADATA and all rows of the reader; returns the row count.
    Function SendResult(rd As NpgsqlDataReader) As Long
        Dim schema = rd.GetColumnSchema()
        Dim cols As New List(Of Col)
        For i = 0 To rd.FieldCount - 1
            ' Column names are sent in upper case, while SQL Server keeps the case in which a
            ' column was named.
            Dim c As New Col With {.Name = rd.GetName(i).ToUpperInvariant()}
            If c.Name = "?COLUMN?" Then c.Name = ""
            Dim dt = rd.GetDataTypeName(i).ToLowerInvariant()
            Select Case True
                Case dt = "integer" : c.Kind = "int" : c.Size = 4
                Case dt = "smallint" : c.Kind = "int" : c.Size = 2
                Case dt = "bigint" : c.Kind = "int" : c.Size = 8
                Case dt = "boolean" : c.Kind = "bit"
                Case dt = "double precision" OrElse dt = "real" : c.Kind = "float"
                Case dt.StartsWith("numeric") OrElse dt = "money"
                    c.Kind = "dec" : c.Scale = -1
                    If schema(i).NumericScale.HasValue AndAlso schema(i).NumericPrecision.HasValue AndAlso schema(i).NumericPrecision > 0 Then c.Scale = schema(i).NumericScale.Value
                Case dt.StartsWith("timestamp") OrElse dt = "date" : c.Kind = "date"
                Case Else : c.Kind = "str"
            End Select
            cols.Add(c)
        Next
        Dim rows As New List(Of Object())
        While rd.Read()
            Dim r(rd.FieldCount - 1) As Object
            For i = 0 To rd.FieldCount - 1
                If rd.IsDBNull(i) Then
                    r(i) = DBNull.Value
                ElseIf cols(i).Kind = "str" Then
                    Dim o = rd.GetValue(i)
                    r(i) = If(TypeOf o Is DateTime, DirectCast(o, DateTime).ToString("yyyy-MM-dd HH:mm:ss"), If(TypeOf o Is IFormattable, DirectCast(o, IFormattable).ToString(Nothing, Globalization.CultureInfo.InvariantCulture), o.ToString()))
                ElseIf cols(i).Kind = "dec" Then
                    r(i) = rd.GetDecimal(i)
                ElseIf cols(i).Kind = "date" Then
                    r(i) = rd.GetDateTime(i)
                Else
                    r(i) = rd.GetValue(i)
                End If
            Next
            rows.Add(r)
        End While
        For Each c In cols.Where(Function(x) x.Kind = "dec" AndAlso x.Scale < 0)
            Dim ci = cols.IndexOf(c)
            c.Scale = 0
            For Each r In rows
                If r(ci) IsNot DBNull.Value Then c.Scale = Math.Max(c.Scale, CInt((Decimal.GetBits(CDec(r(ci)))(3) >> 16) And 255))
            Next
            ' Without a declared scale, the scale is taken from the largest one among the returned
            ' values, at most 10, while SQL Server would report the expression's own scale.
            c.Scale = Math.Min(c.Scale, 10)
        Next
        ' COLMETADATA
        B(&H81) : U16(cols.Count)
        For Each c In cols
            I32(0) : U16(9)
            Select Case c.Kind
                Case "int" : B(&H26, CByte(c.Size))
                Case "bit" : B(&H68, 1)
                Case "float" : B(&H6D, 8)
                Case "dec" : B(&H6C, 17, CByte(c.Prec), CByte(c.Scale))
                Case "date" : B(&H6F, 8)
                ' All other PostgreSQL types, uuid and bytea included, are announced as nvarchar
                ' of 8000 bytes, unlike SQL Server, which reports each column's declared type and
                ' length.
                Case Else : B(&HE7) : U16(8000) : B(Collation)
            End Select
            BVarChar(c.Name)
        Next
        For Each r In rows
            B(&HD1)
            For i = 0 To cols.Count - 1
                Dim c = cols(i), v = r(i)
                Dim isNull = v Is DBNull.Value
                Select Case c.Kind
                    Case "int"
                        If isNull Then B(0) Else B(CByte(c.Size)) : If c.Size = 2 Then B(BitConverter.GetBytes(Convert.ToInt16(v))) Else If c.Size = 4 Then I32(Convert.ToInt32(v)) Else I64(Convert.ToInt64(v))
                    Case "bit" : If isNull Then B(0) Else B(1, If(CBool(v), 1, 0))
                    Case "float" : If isNull Then B(0) Else B(8) : B(BitConverter.GetBytes(Convert.ToDouble(v)))
                    Case "dec"
                        If isNull Then
                            B(0)
                        Else
                            Dim d = Math.Round(CDec(v), c.Scale)
                            Dim mag = System.Numerics.BigInteger.Parse(Math.Abs(d).ToString("F" & c.Scale, Globalization.CultureInfo.InvariantCulture).Replace(".", ""))
                            Dim mb = mag.ToByteArray()
                            Dim buf(15) As Byte
                            Array.Copy(mb, buf, Math.Min(16, mb.Length))
                            B(17, If(d < 0, 0, 1)) : B(buf)
                        End If
                    Case "date"
                        If isNull Then
                            B(0)
                        Else
                            Dim d = DirectCast(v, DateTime)
                            If d < New DateTime(1753, 1, 1) Then d = New DateTime(1753, 1, 1)
                            Dim days = CInt((d.Date - New DateTime(1900, 1, 1)).TotalDays)
                            Dim ticks = CUInt(Math.Min(25919999, Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3)))
                            B(8) : I32(days) : B(BitConverter.GetBytes(ticks))
                        End If
                    Case Else
                        If isNull Then U16(&HFFFF) Else U16(Encoding.Unicode.GetByteCount(CStr(v))) : B(Encoding.Unicode.GetBytes(CStr(v)))
                End Select
            Next
        Next
        Return rows.Count
    End Function
End Class
