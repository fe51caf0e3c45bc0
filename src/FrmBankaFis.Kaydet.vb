' Validates a bank voucher form and its line grid, then saves the header and lines in one SQL
' transaction through ManageBanka.InsertBankaFis. Control runs top to bottom through one click
' handler. First come permission and header checks and account lookups against BANKHESAP. Then a
' pass over every grid row checks and enriches each line, a final save prompt follows, and only
' after that come the transaction, model building, insert and commit. The shared connection Baglan
' is closed and reopened before the lookups, and the voucher-type settings in TipGenel and TipFis
' decide which checks and prompts apply. The reference numbers returned by the insert are written
' back into the form, so a later click saves the same voucher as an edit.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon
Imports ObredexCommon.Obredex
Imports ObredexCommon.Obredex.Localization
Imports ObredexCommon.Obredex.Mail
Imports ObredexForms
Imports ObredexMuhasebeForms

Partial Public Class FrmBankaFis
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Serves both the plain save button and the save-and-new button. The two paths are identical
    ''' until the very end, where save-and-new asks for a voucher type and opens a fresh voucher.
    ''' Any exception raised before the transaction begins lands in the outer Catch and is only
    ''' reported.
    ''' </summary>
    Private Sub btnKaydet_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnKaydet.ItemClick, btnKaydetYeni.ItemClick
        Try
            ' Moving focus off every row makes the grid post a cell that is still being edited.
            ' Clearing the column and find filters makes DataRowCount and the row loops below
            ' cover all rows, not just the visible ones. Without these steps, filtered-out lines
            ' would be neither validated nor saved.
            GridViewBankaFisKalemleri.FocusedRowHandle = -1
            GridViewBankaFisKalemleri.ClearColumnsFilter()
            GridViewBankaFisKalemleri.ClearFindFilter()
            GridViewBankaFisKalemleri.Focus()
            ' The header tab is shown first so that Focus calls on header editors in the checks
            ' below land on a visible control.
            XtraTabControl1.SelectedTabPage = tabFisBilgileri
            ' An empty reference number means the voucher has not been saved yet, so the add
            ' permission is required. A saved voucher needs the edit permission, plus a second
            ' edit permission when its source module is not Banka. Any Yetki.Banka call that does
            ' not return True ends the save.
            If txtbanfisrefno.Text = "" Then
                If Yetki.Banka(ObredexCommon.Obredex.Yetki.Banka.BankaFisEklemeYetkisi, True) = True Then
                Else
                    Exit Sub
                End If
            Else
                If Yetki.Banka(ObredexCommon.Obredex.Yetki.Banka.BankaFisDuzeltmeYetkisi, True) = True Then
                    If CInt(txtbanfiskaynak.EditValue) <> Enums.Moduller.Banka Then
                        If Yetki.Banka(ObredexCommon.Obredex.Yetki.Banka.BankaFisDuzeltmeYetkisiVirmanDisi, True) = True Then
                        Else
                            Exit Sub
                        End If
                    End If
                Else
                    Exit Sub
                End If
            End If
            ' For two-sided voucher types, a saved voucher whose own reference number is higher
            ' than its counter reference number is the counter record and may not be saved here.
            ' Example: main record 100 with counter record 101. Opening 101 gives 101 > 100 with
            ' source Banka, so the save is refused and must be made from record 100.
            If TipGenel.BANGENFTKARSI = 1 Then
                If txtdurum.Text = "Eski Fiş" Then
                    If CInt(txtbanfisrefno.Text) > CInt(txtfiskarsirefno.Text) And txtbanfiskaynak.EditValue = Enums.Moduller.Banka Then
                        Msg.Mesaj("Virman Fişinin Karşı Kaydı Kayıt Edilemez ..." & vbNewLine & "Ana Virman Fişine Giriniz ...", True)
                        Exit Sub
                    End If
                End If
            End If
            ' Vouchers whose source is another module are refused here regardless of which
            ' permissions passed above.
            If CInt(txtbanfiskaynak.EditValue) <> Enums.Moduller.Banka Then
                Msg.Mesaj("Kaynak Modül Banka Değil ...", True)
                Exit Sub
            End If
            ' The account code is mandatory and must pass Kont.Banka, unless both BANGENFTKAYONC
            ' and BANGENFTNO are 1 for this voucher type.
            If TipGenel.BANGENFTKAYONC = 1 And TipGenel.BANGENFTNO = 1 Then
            Else
                If txtbanfiskod.Text.Trim = "" Then
                    Msg.Mesaj("Banka Hesap Kodu Belirtilmemiş ...", True)
                    txtbanfiskod.Focus()
                    Exit Sub
                Else
                    ' A False result from Kont.Banka stops the save with focus on the code editor;
                    ' any message is left to that call.
                    If Kont.Banka(txtbanfiskod.Text.Trim) = False Then
                        txtbanfiskod.Focus()
                        Exit Sub
                    End If
                End If
            End If
            ' Empty editor text counts as missing even when EditValue still holds a value, so a
            ' cleared date editor is caught here.
            If txtbanfistar.EditValue Is Nothing Or txtbanfistar.Text = "" Then
                Msg.Mesaj("Lütfen Fiş Tarihi Giriniz ...", True)
                txtbanfistar.Focus()
                Exit Sub
            End If
            ' The period check runs on the voucher date for the bank module; a False result stops
            ' the save, and any message is left to DonemKontrol.
            If ObredexCommon.Obredex.Params.Controls.DonemKontrol(CDate(txtbanfistar.EditValue), Enums.Moduller.Banka) = False Then
                Exit Sub
            End If
            ' Each of the three special codes becomes mandatory only when its bank parameter is 1.
            ' The checks run in order, so only the first missing code is reported and focused.
            If ObredexCommon.Obredex.Params.ParamList.Banka.GFisOzelKodZorunlu1 = 1 Then
                If txtbanfisozkod1.Text.Trim = "" Then
                    Msg.Hata("Lütfen Özel Kod 1 Giriniz ...")
                    XtraTabControl1.SelectedTabPage = tabFisBilgileri
                    txtbanfisozkod1.Focus()
                    Exit Sub
                End If
            End If
            If ObredexCommon.Obredex.Params.ParamList.Banka.GFisOzelKodZorunlu2 = 1 Then
                If txtbanfisozkod2.Text.Trim = "" Then
                    Msg.Hata("Lütfen Özel Kod 2 Giriniz ...")
                    XtraTabControl1.SelectedTabPage = tabFisBilgileri
                    txtbanfisozkod2.Focus()
                    Exit Sub
                End If
            End If
            If ObredexCommon.Obredex.Params.ParamList.Banka.GFisOzelKodZorunlu3 = 1 Then
                If txtbanfisozkod3.Text.Trim = "" Then
                    Msg.Hata("Lütfen Özel Kod 3 Giriniz ...")
                    XtraTabControl1.SelectedTabPage = tabFisBilgileri
                    txtbanfisozkod3.Focus()
                    Exit Sub
                End If
            End If
            ' Reference numbers start at zero and are read from the form only for a saved voucher;
            ' zeros are what the header model receives for a new voucher.
            Dim YeniKayit As Boolean = False
            Dim RefNo As Integer = 0
            Dim KarRefNo As Integer = 0
            Dim TopCarRefNo As Integer = 0
            Dim MuhRefNo As Integer = 0
            Dim TopKasRefNo As Integer = 0
            ' The document number is sent as typed. The number returned by the insert later
            ' replaces it on the form.
            Dim BanEvrakNo As String = txtbanfisevrakno1.Text.Trim
            Dim BanFisTar As Date = Nothing
            If txtbanfistar.EditValue Is Nothing Then
                txtbanfistar.EditValue = Now
            End If
            ' A blank date falls back to the fixed 1900 placeholder, the same value this method
            ' uses for every blank date it sends.
            BanFisTar = If(txtbanfistar.EditValue Is Nothing Or txtbanfistar.Text = "", CDate("01.01.1900"), CDate(txtbanfistar.EditValue))
            ' Closing first guarantees that Open never meets an already open connection. From here
            ' on, the refusal paths close Baglan again before returning.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            ' One command object serves every lookup and is later handed to ManageBanka. Its
            ' parameters are cleared before each new query so no earlier value leaks in.
            Dim SqlComKontrol As New SqlClient.SqlCommand
            Dim SqlReaderKontrol As SqlClient.SqlDataReader
            SqlComKontrol.Connection = Baglan
            ' Both "" and "0" mean a new voucher. For an existing voucher, the linked reference
            ' numbers come from their text boxes, and blank ones become 0.
            If txtbanfisrefno.Text.Trim = "" Or txtbanfisrefno.Text.Trim = "0" Then
                YeniKayit = True
                RefNo = 0
                TopCarRefNo = 0
                MuhRefNo = 0
                TopKasRefNo = 0
            Else
                YeniKayit = False
                RefNo = CInt(txtbanfisrefno.Text.Trim)
                TopCarRefNo = If(txtfistopcarrefno.Text.Trim = "", 0, CInt(txtfistopcarrefno.Text.Trim))
                MuhRefNo = If(txtfismuhrefno.Text.Trim = "", 0, CInt(txtfismuhrefno.Text.Trim))
                TopKasRefNo = If(txtfistopkasrefno.Text.Trim = "", 0, CInt(txtfistopkasrefno.Text.Trim))
                ' A user may edit only vouchers whose stored level number is not below their own.
                ' Example: a user at level 3 opening a voucher saved at level 2 gives 3 > 2 and is
                ' refused, while a user at level 1 may edit it.
                If Islemler.KulSevNo > CInt(txtfissevno.Text.Trim) Then
                    Msg.Mesaj(Msg.Seviye, True)
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Exit Sub
                End If
            End If
            ' A blank bank code is refused only when FisTipi is -1. Otherwise the bank lookup is
            ' simply skipped and the save goes on.
            If txtbanfiskod.Text.Trim = "" Then
                If FisTipi = -1 Then
                    Msg.Mesaj("Lütfen Banka Seçimi Yapınız ...", True)
                    txtbanfiskod.Focus()
                    XtraTabControl1.SelectedTabPage = tabFisBilgileri
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Exit Sub
                End If
            Else
                ' Reads the account's working flag and ledger code, and the ledger code goes into
                ' txtmuhkod. Flag "0" refuses, "2" asks for confirmation, and any other value
                ' passes. The reader is closed before the next query because SqlClient by default
                ' allows only one open reader per connection.
                SqlComKontrol.CommandText = "select TOP 1 BANHESCALFLAG,BANHESMUHKODU from " & Islemler.SirketName & "..BANKHESAP WITH(NOLOCK) WHERE BANHESKOD=@BANHESKOD"
                SqlComKontrol.Parameters.Clear()
                SqlComKontrol.Parameters.AddWithValue("@BANHESKOD", txtbanfiskod.Text.Trim)
                SqlReaderKontrol = SqlComKontrol.ExecuteReader
                ' TOP 1 means only the first matching account row is read; no match means the code
                ' is unknown and the save stops.
                If SqlReaderKontrol.Read = True Then
                    txtmuhkod.Text = SqlReaderKontrol.Item("BANHESMUHKODU").ToString.Trim
                    Dim ModalBankaHesCalFlag As String = SqlReaderKontrol.Item("BANHESCALFLAG").ToString.Trim
                    If ModalBankaHesCalFlag = "0" Then
                        Msg.Mesaj("Banka Hesabı Çalışma Durumu Kapalı ...", True)
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                        Exit Sub
                    ElseIf ModalBankaHesCalFlag = "2" Then
                        If Msg.Sor("Dikkat Banka Hesabı İzne Bağlı Çalışmaktadır." & vbNewLine & "Yinede Kayıt İşlemine Devam Etmek İstediğinizden Emin misiniz ...", True) = DialogResult.OK Then
                        Else
                            txtbanfiskod.Focus()
                            XtraTabControl1.SelectedTabPage = tabFisBilgileri
                            If Baglan.State = ConnectionState.Open Then Baglan.Close()
                            Exit Sub
                        End If
                    End If
                    SqlReaderKontrol.Close()
                Else
                    SqlReaderKontrol.Close()
                    Msg.Mesaj("Belirtilen Banka Tabloda Kayıtlı Değil ...", True)
                    txtbanfiskod.Focus()
                    XtraTabControl1.SelectedTabPage = tabFisBilgileri
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Exit Sub
                End If
            End If
            ' Applies the same lookup and flag rules to the counter bank account when the type is
            ' two-sided. The one difference is that a blank counter code is always refused. Its
            ' ledger code goes into txtmuhkod2.
            If TipGenel.BANGENFTKARSI = "1" Then
                If txtbanfiskarkod.Text.Trim = "" Then
                    Msg.Mesaj("Lütfen Karşı Banka Seçimi Yapınız ...", True)
                    txtbanfiskarkod.Focus()
                    XtraTabControl1.SelectedTabPage = tabFisBilgileri
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Exit Sub
                Else
                    SqlComKontrol.CommandText = "select TOP 1 BANHESCALFLAG,BANHESMUHKODU from " & Islemler.SirketName & "..BANKHESAP WITH(NOLOCK) WHERE BANHESKOD=@BANHESKOD"
                    SqlComKontrol.Parameters.Clear()
                    SqlComKontrol.Parameters.AddWithValue("@BANHESKOD", txtbanfiskarkod.Text.Trim)
                    SqlReaderKontrol = SqlComKontrol.ExecuteReader
                    If SqlReaderKontrol.Read = True Then
                        txtmuhkod2.Text = SqlReaderKontrol.Item("BANHESMUHKODU").ToString.Trim
                        Dim ModalBankaHesCalFlag As String = SqlReaderKontrol.Item("BANHESCALFLAG").ToString.Trim
                        If ModalBankaHesCalFlag = "0" Then
                            Msg.Mesaj("Karşı Banka Hesabı Çalışma Durumu Kapalı ...", True)
                            If Baglan.State = ConnectionState.Open Then Baglan.Close()
                            Exit Sub
                        ElseIf ModalBankaHesCalFlag = "2" Then
                            If Msg.Sor("Dikkat Karşı Banka Hesabı İzne Bağlı Çalışmaktadır." & vbNewLine & "Yinede Kayıt İşlemine Devam Etmek İstediğinizden Emin misiniz ...", True) = DialogResult.OK Then
                            Else
                                txtbanfiskarkod.Focus()
                                XtraTabControl1.SelectedTabPage = tabFisBilgileri
                                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                                Exit Sub
                            End If
                        End If
                        SqlReaderKontrol.Close()
                    Else
                        SqlReaderKontrol.Close()
                        Msg.Mesaj("Belirtilen Karşı Banka Tabloda Kayıtlı Değil ...", True)
                        txtbanfiskarkod.Focus()
                        XtraTabControl1.SelectedTabPage = tabFisBilgileri
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                        Exit Sub
                    End If
                End If
            End If
            ' The row pass fills three counters. KalemSayi counts every non-blank row. CarSayi
            ' counts only type 1 rows with a code when cari linking is on, and KasaSayi counts
            ' only type 2 rows with a code when kasa linking is on.
            Dim KalemSayi As Integer = 0
            Dim CarSayi As Integer = 0
            Dim KasaSayi As Integer = 0
            ' A row is checked only when at least one of its cells prints as non-empty, so a fully
            ' blank row is skipped. DBNull prints as an empty string, so null cells count as
            ' blank.
            For i As Integer = 0 To GridViewBankaFisKalemleri.DataRowCount - 1
                Dim cntrow As Integer
                Dim DRow As DataRow = GridViewBankaFisKalemleri.GetDataRow(i)
                cntrow = 0
                If Not DRow Is Nothing Then
                    For Each deger In DRow.ItemArray
                        If deger.ToString <> "" Then
                            cntrow = cntrow + 1
                        End If
                    Next
                    If cntrow <> 0 Then
                        ' Blank amount cells count as 0. Text that CDec cannot convert throws and
                        ' ends in the outer Catch.
                        Dim ModalBorc, ModalAlacak As Decimal
                        'Kalem Satır Kontrolleri
                        ModalBorc = If(DRow.Item("BANHARBORC").ToString.Trim = "", 0, CDec(DRow.Item("BANHARBORC").ToString.Trim))
                        ModalAlacak = If(DRow.Item("BANHARALACAK").ToString.Trim = "", 0, CDec(DRow.Item("BANHARALACAK").ToString.Trim))
                        ' Only rows that reach this point count as lines, so the later "no lines"
                        ' check ignores blank rows.
                        KalemSayi = KalemSayi + 1
                        Dim ModalISTipNo, ModalKartTip, ModalKartKod, modalKarMuhKod As String
                        Dim ModalBanHarTar As Date
                        ModalISTipNo = DRow.Item("BANHARISTIPNO").ToString.Trim
                        ModalKartTip = DRow.Item("BANHARKARTIP").ToString.Trim
                        ModalKartKod = DRow.Item("BANHARKARKOD").ToString.Trim
                        modalKarMuhKod = DRow.Item("BANHARKARMUHKOD").ToString.Trim
                        ' A blank line date becomes Nothing, which for a Date is its default value
                        ' in year 1 rather than a null.
                        ModalBanHarTar = If(DRow.Item("BANHARTAR").ToString.Trim = "", Nothing, CDate(DRow.Item("BANHARTAR").ToString.Trim))
                        ' Refusals inside this loop focus the offending row, and usually its
                        ' column, so the user lands on it. The connection is closed first because
                        ' the method returns at once.
                        If ModalISTipNo = "" Then
                            If Baglan.State = ConnectionState.Open Then Baglan.Close()
                            Msg.Mesaj("Lütfen İşlem Cinsi Seçiniz ...", True)
                            GridViewBankaFisKalemleri.FocusedRowHandle = i
                            GridViewBankaFisKalemleri.FocusedColumn = GridViewBankaFisKalemleri.Columns("BANHARISTIPNO")
                            Exit Sub
                        End If
                        ' With cari or kasa linking on, a code without a type is refused, and a
                        ' row with neither is refused. A type 1 or 2 row with no code asks whether
                        ' to save without the link. Example: type "1" with a blank code asks once,
                        ' and Cancel stops with that row focused.
                        If TipGenel.BANGENFTCAR = "1" Or TipGenel.BANGENFTKAS = "1" Then
                            If ModalKartTip = "" And ModalKartKod <> "" Then
                                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                                GridViewBankaFisKalemleri.FocusedRowHandle = i
                                Msg.Mesaj("Lütfen Kart Kodu Belirtiniz ...", True)
                                GridViewBankaFisKalemleri.FocusedColumn = GridViewBankaFisKalemleri.Columns("BANHARKARTIP")
                                Exit Sub
                            ElseIf ModalKartKod = "" Then
                                If ModalKartTip = "" Then
                                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                                    Msg.Mesaj("Lütfen Kart Tipi Belirtiniz ...", True)
                                    GridViewBankaFisKalemleri.FocusedRowHandle = i
                                    GridViewBankaFisKalemleri.FocusedColumn = GridViewBankaFisKalemleri.Columns("BANHARKARTIP")
                                    Exit Sub
                                End If
                                If ModalKartTip = "1" Then
                                    If Msg.Sor("Cari Kodu Belirtilmediği için Bağlantı Yapılmayacaktır ... " & vbNewLine & "Yinede Devam Etmek İstediğinizden Emin Misiniz ?", True) = DialogResult.OK Then
                                    Else
                                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                                        GridViewBankaFisKalemleri.FocusedRowHandle = i
                                        Exit Sub
                                    End If
                                End If
                                If ModalKartTip = "2" Then
                                    If Msg.Sor("Kasa Kodu Belirtilmediği için Bağlantı Yapılmayacaktır ... " & vbNewLine & "Yinede Devam Etmek İstediğinizden Emin Misiniz ?", True) = DialogResult.OK Then
                                    Else
                                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                                        GridViewBankaFisKalemleri.FocusedRowHandle = i
                                        Exit Sub
                                    End If
                                End If
                            End If
                        End If
                        ' A row that has text but 0 in both amounts is refused, so every saved
                        ' line carries an amount.
                        If ModalBorc = 0 And ModalAlacak = 0 Then
                            If Baglan.State = ConnectionState.Open Then Baglan.Close()
                            GridViewBankaFisKalemleri.FocusedRowHandle = i
                            GridViewBankaFisKalemleri.FocusedColumn = GridViewBankaFisKalemleri.Columns("BANHARBORC")
                            Msg.Mesaj("Lütfen Tutar Girişi Yapınız ...", True)
                            Exit Sub
                        End If
                        ' For a type 1 row with cari linking on, the code must exist in CARKART.
                        ' Flag "0" refuses, "2" asks, and other values pass. The resulting ledger
                        ' code is stored back into the row's BANHAREKCHAR1.
                        If ModalKartKod <> "" Then
                            If ModalKartTip = "1" Then
                                If TipGenel.BANGENFTCAR = "1" Then
                                    CarSayi = CarSayi + 1
                                    ' MUHKOD is CARMUHKODU, or CAREKCHAR1 when CARMUHKODU is
                                    ' empty. The NOLOCK hint reads the card without waiting on
                                    ' other transactions' locks.
                                    SqlComKontrol.CommandText = "select TOP 1 CARKOD,CARCALFLAG,CASE WHEN CARMUHKODU='' THEN CAREKCHAR1 ELSE CARMUHKODU END MUHKOD from " & Islemler.SirketName & "..CARKART WITH(NOLOCK) WHERE CARKOD=@CARKOD"
                                    SqlComKontrol.Parameters.Clear()
                                    SqlComKontrol.Parameters.AddWithValue("@CARKOD", ModalKartKod)
                                    SqlReaderKontrol = SqlComKontrol.ExecuteReader
                                    If SqlReaderKontrol.Read = True Then
                                        Dim ModalCariCalFlag As String = SqlReaderKontrol.Item("CARCALFLAG").ToString.Trim
                                        If ModalCariCalFlag = "0" Then
                                            If Baglan.State = ConnectionState.Open Then Baglan.Close()
                                            Msg.Mesaj("Belirtilen Cari Kart Tabloda Kayıtlı Değil" & "(" & ModalKartKod & ")" & "...", True)
                                            GridViewBankaFisKalemleri.FocusedRowHandle = i
                                            Exit Sub
                                        ElseIf ModalCariCalFlag = "2" Then
                                            If Msg.Sor("Belirtilen Cari Kart İzne Bağlı Çalışmaktadır" & "(" & ModalKartKod & ")" & "...", True) = DialogResult.OK Then
                                            Else
                                                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                                                GridViewBankaFisKalemleri.FocusedRowHandle = i
                                                Exit Sub
                                            End If
                                        End If
                                        ' The card's ledger code is used only when the row has
                                        ' none of its own and BANGENFTMUH is "1"; a code typed on
                                        ' the row always wins.
                                        If modalKarMuhKod = "" And TipGenel.BANGENFTMUH = "1" Then
                                            modalKarMuhKod = SqlReaderKontrol.Item("MUHKOD").ToString.Trim
                                        End If
                                        SqlReaderKontrol.Close()
                                    Else
                                        SqlReaderKontrol.Close()
                                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                                        Msg.Mesaj("Belirtilen Cari Kart Tabloda Kayıtlı Değil" & "(" & ModalKartKod & ")" & "...", True)
                                        GridViewBankaFisKalemleri.FocusedRowHandle = i
                                        Exit Sub
                                    End If
                                End If
                                ' When cari linking is off, the row's own ledger code is copied
                                ' unchanged.
                                DRow.Item("BANHAREKCHAR1") = modalKarMuhKod
                            ElseIf ModalKartTip = "2" Then
                                ' Type 2 rows are only counted here, and their BANHAREKCHAR1 keeps
                                ' whatever it held.
                                If TipGenel.BANGENFTKAS = "1" Then KasaSayi = KasaSayi + 1
                            Else
                                'Kart Tipi <> Cari ve Kasa ise Muh Kodu Olduğu Gibi Kalacak
                                DRow.Item("BANHAREKCHAR1") = modalKarMuhKod
                            End If
                        Else
                            ' Rows without a card code copy their own ledger code, blank or not.
                            DRow.Item("BANHAREKCHAR1") = If(modalKarMuhKod <> "", modalKarMuhKod, "")
                        End If

                        ' IsNothing on a Date value is never true, so every row reaches the
                        ' comparison. A blank date's year-1 value formats as "00010101" and
                        ' therefore always passes.
                        If Not IsNothing(ModalBanHarTar) Then
                            ' Dates are compared as fixed-width yyyyMMdd strings, so time of day
                            ' is ignored and text order matches date order. A line dated one day
                            ' after the voucher date yields a larger string and is refused.
                            If Not ModalBanHarTar.ToString("yyyyMMdd") <= CDate(txtbanfistar.EditValue).ToString("yyyyMMdd") Then
                                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                                Msg.Mesaj("Evrak Tarihi Fiş Tarihinden Büyük Olamaz ...", True)
                                Exit Sub
                            End If
                        End If
                        ' With cari linking off, each type 1 row asks whether to save without the
                        ' link; Cancel focuses that row and stops.
                        If TipGenel.BANGENFTCAR = "0" Then
                            If ModalKartTip = "1" Then
                                If Msg.Sor("Bu Fiş Tipi Cari ile Bağlantı Kurmayacaktır ... " & vbNewLine & "Yinede Devam Etmek İstediğinizden Emin Misiniz ?", True) = DialogResult.OK Then
                                Else
                                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                                    GridViewBankaFisKalemleri.FocusedRowHandle = i
                                    Exit Sub
                                End If
                            End If
                        End If
                        ' With kasa linking off, each type 2 row asks the same way; Cancel focuses
                        ' that row and stops.
                        If TipGenel.BANGENFTKAS = "0" Then
                            If ModalKartTip = "2" Then
                                If Msg.Sor("Bu Fiş Tipi Kasa ile Bağlantı Kurmayacaktır ... " & vbNewLine & "Yinede Devam Etmek İstediğinizden Emin Misiniz ?", True) = DialogResult.OK Then
                                Else
                                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                                    GridViewBankaFisKalemleri.FocusedRowHandle = i
                                    Exit Sub
                                End If
                            End If
                        End If

                    End If
                End If
            Next
            ' Rows skipped as blank do not count, so a grid that holds only empty rows is refused
            ' here.
            If KalemSayi = 0 Then
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Msg.Mesaj("Lütfen Kalem Bilgisi Giriniz ...", True)
                GridViewBankaFisKalemleri.FocusedRowHandle = 0
                GridViewBankaFisKalemleri.FocusedColumn = GridViewBankaFisKalemleri.Columns("BANHARTAR")
                Exit Sub
            End If
            ' This is the last prompt. Every database write in this method happens after it,
            ' inside one transaction.
            If Msg.Sor(Msg.AskSave, False) = DialogResult.OK Then
            Else
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Exit Sub
            End If
            Dim CariFisKaydet As Boolean = False
            Dim KasaFisKaydet As Boolean = False
            Dim MuhFisKaydet As Boolean = False
            Dim MuhEvrakNo As String = ""
            Dim BaglantiKart As New ButtonEdit
            Dim BankaHar As Integer = 0
            ' Cari voucher creation stays wanted only if three things hold: the type links to
            ' cari, its linked cari type number is not "0", and at least one row was counted in
            ' CarSayi. When the linked type is missing from CARFISTIP, the user either accepts
            ' saving without it, which clears the flag, or stops.
            If TipGenel.BANGENFTCAR = "1" Then
                CariFisKaydet = True

                If TipFis.BANFTCARFTNO = "0" Then
                    CariFisKaydet = False
                Else
                    If CarSayi > 0 Then
                        SqlComKontrol.CommandText = "SELECT TOP 1  CARFTONAY FROM " & Islemler.SirketName & "..CARFISTIP WHERE CARFTNO=@CARFTNO"
                        SqlComKontrol.Parameters.Clear()
                        SqlComKontrol.Parameters.AddWithValue("@CARFTNO", CStr(TipFis.BANFTCARFTNO))
                        SqlReaderKontrol = SqlComKontrol.ExecuteReader
                        ' Only whether a matching type row exists is checked here.
                        If SqlReaderKontrol.Read = True Then
                            SqlReaderKontrol.Close()
                        Else
                            SqlReaderKontrol.Close()
                            If Msg.Sor("Dikkat Cari Fiş Tipi Bulunamadı." & vbNewLine & "Cari Fiş Oluşturulamayacak Yinede Kayıt İşlemine Devam Etmek İstediğinizden Emin misiniz ...", True) = DialogResult.OK Then
                                CariFisKaydet = False
                            Else
                                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                                Exit Sub
                            End If
                        End If
                    Else
                        CariFisKaydet = False
                    End If
                End If
            End If
            ' Applies the same rule for kasa, using KASFISTIP and KasaSayi.
            If TipGenel.BANGENFTKAS = "1" Then
                KasaFisKaydet = True
                If TipFis.BANFTKASFTNO = "0" Then
                    KasaFisKaydet = False
                Else
                    If KasaSayi > 0 Then
                        SqlComKontrol.CommandText = "SELECT top 1  KASFTONAY FROM " & Islemler.SirketName & "..KASFISTIP WHERE  KASFTNO=@KASFTNO"
                        SqlComKontrol.Parameters.Clear()
                        SqlComKontrol.Parameters.AddWithValue("@KASFTNO", CStr(TipFis.BANFTKASFTNO))
                        SqlReaderKontrol = SqlComKontrol.ExecuteReader
                        If SqlReaderKontrol.Read = True Then
                            SqlReaderKontrol.Close()
                        Else
                            SqlReaderKontrol.Close()
                            If Msg.Sor("Dikkat Kasa Fiş Tipi Bulunamadı." & vbNewLine & "Kasa Fişi Oluşturulamayacak Yinede Kayıt İşlemine Devam Etmek İstediğinizden Emin misiniz ...", True) = DialogResult.OK Then
                                KasaFisKaydet = False
                            Else
                                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                                Exit Sub
                            End If
                        End If
                    Else
                        KasaFisKaydet = False
                    End If
                End If
            End If
            Dim MuhBorcResult As Decimal
            Dim MuhAlacakResult As Decimal
            Dim DovBorcResult As Decimal
            Dim DovAlacakResult As Decimal


            ' Totals come from the summary grid. Row 0 feeds the header's debit and credit totals,
            ' and row 1 feeds its currency totals. These cells must hold numbers, or CDec throws
            ' into the outer Catch.
            MuhBorcResult = CDec(GridViewBankaAltToplam.GetRowCellValue(0, "BORC").ToString.Trim)
            MuhAlacakResult = CDec(GridViewBankaAltToplam.GetRowCellValue(0, "ALACAK").ToString.Trim)
            DovBorcResult = CDec(GridViewBankaAltToplam.GetRowCellValue(1, "BORC").ToString.Trim)
            DovAlacakResult = CDec(GridViewBankaAltToplam.GetRowCellValue(1, "ALACAK").ToString.Trim)

            ' The transaction begins after the validation prompts. SqlClient requires every
            ' command on a connection with a pending local transaction to carry that transaction,
            ' hence the assignment.
            Dim SqlTrans As SqlClient.SqlTransaction
            SqlTrans = Baglan.BeginTransaction
            SqlComKontrol.Transaction = SqlTrans
            Dim SqlDA As New SqlClient.SqlDataAdapter
            ' Anything thrown from here on rolls the transaction back, closes the connection and
            ' shows the error.
            Try


                If MuhFisKaydet = True Then
                    Dim Muh As New FrmMuhasebeFis
                    If Muh.ShowDialog = DialogResult.OK Then
                    End If
                    For i As Integer = 0 To GridViewBankaFisKalemleri.DataRowCount - 1
                        Dim ModalIsTipNo As String = GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARISTIPNO").ToString
                        Dim ModalKarTip As String = GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARKARTIP").ToString.Trim
                        Dim ModalKarKod As String = GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARKARKOD").ToString.Trim
                        Dim ModalKarUnvan As String = GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARKARUNVAN").ToString.Trim
                        Dim ModalMuhKod As String = GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHAREKCHAR1").ToString.Trim
                        Dim ModalBorc As Decimal = If(GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARBORC").ToString.Trim = "", 0, CDec(GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARBORC").ToString.Trim))
                        Dim ModalAlacak As Decimal = If(GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARALACAK").ToString.Trim = "", 0, CDec(GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARALACAK").ToString.Trim))

                        If TipGenel.BANGENFTKARSI = "1" Then
                            ModalMuhKod = txtmuhkod2.Text.Trim
                            If ModalMuhKod = "" Then
                                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                                Msg.Mesaj("Karşı Banka Kartına Ait Muhasebe Hesabı Tanımlanmamış ...", True)
                                Exit Sub
                            End If
                        End If
                        If ModalIsTipNo <> "" Then
                            If ModalMuhKod = "" Then
                                SqlComKontrol.CommandText = "select TOP 1 CMGMUHKOD from " & Islemler.SirketName & "..CARMUHGRUP with(nolock) WHERE CMGGRUPKOD=@CMGGRUPKOD AND CMGISLEMNO=@CMGISLEMNO AND CMGGCFLAG=@CMGGCFLAG AND CMGCSKENDIFLAG=0 AND " & vbTab & "CMGIADEFLAG=0"
                                SqlComKontrol.Parameters.Clear()
                                SqlComKontrol.Parameters.AddWithValue("@CMGGRUPKOD", BaglantiKart.Text.Trim)
                                SqlComKontrol.Parameters.AddWithValue("@CMGISLEMNO", ModalIsTipNo)
                                SqlComKontrol.Parameters.AddWithValue("@CMGGCFLAG", CStr(If(ModalBorc > 0, 2, 1)))
                                SqlReaderKontrol = SqlComKontrol.ExecuteReader
                                If SqlReaderKontrol.Read = True Then
                                    ModalMuhKod = SqlReaderKontrol.Item("CMGMUHKOD").ToString.Trim
                                    SqlReaderKontrol.Close()
                                Else
                                    SqlReaderKontrol.Close()
                                End If
                            End If
                            If ModalKarUnvan = "" Then
                                ModalKarUnvan = "rejlşaf asdf asdf"
                            End If
                        End If

                    Next

                    If MuhRefNo = 0 Then
                        If Msg.Sor("Muhasebe Fiş Kaydı İptal Edildi." & vbNewLine & "Yinede Banka Fiş Kaydına Devam Etmek İstediğinizden Emin misiniz ...", True) = DialogResult.OK Then
                            SqlComKontrol.CommandText = "SELECT MUHHARMUHKOD FROM " & Islemler.SirketName & "..MUHHAR WITH(NOLOCK) WHERE MUHHARREFNO=@MUHREFNO GROUP BY MUHHARMUHKOD"
                            SqlComKontrol.Parameters.Clear()
                            SqlComKontrol.Parameters.AddWithValue("@MUHREFNO", txtfismuhrefno.Text.Trim)
                            SqlDA.SelectCommand = SqlComKontrol
                            Dim SqlDT As New DataTable
                            SqlDA.Fill(SqlDT)
                            SqlDT.Dispose()
                            SqlComKontrol.CommandText = "DELETE FROM " & Islemler.SirketName & "..MUHFIS WHERE MUHFISREFNO=@MUHREFNO" & vbCrLf & "        DELETE FROM MUHHAR WHERE MUHHARREFNO=@MUHREFNO"
                            SqlComKontrol.ExecuteNonQuery()
                        Else
                            Try
                                SqlTrans.Rollback()
                            Catch ex As Exception
                            End Try
                            If Baglan.State = ConnectionState.Open Then Baglan.Close()
                            Exit Sub
                        End If
                    End If
                End If
                ' Clears parameters left over from the last lookup before the command is handed
                ' on. The command still carries the transaction set above.
                SqlComKontrol.Parameters.Clear()
                Dim _bnkmodel As New Obredex.Data.Eta.Manage.ManageBanka(SqlComKontrol, Islemler.MasterName, Islemler.KulKod)
                Dim _bnkfismodeler As New List(Of Obredex.Data.Eta.Models.ModelBankaGrup.BANKAFIS)
                Dim _bnkharmodeler As New List(Of Obredex.Data.Eta.Models.ModelBankaGrup.BANKAHAR)
                Dim _convert As New Obredex.Convert

                ' KarRefNo is still 0 at this point, so it takes the counter reference from the
                ' form, with 0 when the box is blank.
                If KarRefNo = 0 Then
                    KarRefNo = If(txtfiskarsirefno.Text = "", 0, CInt(txtfiskarsirefno.EditValue))
                End If
                ' Only rows whose debit plus credit is nonzero become lines, which drops the blank
                ' rows skipped during validation. Every value is read from view row i, so a sorted
                ' grid keeps each line's values together.
                For i As Integer = 0 To GridViewBankaFisKalemleri.DataRowCount - 1
                    ' Blank amounts become 0 before StringToDecimal, and the sum test below uses
                    ' these values.
                    Dim ModalBorc As Decimal = _convert.StringToDecimal(If(GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARBORC").ToString.Trim = "", 0, CDec(GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARBORC").ToString.Trim)))
                    Dim ModalAlacak As Decimal = _convert.StringToDecimal(If(GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARALACAK").ToString.Trim = "", 0, CDec(GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARALACAK").ToString.Trim)))

                    If (ModalBorc + ModalAlacak) <> 0 Then
                        ' The operation code is looked up in DtIslemtip by ISLEMNO. The first
                        ' match wins, and no match leaves the code empty.
                        Dim ModalISTipNo As String = GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARISTIPNO").ToString.Trim
                        Dim ModalISTipKod As String = ""
                        For Each item As DataRow In DtIslemtip.Rows
                            If item("ISLEMNO").ToString = ModalISTipNo Then
                                ModalISTipKod = item("ISLEMKOD2").ToString.Trim
                                Exit For
                            End If
                        Next
                        ' Blank cells get defaults: dates take the 1900 placeholder, numbers take
                        ' 0, and currency code, rate and BANHARMASMER take the header's values.
                        ' The direction is Borç whenever the debit is positive and Alacak
                        ' otherwise; for example, debit 0 and credit 250 gives Alacak. The header
                        ' rate editor must hold a value whenever a row's rate is blank.
                        _bnkharmodeler.Add(New Obredex.Data.Eta.Models.ModelBankaGrup.BANKAHAR With {
                                           .BANHARISTIPNO = _convert.StringToInteger(GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARISTIPNO").ToString),
                                           .BANHARISTIPKOD = ModalISTipKod,
                                           .BANHARTAR = If(GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARTAR").ToString.Trim = "", CDate("01.01.1900"), CDate(GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARTAR").ToString.Trim)),
                                           .BANHARHESKOD = GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARHESKOD").ToString,
                                           .BANHARHESADI = GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARHESADI").ToString,
                                           .BANHARACIKLAMA = GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARACIKLAMA").ToString,
                                           .BANHARGCFLAG = If(ModalBorc > 0, Enums.Eta.GcflagMuh.Borç, Enums.Eta.GcflagMuh.Alacak),
                                           .BANHARKARTIP = If(GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARKARTIP").ToString.Length = 0, 0, CInt(GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARKARTIP").ToString.Trim)),
                                           .BANHARKARKOD = GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARKARKOD").ToString,
                                           .BANHARKARUNVAN = GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARKARUNVAN").ToString,
                                           .BANHARKARMUHKOD = GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARKARMUHKOD").ToString,
                                           .BANHARMUHADI = GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARMUHADI").ToString,
                                           .BANHAREVRAKNO = GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHAREVRAKNO").ToString,
                                           .BANHARBORC = ModalBorc,
                                           .BANHARALACAK = ModalAlacak,
                                           .BANHARDOVKOD = If(GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARDOVKOD").ToString.Trim = "", txtbanfisdovkod.Text.Trim, GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARDOVKOD").ToString.Trim),
                                           .BANHARVALORTAR = If(GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARVALORTAR").ToString.Trim = "", CDate("01.01.1900"), CDate(GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARVALORTAR").ToString.Trim)),
                                           .BANHARVADETAR = If(GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARVADETAR").ToString.Trim = "", CDate("01.01.1900"), CDate(GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARVADETAR").ToString.Trim)),
                                           .BANHAROZKOD = GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHAROZKOD").ToString,
                                           .BANHARACIKLAMA1 = GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARACIKLAMA1").ToString,
                                           .BANHARACIKLAMA2 = GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARACIKLAMA2").ToString,
                                           .BANHARACIKLAMA3 = GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARACIKLAMA3").ToString,
                                           .BANHARMASMER = If(GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARMASMER").ToString.Trim = "", txtbanfismasmer.Text.Trim, GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARMASMER").ToString.Trim),
                                           .BANHARODENDI = If(GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARODENDI").ToString.Trim.Length = 0, 0, CInt(GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARODENDI").ToString.Trim)),
                                           .BANHARDOVKOD2 = GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARDOVKOD2").ToString,
                                           .BANHARDOVTUR2 = GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARDOVTUR2").ToString,
                                           .BANHARDOVTUTAR2 = If(GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARDOVTUTAR2").ToString.Trim.Length = 0, 0, CDec(GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARDOVTUTAR2").ToString.Trim)),
                                           .BANHARDOVKUR = If(GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARDOVKUR").ToString.Trim.Length = 0, CDec(txtbanfisdovkur.EditValue.ToString), CDec(GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARDOVKUR").ToString.Trim)),
                                           .BANHARDOVKUR2 = If(GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARDOVKUR2").ToString.Trim.Length = 0, 0, CDec(GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARDOVKUR2").ToString.Trim)),
                                           .BANHARKARBANKOD = GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARKARBANKOD").ToString,
                                           .BANHARKARSUBKOD = GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARKARSUBKOD").ToString,
                                           .BANHARKARHESAPNO = GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARKARHESAPNO").ToString,
                                           .BANHARKARIBANNO = GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARKARIBANNO").ToString,
                                           .BANHARKARFIRADRES = GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARKARFIRADRES").ToString,
                                           .BANHARKARFIRTEL = GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARKARFIRTEL").ToString,
                                           .BANHARKARFIRVERADI = GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARKARFIRVERADI").ToString,
                                           .BANHARKARFIRVERNO = GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARKARFIRVERNO").ToString,
                                           .BANHARKARFIRTCNO = GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARKARFIRTCNO").ToString,
                                           .BANHARKARKARTNO = GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARKARKARTNO").ToString,
                                           .BANHARNETTUTAR = If(GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARNETTUTAR").ToString.Trim.Length = 0, 0, CDec(GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARNETTUTAR").ToString.Trim))
                                           })
                    End If
                Next

                ' A single header model carries several groups of values. These are the type
                ' settings from TipGenel and TipFis, the reference numbers gathered above (0 for a
                ' new voucher), the summary totals, the line list in BANKAHAREKET, and the 1900
                ' placeholder for each blank optional date.
                _bnkfismodeler.Add(New Obredex.Data.Eta.Models.ModelBankaGrup.BANKAFIS With {
                                 .BANFISTAR = BanFisTar, .BANFISREFNO = RefNo, .BANFISTIPI = TipFis.BANFTNO, .BANFISKAYONC = TipGenel.BANGENFTKAYONC, .BANFISOZELFIS = TipGenel.BANGENFTOZELFIS, .BANFISKAYNAK = CInt(txtbanfiskaynak.EditValue), .BANFISGCFLAG = TipGenel.BANGENFTTIP, .BANFISKARREFNO = KarRefNo, .BANFISMUHREFNO = MuhRefNo,
                                 .BANFISHESKOD = txtbanfiskod.Text, .BANFISHESADI = txtbanfisad.Text, .BANFISHESKARSIKOD = txtbanfiskarkod.Text, .BANFISHESKARSIADI = txtbanfiskarad.Text, .BANFISOZKOD1 = txtbanfisozkod1.Text, .BANFISOZKOD2 = txtbanfisozkod2.Text, .BANFISOZKOD3 = txtbanfisozkod3.Text,
                                 .BANFISACIKLAMA1 = txtbanfisaciklama1.Text, .BANFISACIKLAMA2 = txtbanfisaciklama2.Text, .BANFISACIKLAMA3 = txtbanfisaciklama3.Text, .BANFISEVRAKNO1 = BanEvrakNo, .BANFISEVRAKNO2 = txtbanfisevrakno2.Text, .BANFISEVRAKNO3 = txtbanfisevrakno3.Text, .BANFISDOVTAR = If(txtbanfisdovtar.EditValue Is Nothing Or txtbanfisdovtar.Text = "", CDate("01.01.1900"), CDate(txtbanfisdovtar.EditValue)),
                                 .BANFISBORCTOP = CDec(MuhBorcResult.ToString.Trim), .BANFISALACAKTOP = CDec(MuhAlacakResult.ToString),
                                 .BANFISDOVBORCTOP = CDec(DovBorcResult.ToString), .BANFISDOVALACAKTOP = CDec(DovAlacakResult.ToString),
                                 .BANFISHAZKOD = txtbanfishazkod.Text, .BANFISHAZTAR = If(txtbanfishaztar.EditValue Is Nothing Or txtbanfishaztar.Text = "", CDate("01.01.1900"), CDate(txtbanfishaztar.EditValue)), .BANFISHAZNOT = txtbanfishazaciklama.Text,
                                 .BANFISKONTKOD = txtbanfiskontrolkod.Text, .BANFISKONTTAR = If(txtbanfiskontoltar.EditValue Is Nothing Or txtbanfiskontoltar.Text = "", CDate("01.01.1900"), CDate(txtbanfiskontoltar.EditValue)), .BANFISKONTNOT = txtbanfiskontrolaciklama.Text.Trim,
                                 .BANFISONAYKOD = txtbanfisonaykod.Text.Trim, .BANFISONAYTAR = If(txtbanfisonaytar.EditValue Is Nothing Or txtbanfisonaytar.Text = "", CDate("01.01.1900"), CDate(txtbanfisonaytar.EditValue)), .BANFISONAYNOT = txtbanfisonayaciklama.Text, .BANFISMASMER = txtbanfismasmer.Text.Trim, .BANFISTOPCARREFNO = TopCarRefNo, .BANFISTOPKASREFNO = TopKasRefNo, .BANFISSEVNO = CInt(txtfissevno.Text.Trim),
                                 .BANFISISYKOD = txtbanfisisyeri.Text.Trim, .BANFISDOVKOD = txtbanfisdovkod.Text.Trim, .BANFISDOVTUR = txtbanfisdovtur.Text.Trim, .BANFISDOVKUR = CDec(txtbanfisdovkur.EditValue), .BANKAHAREKET = _bnkharmodeler
                                 })

                ' InsertBankaFis receives a one-item list, and its first result gives the numbers
                ' assigned to this voucher.
                Dim _bnkmanage As New Obredex.Data.Eta.Manage.ManageBanka(SqlComKontrol, Islemler.MasterName, Islemler.KulKod)
                Dim _bnkmanageresult As New List(Of Obredex.Data.Eta.Manage.ManageBanka.IResult)
                _bnkmanageresult = _bnkmanage.InsertBankaFis(_bnkfismodeler)

                ' Writing the returned numbers back makes the next save click take the edit path,
                ' with its permissions and these numbers, instead of inserting again.
                txtbanfisrefno.Text = CStr(_bnkmanageresult(0).RefNo)
                txtfiskarsirefno.Text = CStr(_bnkmanageresult(0).KarRefNo)
                txtfistopcarrefno.Text = _bnkmanageresult(0).TopCarRefNo
                txtfismuhrefno.Text = CStr(_bnkmanageresult(0).MuhRefNo)
                txtfistopkasrefno.Text = _bnkmanageresult(0).TopKasRefNo
                txtbanfisevrakno1.Text = _bnkmanageresult(0).EvrakNo
                KarRefNo = _bnkmanageresult(0).KarRefNo

                ' The window title shows the type code and the reference number just assigned.
                Text = "Banka Fiş (" & TipFis.BANFTKOD.ToString & ")(" & txtbanfisrefno.Text.Trim & ")"
                ' Commit comes after the form fields are updated. The balance refreshes run only
                ' after the connection is closed.
                SqlTrans.Commit()
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                bankabakiye(txtbanfiskod.Text.Trim)
                ' The counter balance is refreshed only when a counter bank code is filled in.
                If txtbanfiskarkod.Text.Trim <> "" Then
                    Karsibankabakiye(txtbanfiskarkod.Text.Trim)
                End If
                ' Both flags are cleared only on this successful path.
                Bekle = False
                GridBekle = False
                Msg.Mesaj(Msg.Saved, False)
                ' For save-and-new, a new voucher opens with the first selected type only when the
                ' type list closes with OK.
                If e.Item.Name = btnKaydetYeni.Name Then
                    Dim FrmFisTip As New FrmBankaFisTipList
                    If FrmFisTip.ShowDialog() = DialogResult.OK Then
                        Yeni_banka_fisi(FrmFisTip.Result(0).FisTipNo)
                    End If
                End If
            Catch ex As Exception
                ' The rollback sits in its own Try so that a failing rollback cannot replace the
                ' original exception, which is shown below.
                Try
                    SqlTrans.Rollback()
                Catch ex1 As Exception
                End Try
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Msg.Hata(ex)
            End Try
        Catch ex As Exception
            ' Errors raised before the transaction began end here. No database write has run at
            ' that point, so the error is only shown.
            Msg.Hata(ex)
        End Try

    End Sub
End Class
