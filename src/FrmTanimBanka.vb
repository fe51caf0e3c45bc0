' A DevExpress form for creating, viewing, navigating and deleting bank records in the BANKTAN
' table of the master database named by Islemler.MasterName. Eski loads one record by code and
' sets the status editor to "Eski Kart"; Yeni clears the fields and sets "Yeni Kart". The
' durum_EditValueChanged handler reacts to that status text by enabling or disabling the delete
' and navigation buttons. The shared flag bekle marks unsaved edits, and close, new, navigation
' and code-button selection ask for confirmation while it is set. Every database operation reuses
' the single connection Baglan, and save and delete run inside a transaction through ManageBanka.
Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexCommon.Obredex.Data.Eta
Imports ObredexCommon.Obredex.Data.SQL
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Yetki
Imports ObredexCommon.Obredex.MsgBox
Imports ObredexCommon.Obredex.Data.Eta.Manage
Imports ObredexCommon.Obredex.Data.Eta.Models
Imports ObredexCommon.Obredex.Enums
Imports ObredexForms
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Card
Imports ObredexCommon.Obredex.Data.SQL.Tables
Imports DevExpress.XtraEditors

Public Class FrmTanimBanka
    ''' <summary>
    ''' Unsaved-edit flag. Every TextChanged on the five editors sets it, including changes made in
    ''' code, so any routine that fills or clears the fields must reset it afterwards.
    ''' </summary>
    Dim bekle As Boolean = False
    ''' <summary>
    ''' One connection shared by all handlers. Each operation closes it if it is open and then
    ''' reopens it, so a connection left open by an earlier failed call is recycled rather than
    ''' reused mid-state.
    ''' </summary>
    Dim Baglan As New SqlConnection(Islemler.Command.Connection.ConnectionString)
    Dim Msg As New ObredexCommon.Obredex.Editors.Messages(Islemler.ApplicationName)
    Dim Yetki As New ObredexCommon.Obredex.Yetki.Controls(Islemler.KulInfo.KULYETKIKOD, Islemler.Command)

    Public Sub New()
        InitializeComponent()
        txtBankaKodu.Enabled = True
    End Sub

    Private Sub FrmTanimBanka_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            txtBankaKodu.Focus()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Looks up one bank by its exact BANKNO. On a hit, the code field becomes read-only, so the
    ''' key of a loaded card cannot be edited, and the form switches to existing-card mode. On a
    ''' miss it only shows a message and leaves the fields, status and bekle as they were.
    ''' </summary>
    Public Sub Eski(bankaKodu As String)
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Cmd As New SqlCommand
            Cmd.Connection = Baglan

            Cmd.CommandText = "select  * from " & Islemler.MasterName & "..BANKTAN where BANKNO=@BANKNO"
            ' A Nothing code is sent as an empty string, so the query simply finds no row instead
            ' of failing on the parameter value.
            Cmd.Parameters.AddWithValue("@BANKNO", If(bankaKodu, ""))
            Dim Okr As SqlDataReader = Cmd.ExecuteReader
            If Okr.Read Then
                txtBankaKodu.ReadOnly = True
                txtBankaKodu.Text = Okr.Item("BANKNO").ToString.Trim
                txtBankaAdi.Text = Okr.Item("BANKADI").ToString.Trim
                txtaciklama1.Text = Okr.Item("BANKACIKLAMA1").ToString.Trim
                txtaciklama2.Text = Okr.Item("BANKACIKLAMA2").ToString.Trim
                txtaciklama3.Text = Okr.Item("BANKACIKLAMA3").ToString.Trim
                ' Setting this text raises durum_EditValueChanged, which turns on delete and
                ' navigation.
                durum.Text = "Eski Kart"
                Okr.Close()
                ' Must come after the field assignments, since each of them raised TextChanged and
                ' set bekle back to True.
                bekle = False
            Else
                Okr.Close()
                Msg.Mesaj("Banka Bulunamadı ...", True)
            End If
            txtBankaKodu.Focus()

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all five editors. Any edit, typed or assigned in code, marks the card as
    ''' changed.
    ''' </summary>
    Private Sub txtBankaKodu_TextChanged(sender As Object, e As EventArgs) Handles txtaciklama3.TextChanged, txtaciklama2.TextChanged, txtaciklama1.TextChanged, txtBankaKodu.TextChanged, txtBankaAdi.TextChanged
        Try
            bekle = True
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Opens the special-code list, passing the clicked ButtonEdit's Tag converted to Integer. On
    ''' OK it writes the first selected OzKod back into that same editor.
    ''' </summary>
    Private Sub txtozkod1_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            Dim frm As New FrmListOzkod(CType(TryCast(sender, ButtonEdit).Tag, Integer), Moduller.CariKart)
            If frm.ShowDialog() = DialogResult.OK Then
                TryCast(sender, ButtonEdit).Text = frm.Result.Item(0).OzKod
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Asks for confirmation only while bekle is set, and cancels closing when the answer is not
    ''' OK. Exceptions are swallowed, so an error here never blocks closing.
    ''' </summary>
    Private Sub FrmTanimBanka_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If bekle Then
                If Msg.Sor(Msg.AskClose, True) = DialogResult.OK Then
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
    ''' Shared by the Save and Save-and-New buttons, which are told apart by item name. The steps
    ''' are: require a code, confirm, open the connection and begin a transaction, then insert. On
    ''' an insert error it rolls back, closes, reports and exits before any commit.
    ''' </summary>
    Private Sub btnKaydet_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKaydet.ItemClick, btnKaydetYeni.ItemClick
        Try
            Dim sonuc As Boolean = False
            If txtBankaKodu.Text.Trim = "" Then
                Msg.Mesaj("Lütfen Banka Kodu Giriniz ...", True) : Exit Sub
            End If

            If Msg.Sor(Msg.AskSave, False) <> DialogResult.OK Then
                Exit Sub
            End If

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Cmd As New SqlCommand
            Cmd.Connection = Baglan

            Dim Transact As SqlTransaction = Baglan.BeginTransaction
            Cmd.Transaction = Transact
            Try

                Dim Isle As New ManageBanka(Cmd, Islemler.MasterName, Islemler.KulKod)
                Dim BankaModel As New ModelBankaGrup.BANKA
                BankaModel.BANKNO = txtBankaKodu.Text.Trim
                BankaModel.BANKADI = txtBankaAdi.Text.Trim
                BankaModel.BANKACIKLAMA1 = txtaciklama1.Text.Trim
                BankaModel.BANKACIKLAMA2 = txtaciklama2.Text.Trim
                BankaModel.BANKACIKLAMA3 = txtaciklama3.Text.Trim
                ' The same insert call is made whether the screen shows a new card or one loaded
                ' by Eski.
                Isle.InsertBanka(BankaModel)

            Catch ex As Exception
                Transact.Rollback()
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Msg.Hata(ex)
                Exit Sub
            End Try

            Transact.Commit()
            ' Cleared before Yeni runs, so Save-and-New does not trigger Yeni's unsaved-edits
            ' question for data that was just committed.
            bekle = False
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            If e.Item.Name = btnKaydetYeni.Name Then
                Yeni()
            End If
            Msg.Mesaj(Msg.Saved, False)
            ' Plain Save reloads the saved code through Eski, which locks the code field and
            ' switches to existing-card mode. After Save-and-New the field is already empty, so no
            ' reload is done.
            If e.Item.Name <> btnKaydetYeni.Name Then Eski(txtBankaKodu.Text.Trim)
        Catch ex As Exception
            ' Closes any default wait form if one is shown, ignoring failures, before closing the
            ' connection and reporting.
            Try
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseDefaultWaitForm()
            Catch ex2 As Exception
            End Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnYeni_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeni.ItemClick
        Try
            Yeni()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Clears the form for a new card. If there are unsaved edits and the user does not confirm,
    ''' nothing changes. bekle is reset last because clearing the fields raised TextChanged.
    ''' </summary>
    Sub Yeni()
        Try
            If bekle Then
                If Msg.Sor(Msg.AskAdd, True) = DialogResult.OK Then

                Else
                    Exit Sub
                End If
            End If
            txtBankaAdi.Text = ""
            txtBankaKodu.Text = ""
            txtaciklama1.Text = ""
            txtaciklama2.Text = ""
            txtaciklama3.Text = ""
            txtBankaKodu.ReadOnly = False
            durum.Text = "Yeni Kart" : bekle = False
            txtBankaKodu.Focus()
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
    ''' Any status text other than "Eski Kart" is treated as a new card and disables delete and
    ''' record navigation.
    ''' </summary>
    Private Sub durum_EditValueChanged(sender As Object, e As EventArgs) Handles durum.EditValueChanged
        Try
            If durum.Text.Trim = "Eski Kart" Then
                durum.ForeColor = Color.White
                durum.BackColor = Color.Red
                btnSil.Enabled = True
                btnIlk.Enabled = True
                btnOnceki.Enabled = True
                btnSonraki.Enabled = True
                btnSon.Enabled = True
            Else
                durum.ForeColor = Color.Black
                durum.BackColor = Color.White
                btnSil.Enabled = False
                btnIlk.Enabled = False
                btnOnceki.Enabled = False
                btnSonraki.Enabled = False
                btnSon.Enabled = False
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the displayed bank and refuses while the status is "Yeni Kart". It proceeds only
    ''' when the first question gets OK and the second one ("abort the operation?") does not.
    ''' </summary>
    Private Sub btnSil_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSil.ItemClick
        Dim Cmd As SqlCommand
        Dim okr As SqlDataReader
        Try
            If durum.Text.Trim = "Yeni Kart" Then
                Msg.Mesaj("Kayıt Edilmemiş Şube Kartını Silemezsiniz ...", True)
                Exit Sub
            End If
            If Msg.Sor(Msg.AskDelete, True) = DialogResult.OK Then
                If Msg.Sor("İşlemi Kesmek İster Misiniz ...", True) = DialogResult.OK Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Cmd = New SqlCommand
            Cmd.Connection = Baglan

            Dim Transact As SqlTransaction = Baglan.BeginTransaction
            Cmd.Transaction = Transact
            Try

                Dim Isle As New ManageBanka(Cmd, Islemler.MasterName, Islemler.KulKod)
                Isle.DeleteBanka(txtBankaKodu.Text.Trim)
                Transact.Commit()

                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                ' After the commit, Yeni clears the form back to new-card mode before the deleted
                ' message is shown.
                Yeni() : Msg.Mesaj(Msg.Deleted, False)
            Catch ex As Exception
                If okr IsNot Nothing Then okr.Close()
                Transact.Rollback()
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Msg.Hata(ex)
            End Try
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the first selected bank from the list. Unlike the code field's button, it does not ask
    ''' about unsaved edits, and errors are silently ignored.
    ''' </summary>
    Private Sub btnListe_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnListe.ItemClick
        Try
            Dim Frm As New FrmListBanka
            If Frm.ShowDialog = DialogResult.OK Then
                Eski(Frm.Result.Item(0).BankaNo.Trim)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Handles the first, previous, next and last buttons, ordered by BANKNO under the database
    ''' collation. For example, with "B02" shown, previous fetches the largest code below "B02" and
    ''' next fetches the smallest code above it. First and last ignore the current code.
    ''' </summary>
    Private Sub btnIlk_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSonraki.ItemClick, btnSon.ItemClick, btnOnceki.ItemClick, btnIlk.ItemClick
        Try
            If bekle Then
                If Msg.Sor(Msg.AskAdd, True) = DialogResult.OK Then

                Else
                    Exit Sub
                End If
            End If
            ' Navigation is relative to a loaded record, so it does nothing on a new card.
            If durum.Text.Trim = "Yeni Kart" Then Exit Sub
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Cmd As New SqlCommand
            Cmd.Connection = Baglan

            Dim BankaNo As String = ""
            Dim Okr As SqlDataReader
            Select Case e.Item.Name.Trim
                Case btnIlk.Name
                    Cmd.CommandText = "select TOP 1 BANKNO from " & Islemler.MasterName & "..BANKTAN ORDER BY BANKNO ASC"
                Case btnSon.Name
                    Cmd.CommandText = "select TOP 1 BANKNO from " & Islemler.MasterName & "..BANKTAN ORDER BY BANKNO DESC"
                Case btnOnceki.Name
                    Cmd.CommandText = "select TOP 1 BANKNO from " & Islemler.MasterName & "..BANKTAN WHERE BANKNO<@BANKNO ORDER BY BANKNO DESC"
                    Cmd.Parameters.AddWithValue("@BANKNO", txtBankaKodu.Text.Trim)
                Case btnSonraki.Name
                    Cmd.CommandText = "select TOP 1 BANKNO from " & Islemler.MasterName & "..BANKTAN WHERE BANKNO>@BANKNO ORDER BY BANKNO ASC"
                    Cmd.Parameters.AddWithValue("@BANKNO", txtBankaKodu.Text.Trim)
            End Select
            Okr = Cmd.ExecuteReader
            If Okr.Read Then
                BankaNo = Okr.Item("BANKNO").ToString.Trim
            End If
            Okr.Close()
            ' An empty code means no row was found, for example pressing next on the last bank.
            ' The current card then stays as it is.
            If BankaNo = "" Then
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Msg.Mesaj("Banka Kartı Bulunamadı ...", True)
                Exit Sub
            End If


            ' No close is needed here, because Eski closes and reopens Baglan itself.
            Eski(BankaNo)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


    ''' <summary>
    ''' The list is shown first, and the unsaved-edits question comes only after a bank is picked.
    ''' Declining keeps the current card.
    ''' </summary>
    Private Sub txtBankaKodu_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtBankaKodu.ButtonClick
        Try
            Dim Tfrm As New FrmListBanka
            If Tfrm.ShowDialog = DialogResult.OK Then
                If bekle Then
                    If Msg.Sor(Msg.AskAdd, True) = DialogResult.OK Then

                    Else
                        Exit Sub
                    End If
                End If
                Eski(Tfrm.Result.Item(0).BankaNo)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Pressing Enter searches rather than loading by exact code. Asterisks become % wildcards, and
    ''' the text is wrapped in % on both sides and matched against "BANKNO BANKADI". For example,
    ''' "A*B" becomes the pattern '%A%B%'.
    ''' </summary>
    Private Sub txtBankaKodu_KeyDown(sender As Object, e As KeyEventArgs) Handles txtBankaKodu.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then

                If txtBankaKodu.Text.Trim = "" Then
                    txtBankaKodu.Text = "" : Exit Sub
                End If
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                Dim Cmd As New SqlCommand
                Cmd.Connection = Baglan

                ' NOLOCK reads without taking shared locks, so the count can include rows from
                ' uncommitted transactions.
                Cmd.CommandText = "Select count(*) As say from " & Islemler.MasterName & "..BANKTAN WITH(NOLOCK) WHERE (BANKNO + ' ' + BANKADI) LIKE '%'+ @ARA +'%'"
                Cmd.Parameters.AddWithValue("@ARA", Replace(txtBankaKodu.Text.Trim, "*", "%"))
                Dim sayi As Integer = Cmd.ExecuteScalar
                ' Zero matches or several matches open the list with the search text prefilled.
                ' Exactly one match loads that bank directly.
                If sayi = 0 Or sayi > 1 Then

                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Dim Tfrm As New FrmListBanka
                    Tfrm.txtAra.Text = txtBankaKodu.Text.Trim
                    If Tfrm.ShowDialog = DialogResult.OK Then
                        Eski(Tfrm.Result.Item(0).BankaNo)
                    End If
                ElseIf sayi = 1 Then

                    Cmd.CommandText = "select top 1 BANKNO from " & Islemler.MasterName & "..BANKTAN WITH(NOLOCK) WHERE (BANKNO + ' ' + BANKADI ) LIKE '%'+ @ARA +'%'"
                    ' Reuses the same command and @ARA parameter with a new query text. The
                    ' argument runs before Eski closes and reopens Baglan, so the scalar is read
                    ' on the still-open connection.
                    Eski(Cmd.ExecuteScalar.ToString)
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                End If
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

End Class
