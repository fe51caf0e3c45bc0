' Handles the commands of the bank branch definition form: picking country, province and district
' in order, picking five special codes, and saving, deleting, clearing and browsing branch rows in
' the BANKSUBETAN table of the database named by Islemler.MasterName. The durum editor holds the
' card state: "Yeni Kart" marks an unsaved new card and "Eski Kart" a loaded one, and save, delete
' and navigation branch on that text. The bekle flag marks unsaved edits; the country picker and
' country or province text changes set it, while Yeni and a committed save clear it. Closing, New
' and navigation ask before discarding while it is set. Rows are keyed by branch code plus bank
' number, and database steps open the shared Baglan connection after closing it if it is already
' open.
Imports ObredexForms
Imports ObredexCommon
Imports DevExpress.XtraSplashScreen
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars

Partial Public Class FrmTanimBankaSube
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Opens the region picker for countries and copies the country of the first selected result;
    ''' the picked text then fires txtulke_TextChanged. Any error is swallowed, so a failed picker
    ''' leaves the field unchanged.
    ''' </summary>
    Private Sub txtulke_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtulke.ButtonClick
        Try
            ' Sets the unsaved-changes flag as soon as the picker is opened, even if the user then
            ' cancels it.
            bekle = True
            Dim frm As New ObredexForms.FrmListBolgeAdres
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                txtulke.Text = frm.Result(0).BolgeUlke
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the picker at province level, scoped to the trimmed country text, so a province can
    ''' only be chosen after a country.
    ''' </summary>
    Private Sub txtil_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtil.ButtonClick
        Try
            If txtulke.Text.Trim = "" Then
                Msg.Mesaj("Lütfen Önce Ülke Seçimi Yapınız ...", True) : Exit Sub
            End If
            ' The picker receives the country text rather than a key, so it is filtered by
            ' whatever the country field currently shows.
            Dim frm As New ObredexForms.FrmListBolgeAdres(txtulke.Text.Trim, ObredexForms.FrmListBolgeAdres.Bolge.Il)
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                txtil.Text = frm.Result(0).BolgeIl
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the picker at district level, scoped to the trimmed province text; the empty check
    ''' mirrors the disabled button kept by txtil_TextChanged.
    ''' </summary>
    Private Sub txtilce_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtilce.ButtonClick
        Try
            If txtil.Text.Trim = "" Then
                Msg.Mesaj("Lütfen Önce İl Seçimi Yapınız ...", True) : Exit Sub
            End If
            Dim frm As New ObredexForms.FrmListBolgeAdres(txtil.Text.Trim, ObredexForms.FrmListBolgeAdres.Bolge.Ilce)
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                txtilce.Text = frm.Result(0).BolgeIlce
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Keeps the district field consistent with the province: an empty province disables the
    ''' district picker button and clears any district, so a stale district cannot outlive its
    ''' province.
    ''' </summary>
    Private Sub txtil_TextChanged(sender As Object, e As EventArgs) Handles txtil.TextChanged
        Try
            bekle = True
            If txtil.Text.Trim = "" Then
                txtilce.Properties.Buttons(0).Enabled = False
                txtilce.Text = ""
            Else
                txtilce.Properties.Buttons(0).Enabled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shared by the five special-code editors; the sender's Tag, converted with CInt, tells the
    ''' list form which code slot to show. A Tag that is empty or not numeric makes CInt throw, and
    ''' the error is then shown by Msg.Hata.
    ''' </summary>
    Private Sub txtozkod1_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtozkod1.ButtonClick, txtozkod2.ButtonClick, txtozkod3.ButtonClick, txtozkod4.ButtonClick, txtozkod5.ButtonClick
        Try
            Dim frm As New FrmListOzkod(CInt(TryCast(sender, ButtonEdit).Tag), Obredex.Enums.Moduller.Tanimlamalar_BankaSube)

            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Writes back into whichever of the five editors raised the click, so one handler
                ' serves all of them.
                TryCast(sender, ButtonEdit).Text = frm.Result(0).OzKod
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Lets the form close silently unless bekle is set; otherwise the close goes ahead only when
    ''' the user answers OK to the prompt.
    ''' </summary>
    Private Sub FrmTanimBankaSube_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If bekle Then
                If Msg.Sor("Ekrandaki Bilgi Kayıt Edilmemiş." & vbNewLine &
                           "Yinede Pencereyi Kapatmak İstediğinizden Emin misiniz ...", True) = System.Windows.Forms.DialogResult.OK Then
                    e.Cancel = False
                Else
                    e.Cancel = True
                End If
            Else
                e.Cancel = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shared by Save and Save-and-New. For a new card it first counts rows with the same branch
    ''' code and bank number and stops if any exist. It then requires code and name, rechecks the
    ''' pair, asks for confirmation, and writes inside one transaction. On commit it clears bekle,
    ''' closes the wait form and refreshes the screen.
    ''' </summary>
    Private Sub btnKaydet_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKaydet.ItemClick, btnKaydetYeni.ItemClick
        Try
            If durum.Text = "Yeni Kart" Then
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                Dim cmd2 As New SqlClient.SqlCommand
                cmd2.Connection = Baglan
                cmd2.CommandText = "SELECT COUNT(*) FROM " & Islemler.MasterName & "..BANKSUBETAN WHERE BANSUBNO=@SUBENO" & " AND BANSUBBANKANO=@BANKANO"
                cmd2.Parameters.AddWithValue("@SUBENO", txtsubekod.Text.Trim)
                ' The bank number comes from the BANKNO column of the bank editor's selected row,
                ' not from its text, so a bank must be selected before saving.
                cmd2.Parameters.AddWithValue("@BANKANO", txtbanhesbankod.GetSelectedDataRow("BANKNO").ToString)
                Dim sayi As Integer = CInt(cmd2.ExecuteScalar)
                If sayi > 0 Then
                    Msg.Mesaj("Kayıt Etmek İstediğiniz Kod Farklı Bir Şube Tarafından Kullanılıyor ...", True)
                    txtsubekod.Focus()
                    Exit Sub
                End If
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
            End If
            ' Field validation runs only after the new-card lookup, so an empty code is queried
            ' once before the error icon appears.
            Dim Hata As Boolean = False

            If txtsubekod.Text.Trim = "" Then
                errorprovider.SetError(txtsubekod, "Lütfen Banka Şube Kodu Giriniz ...") : Hata = True
            Else
                ' ClearErrors removes every icon on the provider, including any set earlier by the
                ' duplicate check, before the name field is evaluated.
                errorprovider.ClearErrors()
            End If
            If txtSubeAdi.Text.Trim = "" Then
                errorprovider.SetError(txtSubeAdi, "Lütfen Banka Şube Adı Giriniz ...") : Hata = True
            Else
                errorprovider.SetError(txtSubeAdi, "")
            End If

            If Hata Then Exit Sub

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmd = New SqlClient.SqlCommand
            cmd.Connection = Baglan
            ' The delete of the old row and the insert of the new one share this transaction, so
            ' an edit either fully replaces the row or leaves it untouched.
            Dim tran = Baglan.BeginTransaction
            cmd.Transaction = tran
            Try
                cmd.CommandText = "SELECT *  FROM (select BANSUBNO from " & Islemler.MasterName & "..BANKSUBETAN F" & vbNewLine &
                                      "WHERE BANSUBNO<>@SUBENO" & " and BANSUBBANKANO=@BANKANO)SS " & vbNewLine &
                                      "WHERE BANSUBNO=@SUBENO"
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@SUBENO", txtsubekod.Text.Trim)
                cmd.Parameters.AddWithValue("@BANKANO", txtbanhesbankod.GetSelectedDataRow("BANKNO").ToString)
                Dim sdr As SqlDataReader
                sdr = cmd.ExecuteReader
                If sdr.Read = True Then
                    sdr.Close()
                    errorprovider.SetError(txtsubekod, "Şube Kodu Daha Önce Seçili Bankaya Tanımlanmış ...")
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Exit Sub
                End If
                sdr.Close()
                ' Only an OK answer continues to the write; any other answer closes the connection
                ' and leaves without changing data.
                If Msg.Sor(Msg.AskSave) = System.Windows.Forms.DialogResult.OK Then

                Else
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Exit Sub
                End If
                ' The wait form stays up through the writes and is closed either after the commit
                ' or in the outer Catch.
                SplashScreenManager.ShowDefaultWaitForm("Lütfen Bekleyiniz", "Kayıt Ediliyor ...")
                ' For a loaded card the existing row is deleted and re-inserted with all columns,
                ' rather than updated column by column.
                If durum.Text.Trim = "Eski Kart" Then
                    cmd.CommandText = "DELETE FROM " & Islemler.MasterName & "..BANKSUBETAN WHERE BANSUBNO=@SUBENO AND  BANSUBBANKANO=@BANKAKOD"
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@SUBENO", txtsubekod.Text.Trim)
                    cmd.Parameters.AddWithValue("@BANKAKOD", Convert.ToString(txtbanhesbankod.EditValue))
                    cmd.ExecuteNonQuery()
                End If

                ' Every text value is trimmed before binding, so leading and trailing spaces never
                ' reach the table, and empty editors are stored as empty strings rather than NULL.
                cmd.CommandText = "INSERT INTO  " & Islemler.MasterName & "..BANKSUBETAN " & vbNewLine &
                       "(BANSUBNO,BANSUBADI,BANSUBBANKANO,BANSUBBANKAADI,BANSUBYETKILI,BANSUBYETKILI2,BANSUBYETKILI3,BANSUBADRES1,BANSUBADRES2,BANSUBADRES3," & vbNewLine &
                       "BANSUBPOSTAKOD,BANSUBULKE,BANSUBIL,BANSUBILCE,BANSUBTEL1,BANSUBTEL2,BANSUBTEL3,BANSUBFAX1,BANSUBFAX2,BANSUBFAX3," & vbNewLine &
                       "BANSUBEMAIL1,BANSUBEMAIL2,BANSUBEMAIL3,BANSUBOZKOD1,BANSUBOZKOD2,BANSUBOZKOD3,BANSUBOZKOD4,BANSUBOZKOD5," & vbNewLine &
                       "BANSUBACIK1,BANSUBACIK2,BANSUBACIK3,BANSUBACIK4,BANSUBACIK5) VALUES(" & vbNewLine &
                       "@BANSUBNO,@BANSUBADI, @BANSUBBANKANO, @BANSUBBANKAADI," & vbNewLine &
                       "@BANSUBYETKILI, @BANSUBYETKILI2, @BANSUBYETKILI3, " & vbNewLine &
                       "@BANSUBADRES1, @BANSUBADRES2, @BANSUBADRES3, " & vbNewLine &
                       "@BANSUBPOSTAKOD, @BANSUBULKE, @BANSUBIL, @BANSUBILCE, " & vbNewLine &
                       "@BANSUBTEL1, @BANSUBTEL2, @BANSUBTEL3," & vbNewLine &
                       "@BANSUBFAX1, @BANSUBFAX2, @BANSUBFAX3, " & vbNewLine &
                       "@BANSUBEMAIL1, @BANSUBEMAIL2, @BANSUBEMAIL3," & vbNewLine &
                       "@BANSUBOZKOD1, @BANSUBOZKOD2, @BANSUBOZKOD3," & vbNewLine &
                       "@BANSUBOZKOD4, @BANSUBOZKOD5," & vbNewLine &
                       "@BANSUBACIK1, @BANSUBACIK2," & vbNewLine &
                       "@BANSUBACIK3, @BANSUBACIK4, @BANSUBACIK5)"
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@BANSUBNO", txtsubekod.Text.Trim)
                cmd.Parameters.AddWithValue("@BANSUBADI", txtSubeAdi.Text.Trim)
                cmd.Parameters.AddWithValue("@BANSUBBANKANO", txtbanhesbankod.GetSelectedDataRow("BANKNO").ToString)
                cmd.Parameters.AddWithValue("@BANSUBBANKAADI", txtbanhesbankod.GetSelectedDataRow("BANKADI2").ToString)
                cmd.Parameters.AddWithValue("@BANSUBYETKILI", txtyetkili.Text.Trim)
                cmd.Parameters.AddWithValue("@BANSUBYETKILI2", txtyetkili2.Text.Trim)
                cmd.Parameters.AddWithValue("@BANSUBYETKILI3", txtyetkili3.Text.Trim)
                cmd.Parameters.AddWithValue("@BANSUBADRES1", txtadres1.Text.Trim)
                cmd.Parameters.AddWithValue("@BANSUBADRES2", txtadres2.Text.Trim)
                cmd.Parameters.AddWithValue("@BANSUBADRES3", txtadres3.Text.Trim)
                cmd.Parameters.AddWithValue("@BANSUBPOSTAKOD", txtpostakodu.Text.Trim)
                cmd.Parameters.AddWithValue("@BANSUBULKE", txtulke.Text.Trim)
                cmd.Parameters.AddWithValue("@BANSUBIL", txtil.Text.Trim)
                cmd.Parameters.AddWithValue("@BANSUBILCE", txtilce.Text.Trim)
                cmd.Parameters.AddWithValue("@BANSUBTEL1", txttelefon1.Text.Trim)
                cmd.Parameters.AddWithValue("@BANSUBTEL2", txttelefon2.Text.Trim)
                cmd.Parameters.AddWithValue("@BANSUBTEL3", txttelefon3.Text.Trim)
                cmd.Parameters.AddWithValue("@BANSUBFAX1", txtfaks1.Text.Trim)
                cmd.Parameters.AddWithValue("@BANSUBFAX2", txtfaks2.Text.Trim)
                cmd.Parameters.AddWithValue("@BANSUBFAX3", txtfaks3.Text.Trim)
                cmd.Parameters.AddWithValue("@BANSUBEMAIL1", txteposta1.Text.Trim)
                cmd.Parameters.AddWithValue("@BANSUBEMAIL2", txteposta2.Text.Trim)
                cmd.Parameters.AddWithValue("@BANSUBEMAIL3", txteposta3.Text.Trim)
                cmd.Parameters.AddWithValue("@BANSUBOZKOD1", txtozkod1.Text.Trim)
                cmd.Parameters.AddWithValue("@BANSUBOZKOD2", txtozkod2.Text.Trim)
                cmd.Parameters.AddWithValue("@BANSUBOZKOD3", txtozkod3.Text.Trim)
                cmd.Parameters.AddWithValue("@BANSUBOZKOD4", txtozkod4.Text.Trim)
                cmd.Parameters.AddWithValue("@BANSUBOZKOD5", txtozkod5.Text.Trim)
                cmd.Parameters.AddWithValue("@BANSUBACIK1", txtaciklama1.Text.Trim)
                cmd.Parameters.AddWithValue("@BANSUBACIK2", txtaciklama2.Text.Trim)
                cmd.Parameters.AddWithValue("@BANSUBACIK3", txtaciklama3.Text.Trim)
                cmd.Parameters.AddWithValue("@BANSUBACIK4", txtaciklama4.Text.Trim)
                cmd.Parameters.AddWithValue("@BANSUBACIK5", txtaciklama5.Text.Trim)
                cmd.ExecuteNonQuery()

            Catch ex As Exception
                ' The rollback undoes a delete already run for a loaded card, so a failed insert
                ' does not lose the original row.
                tran.Rollback()
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Throw ' the outer Catch closes the wait form and shows the error once
            End Try
            tran.Commit()
            ' Clearing the flag after the commit lets the form close without the unsaved-changes
            ' prompt.
            bekle = False
            If Baglan.State = ConnectionState.Open Then Baglan.Close()

            Try
                ' Closing the wait form is wrapped separately so that a failure here cannot reach
                ' the outer Catch after the data is already committed.
                SplashScreenManager.CloseDefaultWaitForm()
            Catch ex As Exception

            End Try
            ' Both save buttons share this handler; Save-and-New clears the form, plain Save reloads the card.
            If e.Item.Name = btnKaydetYeni.Name Then
                Yeni()
            End If
            Msg.Mesaj(Msg.Saved)
            If e.Item.Name <> btnKaydetYeni.Name Then Eski(txtbanhesbankod.GetSelectedDataRow("BANKNO").ToString, txtsubekod.Text.Trim)
        Catch ex As Exception
            Try
                SplashScreenManager.CloseDefaultWaitForm()
            Catch

            End Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            ' Closes the wait form and the connection and shows the error, whether it came from
            ' validation, the queries or the rethrow in the inner Catch.
            Msg.Hata(ex) : Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Starts a blank card, first asking for confirmation only while there are unsaved edits; any
    ''' answer other than OK keeps the current card.
    ''' </summary>
    Private Sub btnYeni_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeni.ItemClick
        Try
            If bekle Then
                If Msg.Sor(Msg.AskAdd, True) = System.Windows.Forms.DialogResult.OK Then

                Else
                    Exit Sub
                End If
            End If
            Yeni()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the form to an empty new card. The bank editor keeps its selection, so the next
    ''' branch is entered for the same bank.
    ''' </summary>
    Sub Yeni()
        Try
            txtSubeAdi.Text = ""
            txtsubekod.Text = ""

            txtyetkili.Text = ""
            txtyetkili2.Text = ""
            txtyetkili3.Text = ""
            txtadres1.Text = ""
            txtadres2.Text = ""
            txtadres3.Text = ""
            txtpostakodu.Text = ""
            txttelefon1.Text = ""
            txttelefon2.Text = ""
            txttelefon3.Text = ""
            txtfaks1.Text = ""
            txtfaks2.Text = ""
            txtfaks3.Text = ""

            ' Clearing the country also fires txtulke_TextChanged and txtil_TextChanged, which
            ' clear the lower levels and disable the district button.
            txtulke.Text = ""
            txtil.Text = ""
            txtilce.Text = ""

            txtozkod1.Text = ""
            txtozkod2.Text = ""
            txtozkod3.Text = ""
            txtozkod4.Text = ""
            txtozkod5.Text = ""
            txtaciklama1.Text = ""
            txtaciklama2.Text = ""
            txtaciklama3.Text = ""
            txtaciklama4.Text = ""
            txtaciklama5.Text = ""
            txteposta1.Text = ""
            txteposta2.Text = ""
            txteposta3.Text = ""

            ' Unlocks the key fields so that a new code and bank can be entered.
            txtsubekod.ReadOnly = False
            txtbanhesbankod.ReadOnly = False
            ' Changing this text fires durum_EditValueChanged, which disables delete and
            ' navigation for the new card.
            durum.Text = "Yeni Kart"
            txtsubekod.Focus()
            ' Reset last, because clearing the country and province fields above fires handlers
            ' that set bekle to True.
            bekle = False
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnKapat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Lists only the branches of the selected bank and loads the one picked through Eski with its
    ''' bank and branch numbers; with no bank selected it asks for one and moves focus there.
    ''' </summary>
    Private Sub txtsubekod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtsubekod.ButtonClick
        Try
            If txtbanhesbankod.EditValue IsNot Nothing And txtbanhesbankod.Text.Trim <> "" Then
                Dim frm As New FrmListBankaSube(txtbanhesbankod.EditValue.ToString)
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Eski(frm.Result(0).BankaNo, frm.Result(0).SubeNo)
                End If
            Else
                Msg.Mesaj("Lütfen Banka Hesabı Seçiniz ...", True)
                txtbanhesbankod.Focus()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shows the card state in colour and enables delete and the four navigation buttons only for
    ''' "Eski Kart"; any other text, including "Yeni Kart", disables them.
    ''' </summary>
    Private Sub durum_EditValueChanged(sender As Object, e As EventArgs) Handles durum.EditValueChanged
        Try
            If durum.Text.Trim = "Eski Kart" Then
                durum.ForeColor = Color.White
                durum.BackColor = Color.Red
                btnSil.Enabled = True
                btnIlk.Enabled = True
                btnSon.Enabled = True
                btnSonraki.Enabled = True
                btnOnceki.Enabled = True
            Else
                durum.ForeColor = Color.Black
                durum.BackColor = Color.White
                btnSil.Enabled = False
                btnIlk.Enabled = False
                btnSon.Enabled = False
                btnSonraki.Enabled = False
                btnOnceki.Enabled = False
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the loaded branch after two prompts. The first must be answered OK, and an OK on the
    ''' second cancels. It then checks the row exists, deletes it in a transaction, and resets the
    ''' form with Yeni.
    ''' </summary>
    Private Sub btnSil_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSil.ItemClick
        Dim cmd As SqlCommand
        Dim sdr As SqlDataReader
        Try
            If durum.Text.Trim = "Yeni Kart" Then
                Msg.Mesaj("Kayıt Edilmemiş Şube Kartını Silemezsiniz ...", True) : Exit Sub
            Else
                If Msg.Sor(Msg.AskDelete, True) = System.Windows.Forms.DialogResult.OK Then
                    ' OK on this prompt stops the deletion, so only OK followed by a non-OK answer
                    ' goes on to delete.
                    If Msg.Sor("İşlemi Kesmek İster Misiniz ...", True) = System.Windows.Forms.DialogResult.OK Then Exit Sub
                Else
                    Exit Sub
                End If
            End If
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            cmd = New SqlClient.SqlCommand
            cmd.Connection = Baglan
            Dim tran = Baglan.BeginTransaction
            cmd.Transaction = tran
            Try

                ' The existence check reads inside the transaction, so a missing row rolls back
                ' and reports that nothing was found instead of deleting zero rows silently.
                cmd.CommandText = "SELECT * FROM " & Islemler.MasterName & "..BANKSUBETAN WITH(NOLOCK) WHERE BANSUBNO=@SUBENO AND BANSUBBANKANO=@BANKAKOD"
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@SUBENO", txtsubekod.Text.Trim)
                cmd.Parameters.AddWithValue("@BANKAKOD", Convert.ToString(txtbanhesbankod.EditValue))
                sdr = cmd.ExecuteReader
                If sdr.Read Then
                    sdr.Close()
                Else
                    sdr.Close()
                    tran.Rollback()
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Msg.Mesaj("Şube Kartı Bulunamadı ...", True)
                    Exit Sub
                End If

                cmd.CommandText = "DELETE FROM " & Islemler.MasterName & "..BANKSUBETAN WHERE BANSUBNO=@SUBENO AND  BANSUBBANKANO=@BANKAKOD"
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@SUBENO", txtsubekod.Text.Trim)
                cmd.Parameters.AddWithValue("@BANKAKOD", Convert.ToString(txtbanhesbankod.EditValue))
                cmd.ExecuteNonQuery()
                tran.Commit()
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Yeni()
                Msg.Mesaj(Msg.Deleted)
            Catch ex As Exception
                ' sdr is Nothing when the failure happens before ExecuteReader, so it is only
                ' closed if a reader exists.
                If sdr IsNot Nothing Then sdr.Close()
                tran.Rollback()
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Msg.Hata(ex) : Exit Sub
            End Try
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the branch list without a bank filter and loads the picked row through Eski.
    ''' </summary>
    Private Sub btnListe_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnListe.ItemClick
        Try
            Dim frm As New FrmListBankaSube
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                Eski(frm.Result(0).BankaNo, frm.Result(0).SubeNo)
            End If

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Shared by First, Previous, Next and Last; the clicked item's name picks the query. Each
    ''' query returns at most one row within the selected bank, ordered by branch code. For codes
    ''' 001, 005 and 010 with 005 loaded, Previous finds 001 and Next finds 010; on 010, Next finds
    ''' no row.
    ''' </summary>
    Private Sub btnIlk_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnIlk.ItemClick, btnOnceki.ItemClick, btnSonraki.ItemClick, btnSon.ItemClick
        Try

            If bekle Then
                If Msg.Sor(Msg.AskAdd, True) = System.Windows.Forms.DialogResult.OK Then

                Else
                    Exit Sub
                End If
            End If
            ' Navigation needs a loaded card, because Previous and Next compare against the
            ' current branch code.
            If durum.Text.Trim = "Yeni Kart" Then Exit Sub
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmd = New System.Data.SqlClient.SqlCommand
            cmd.Connection = Baglan
            Dim bulunan As String = ""
            Dim bankano As String = ""
            Dim sdr As System.Data.SqlClient.SqlDataReader

            Select Case e.Item.Name.Trim
                Case btnIlk.Name
                    cmd.CommandText = "select TOP 1 BANSUBNO,BANSUBBANKANO from " & Islemler.MasterName & "..BANKSUBETAN WITH(NOLOCK) WHERE BANSUBBANKANO=@BANKANO ORDER BY BANSUBNO ASC"
                    cmd.Parameters.AddWithValue("@BANKANO", txtbanhesbankod.GetSelectedDataRow("BANKNO").ToString)
                Case btnSon.Name
                    cmd.CommandText = "select TOP 1 BANSUBNO,BANSUBBANKANO from " & Islemler.MasterName & "..BANKSUBETAN WITH(NOLOCK) WHERE BANSUBBANKANO=@BANKANO ORDER BY BANSUBNO DESC"
                    cmd.Parameters.AddWithValue("@BANKANO", txtbanhesbankod.GetSelectedDataRow("BANKNO").ToString)
                Case btnOnceki.Name
                    cmd.CommandText = "select TOP 1 BANSUBNO,BANSUBBANKANO from " & Islemler.MasterName & "..BANKSUBETAN WITH(NOLOCK) WHERE BANSUBBANKANO=@BANKANO AND BANSUBNO<@SUBENO ORDER BY BANSUBNO DESC"
                    cmd.Parameters.AddWithValue("@BANKANO", txtbanhesbankod.GetSelectedDataRow("BANKNO").ToString)
                    cmd.Parameters.AddWithValue("@SUBENO", txtsubekod.Text.Trim)
                Case btnSonraki.Name
                    cmd.CommandText = "select TOP 1 BANSUBNO,BANSUBBANKANO from " & Islemler.MasterName & "..BANKSUBETAN WITH(NOLOCK) WHERE BANSUBBANKANO=@BANKANO AND BANSUBNO>@SUBENO ORDER BY BANSUBNO ASC"
                    cmd.Parameters.AddWithValue("@BANKANO", txtbanhesbankod.GetSelectedDataRow("BANKNO").ToString)
                    cmd.Parameters.AddWithValue("@SUBENO", txtsubekod.Text.Trim)
            End Select

            sdr = cmd.ExecuteReader
            If sdr.Read = True Then
                bulunan = sdr.Item("BANSUBNO").ToString.Trim
                bankano = sdr.Item("BANSUBBANKANO").ToString.Trim
            End If
            sdr.Close()
            ' Both values stay empty only when no row was read, which means the end of the list in
            ' the chosen direction or no branches for this bank.
            If bulunan = "" And bankano = "" Then
                Msg.Mesaj("Şube Kartı Bulunamadı ...", True)
                Exit Sub
            End If
            ' Loads the found row through Eski with the bank number and branch code, in that
            ' order.
            Eski(bankano, bulunan)
        Catch ex As Exception
            Msg.Hata(ex) : Exit Sub
        End Try
    End Sub


    ''' <summary>
    ''' Marks the card as changed and, when the country is emptied, clears province and district;
    ''' clearing the province then disables the district button through txtil_TextChanged.
    ''' </summary>
    Private Sub txtulke_TextChanged(sender As Object, e As EventArgs) Handles txtulke.TextChanged
        Try
            bekle = True
            If txtulke.Text.Trim = "" Then
                txtil.Text = ""
                txtilce.Text = ""
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
End Class
