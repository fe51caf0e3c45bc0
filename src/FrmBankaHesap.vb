Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Enums

''' <summary>
''' The bank account card (SirketName..BANKHESAP). Callers start it with yeni_bankakarti or load a
''' stored account with eski_bankakarti; saving inserts a new card or updates the shown one and
''' keeps its SIRKETLOG row (who added and changed it, as FrmListBankHesap shows) in the same
''' transaction.
''' </summary>
Public Class FrmBankaHesap

    ''' <summary>
    ''' True while the card holds edits that have not been saved.
    ''' </summary>
    Public bekle As Boolean = False
    Dim Baglan As New SqlConnection(Islemler.Command.Connection.ConnectionString)
    Dim Msg As New Messages(Islemler.ApplicationName)
    Dim Yetki As New ObredexCommon.Obredex.Yetki.Controls(Islemler.KulInfo.KULYETKIKOD, Islemler.Command)
    Dim errorprovider As New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    ' The bank whose branches the branch picker currently lists.
    Dim subeBanka As String = Nothing

    Public Sub New()
        InitializeComponent()
        ' The pickers are filled here rather than in Load, because callers run eski_bankakarti
        ' before the form is shown and the bank and branch values must find their rows.
        ListeleriGetir()
        yeni_bankakarti()
    End Sub

    Private Function Deger(o As Object) As String
        If o Is Nothing OrElse IsDBNull(o) Then Return ""
        Return o.ToString.Trim
    End Function

    Private Function OzelKodlar() As DevExpress.XtraEditors.ButtonEdit()
        Return {txtbanhesozkod1, txtbanhesozkod2, txtbanhesozkod3, txtbanhesozkod4, txtbanhesozkod5}
    End Function

    Private Function Aciklamalar() As DevExpress.XtraEditors.TextEdit()
        Return {txtbanhesacik1, txtbanhesacik2, txtbanhesacik3, txtbanhesacik4, txtbanhesacik5}
    End Function

    ''' <summary>
    ''' Fills the bank picker from MasterName..BANKTAN and the working-state picker (1 open,
    ''' 0 closed: the voucher refuses the account, 2 the voucher asks first), and sets the special
    ''' code and description captions from the titles of the bank-account module.
    ''' </summary>
    Sub ListeleriGetir()
        Try
            Dim bankalar As New DataTable
            Dim da As New SqlDataAdapter("SELECT BANKNO,BANKADI FROM " & Islemler.MasterName & "..BANKTAN WITH(NOLOCK) ORDER BY BANKNO", Baglan)
            da.Fill(bankalar)
            txtbanhesbankod.Properties.ValueMember = "BANKNO"
            txtbanhesbankod.Properties.DisplayMember = "BANKADI"
            txtbanhesbankod.Properties.DataSource = bankalar

            Dim calisma As New DataTable
            calisma.Columns.Add("ID", GetType(Integer))
            calisma.Columns.Add("NAME", GetType(String))
            calisma.Rows.Add(1, "Çalışıyor")
            calisma.Rows.Add(0, "Kapalı")
            calisma.Rows.Add(2, "İzne Bağlı")
            txtbanhescalflag.Properties.ValueMember = "ID"
            txtbanhescalflag.Properties.DisplayMember = "NAME"
            txtbanhescalflag.Properties.DataSource = calisma

            Dim basliklar As New ObredexCommon.Obredex.Data.Eta.Titles(Islemler.Command, Moduller.BankaHesabi)
            Dim oz = basliklar.Islem(ObredexCommon.Obredex.Data.Eta.Titles.Type.OzelKodlar)
            Dim ac = basliklar.Islem(ObredexCommon.Obredex.Data.Eta.Titles.Type.Aciklamalar)
            Dim ozl = {lblozkod1, lblozkod2, lblozkod3, lblozkod4, lblozkod5}
            Dim acl = {lblaciklama1, lblaciklama2, lblaciklama3, lblaciklama4, lblaciklama5}
            Dim ozs = {oz.Saha1, oz.Saha2, oz.Saha3, oz.Saha4, oz.Saha5}
            Dim acs = {ac.Saha1, ac.Saha2, ac.Saha3, ac.Saha4, ac.Saha5}
            ' An empty title keeps the designer caption.
            For i = 0 To 4
                If Deger(ozs(i)) <> "" Then ozl(i).Text = ozs(i)
                If Deger(acs(i)) <> "" Then acl(i).Text = acs(i)
            Next
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Lists the branches of the chosen bank; nothing is read again while the bank stays the same.
    ''' </summary>
    Sub SubeGetir(bankno As String)
        If bankno = subeBanka Then Exit Sub
        Try
            Dim da As New SqlDataAdapter("SELECT BANSUBNO,BANSUBADI FROM " & Islemler.MasterName & "..BANKSUBETAN WITH(NOLOCK) WHERE BANSUBBANKANO=@BANKNO ORDER BY BANSUBNO", Baglan)
            da.SelectCommand.Parameters.AddWithValue("@BANKNO", bankno)
            Dim subeler As New DataTable
            da.Fill(subeler)
            txtbanhessubkod.Properties.ValueMember = "BANSUBNO"
            txtbanhessubkod.Properties.DisplayMember = "BANSUBADI"
            txtbanhessubkod.Properties.DataSource = subeler
            txtbanhessubkod.EditValue = Nothing
            subeBanka = bankno
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Empties the card for a new account. The code is editable again and the account starts open.
    ''' </summary>
    Public Sub yeni_bankakarti()
        Try
            For Each t As Control In New Control() {txtbanheskod, txtbanhesadi, txtbanheshesaptip, txtbanhesdovkod, txtbanhesmuhkod}
                t.Text = ""
            Next
            For i = 0 To 4
                OzelKodlar()(i).Text = ""
                Aciklamalar()(i).Text = ""
            Next
            txtbanhesbankod.EditValue = Nothing
            SubeGetir("")
            txtbanhescalflag.EditValue = 1
            txtbanheskod.ReadOnly = False
            durum.Text = "Yeni Kart"
            errorprovider.ClearErrors()
            txtbanheskod.Focus()
            ' Set last, because clearing the editors above marks the card as changed.
            bekle = False
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the account with this code and marks the card "Eski Kart"; the code is then locked.
    ''' An unknown code leaves the card as it is.
    ''' </summary>
    Public Sub eski_bankakarti(ByVal kod As String)
        Try
            Dim da As New SqlDataAdapter("SELECT TOP 1 * FROM " & Islemler.SirketName & "..BANKHESAP WITH(NOLOCK) WHERE BANHESKOD=@KOD", Baglan)
            da.SelectCommand.Parameters.AddWithValue("@KOD", If(kod, "").Trim)
            Dim dt As New DataTable
            da.Fill(dt)
            If dt.Rows.Count = 0 Then
                Msg.Mesaj("Banka Hesabı Bulunamadı ...", True)
                Exit Sub
            End If
            Dim r As DataRow = dt.Rows(0)
            txtbanheskod.Text = Deger(r("BANHESKOD"))
            txtbanhesadi.Text = Deger(r("BANHESADI"))
            txtbanhesbankod.EditValue = Deger(r("BANHESBANKOD"))
            SubeGetir(Deger(r("BANHESBANKOD")))
            txtbanhessubkod.EditValue = Deger(r("BANHESSUBKOD"))
            txtbanheshesaptip.Text = Deger(r("BANHESHESAPTIP"))
            txtbanhesdovkod.Text = Deger(r("BANHESDOVKOD"))
            txtbanhesmuhkod.Text = Deger(r("BANHESMUHKODU"))
            ' An empty state counts as open, as it does for the voucher's check.
            txtbanhescalflag.EditValue = If(Deger(r("BANHESCALFLAG")) = "", 1, CInt(r("BANHESCALFLAG")))
            For i = 0 To 4
                OzelKodlar()(i).Text = Deger(r("BANHESOZKOD" & (i + 1)))
                Aciklamalar()(i).Text = Deger(r("BANHESACIK" & (i + 1)))
            Next
            txtbanheskod.ReadOnly = True
            durum.Text = "Eski Kart"
            errorprovider.ClearErrors()
            bekle = False
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the card. Code and name are required; a new card may not reuse an existing code.
    ''' The account row and its SIRKETLOG row (first user and date on insert, last user and date
    ''' on update) are written in one transaction. The log row is keyed as FrmListBankHesap joins
    ''' it: record type Log.T2, subject Log.DegerAtama, module BankaHesabi and the account code.
    ''' </summary>
    Private Sub btnKaydet_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKaydet.ItemClick
        Try
            errorprovider.ClearErrors()
            Dim Hata As Boolean = False
            If txtbanheskod.Text.Trim = "" Then errorprovider.SetError(txtbanheskod, "Lütfen Banka Hesap Kodu Giriniz ...") : Hata = True
            If txtbanhesadi.Text.Trim = "" Then errorprovider.SetError(txtbanhesadi, "Lütfen Banka Hesap Adı Giriniz ...") : Hata = True
            If Hata Then Exit Sub

            Dim yeni As Boolean = durum.Text.Trim <> "Eski Kart"
            If Not Yetki.Banka(If(yeni, ObredexCommon.Obredex.Yetki.Banka.Ekleme, ObredexCommon.Obredex.Yetki.Banka.Duzeltme), True) Then Exit Sub
            Dim kod As String = txtbanheskod.Text.Trim

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmd As New SqlCommand("", Baglan)
            cmd.Parameters.AddWithValue("@KOD", kod)
            If yeni Then
                cmd.CommandText = "SELECT COUNT(*) FROM " & Islemler.SirketName & "..BANKHESAP WITH(NOLOCK) WHERE BANHESKOD=@KOD"
                If CInt(cmd.ExecuteScalar) > 0 Then
                    Baglan.Close()
                    errorprovider.SetError(txtbanheskod, "Bu Kod Başka Bir Banka Hesabına Ait ...")
                    Msg.Mesaj("Kayıt Etmek İstediğiniz Kod Farklı Bir Banka Hesabı Tarafından Kullanılıyor ...", True)
                    Exit Sub
                End If
            End If
            Baglan.Close()
            If Msg.Sor(Msg.AskSave, False) <> DialogResult.OK Then Exit Sub

            Baglan.Open()
            Dim tran = Baglan.BeginTransaction
            cmd.Transaction = tran
            Try
                With cmd.Parameters
                    .AddWithValue("@ADI", txtbanhesadi.Text.Trim)
                    .AddWithValue("@BANKOD", Deger(txtbanhesbankod.EditValue))
                    .AddWithValue("@SUBKOD", Deger(txtbanhessubkod.EditValue))
                    .AddWithValue("@HESAPTIP", txtbanheshesaptip.Text.Trim)
                    .AddWithValue("@DOVKOD", txtbanhesdovkod.Text.Trim)
                    .AddWithValue("@MUHKOD", txtbanhesmuhkod.Text.Trim)
                    .AddWithValue("@CALFLAG", If(Deger(txtbanhescalflag.EditValue) = "", 1, CInt(txtbanhescalflag.EditValue)))
                    For i = 0 To 4
                        .AddWithValue("@OZKOD" & (i + 1), OzelKodlar()(i).Text.Trim)
                        .AddWithValue("@ACIK" & (i + 1), Aciklamalar()(i).Text.Trim)
                    Next
                    .AddWithValue("@TIPI", CStr(Log.T2))
                    .AddWithValue("@KONU", CStr(Log.DegerAtama))
                    .AddWithValue("@MODUL", CStr(Moduller.BankaHesabi))
                    .AddWithValue("@KUL", Islemler.KulKod)
                    .AddWithValue("@TAR", Now)
                    .AddWithValue("@BOS", New Date(1900, 1, 1))
                End With
                Dim logAnahtar As String = " WHERE SIRLOGKYTTIPI=@TIPI AND SIRLOGKONU=@KONU AND SIRLOGMODUL=@MODUL AND SIRLOGKYTKODU=@KOD"
                Dim logEkle As String = "INSERT INTO " & Islemler.SirketName & "..SIRKETLOG (SIRLOGKYTTIPI,SIRLOGKONU,SIRLOGMODUL,SIRLOGKYTKODU,SIRLOGKYTREFNO," &
                                        "SIRLOGILKKULKOD,SIRLOGILKTAR,SIRLOGSONKULKOD,SIRLOGSONTAR) VALUES (@TIPI,@KONU,@MODUL,@KOD,0,"
                If yeni Then
                    cmd.CommandText = "INSERT INTO " & Islemler.SirketName & "..BANKHESAP (BANHESKOD,BANHESADI,BANHESBANKOD,BANHESSUBKOD,BANHESHESAPTIP," &
                        "BANHESDOVKOD,BANHESMUHKODU,BANHESCALFLAG,BANHESOZKOD1,BANHESOZKOD2,BANHESOZKOD3,BANHESOZKOD4,BANHESOZKOD5," &
                        "BANHESACIK1,BANHESACIK2,BANHESACIK3,BANHESACIK4,BANHESACIK5,BANHESBAKIYE) VALUES (@KOD,@ADI,@BANKOD,@SUBKOD,@HESAPTIP," &
                        "@DOVKOD,@MUHKOD,@CALFLAG,@OZKOD1,@OZKOD2,@OZKOD3,@OZKOD4,@OZKOD5,@ACIK1,@ACIK2,@ACIK3,@ACIK4,@ACIK5,0)"
                    cmd.ExecuteNonQuery()
                    ' A log row left from an earlier account with this code would double the list row.
                    cmd.CommandText = "DELETE FROM " & Islemler.SirketName & "..SIRKETLOG" & logAnahtar
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = logEkle & "@KUL,@TAR,'',@BOS)"
                    cmd.ExecuteNonQuery()
                Else
                    cmd.CommandText = "UPDATE " & Islemler.SirketName & "..BANKHESAP SET BANHESADI=@ADI,BANHESBANKOD=@BANKOD,BANHESSUBKOD=@SUBKOD," &
                        "BANHESHESAPTIP=@HESAPTIP,BANHESDOVKOD=@DOVKOD,BANHESMUHKODU=@MUHKOD,BANHESCALFLAG=@CALFLAG,BANHESOZKOD1=@OZKOD1," &
                        "BANHESOZKOD2=@OZKOD2,BANHESOZKOD3=@OZKOD3,BANHESOZKOD4=@OZKOD4,BANHESOZKOD5=@OZKOD5,BANHESACIK1=@ACIK1," &
                        "BANHESACIK2=@ACIK2,BANHESACIK3=@ACIK3,BANHESACIK4=@ACIK4,BANHESACIK5=@ACIK5 WHERE BANHESKOD=@KOD"
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "UPDATE " & Islemler.SirketName & "..SIRKETLOG SET SIRLOGSONKULKOD=@KUL,SIRLOGSONTAR=@TAR" & logAnahtar
                    ' An account that has no log row yet gets one with an unknown first entry.
                    If cmd.ExecuteNonQuery() = 0 Then
                        cmd.CommandText = logEkle & "'',@BOS,@KUL,@TAR)"
                        cmd.ExecuteNonQuery()
                    End If
                End If
                tran.Commit()
            Catch
                tran.Rollback()
                Throw
            Finally
                Baglan.Close()
            End Try
            bekle = False
            Msg.Mesaj(Msg.Saved, False)
            eski_bankakarti(kod)
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the shown account with its balance rows and log row. An account that a voucher
    ''' or a voucher line uses is refused.
    ''' </summary>
    Private Sub btnSil_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSil.ItemClick
        Try
            If durum.Text.Trim <> "Eski Kart" Then
                Msg.Mesaj("Kayıt Edilmemiş Banka Hesabını Silemezsiniz ...", True) : Exit Sub
            End If
            If Msg.Sor(Msg.AskDelete, True) <> DialogResult.OK Then Exit Sub
            Dim S As String = Islemler.SirketName
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmd As New SqlCommand("SELECT (SELECT COUNT(*) FROM " & S & "..BANKAFIS WITH(NOLOCK) WHERE BANFISHESKOD=@KOD OR BANFISHESKARSIKOD=@KOD)" &
                                      "+(SELECT COUNT(*) FROM " & S & "..BANKAHAR WITH(NOLOCK) WHERE BANHARHESKOD=@KOD)", Baglan)
            cmd.Parameters.AddWithValue("@KOD", txtbanheskod.Text.Trim)
            If CInt(cmd.ExecuteScalar) > 0 Then
                Baglan.Close()
                Msg.Mesaj("Hareket Görmüş Banka Hesabı Silinemez ...", True)
                Exit Sub
            End If
            Dim tran = Baglan.BeginTransaction
            cmd.Transaction = tran
            Try
                cmd.Parameters.AddWithValue("@TIPI", CStr(Log.T2))
                cmd.Parameters.AddWithValue("@KONU", CStr(Log.DegerAtama))
                cmd.Parameters.AddWithValue("@MODUL", CStr(Moduller.BankaHesabi))
                For Each silinecek In {"DELETE FROM " & S & "..BANKHESAP WHERE BANHESKOD=@KOD",
                                 "DELETE FROM " & S & "..BANKHESMIZDEGER WHERE BANHESKOD=@KOD",
                                 "DELETE FROM " & S & "..SIRKETLOG WHERE SIRLOGKYTTIPI=@TIPI AND SIRLOGKONU=@KONU AND SIRLOGMODUL=@MODUL AND SIRLOGKYTKODU=@KOD"}
                    cmd.CommandText = silinecek
                    cmd.ExecuteNonQuery()
                Next
                tran.Commit()
            Catch
                tran.Rollback()
                Throw
            Finally
                Baglan.Close()
            End Try
            yeni_bankakarti()
            Msg.Mesaj(Msg.Deleted, False)
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnYeni_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeni.ItemClick
        Try
            If bekle AndAlso Msg.Sor(Msg.AskAdd, True) <> DialogResult.OK Then Exit Sub
            yeni_bankakarti()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnKapat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Close()
    End Sub

    Private Sub FrmBankaHesap_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If bekle AndAlso Msg.Sor(Msg.AskClose, True) <> DialogResult.OK Then e.Cancel = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' "Eski Kart" (a stored account is shown) is painted red and enables delete.
    ''' </summary>
    Private Sub durum_EditValueChanged(sender As Object, e As EventArgs) Handles durum.EditValueChanged
        Dim eski As Boolean = durum.Text.Trim = "Eski Kart"
        durum.ForeColor = If(eski, Color.White, Color.Black)
        durum.BackColor = If(eski, Color.Red, Color.White)
        btnSil.Enabled = eski
    End Sub

    ''' <summary>
    ''' The code's button opens the account list and loads the chosen account.
    ''' </summary>
    Private Sub txtbanheskod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtbanheskod.ButtonClick
        Try
            Dim frm As New FrmListBankHesap(True)
            If frm.ShowDialog = DialogResult.OK Then
                If bekle AndAlso Msg.Sor(Msg.AskAdd, True) <> DialogResult.OK Then Exit Sub
                ' The list returns the account code in BanKod.
                eski_bankakarti(frm.Result(0).BanKod)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The account-type picker writes the chosen type into txtbanheshesaptip itself.
    ''' </summary>
    Private Sub txtbanheshesaptip_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtbanheshesaptip.ButtonClick
        Try
            Dim frm As New FrmBankaHesapTipleri(txtbanheshesaptip, Me)
            frm.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtbanhesdovkod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtbanhesdovkod.ButtonClick
        Try
            Dim frm As New ObredexForms.FrmListDovizKod
            If frm.ShowDialog = DialogResult.OK Then txtbanhesdovkod.Text = frm.Result(0).DovKod
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtbanhesmuhkod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtbanhesmuhkod.ButtonClick
        Try
            Dim frm As New ObredexMuhasebeForms.FrmListMuhasebe(True)
            frm.txtkod.Text = txtbanhesmuhkod.Text.Trim
            If frm.ShowDialog = DialogResult.OK Then txtbanhesmuhkod.Text = frm.Result(0).HesKod
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The editor's Tag (1 to 5) selects which special-code group the picker lists.
    ''' </summary>
    Private Sub txtbanhesozkod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtbanhesozkod1.ButtonClick, txtbanhesozkod2.ButtonClick, txtbanhesozkod3.ButtonClick, txtbanhesozkod4.ButtonClick, txtbanhesozkod5.ButtonClick
        Try
            Dim edit = TryCast(sender, DevExpress.XtraEditors.ButtonEdit)
            Dim frm As New ObredexForms.FrmListOzkod(CInt(edit.Tag), Moduller.BankaHesabi)
            If frm.ShowDialog = DialogResult.OK Then edit.Text = frm.Result(0).OzKod
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' A new bank lists its own branches; the branch chosen under the old bank is cleared.
    ''' </summary>
    Private Sub txtbanhesbankod_TextChanged(sender As Object, e As EventArgs) Handles txtbanhesbankod.TextChanged
        SubeGetir(Deger(txtbanhesbankod.EditValue))
        bekle = True
    End Sub

    Private Sub Degisti(sender As Object, e As EventArgs) Handles txtbanheskod.TextChanged, txtbanhesadi.TextChanged, txtbanhessubkod.TextChanged,
        txtbanheshesaptip.TextChanged, txtbanhesdovkod.TextChanged, txtbanhesmuhkod.TextChanged, txtbanhescalflag.TextChanged,
        txtbanhesozkod1.TextChanged, txtbanhesozkod2.TextChanged, txtbanhesozkod3.TextChanged, txtbanhesozkod4.TextChanged, txtbanhesozkod5.TextChanged,
        txtbanhesacik1.TextChanged, txtbanhesacik2.TextChanged, txtbanhesacik3.TextChanged, txtbanhesacik4.TextChanged, txtbanhesacik5.TextChanged
        bekle = True
    End Sub
End Class
