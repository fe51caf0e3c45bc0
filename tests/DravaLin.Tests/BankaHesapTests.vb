Imports ObredexCommon
Imports ObredexCommon.Obredex.Editors
Imports DevExpress.XtraGrid
Imports DravaLin

''' <summary>Account types, accounts and the account card, and the account picker.</summary>
Public Class BankaHesapTests
    Implements IDisposable

    Const Onek As String = "ZZJA"
    Private ReadOnly Msg As New Messages()
    Private ReadOnly Tipler As DataTable

    Private ReadOnly Property S As String
        Get
            Return Islemler.SirketName
        End Get
    End Property

    ''' <summary>
    ''' Order matters here: Kur prepares the environment, Temizle then removes prefixed rows left by
    ''' an earlier run, and only after that is the type table copied, so the snapshot holds only
    ''' rows that are not the test's own.
    ''' </summary>
    Public Sub New()
        Ortam.Kur()
        Yanitla()
        Temizle()
        ' The type save replaces the whole table: keep the rows found to put them back.
        Tipler = Ortam.Sorgu("SELECT * FROM " & S & "..BANKHESTIP")
        ' One bank and its branch S1 are shared by every test in the class: HesapEkle writes
        ' accounts under this bank and branch, and the new-card test picks both in its lookups.
        BankaEkle(Onek, "Jatest Bankası")
        Ortam.Calistir("INSERT INTO " & M & "..BANKSUBETAN (BANSUBNO, BANSUBADI, BANSUBBANKANO) VALUES ('S1', 'Jatest Şubesi', @B)", "@B", Onek)
    End Sub

    ''' <summary>
    ''' Open forms are closed before any rows are deleted, so no form is left working against rows
    ''' that are gone. The type table is then emptied and refilled from the snapshot, row by row.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        HepsiniKapat()
        Temizle()
        Ortam.Calistir("DELETE FROM " & S & "..BANKHESTIP")
        For Each r As DataRow In Tipler.Rows
            ' The snapshot is read by position, so its first three columns are taken as code, name
            ' and special code, in that order.
            Ortam.Calistir("INSERT INTO " & S & "..BANKHESTIP (BANKTIPKOD, BANKTIPADI, BANKTIPOZKOD) VALUES (@K, @A, @O)", "@K", r(0), "@A", r(1), "@O", r(2))
        Next
    End Sub

    ''' <summary>
    ''' Test rows are found by a LIKE on the prefix: accounts, their balances, log rows (matched on
    ''' the record code) and account types. For example, ZZJA1 and ZZJA9 both match ZZJA%. The bank
    ''' and branch are removed by BankaAdim.
    ''' </summary>
    Private Sub Temizle()
        For Each t In {"BANKHESAP WHERE BANHESKOD", "BANKHESMIZDEGER WHERE BANHESKOD", "SIRKETLOG WHERE SIRLOGKYTKODU", "BANKHESTIP WHERE BANKTIPKOD"}
            Ortam.Calistir("DELETE FROM " & S & ".." & t & " LIKE @K", "@K", Onek & "%")
        Next
        BankaAdim.Temizle(Onek)
    End Sub

    Private Sub TipEkle(kod As String, ad As String)
        Ortam.Calistir("INSERT INTO " & S & "..BANKHESTIP (BANKTIPKOD, BANKTIPADI, BANKTIPOZKOD) VALUES (@K, @A, '')", "@K", kod, "@A", ad)
    End Sub

    ''' <summary>
    ''' Returns every type code in the table, not only the test's own, so callers filter on the
    ''' prefix or compare the whole set. The order comes from SQL, so whole-list comparisons sort
    ''' again with an ordinal comparer.
    ''' </summary>
    Private Function TipKodlari() As String()
        Return Ortam.Sorgu("SELECT BANKTIPKOD FROM " & S & "..BANKHESTIP ORDER BY BANKTIPKOD").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString).ToArray
    End Function

    Private Sub HesapEkle(kod As String, ad As String)
        ' Every account gets the test bank, branch S1 and a balance of 150. The list test's
        ' expected BAKIYE of 150 comes from this value.
        Ortam.Calistir("INSERT INTO " & S & "..BANKHESAP (BANHESKOD, BANHESADI, BANHESBANKOD, BANHESSUBKOD, BANHESBAKIYE) VALUES (@K, @A, @B, 'S1', 150)", "@K", kod, "@A", ad, "@B", Onek)
    End Sub

    ''' <summary>The list row of this account, Nothing when it is not listed.</summary>
    Private Function Satir(l As FrmListBankHesap, kod As String) As DataRow
        Dim g = l.GridViewBankHesapListesi
        Return Enumerable.Range(0, g.DataRowCount).Select(Function(i) g.GetDataRow(i)).FirstOrDefault(Function(r) r("KOD").ToString = kod)
    End Function

    ''' <summary>Answers the next export dialog with a file and returns the file's path.</summary>
    Private Function DisaVerilecek() As String
        ' The prefix and a GUID in N format give a new file name in the temp folder on each call,
        ' so two exports never share a file.
        Dim yol = IO.Path.Combine(IO.Path.GetTempPath(), Onek & Guid.NewGuid().ToString("N") & ".csv")
        ' The handler is registered before the export button is clicked, because the export dialog
        ' opens during that click. The handler fills in the path and starts the export itself.
        Ortam.Acilinca(Of ObredexForms.FrmExport)(Sub(x)
                                                     x.txtDosya.Text = yol
                                                     x.btnIslem.PerformClick()
                                                 End Sub)
        Return yol
    End Function

    ''' <summary>
    ''' The file is deleted as soon as it has been read, so no export file is left in the temp
    ''' folder after an assertion.
    ''' </summary>
    Private Function Oku(yol As String) As String
        Dim s = IO.File.ReadAllText(yol)
        IO.File.Delete(yol)
        Return s
    End Function

    <Fact>
    Public Sub HesapTipleri_GriddeEklenipKaydedilirVeDisaVerilir()
        Dim f = MenudenAc(Of FrmTanimBankaHesapTip)("Banka Hesap Tipleri")
        Dim g = f.GridView1
        Assert.True(g.OptionsBehavior.Editable)
        g.SetRowCellValue(GridControl.NewItemRowHandle, "BANKTIPKOD", Onek & "1")
        g.SetFocusedRowCellValue("BANKTIPADI", "Vadesiz")
        g.SetFocusedRowCellValue("BANKTIPOZKOD", "VD")
        Yanitla(True)
        f.BarButtonItem1.PerformClick()
        Assert.Equal({Msg.AskSave, Msg.Saved}, Messages.Gecmis)
        Dim r = Ortam.Sorgu("SELECT * FROM " & S & "..BANKHESTIP WHERE BANKTIPKOD=@K", "@K", Onek & "1")
        Assert.Equal("Vadesiz", r.Rows.Cast(Of DataRow).Single()("BANKTIPADI").ToString)
        Assert.Equal("VD", r.Rows(0)("BANKTIPOZKOD").ToString)
        Dim yol = DisaVerilecek()
        f.BarButtonItem2.PerformClick()
        Assert.Contains(Onek & "1;Vadesiz;VD", Oku(yol))
    End Sub

    <Fact>
    Public Sub TipKaydet_TabloyuGriddekilerleDegistirir_BosKoduAtlar_HayirdaDokunmaz()
        TipEkle(Onek & "1", "Eski Bir")
        TipEkle(Onek & "2", "Eski İki")
        Dim f = MenudenAc(Of FrmTanimBankaHesapTip)("Banka Hesap Tipleri")
        Dim g = f.GridView1
        ' Codes that are not the test's own are taken while the form is open, as the baseline that
        ' the final comparison extends with ZZJA1.
        Dim once = TipKodlari().Where(Function(k) Not k.StartsWith(Onek)).ToArray
        ' Written by someone else after the form listed the table: the save drops it.
        TipEkle(Onek & "9", "Araya Giren")
        Dim h = Enumerable.Range(0, g.DataRowCount).First(Function(i) g.GetRowCellValue(i, "BANKTIPKOD").ToString = Onek & "2")
        g.SetRowCellValue(h, "BANKTIPKOD", "")
        g.SetRowCellValue(GridControl.NewItemRowHandle, "BANKTIPADI", "Kodsuz Tip")
        Yanitla(False)
        f.BarButtonItem1.PerformClick()
        Assert.Equal({Msg.AskSave}, Messages.Gecmis)
        ' A No answer to the save question stores nothing: ZZJA1, ZZJA2 and ZZJA9 are all still in
        ' the table.
        Assert.Equal(3, TipKodlari().Count(Function(k) k.StartsWith(Onek)))
        Yanitla(True)
        f.BarButtonItem1.PerformClick()
        Assert.Equal(once.Concat({Onek & "1"}).OrderBy(Function(k) k, StringComparer.Ordinal), TipKodlari().OrderBy(Function(k) k, StringComparer.Ordinal))
        Assert.Equal(0, Ortam.Sorgu("SELECT * FROM " & S & "..BANKHESTIP WHERE BANKTIPADI=@A", "@A", "Kodsuz Tip").Rows.Count)
    End Sub

    <Fact>
    Public Sub TipListesi_SuzulurVeEnterSecer()
        TipEkle(Onek & "1", "Vadesiz")
        TipEkle(Onek & "2", "Vadeli")
        Using f As New FrmTanimBankaHesapTip(FrmTanimBankaHesapTip.Tip.Liste)
            f.Show()
            Ortam.Bekle()
            Assert.False(f.GridView1.OptionsBehavior.Editable)
            f.txtAra.Text = "zzja*vadel"
            Assert.Equal(1, f.GridView1.DataRowCount)
            f.GridView1.FocusedRowHandle = 0
            Tus(f.GridControl1, Keys.Enter)
            Assert.Equal(DialogResult.OK, f.DialogResult)
            Dim r = f.Result.Single()
            Assert.Equal({Onek & "2", "Vadeli"}, {r.TipKod, r.TipAdi})
        End Using
    End Sub

    <Fact>
    Public Sub KarttanHesapTipiSecilir_BosAramaHepsiniListeler()
        TipEkle(Onek & "1", "Vadesiz")
        TipEkle(Onek & "2", "Vadeli")
        Dim l = MenudenAc(Of FrmListBankHesap)("Banka Hesapları")
        l.btnYeni.PerformClick()
        Dim k = Application.OpenForms.OfType(Of FrmBankaHesap)().Last()
        Dim satir = -1
        Ortam.Acilinca(Of FrmBankaHesapTipleri)(Sub(p)
                                                     Dim gv = p.GridViewBankaHesapTipleri
                                                     satir = gv.DataRowCount
                                                     ' FirstOrDefault gives handle 0 when ZZJA2 is
                                                     ' missing, so a missing row would show up as a wrong
                                                     ' code in the later assertion rather than as an
                                                     ' exception.
                                                     gv.FocusedRowHandle = Enumerable.Range(0, gv.DataRowCount).FirstOrDefault(Function(i) gv.GetRowCellValue(i, "BANKTIPKOD").ToString = Onek & "2")
                                                     Tus(p.GridControl1, Keys.Enter)
                                                     If k.txtbanheshesaptip.Text = "" Then p.Close()
                                                 End Sub)
        Dugme(k.txtbanheshesaptip)
        Assert.Equal(TipKodlari().Length, satir)
        Assert.Equal(Onek & "2", k.txtbanheshesaptip.Text)
        Assert.False(Application.OpenForms.OfType(Of FrmBankaHesapTipleri)().Any())
    End Sub

    <Fact>
    Public Sub YeniHesapKaydedilir_ListedeBankaVeSubeAdiylaGorunur()
        TipEkle(Onek & "1", "Vadesiz")
        Dim l = MenudenAc(Of FrmListBankHesap)("Banka Hesapları")
        l.btnYeni.PerformClick()
        Dim k = Application.OpenForms.OfType(Of FrmBankaHesap)().Last()
        Assert.Equal("Yeni Kart", k.durum.Text)
        k.txtbanheskod.Text = Onek & "1"
        k.txtbanhesadi.Text = "Jatest Vadesiz TL"
        Sec(k.txtbanhesbankod, Onek)
        Sec(k.txtbanhessubkod, "S1")
        Elle("key Tab type " & Onek & "1")
        Yanitla(True)
        k.btnKaydet.PerformClick()
        Assert.Equal({Msg.AskSave, Msg.Saved}, Messages.Gecmis)
        Assert.Equal("Eski Kart", k.durum.Text)
        Assert.Null(Satir(l, Onek & "1"))
        l.btnYenile.PerformClick()
        Dim r = Satir(l, Onek & "1")
        ' Values are trimmed before comparing, so padding in fixed-width columns does not matter.
        Assert.Equal({"Jatest Vadesiz TL", Onek, "Jatest Bankası", "S1", "Jatest Şubesi", Islemler.KulKod, ""},
                     {"ADI", "BANHESBANKOD", "BANKADI", "BANHESSUBKOD", "BANSUBADI", "EKLEYEN", "GUNCELLEYEN"}.Select(Function(c) r(c).ToString.Trim))
        Assert.Equal(Now.Date, CDate(r("EKLEMETARIHI")).Date)
        Assert.Equal(Onek & "1", Ortam.Sorgu("SELECT BANHESHESAPTIP FROM " & S & "..BANKHESAP WHERE BANHESKOD=@K", "@K", Onek & "1").Rows(0)(0).ToString)
    End Sub

    <Fact>
    Public Sub ListedenKartDuzenlenir_BakiyelerVeDisaVer()
        HesapEkle(Onek & "1", "Jatest Eski Ad")
        Ortam.Calistir("INSERT INTO " & S & "..BANKHESMIZDEGER (BANHESKOD, BANHESRAKTIP, BANHESDOVKOD, BANHESBORC, BANHESALACAK) VALUES (@K, 2, 'USD', 100, 30), (@K, 2, 'USD', 5, 0), (@K, 1, '', 999, 0)", "@K", Onek & "1")
        Dim l = MenudenAc(Of FrmListBankHesap)("Banka Hesapları")
        Dim g = l.GridViewBankHesapListesi
        Dim r = Satir(l, Onek & "1")
        Assert.Equal({150D, 75D}, {CDec(r("BAKIYE")), CDec(r("DOVIZBAKIYE"))})
        g.FocusedRowHandle = Enumerable.Range(0, g.DataRowCount).First(Function(i) g.GetDataRow(i) Is r)
        Dim kart As String() = Nothing
        ' The card opens modally from the Edit button. The handler records the card's state before
        ' editing, renames the account, saves with two yes answers and closes the card, so that
        ' PerformClick can return.
        Ortam.Acilinca(Of FrmBankaHesap)(Sub(k)
                                              kart = {k.durum.Text, k.txtbanhesadi.Text, k.txtbanhessubkod.Text}
                                              k.txtbanhesadi.Text = "Jatest Yeni Ad"
                                              Yanitla(True, True)
                                              k.btnKaydet.PerformClick()
                                              k.btnKapat.PerformClick()
                                          End Sub)
        ' Only the save question and the saved notice are expected in the history, so the second
        ' queued yes is not used by this save.
        l.btnDuzenle.PerformClick()
        Assert.Equal({"Eski Kart", "Jatest Eski Ad", "Jatest Şubesi"}, kart)
        Assert.Equal({Msg.AskSave, Msg.Saved}, Messages.Gecmis)
        l.btnYenile.PerformClick()
        r = Satir(l, Onek & "1")
        ' After the edit, the updater column holds the current user.
        Assert.Equal({"Jatest Yeni Ad", Islemler.KulKod}, {r("ADI").ToString, r("GUNCELLEYEN").ToString})
        Dim yol = DisaVerilecek()
        l.btnDisaVer.PerformClick()
        Assert.Contains(Onek & "1;Jatest Yeni Ad", Oku(yol))
    End Sub

    <Fact>
    Public Sub KartKaydet_BosKodVeAyniKodKaydedilmez()
        HesapEkle(Onek & "1", "Jatest Var Olan")
        Dim l = MenudenAc(Of FrmListBankHesap)("Banka Hesapları")
        l.btnYeni.PerformClick()
        Dim k = Application.OpenForms.OfType(Of FrmBankaHesap)().Last()
        k.txtbanhesadi.Text = "Jatest Kodsuz"
        Yanitla(True)
        k.btnKaydet.PerformClick()
        Assert.Empty(Messages.Gecmis)
        Assert.Equal(0, Ortam.Sorgu("SELECT * FROM " & S & "..BANKHESAP WHERE BANHESADI=@A", "@A", "Jatest Kodsuz").Rows.Count)
        k.txtbanheskod.Text = Onek & "1"
        k.btnKaydet.PerformClick()
        Assert.Equal({"Kayıt Etmek İstediğiniz Kod Farklı Bir Banka Hesabı Tarafından Kullanılıyor ..."}, Messages.Gecmis)
        Assert.Equal("Jatest Var Olan", Ortam.Sorgu("SELECT BANHESADI FROM " & S & "..BANKHESAP WHERE BANHESKOD=@K", "@K", Onek & "1").Rows(0)(0).ToString)
        Assert.Equal("Yeni Kart", k.durum.Text)
    End Sub

    <Fact>
    Public Sub EkstredenHesapSecilir()
        HesapEkle(Onek & "1", "Jatest Alfa")
        HesapEkle(Onek & "2", "Jatest Beta")
        Dim e = MenudenAc(Of FrmBankaEkstre)("Banka Ekstresi")
        Dim satir = -1, cubuk = True
        Ortam.Acilinca(Of FrmListBankHesap)(Sub(l)
                                                 cubuk = l.Bar2.Visible
                                                 l.txtAra.Text = "jatest*beta"
                                                 satir = l.GridViewBankHesapListesi.DataRowCount
                                                 l.GridViewBankHesapListesi.FocusedRowHandle = 0
                                                 Tus(l.GridControl1, Keys.Enter)
                                                 If l.DialogResult <> DialogResult.OK Then l.Close()
                                             End Sub)
        Dugme(e.txtbankod)
        Assert.False(cubuk)
        Assert.Equal(1, satir)
        Assert.Equal(Onek & "2", e.txtbankod.Text)
    End Sub

End Class
