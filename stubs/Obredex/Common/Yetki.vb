' Stand-in for the vendor library ObredexCommon: Obredex.Yetki (permissions) and Obredex.Kisit (restrictions).
Imports System.Data.SqlClient
Imports ObredexCommon.Yardim

Namespace ObredexCommon.Obredex.Yetki
    ''' <summary>Bank permissions; the number is YETNO in MasterName..YETKITAN with YETGRUP 'BANKA'.</summary>
    Public Enum Banka
        BANKAFIS_DEGISTIR = 1
        Hareket = 2
        BankaFisEklemeYetkisi = 3
        BankaFisDuzeltmeYetkisi = 4
        BankaFisDuzeltmeYetkisiVirmanDisi = 5
        Ekleme = 6
        Duzeltme = 7
        BankaFisIptal = 8
        BankaFisBas = 9
        Yeni = 10
        BankaHesaplari = 11
        BANTUM0 = 12
        BANTUMK = 13
        Banka_Hareketleri = 14
    End Enum

    ''' <summary>Customer permissions; YETGRUP 'CARI'.</summary>
    Public Enum Cari
        cariekstre = 1
    End Enum

    ''' <summary>Permission checks of one permission profile (KULYETKIKOD).</summary>
    Public Class Controls
        Private ReadOnly Kod As String
        Private ReadOnly Cmd As SqlCommand

        Public Sub New(yetkiKod As String, cmd As SqlCommand)
            Kod = If(yetkiKod, "")
            Me.Cmd = cmd
        End Sub

        Private Function Var(grup As String, no As Integer, ad As String, mesaj As Boolean) As Boolean
            Dim n = Vt.Deger(Cmd, "SELECT COUNT(*) FROM " & Islemler.MasterName & "..YETKITAN WHERE YETKOD=@YETKOD AND YETGRUP=@YETGRUP AND YETNO=@YETNO AND YETIZIN=1",
                             "@YETKOD", Kod, "@YETGRUP", grup, "@YETNO", no)
            If CInt(n) > 0 Then Return True
            If mesaj Then Call New Editors.Messages().Mesaj("Bu İşlem İçin Yetkiniz Yok ..." & vbNewLine & "(" & ad.Replace("_", " ") & ")", True)
            Return False
        End Function

        Public Function Banka(yetki As Global.ObredexCommon.Obredex.Yetki.Banka, mesaj As Boolean) As Boolean
            Return Var("BANKA", yetki, yetki.ToString, mesaj)
        End Function

        Public Function Cari(yetki As Global.ObredexCommon.Obredex.Yetki.Cari, mesaj As Boolean) As Boolean
            Return Var("CARI", yetki, yetki.ToString, mesaj)
        End Function
    End Class
End Namespace

Namespace ObredexCommon.Obredex.Kisit
    ''' <summary>Record restrictions of one restriction profile (KULKISITKOD); the project only constructs it.</summary>
    Public Class Controls
        Public Sub New(kisitKod As String, cmd As SqlCommand)
        End Sub
    End Class
End Namespace
