Imports ObredexCommon
Imports ObredexCommon.Obredex.Editors
Imports DravaLin

''' <summary>Test rows shared by the bank, branch and account tests.</summary>
Friend Module BankaAdim

    ''' <summary>
    ''' Calls Ortam.Kur before reading Islemler.MasterName, so the database name is set even when a
    ''' test touches the database before opening any form. Every SQL string below puts this name in
    ''' front of the table, as in M..BANKTAN.
    ''' </summary>
    Public ReadOnly Property M As String
        Get
            Ortam.Kur()
            Return Islemler.MasterName
        End Get
    End Property

    Public Sub BankaEkle(kod As String, ad As String)
        ' Only the database name is joined into the text. The code and name go in as @K and @A,
        ' and the three description columns are written as empty strings.
        Ortam.Calistir("INSERT INTO " & M & "..BANKTAN (BANKNO, BANKADI, BANKACIKLAMA1, BANKACIKLAMA2, BANKACIKLAMA3) VALUES (@K, @A, '', '', '')", "@K", kod, "@A", ad)
    End Sub

    Public Function Banka(kod As String) As DataTable
        Return Ortam.Sorgu("SELECT * FROM " & M & "..BANKTAN WHERE BANKNO=@K", "@K", kod)
    End Function

    ''' <summary>Deletes the test rows: banks and branches whose code starts with the prefix, and banks named Jbtest...</summary>
    Public Sub Temizle(onek As String)
        ' Appends % to the prefix, so "ZZJB" matches ZZJB1, ZZJB2 and ZZJBYOK. Branch rows go
        ' first, whether their own code or their bank code matches.
        Ortam.Calistir("DELETE FROM " & M & "..BANKSUBETAN WHERE BANSUBNO LIKE @K OR BANSUBBANKANO LIKE @K", "@K", onek & "%")
        ' Also removes banks named Jbtest..., whatever their code. This catches a row saved
        ' without the test prefix.
        Ortam.Calistir("DELETE FROM " & M & "..BANKTAN WHERE BANKNO LIKE @K OR BANKADI LIKE @A", "@K", onek & "%", "@A", "Jbtest%")
    End Sub

End Module

''' <summary>The bank card and the bank picker.</summary>
Public Class BankaTests
    Implements IDisposable

    ''' <summary>
    ''' Prefix for every test bank code. The constructor and Dispose both delete by it, so a test's
    ''' rows do not leak into the next test.
    ''' </summary>
    Const Onek As String = "ZZJB"
    Private ReadOnly Msg As New Messages()

    ''' <summary>
    ''' xUnit builds a new instance for each test. The constructor clears queued answers and message
    ''' history, then removes rows left by an earlier run that failed.
    ''' </summary>
    Public Sub New()
        Ortam.Kur()
        Yanitla()
        Temizle(Onek)
    End Sub

    ''' <summary>
    ''' Closes the program's forms first, answering Yes to any close question, and only then deletes
    ''' the rows.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        HepsiniKapat()
        Temizle(Onek)
    End Sub

    <Fact>
    Public Sub YeniBanka_MenudenAcilipKaydedilir()
        Dim f = MenudenAc(Of FrmTanimBanka)("Bankalar")
        f.txtBankaKodu.Text = Onek & "1"
        f.txtBankaAdi.Text = "Jbtest Bankası"
        f.txtaciklama1.Text = "Açıklama 1"
        ' Queues one Yes for the save question, so the history holds exactly the question and then
        ' the saved notice.
        Yanitla(True)
        f.btnKaydet.PerformClick()
        Dim r = Banka(Onek & "1")
        Assert.Equal(1, r.Rows.Count)
        Assert.Equal("Jbtest Bankası", r.Rows(0)("BANKADI").ToString.Trim)
        Assert.Equal("Açıklama 1", r.Rows(0)("BANKACIKLAMA1").ToString.Trim)
        Assert.Equal({Msg.AskSave, Msg.Saved}, Messages.Gecmis)
        ' After saving, the card counts as existing, and its code box is locked.
        Assert.Equal("Eski Kart", f.durum.Text)
        Assert.True(f.txtBankaKodu.ReadOnly)
    End Sub

    <Fact>
    Public Sub BankaListesi_YildizliSuzgecVeEnterIleSecilir()
        BankaEkle(Onek & "1", "Jbtest Alfa")
        BankaEkle(Onek & "2", "Jbtest Beta")
        Dim f = MenudenAc(Of FrmTanimBanka)("Bankalar")
        Dim satir = -1
        ' Registered before the click, because btnListe shows the picker modally. The timer then
        ' fires inside that dialog's loop.
        Ortam.Acilinca(Of FrmListBanka)(Sub(l)
                                            l.txtAra.Text = "jbt*beta"
                                            ' The star acts as a wildcard: "jbt*beta" must leave
                                            ' only one of the two Jbtest rows.
                                            satir = l.GridViewBankaListesi.DataRowCount
                                            l.GridViewBankaListesi.FocusedRowHandle = 0
                                            Tus(l.GridControl1, Keys.Enter)
                                        End Sub)
        f.btnListe.PerformClick()
        Assert.Equal(1, satir)
        Assert.Equal(Onek & "2", f.txtBankaKodu.Text)
        Assert.Equal("Jbtest Beta", f.txtBankaAdi.Text)
        Assert.Equal("Eski Kart", f.durum.Text)
    End Sub

    <Fact>
    Public Sub Kaydet_VarOlanKartiGunceller_KaydetYeniBosKartAcar()
        BankaEkle(Onek & "1", "Eski Ad")
        Dim f = MenudenAc(Of FrmTanimBanka)("Bankalar")
        ' Eski loads the existing card by code, so the save below is an update and not an insert.
        f.Eski(Onek & "1")
        f.txtBankaAdi.Text = "Yeni Ad"
        Yanitla(True)
        ' KaydetYeni saves and then resets the card. The status turns to "Yeni Kart", and the code
        ' box is empty and editable again.
        f.btnKaydetYeni.PerformClick()
        Dim r = Banka(Onek & "1")
        Assert.Equal(1, r.Rows.Count)
        Assert.Equal("Yeni Ad", r.Rows(0)("BANKADI").ToString.Trim)
        Assert.Equal({Msg.AskSave, Msg.Saved}, Messages.Gecmis)
        Assert.Equal("Yeni Kart", f.durum.Text)
        Assert.Equal("", f.txtBankaKodu.Text)
        Assert.False(f.txtBankaKodu.ReadOnly)
    End Sub

    <Fact>
    Public Sub Kaydet_BosKodUyarirVeKaydetmez()
        Dim f = MenudenAc(Of FrmTanimBanka)("Bankalar")
        f.txtBankaAdi.Text = "Jbtest Kodsuz"
        Yanitla(True)
        f.btnKaydet.PerformClick()
        ' With no code, only the warning appears. The queued Yes is never used, and no row is
        ' written.
        Assert.Equal({"Lütfen Banka Kodu Giriniz ..."}, Messages.Gecmis)
        Assert.Equal(0, Ortam.Sorgu("SELECT * FROM " & M & "..BANKTAN WHERE BANKADI=@A", "@A", "Jbtest Kodsuz").Rows.Count)
        Assert.Equal("Yeni Kart", f.durum.Text)
    End Sub

    <Fact>
    Public Sub Sil_IkiSoruylaSiler()
        BankaEkle(Onek & "1", "Jbtest Silinecek")
        Dim f = MenudenAc(Of FrmTanimBanka)("Bankalar")
        f.Eski(Onek & "1")
        ' First run: No to the delete question keeps the row.
        Yanitla(False)
        f.btnSil.PerformClick()
        Assert.Equal(1, Banka(Onek & "1").Rows.Count)
        ' Second run: Yes to delete, then Yes to the interrupt question, stops the delete. The
        ' card stays loaded.
        Yanitla(True, True)
        f.btnSil.PerformClick()
        Assert.Equal(1, Banka(Onek & "1").Rows.Count)
        Assert.Equal("Eski Kart", f.durum.Text)
        ' Third run: Yes, then No, deletes the row. Yanitla cleared the history, so it holds only
        ' this run's three texts.
        Yanitla(True, False)
        f.btnSil.PerformClick()
        Assert.Equal(0, Banka(Onek & "1").Rows.Count)
        Assert.Equal({Msg.AskDelete, "İşlemi Kesmek İster Misiniz ...", Msg.Deleted}, Messages.Gecmis)
        Assert.Equal("Yeni Kart", f.durum.Text)
        Assert.Equal("", f.txtBankaKodu.Text)
    End Sub

    <Fact>
    Public Sub Gezinme_SonrakiVeSonKenardaDurur()
        BankaEkle(Onek & "1", "Jbtest Alfa")
        BankaEkle(Onek & "2", "Jbtest Beta")
        Dim f = MenudenAc(Of FrmTanimBanka)("Bankalar")
        f.Eski(Onek & "1")
        ' Relies on ZZJB2 being the last code in the table. A further Next shows "not found" and
        ' leaves the card unchanged.
        f.btnSonraki.PerformClick()
        Assert.Equal(Onek & "2", f.txtBankaKodu.Text)
        Yanitla()
        f.btnSonraki.PerformClick()
        Assert.Equal({"Banka Kartı Bulunamadı ..."}, Messages.Gecmis)
        Assert.Equal(Onek & "2", f.txtBankaKodu.Text)
        ' The first card must be some other bank, so Previous from it again shows "not found".
        f.btnIlk.PerformClick()
        Dim ilk = f.txtBankaKodu.Text
        Assert.NotEqual(Onek & "2", ilk)
        Yanitla()
        f.btnOnceki.PerformClick()
        Assert.Equal({"Banka Kartı Bulunamadı ..."}, Messages.Gecmis)
        Assert.Equal(ilk, f.txtBankaKodu.Text)
        f.btnSon.PerformClick()
        Assert.Equal(Onek & "2", f.txtBankaKodu.Text)
        f.btnOnceki.PerformClick()
        Assert.Equal(Onek & "1", f.txtBankaKodu.Text)
    End Sub

    <Fact>
    Public Sub KodArama_TekEslesmeAcar_CokVeyaSifirEslesmeListeyeGider()
        BankaEkle(Onek & "1", "Jbtest Alfa")
        BankaEkle(Onek & "2", "Jbtest Beta")
        Dim f = MenudenAc(Of FrmTanimBanka)("Bankalar")
        f.txtBankaKodu.Text = Onek & "1"
        ' An exact code followed by Enter opens the card directly, without the list.
        Tus(f.txtBankaKodu, Keys.Enter)
        Assert.Equal("Jbtest Alfa", f.txtBankaAdi.Text)
        Assert.Equal("Eski Kart", f.durum.Text)

        ' "jbtest" matches both test names and gives 2 rows, while ZZJBYOK matches none and gives
        ' 0. Either way the list opens filtered by the typed text.
        For Each aranan In {"jbtest", Onek & "YOK"}
            ' Resets the card between rounds, so each search starts from a blank new card.
            f.btnYeni.PerformClick()
            f.txtBankaKodu.Text = aranan
            Dim ara = "", satir = -1
            Ortam.Acilinca(Of FrmListBanka)(Sub(l)
                                                ara = l.txtAra.Text
                                                satir = l.GridViewBankaListesi.DataRowCount
                                                ' Escape closes the list without picking, so the
                                                ' card stays new and blank.
                                                Tus(l.GridControl1, Keys.Escape)
                                            End Sub)
            Tus(f.txtBankaKodu, Keys.Enter)
            Assert.Equal(aranan, ara)
            Assert.Equal(If(aranan = "jbtest", 2, 0), satir)
            Assert.Equal("Yeni Kart", f.durum.Text)
            Assert.Equal("", f.txtBankaAdi.Text)
        Next
    End Sub

    <Fact>
    Public Sub KodDugmesi_CiftTiklananBankayiAcar_KaydedilmemisDegisiklikteSorar()
        BankaEkle(Onek & "1", "Jbtest Alfa")
        Dim f = MenudenAc(Of FrmTanimBanka)("Bankalar")
        f.txtBankaAdi.Text = "Jbtest Yarım"
        ' Both rounds start with unsaved changes, so picking asks AskAdd. No keeps the half-typed
        ' name, and Yes loads Alfa.
        For Each evet In {False, True}
            Ortam.Acilinca(Of FrmListBanka)(Sub(l)
                                                l.txtAra.Text = "jbtest alfa"
                                                l.GridViewBankaListesi.FocusedRowHandle = 0
                                                ' Raises the grid's protected OnDoubleClick through
                                                ' reflection, as a mouse double-click would.
                                                Olay(l.GridControl1, "OnDoubleClick", EventArgs.Empty)
                                            End Sub)
            Yanitla(evet)
            Dugme(f.txtBankaKodu)
            Assert.Equal({Msg.AskAdd}, Messages.Gecmis)
            Assert.Equal(If(evet, "Jbtest Alfa", "Jbtest Yarım"), f.txtBankaAdi.Text)
        Next
        Assert.Equal(Onek & "1", f.txtBankaKodu.Text)
        Assert.Equal("Eski Kart", f.durum.Text)
    End Sub

    <Fact>
    Public Sub BankaListesi_OklarBastanSonaDoner_DisaVerAcilir()
        BankaEkle(Onek & "1", "Jbtest Alfa")
        BankaEkle(Onek & "2", "Jbtest Beta")
        ' Opened directly and not modally, so the test drives it without a timer.
        Using l As New FrmListBanka
            l.Show()
            l.txtAra.Text = "jbtest"
            Dim g = l.GridViewBankaListesi
            Assert.Equal(2, g.DataRowCount)
            g.FocusedRowHandle = 0
            ' Up from row 0 wraps to the last row (1), and Down from there wraps back to 0.
            Tus(l.GridControl1, Keys.Up)
            Assert.Equal(1, g.FocusedRowHandle)
            Tus(l.GridControl1, Keys.Down)
            Assert.Equal(0, g.FocusedRowHandle)
            Dim acildi = False
            Ortam.Acilinca(Of ObredexForms.FrmExport)(Sub(x)
                                                          acildi = True
                                                          x.Close()
                                                      End Sub)
            ' The first header button of GroupControl2 opens the export form, which the timer
            ' closes.
            l.GroupControl2.PerformClick(l.GroupControl2.CustomHeaderButtons(0))
            Assert.True(acildi)
        End Using
    End Sub

    <Fact>
    Public Sub Kapat_KaydedilmemisDegisiklikteSorar()
        Dim f = MenudenAc(Of FrmTanimBanka)("Bankalar")
        f.txtBankaAdi.Text = "Jbtest Yarım"
        ' No to the close question keeps the form visible. The second Close, answered Yes, hides
        ' it.
        Yanitla(False)
        f.Close()
        Assert.Equal({Msg.AskClose}, Messages.Gecmis)
        Assert.True(f.Visible)
        Yanitla(True)
        f.Close()
        Assert.False(f.Visible)
    End Sub

End Class
