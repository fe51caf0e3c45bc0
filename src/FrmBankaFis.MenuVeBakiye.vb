' Ribbon menu handlers and balance grids for the bank voucher form. Navigation buttons find the
' first, last, next or previous stored voucher of type TipFis.BANFTNO by reference number and pass
' it to eski_banka_fisi. The reference number text decides which toolbar buttons are enabled.
' Other handlers open bank, customer, cash and statement forms, keyed by this form's text boxes or
' by the focused voucher line, some of them only after a permission check. The shared connection
' Baglan is closed and reopened before each query, and the Bekle flag makes closing and navigating
' ask for confirmation first.
Imports ObredexCommon
Imports ObredexCommon.Obredex.Data
Imports ObredexCommon.Obredex.Data.Eta
Imports ObredexCommon.Obredex.Enums
Imports ObredexCommon.Obredex.Data.Eta.Refnoer
Imports ObredexCommon.Obredex.Data.Eta.Models
Imports ObredexCommon.Obredex.Yetki
Imports ObredexCommon.Obredex.Yetki.Enums

Partial Public Class FrmBankaFis
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Disable Warning BC42105 ' Fonksiyonun tüm yol denetimleri değer döndürmüyor.


    ''' <summary>
    ''' Blank or "0" in the reference number box means no voucher is loaded, the same test
    ''' Txtbanfisrefno_TextChanged uses. Non-numeric text makes CInt throw, and Msg.Hata reports it.
    ''' </summary>
    Private Sub btnKayitBilgisi_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKayitBilgisi.ItemClick
        Try
            If txtbanfisrefno.Text.Trim = "" Or txtbanfisrefno.Text.Trim = "0" Then Return
            Dim frm_kayit As New ObredexForms.FrmKayitBilgi(Moduller.BankaFis, CInt(txtbanfisrefno.Text.Trim()), "")
            frm_kayit.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Checks an account code against MUHHESAP in the master database and returns True only for a
    ''' code that exists and has no sub-account. It reuses the caller's command and connection, so
    ''' the connection must already be open, and it overwrites CommandText. On a False result it
    ''' shows a message and focuses grid row i. Exceptions are rethrown to the caller.
    ''' </summary>
    Public Function Muhasebe_kontrol(ByVal muhkod As String, ByVal komut As SqlClient.SqlCommand, ByVal baglan As SqlClient.SqlConnection, ByVal i As Integer) As Boolean
        Dim dr As SqlClient.SqlDataReader
        Try
            ' The parameter is replaced rather than added, so the same command can be passed in
            ' again for each grid row without a duplicate-parameter error.
            If komut.Parameters.Contains("@muhkod") Then komut.Parameters.RemoveAt("@muhkod")
            komut.Parameters.AddWithValue("@muhkod", muhkod)
            komut.CommandText = "SELECT TOP 1 MUHKOD FROM " & Islemler.MasterName & "..MUHHESAP WITH(NOLOCK) WHERE MUHKOD=@muhkod"
            dr = komut.ExecuteReader
            If dr.Read = True Then
                ' The reader is closed before the next ExecuteReader, because one connection
                ' normally allows only one open reader at a time.
                dr.Close()
                ' Matches codes that start with the given code followed by a space. For example
                ' "120" matches "120 01", so 120 counts as having a sub-level and is rejected.
                komut.CommandText = "select TOP 1 MUHKOD FROM " & Islemler.MasterName & "..MUHHESAP WITH(NOLOCK) WHERE MUHKOD LIKE @muhkod + ' ' + '%'"
                dr = komut.ExecuteReader
                If dr.Read = True Then
                    dr.Close()
                    Msg.Mesaj("Seçmiş Olduğunuz Muhasebe Hesabının Alt Seviyesi Mevcut ...", True)
                    ' Focus moves to the offending row so the user sees which line failed.
                    Me.GridViewBankaFisKalemleri.FocusedRowHandle = i
                    Return False
                Else
                    dr.Close()
                    Return True
                End If
            Else
                dr.Close()
                Msg.Mesaj("Seçmiş Olduğunuz Muhasebe Hesabı Hesap Planında Bulunamadı ...", True)
                Me.GridViewBankaFisKalemleri.FocusedRowHandle = i
                Return False
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' One handler serves three user-code editors. The sender decides which editor receives KulKod
    ''' from the first selected result.
    ''' </summary>
    Private Sub Txtbanfishazkod_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtbanfisonaykod.ButtonClick, txtbanfiskontrolkod.ButtonClick, txtbanfishazkod.ButtonClick
        Try
            Dim frm As New ObredexForms.FrmListKulKart
            If frm.ShowDialog = DialogResult.OK Then
                TryCast(sender, DevExpress.XtraEditors.ButtonEdit).Text = frm.Result(0).KulKod
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Navigation, delete, print and record-info buttons depend on a loaded reference number. First
    ''' and Last are also disabled while the box is blank or "0".
    ''' </summary>
    Private Sub Txtbanfisrefno_TextChanged(sender As Object, e As EventArgs) Handles txtbanfisrefno.TextChanged
        Try
            If txtbanfisrefno.Text.Trim() = "" Or txtbanfisrefno.Text.Trim() = "0" Then
                btnOnceki.Enabled = False
                btnSonraki.Enabled = False
                btnSil.Enabled = False
                btnYazdir.Enabled = False
                btnKayitBilgisi.Enabled = False
                btnIlk.Enabled = False
                btnSon.Enabled = False
            Else
                btnOnceki.Enabled = True
                btnSonraki.Enabled = True
                btnSil.Enabled = True
                btnYazdir.Enabled = True
                btnKayitBilgisi.Enabled = True
                btnIlk.Enabled = True
                btnSon.Enabled = True
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Only when Bekle is set does closing ask the user. OK lets the form close and any other
    ''' answer cancels it.
    ''' </summary>
    Private Sub FrmBankaFis_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If Bekle = True Then
                If Msg.Sor(Msg.AskCloseSave, True) = DialogResult.OK Then
                    e.Cancel = False
                Else
                    e.Cancel = True
                End If
            Else
                e.Cancel = False
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


    ''' <summary>
    ''' One handler serves all four navigation buttons, and e.Item.Name picks the query. Every query
    ''' is limited to the BANFTNO voucher type. For example, with current number 15, Sonraki takes
    ''' the smallest number above 15 and Onceki the largest below 15. If no row comes back, a "not
    ''' found" message is shown and nothing is loaded.
    ''' </summary>
    Private Sub btnIlk_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOnceki.ItemClick, btnIlk.ItemClick, btnSonraki.ItemClick, btnSon.ItemClick
        Try
            ' Row focus and column and find filters are cleared on the line grid before the
            ' voucher is replaced.
            Me.GridViewBankaFisKalemleri.FocusedRowHandle = -1
            Me.GridViewBankaFisKalemleri.ClearColumnsFilter()
            Me.GridViewBankaFisKalemleri.ClearFindFilter()
            Me.GridViewBankaFisKalemleri.Focus()
            ' If Bekle is set and the user does not answer OK, navigation stops before any query
            ' runs.
            If Bekle = True Then
                If Msg.Sor(Msg.AskAdd, True) = DialogResult.OK Then
                Else
                    Exit Sub
                End If
            End If
            ' An already open connection is closed first, because calling Open on an open
            ' SqlConnection throws.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim komut As New SqlClient.SqlCommand
            komut.Connection = Baglan
            komut.Parameters.AddWithValue("@tip", CStr(TipFis.BANFTNO))
            komut.Parameters.AddWithValue("@refno", txtbanfisrefno.Text.Trim())
            Select Case e.Item.Name
                Case btnIlk.Name
                    komut.CommandText = "select TOP 1 BANFISREFNO from " & Islemler.SirketName & "..BANKAFIS WITH(NOLOCK) WHERE BANFISTIPI=@tip ORDER BY BANFISREFNO ASC"
                Case btnSon.Name
                    komut.CommandText = "select TOP 1 BANFISREFNO from " & Islemler.SirketName & "..BANKAFIS WITH(NOLOCK) WHERE BANFISTIPI=@tip ORDER BY BANFISREFNO DESC"
                Case btnSonraki.Name
                    komut.CommandText = "select TOP 1 BANFISREFNO from " & Islemler.SirketName & "..BANKAFIS WITH(NOLOCK) WHERE BANFISREFNO>@refno AND BANFISTIPI=@tip ORDER BY BANFISREFNO ASC"
                Case btnOnceki.Name
                    komut.CommandText = "select TOP 1 BANFISREFNO from " & Islemler.SirketName & "..BANKAFIS WITH(NOLOCK) WHERE BANFISREFNO<@refno AND BANFISTIPI=@tip ORDER BY BANFISREFNO DESC"
            End Select
            Dim dr1 As SqlClient.SqlDataReader
            dr1 = komut.ExecuteReader
            If dr1.Read = True Then
                Dim eskino As Integer
                ' The value goes through its string form and is implicitly converted to Integer.
                eskino = dr1("BANFISREFNO").ToString.Trim
                dr1.Close()
                ' The reader and connection are released before eski_banka_fisi loads the found
                ' voucher.
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                eski_banka_fisi(eskino.ToString.Trim)
            Else
                dr1.Close()
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Msg.Mesaj("Kayıt Bulunamadı ...", True)
                Exit Sub
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the details menu is pressed and sets which context buttons apply to the focused
    ''' line and to the voucher's bank codes. Card type "1" is checked as a customer and "2" as a
    ''' cash card through Eta.Controls. A failed check clears karkod, so the matching buttons stay
    ''' disabled.
    ''' </summary>
    Private Sub btnDetayBilgi_ItemPress(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDetayBilgi.ItemPress
        Try
            Dim kartip As String = Me.GridViewBankaFisKalemleri.GetFocusedRowCellValue("BANHARKARTIP").ToString.Trim
            Dim karkod As String = Me.GridViewBankaFisKalemleri.GetFocusedRowCellValue("BANHARKARKOD").ToString.Trim

            Dim EtaControls As New Eta.Controls(Islemler.Command)
            If kartip <> "" Then
                If kartip = "1" Then
                    If EtaControls.Cari(karkod) = True Then
                    Else
                        karkod = ""
                    End If
                Else
                    If kartip = 2 Then
                        If EtaControls.Kasa(karkod) = True Then
                        Else
                            karkod = ""
                        End If
                    End If
                End If
            End If

            ' Every line-dependent button is disabled first and then enabled selectively, so
            ' nothing stays enabled from an earlier row.
            Me.btnSeciliKasaKartiBilgileri.Enabled = False
            Me.btnSeciliKasaKartiDefteri.Enabled = False
            Me.btnSeciliMusteriBilgileri.Enabled = False
            Me.btnSeciliMusteriEkstresi.Enabled = False
            Me.btnSeciliBankaHesapEkstresi.Enabled = False
            Me.btnSeciliKarsiBankaHesapEkstresi.Enabled = False
            If kartip Is Nothing Then
                Me.btnSeciliKasaKartiBilgileri.Enabled = False
                Me.btnSeciliKasaKartiDefteri.Enabled = False
                Me.btnSeciliMusteriBilgileri.Enabled = False
                Me.btnSeciliMusteriEkstresi.Enabled = False
            Else
                If kartip = "1" And karkod <> "" Then
                    Me.btnSeciliMusteriBilgileri.Enabled = True
                    Me.btnSeciliMusteriEkstresi.Enabled = True
                ElseIf kartip = "2" And karkod <> "" Then
                    Me.btnSeciliKasaKartiBilgileri.Enabled = True
                    Me.btnSeciliKasaKartiDefteri.Enabled = True
                End If
            End If
            ' Counter-bank buttons depend only on the counter bank code box, not on the focused
            ' line.
            If txtbanfiskarkod.Text.Trim = "" Then
                Me.btnSeciliKarsiBankaBilgileri.Enabled = False
                Me.btnSeciliKarsiBankaHesapEkstresi.Enabled = False
            Else
                Me.btnSeciliKarsiBankaBilgileri.Enabled = True
                Me.btnSeciliKarsiBankaHesapEkstresi.Enabled = True
            End If
            If txtbanfiskod.Text.Trim = "" Then
                Me.btnSeciliBankaBilgileri.Enabled = False
                Me.btnSeciliBankaHesapEkstresi.Enabled = False
            Else
                Me.btnSeciliBankaBilgileri.Enabled = True
                Me.btnSeciliBankaHesapEkstresi.Enabled = True
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Needs the bank add permission. The new bank card is prefilled with this voucher's bank code
    ''' and name.
    ''' </summary>
    Private Sub btnYeniBankaKarti_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeniBankaKarti.ItemClick
        Try
            If Yetki.Banka(Banka.Ekleme, True) = True Then
            Else
                Exit Sub
            End If
            Dim frm As New FrmBankaHesap
            frm.yeni_bankakarti()
            frm.txtbanheskod.Text = txtbanfiskod.Text.Trim
            frm.txtbanhesadi.Text = txtbanfisad.Text.Trim
            frm.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Needs the bank edit permission and opens the existing bank account card for the voucher's
    ''' own bank code.
    ''' </summary>
    Private Sub btnSeciliBankaBilgileri_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSeciliBankaBilgileri.ItemClick
        Try
            If Yetki.Banka(Banka.Duzeltme, True) = True Then
            Else
                Exit Sub
            End If
            Dim bankod As String = txtbanfiskod.Text.Trim
            Dim frm As New FrmBankaHesap
            frm.eski_bankakarti(bankod)
            frm.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same as the bank info handler, but for the counter bank code in txtbanfiskarkod.
    ''' </summary>
    Private Sub btnSeciliKarsiBankaBilgileri_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSeciliKarsiBankaBilgileri.ItemClick
        Try
            If Yetki.Banka(Banka.Duzeltme, True) = True Then
            Else
                Exit Sub
            End If
            Dim bankod As String = txtbanfiskarkod.Text.Trim
            Dim frm As New FrmBankaHesap
            frm.eski_bankakarti(bankod)
            frm.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens an empty customer card for the bank module. This handler checks no permission.
    ''' </summary>
    Private Sub btnYeniMusteriKarti_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeniMusteriKarti.ItemClick
        Try
            Dim frm As New ObredexCariForms.FrmCariKart(Moduller.Banka, ObredexCariForms.FrmCariKart.PotType.Normal)
            frm.Yeni_carkart()
            frm.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the customer card whose code is in the focused line's BANHARKARKOD.
    ''' </summary>
    Private Sub btnSeciliMusteriBilgileri_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSeciliMusteriBilgileri.ItemClick
        Try
            Dim karkod As String = Me.GridViewBankaFisKalemleri.GetFocusedRowCellValue("BANHARKARKOD").ToString.Trim
            Dim frm As New ObredexCariForms.FrmCariKart(Moduller.Banka, ObredexCariForms.FrmCariKart.PotType.Normal)
            frm.Eski_carkart(karkod)
            frm.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Needs the customer statement permission. The statement form is reset with Yeni before being
    ''' limited to the focused line's customer.
    ''' </summary>
    Private Sub btnSeciliMusteriEkstresi_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSeciliMusteriEkstresi.ItemClick
        Try
            If Yetki.Cari(Cari.cariekstre, True) = True Then
            Else
                Exit Sub
            End If
            Dim karkod As String = Me.GridViewBankaFisKalemleri.GetFocusedRowCellValue("BANHARKARKOD").ToString.Trim
            Dim frm As New ObredexCariForms.FrmRprCarEkstre
            frm.Yeni()
            frm.TekCariGetir(karkod)
            frm.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens an empty cash card form.
    ''' </summary>
    Private Sub btnYeniKasaKarti_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeniKasaKarti.ItemClick
        Try
            Dim frm As New ObredexKasaForms.FrmKasaKarti
            frm.yeni_kasakarti()
            frm.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the cash card whose code is in the focused line's BANHARKARKOD.
    ''' </summary>
    Private Sub btnSeciliKasaKartiBilgileri_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSeciliKasaKartiBilgileri.ItemClick
        Try
            Dim karkod As String = Me.GridViewBankaFisKalemleri.GetFocusedRowCellValue("BANHARKARKOD").ToString.Trim
            Dim frm As New ObredexKasaForms.FrmKasaKarti
            frm.eski_kasakart(karkod)
            frm.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' The first selected private code is written into the focused line's BANHAROZKOD cell.
    ''' </summary>
    Private Sub Secozkod_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles secozkod.ButtonClick
        Try
            Dim frm As New ObredexForms.FrmListOzkod(9, Moduller.BankaFis)
            If frm.ShowDialog = DialogResult.OK Then
                Me.GridViewBankaFisKalemleri.SetFocusedRowCellValue("BANHAROZKOD", frm.Result(0).OzKod.Trim)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the focused line. AcceptChanges on Dt then makes all pending changes in that table
    ''' final, so deleted rows are removed there instead of kept in Deleted state.
    ''' </summary>
    Private Sub BarButtonItem7_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem7.ItemClick
        Try
            Me.GridViewBankaFisKalemleri.DeleteRow(Me.GridViewBankaFisKalemleri.FocusedRowHandle)
            Dt.AcceptChanges()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Resizes the line grid's columns to fit their contents.
    ''' </summary>
    Private Sub BarButtonItem10_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem10.ItemClick
        Try
            Me.GridViewBankaFisKalemleri.BestFitColumns()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the line grid's column chooser.
    ''' </summary>
    Private Sub BarButtonItem11_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem11.ItemClick
        Try
            Me.GridViewBankaFisKalemleri.ColumnsCustomization()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub BarButtonItem12_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem12.ItemClick
        Try
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills GridControl2 with the bank account's totals from BANKHESMIZDEGER for row types 1, 2
    ''' and 3, grouped by type and currency code. Type 3 is labelled Har.Adedi and type 1 with an
    ''' empty currency is labelled TL. BAKIYE is debit minus credit, with null sums taken as 0; for
    ''' example debit 1500 and credit 400 give 1100. An empty code only clears the grid.
    ''' </summary>
    Public Sub bankabakiye(ByVal bankod As String)
        Try
            If bankod = "" Then
                Me.GridControl2.DataSource = ""
                Exit Sub
            End If
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim komut As New SqlClient.SqlCommand
            ' This table name has no database prefix, so it resolves in the connection's current
            ' database.
            komut.CommandText = "select BANHESRAKTIP,case when BANHESRAKTIP=3 then 'Har.Adedi'  when BANHESRAKTIP=1 and BANHESDOVKOD='' then 'TL' else BANHESDOVKOD end BANHESDOVKOD," & vbNewLine & _
                                "        ISNULL(SUM(BANHESBORC),0) AS BORC,ISNULL(SUM(BANHESALACAK),0) AS ALACAK," & vbNewLine & _
                                "        ISNULL(SUM(BANHESBORC),0)-ISNULL(SUM(BANHESALACAK),0) AS BAKIYE from BANKHESMIZDEGER  WITH(NOLOCK) WHERE BANHESKOD=@bankod AND BANHESRAKTIP  IN (1,2,3)" & vbNewLine & _
                                "        GROUP BY BANHESRAKTIP,BANHESDOVKOD" & vbNewLine & _
                                "        order by BANHESRAKTIP"
            komut.Parameters.AddWithValue("@bankod", bankod)
            komut.Connection = Baglan
            Dim adapter As New SqlClient.SqlDataAdapter(komut)
            Dim dttable As New DataTable
            adapter.Fill(dttable)
            Me.GridControl2.DataSource = dttable
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            ' On any error the grid is cleared, the connection is closed and the error is shown,
            ' so the error is not passed to the caller.
            Me.GridControl2.DataSource = ""
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Same balance query as bankabakiye, but for the counter bank code, and the results go into
    ''' GridControl4.
    ''' </summary>
    Public Sub Karsibankabakiye(ByVal Karsibankod As String)
        Try
            If Karsibankod = "" Then
                Me.GridControl4.DataSource = ""
                Exit Sub
            End If
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim komut As New SqlClient.SqlCommand
            komut.Connection = Baglan
            komut.CommandText = "select BANHESRAKTIP,case when BANHESRAKTIP=3 then 'Har.Adedi'  when BANHESRAKTIP=1 and BANHESDOVKOD='' then 'TL' else BANHESDOVKOD end BANHESDOVKOD," & vbNewLine & _
                                "        ISNULL(SUM(BANHESBORC),0) AS BORC,ISNULL(SUM(BANHESALACAK),0) AS ALACAK," & vbNewLine & _
                                "        ISNULL(SUM(BANHESBORC),0)-ISNULL(SUM(BANHESALACAK),0) AS BAKIYE from BANKHESMIZDEGER  WITH(NOLOCK) WHERE BANHESKOD=@Karsibankod AND BANHESRAKTIP  IN (1,2,3)" & vbNewLine & _
                                "        GROUP BY BANHESRAKTIP,BANHESDOVKOD" & vbNewLine & _
                                "        order by BANHESRAKTIP"
            komut.Parameters.AddWithValue("@Karsibankod", Karsibankod)
            Dim adapter As New SqlClient.SqlDataAdapter(komut)
            Dim dttable As New DataTable
            adapter.Fill(dttable)
            Me.GridControl4.DataSource = dttable
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            ' The failure path mirrors bankabakiye: the grid is cleared, the connection is closed
            ' and the error is shown.
            Me.GridControl4.DataSource = ""
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub
#Enable Warning BC42105 ' Fonksiyonun tüm yol denetimleri değer döndürmüyor.

End Class
