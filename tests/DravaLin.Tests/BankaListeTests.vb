Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexCommon.Obredex.Data.Eta.Manage
Imports ObredexCommon.Obredex.Data.Eta.Models.ModelBankaGrup
Imports ObredexCommon.Obredex.Editors
Imports DravaLin

''' <summary>J12 (voucher list), J13 (movement list) and J14 (account statement), from the main menu.</summary>
Public Class BankaListeTests
    Implements IDisposable

    Const Onek As String = "ZZJL"
    Private ReadOnly S As String

    Public Sub New()
        Ortam.Kur()
        S = Islemler.SirketName
        BankaAdim.Yanitla()
        Temizle()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        BankaAdim.HepsiniKapat()
        Temizle()
    End Sub

    Private Sub Temizle()
        Dim refler = "(SELECT BANFISREFNO FROM " & S & "..BANKAFIS WHERE BANFISHESKOD LIKE @K)"
        Ortam.Calistir("DELETE FROM " & S & "..SIRKETLOG WHERE SIRLOGMODUL=@M AND SIRLOGKYTREFNO IN " & refler, "@K", Onek & "%", "@M", CInt(Obredex.Enums.Moduller.Banka))
        Ortam.Calistir("DELETE FROM " & S & "..BANKAHAR WHERE BANHARHESKOD LIKE @K", "@K", Onek & "%")
        Ortam.Calistir("DELETE FROM " & S & "..BANKAFIS WHERE BANFISHESKOD LIKE @K", "@K", Onek & "%")
        Ortam.Calistir("DELETE FROM " & S & "..BANKHESMIZDEGER WHERE BANHESKOD LIKE @K", "@K", Onek & "%")
        Ortam.Calistir("DELETE FROM " & S & "..BANKHESAP WHERE BANHESKOD LIKE @K", "@K", Onek & "%")
    End Sub

    Private Sub Hesap(kod As String)
        Ortam.Calistir("INSERT INTO " & S & "..BANKHESAP (BANHESKOD, BANHESADI, BANHESCALFLAG) VALUES (@K, @A, 1)", "@K", kod, "@A", kod & " Hesabı")
    End Sub

    ''' <summary>Saves a deposit voucher (type 2) through the vendor writer, as the voucher's save does; lines are (date, flag, amount).</summary>
    Private Function Fis(kod As String, ParamArray satirlar() As Object) As Integer
        Dim bos = #1900-01-01#
        Dim f As New BANKAFIS With {.BANFISTIPI = 2, .BANFISTAR = CDate(satirlar(0)), .BANFISHESKOD = kod, .BANFISHESADI = kod & " Hesabı", .BANFISKAYNAK = CInt(Obredex.Enums.Moduller.Banka),
                                    .BANFISDOVTAR = bos, .BANFISHAZTAR = bos, .BANFISKONTTAR = bos, .BANFISONAYTAR = bos}
        For i = 0 To satirlar.Length - 1 Step 3
            f.BANKAHAREKET.Add(New BANKAHAR With {.BANHARTAR = CDate(satirlar(i)), .BANHARVALORTAR = bos, .BANHARVADETAR = bos, .BANHARGCFLAG = CInt(satirlar(i + 1)), .BANHARBORC = If(CInt(satirlar(i + 1)) = 1, CDec(satirlar(i + 2)), 0D),
                               .BANHARALACAK = If(CInt(satirlar(i + 1)) = 2, CDec(satirlar(i + 2)), 0D), .BANHARHESKOD = kod, .BANHARACIKLAMA = "satır " & (i \ 3 + 1)})
        Next
        f.BANFISBORCTOP = f.BANKAHAREKET.Sum(Function(h) h.BANHARBORC) : f.BANFISALACAKTOP = f.BANKAHAREKET.Sum(Function(h) h.BANHARALACAK)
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
        For h = 0 To v.DataRowCount - 1
            If v.GetRowCellValue(h, alan).ToString = deger.ToString Then
                v.FocusedRowHandle = h
                Ortam.Bekle(20)
                Return h
            End If
        Next
        Return -1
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

    <Fact>
    Public Sub J12_FisListesi_FisiSatirlariVeEkleyeniylePaylasirVeAcar()
        Hesap(Onek & "1")
        Dim refno = Fis(Onek & "1", #2026-03-10#, 1, 750D, #2026-03-10#, 2, 250D)
        Dim f = BankaAdim.MenudenAc(Of FrmListBankaFis)("Banka Fişleri")
        Dim v = f.gridViewFisListesi
        Assert.True(Odakla(v, "REFNO", refno) >= 0, "voucher not in the list")
        Assert.Equal(Islemler.KulKod, v.GetFocusedRowCellValue("EKLEYEN").ToString.Trim)
        Assert.Equal(750D, CDec(v.GetFocusedRowCellValue("BANFISBORCTOP")))
        Dim k = f.GridViewKalemListesi
        Assert.Equal(2, k.DataRowCount)
        Assert.Equal({750D, 0D}, {CDec(k.GetRowCellValue(0, "BORC")), CDec(k.GetRowCellValue(0, "ALACAK"))})
        Assert.Equal(250D, CDec(k.GetRowCellValue(1, "ALACAK")))
        Assert.Equal(CStr(refno), AcilanFis(Sub() f.btnDuzenle.PerformClick()))
    End Sub

    <Fact>
    Public Sub J13_HareketListesi_FisinSatirlariniGosterirVeFisiAcar()
        Hesap(Onek & "2")
        Dim refno = Fis(Onek & "2", #2026-04-02#, 1, 120D, #2026-04-03#, 2, 80D)
        Dim f = BankaAdim.MenudenAc(Of FrmListBankaHar)("Banka Hareketleri")
        Dim v = f.GridViewBankaFisKalemListesi
        Dim satirlar = Enumerable.Range(0, v.DataRowCount).Where(Function(h) v.GetRowCellValue(h, "BANHARHESKOD").ToString = Onek & "2").ToList
        Assert.Equal(2, satirlar.Count)
        Assert.Equal({120D, 80D}, satirlar.Select(Function(h) CDec(v.GetRowCellValue(h, "BANHARTUTAR"))).OrderByDescending(Function(x) x).ToArray)
        Assert.All(satirlar, Sub(h) Assert.Equal(refno, CInt(v.GetRowCellValue(h, "BANHARREFNO"))))
        v.FocusedRowHandle = satirlar(1)
        Assert.Equal(CStr(refno), AcilanFis(Sub() BankaAdim.Olay(f.GridControl1, "OnDoubleClick", EventArgs.Empty)))
    End Sub

    <Fact>
    Public Sub J14_Ekstre_NakliYekunVeYuruyenBakiye()
        Dim kod = Onek & "3"
        Hesap(kod)
        Fis(kod, #2025-12-20#, 1, 1500D, #2025-12-28#, 2, 500D)
        Dim r1 = Fis(kod, #2026-02-10#, 1, 200D)
        Fis(kod, #2026-03-01#, 2, 300D)
        Dim f = BankaAdim.MenudenAc(Of FrmBankaEkstre)("Banka Ekstresi")
        f.txtbankod.Text = kod
        f.txtilktar.EditValue = #2026-01-01#
        f.txtsontar.EditValue = #2026-12-31#
        f.btnListele.PerformClick()
        Dim v = f.GridViewBankaEkstre
        Assert.Equal(3, v.DataRowCount)
        Assert.Equal("Nakli Yekün", v.GetRowCellValue(0, "BANHARTAR").ToString)
        Assert.Equal({1500D, 500D}, {CDec(v.GetRowCellValue(0, "BORC")), CDec(v.GetRowCellValue(0, "ALACAK"))})
        Assert.Equal({1000D, 1200D, 900D}, Enumerable.Range(0, 3).Select(Function(h) CDec(v.GetRowCellValue(h, "BAKIYE"))).ToArray)
        ' A row's voucher opens (modeless); the print button shows a preview.
        v.FocusedRowHandle = 1
        BankaAdim.Olay(f.GridControl1, "OnDoubleClick", EventArgs.Empty)
        Assert.Contains(Application.OpenForms.OfType(Of FrmBankaFis)(), Function(b) b.txtbanfisrefno.Text = CStr(r1))
        Dim onizleme = False
        Ortam.Acilinca(Of PrintPreviewDialog)(Sub(d)
                                                  onizleme = True
                                                  d.Close()
                                              End Sub)
        f.btnYazdir.PerformClick()
        Assert.True(onizleme, "no print preview")
    End Sub

    <Fact>
    Public Sub J14_Ekstre_KodVeTarihsizMesajVerir_TemizleKoduSiler()
        Dim f = BankaAdim.MenudenAc(Of FrmBankaEkstre)("Banka Ekstresi")
        f.btnListele.PerformClick()
        f.txtbankod.Text = Onek & "9"
        f.txtilktar.EditValue = Nothing
        f.btnListele.PerformClick()
        f.txtilktar.EditValue = #2026-01-01#
        f.txtsontar.EditValue = Nothing
        f.btnListele.PerformClick()
        f.btnTemizle.PerformClick()
        f.btnListele.PerformClick()
        Assert.Equal({"Lütfen Banka Seçiniz ...", "Lütfen İlk Tarih Giriniz ...", "Lütfen Son Tarih Giriniz ...", "Lütfen Banka Seçiniz ..."}, Messages.Gecmis.ToArray)
        Assert.Equal(0, f.GridViewBankaEkstre.DataRowCount)
    End Sub

    <Fact>
    Public Sub J12_J13_SeciliBankayaYeniFis_OBankaylaAcilir()
        Dim kod = Onek & "4"
        Hesap(kod)
        Fis(kod, #2026-05-05#, 1, 10D)
        For Each ac In {Function() As Object
                            Dim l = BankaAdim.MenudenAc(Of FrmListBankaFis)("Banka Fişleri")
                            Odakla(l.gridViewFisListesi, "BANFISHESKOD", kod)
                            Return l.btnSeciliBankayaYeniFis
                        End Function,
                        Function() As Object
                            Dim l = BankaAdim.MenudenAc(Of FrmListBankaHar)("Banka Hareketleri")
                            Odakla(l.GridViewBankaFisKalemListesi, "BANHARHESKOD", kod)
                            Return l.btnSeciliBankayaYeniFis
                        End Function}
            Dim dugme = ac()
            Ortam.Acilinca(Of FrmBankaFisTipList)(Sub(t)
                                                      Odakla(t.GridViewFisTipListesi, "BANFTNO", 2)
                                                      BankaAdim.Tus(t.GridControl1, Keys.Enter)
                                                  End Sub)
            dugme.PerformClick()
            Ortam.Bekle(300)
            Dim b = Application.OpenForms.OfType(Of FrmBankaFis)().LastOrDefault()
            Assert.NotNull(b)
            Assert.Equal(kod, b.txtbanfiskod.Text)
            BankaAdim.HepsiniKapat()
        Next
    End Sub

End Class
