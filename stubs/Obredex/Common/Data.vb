' Stand-in for the vendor library ObredexCommon: Obredex.Data (DataFill) and Obredex.Data.Eta (Controls, Titles).
Imports System.Data.SqlClient
Imports ObredexCommon.Yardim
Imports ObredexCommon.Obredex.Enums

Namespace ObredexCommon.Obredex.Data
    Public Class DataFill
        ''' <summary>Runs cmd as it is and binds the result to grid; errors propagate.</summary>
        Public Shared Sub View(cmd As SqlCommand, grid As DevExpress.XtraGrid.GridControl)
            grid.DataSource = Datatable(cmd)
        End Sub

        Public Shared Function Datatable(cmd As SqlCommand) As System.Data.DataTable
            Dim dt As New System.Data.DataTable
            Dim a As New SqlDataAdapter(cmd)
            a.Fill(dt)
            Return dt
        End Function
    End Class
End Namespace

Namespace ObredexCommon.Obredex.Data.Eta
    ''' <summary>Existence checks of bank account, customer and cash cards in the company database.</summary>
    Public Class Controls
        Private ReadOnly Cmd As SqlCommand

        Public Sub New(cmd As SqlCommand)
            Me.Cmd = cmd
        End Sub

        Private Function Var(tablo As String, alan As String, kod As String) As Boolean
            Return CInt(Vt.Deger(Cmd, "SELECT COUNT(*) FROM " & Islemler.SirketName & ".." & tablo & " WHERE " & alan & "=@KOD", "@KOD", If(kod, "").Trim)) > 0
        End Function

        ''' <summary>True when the bank account exists; otherwise tells the user.</summary>
        Public Function Banka(hesKod As String) As Boolean
            If Var("BANKHESAP", "BANHESKOD", hesKod) Then Return True
            Call New Editors.Messages().Mesaj("Banka Hesap Kodu Bulunamadı ..." & vbNewLine & hesKod, True)
            Return False
        End Function

        Public Function Cari(carKod As String) As Boolean
            Return Var("CARKART", "CARKOD", carKod)
        End Function

        Public Function Kasa(kasKod As String) As Boolean
            Return Var("KASAKART", "KASKOD", kasKod)
        End Function
    End Class

    ''' <summary>Captions of the special-code and description fields per module (SirketName..BASLIKTAN).</summary>
    Public Class Titles
        ''' <summary>Caption set; the number is BASTIP (1 special codes, 2 descriptions).</summary>
        Public Enum Type
            Kod = 1
            Ozel = 1
            OzelKodlar = 1
            Aciklama = 2
            Aciklamalar = 2
        End Enum

        Public Class IResult
            Public Property Saha1 As String
            Public Property Saha2 As String
            Public Property Saha3 As String
            Public Property Saha4 As String
            Public Property Saha5 As String
        End Class

        Private ReadOnly Cmd As SqlCommand
        Private ReadOnly Modul As Moduller

        Public Sub New(cmd As SqlCommand, modul As Moduller)
            Me.Cmd = cmd
            Me.Modul = modul
        End Sub

        Public Function Islem(tip As Type) As IResult
            Dim bas = If(tip = Type.Kod, "Özel Kod ", "Açıklama ")
            Dim dt = Vt.Tablo(Cmd, "SELECT BASSAHA1, BASSAHA2, BASSAHA3, BASSAHA4, BASSAHA5 FROM " & Islemler.SirketName & "..BASLIKTAN WHERE BASMODUL=@BASMODUL AND BASTIP=@BASTIP",
                              "@BASMODUL", CInt(Modul), "@BASTIP", CInt(tip))
            ' A caption the table leaves empty (or a missing row) stays the default, e.g. "Özel Kod 4".
            Dim r As New IResult
            For i = 1 To 5
                Dim v = If(dt.Rows.Count > 0, Vt.Yazi(dt.Rows(0)(i - 1)), "")
                CallByName(r, "Saha" & i, CallType.Let, If(v = "", bas & i, v))
            Next
            Return r
        End Function
    End Class
End Namespace
