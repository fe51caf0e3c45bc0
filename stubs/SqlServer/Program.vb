' Stand-in for SQL Server: listens for TDS on 127.0.0.1 and hands the T-SQL on to PostgreSQL.
Module Program
    Sub Main(args As String())
    End Sub
End Module
