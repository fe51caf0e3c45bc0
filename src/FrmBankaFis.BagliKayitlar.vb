' Event handlers and helpers for the bank slip form. They start a new slip after a permission
' check and a slip-type picker. They open the card, bank and linked slips named by codes and
' reference numbers on the form, and copy header currency values into the item grid. The Bekle
' flag is set by the two code editors' TextChanged handlers and read by btnYeni before a new slip
' replaces the current one. The database lookups share the Baglan connection, closing it if open
' and reopening it before each query.
Imports DevExpress.XtraGrid.Views.Base
Imports ObredexCommon.Islemler
Imports DevExpress.XtraEditors
Imports ObredexCommon
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient
Imports ObredexCommon.Obredex.Editors
Imports ObredexKasaForms
Imports DevExpress.XtraEditors.Controls
Imports ObredexCommon.Obredex.Enums
Imports ObredexForms
Imports ObredexCariForms
Imports DevExpress.XtraBars

Partial Public Class FrmBankaFis
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' The permission check runs first, so a user without the right sees no picker. The item grid
    ''' then loses row focus and has its column and find filters cleared before the slip-type list
    ''' opens.
    ''' </summary>
    Private Sub btnYeni_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeni.ItemClick
        Try
            If Yetki.Banka(Obredex.Yetki.Banka.Yeni, True) = False Then Exit Sub
            GridViewBankaFisKalemleri.FocusedRowHandle = -1
            GridViewBankaFisKalemleri.ClearColumnsFilter()
            GridViewBankaFisKalemleri.ClearFindFilter()
            GridViewBankaFisKalemleri.Focus()

            Dim frm As New FrmBankaFisTipList
            If frm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                ' Bekle is True once either code editor's text has changed. In that case anything
                ' other than OK in the confirmation exits without creating a slip.
                If Bekle Then
                    If Msg.Sor(Msg.AskAdd, True) = System.Windows.Forms.DialogResult.OK Then
                    Else
                        Exit Sub
                    End If
                End If

                ' Only the first selected row's FisTipNo is used, even if the picker returns more.
                Yeni_banka_fisi(frm.Result(0).FisTipNo)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Finds the bank slip whose Carici or Muhasebe reference column equals id and loads it through
    ''' eski_banka_fisi. If no slip matches, ExecuteScalar returns Nothing and ToString throws, so
    ''' the Catch closes the connection and reports the error.
    ''' </summary>
    Public Sub Eski_Entegre(ByVal id As Integer, ByVal modul As Obredex.Enums.Moduller)
        Try
            ' SqlConnection.Open throws on an already open connection, so the shared connection is
            ' closed first whatever state it was left in.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = Baglan
            Dim alan As String = ""
            Select Case modul
                Case Obredex.Enums.Moduller.Carici
                    alan = "BANFISTOPCARREFNO"
                Case Obredex.Enums.Moduller.Muhasebe
                    alan = "BANFISMUHREFNO"
            End Select
            cmd.CommandText = "SELECT BANFISREFNO FROM " & Islemler.SirketName & "..BANKAFIS WITH(NOLOCK) WHERE " & alan & "='" & id & "'"
            ' The scalar goes through String to Integer and back to String. For example, 1234
            ' becomes "1234", then 1234, then "1234" when passed to eski_banka_fisi.
            Dim refno As Integer = cmd.ExecuteScalar.ToString
            eski_banka_fisi(refno.ToString)
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the cash ledger for the BANHARKARKOD of the focused item row. A blank code exits.
    ''' </summary>
    Private Sub btnSeciliKasaKartiDefteri_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSeciliKasaKartiDefteri.ItemClick
        Try
            Dim kodu As String = GridViewBankaFisKalemleri.GetFocusedRowCellValue("BANHARKARKOD").ToString.Trim
            If kodu = "" Then Exit Sub

            Dim frm As New FrmKasaDefteri(kodu)
            ' The form gets the code, today's date and a Liste call before ShowDialog, so it opens
            ' already listed for that date.
            frm.KasaGetir(kodu)
            frm.txtTarih.EditValue = Now()
            frm.Liste()
            frm.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Handles button index 1 of the three currency editors. The sender's name picks the grid
    ''' column (BANHARDOVKOD, BANHARDOVTUR or BANHARDOVKUR) and the value to copy. An empty editor
    ''' shows a message and stops before the confirmation.
    ''' </summary>
    Public Sub Degistir(sender As Object)
        Try
            Dim dvAd As String = ""
            Dim yeniDeger As String = ""
            Dim alanAd As String = ""

            Select Case sender.name
                Case txtbanfisdovkod.Name
                    If txtbanfisdovkod.EditValue Is Nothing Or txtbanfisdovkod.Text = "" Then
                        Msg.Mesaj("Lütfen Döviz Kodu Girişi Sağlayınız ...", True)
                        Exit Sub
                    End If

                    yeniDeger = txtbanfisdovkod.Text.Trim
                    alanAd = "BANHARDOVKOD"
                    dvAd = "Döviz Kodlarını"
                Case txtbanfisdovtur.Name
                    If txtbanfisdovtur.EditValue Is Nothing Or txtbanfisdovtur.Text = "" Then
                        Msg.Mesaj("Lütfen Döviz Türü Girişi Sağlayınız ...", True)
                        Exit Sub
                    End If

                    yeniDeger = txtbanfisdovtur.Text.Trim
                    alanAd = "BANHARDOVTUR"
                    dvAd = "Döviz Türlerini"
                Case txtbanfisdovkur.Name
                    If txtbanfisdovkur.EditValue Is Nothing Or txtbanfisdovkur.Text = "" Then
                        Msg.Mesaj("Lütfen Döviz Kuru Girişi Sağlayınız ...", True)
                        Exit Sub
                    End If

                    ' The rate takes EditValue rather than the displayed Text, so the raw value is
                    ' converted to String before it is written to the rows.
                    yeniDeger = txtbanfisdovkur.EditValue
                    alanAd = "BANHARDOVKUR"
                    dvAd = "Döviz Kurlarını"
            End Select
            If Msg.Sor("Tüm " + dvAd + " Değiştirmek İstediğinizden Emin misiniz ...", True) = System.Windows.Forms.DialogResult.OK Then
                ' Walks row handles 0 to DataRowCount - 1. Only rows whose BANHARISTIPNO is
                ' non-blank are changed; with three rows, one of them blank in that column, two
                ' are updated.
                For i = 0 To GridViewBankaFisKalemleri.DataRowCount - 1
                    If GridViewBankaFisKalemleri.GetRowCellValue(i, "BANHARISTIPNO").ToString.Trim <> "" Then
                        GridViewBankaFisKalemleri.SetRowCellValue(i, alanAd, yeniDeger)
                    End If
                Next
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Button 0 fills the editor from the currency type picker's first result. Button 1 copies the
    ''' current value to the item rows through Degistir.
    ''' </summary>
    Private Sub txtbanfisdovtur_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles txtbanfisdovtur.ButtonClick
        Try
            If e.Button.Index = 0 Then
                Dim frm As New FrmListDovizTur
                If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    txtbanfisdovtur.Text = frm.Result(0).DovTurKod
                End If
            ElseIf e.Button.Index = 1 Then
                Degistir(sender)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub txtbanfisdovkur_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles txtbanfisdovkur.ButtonClick
        Try
            If e.Button.Index = 0 Then
                ' The rate history list is opened for the date in txtbanfisdovtar, or for Now when
                ' that editor is empty. The chosen entry fills date, code, rate and type together.
                ' These values reach the rows only when button 1 is pressed.
                Dim frm As New FrmListDovKurGecmis(If(txtbanfisdovtar.EditValue Is Nothing Or txtbanfisdovtar.Text = "", Now(), CDate(txtbanfisdovtar.EditValue)))
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    txtbanfisdovtar.EditValue = frm.Result(0).DovTar
                    txtbanfisdovkod.EditValue = frm.Result(0).DovKod
                    txtbanfisdovkur.EditValue = frm.Result(0).DovKur
                    txtbanfisdovtur.EditValue = frm.Result(0).DovTur
                End If
            ElseIf e.Button.Index = 1 Then
                Degistir(sender)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub txtbanfiskod_TextChanged(sender As Object, e As EventArgs) Handles txtbanfiskod.TextChanged
        Try
            ' Any edit, even one that clears the code, marks the form so the next btnYeni asks for
            ' confirmation.
            Bekle = True
            ' Whitespace-only text is reset to an empty string, the name is cleared and
            ' GridControl2 is detached from its data.
            If txtbanfiskod.Text.Trim = "" Then
                txtbanfiskod.Text = ""
                txtbanfisad.Text = ""
                GridControl2.DataSource = ""
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' One handler serves both statement buttons and tells them apart by item name. It opens
    ''' FrmBankaEkstre with either the slip's bank code or the counterpart code, and does nothing
    ''' when that code is blank.
    ''' </summary>
    Private Sub btnSeciliBankaHesapEkstresi_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnSeciliBankaHesapEkstresi.ItemClick, btnSeciliKarsiBankaHesapEkstresi.ItemClick
        Try
            If e.Item.Name = btnSeciliBankaHesapEkstresi.Name Then
                If txtbanfiskod.Text.Trim = "" Then Exit Sub
                Dim frm As New FrmBankaEkstre
                frm.txtbankod.Text = txtbanfiskod.Text.Trim
                frm.ShowDialog()
            ElseIf e.Item.Name = btnSeciliKarsiBankaHesapEkstresi.Name Then
                If txtbanfiskarkod.Text.Trim = "" Then Exit Sub
                Dim frm As New FrmBankaEkstre
                frm.txtbankod.Text = txtbanfiskarkod.Text.Trim
                frm.ShowDialog()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub txtbanfiskarkod_TextChanged(sender As Object, e As EventArgs) Handles txtbanfiskarkod.TextChanged
        Try
            ' Same pattern as txtbanfiskod_TextChanged, for the counterpart code, its name and
            ' GridControl4.
            Bekle = True
            If txtbanfiskarkod.Text.Trim = "" Then
                txtbanfiskarkod.Text = ""
                txtbanfiskarad.Text = ""
                GridControl4.DataSource = ""
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a new, non-modal instance of this form loaded with the slip in txtfiskarsirefno. Blank
    ''' and "0" are ignored.
    ''' </summary>
    Private Sub txtfiskarsirefno_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles txtfiskarsirefno.ButtonClick
        Try
            If txtfiskarsirefno.Text.Trim <> "" And txtfiskarsirefno.Text.Trim <> "0" Then
                Dim frm As New FrmBankaFis
                frm.eski_banka_fisi(txtfiskarsirefno.Text.Trim)
                frm.Show()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Counts CARFIS rows with this reference. Zero does nothing, one opens that slip directly, and
    ''' more than one opens a list of those slips. Non-numeric text makes CInt throw, which the
    ''' Catch reports.
    ''' </summary>
    Private Sub txtfistopcarrefno_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles txtfistopcarrefno.ButtonClick
        Try
            If txtfistopcarrefno.Text.Trim <> "" And txtfistopcarrefno.Text.Trim <> "0" Then
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                Dim cmd As New SqlCommand
                cmd.Connection = Baglan
                cmd.CommandText = "SELECT COUNT(*) FROM " & Islemler.SirketName & "..CARFIS WHERE CARFISTOPREFNO=@refno"
                cmd.Parameters.AddWithValue("@refno", txtfistopcarrefno.Text.Trim)
                Dim say As Integer = cmd.ExecuteScalar
                ' The connection is closed before the forms open, since they are created while it
                ' is idle.
                Baglan.Close()
                If say <> 0 Then
                    If say = 1 Then
                        Dim fis As New FrmCarFis
                        fis.EskiCariFis(CInt(txtfistopcarrefno.Text.Trim))
                        fis.Show()
                    Else
                        Dim lst As New FrmListCariFis(CInt(txtfistopcarrefno.Text.Trim), False)
                        lst.Show()
                    End If
                End If
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Same count-and-open pattern as txtfistopcarrefno_ButtonClick, against KASAFIS. The
    ''' single-slip path passes the reference as text and the list path passes it as an Integer.
    ''' </summary>
    Private Sub txtfistopkasrefno_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles txtfistopkasrefno.ButtonClick
        Try
            If txtfistopkasrefno.Text.Trim <> "" And txtfistopkasrefno.Text.Trim <> "0" Then
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                Dim cmd As New SqlCommand
                cmd.Connection = Baglan
                cmd.CommandText = "SELECT COUNT(*) FROM " & Islemler.SirketName & "..KASAFIS WHERE KASFISTOPREFNO=@refno"
                cmd.Parameters.AddWithValue("@refno", txtfistopkasrefno.Text.Trim)
                Dim say As Integer = cmd.ExecuteScalar
                Baglan.Close()
                If say <> 0 Then
                    If say = 1 Then
                        Dim fis As New FrmKasaFis
                        fis.eski_kasa_fisi(txtfistopkasrefno.Text.Trim)
                        fis.Show()
                    Else
                        Dim lst As New FrmListKasaFis(CInt(txtfistopkasrefno.Text.Trim), False)
                        lst.Show()
                    End If
                End If
                ' The state is checked again after the forms open, so the shared connection is
                ' closed if it is open at that point.
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

End Class
