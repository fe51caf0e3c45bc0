' Stand-in for SQL Server: turns the T-SQL the program and the stand-ins send into PostgreSQL SQL.
Imports System.Text

Public Module Translator
    Public Class Tok
        Public Kind As Char ' W word, Q [quoted], S string, N number, P @param, V @@var, O operator/punctuation
        Public Text As String, Start As Integer, Stop_ As Integer
        Public ReadOnly Property U As String
            Get
                Return If(Kind = "W"c OrElse Kind = "Q"c, Text.ToUpperInvariant(), Text)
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

    ReadOnly Hints As New HashSet(Of String) From {"NOLOCK", "ROWLOCK", "UPDLOCK", "READUNCOMMITTED", "HOLDLOCK", "READPAST", "XLOCK", "PAGLOCK", "TABLOCK", "TABLOCKX", "NOWAIT", "READCOMMITTED", ","}
    ReadOnly Formats As New Dictionary(Of Integer, String) From {{104, "DD.MM.YYYY"}, {4, "DD.MM.YY"}, {112, "YYYYMMDD"}, {12, "YYMMDD"},
        {103, "DD/MM/YYYY"}, {101, "MM/DD/YYYY"}, {120, "YYYY-MM-DD HH24:MI:SS"}, {121, "YYYY-MM-DD HH24:MI:SS.MS"}, {23, "YYYY-MM-DD"},
        {108, "HH24:MI:SS"}, {126, "YYYY-MM-DD""T""HH24:MI:SS.MS"}}
    ReadOnly StmtStart As New HashSet(Of String) From {"INSERT", "DELETE", "UPDATE", "CREATE", "ALTER", "DROP", "USE", "TRUNCATE", "DECLARE", "EXEC", "EXECUTE", "SET", "SELECT"}

    Public Function Ident(name As String) As String
        Return name.Trim("["c, "]"c).ToLowerInvariant()
    End Function

    Public Function Tokenize(s As String) As List(Of Tok)
        Dim r As New List(Of Tok), i = 0
        While i < s.Length
            Dim c = s(i), st = i, k As Char = "O"c
            If Char.IsWhiteSpace(c) Then
                i += 1 : Continue While
            ElseIf c = "-"c AndAlso i + 1 < s.Length AndAlso s(i + 1) = "-"c Then
                While i < s.Length AndAlso s(i) <> vbLf : i += 1 : End While
                Continue While
            ElseIf c = "/"c AndAlso i + 1 < s.Length AndAlso s(i + 1) = "*"c Then
                Dim e = s.IndexOf("*/", i + 2)
                i = If(e < 0, s.Length, e + 2) : Continue While
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso i + 1 < s.Length AndAlso s(i + 1) = "'"c) Then
                k = "S"c
                If c <> "'"c Then i += 1
                i += 1
                While i < s.Length
                    If s(i) = "'"c Then
                        If i + 1 < s.Length AndAlso s(i + 1) = "'"c Then i += 2 : Continue While
                        Exit While
                    End If
                    i += 1
                End While
                i += 1
            ElseIf c = "["c Then
                k = "Q"c : i = s.IndexOf("]"c, i) + 1
                If i = 0 Then i = s.Length
            ElseIf c = """"c Then
                k = "Q"c : i = s.IndexOf(""""c, i + 1) + 1
                If i = 0 Then i = s.Length
            ElseIf c = "@"c Then
                k = If(i + 1 < s.Length AndAlso s(i + 1) = "@"c, "V"c, "P"c)
                i += If(k = "V"c, 2, 1)
                While i < s.Length AndAlso (Char.IsLetterOrDigit(s(i)) OrElse s(i) = "_"c OrElse s(i) = "#"c OrElse s(i) = "$"c) : i += 1 : End While
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso i + 1 < s.Length AndAlso Char.IsDigit(s(i + 1))) Then
                k = "N"c
                While i < s.Length AndAlso (Char.IsDigit(s(i)) OrElse s(i) = "."c) : i += 1 : End While
                If i < s.Length AndAlso (s(i) = "e"c OrElse s(i) = "E"c) Then
                    i += 1
                    If i < s.Length AndAlso (s(i) = "+"c OrElse s(i) = "-"c) Then i += 1
                    While i < s.Length AndAlso Char.IsDigit(s(i)) : i += 1 : End While
                End If
            ElseIf Char.IsLetter(c) OrElse c = "_"c OrElse c = "#"c Then
                k = "W"c
                While i < s.Length AndAlso (Char.IsLetterOrDigit(s(i)) OrElse s(i) = "_"c OrElse s(i) = "#"c OrElse s(i) = "$"c) : i += 1 : End While
            Else
                i += 1
                Dim two = If(i < s.Length, c & s(i), "")
                If {"<>", "<=", ">=", "!=", "!<", "!>", "||", "::"}.Contains(two) Then i += 1
            End If
            r.Add(New Tok With {.Kind = k, .Text = s.Substring(st, i - st), .Start = st, .Stop_ = i})
        End While
        Return r
    End Function

    ' Splits a batch into statements: at ';', at GO lines, and where T-SQL starts a new statement without ';'.
    Public Function Split(sql As String) As List(Of String)
        Dim res As New List(Of String)
        For Each part In Text.RegularExpressions.Regex.Split(sql, "^\s*GO\s*$", Text.RegularExpressions.RegexOptions.Multiline Or Text.RegularExpressions.RegexOptions.IgnoreCase)
            Dim toks = Tokenize(part)
            Dim depth = 0, st = -1, first = "", hasValues = False
            For i = 0 To toks.Count - 1
                Dim t = toks(i)
                If t.Text = "(" Then depth += 1
                If t.Text = ")" Then depth -= 1
                If t.Text = ";" AndAlso depth = 0 Then
                    If st >= 0 Then res.Add(part.Substring(toks(st).Start, toks(i - 1).Stop_ - toks(st).Start))
                    st = -1 : Continue For
                End If
                If st >= 0 AndAlso depth = 0 AndAlso t.Kind = "W"c AndAlso StmtStart.Contains(t.U) Then
                    Dim prev = toks(i - 1).U
                    Dim cut As Boolean
                    Select Case t.U
                        Case "SET" : cut = first <> "UPDATE" AndAlso prev <> "UPDATE" AndAlso prev <> "DELETE"
                        Case "SELECT" : cut = Not {"UNION", "ALL", "EXCEPT", "INTERSECT", "AS", "(", "DISTINCT"}.Contains(prev) AndAlso Not (first = "INSERT" AndAlso Not hasValues)
                        Case Else : cut = Not {"ON", "FOR", "AFTER", "INSTEAD", "OF"}.Contains(prev)
                    End Select
                    If cut Then
                        res.Add(part.Substring(toks(st).Start, toks(i - 1).Stop_ - toks(st).Start))
                        st = -1
                    End If
                End If
                If st < 0 Then st = i : first = t.U : hasValues = False
                If t.Is_("VALUES") AndAlso depth = 0 Then hasValues = True
            Next
            If st >= 0 Then res.Add(part.Substring(toks(st).Start))
        Next
        Return res
    End Function

    Public Function Translate(stmt As String) As Result
        Dim toks = Tokenize(stmt)
        Dim r As New Result
        If toks.Count = 0 Then r.Kind = "set" : r.Arg = "" : Return r
        Dim f = toks(0).U
        If f = "USE" Then r.Kind = "use" : r.Arg = toks(1).Text.Trim("["c, "]"c) : Return r
        If f = "SET" AndAlso toks.Count > 1 AndAlso toks(1).Kind = "W"c Then
            r.Kind = "set" : r.Arg = String.Join(" ", toks.Skip(1).Select(Function(x) x.Text)) : Return r
        End If
        If f = "CREATE" AndAlso toks.Count > 2 AndAlso toks(1).U = "DATABASE" Then
            r.Sql = "CREATE SCHEMA IF NOT EXISTS " & Ident(toks(2).Text) : Return r
        End If
        If (f = "DELETE" AndAlso toks.Count > 1 AndAlso Not toks(1).Is_("FROM")) OrElse (f = "INSERT" AndAlso toks.Count > 1 AndAlso Not toks(1).Is_("INTO")) Then
            toks.Insert(1, New Tok With {.Kind = "W"c, .Text = If(f = "DELETE", "FROM", "INTO")})
        End If
        Dim ddl = (f = "CREATE" OrElse f = "ALTER") AndAlso toks.Count > 1 AndAlso toks(1).U = "TABLE"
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

    Function MapType(toks As List(Of Tok), lo As Integer, hi As Integer, ddl As Boolean) As String
        Dim n = toks(lo).U
        Dim rest = If(hi > lo + 1, String.Concat(toks.Skip(lo + 1).Take(hi - lo - 1).Select(Function(x) x.Text)), "")
        If rest.ToUpperInvariant().Contains("MAX") Then rest = ""
        Select Case n
            Case "DATETIME", "SMALLDATETIME", "DATETIME2" : Return "timestamp"
            Case "TINYINT" : Return "smallint"
            Case "BIT" : Return "int"
            Case "MONEY", "SMALLMONEY" : Return "numeric(19,4)"
            Case "FLOAT" : Return "double precision"
            Case "UNIQUEIDENTIFIER" : Return "uuid"
            Case "IMAGE", "VARBINARY", "BINARY" : Return "bytea"
            Case "VARCHAR", "NVARCHAR", "CHAR", "NCHAR", "TEXT", "NTEXT", "SYSNAME"
                If ddl Then Return "citext"
                Return If(n.StartsWith("N"), n.Substring(1), n).ToLowerInvariant() & rest
            Case Else : Return toks(lo).Text & rest
        End Select
    End Function

    Sub Emit(toks As List(Of Tok), lo As Integer, hi As Integer, out As List(Of String), pars As List(Of String), ddl As Boolean)
        Dim limit As String = Nothing
        Dim i = lo
        While i < hi
            Dim t = toks(i)
            Dim nx = If(i + 1 < hi, toks(i + 1), Nothing)
            Dim u = t.U
            ' table hints WITH (NOLOCK) / (NOLOCK)
            If (t.Is_("WITH") AndAlso nx IsNot Nothing AndAlso nx.Text = "(") OrElse (t.Text = "(" AndAlso i > lo AndAlso (toks(i - 1).Kind = "W"c OrElse toks(i - 1).Kind = "Q"c)) Then
                Dim o = If(t.Text = "(", i, i + 1), c = Close(toks, o)
                If c > o + 1 AndAlso toks.Skip(o + 1).Take(c - o - 1).All(Function(x) Hints.Contains(x.U)) Then i = c + 1 : Continue While
                If ddl AndAlso t.Is_("WITH") Then i = c + 1 : Continue While
            End If
            If t.Is_("COLLATE") Then i += 2 : Continue While
            If t.Is_("LIKE") Then out.Add("ILIKE") : i += 1 : Continue While ' Turkish_CI_AS: LIKE ignores case
            If t.Text = "." AndAlso nx IsNot Nothing AndAlso nx.Text = "." Then i += 1 : Continue While
            If t.Kind = "W"c AndAlso u = "DBO" AndAlso nx IsNot Nothing AndAlso nx.Text = "." Then i += 2 : Continue While
            If t.Kind = "S"c Then out.Add(If(t.Text.StartsWith("'"), t.Text, t.Text.Substring(1))) : i += 1 : Continue While
            If t.Kind = "Q"c Then
                Dim inner = t.Text.Substring(1, t.Text.Length - 2)
                out.Add(If(Text.RegularExpressions.Regex.IsMatch(inner, "^[A-Za-z_][A-Za-z0-9_]*$"), inner, """" & inner.ToLowerInvariant() & """"))
                i += 1 : Continue While
            End If
            If t.Kind = "P"c Then
                Dim n = t.Text.Substring(1)
                Dim k = pars.FindIndex(Function(x) String.Equals(x, n, StringComparison.OrdinalIgnoreCase))
                If k < 0 Then pars.Add(n) : k = pars.Count - 1
                out.Add("$" & (k + 1)) : i += 1 : Continue While
            End If
            If t.Kind = "V"c Then
                If u = "@@IDENTITY" Then out.Add("lastval()") Else out.Add(t.Text)
                i += 1 : Continue While
            End If
            If t.Kind = "W"c AndAlso u = "SELECT" Then
                out.Add(t.Text) : i += 1
                If i < hi AndAlso (toks(i).Is_("DISTINCT") OrElse toks(i).Is_("ALL")) Then out.Add(toks(i).Text) : i += 1
                If i < hi AndAlso toks(i).Is_("TOP") Then
                    If toks(i + 1).Text = "(" Then
                        Dim c = Close(toks, i + 1)
                        limit = Sub_(toks, (i + 2, c), pars, ddl) : i = c + 1
                    Else
                        limit = If(toks(i + 1).Kind = "P"c, Sub_(toks, (i + 1, i + 2), pars, ddl), toks(i + 1).Text) : i += 2
                    End If
                End If
                Continue While
            End If
            If ddl AndAlso t.Kind = "W"c Then
                Select Case u
                    Case "CLUSTERED", "NONCLUSTERED", "ASC", "DESC" : i += 1 : Continue While
                    Case "ON", "TEXTIMAGE_ON"
                        If nx IsNot Nothing AndAlso nx.U.Trim("["c, "]"c) = "PRIMARY" Then i += 2 : Continue While
                    Case "IDENTITY"
                        out.Add("GENERATED BY DEFAULT AS IDENTITY")
                        If nx IsNot Nothing AndAlso nx.Text = "(" Then
                            Dim c = Close(toks, i + 1), a = Args(toks, i + 2, c)
                            If a.Count = 2 Then out.Add($"(START WITH {Sub_(toks, a(0), pars, ddl)} INCREMENT BY {Sub_(toks, a(1), pars, ddl)})")
                            i = c + 1
                        Else
                            i += 1
                        End If
                        Continue While
                End Select
                If i > lo AndAlso (toks(i - 1).Kind = "W"c OrElse toks(i - 1).Kind = "Q"c) AndAlso
                   {"DATETIME", "SMALLDATETIME", "DATETIME2", "TINYINT", "BIT", "MONEY", "SMALLMONEY", "FLOAT", "UNIQUEIDENTIFIER", "IMAGE", "VARBINARY", "BINARY", "VARCHAR", "NVARCHAR", "CHAR", "NCHAR", "TEXT", "NTEXT", "SYSNAME"}.Contains(u) Then
                    Dim e = i + 1
                    If nx IsNot Nothing AndAlso nx.Text = "(" Then e = Close(toks, i + 1) + 1
                    out.Add(MapType(toks, i, e, True)) : i = e : Continue While
                End If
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
                            out.Add($"CAST({ex} AS {MapType(toks, asAt + 1, c, False)})")
                        End If
                        i = c + 1 : Continue While
                    Case "CONVERT"
                        Dim ty = MapType(toks, a(0).Item1, a(0).Item2, False)
                        Dim ex = Sub_(toks, a(1), pars, ddl)
                        Dim style = If(a.Count > 2, CInt(toks(a(2).Item1).Text), -1)
                        If ty = "timestamp" OrElse ty = "date" Then
                            out.Add(If(Formats.ContainsKey(style), $"to_timestamp({ex}, '{Formats(style)}')::{ty}", $"CAST({ex} AS {ty})"))
                        ElseIf toks(a(0).Item1).U = "BIT" Then
                            out.Add($"(({ex})<>0)")
                        ElseIf Formats.ContainsKey(style) Then
                            out.Add($"to_char({ex}, '{Formats(style)}')")
                        Else
                            out.Add($"CAST({ex} AS {ty})")
                        End If
                        i = c + 1 : Continue While
                    Case "COUNT"
                        out.Add($"CAST(count({Sub_(toks, (i + 2, c), pars, ddl)}) AS int)")
                        i = c + 1 : Continue While
                    Case "SCOPE_IDENTITY" : out.Add("lastval()") : i = c + 1 : Continue While
                    Case "NEWID" : out.Add("gen_random_uuid()") : i = c + 1 : Continue While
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
