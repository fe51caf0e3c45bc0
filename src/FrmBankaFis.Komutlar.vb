' Handles the command buttons of the bank voucher form: totals, line editing, clipboard paste,
' account lookups, deletion, printing, import and export. The line grid GridViewBankaFisKalemleri
' and its table Dt hold the voucher lines, and the header editors hold the voucher fields.
' Banka_alttoplam rebuilds the totals table after line changes, and BankaGetirFinans reads an
' account by code and then refreshes the balances. Header edits and bulk document-number changes
' set the shared Bekle flag. Connection-based routines close Baglan first and then reopen it, so
' each starts from a fresh open connection.
Imports ObredexCommon
Imports ObredexKasaForms
Imports ObredexCariForms
Imports ObredexForms
Partial Public Class FrmBankaFis
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Recomputes the debit and credit totals of all grid lines in local currency and in foreign
    ''' currency. Each line is classed by which side is zero. Zero debit gives ALBOR 1, and its
    ''' foreign amount goes to the credit-side foreign total. Otherwise, zero credit gives ALBOR 2,
    ''' and its foreign amount goes to the debit-side foreign total. A line with both sides non-zero
    ''' adds no foreign amount. Empty cells count as 0.
    ''' </summary>
    Sub Banka_alttoplam()
        Try
            Dim ttutar As Decimal = 0
            Dim htutar As Decimal = 0
            Dim ttutardov As Decimal = 0
            Dim htutardov As Decimal = 0
            Dim ALBOR As Integer = 0

            For t = 0 To GridViewBankaFisKalemleri.DataRowCount - 1

                ' Example: debit 100, credit empty gives ALBOR 2, so BANHARDOVTUTAR is added to
                ' ttutardov. A line with both sides empty has debit 0 and takes ALBOR 1.
                If If(GridViewBankaFisKalemleri.GetRowCellValue(t, "BANHARBORC").ToString.Trim() = "", 0, CDec(GridViewBankaFisKalemleri.GetRowCellValue(t, "BANHARBORC").ToString.Trim())) = 0 Then
                    ALBOR = 1
                ElseIf If(GridViewBankaFisKalemleri.GetRowCellValue(t, "BANHARALACAK").ToString.Trim() = "", 0, CDec(GridViewBankaFisKalemleri.GetRowCellValue(t, "BANHARALACAK").ToString.Trim())) = 0 Then
                    ALBOR = 2
                Else
                    ALBOR = 0
                End If
                ttutar = ttutar + If(GridViewBankaFisKalemleri.GetRowCellValue(t, "BANHARBORC").ToString.Trim() = "", 0, CDec(GridViewBankaFisKalemleri.GetRowCellValue(t, "BANHARBORC").ToString.Trim()))
                htutar = htutar + If(GridViewBankaFisKalemleri.GetRowCellValue(t, "BANHARALACAK").ToString.Trim() = "", 0, CDec(GridViewBankaFisKalemleri.GetRowCellValue(t, "BANHARALACAK").ToString.Trim()))
                If ALBOR = 2 Then
                    ttutardov = ttutardov + If(GridViewBankaFisKalemleri.GetRowCellValue(t, "BANHARDOVTUTAR").ToString.Trim() = "", 0, CDec(GridViewBankaFisKalemleri.GetRowCellValue(t, "BANHARDOVTUTAR").ToString.Trim()))
                ElseIf ALBOR = 1 Then
                    htutardov = htutardov + If(GridViewBankaFisKalemleri.GetRowCellValue(t, "BANHARDOVTUTAR").ToString.Trim() = "", 0, CDec(GridViewBankaFisKalemleri.GetRowCellValue(t, "BANHARDOVTUTAR").ToString.Trim()))
                End If
            Next

            ' The totals table is cleared and refilled, so repeated calls never stack rows. Its
            ' first row holds the local-currency totals with 2 decimals, and its second holds the
            ' foreign totals with 4 decimals.
            dttoplam.Rows.Clear()
            dttoplam.Rows.Add("TL", ttutar.ToString("n2"), htutar.ToString("n2"))
            dttoplam.Rows.Add("Döviz", ttutardov.ToString("n4"), htutardov.ToString("n4"))

            GridControl3.DataSource = dttoplam
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the linked accounting voucher by its reference number. An empty value or "0" means no
    ''' link, and nothing happens. A non-numeric value fails in CInt and is reported by Msg.Hata.
    ''' </summary>
    Private Sub Txtfismuhrefno_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtfismuhrefno.ButtonClick
        Try
            If txtfismuhrefno.Text.Trim = "" Or txtfismuhrefno.Text.Trim = "0" Then
            Else
                Dim fis As New ObredexMuhasebeForms.FrmMuhasebeFis
                fis.EskiMuhasebeFis(CInt(txtfismuhrefno.Text.Trim))
                fis.Show()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the header document number into BANHAREVRAKNO of every Dt row that has a
    ''' BANHARISTIPNO, after a confirmation. Rows without a transaction type are left as they are.
    ''' </summary>
    Private Sub Txtbanfisevrakno1_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtbanfisevrakno1.ButtonClick
        Try
            If txtbanfisevrakno1.Text.Trim = "" Then
                Msg.Mesaj("Lütfen Fiş No Giriniz ...", True)
                Exit Sub
            End If
            If Msg.Sor("Tüm Kalemlerin Evrak Numaraları Değiştirilecek Emin misiniz ...", False) = DialogResult.OK Then
                For i = 0 To Dt.Rows.Count - 1
                    If Dt(i)("BANHARISTIPNO").ToString.Trim <> "" Then
                        Dt(i)("BANHAREVRAKNO") = txtbanfisevrakno1.Text.Trim
                    End If
                Next
                ' Sets the same Bekle flag that every header TextChanged handler sets, because the
                ' lines changed without a header edit.
                Bekle = True
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user pick a bank account and writes the first selected result's code and name into
    ''' the focused line.
    ''' </summary>
    Private Sub Secbanka_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles secbanka.ButtonClick
        Try
            Dim banklist As New FrmListBankHesap(True)
            If banklist.ShowDialog = Windows.Forms.DialogResult.OK Then
                GridViewBankaFisKalemleri.SetFocusedRowCellValue("BANHARHESKOD", banklist.Result(0).BanKod)
                GridViewBankaFisKalemleri.SetFocusedRowCellValue("BANHARHESADI", banklist.Result(0).BanAdi)

            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Reads one bank account by code and writes it to a target chosen by nesne. "bankafis" fills
    ''' the header account fields, "bankahar" fills the focused grid line, and "bankafis2" fills the
    ''' counter-account header fields. Any other nesne only opens and closes the connection.
    ''' </summary>
    Sub BankaGetirFinans(ByVal bankod As String, ByVal nesne As String)
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = Baglan
            If nesne = "bankafis" Or nesne = "bankafis2" Or nesne = "bankahar" Then
                Dim veri As SqlClient.SqlDataReader
                ' The query parameter below is bound from bankod, not from bankasor.
                Dim bankasor = If(nesne = "bankahar", GridViewBankaFisKalemleri.GetFocusedRowCellValue("BANHARHESKOD").ToString.Trim, bankod)
                ' The table name is prefixed with the company database name, forming a
                ' database..table reference. TOP 1 limits the result to a single account even if
                ' the code were duplicated.
                cmd.CommandText = "select top 1 * from " + Islemler.SirketName + "..BANKHESAP WITH(NOLOCK) WHERE BANHESKOD=@BANHESKOD"
                cmd.Parameters.AddWithValue("@BANHESKOD", If(bankod, ""))
                veri = cmd.ExecuteReader
                If veri.Read Then
                    If nesne = "bankafis" Then
                        txtbanfiskod.Text = veri("BANHESKOD").ToString.Trim
                        txtbanfisad.Text = veri("BANHESADI").ToString.Trim
                    ElseIf nesne = "bankahar" Then
                        ' KolonBekle is held True only while the two cells of the focused line are
                        ' written, and it is lowered right after.
                        KolonBekle = True
                        GridViewBankaFisKalemleri.SetFocusedRowCellValue("BANHARHESKOD", veri("BANHESKOD").ToString.Trim)
                        GridViewBankaFisKalemleri.SetFocusedRowCellValue("BANHARHESADI", veri("BANHESADI").ToString.Trim)
                        KolonBekle = False
                    Else
                        txtbanfiskarkod.Text = veri("BANHESKOD").ToString.Trim
                        txtbanfiskarad.Text = veri("BANHESADI").ToString.Trim
                    End If
                    ' The reader is closed on both branches before the balance routines run,
                    ' because the connection can carry only one open reader at a time.
                    veri.Close()
                Else
                    veri.Close()
                End If
                ' Balances are refreshed from the header fields whatever nesne was. The
                ' counter-account balance is refreshed only when a counter-account code is
                ' present.
                bankabakiye(txtbanfiskod.Text.Trim)
                If txtbanfiskarkod.Text.Trim <> "" Then
                    Karsibankabakiye(txtbanfiskarkod.Text.Trim)
                End If

            End If
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            ' The connection is closed on failure as well, so the next caller's close-and-reopen
            ' starts from a known state.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Same as Secbanka, but fills the counter-account code and name of the focused line.
    ''' </summary>
    Private Sub secKarsiBanka_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles secKarsiBanka.ButtonClick
        Try
            Dim banklist As New FrmListBankHesap(True)
            If banklist.ShowDialog = Windows.Forms.DialogResult.OK Then
                GridViewBankaFisKalemleri.SetFocusedRowCellValue("BANHARHESKARSIKOD", banklist.Result(0).BanKod)
                GridViewBankaFisKalemleri.SetFocusedRowCellValue("BANHARHESKARSIADI", banklist.Result(0).BanAdi)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the account list pre-searched with the current header code. It then re-reads the
    ''' chosen account through BankaGetirFinans, which also refreshes the balances.
    ''' </summary>
    Private Sub txtbanfiskod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtbanfiskod.ButtonClick
        Try
            Dim BankaList As New FrmListBankHesap(True)
            BankaList.txtAra.Text = txtbanfiskod.Text.Trim
            If BankaList.ShowDialog = Windows.Forms.DialogResult.OK Then
                BankaGetirFinans(BankaList.Result(0).BanKod, "bankafis")
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the whole voucher after a permission check and two prompts. OK on the delete
    ''' question continues, but OK on the second question ("do you want to abort") cancels.
    ''' </summary>
    Private Sub btnSil_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSil.ItemClick
        Try
            If Yetki.Banka(Obredex.Yetki.Banka.BankaFisIptal, True) Then
            Else
                Exit Sub
            End If
            If (Msg.Sor(Msg.AskDelete, True)) = System.Windows.Forms.DialogResult.OK Then
                If (Msg.Sor("İşlemi Kesmek İster Misiniz ...", True)) = System.Windows.Forms.DialogResult.OK Then Exit Sub
            Else
                Exit Sub
            End If

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = Baglan
            ' The delete runs inside a transaction. A failure rolls it back, and a rollback error
            ' is reported separately before the original error.
            Dim trans As SqlClient.SqlTransaction = Baglan.BeginTransaction
            cmd.Transaction = trans

            Try
                Dim kayit As New Obredex.Data.Eta.Manage.ManageBanka(cmd, Islemler.MasterName, Islemler.KulKod)
                kayit.DeleteBankaFis(CInt(txtbanfisrefno.EditValue))
                trans.Commit()
            Catch ex As Exception
                Try
                    trans.Rollback()
                Catch exr As Exception
                    Msg.Hata(exr)
                End Try
                Msg.Hata(ex)
            End Try

            ' The form is reset to a new voucher of the same type once the transaction block ends.
            Yeni_banka_fisi(Me.FisTipi)

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnKapat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Me.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Inserts an empty line at the current position through the shared grid helper.
    ''' </summary>
    Private Sub btnSatirEkle_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSatirEkle.ItemClick
        Try
            Obredex.Views.Grid.ArayaSatir(GridViewBankaFisKalemleri)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the focused line and then recomputes the totals. A negative handle (no data row
    ''' focused) does nothing.
    ''' </summary>
    Private Sub btnSatirSil_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSatirSil.ItemClick
        Try
            Try
                If GridViewBankaFisKalemleri.FocusedRowHandle >= 0 Then
                    GridViewBankaFisKalemleri.DeleteRow(GridViewBankaFisKalemleri.FocusedRowHandle)
                    ' AcceptChanges drops the deleted row from Dt at once instead of keeping it as
                    ' Deleted. It also marks every other pending change in Dt as accepted.
                    Dt.AcceptChanges()
                    Banka_alttoplam()
                End If
            Catch ex As Exception
                Msg.Hata(ex)
            End Try

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sizes every grid column to fit its content.
    ''' </summary>
    Private Sub btnOtomatikGenislik_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOtomatikGenislik.ItemClick, btnOtoGenislik.ItemClick
        Try
            GridViewBankaFisKalemleri.BestFitColumns()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Moves the focused line one position up through the grid helper.
    ''' </summary>
    Private Sub btnYukari_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYukari.ItemClick
        Try
            Dim grid As New Obredex.Views.Grid(GridViewBankaFisKalemleri)
            grid.UpRow()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Moves the focused line one position down through the grid helper.
    ''' </summary>
    Private Sub btnAsagi_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAsagi.ItemClick
        Try
            Dim grid As New Obredex.Views.Grid(GridViewBankaFisKalemleri)
            grid.DownRow()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the card behind the focused line's account. Card type "1" opens a customer card and
    ''' "2" opens a cash card, both modally. Any other non-empty type does nothing.
    ''' </summary>
    Private Sub btnDetay_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDetay.ItemClick
        Try
            If GridViewBankaFisKalemleri.FocusedRowHandle >= 0 Then
                Dim kartip As String = GridViewBankaFisKalemleri.GetFocusedRowCellValue("BANHARKARTIP").ToString.Trim
                Dim karkod As String = GridViewBankaFisKalemleri.GetFocusedRowCellValue("BANHARKARKOD").ToString.Trim
                If kartip = "" Then
                    Msg.Mesaj("Lütfen Önce Kart Tipi Seçimi Yapınız ...", True)
                    Exit Sub
                ElseIf kartip = "1" Then
                    Dim carkart As New FrmCariKart(Obredex.Enums.Moduller.Cariler, FrmCariKart.PotType.Satır)
                    carkart.Eski_carkart(karkod)
                    carkart.ShowDialog()
                ElseIf kartip = "2" Then
                    Dim Kasakart As New FrmKasaKarti()
                    Kasakart.eski_kasakart(karkod)
                    Kasakart.ShowDialog()
                End If
            Else
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Pastes tab-separated clipboard lines as new voucher lines. The staging table's columns
    ''' depend on FisTipi. Type 3 stages type, bank code and credit, type 2 stages type, bank code
    ''' and debit, and type 4 stages type, bank code, debit and credit.
    ''' </summary>
    Private Sub BtnYapisdir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnYapisdir.ItemClick, btnYapistir.ItemClick
        Dim Yapistirilacak As New DataTable
        If Me.FisTipi = 3 Then
            With Yapistirilacak.Columns
                .Add("ISLEMCINSI", GetType(String))
                .Add("BANKAKODU", GetType(String))
                .Add("ALACAK", GetType(Decimal))
            End With
        End If
        If Me.FisTipi = 2 Then
            With Yapistirilacak.Columns
                .Add("ISLEMCINSI", GetType(String))
                .Add("BANKAKODU", GetType(String))
                .Add("BORC", GetType(Decimal))
            End With
        End If
        If Me.FisTipi = 4 Then
            With Yapistirilacak.Columns
                .Add("ISLEMCINSI", GetType(String))
                .Add("BANKAKODU", GetType(String))
                .Add("BORC", GetType(Decimal))
                .Add("ALACAK", GetType(Decimal))
            End With
        End If
        Try
            ' Line feeds are removed and each run of three tabs is removed, and the text is then
            ' split on carriage returns. A CR LF spreadsheet copy therefore gives one entry per
            ' line.
            Dim rowDatas As String = Clipboard.GetText.Replace(vbLf, "").Replace(vbTab & vbTab & vbTab, "")
            Dim rowDataArray() As String = rowDatas.Split(vbCr)
            Dim focusRow As Int32
            For i = 0 To rowDataArray.Length - 1
                Dim rowData As String = rowDataArray(i).Replace(vbLf, "")
                If rowData = "" Then Continue For
                ' The number of tab-separated fields decides how a line is staged. Three fields
                ' are accepted only for types 2 and 3, and four fields only for type 4. A mismatch
                ' ends the paste before any grid row is added, so nothing is partly pasted.
                ' Example: "1<TAB>B01<TAB>250" on a type 3 voucher stages type 1, bank code B01
                ' and credit 250.
                Select Case rowData.Split(vbTab).Length
                    Case 0
                        Continue For

                    Case 1

                        ' A single field is staged with 0 as the second value.
                        Yapistirilacak.Rows.Add(rowData.Split(vbTab)(0), 0)
                    Case 2

                        Yapistirilacak.Rows.Add(rowData.Split(vbTab)(0), rowData.Split(vbTab)(1))
                    Case 3
                        If Me.FisTipi = 3 Or Me.FisTipi = 2 Then
                            Yapistirilacak.Rows.Add(rowData.Split(vbTab)(0), rowData.Split(vbTab)(1), rowData.Split(vbTab)(2))
                        Else
                            Msg.Mesaj("Kopyalanan Veri İle Fiş Tipi Uyumlu Değil", True)
                            Exit Sub
                        End If
                    Case 4
                        If Me.FisTipi = 3 Or Me.FisTipi = 2 Then
                            Msg.Mesaj("Kopyalanan Veri İle Fiş Tipi Uyumlu Değil", True)
                            Exit Sub
                        End If

                        Yapistirilacak.Rows.Add(rowData.Split(vbTab)(0), rowData.Split(vbTab)(1), rowData.Split(vbTab)(2), rowData.Split(vbTab)(3))
                End Select
            Next
            ' Pasted values are written into the rows added at the end, so no existing line is
            ' overwritten. Example: 10 rows and three parsed lines write to rows 10, 11 and 12.
            focusRow = GridViewBankaFisKalemleri.DataRowCount - 1

            ''''SATIR EKLENİYOR
            For i = 0 To Yapistirilacak.Rows.Count - 1
                ' One new grid row is added for each staged line before any values are written.
                GridViewBankaFisKalemleri.AddNewRow()
            Next

            For ii = 0 To Yapistirilacak.Rows.Count - 1
                ' Focuses each new row in turn, because SetFocusedRowCellValue writes only to the
                ' focused row. Values are written as trimmed strings, and an unset staged cell
                ' becomes an empty string.
                GridViewBankaFisKalemleri.FocusedRowHandle = focusRow + 1 + ii
                If Me.FisTipi = 3 Then
                    GridViewBankaFisKalemleri.SetFocusedRowCellValue("BANHARISTIPNO", Yapistirilacak.Rows(ii)(0).ToString.Trim)
                    GridViewBankaFisKalemleri.SetFocusedRowCellValue("BANHARHESKOD", Yapistirilacak.Rows(ii)(1).ToString.Trim)
                    GridViewBankaFisKalemleri.SetFocusedRowCellValue("BANHARALACAK", Yapistirilacak.Rows(ii)(2).ToString.Trim)
                End If
                If Me.FisTipi = 2 Then
                    GridViewBankaFisKalemleri.SetFocusedRowCellValue("BANHARISTIPNO", Yapistirilacak.Rows(ii)(0).ToString.Trim)
                    GridViewBankaFisKalemleri.SetFocusedRowCellValue("BANHARHESKOD", Yapistirilacak.Rows(ii)(1).ToString.Trim)
                    GridViewBankaFisKalemleri.SetFocusedRowCellValue("BANHARBORC", Yapistirilacak.Rows(ii)(2).ToString.Trim)
                End If
                If Me.FisTipi = 4 Then
                    GridViewBankaFisKalemleri.SetFocusedRowCellValue("BANHARISTIPNO", Yapistirilacak.Rows(ii)(0).ToString.Trim)
                    GridViewBankaFisKalemleri.SetFocusedRowCellValue("BANHARHESKOD", Yapistirilacak.Rows(ii)(1).ToString.Trim)
                    GridViewBankaFisKalemleri.SetFocusedRowCellValue("BANHARBORC", Yapistirilacak.Rows(ii)(2).ToString.Trim)
                    GridViewBankaFisKalemleri.SetFocusedRowCellValue("BANHARALACAK", Yapistirilacak.Rows(ii)(3).ToString.Trim)
                End If

            Next

        Catch ex As Exception
            Yapistirilacak.Dispose()
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Moves the keyboard into the grid's first visible column and opens its editor, so typing can
    ''' start at once.
    ''' </summary>
    Private Sub btnGridFocus_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGridFocus.ItemClick
        Try
            GridViewBankaFisKalemleri.FocusedColumn = GridViewBankaFisKalemleri.VisibleColumns(0)
            GridViewBankaFisKalemleri.Focus()
            GridViewBankaFisKalemleri.ShowEditor()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the grid's column chooser, where columns can be shown or hidden.
    ''' </summary>
    Private Sub btnKolonSec_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKolonSecimi.ItemClick, btnKolonSec.ItemClick
        Try
            GridViewBankaFisKalemleri.ShowCustomization()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtbanfisevrakno3_EditValueChanged(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' Copies the focused line through the shared grid helper.
    ''' </summary>
    Private Sub btnKopyala_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSatirKopyala.ItemClick, btnKopyala.ItemClick
        Try
            Obredex.Views.Grid.CopyRow(GridViewBankaFisKalemleri)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the import dialog for this grid, set up for the bank voucher module.
    ''' </summary>
    Private Sub BarButtonItem25_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem25.ItemClick, btnDisardanAl.ItemClick
        Try
            Dim import As New FrmImports(GridViewBankaFisKalemleri, Obredex.Enums.Moduller.BankaFisi)
            import.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the export dialog for the line grid under the title "Banka Kalem Listesi".
    ''' </summary>
    Private Sub btnDisaVer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDisaVer.ItemClick, btnDışaVer.ItemClick
        Try
            Dim export As New FrmExport(GridViewBankaFisKalemleri, "Banka Kalem Listesi")
            export.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Any edit in these header fields sets Bekle, which marks the voucher as changed.
    ''' </summary>
    Private Sub txtbanfistar_TextChanged(sender As Object, e As EventArgs) Handles txtbanfisevrakno3.TextChanged, txtbanfisevrakno2.TextChanged, txtbanfisevrakno1.TextChanged, txtbanfisozkod3.TextChanged, txtbanfisozkod2.TextChanged, txtbanfisozkod1.TextChanged, txtbanfismasmer.TextChanged, txtbanfisisyeri.TextChanged, txtbanfisaciklama2.TextChanged, txtbanfisaciklama1.TextChanged, txtbanfisaciklama3.TextChanged, txtbanfisonaykod.TextChanged, txtbanfiskontrolkod.TextChanged, txtbanfishazkod.TextChanged, txtbanfisonayaciklama.TextChanged, txtbanfiskontrolaciklama.TextChanged, txtbanfishazaciklama.TextChanged, txtbanfisdovtutar.TextChanged, txtbanfisdovtur.TextChanged, txtbanfisdovkod.TextChanged, txtbanfisdovtar.TextChanged, txtbanfisrefno.TextChanged, txtbanfiskaynak.TextChanged, txtfismuhrefno.TextChanged, txtfistopcarrefno.TextChanged, txtfistopkasrefno.TextChanged, txtfissevno.TextChanged, txtfistranstar.TextChanged, txtfistransrefno.TextChanged, txtbanfisdovkur.TextChanged, txtbanfiskarad.TextChanged, txtbanfishaztar.TextChanged, txtbanfisonaytar.TextChanged, txtbanfiskontoltar.TextChanged, txtfiskarsirefno.TextChanged, txtbanfistar.TextChanged, txtbanfisad.TextChanged
        Try
            Bekle = True
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' After the print permission check, opens the print-design chooser for the bank voucher module
    ''' with the current reference number.
    ''' </summary>
    Private Sub btnYazdir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYazdir.ItemClick
        Try
            If Yetki.Banka(Obredex.Yetki.Banka.BankaFisBas, True) Then
            Else
                Exit Sub
            End If
            Dim Form As New FrmListDizaynTip(Obredex.Enums.Design.Moduller.BANKAFISI, txtbanfisrefno.Text.Trim, "", "")
            Form.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try


    End Sub

End Class
