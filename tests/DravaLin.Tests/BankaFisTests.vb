Imports System.Reflection
Imports ObredexCommon
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Enums
Imports DravaLin

''' <summary>The bank voucher FrmBankaFis, from the main menu and from its own buttons.</summary>
Public Class BankaFisTests
    Implements IDisposable

    ''' <summary>
    ''' Every account code the tests create starts with this prefix. Banka and HesapEkle prepend it,
    ''' Temizle deletes by LIKE prefix &amp; "%", and expected values such as "ZZBFA" are the prefix
    ''' plus the letter.
    ''' </summary>
    Const Onek As String = "ZZBF"
    ''' <summary>
    ''' Holds the expected prompt texts (AskSave, Saved, AskDelete and so on) that are compared
    ''' against Messages.Gecmis.
    ''' </summary>
    Private ReadOnly Msg As New Messages()
    ''' <summary>
    ''' Set from Islemler.SirketName. Every query names tables as S &amp; "..TABLE", so S is the
    ''' database part of each three-part table name.
    ''' </summary>
    Private ReadOnly S As String

    ''' <summary>
    ''' xUnit builds a new instance for each Fact, so this runs before every test. Ortam.Kur comes
    ''' first because S is read after it. Temizle runs before the inserts so rows left by an aborted
    ''' earlier run cannot collide with the new accounts A and B.
    ''' </summary>
    Public Sub New()
        Ortam.Kur()
        S = Islemler.SirketName
        Yanitla()
        Temizle()
        HesapEkle("A", "Bftest Ana", 1)
        HesapEkle("B", "Bftest Karşı", 1)
    End Sub

    ''' <summary>
    ''' OpenForms is copied with ToList because closing a form removes it from that collection
    ''' during the loop. Yanitla is called before each Close so any prompt the close raises has its
    ''' answers ready. Afterwards the answers are reset and the test data is removed.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            Yanitla(True, True, True)
            f.Close()
            f.Dispose()
        Next
        Yanitla()
        Temizle()
    End Sub

    '---- steps ----

    Private Sub HesapEkle(kod As String, ad As String, calFlag As Integer)
        ' Inserts an account with the fixed ledger code '102 01'. calFlag 1 gives a working
        ' account; the closed-account check in Kaydet_EksikVeHataliBilgideKendiMesajiylaDurur
        ' inserts K with 0 and expects "Banka Hesabı Çalışma Durumu Kapalı".
        Ortam.Calistir("INSERT INTO " & S & "..BANKHESAP (BANHESKOD, BANHESADI, BANHESCALFLAG, BANHESMUHKODU) VALUES (@K, @A, @C, '102 01')", "@K", Onek & kod, "@A", ad, "@C", calFlag)
    End Sub

    ''' <summary>Removes the test accounts and every voucher on them with its lines, log row and linked vouchers.</summary>
    Private Sub Temizle()
        ' Matches on the counter account as well, so the counter voucher of a transfer, which sits
        ' on B, is also removed. The columns are r(0) voucher ref, r(1) customer group ref, r(2)
        ' cash group ref and r(3) ledger ref.
        For Each r As DataRow In Ortam.Sorgu("SELECT BANFISREFNO, BANFISTOPCARREFNO, BANFISTOPKASREFNO, BANFISMUHREFNO FROM " & S & "..BANKAFIS WHERE BANFISHESKOD LIKE @K OR BANFISHESKARSIKOD LIKE @K", "@K", Onek & "%").Rows
            ' Removes lines, header and the log row of module 3, all keyed by the voucher's ref
            ' number.
            For Each q In {"BANKAHAR WHERE BANHARREFNO=@R", "BANKAFIS WHERE BANFISREFNO=@R", "SIRKETLOG WHERE SIRLOGMODUL=3 AND SIRLOGKYTREFNO=@R"}
                Ortam.Calistir("DELETE FROM " & S & ".." & q, "@R", r(0))
            Next
            ' Zero means no linked voucher of that kind, so nothing is deleted.
            If CInt(r(1)) <> 0 Then Ortam.Calistir("DELETE FROM " & S & "..CARFIS WHERE CARFISTOPREFNO=@R", "@R", r(1))
            If CInt(r(2)) <> 0 Then Ortam.Calistir("DELETE FROM " & S & "..KASAFIS WHERE KASFISTOPREFNO=@R", "@R", r(2))
            ' Ledger lines and the ledger header share the same ref number. Lines go first, then
            ' the header.
            If CInt(r(3)) <> 0 Then Ortam.Calistir("DELETE FROM " & S & "..MUHHAR WHERE MUHHARREFNO=@R", "@R", r(3))
            If CInt(r(3)) <> 0 Then Ortam.Calistir("DELETE FROM " & S & "..MUHFIS WHERE MUHFISREFNO=@R", "@R", r(3))
        Next
        ' Runs only after the vouchers are gone; the account's child rows are deleted before the
        ' accounts themselves.
        Ortam.Calistir("DELETE FROM " & S & "..BANKHESMIZDEGER WHERE BANHESKOD LIKE @K", "@K", Onek & "%")
        Ortam.Calistir("DELETE FROM " & S & "..BANKHESAP WHERE BANHESKOD LIKE @K", "@K", Onek & "%")
    End Sub

    ''' <summary>Main menu "Yeni Banka Fişi", picking the voucher type.</summary>
    Private Shared Function YeniFis(tip As Integer) As FrmBankaFis
        ' The type answer is registered before the menu opens the form. In the tests, 2 gives the
        ' title "Banka Fiş (YATAN)" and 3 gives "Banka Fiş (CEKILEN)".
        TipSecilince(tip)
        Return MenudenAc(Of FrmBankaFis)("Yeni Banka Fişi")
    End Function

    ''' <summary>Types a bank account code and presses Enter.</summary>
    Private Shared Sub Banka(f As FrmBankaFis, kod As String)
        ' The Enter key is what makes the form look up the account;
        ' YeniYatanFisi_MenudenIkiSatirlaKaydedilir then sees "Bftest Ana" in txtbanfisad.
        f.txtbanfiskod.Text = Onek & kod
        Tus(f.txtbanfiskod, Keys.Enter)
    End Sub

    ''' <summary>Fills line i as the user does, cell by cell (Nothing leaves a cell alone).</summary>
    Private Shared Sub Kalem(f As FrmBankaFis, i As Integer, islem As Object, kartTip As Object, kod As String, Optional borc As Object = Nothing, Optional alacak As Object = Nothing)
        ' Row i is focused before editing, so toolbar buttons and pickers used afterwards act on
        ' that row.
        Dim v = f.GridViewBankaFisKalemleri
        v.FocusedRowHandle = i
        ' Cells are set in this fixed order: type, card type, code, debit, credit. The form reacts
        ' to each one; for example, a credit set after a debit clears the debit. Kalem(f, 0,
        ' Nothing, Nothing, Nothing, Nothing, 40D) therefore changes only the credit of row 0.
        For Each h In {({"BANHARISTIPNO", islem}), ({"BANHARKARTIP", kartTip}), ({"BANHARKARKOD", kod}), ({"BANHARBORC", borc}), ({"BANHARALACAK", alacak})}
            If h(1) IsNot Nothing Then v.SetRowCellValue(i, CStr(h(0)), h(1))
        Next
    End Sub

    Private Shared Function Hucre(f As FrmBankaFis, i As Integer, alan As String) As String
        ' Returns the cell as text; callers convert it back with CDec or Sayi when they need a
        ' number.
        Return f.GridViewBankaFisKalemleri.GetRowCellValue(i, alan).ToString
    End Function

    ''' <summary>Summary row (0 TL, 1 Döviz) under the lines: debit and credit.</summary>
    Private Shared Function Toplam(f As FrmBankaFis, satir As Integer) As Decimal()
        ' Returns {debit, credit} of summary row satir. A 60 TL debit line plus a 320 TL credit
        ' line carrying USD 10 give {60, 320} for row 0 and {0, 10} for row 1.
        Return {CDec(f.GridViewBankaAltToplam.GetRowCellValue(satir, "BORC")), CDec(f.GridViewBankaAltToplam.GetRowCellValue(satir, "ALACAK"))}
    End Function

    Private Sub Kaydet(f As FrmBankaFis, Optional yeni As Boolean = False)
        ' The save confirmation is answered yes before the click. yeni clicks Save-and-New, which
        ' leaves the form on an empty voucher with "Yeni Fiş" status. Bekle(50) lets the form
        ' finish before the caller asserts.
        Yanitla(True)
        If yeni Then f.btnKaydetYeni.PerformClick() Else f.btnKaydet.PerformClick()
        Ortam.Bekle(50)
    End Sub

    ''' <summary>A saved voucher of the type on account A with one line; returns the form showing it.</summary>
    Private Function KayitliFis(tip As Integer, islem As Integer, kartTip As Integer, kod As String, borc As Decimal) As FrmBankaFis
        ' Uses header account A and a single debit line. The assertion stops the calling test
        ' right here if the save did not go through.
        Dim f = YeniFis(tip)
        Banka(f, "A")
        Kalem(f, 0, islem, kartTip, kod, borc)
        Kaydet(f)
        Assert.Equal({Msg.AskSave, Msg.Saved}, Messages.Gecmis)
        Return f
    End Function

    Private Function Fisler(Optional kosul As String = "BANFISHESKOD LIKE @K") As DataTable
        ' kosul is pasted into the SQL as it stands. @K is always passed even when kosul does not
        ' use it. ORDER BY ref number makes Rows(0) the oldest matching voucher.
        Return Ortam.Sorgu("SELECT * FROM " & S & "..BANKAFIS WHERE " & kosul & " ORDER BY BANFISREFNO", "@K", Onek & "%")
    End Function

    Private Function Kalemler(refNo As Object) As DataTable
        ' Ordered by line sequence, so comparisons follow the order in which the form wrote the
        ' lines.
        Return Ortam.Sorgu("SELECT * FROM " & S & "..BANKAHAR WHERE BANHARREFNO=@R ORDER BY BANHARSIRANO", "@R", refNo)
    End Function

    Private Function Bakiye(kod As String) As Decimal
        ' Reads the stored balance. Rows(0) requires the account to exist.
        Return CDec(Ortam.Sorgu("SELECT BANHESBAKIYE FROM " & S & "..BANKHESAP WHERE BANHESKOD=@K", "@K", Onek & kod).Rows(0)(0))
    End Function

    Private Shared Function Sayi(o As Object) As String
        ' Formats with "0.##" in the invariant culture so numbers compare independent of scale and
        ' culture: 1250.50 gives "1250.5" and 1000.00 gives "1000".
        Return CDec(o).ToString("0.##", Globalization.CultureInfo.InvariantCulture)
    End Function

    '---- tests ----

    <Fact>
    Public Sub YeniYatanFisi_MenudenIkiSatirlaKaydedilir()
        ' Type 2 opens a deposit voucher. Its title gains "(refNo)" only after saving.
        Dim f = YeniFis(2)
        Assert.Equal("Banka Fiş (YATAN)", f.Text)
        Banka(f, "A")
        Assert.Equal("Bftest Ana", f.txtbanfisad.Text)
        ' Card type 2 lines become cash vouchers. The second code is typed as "k002" and is saved
        ' as "K002".
        Kalem(f, 0, 2, 2, "K001", 1000D)
        Kalem(f, 1, 2, 2, "k002", 250.5D)
        ' Entering the code fills the card's name, ledger code and ledger name on the same row.
        Assert.Equal({"K001", "Merkez Kasa", "100 01", "Merkez Kasa"}, {"BANHARKARKOD", "BANHARKARUNVAN", "BANHARKARMUHKOD", "BANHARMUHADI"}.Select(Function(a) Hucre(f, 0, a)))
        ' 1000 + 250.5 = 1250.5 TL debit, with no credit.
        Assert.Equal({1250.5D, 0D}, Toplam(f, 0))
        Kaydet(f)
        Assert.Equal({Msg.AskSave, Msg.Saved}, Messages.Gecmis)

        Dim fis = Fisler()
        Assert.Equal(1, fis.Rows.Count)
        Dim r = fis.Rows(0), refNo = CInt(r("BANFISREFNO"))
        ' Decimal columns go through Sayi and the others through CStr, so every value compares as
        ' text.
        Assert.Equal({"2", "ZZBFA", "Bftest Ana", "1250.5", "0"}, {"BANFISTIPI", "BANFISHESKOD", "BANFISHESADI", "BANFISBORCTOP", "BANFISALACAKTOP"}.Select(Function(a) If(TypeOf r(a) Is Decimal, Sayi(r(a)), CStr(r(a)))))
        Dim har = Kalemler(refNo)
        ' GCFLAG is 1 on debit lines (credit lines get 2), and each line repeats the header
        ' account code.
        Assert.Equal({"K001 1000 1 ZZBFA", "K002 250.5 1 ZZBFA"}, har.Rows.Cast(Of DataRow).Select(Function(h) String.Join(" ", h("BANHARKARKOD"), Sayi(h("BANHARTUTAR")), h("BANHARGCFLAG"), h("BANHARHESKOD"))))
        ' The balance moves by debit minus credit: 1250.5 - 0.
        Assert.Equal(1250.5D, Bakiye("A"))
        ' On screen: the voucher's number, the title, the account balance.
        Assert.Equal(CStr(refNo), f.txtbanfisrefno.Text)
        Assert.Equal("Banka Fiş (YATAN)(" & refNo & ")", f.Text)
        ' Satir locates the TL row of the balance grid before its BAKIYE cell is read.
        Assert.Equal(1250.5D, CDec(f.GridViewBankaBakiye.GetRowCellValue(Satir(f.GridViewBankaBakiye, "BANHESDOVKOD", "TL"), "BAKIYE")))
        ' The cash lines became cash vouchers; their button lists them.
        Assert.Equal(2, Ortam.Sorgu("SELECT * FROM " & S & "..KASAFIS WHERE KASFISTOPREFNO=@T", "@T", CInt(f.txtfistopkasrefno.Text)).Rows.Count)
        ' The field's button opens the cash voucher list. Single() also checks that exactly one
        ' such list is open.
        Dugme(f.txtfistopkasrefno)
        Assert.Equal(2, Application.OpenForms.OfType(Of ObredexKasaForms.FrmListKasaFis)().Single().dgvListe.Rows.Count)
    End Sub

    <Fact>
    Public Sub YeniVeKapat_KaydedilmemisDegisiklikteSorar()
        Dim f = YeniFis(2)
        Banka(f, "A")
        ' Decline the "new voucher" question: the form must keep the deposit voucher and its
        ' account.
        TipSecilince(3)
        Yanitla(False)
        f.btnYeni.PerformClick()
        Assert.Equal({Msg.AskAdd}, Messages.Gecmis)
        Assert.Equal({"Banka Fiş (YATAN)", "ZZBFA"}, {f.Text, f.txtbanfiskod.Text})
        ' Type and answer are set again before the second click; this time the new withdrawal
        ' voucher starts with an empty account.
        TipSecilince(3)
        Yanitla(True)
        f.btnYeni.PerformClick()
        Assert.Equal({"Banka Fiş (CEKILEN)", ""}, {f.Text, f.txtbanfiskod.Text})
        Banka(f, "A")
        ' Declining the close question leaves the form open.
        Yanitla(False)
        f.btnKapat.PerformClick()
        Assert.Equal({Msg.AskCloseSave}, Messages.Gecmis)
        Assert.True(f.Visible)
    End Sub

    <Fact>
    Public Sub KaydetYeni_ListedenAc_Degistir_Sil()
        ' Type 3 with line type 5 and a 400 credit. TipSecilince(2) is registered before
        ' Save-and-New because the fresh voucher asks for its type.
        Dim f = YeniFis(3)
        Banka(f, "A")
        Kalem(f, 0, 5, 2, "K001", Nothing, 400D)
        TipSecilince(2)
        Kaydet(f, True)
        Assert.Equal({Msg.AskSave, Msg.Saved}, Messages.Gecmis)
        ' This is the only test voucher, so Rows(0) is the one just saved.
        Dim refNo = CInt(Fisler().Rows(0)("BANFISREFNO"))
        Assert.Equal({"Banka Fiş (YATAN)", "0", "Yeni Fiş", ""}, {f.Text, f.txtbanfisrefno.Text, f.txtdurum.Text, Hucre(f, 0, "BANHARKARKOD")})

        ' F7: the list picks the saved voucher.
        Ortam.Acilinca(Of FrmListBankaFis)(Sub(l)
                                                l.gridViewFisListesi.FocusedRowHandle = Satir(l.gridViewFisListesi, "REFNO", refNo)
                                                Tus(l.GridControl1, Keys.Enter)
                                            End Sub)
        f.btnListe.PerformClick()
        Ortam.Bekle(50)
        ' The loaded voucher keeps its own withdrawal type in the title, even though the form was
        ' on a deposit voucher.
        Assert.Equal({"Eski Fiş", CStr(refNo), "ZZBFA", "Banka Fiş (CEKILEN)(" & refNo & ")"}, {f.txtdurum.Text, f.txtbanfisrefno.Text, f.txtbanfiskod.Text, f.Text})
        Assert.Equal(400D, CDec(Hucre(f, 0, "BANHARALACAK")))
        Assert.Equal(CInt(Moduller.Banka), CInt(f.txtbanfiskaynak.EditValue))

        ' Change the amount and save again: the same voucher is updated.
        Kalem(f, 0, Nothing, Nothing, Nothing, Nothing, 150D)
        Kaydet(f)
        Assert.Equal({Msg.AskSave, Msg.Saved}, Messages.Gecmis)
        ' Still one row, so the save updated the voucher instead of inserting a new one. The
        ' balance becomes 0 - 150 = -150.
        Assert.Equal(1, Fisler().Rows.Count)
        Assert.Equal({"150 2"}, Kalemler(refNo).Rows.Cast(Of DataRow).Select(Function(h) Sayi(h("BANHARTUTAR")) & " " & h("BANHARGCFLAG")))
        Assert.Equal(-150D, Bakiye("A"))

        ' Delete: "Kayıt Silinsin mi?" yes, "İşlemi Kesmek İster Misiniz" no.
        Yanitla(True, False)
        f.btnSil.PerformClick()
        Assert.Equal({Msg.AskDelete, "İşlemi Kesmek İster Misiniz ..."}, Messages.Gecmis)
        Assert.Equal(0, Fisler().Rows.Count)
        Assert.Equal(0, Kalemler(refNo).Rows.Count)
        Assert.Equal(0D, Bakiye("A"))
        Assert.Equal({"Yeni Fiş", "0"}, {f.txtdurum.Text, f.txtbanfisrefno.Text})
    End Sub

    <Fact>
    Public Sub Gezinme_Yazdirma_KayitBilgisi()
        ' The first voucher is saved with 10. The debit is then changed to 20 and saved with
        ' Save-and-New, which updates that same voucher; a later check reads 20 from it.
        Dim f = KayitliFis(2, 2, 2, "K001", 10D)
        Dim ilk = f.txtbanfisrefno.Text
        Kalem(f, 0, Nothing, Nothing, Nothing, 20D)
        TipSecilince(2)
        Kaydet(f, True)
        ' The second voucher gets its line before its account and is saved normally, so
        ' txtbanfisrefno holds its ref.
        Kalem(f, 0, 2, 2, "K001", 30D)
        Banka(f, "A")
        Kaydet(f)
        Dim ikinci = f.txtbanfisrefno.Text
        Assert.Equal(2, Fisler().Rows.Count)

        ' Previous and Next move between the two deposit vouchers.
        f.btnOnceki.PerformClick()
        Assert.Equal(ilk, f.txtbanfisrefno.Text)
        Assert.Equal(20D, CDec(Hucre(f, 0, "BANHARBORC")))
        f.btnSonraki.PerformClick()
        Assert.Equal(ikinci, f.txtbanfisrefno.Text)
        ' First and Last range over every type 2 voucher in the database, not only the test ones,
        ' so they are compared with MIN and MAX.
        Dim uclar = Ortam.Sorgu("SELECT MIN(BANFISREFNO), MAX(BANFISREFNO) FROM " & S & "..BANKAFIS WHERE BANFISTIPI=2").Rows(0)
        f.btnIlk.PerformClick()
        Assert.Equal(CStr(uclar(0)), f.txtbanfisrefno.Text)
        f.btnSon.PerformClick()
        Assert.Equal(CStr(uclar(1)), f.txtbanfisrefno.Text)
        ' Answers are reset; Next past the last voucher only reports "Kayıt Bulunamadı" and stays
        ' where it is.
        Yanitla()
        f.btnSonraki.PerformClick()
        Assert.Equal({"Kayıt Bulunamadı ..."}, Messages.Gecmis)
        Assert.Equal(CStr(uclar(1)), f.txtbanfisrefno.Text)

        ' Reloads the second voucher by ref before printing.
        f.eski_banka_fisi(ikinci)
        Dim dizayn = ""
        ' Printing first opens the design choice. The handler records the window's title and
        ' closes it.
        Ortam.Acilinca(Of ObredexForms.FrmListDizaynTip)(Sub(d)
                                                             dizayn = d.Text
                                                             d.Close()
                                                         End Sub)
        f.btnYazdir.PerformClick()
        Assert.Equal("Dizayn Seçimi", dizayn)
        Dim ekleyen = ""
        ' Record info lists the adding user, which must be the current user code.
        Ortam.Acilinca(Of ObredexForms.FrmKayitBilgi)(Sub(k)
                                                          ekleyen = k.dgvListe.Rows(0).Cells("EKLEYEN").Value.ToString
                                                          k.Close()
                                                      End Sub)
        f.btnKayitBilgisi.PerformClick()
        Assert.Equal(Islemler.KulKod, ekleyen)
    End Sub

    <Fact>
    Public Sub Virman_KarsiFisiOlusur_KarsiTaraftanDegistirilemez()
        ' Type 4 with a counter account. The account is chosen through its picker: focus the row
        ' for ZZBFB, then press Enter.
        Dim f = YeniFis(4)
        Banka(f, "A")
        ' The counter account through its picker.
        Ortam.Acilinca(Of FrmListBankHesap)(Sub(l)
                                                 l.GridViewBankHesapListesi.FocusedRowHandle = Satir(l.GridViewBankHesapListesi, "KOD", Onek & "B")
                                                 Tus(l.GridControl1, Keys.Enter)
                                             End Sub)
        Dugme(f.txtbanfiskarkod)
        Assert.Equal({"ZZBFB", "Bftest Karşı"}, {f.txtbanfiskarkod.Text, f.txtbanfiskarad.Text})
        ' Line type 6 with a 500 credit; card type and code are left as the form sets them.
        Kalem(f, 0, 6, Nothing, Nothing, Nothing, 500D)
        Kaydet(f)
        Assert.Equal({Msg.AskSave, Msg.Saved}, Messages.Gecmis)
        ' The save also wrote a counter voucher; its ref is shown in txtfiskarsirefno.
        Dim refNo = CInt(f.txtbanfisrefno.Text), karRefNo = CInt(f.txtfiskarsirefno.Text)
        Dim fis = Fisler("BANFISREFNO IN (" & refNo & "," & karRefNo & ")")
        ' Each voucher names the other account and the other voucher. Ordering by ref puts the
        ' main voucher first.
        Assert.Equal({refNo & " ZZBFA ZZBFB " & karRefNo, karRefNo & " ZZBFB ZZBFA " & refNo},
                     fis.Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r("BANFISREFNO"), r("BANFISHESKOD"), r("BANFISHESKARSIKOD"), r("BANFISKARREFNO"))))
        ' The 500 credit on A becomes a 500 debit on B, so the balances are -500 and +500.
        Assert.Equal({-500D, 500D}, {Bakiye("A"), Bakiye("B")})

        ' The counter voucher's button opens it in a second voucher window; it cannot be saved from there.
        Dugme(f.txtfiskarsirefno)
        ' The counter voucher opens in a new window; Last() takes that newest form.
        Dim k = Application.OpenForms.OfType(Of FrmBankaFis)().Last()
        Assert.NotSame(f, k)
        Assert.Equal({CStr(karRefNo), "ZZBFB", "ZZBFA"}, {k.txtbanfisrefno.Text, k.txtbanfiskod.Text, k.txtbanfiskarkod.Text})
        Assert.Equal(500D, CDec(Hucre(k, 0, "BANHARBORC")))
        ' Saving from the counter side raises only the refusal message, not the save question.
        Kaydet(k)
        Assert.Equal({"Virman Fişinin Karşı Kaydı Kayıt Edilemez ..." & vbNewLine & "Ana Virman Fişine Giriniz ..."}, Messages.Gecmis)
    End Sub

    <Fact>
    Public Sub BagliKartlarEkstreVeFislerAcilir()
        ' Type 5, line type 3, card type 1 with customer C001 and a 300 debit. kaydet records the
        ' title of each window it handles and closes that window.
        Dim f = KayitliFis(5, 3, 1, "C001", 300D)
        Dim acilan As New List(Of String)
        Dim kaydet = Sub(x As Form)
                         acilan.Add(x.Text)
                         x.Close()
                     End Sub
        ' Detay Bilgi enables the buttons of the focused line's customer and of the header's bank.
        f.GridViewBankaFisKalemleri.FocusedRowHandle = 0
        ' Invokes the bar item's non-public RaiseItemPress by reflection to raise the Detay Bilgi
        ' press. The cash card button stays off for a customer line, and the counter bank button
        ' stays off without a counter account.
        GetType(DevExpress.XtraBars.BarItem).GetMethod("RaiseItemPress", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f.btnDetayBilgi, Nothing)
        Assert.Equal({True, True, False, True, False}, {f.btnSeciliMusteriBilgileri.Enabled, f.btnSeciliBankaBilgileri.Enabled, f.btnSeciliKasaKartiBilgileri.Enabled, f.btnSeciliBankaHesapEkstresi.Enabled, f.btnSeciliKarsiBankaBilgileri.Enabled})
        Dim hesap = "", ekstre = ""
        Ortam.Acilinca(Of FrmBankaHesap)(Sub(x)
                                             hesap = x.txtbanheskod.Text & " " & x.txtbanhesadi.Text
                                             x.Close()
                                         End Sub)
        f.btnSeciliBankaBilgileri.PerformClick()
        Assert.Equal("ZZBFA Bftest Ana", hesap)
        Ortam.Acilinca(Of FrmBankaEkstre)(Sub(x)
                                              ekstre = x.txtbankod.Text
                                              x.Close()
                                          End Sub)
        f.btnSeciliBankaHesapEkstresi.PerformClick()
        Assert.Equal("ZZBFA", ekstre)
        ' The customer card opens exactly once.
        Ortam.Acilinca(Of ObredexCariForms.FrmCariKart)(kaydet)
        f.btnSeciliMusteriBilgileri.PerformClick()
        Assert.Equal(1, acilan.Count)

        ' Linked customer and ledger vouchers of the saved voucher.
        Dim top = CInt(f.txtfistopcarrefno.Text), muh = CInt(f.txtfismuhrefno.Text)
        ' The customer line produced one customer voucher, for C001, under the group ref.
        Assert.Equal({"C001"}, Ortam.Sorgu("SELECT CARFISCARKOD FROM " & S & "..CARFIS WHERE CARFISTOPREFNO=@T", "@T", top).Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString))
        Dugme(f.txtfistopcarrefno)
        Assert.Equal(1, Application.OpenForms.OfType(Of ObredexCariForms.FrmCarFis)().Single().dgvListe.Rows.Count)
        Assert.NotEqual(0, muh)
        Dugme(f.txtfismuhrefno)
        ' The ledger voucher shows two rows.
        Assert.Equal(2, Application.OpenForms.OfType(Of ObredexMuhasebeForms.FrmMuhasebeFis)().Single().dgvListe.Rows.Count)
    End Sub

    <Fact>
    Public Sub EskiEntegre_CariVeMuhasebeFisindenBankaFisiniAcar()
        Dim kayitli = KayitliFis(5, 3, 1, "C002", 75D)
        Dim refNo = kayitli.txtbanfisrefno.Text
        For Each modul In {Moduller.Carici, Moduller.Muhasebe}
            Dim f As New FrmBankaFis
            ' Each module opens the same bank voucher from its own ref: the customer group ref for
            ' Carici and the ledger ref for Muhasebe.
            f.Eski_Entegre(CInt(If(modul = Moduller.Carici, kayitli.txtfistopcarrefno, kayitli.txtfismuhrefno).Text), modul)
            f.Show()
            Assert.Equal({"Eski Fiş", refNo, "C002"}, {f.txtdurum.Text, f.txtbanfisrefno.Text, Hucre(f, 0, "BANHARKARKOD")})
        Next
    End Sub

    <Fact>
    Public Sub Kalem_HucreSecicileriOdaktakiSatiraYazar()
        Dim f = YeniFis(2)
        Dim v = f.GridViewBankaFisKalemleri
        ' Only line type and card type are set; the code is left for its picker.
        Kalem(f, 0, 2, 2, Nothing)
        For Each c In {(f.colBANHARKARKOD, "K002"), (f.GridBANHARDOVKOD, "USD"), (f.colBanKarsiDovKod, "EUR"), (f.colBanKarsiDovTur, "Efektif Sat"), (f.GridBANHARKARMUHKOD, "770 01")}
            ' For each column, the picker handler types the search text and picks the match. The
            ' cell button then opens the picker on row 0.
            Ortam.Acilinca(Of ObredexForms.Ic.FrmSecim)(Sub(x)
                                                            x.txtAra.Text = c.Item2
                                                            x.Sec()
                                                        End Sub)
            v.ClickCellButton(0, c.Item1, 0)
            Ortam.Bekle(50)
        Next
        ' Picking a code also fills its name, and picking a ledger code fills the ledger name.
        ' "Efektif Sat" selects "Efektif Satış".
        Assert.Equal({"K002", "Şube Kasası", "USD", "EUR", "Efektif Satış", "770 01", "Banka Masrafları"},
                     {"BANHARKARKOD", "BANHARKARUNVAN", "BANHARDOVKOD", "BANHARDOVKOD2", "BANHARDOVTUR2", "BANHARKARMUHKOD", "BANHARMUHADI"}.Select(Function(a) Hucre(f, 0, a)))
    End Sub

    <Fact>
    Public Sub Kalem_AracCubuguSatirlariTasirKopyalarSiler_KayitSiraylaYazar()
        Dim f = YeniFis(2)
        Banka(f, "A")
        Kalem(f, 0, 2, 2, "K001", 10D)
        Kalem(f, 1, 2, 2, "K002", 20D)
        ' Reads the codes of the first four rows; rows with no code read as "".
        Dim kodlar = Function() String.Join(",", Enumerable.Range(0, 4).Select(Function(i) Hucre(f, i, "BANHARKARKOD")))
        Dim kayitli = Function() Kalemler(f.txtbanfisrefno.Text).Rows.Cast(Of DataRow).Select(Function(h) h("BANHARKARKOD") & " " & Sayi(h("BANHARTUTAR")))
        ' Row 1 is still focused from the last Kalem call, so Up swaps K002 above K001.
        f.btnYukari.PerformClick()
        Assert.Equal("K002,K001,,", kodlar())
        f.btnAsagi.PerformClick()
        f.btnYukari.PerformClick()
        ' Down and Up leave K002 on row 0. Copy duplicates it: 20 + 20 + 10 = 50.
        f.btnKopyala.PerformClick()
        Assert.Equal("K002,K002,K001,", kodlar())
        Assert.Equal({50D, 0D}, Toplam(f, 0))
        ' Delete removes one copy, bringing the total back to 30.
        f.btnSatirSil.PerformClick()
        Assert.Equal("K002,K001,,", kodlar())
        Assert.Equal({30D, 0D}, Toplam(f, 0))
        f.GridViewBankaFisKalemleri.FocusedRowHandle = 0
        ' Insert adds a blank row above the focused row 0.
        f.btnSatirEkle.PerformClick()
        Assert.Equal(",K002,K001,", kodlar())
        ' The blank row is not saved, and the lines are written in grid order.
        Kaydet(f)
        Assert.Equal({"K002 20", "K001 10"}, kayitli())
        ' A line deleted from the saved voucher, opened again, is gone after the next save.
        f.eski_banka_fisi(f.txtbanfisrefno.Text)
        f.GridViewBankaFisKalemleri.FocusedRowHandle = 0
        f.btnSatirSil.PerformClick()
        Kaydet(f)
        Assert.Equal({Msg.AskSave, Msg.Saved}, Messages.Gecmis)
        Assert.Equal({"K001 10"}, kayitli())
    End Sub

    <Fact>
    Public Sub Kalem_YapistirilanSatirEklenir_BaslikSiralamasindaSatirlarKendiBilgisiyleKaydedilir()
        Dim f = YeniFis(2)
        Dim v = f.GridViewBankaFisKalemleri
        Banka(f, "A")
        Kalem(f, 0, 2, 2, "K001", 1000D)
        v.FocusedRowHandle = 0
        ' Tab-separated text for one line; the paste adds a new line and leaves K001's 1000 on row
        ' 0.
        Clipboard.SetText("3" & vbTab & "ZZBFA" & vbTab & "20" & vbCrLf)
        f.btnYapistir.PerformClick()
        Assert.Equal({"K001", "1000"}, {Hucre(f, 0, "BANHARKARKOD"), Sayi(Hucre(f, 0, "BANHARBORC"))})
        Assert.Equal({1020D, 0D}, Toplam(f, 0))
        ' The pasted line is found by its debit of 20 and given card type 2 and code K002.
        Kalem(f, Satir(v, "BANHARBORC", 20), Nothing, 2, "K002")
        ' A click on the debit header sorts the lines (blank ones first); each is saved with its own type and card.
        Dim g = f.GridControl1.Controls.OfType(Of DataGridView)().First()
        Dim r = g.GetCellDisplayRectangle(g.Columns.Cast(Of DataGridViewColumn)().First(Function(c) c.HeaderText = v.Columns("BANHARBORC").GetCaption()).Index, -1, False)
        Dim p = g.PointToScreen(New Point(r.X + r.Width \ 2, r.Y + r.Height \ 2))
        Elle($"mousemove {p.X} {p.Y} click 1")
        ' After sorting, the 1000 line is the last data row.
        Assert.Equal("1000", Sayi(Hucre(f, v.DataRowCount - 1, "BANHARBORC")))
        Kaydet(f)
        ' Lines are saved in the sorted order. The pasted line keeps its own operation code (HAV)
        ' instead of the other line's (YAT).
        Assert.Equal({"K002 HAV 2 20", "K001 YAT 2 1000"}, Kalemler(f.txtbanfisrefno.Text).Rows.Cast(Of DataRow).Select(Function(h) String.Join(" ", h("BANHARKARKOD"), h("BANHARISTIPKOD"), h("BANHARKARTIP"), Sayi(h("BANHARTUTAR")))))
    End Sub

    <Fact>
    Public Sub Kalem_DisardanAlinanSatirlarKartBilgisiyleKaydedilir()
        Dim f = YeniFis(2)
        Banka(f, "A")
        ' Row 2 is focused before the import.
        f.GridViewBankaFisKalemleri.FocusedRowHandle = 2
        Dim yol = IO.Path.Combine(IO.Path.GetTempPath(), "bftest-disardan.csv")
        ' A semicolon-separated file with a header row and two lines.
        IO.File.WriteAllText(yol, "İşlem Cinsi;Kart Tipi;Kart Kodu;Borç Tutarı" & vbCrLf & "2;2;K002;15" & vbCrLf & "2;2;K003;25" & vbCrLf)
        ' The import handler points the dialog at the file and runs it.
        Ortam.Acilinca(Of ObredexForms.FrmImports)(Sub(d)
                                                       d.txtDosya.Text = yol
                                                       d.btnIslem.PerformClick()
                                                   End Sub)
        f.btnDisardanAl.PerformClick()
        Kaydet(f)
        ' The imported lines pick up name and ledger code from each card.
        Assert.Equal({"K002 Şube Kasası 100 02 15", "K003 Döviz Kasası 100 03 25"},
                     Kalemler(f.txtbanfisrefno.Text).Rows.Cast(Of DataRow).Select(Function(h) String.Join(" ", h("BANHARKARKOD"), h("BANHARKARUNVAN"), h("BANHARKARMUHKOD"), Sayi(h("BANHARTUTAR")))))
    End Sub

    '---- the rules the save rests on ----

    <Fact>
    Public Sub Kaydet_EksikVeHataliBilgideKendiMesajiylaDurur()
        HesapEkle("K", "Bftest Kapalı", 0)
        Dim f = YeniFis(2)
        ' Each attempt expects exactly one message and no save question, so these checks run
        ' before the confirmation.
        Dim dene = Sub(mesaj As String)
                       Kaydet(f)
                       Assert.Equal({mesaj}, Messages.Gecmis)
                   End Sub
        ' The line has an amount but no type, and there is no account, so the first failure is the
        ' missing account.
        Kalem(f, 0, Nothing, 2, "K001", 10D)
        dene("Banka Hesap Kodu Belirtilmemiş ...")
        Banka(f, "A")
        ' A date in a closed period fails, and the message carries it as "01.06.1999".
        f.txtbanfistar.EditValue = #6/1/1999#
        dene("Fiş Tarihi Açık Bir Döneme Ait Değil ..." & vbNewLine & "01.06.1999")
        f.txtbanfistar.EditValue = Today
        dene("Lütfen İşlem Cinsi Seçiniz ...")
        ' With the type set, a debit of 0 triggers the amount check.
        Kalem(f, 0, 2, Nothing, Nothing, 0D)
        dene("Lütfen Tutar Girişi Yapınız ...")
        Kalem(f, 0, Nothing, Nothing, Nothing, 10D)
        ' A document date after the voucher date is refused; it is then set back to today.
        f.GridViewBankaFisKalemleri.SetRowCellValue(0, "BANHARTAR", Today.AddDays(1))
        dene("Evrak Tarihi Fiş Tarihinden Büyük Olamaz ...")
        f.GridViewBankaFisKalemleri.SetRowCellValue(0, "BANHARTAR", Today)
        ' Account K was inserted with calFlag 0. None of the failed attempts wrote a voucher.
        Banka(f, "K")
        dene("Banka Hesabı Çalışma Durumu Kapalı ...")
        Assert.Equal(0, Fisler().Rows.Count)
        Banka(f, "A")
        Kaydet(f)
        Assert.Equal({Msg.AskSave, Msg.Saved}, Messages.Gecmis)
        ' A voucher another module wrote keeps its source when opened (as the lists open it) and is not saved here.
        Ortam.Calistir("UPDATE " & S & "..BANKAFIS SET BANFISKAYNAK=@M WHERE BANFISREFNO=@R", "@M", CInt(Moduller.Muhasebe), "@R", CInt(f.txtbanfisrefno.Text))
        Dim g As New FrmBankaFis
        g.eski_banka_fisi(f.txtbanfisrefno.Text)
        g.Show()
        Assert.Equal(CInt(Moduller.Muhasebe), CInt(g.txtbanfiskaynak.EditValue))
        Kaydet(g)
        Assert.Equal({"Kaynak Modül Banka Değil ..."}, Messages.Gecmis)
    End Sub

    <Fact>
    Public Sub Kalemler_BorcAlacakBirbiriniSifirlar_ToplamlarParaBirimineGore()
        Dim f = YeniFis(2)
        Banka(f, "A")
        Kalem(f, 0, 2, 2, "K001", 100D)
        ' Entering a credit clears the debit, and a later debit clears the credit.
        Kalem(f, 0, Nothing, Nothing, Nothing, Nothing, 40D)
        Assert.Equal({0D, 40D}, {CDec(Hucre(f, 0, "BANHARBORC")), CDec(Hucre(f, 0, "BANHARALACAK"))})
        Kalem(f, 0, Nothing, Nothing, Nothing, 60D)
        Assert.Equal({60D, 0D}, {CDec(Hucre(f, 0, "BANHARBORC")), CDec(Hucre(f, 0, "BANHARALACAK"))})
        ' Row 1 is a 320 TL credit carrying USD 10 at rate 32.
        Kalem(f, 1, 2, 2, "K003", Nothing, 320D)
        f.GridViewBankaFisKalemleri.SetRowCellValue(1, "BANHARDOVKOD", "USD")
        f.GridViewBankaFisKalemleri.SetRowCellValue(1, "BANHARDOVKUR", 32D)
        f.GridViewBankaFisKalemleri.SetRowCellValue(1, "BANHARDOVTUTAR", 10D)
        ' TL totals {60, 320}; foreign totals {0, 10}.
        Assert.Equal({60D, 320D}, Toplam(f, 0))
        Assert.Equal({0D, 10D}, Toplam(f, 1))
        Kaydet(f)
        Dim r = Fisler().Rows(0)
        ' The header stores the same four totals, and the balance is 60 - 320 = -260.
        Assert.Equal({60D, 320D, 0D, 10D}, {"BANFISBORCTOP", "BANFISALACAKTOP", "BANFISDOVBORCTOP", "BANFISDOVALACAKTOP"}.Select(Function(a) CDec(r(a))))
        Assert.Equal(-260D, Bakiye("A"))
    End Sub

End Class
