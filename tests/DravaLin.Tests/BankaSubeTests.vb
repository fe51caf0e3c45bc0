Imports System.Reflection
Imports ObredexCommon
Imports ObredexCommon.Obredex.Editors
Imports DravaLin

''' <summary>The branch card and the branch picker.</summary>
Public Class BankaSubeTests
    Implements IDisposable

    ''' <summary>
    ''' Both banks share the ZZJB prefix, and Temizle("ZZJB") removes them and their branches
    ''' together.
    ''' </summary>
    Const B1 As String = "ZZJB1", B2 As String = "ZZJB2"
    Private ReadOnly Msg As New Messages()

    Public Sub New()
        Ortam.Kur()
        Yanitla()
        Temizle("ZZJB")
        BankaEkle(B1, "Jbtest Alfa")
        BankaEkle(B2, "Jbtest Beta")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        HepsiniKapat()
        Temizle("ZZJB")
    End Sub

    Private Sub SubeEkle(banka As String, kod As String, ad As String)
        ' Any text column not given a value is written as an empty string, and every row gets the
        ' same bank name.
        Ortam.Calistir("INSERT INTO " & M & "..BANKSUBETAN (BANSUBNO, BANSUBADI, BANSUBBANKANO, BANSUBBANKAADI, BANSUBYETKILI, BANSUBOZKOD1, BANSUBOZKOD2, BANSUBOZKOD3, BANSUBOZKOD4, BANSUBOZKOD5) " &
                       "VALUES (@K, @A, @B, @BA, '', '', '', '', '', '')", "@K", kod, "@A", ad, "@B", banka, "@BA", "Jbtest")
    End Sub

    ''' <summary>
    ''' A branch is found by bank and code together, because the same code may exist under different
    ''' banks, as several tests set up.
    ''' </summary>
    Private Function Sube(banka As String, kod As String) As DataTable
        Return Ortam.Sorgu("SELECT * FROM " & M & "..BANKSUBETAN WHERE BANSUBBANKANO=@B AND BANSUBNO=@K", "@B", banka, "@K", kod)
    End Function

    ''' <summary>The branch card from the main menu, with the bank chosen in its lookup.</summary>
    Private Function Kart(Optional banka As String = B1) As FrmTanimBankaSube
        Dim f = MenudenAc(Of FrmTanimBankaSube)("Banka Şubeleri")
        If banka IsNot Nothing Then f.txtbanhesbankod.EditValue = banka
        Return f
    End Function

    ''' <summary>The error mark the form's error provider shows on a control ("" when none): the WinForms ErrorProvider inside it.</summary>
    Private Function Hata(f As FrmTanimBankaSube, c As Control) As String
        Const Gizli = BindingFlags.Instance Or BindingFlags.NonPublic
        Dim ep = GetType(FrmTanimBankaSube).GetField("errorprovider", Gizli).GetValue(f)
        Dim ic = ep.GetType().GetFields(Gizli).Single(Function(x) x.FieldType Is GetType(ErrorProvider)).GetValue(ep)
        Return If(DirectCast(ic, ErrorProvider).GetError(c), "")
    End Function

    <Fact>
    Public Sub YeniSube_MenudenAcilipBankaAltinaKaydedilir()
        Dim f = Kart(Nothing)
        Sec(f.txtbanhesbankod, B1)
        Elle("key Tab type S1")
        f.txtSubeAdi.Text = "Jbsube Merkez"
        f.txtadres1.Text = "Cumhuriyet Cad. 1"
        Yanitla(True)
        f.btnKaydet.PerformClick()
        Dim r = Sube(B1, "S1")
        Assert.Equal(1, r.Rows.Count)
        Assert.Equal("Jbsube Merkez", r.Rows(0)("BANSUBADI").ToString.Trim)
        Assert.Equal("Jbtest Alfa", r.Rows(0)("BANSUBBANKAADI").ToString.Trim)
        Assert.Equal("Cumhuriyet Cad. 1", r.Rows(0)("BANSUBADRES1").ToString.Trim)
        Assert.Equal({Msg.AskSave, Msg.Saved}, Messages.Gecmis)
        Assert.Equal("Eski Kart", f.durum.Text)
        Assert.True(f.txtsubekod.ReadOnly)
        Assert.True(f.txtbanhesbankod.ReadOnly)
    End Sub

    <Fact>
    Public Sub SubeListesi_TumBankalardanSuzulupEnterIleSecilir()
        SubeEkle(B1, "S1", "Jbsube Alfa")
        SubeEkle(B2, "S1", "Jbsube Beta")
        Dim f = Kart(Nothing)
        Dim satir = -1
        Ortam.Acilinca(Of FrmListBankaSube)(Sub(l)
                                                l.txtAra.Text = "jbsube*beta"
                                                satir = l.GridViewSubeListesi.DataRowCount
                                                l.GridViewSubeListesi.FocusedRowHandle = 0
                                                Tus(l.GridControl1, Keys.Enter)
                                            End Sub)
        f.btnListe.PerformClick()
        Assert.Equal(1, satir)
        Assert.Equal(B2, f.txtbanhesbankod.EditValue)
        Assert.Equal("S1", f.txtsubekod.Text)
        Assert.Equal("Jbsube Beta", f.txtSubeAdi.Text)
        Assert.Equal("Eski Kart", f.durum.Text)
    End Sub

    <Fact>
    Public Sub KodDugmesi_YalnizSeciliBankaninSubeleriniListeler_BankasizUyarir()
        SubeEkle(B1, "S1", "Jbsube Alfa")
        SubeEkle(B2, "S2", "Jbsube Beta")
        Dim f = Kart(Nothing)
        Yanitla()
        Dugme(f.txtsubekod)
        Assert.Equal({"Lütfen Banka Hesabı Seçiniz ..."}, Messages.Gecmis)

        f.txtbanhesbankod.EditValue = B2
        Dim bankalar As New List(Of String)
        Ortam.Acilinca(Of FrmListBankaSube)(Sub(l)
                                                For i = 0 To l.GridViewSubeListesi.DataRowCount - 1
                                                    bankalar.Add(l.GridViewSubeListesi.GetDataRow(i)("BANSUBBANKANO").ToString)
                                                Next
                                                l.GridViewSubeListesi.FocusedRowHandle = 0
                                                Olay(l.GridControl1, "OnDoubleClick", EventArgs.Empty)
                                            End Sub)
        Dugme(f.txtsubekod)
        Assert.Equal({B2}, bankalar)
        Assert.Equal("S2", f.txtsubekod.Text)
        Assert.Equal("Jbsube Beta", f.txtSubeAdi.Text)
    End Sub

    <Fact>
    Public Sub Kaydet_AyniBankadaAyniKodReddedilir_BaskaBankadaKabulEdilir()
        SubeEkle(B1, "S1", "Jbsube Alfa")
        Dim f = Kart(B1)
        f.txtsubekod.Text = "S1"
        f.txtSubeAdi.Text = "Jbsube Kopya"
        Yanitla(True)
        f.btnKaydet.PerformClick()
        Assert.Equal({"Kayıt Etmek İstediğiniz Kod Farklı Bir Şube Tarafından Kullanılıyor ..."}, Messages.Gecmis)
        Assert.Equal("Jbsube Alfa", Sube(B1, "S1").Rows.Cast(Of DataRow).Single()("BANSUBADI").ToString.Trim)

        f.txtbanhesbankod.EditValue = B2
        Yanitla(True)
        f.btnKaydet.PerformClick()
        Assert.Equal({Msg.AskSave, Msg.Saved}, Messages.Gecmis)
        Assert.Equal("Jbsube Kopya", Sube(B2, "S1").Rows.Cast(Of DataRow).Single()("BANSUBADI").ToString.Trim)
        Assert.Equal(1, Sube(B1, "S1").Rows.Count)
    End Sub

    <Fact>
    Public Sub Kaydet_YuklenenSubeSilinipYenidenYazilir_DigerBankaninkiKalir()
        SubeEkle(B1, "S1", "Jbsube Alfa")
        SubeEkle(B2, "S1", "Jbsube Beta")
        Dim f = Kart(Nothing)
        f.Eski(B1, "S1")
        f.txtSubeAdi.Text = "Jbsube Yeni Ad"
        f.txttelefon1.Text = "0212 000 00 00"
        Yanitla(True)
        f.btnKaydet.PerformClick()
        Dim r = Sube(B1, "S1")
        Assert.Equal(1, r.Rows.Count)
        Assert.Equal("Jbsube Yeni Ad", r.Rows(0)("BANSUBADI").ToString.Trim)
        Assert.Equal("0212 000 00 00", r.Rows(0)("BANSUBTEL1").ToString.Trim)
        Assert.Equal("Jbsube Beta", Sube(B2, "S1").Rows(0)("BANSUBADI").ToString.Trim)
        Assert.Equal({Msg.AskSave, Msg.Saved}, Messages.Gecmis)
        Assert.Equal("Eski Kart", f.durum.Text)
    End Sub

    <Fact>
    Public Sub Kaydet_BosKodVeAdIsaretlenirVeKaydetmez()
        Dim f = Kart()
        f.txtSubeAdi.Text = "Jbsube Kodsuz"
        Yanitla(True)
        f.btnKaydet.PerformClick()
        Assert.Equal("Lütfen Banka Şube Kodu Giriniz ...", Hata(f, f.txtsubekod))
        Assert.Equal("", Hata(f, f.txtSubeAdi))

        f.txtsubekod.Text = "S9"
        f.txtSubeAdi.Text = ""
        f.btnKaydet.PerformClick()
        Assert.Equal("", Hata(f, f.txtsubekod))
        Assert.Equal("Lütfen Banka Şube Adı Giriniz ...", Hata(f, f.txtSubeAdi))
        Assert.Empty(Messages.Gecmis)
        Assert.Equal(0, Ortam.Sorgu("SELECT * FROM " & M & "..BANKSUBETAN WHERE BANSUBBANKANO=@B", "@B", B1).Rows.Count)
    End Sub

    <Fact>
    Public Sub KaydetYeni_BosKartAcar_BankayiKorur()
        Dim f = Kart()
        f.txtsubekod.Text = "S1"
        f.txtSubeAdi.Text = "Jbsube Merkez"
        Yanitla(True)
        f.btnKaydetYeni.PerformClick()
        Assert.Equal(1, Sube(B1, "S1").Rows.Count)
        Assert.Equal({Msg.AskSave, Msg.Saved}, Messages.Gecmis)
        Assert.Equal("Yeni Kart", f.durum.Text)
        Assert.Equal("", f.txtsubekod.Text)
        Assert.Equal("", f.txtSubeAdi.Text)
        Assert.Equal(B1, f.txtbanhesbankod.EditValue)
    End Sub

    <Fact>
    Public Sub Gezinme_YalnizSeciliBankaninSubelerindeDolasir()
        For Each k In {"S1", "S3", "S5"} : SubeEkle(B1, k, "Jbsube " & k) : Next
        For Each k In {"S2", "S4", "S6"} : SubeEkle(B2, k, "Jbsube " & k) : Next
        Dim f = Kart(Nothing)
        f.Eski(B1, "S3")
        Dim adimlar As New List(Of String)
        For Each b In {f.btnSonraki, f.btnSonraki, f.btnIlk, f.btnOnceki, f.btnSon, f.btnOnceki}
            b.PerformClick()
            adimlar.Add(f.txtbanhesbankod.EditValue.ToString & "/" & f.txtsubekod.Text)
        Next
        Assert.Equal({B1 & "/S5", B1 & "/S5", B1 & "/S1", B1 & "/S1", B1 & "/S5", B1 & "/S3"}, adimlar)
        Assert.Equal({"Şube Kartı Bulunamadı ...", "Şube Kartı Bulunamadı ..."}, Messages.Gecmis)
    End Sub

    <Fact>
    Public Sub Sil_IkiSoruylaYalnizBuBankaninSubesiniSiler()
        SubeEkle(B1, "S1", "Jbsube Alfa")
        SubeEkle(B2, "S1", "Jbsube Beta")
        Dim f = Kart(Nothing)
        f.Eski(B1, "S1")
        Yanitla(True, True)
        f.btnSil.PerformClick()
        Assert.Equal(1, Sube(B1, "S1").Rows.Count)
        Yanitla(True, False)
        f.btnSil.PerformClick()
        Assert.Equal({Msg.AskDelete, "İşlemi Kesmek İster Misiniz ...", Msg.Deleted}, Messages.Gecmis)
        Assert.Equal(0, Sube(B1, "S1").Rows.Count)
        Assert.Equal(1, Sube(B2, "S1").Rows.Count)
        Assert.Equal("Yeni Kart", f.durum.Text)
        Assert.Equal("", f.txtsubekod.Text)
    End Sub

    <Fact>
    Public Sub KodAlanindanCikinca_VarOlanSubeyiAcmayiSorar()
        SubeEkle(B1, "S1", "Jbsube Alfa")
        Dim f = Kart()
        f.txtsubekod.Text = "S1"
        Yanitla(False)
        Olay(f.txtsubekod, "OnLeave", EventArgs.Empty)
        Assert.Equal(1, Messages.Gecmis.Count)
        Assert.Equal("Yeni Kart", f.durum.Text)
        Yanitla(True)
        Olay(f.txtsubekod, "OnLeave", EventArgs.Empty)
        Assert.Equal("Jbsube Alfa", f.txtSubeAdi.Text)
        Assert.Equal("Eski Kart", f.durum.Text)
    End Sub

    ''' <summary>Picks, in the next picker of type T that opens, the first row matching the search text.</summary>
    Private Sub Secilince(Of T As ObredexForms.Ic.FrmSecim)(ara As String)
        Ortam.Acilinca(Of T)(Sub(l)
                                 l.txtAra.Text = ara
                                 l.Sec()
                             End Sub)
    End Sub

    <Fact>
    Public Sub Secimler_UlkeIlIlceVeOzelKodlarKaydaGirer()
        Dim f = Kart()
        f.txtsubekod.Text = "S1"
        f.txtSubeAdi.Text = "Jbsube Merkez"
        f.txtulke.Text = ""
        Yanitla()
        Dugme(f.txtil)
        Assert.Equal({"Lütfen Önce Ülke Seçimi Yapınız ..."}, Messages.Gecmis)
        Secilince(Of ObredexForms.FrmListBolgeAdres)("alm")
        Dugme(f.txtulke)
        Secilince(Of ObredexForms.FrmListBolgeAdres)("")
        Dugme(f.txtil)
        Secilince(Of ObredexForms.FrmListBolgeAdres)("")
        Dugme(f.txtilce)
        Secilince(Of ObredexForms.FrmListOzkod)("ege")
        Dugme(f.txtozkod1)
        Secilince(Of ObredexForms.FrmListOzkod)("kurum")
        Dugme(f.txtozkod2)
        Assert.Equal({"Almanya", "Berlin", "Mitte", "BOLGE2", "KURUMSAL"}, {f.txtulke.Text, f.txtil.Text, f.txtilce.Text, f.txtozkod1.Text, f.txtozkod2.Text})
        Yanitla(True)
        f.btnKaydet.PerformClick()
        Dim r = Sube(B1, "S1").Rows(0)
        Assert.Equal({"Almanya", "Berlin", "Mitte", "BOLGE2", "KURUMSAL"}, {"BANSUBULKE", "BANSUBIL", "BANSUBILCE", "BANSUBOZKOD1", "BANSUBOZKOD2"}.Select(Function(c) r(c).ToString.Trim))
        f.txtulke.Text = ""
        Assert.Equal({"", ""}, {f.txtil.Text, f.txtilce.Text})
    End Sub

    <Fact>
    Public Sub Kapat_KaydedilmemisDegisiklikteSorar()
        Dim f = Kart()
        f.Yeni()
        f.txtSubeAdi.Text = "Jbsube Yarım"
        Yanitla(False)
        f.Close()
        Assert.Single(Messages.Gecmis)
        Assert.True(f.Visible)
        Yanitla(True)
        f.Close()
        Assert.False(f.Visible)
    End Sub

End Class
