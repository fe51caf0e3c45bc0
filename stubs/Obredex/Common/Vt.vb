' Stand-in for the vendor library ObredexCommon: internal helper running T-SQL with parameters on a shared command.
Imports System.Data.SqlClient

Namespace ObredexCommon.Yardim
    Friend Module Vt
        ''' <summary>Runs sql on cmd's connection (and transaction) with parameters given as name, value pairs; leaves cmd as it was.</summary>
        Function Tablo(cmd As SqlCommand, sql As String, ParamArray p() As Object) As DataTable
            Dim dt As New DataTable
            Calis(cmd, sql, p, Sub() Call New SqlDataAdapter(cmd).Fill(dt))
            Return dt
        End Function

        Sub Calistir(cmd As SqlCommand, sql As String, ParamArray p() As Object)
            Calis(cmd, sql, p, Sub() cmd.ExecuteNonQuery())
        End Sub

        Private Sub Calis(cmd As SqlCommand, sql As String, p() As Object, islem As Action)
            Dim eski = cmd.CommandText, n = cmd.Parameters.Count
            Try
                cmd.CommandText = sql
                For i = 0 To p.Length - 2 Step 2
                    cmd.Parameters.AddWithValue(CStr(p(i)), If(p(i + 1), DBNull.Value))
                Next
                islem()
            Finally
                While cmd.Parameters.Count > n
                    cmd.Parameters.RemoveAt(n)
                End While
                cmd.CommandText = eski
            End Try
        End Sub

        Function Deger(cmd As SqlCommand, sql As String, ParamArray p() As Object) As Object
            Dim dt = Tablo(cmd, sql, p)
            Return If(dt.Rows.Count > 0, dt.Rows(0)(0), Nothing)
        End Function

        Function Yazi(o As Object) As String
            Return If(o Is Nothing OrElse IsDBNull(o), "", o.ToString.Trim)
        End Function
    End Module
End Namespace
