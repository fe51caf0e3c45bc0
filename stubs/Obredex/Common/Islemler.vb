' Stand-in for the vendor library ObredexCommon: module Islemler, the shared connection and user context.
Imports System.Data.SqlClient
Imports ObredexCommon.Yardim

Namespace ObredexCommon
    Public Module Islemler
        Public Command As SqlCommand
        Public MasterName As String = ""
        Public SirketName As String = ""
        Public KulKod As String = ""
        Public LayoutPath As String = ""
        Public ApplicationName As String = ""
        Public KulSevNo As Integer
        Public KulInfo As New Tipler.KullaniciBilgi
        Public Ozellikler As New Tipler.KullaniciOzellik
        Public Config As New List(Of Tipler.ModulAyar) From {New Tipler.ModulAyar}
        Public DtKullanicilar As New DataTable

        ''' <summary>Loads the user KulKod (MasterName..KULKART), the company's module settings (MasterName..SIRKETMODUL) and the user list.</summary>
        Public Sub KullaniciYukle()
            Dim dt = Vt.Tablo(Command, "SELECT * FROM " & MasterName & "..KULKART WHERE KULKOD=@KULKOD", "@KULKOD", KulKod)
            If dt.Rows.Count = 0 Then Throw New Exception("Kullanıcı Bulunamadı: " & KulKod)
            Dim r = dt.Rows(0)
            KulInfo = New Tipler.KullaniciBilgi With {.KULYETKIKOD = Vt.Yazi(r("KULYETKIKOD")), .KULKISITKOD = Vt.Yazi(r("KULKISITKOD"))}
            KulSevNo = CInt(r("KULSEVNO"))
            Ozellikler = New Tipler.KullaniciOzellik With {.HazKod = Vt.Yazi(r("KULHAZKOD")), .KontKod = Vt.Yazi(r("KULKONTKOD")),
                .OnayKod = Vt.Yazi(r("KULONAYKOD")), .MasrafMerkezi = Vt.Yazi(r("KULMASMER")), .IsyeriKodu = Vt.Yazi(r("KULISYKOD"))}
            Dim m = Vt.Tablo(Command, "SELECT MDLCARI, MDLKASA FROM " & MasterName & "..SIRKETMODUL WHERE SIRKOD=@SIRKOD", "@SIRKOD", SirketName)
            Config = New List(Of Tipler.ModulAyar)
            For Each s As DataRow In m.Rows
                Config.Add(New Tipler.ModulAyar With {.MdlCari = CInt(s("MDLCARI")) = 1, .MdlFinansKasa = CInt(s("MDLKASA")) = 1})
            Next
            If Config.Count = 0 Then Config.Add(New Tipler.ModulAyar)
            DtKullanicilar = Vt.Tablo(Command, "SELECT KULKOD, KULADI FROM " & MasterName & "..KULKART ORDER BY KULKOD")
        End Sub
    End Module
End Namespace

Namespace ObredexCommon.Tipler
    Public Class KullaniciBilgi
        Public Property KULYETKIKOD As String = ""
        Public Property KULKISITKOD As String = ""
    End Class

    Public Class KullaniciOzellik
        Public Property HazKod As String = ""
        Public Property KontKod As String = ""
        Public Property OnayKod As String = ""
        Public Property MasrafMerkezi As String = ""
        Public Property IsyeriKodu As String = ""
    End Class

    ''' <summary>Modules the company uses.</summary>
    Public Class ModulAyar
        Public Property MdlCari As Boolean
        Public Property MdlFinansKasa As Boolean
    End Class
End Namespace
