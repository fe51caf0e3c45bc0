' Stand-in for SQL Server: listens for TDS on 127.0.0.1 and hands the T-SQL on to PostgreSQL.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports Npgsql

Module Program
    Public PgConn As String = "Host=127.0.0.1;Port=5432;Username=dravalin;Password=dravalin;Database=dravalin"

    ' Helpers the translated SQL relies on: citext, string "+", ISNULL with '' (also for untyped parameters) and LEN.
    Const Helpers As String = "
CREATE EXTENSION IF NOT EXISTS citext SCHEMA public;
CREATE OR REPLACE FUNCTION public.tsql_cat(a text, b text) RETURNS text LANGUAGE sql IMMUTABLE STRICT AS 'SELECT a || b';
CREATE OR REPLACE FUNCTION public.tsql_cat(a public.citext, b public.citext) RETURNS public.citext LANGUAGE sql IMMUTABLE STRICT AS 'SELECT (a::text || b::text)::public.citext';
DO $$ BEGIN
  IF NOT EXISTS (SELECT 1 FROM pg_operator WHERE oprname = '+' AND oprleft = 'text'::regtype AND oprright = 'text'::regtype) THEN
    CREATE OPERATOR public.+ (LEFTARG = text, RIGHTARG = text, FUNCTION = public.tsql_cat);
  END IF;
  IF NOT EXISTS (SELECT 1 FROM pg_operator WHERE oprname = '+' AND oprleft = 'public.citext'::regtype AND oprright = 'public.citext'::regtype) THEN
    CREATE OPERATOR public.+ (LEFTARG = public.citext, RIGHTARG = public.citext, FUNCTION = public.tsql_cat);
  END IF;
END $$;
CREATE OR REPLACE FUNCTION public.tsql_isnull(v anyelement, d text) RETURNS anyelement LANGUAGE plpgsql IMMUTABLE AS $$
BEGIN
  IF v IS NOT NULL THEN RETURN v; END IF;
  IF d = '' AND pg_typeof(v) IN ('timestamp'::regtype, 'timestamptz'::regtype, 'date'::regtype) THEN RETURN '1900-01-01'; END IF;
  IF d = '' AND pg_typeof(v) IN ('integer'::regtype, 'bigint'::regtype, 'smallint'::regtype, 'numeric'::regtype, 'double precision'::regtype) THEN RETURN 0; END IF;
  RETURN d;
END $$;
CREATE OR REPLACE FUNCTION public.tsql_isnull(v public.citext, d text) RETURNS public.citext LANGUAGE sql IMMUTABLE AS 'SELECT coalesce(v, d::public.citext)';
CREATE OR REPLACE FUNCTION public.len(v anyelement) RETURNS int LANGUAGE sql IMMUTABLE AS 'SELECT length(rtrim(v::text))';
"

    Sub Main(args As String())
        ' The default port is 14330, while SQL Server listens on 1433 by default; --port changes
        ' it.
        Dim port = 14330, reset = False
        For i = 0 To args.Length - 1
            Select Case args(i)
                Case "--port" : port = CInt(args(i + 1)) : i += 1
                Case "--pg" : PgConn = args(i + 1) : i += 1
                Case "--reset" : reset = True
            End Select
        Next
        ' The project root: the first folder above the program that holds src/Sql and stubs.
        Dim d = New DirectoryInfo(AppContext.BaseDirectory)
        While d IsNot Nothing AndAlso Not (Directory.Exists(Path.Combine(d.FullName, "src", "Sql")) AndAlso Directory.Exists(Path.Combine(d.FullName, "stubs")))
            d = d.Parent
        End While
        Dim root = If(d?.FullName, Directory.GetCurrentDirectory())
        Using c As New NpgsqlConnection(PgConn)
            c.Open()
            Run(c, Helpers)
            c.ReloadTypes()
            If reset Then
                Dim names As New List(Of String)
                Using cmd As New NpgsqlCommand("SELECT nspname FROM pg_namespace WHERE nspname NOT LIKE 'pg\_%' AND nspname NOT IN ('public','information_schema')", c)
                    Using rd = cmd.ExecuteReader()
                        While rd.Read() : names.Add(rd.GetString(0)) : End While
                    End Using
                End Using
                For Each n In names : Run(c, $"DROP SCHEMA ""{n}"" CASCADE") : Next
                Console.Error.WriteLine("reset: dropped " & String.Join(", ", names))
            End If
            Dim empty As Boolean
            Using cmd As New NpgsqlCommand("SELECT count(*) FROM pg_namespace WHERE nspname = 'dravalin'", c)
                empty = CLng(cmd.ExecuteScalar()) = 0
            End Using
            If empty Then
                Dim files = Directory.GetFiles(Path.Combine(root, "src", "Sql"), "*.sql").OrderBy(Function(f) f, StringComparer.Ordinal).ToList()
                For Each sd In Directory.GetDirectories(Path.Combine(root, "stubs")).OrderBy(Function(f) f, StringComparer.Ordinal)
                    If Directory.Exists(Path.Combine(sd, "Sql")) Then files.AddRange(Directory.GetFiles(Path.Combine(sd, "Sql"), "*.sql").OrderBy(Function(f) f, StringComparer.Ordinal))
                Next
                For Each f In files : Load(c, f) : Next
            End If
        End Using
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.Error.WriteLine($"SQL Server stand-in listening on 127.0.0.1:{port}")
        Dim cnt = 0
        Do
            Dim client = listener.AcceptTcpClient()
            client.NoDelay = True
            cnt += 1
            Dim s As New TdsSession(client, cnt)
            Dim th As New Thread(AddressOf s.Run) With {.IsBackground = True}
            th.Start()
        Loop
    End Sub

    Sub Run(c As NpgsqlConnection, sql As String)
        Using cmd As New NpgsqlCommand(sql, c)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ' Loads one T-SQL file through the translator (USE switches the schema).
    Sub Load(c As NpgsqlConnection, file As String)
        Console.Error.WriteLine("loading " & file)
        Run(c, "SET search_path TO public")
        For Each s In Translator.Split(IO.File.ReadAllText(file))
            Dim tr = Translator.Translate(s)
            Try
                If tr.Kind = "use" Then
                    ' USE only moves search_path to a PostgreSQL schema of that name, with public
                    ' after it, while SQL Server switches to a separate database.
                    Run(c, $"SET search_path TO {Translator.Ident(tr.Arg)}, public")
                ElseIf tr.Kind = "sql" Then
                    Run(c, tr.Sql)
                End If
            Catch ex As Exception
                Throw New Exception($"{file}: {ex.Message}{vbLf}T-SQL: {s}{vbLf}PG: {tr.Sql}")
            End Try
        Next
    End Sub
End Module
