' Stand-in for the vendor library ObredexCommon: Obredex.Convert, enum lists and tolerant number conversions.
Namespace ObredexCommon.Obredex
    Public Class Convert
        ''' <summary>One row per member: ID (Integer value) and NAME (member name, "_" as a space).</summary>
        Public Function EnumToDatatable(t As System.Type) As DataTable
            Dim dt As New DataTable
            dt.Columns.Add("ID", GetType(Integer))
            dt.Columns.Add("NAME", GetType(String))
            For Each ad In [Enum].GetNames(t)
                dt.Rows.Add(System.Convert.ToInt32([Enum].Parse(t, ad)), ad.Replace("_", " "))
            Next
            Return dt
        End Function

        Public Function StringToDecimal(value As Object) As Decimal
            Dim d As Decimal
            If value Is Nothing OrElse IsDBNull(value) Then Return 0
            If TypeOf value Is Decimal Then Return value
            Return If(Decimal.TryParse(value.ToString.Trim, d), d, 0D)
        End Function

        Public Function StringToInteger(value As Object) As Integer
            Dim d As Decimal = StringToDecimal(value)
            Return CInt(Math.Truncate(d))
        End Function
    End Class
End Namespace
