' Stand-in for SQL Server: turns the T-SQL the program and the stand-ins send into PostgreSQL SQL.
Imports System.Text

Public Module Translator
    Public Class Tok
        Public Kind As Char ' W word, S string, N number, P @param, O operator/punctuation
        Public Text As String, Start As Integer, Stop_ As Integer
        Public ReadOnly Property U As String
            Get
                Return If(Kind = "W"c, Text.ToUpperInvariant(), Text)
            End Get
        End Property
        Function Is_(s As String) As Boolean
            Return (Kind = "W"c OrElse Kind = "O"c) AndAlso String.Equals(Text, s, StringComparison.OrdinalIgnoreCase)
        End Function
    End Class

    Public Class Result
        Public Kind As String = "sql", Arg As String, Sql As String
        Public Params As New List(Of String)
    End Class

    ReadOnly Formats As New Dictionary(Of Integer, String) From {{104, "DD.MM.YYYY"}, {112, "YYYYMMDD"}}

    Public Function Ident(name As String) As String
        Return name.ToLowerInvariant()
    End Function

    ''' <summary>
    ''' Block comments, bracketed or double-quoted identifiers and the N prefix of Unicode strings
    ''' get no special handling here, though SQL Server accepts them all.
    ''' </summary>
    Public Function Tokenize(s As String) As List(Of Tok)
        Dim r As New List(Of Tok), i = 0
        While i < s.Length
            Dim c = s(i), st = i, k As Char = "O"c
            If Char.IsWhiteSpace(c) Then
                i += 1 : Continue While
            ElseIf c = "-"c AndAlso i + 1 < s.Length AndAlso s(i + 1) = "-"c Then
                While i < s.Length AndAlso s(i) <> vbLf : i += 1 : End While
                Continue While
            ElseIf c = "'"c Then
                k = "S"c
                i += 1
                While i < s.Length
                    If s(i) = "'"c Then
                        If i + 1 < s.Length AndAlso s(i + 1) = "'"c Then i += 2 : Continue While
                        Exit While
                    End If
                    i += 1
                End While
                i += 1
            ElseIf c = "@"c OrElse Char.IsLetter(c) OrElse c = "_"c Then
                k = If(c = "@"c, "P"c, "W"c) : i += 1
                While i < s.Length AndAlso (Char.IsLetterOrDigit(s(i)) OrElse s(i) = "_"c) : i += 1 : End While
            ElseIf Char.IsDigit(c) Then
                k = "N"c
                While i < s.Length AndAlso (Char.IsDigit(s(i)) OrElse s(i) = "."c) : i += 1 : End While
            Else
                i += 1
                Dim two = If(i < s.Length, c & s(i), "")
                If {"<>", "<=", ">="}.Contains(two) Then i += 1
            End If
            r.Add(New Tok With {.Kind = k, .Text = s.Substring(st, i - st), .Start = st, .Stop_ = i})
        End While
        Return r
    End Function

    ' Splits a batch into statements: at ';', at GO lines, and before INSERT or CREATE (the schema files' statements without ';').
    Public Function Split(sql As String) As List(Of String)
        Dim res As New List(Of String)
        For Each part In Text.RegularExpressions.Regex.Split(sql, "^\s*GO\s*$", Text.RegularExpressions.RegexOptions.Multiline Or Text.RegularExpressions.RegexOptions.IgnoreCase)
            Dim toks = Tokenize(part)
            Dim depth = 0, st = -1
            For i = 0 To toks.Count - 1
                Dim t = toks(i)
                If t.Text = "(" Then depth += 1
                If t.Text = ")" Then depth -= 1
                If st >= 0 AndAlso depth = 0 AndAlso (t.Text = ";" OrElse t.Is_("INSERT") OrElse t.Is_("CREATE")) Then
                    res.Add(part.Substring(toks(st).Start, toks(i - 1).Stop_ - toks(st).Start))
                    st = -1
                End If
                If st < 0 AndAlso t.Text <> ";" Then st = i
            Next
            If st >= 0 Then res.Add(part.Substring(toks(st).Start))
        Next
        Return res
    End Function

    Public Function Translate(stmt As String) As Result
        Dim toks = Tokenize(stmt)
        Dim r As New Result
        Dim f = toks(0).U
        If f = "USE" Then r.Kind = "use" : r.Arg = toks(1).Text : Return r
        ' A database becomes a PostgreSQL schema, so all databases share one PostgreSQL database,
        ' unlike SQL Server, where each is separate.
        If f = "CREATE" AndAlso toks(1).U = "DATABASE" Then
            r.Sql = "CREATE SCHEMA IF NOT EXISTS " & Ident(toks(2).Text) : Return r
        End If
        Dim ddl = f = "CREATE"
        Dim out As New List(Of String)
        Emit(toks, 0, toks.Count, out, r.Params, ddl)
        r.Sql = Join(out)
        Return r
    End Function

    Function Join(out As List(Of String)) As String
        Dim sb As New StringBuilder
        For i = 0 To out.Count - 1
            Dim t = out(i)
            If i > 0 Then
                Dim p = out(i - 1)
                Dim noSpace = p = "." OrElse t = "." OrElse t = ")" OrElse t = "," OrElse p = "(" OrElse
                              (t = "(" AndAlso p.Length > 0 AndAlso (Char.IsLetterOrDigit(p(p.Length - 1)) OrElse p.EndsWith("_")))
                If Not noSpace Then sb.Append(" "c)
            End If
            sb.Append(t)
        Next
        Return sb.ToString()
    End Function

    ' Index of the ")" that closes the "(" at index i.
    Function Close(toks As List(Of Tok), i As Integer) As Integer
        Dim d = 0
        For j = i To toks.Count - 1
            If toks(j).Text = "(" Then d += 1
            If toks(j).Text = ")" Then d -= 1 : If d = 0 Then Return j
        Next
        Throw New Exception("Incorrect syntax: missing ')'")
    End Function

    ' Splits toks(lo..hi) at top-level commas into (lo, hi) ranges.
    Function Args(toks As List(Of Tok), lo As Integer, hi As Integer) As List(Of (Integer, Integer))
        Dim res As New List(Of (Integer, Integer)), d = 0, st = lo
        For j = lo To hi - 1
            If toks(j).Text = "(" Then d += 1
            If toks(j).Text = ")" Then d -= 1
            If d = 0 AndAlso toks(j).Text = "," Then res.Add((st, j)) : st = j + 1
        Next
        res.Add((st, hi))
        Return res
    End Function

    Function Sub_(toks As List(Of Tok), a As (Integer, Integer), pars As List(Of String), ddl As Boolean) As String
        Dim o As New List(Of String)
        Emit(toks, a.Item1, a.Item2, o, pars, ddl)
        Return Join(o)
    End Function

    Sub Emit(toks As List(Of Tok), lo As Integer, hi As Integer, out As List(Of String), pars As List(Of String), ddl As Boolean)
        Dim limit As String = Nothing
        Dim i = lo
        While i < hi
            Dim t = toks(i)
            Dim nx = If(i + 1 < hi, toks(i + 1), Nothing)
            Dim u = t.U
            ' table hint WITH (NOLOCK)
            If t.Is_("WITH") AndAlso nx IsNot Nothing AndAlso nx.Text = "(" AndAlso toks(i + 2).Is_("NOLOCK") Then i += 4 : Continue While
            ' COLLATE and its collation name are dropped, so the comparison follows the column's
            ' PostgreSQL type and not the named collation as in SQL Server.
            If t.Is_("COLLATE") Then i += 2 : Continue While
            If t.Is_("LIKE") Then out.Add("ILIKE") : i += 1 : Continue While ' Turkish_CI_AS: LIKE ignores case
            If t.Text = "." AndAlso nx IsNot Nothing AndAlso nx.Text = "." Then i += 1 : Continue While
            If t.Kind = "P"c Then
                Dim n = t.Text.Substring(1)
                Dim k = pars.FindIndex(Function(x) String.Equals(x, n, StringComparison.OrdinalIgnoreCase))
                If k < 0 Then pars.Add(n) : k = pars.Count - 1
                out.Add("$" & (k + 1)) : i += 1 : Continue While
            End If
            If t.Kind = "W"c AndAlso u = "SELECT" Then
                out.Add(t.Text) : i += 1
                If toks(i).Is_("DISTINCT") Then out.Add(toks(i).Text) : i += 1
                ' Only the one token after TOP is taken as the LIMIT, so TOP (expression) and TOP
                ' ... PERCENT, which SQL Server accepts, are not handled.
                If toks(i).Is_("TOP") Then limit = toks(i + 1).Text : i += 2
                Continue While
            End If
            ' column types in CREATE TABLE: datetime -> timestamp, varchar(n) -> citext (Turkish_CI_AS compares without case)
            If ddl AndAlso (u = "DATETIME" OrElse u = "VARCHAR") AndAlso toks(i - 1).Kind = "W"c Then
                out.Add(If(u = "DATETIME", "timestamp", "citext"))
                i = If(nx IsNot Nothing AndAlso nx.Text = "(", Close(toks, i + 1) + 1, i + 1) : Continue While
            End If
            If t.Kind = "W"c AndAlso nx IsNot Nothing AndAlso nx.Text = "(" Then
                Dim c = Close(toks, i + 1)
                Dim a = Args(toks, i + 2, c)
                Select Case u
                    Case "ISNULL"
                        If a.Count = 2 AndAlso a(1).Item2 - a(1).Item1 = 1 AndAlso toks(a(1).Item1).Kind = "S"c Then
                            out.Add($"tsql_isnull({Sub_(toks, a(0), pars, ddl)}, {Sub_(toks, a(1), pars, ddl)})")
                        Else
                            out.Add("coalesce(" & String.Join(", ", a.Select(Function(x) Sub_(toks, x, pars, ddl))) & ")")
                        End If
                        i = c + 1 : Continue While
                    Case "CAST"
                        Dim asAt = -1, d = 0
                        For j = i + 2 To c - 1
                            If toks(j).Text = "(" Then d += 1
                            If toks(j).Text = ")" Then d -= 1
                            If d = 0 AndAlso toks(j).Is_("AS") Then asAt = j
                        Next
                        If asAt < 0 Then Throw New Exception("Incorrect syntax near CAST")
                        Dim ex = Sub_(toks, (i + 2, asAt), pars, ddl)
                        If toks(asAt + 1).U = "BIT" Then
                            out.Add($"(({ex})<>0)")
                        Else
                            out.Add($"CAST({ex} AS {String.Concat(toks.Skip(asAt + 1).Take(c - asAt - 1).Select(Function(x) x.Text))})")
                        End If
                        i = c + 1 : Continue While
                    Case "CONVERT" ' CONVERT(varchar(n), date, style)
                        ' Only three-argument CONVERT with style 104 or 112 is handled and the
                        ' target type is ignored; any other style throws from the Formats lookup,
                        ' while SQL Server knows many more styles.
                        out.Add($"to_char({Sub_(toks, a(1), pars, ddl)}, '{Formats(CInt(toks(a(2).Item1).Text))}')")
                        i = c + 1 : Continue While
                    Case "COUNT"
                        out.Add($"CAST(count({Sub_(toks, (i + 2, c), pars, ddl)}) AS int)")
                        i = c + 1 : Continue While
                End Select
            End If
            If t.Text = "(" Then
                Dim c = Close(toks, i)
                out.Add("(") : Emit(toks, i + 1, c, out, pars, ddl) : out.Add(")")
                i = c + 1 : Continue While
            End If
            out.Add(t.Text) : i += 1
        End While
        If limit IsNot Nothing Then out.Add("LIMIT") : out.Add(limit)
    End Sub
End Module
