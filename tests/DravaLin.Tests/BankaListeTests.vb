Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexCommon.Obredex.Data.Eta.Manage
Imports ObredexCommon.Obredex.Data.Eta.Models.ModelBankaGrup
Imports ObredexCommon.Obredex.Editors
Imports DravaLin

''' <summary>The voucher list, the movement list and the account statement, from the main menu.</summary>
Public Class BankaListeTests
    Implements IDisposable

    ''' <summary>
    ''' Every account code this class creates starts with this prefix, and Temizle deletes by it.
    ''' </summary>
    Const Onek As String = "ZZJL"
    ''' <summary>
    ''' Set in the constructor only after Ortam.Kur has run, then used as the database part of every
    ''' database..table name.
    ''' </summary>
    Private ReadOnly S As String

    Public Sub New()
        Ortam.Kur()
        S = Islemler.SirketName
        Yanitla()
        Temizle()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        HepsiniKapat()
        Temizle()
    End Sub

    ''' <summary>
    ''' The cash vouchers and log rows tied to a bank voucher are deleted first, because they are
    ''' found through a subquery on BANKAFIS that only returns ref numbers while those vouchers
    ''' still exist. Movements, vouchers, balance rows and accounts are then deleted by the prefix.
    ''' </summary>
    Private Sub Temizle()
        Dim refler = "(SELECT BANFISREFNO FROM " & S & "..BANKAFIS WHERE BANFISHESKOD LIKE @K)"
        For Each t In {"KASAFIS WHERE KASFISKAYNAK=@M AND KASFISKAYREFNO", "SIRKETLOG WHERE SIRLOGMODUL=@M AND SIRLOGKYTREFNO"}
            Ortam.Calistir("DELETE FROM " & S & ".." & t & " IN " & refler, "@K", Onek & "%", "@M", CInt(Obredex.Enums.Moduller.Banka))
        Next
        Ortam.Calistir("DELETE FROM " & S & "..BANKAHAR WHERE BANHARHESKOD LIKE @K", "@K", Onek & "%")
        Ortam.Calistir("DELETE FROM " & S & "..BANKAFIS WHERE BANFISHESKOD LIKE @K", "@K", Onek & "%")
        Ortam.Calistir("DELETE FROM " & S & "..BANKHESMIZDEGER WHERE BANHESKOD LIKE @K", "@K", Onek & "%")
        Ortam.Calistir("DELETE FROM " & S & "..BANKHESAP WHERE BANHESKOD LIKE @K", "@K", Onek & "%")
    End Sub

    ''' <summary>
    ''' BANHESCALFLAG is set to 1 on every account created here, and the name is the code followed
    ''' by " Hesabı".
    ''' </summary>
    Private Sub Hesap(kod As String)
        Ortam.Calistir("INSERT INTO " & S & "..BANKHESAP (BANHESKOD, BANHESADI, BANHESCALFLAG) VALUES (@K, @A, 1)", "@K", kod, "@A", kod & " Hesabı")
    End Sub

    ''' <summary>Saves a deposit voucher (type 2) through the vendor writer, as the voucher's save does; lines are (date, flag, amount).</summary>
    Private Function Fis(kod As String, ParamArray satirlar() As Object) As Integer
        ' All unused dates on the voucher and its lines are set to this one fixed date.
        Dim bos = #1900-01-01#
        Dim f As New BANKAFIS With {.BANFISTIPI = 2, .BANFISTAR = CDate(satirlar(0)), .BANFISHESKOD = kod, .BANFISHESADI = kod & " Hesabı", .BANFISKAYNAK = CInt(Obredex.Enums.Moduller.Banka),
                                    .BANFISDOVTAR = bos, .BANFISHAZTAR = bos, .BANFISKONTTAR = bos, .BANFISONAYTAR = bos}
        For i = 0 To satirlar.Length - 1 Step 3
            f.BANKAHAREKET.Add(New BANKAHAR With {.BANHARTAR = CDate(satirlar(i)), .BANHARVALORTAR = bos, .BANHARVADETAR = bos, .BANHARGCFLAG = CInt(satirlar(i + 1)), .BANHARBORC = If(CInt(satirlar(i + 1)) = Obredex.Enums.Eta.GcflagMuh.Borç, CDec(satirlar(i + 2)), 0D),
                               .BANHARALACAK = If(CInt(satirlar(i + 1)) = Obredex.Enums.Eta.GcflagMuh.Alacak, CDec(satirlar(i + 2)), 0D), .BANHARHESKOD = kod, .BANHARACIKLAMA = "satır " & (i \ 3 + 1)})
        Next
        f.BANFISBORCTOP = f.BANKAHAREKET.Sum(Function(h) h.BANHARBORC) : f.BANFISALACAKTOP = f.BANKAHAREKET.Sum(Function(h) h.BANHARALACAK)
        ' A new connection is built from the app's connection string, so the commit here does not
        ' depend on the app's own command.
        Using cn As New SqlConnection(Islemler.Command.Connection.ConnectionString)
            cn.Open()
            Dim tr = cn.BeginTransaction()
            Dim sonuc = New ManageBanka(New SqlCommand With {.Connection = cn, .Transaction = tr}, Islemler.MasterName, Islemler.KulKod).InsertBankaFis(New List(Of BANKAFIS) From {f})
            tr.Commit()
            Return sonuc(0).RefNo
        End Using
    End Function

    ''' <summary>Focuses the grid row whose column holds the value; returns its handle.</summary>
    Private Shared Function Odakla(v As DevExpress.XtraGrid.Views.Grid.GridView, alan As String, deger As Object) As Integer
        Dim h = Satir(v, alan, deger)
        If h >= 0 Then v.FocusedRowHandle = h : Ortam.Bekle(20)
        Return h
    End Function

    ''' <summary>Opens the voucher the action shows modally and returns its ref no.</summary>
    Private Shared Function AcilanFis(eylem As Action) As String
        Dim no = ""
        Ortam.Acilinca(Of FrmBankaFis)(Sub(b)
                                           no = b.txtbanfisrefno.Text
                                           b.Close()
                                       End Sub)
        eylem()
        Ortam.Bekle(200)
        Return no
    End Function

    ''' <summary>Fills the new voucher as the user does (bank code + Enter, one cash line per amount) and saves it.</summary>
    Private Shared Sub FormdaKaydet(b As FrmBankaFis, kod As String, ParamArray borc() As Decimal)
        b.txtbanfiskod.Text = kod
        Tus(b.txtbanfiskod, Keys.Enter)
        Dim v = b.GridViewBankaFisKalemleri
        For i = 0 To borc.Length - 1
            v.FocusedRowHandle = i
            For Each h In {({"BANHARISTIPNO", 2}), ({"BANHARKARTIP", 2}), ({"BANHARKARKOD", "K00" & (i + 1)}), ({"BANHARBORC", borc(i)})}
                v.SetRowCellValue(i, CStr(h(0)), h(1))
            Next
        Next
        Yanitla(True)
        b.btnKaydet.PerformClick()
        Ortam.Bekle(50)
    End Sub

    <Fact>
    Public Sub FisListesi_YeniFisListedeSatirlariVeEkleyeniyleGorunurVeAcilir()
        Dim kod = Onek & "1"
        Hesap(kod)
        Dim f = MenudenAc(Of FrmListBankaFis)("Banka Fişleri")
        Dim refno = ""
        TipSecilince(2)
        Ortam.Acilinca(Of FrmBankaFis)(Sub(b)
                                           FormdaKaydet(b, kod, 750D, 250D)
                                           refno = b.txtbanfisrefno.Text
                                           b.Close()
                                       End Sub)
        f.btnYeniBankaFis.PerformClick()
        Assert.NotEqual("", refno)
        f.btnYenile.PerformClick()
        Dim v = f.gridViewFisListesi
        Assert.True(Odakla(v, "REFNO", refno) >= 0, "voucher not in the list")
        Assert.Equal({Islemler.KulKod, "1000.00"}, {v.GetFocusedRowCellValue("EKLEYEN").ToString.Trim, CDec(v.GetFocusedRowCellValue("BANFISBORCTOP")).ToString("0.00", Globalization.CultureInfo.InvariantCulture)})
        Dim k = f.GridViewKalemListesi
        Assert.Equal({"K001 750", "K002 250"}, Enumerable.Range(0, k.DataRowCount).Select(Function(h) k.GetRowCellValue(h, "BANHARKARKOD").ToString & " " & CDec(k.GetRowCellValue(h, "BORC")).ToString("0.##")))
        Assert.Equal(refno, AcilanFis(Sub() f.btnDuzenle.PerformClick()))
        ' The voucher's list button (F7) picks from the same list, also a voucher whose type has no row.
        f.Close()
        ' The type is changed straight in the table after the list form is closed, so only the
        ' picker opened next sees the new value.
        Ortam.Calistir("UPDATE " & S & "..BANKAFIS SET BANFISTIPI=99 WHERE BANFISREFNO=@R", "@R", CInt(refno))
        Dim secilen = 0
        Ortam.Acilinca(Of FrmListBankaFis)(Sub(l)
                                               Odakla(l.gridViewFisListesi, "REFNO", refno)
                                               Tus(l.GridControl1, Keys.Enter)
                                               ' If Enter selects nothing, secilen stays 0 and the
                                               ' final assertion fails instead of the test hanging
                                               ' on an open list.
                                               If l.Result.Count = 0 Then l.Close() Else secilen = l.Result(0).RefNo
                                           End Sub)
        TipSecilince(2)
        MenudenAc(Of FrmBankaFis)("Yeni Banka Fişi").btnListe.PerformClick()
        Assert.Equal(CInt(refno), secilen)
    End Sub

    <Fact>
    Public Sub HareketListesi_YeniFisinSatirlariGorunurVeFisiAcilir()
        Dim kod = Onek & "2"
        Hesap(kod)
        Dim f = MenudenAc(Of FrmListBankaHar)("Banka Hareketleri")
        TipSecilince(2)
        f.btnYeniBankaFisi.PerformClick()
        Ortam.Bekle(200)
        Dim b = Application.OpenForms.OfType(Of FrmBankaFis)().Last()
        FormdaKaydet(b, kod, 120D, 80D)
        Dim refno = CInt(b.txtbanfisrefno.Text)
        f.btnYenile.PerformClick()
        Dim v = f.GridViewBankaFisKalemListesi
        Dim satirlar = Enumerable.Range(0, v.DataRowCount).Where(Function(h) v.GetRowCellValue(h, "BANHARHESKOD").ToString = kod).OrderBy(Function(h) CInt(v.GetRowCellValue(h, "BANHARSIRANO"))).ToList
        Assert.Equal({"120 1 YATAN", "80 1 YATAN"}, satirlar.Select(Function(h) CDec(v.GetRowCellValue(h, "BANHARTUTAR")).ToString("0.##") & " " & v.GetRowCellValue(h, "BANHARGCFLAG").ToString & " " & v.GetRowCellValue(h, "BANHARTIPI2").ToString))
        Assert.All(satirlar, Sub(h) Assert.Equal(refno, CInt(v.GetRowCellValue(h, "BANHARREFNO"))))
        b.Close()
        v.FocusedRowHandle = satirlar(1)
        Assert.Equal(CStr(refno), AcilanFis(Sub() Olay(f.GridControl1, "OnDoubleClick", EventArgs.Empty)))
    End Sub

    <Fact>
    Public Sub Ekstre_NakliYekunVeYuruyenBakiye()
        Dim kod = Onek & "3"
        Hesap(kod)
        Fis(kod, #2025-12-20#, 1, 1500D, #2025-12-28#, 2, 500D)
        Dim r1 = Fis(kod, #2026-02-10#, 1, 200D)
        Fis(kod, #2026-03-01#, 2, 300D)
        Dim f = MenudenAc(Of FrmBankaEkstre)("Banka Ekstresi")
        f.txtbankod.Text = kod
        f.txtilktar.EditValue = #2026-01-01#
        f.txtsontar.EditValue = #2026-12-31#
        f.btnListele.PerformClick()
        Dim v = f.GridViewBankaEkstre
        Assert.Equal(3, v.DataRowCount)
        Assert.Equal("Nakli Yekün", v.GetRowCellValue(0, "BANHARTAR").ToString)
        Assert.Equal({1500D, 500D}, {CDec(v.GetRowCellValue(0, "BORC")), CDec(v.GetRowCellValue(0, "ALACAK"))})
        ' BAKIYE on each row is the running balance, starting from the carried row's net.
        Assert.Equal({1000D, 1200D, 900D}, Enumerable.Range(0, 3).Select(Function(h) CDec(v.GetRowCellValue(h, "BAKIYE"))).ToArray)
        ' A row's voucher opens (modeless); the print button shows a preview.
        v.FocusedRowHandle = 1
        Olay(f.GridControl1, "OnDoubleClick", EventArgs.Empty)
        Assert.Contains(Application.OpenForms.OfType(Of FrmBankaFis)(), Function(b) b.txtbanfisrefno.Text = CStr(r1))
        Dim onizleme = False
        Ortam.Acilinca(Of PrintPreviewDialog)(Sub(d)
                                                  onizleme = True
                                                  d.Close()
                                              End Sub)
        f.btnYazdir.PerformClick()
        Assert.True(onizleme, "no print preview")
        ' A voucher saved with the form's default date (now) is in a statement that ends today.
        TipSecilince(2)
        FormdaKaydet(MenudenAc(Of FrmBankaFis)("Yeni Banka Fişi"), kod, 300D)
        f.txtilktar.EditValue = Today
        f.txtsontar.EditValue = Today
        f.btnListele.PerformClick()
        ' With a one-day range of today, every earlier line is carried forward to a net of 900,
        ' and the 300 voucher saved through the form today brings the balance to 1200.
        Assert.Equal({900D, 1200D}, Enumerable.Range(0, v.DataRowCount).Select(Function(h) CDec(v.GetRowCellValue(h, "BAKIYE"))).ToArray)
    End Sub

    <Fact>
    Public Sub Ekstre_KodVeTarihsizMesajVerir_TemizleKoduSiler()
        Dim f = MenudenAc(Of FrmBankaEkstre)("Banka Ekstresi")
        f.btnListele.PerformClick()
        f.txtbankod.Text = Onek & "9"
        f.txtilktar.EditValue = Nothing
        f.btnListele.PerformClick()
        f.txtilktar.EditValue = #2026-01-01#
        f.txtsontar.EditValue = Nothing
        f.btnListele.PerformClick()
        f.txtsontar.Text = "31.02.2026"   ' no such day: the error is shown
        f.btnListele.PerformClick()
        f.btnTemizle.PerformClick()
        f.btnListele.PerformClick()
        Assert.Equal({"Lütfen Banka Seçiniz ...", "Lütfen İlk Tarih Giriniz ...", "Lütfen Son Tarih Giriniz ...", "Lütfen Banka Seçiniz ..."}, Messages.Gecmis.Where(Function(m) m.StartsWith("Lütfen")))
        Assert.Equal(5, Messages.Gecmis.Count)
        Assert.Equal(0, f.GridViewBankaEkstre.DataRowCount)
    End Sub

    <Fact>
    Public Sub SeciliBankayaYeniFis_OBankaylaAcilir()
        Dim kod = Onek & "4"
        Hesap(kod)
        Fis(kod, #2026-05-05#, 1, 10D)
        ' The functions return Object, so PerformClick below is a late-bound call on the button.
        For Each ac In {Function() As Object
                            Dim l = MenudenAc(Of FrmListBankaFis)("Banka Fişleri")
                            Odakla(l.gridViewFisListesi, "BANFISHESKOD", kod)
                            Return l.btnSeciliBankayaYeniFis
                        End Function,
                        Function() As Object
                            Dim l = MenudenAc(Of FrmListBankaHar)("Banka Hareketleri")
                            Odakla(l.GridViewBankaFisKalemListesi, "BANHARHESKOD", kod)
                            Return l.btnSeciliBankayaYeniFis
                        End Function}
            Dim dugme = ac()
            TipSecilince(2)
            dugme.PerformClick()
            Ortam.Bekle(300)
            Dim b = Application.OpenForms.OfType(Of FrmBankaFis)().LastOrDefault()
            Assert.NotNull(b)
            Assert.Equal(kod, b.txtbanfiskod.Text)
            ' Forms are closed between rounds, so LastOrDefault in the next round finds only the
            ' voucher that round opened.
            HepsiniKapat()
        Next
    End Sub

End Class
