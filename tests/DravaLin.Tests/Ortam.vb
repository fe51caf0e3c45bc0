Imports System.Data.SqlClient
Imports ObredexCommon

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Test helpers: the program's start once, database reads, and answering modal dialogs.</summary>
Public Module Ortam

    Private kuruldu As Boolean

    ''' <summary>Sets the vendor context up as Sub Main does.</summary>
    Public Sub Kur()
        If Not kuruldu Then
            DravaLin.Baslangic.OrtamiKur()
            kuruldu = True
        End If
    End Sub

    ''' <summary>Runs a query with parameters (name, value, name, value ...) and returns its table.</summary>
    Public Function Sorgu(sql As String, ParamArray prm() As Object) As DataTable
        Kur()
        Using cn As New SqlConnection(Islemler.Command.Connection.ConnectionString), cmd As New SqlCommand(sql, cn)
            For i = 0 To prm.Length - 2 Step 2
                cmd.Parameters.AddWithValue(CStr(prm(i)), prm(i + 1))
            Next
            Dim dt As New DataTable
            cn.Open()
            dt.Load(cmd.ExecuteReader())
            Return dt
        End Using
    End Function

    ''' <summary>Runs a statement with parameters (name, value, ...).</summary>
    Public Sub Calistir(sql As String, ParamArray prm() As Object)
        Kur()
        Using cn As New SqlConnection(Islemler.Command.Connection.ConnectionString), cmd As New SqlCommand(sql, cn)
            For i = 0 To prm.Length - 2 Step 2
                cmd.Parameters.AddWithValue(CStr(prm(i)), prm(i + 1))
            Next
            cn.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Acts on the next form of type T that opens (e.g. a modal picker) from a timer on this thread,
    ''' so that a ShowDialog started by the code under test can be answered.
    ''' </summary>
    Public Sub Acilinca(Of T As Form)(islem As Action(Of T))
        Dim tm As New Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub()
                                Dim f = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                                If f IsNot Nothing AndAlso f.Visible Then
                                    tm.Stop()
                                    tm.Dispose()
                                    islem(f)
                                End If
                            End Sub
        tm.Start()
    End Sub

    ''' <summary>Lets the form's events run.</summary>
    Public Sub Bekle(Optional ms As Integer = 100)
        Dim sw = Stopwatch.StartNew()
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While sw.ElapsedMilliseconds < ms
    End Sub

End Module
