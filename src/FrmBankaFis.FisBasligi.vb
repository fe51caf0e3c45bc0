' Drives a bank voucher entry form. It shows or hides grid columns, header fields and ribbon
' buttons according to the loaded voucher type and the enabled modules. It also fills header
' fields from lookup dialogs, and it prepares an empty voucher with default values.
' Yeni_banka_fisi loads TipFis and TipGenel and binds Dt to GridControl1. GizleGoster reads
' TipGenel, so it must run after that load, and Yeni_banka_fisi calls it itself. The lookup
' handlers share the Baglan connection: each closes it if it is open before reopening it, and
' closes it again before showing a modal picker.
Imports System.Data.SqlClient
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCariForms
Imports ObredexCommon
Imports ObredexCommon.Belgeler
Imports ObredexCommon.Config
Imports ObredexCommon.Connect
Imports ObredexCommon.Controls
Imports ObredexCommon.Kilitleme
Imports ObredexCommon.Options
Imports ObredexCommon.Options.Finans
Imports ObredexCommon.Padding
Imports ObredexCommon.SatirSorgu
Imports ObredexCommon.Obredex.Data
Imports ObredexCommon.Obredex.Data.Eta
Imports ObredexCommon.Obredex.Data.Eta.Kart
Imports ObredexCommon.Obredex.Data.Eta.Kart.Banka
Imports ObredexCommon.Obredex.Data.Eta.Kart.Cari
Imports ObredexCommon.Obredex.Data.Eta.Kart.Finans
Imports ObredexCommon.Obredex.Data.Eta.Manage
Imports ObredexCommon.Obredex.Data.Log
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Enums
Imports ObredexCommon.Obredex.Params
Imports ObredexCommon.Obredex.Reports
Imports ObredexCommon.Obredex.Templates
Imports ObredexCommon.TUs
Imports ObredexForms

Partial Public Class FrmBankaFis
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Chooses one of three layouts from TipGenel flags. If BANGENFTKARSI is 1, the header carries
    ''' a counter bank and its balance tab. If both BANGENFTKAYONC and BANGENFTNO are 1, each row
    ''' carries its own bank and party and the header bank fields are hidden. Otherwise the header
    ''' bank is used with party columns per row. Setting ShowInCustomizationForm to False stops a
    ''' hidden column from being brought back through the grid's column chooser.
    ''' </summary>
    Public Sub GizleGoster()
        Try
            Dim ilgiki As New DevExpress.XtraLayout.LayoutControlItem

            ' Counter-bank layout: hides the party columns and the per-row bank columns, and shows
            ' the header counter-bank code and name editors next to the header bank editors.
            If TipGenel.BANGENFTKARSI = 1 Then
                '-------------------------------------------------------------------
                btnCariHeader.Visibility = BarItemVisibility.Never
                btnYeniMusteriKarti.Visibility = BarItemVisibility.Never
                btnSeciliMusteriBilgileri.Visibility = BarItemVisibility.Never
                btnSeciliMusteriEkstresi.Visibility = BarItemVisibility.Never
                colBANHARKARTIP.Visible = False
                colBANHARKARKOD.Visible = False
                colBANHARKARUNVAN.Visible = False
                colBANHARKARTIP.OptionsColumn.ShowInCustomizationForm = False
                colBANHARKARKOD.OptionsColumn.ShowInCustomizationForm = False
                colBANHARKARUNVAN.OptionsColumn.ShowInCustomizationForm = False

                'Banka Kodu Olmasın
                colBanKarsiBanKod.Visible = False
                colBanKarsiBanAdi.Visible = False
                colBanKarsiBanKod.OptionsColumn.ShowInCustomizationForm = False
                colBanKarsiBanAdi.OptionsColumn.ShowInCustomizationForm = False

                colBanHarBanKod.Visible = False
                colBanHarBanAd.Visible = False
                colBanHarBanKod.OptionsColumn.ShowInCustomizationForm = False
                colBanHarBanAd.OptionsColumn.ShowInCustomizationForm = False

                colBanKarsiDovKod.Visible = False
                colBanKarsiDovTur.Visible = False
                colBanKarsiDovTut.Visible = False
                colBanKarsiDovKur.Visible = False
                colBanKarsiDovKod.OptionsColumn.ShowInCustomizationForm = False
                colBanKarsiDovTur.OptionsColumn.ShowInCustomizationForm = False
                colBanKarsiDovTut.OptionsColumn.ShowInCustomizationForm = False
                colBanKarsiDovKur.OptionsColumn.ShowInCustomizationForm = False

                '---------------------------------------------------------------
                lblFisKarKod.Visible = True
                lblFisKarAd.Visible = True
                txtbanfiskarkod.Visible = True
                txtbanfiskarad.Visible = True

                lblBankaAdi.Visible = True
                lblBankaKodu.Visible = True
                txtbanfiskod.Visible = True
                txtbanfisad.Visible = True
                tabKarsiBankaBakiye.PageVisible = True
            ElseIf TipGenel.BANGENFTKAYONC = 1 And TipGenel.BANGENFTNO = 1 Then
                'Devir Fişinde
                'Gerekli Yerlerde Karşı Taraf Kutdur.
                '--------------------------------------------------------
                GridBANHARVALORTAR.Visible = False
                tabKarsiBankaBakiye.PageVisible = False

                btnCariHeader.Visibility = BarItemVisibility.Always
                btnYeniMusteriKarti.Visibility = BarItemVisibility.Always
                btnSeciliMusteriBilgileri.Visibility = BarItemVisibility.Always
                btnSeciliMusteriEkstresi.Visibility = BarItemVisibility.Always
                colBANHARKARTIP.Visible = True
                colBANHARKARKOD.Visible = True
                colBANHARKARUNVAN.Visible = True
                colBANHARKARTIP.OptionsColumn.ShowInCustomizationForm = True
                colBANHARKARKOD.OptionsColumn.ShowInCustomizationForm = True
                colBANHARKARUNVAN.OptionsColumn.ShowInCustomizationForm = True
                '---------------------------------------------------------------
                lblBankaAdi.Visible = False
                lblBankaKodu.Visible = False
                txtbanfiskod.Visible = False
                txtbanfisad.Visible = False

                lblFisKarKod.Visible = False
                lblFisKarAd.Visible = False
                txtbanfiskarkod.Visible = False
                txtbanfiskarad.Visible = False

                colBanKarsiBanKod.Visible = False
                colBanKarsiBanAdi.Visible = False
                colBanKarsiBanKod.OptionsColumn.ShowInCustomizationForm = False
                colBanKarsiBanAdi.OptionsColumn.ShowInCustomizationForm = False

                colBanHarBanKod.Visible = True
                colBanHarBanAd.Visible = True
                colBanHarBanKod.OptionsColumn.ShowInCustomizationForm = True
                colBanHarBanAd.OptionsColumn.ShowInCustomizationForm = True

                colBanKarsiDovKod.Visible = False
                colBanKarsiDovTur.Visible = False
                colBanKarsiDovTut.Visible = False
                colBanKarsiDovKur.Visible = False
                colBanKarsiDovKod.OptionsColumn.ShowInCustomizationForm = False
                colBanKarsiDovTur.OptionsColumn.ShowInCustomizationForm = False
                colBanKarsiDovTut.OptionsColumn.ShowInCustomizationForm = False
                colBanKarsiDovKur.OptionsColumn.ShowInCustomizationForm = False


            Else
                ' Default layout: the bank comes from the header editors and each row names its
                ' party. Per-row bank columns and counter-bank columns stay hidden. The
                ' counter-bank currency columns are hidden in all three branches.
                tabKarsiBankaBakiye.PageVisible = False
                colBANHARKARTIP.Visible = True
                colBANHARKARKOD.Visible = True
                colBANHARKARUNVAN.Visible = True
                colBANHARKARTIP.OptionsColumn.ShowInCustomizationForm = True
                colBANHARKARKOD.OptionsColumn.ShowInCustomizationForm = True
                colBANHARKARUNVAN.OptionsColumn.ShowInCustomizationForm = True

                lblBankaAdi.Visible = True
                lblBankaKodu.Visible = True
                txtbanfiskod.Visible = True
                txtbanfisad.Visible = True

                lblFisKarKod.Visible = False
                lblFisKarAd.Visible = False
                txtbanfiskarkod.Visible = False
                txtbanfiskarad.Visible = False

                colBanHarBanKod.Visible = False
                colBanHarBanAd.Visible = False
                colBanHarBanKod.OptionsColumn.ShowInCustomizationForm = False
                colBanHarBanAd.OptionsColumn.ShowInCustomizationForm = False

                colBanKarsiBanKod.Visible = False
                colBanKarsiBanAdi.Visible = False
                colBanKarsiBanKod.OptionsColumn.ShowInCustomizationForm = False
                colBanKarsiBanAdi.OptionsColumn.ShowInCustomizationForm = False


                colBanKarsiDovKod.Visible = False
                colBanKarsiDovTur.Visible = False
                colBanKarsiDovTut.Visible = False
                colBanKarsiDovKur.Visible = False
                colBanKarsiDovKod.OptionsColumn.ShowInCustomizationForm = False
                colBanKarsiDovTur.OptionsColumn.ShowInCustomizationForm = False
                colBanKarsiDovTut.OptionsColumn.ShowInCustomizationForm = False
                colBanKarsiDovKur.OptionsColumn.ShowInCustomizationForm = False


            End If

            ' Runs after the branch above, so it overrides any Cari button visibility set there.
            ' In the per-row bank layout, the party buttons still disappear when the Cari module
            ' is off. In the counter-bank layout they stay hidden whatever the module setting is.
            If Islemler.Config(0).MdlCari = True And TipGenel.BANGENFTKARSI <> 1 Then
                btnCariHeader.Visibility = BarItemVisibility.Always
                btnYeniMusteriKarti.Visibility = BarItemVisibility.Always
                btnSeciliMusteriBilgileri.Visibility = BarItemVisibility.Always
                btnSeciliMusteriEkstresi.Visibility = BarItemVisibility.Always
            Else
                btnCariHeader.Visibility = BarItemVisibility.Never
                btnYeniMusteriKarti.Visibility = BarItemVisibility.Never
                btnSeciliMusteriBilgileri.Visibility = BarItemVisibility.Never
                btnSeciliMusteriEkstresi.Visibility = BarItemVisibility.Never
            End If


            ' The cash buttons depend only on the cash module flag, never on the voucher type.
            If Islemler.Config(0).MdlFinansKasa = True Then
                btnKasaHeader.Visibility = BarItemVisibility.Always
                btnYeniKasaKarti.Visibility = BarItemVisibility.Always
                btnSeciliKasaKartiBilgileri.Visibility = BarItemVisibility.Always
                btnSeciliKasaKartiDefteri.Visibility = BarItemVisibility.Always
            Else
                btnKasaHeader.Visibility = BarItemVisibility.Never
                btnYeniKasaKarti.Visibility = BarItemVisibility.Never
                btnSeciliKasaKartiBilgileri.Visibility = BarItemVisibility.Never
                btnSeciliKasaKartiDefteri.Visibility = BarItemVisibility.Never
            End If
        Catch ex As Exception
            ' Any exception while switching visibility is shown through Msg.Hata and not passed to
            ' the caller.
            Msg.Hata(ex)
        End Try
    End Sub

    '---------------------------------------------------------------------------------------
    Public Sub Indicator(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs)
        'Sıra no ya sıra no
        '---------------------------
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            ' Writes a 1-based sequence number into the row indicator, so row handle 0 shows "1"
            ' and handle 9 shows "10". Negative handles, such as group or new-item rows, fail the
            ' condition above and keep their default text.
            e.Info.DisplayText = (e.RowHandle + 1).ToString()
            ' Left-aligns the number inside the indicator cell.
            e.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        End If
        '-----------------------------------------------
    End Sub
    '--------------------------------------------------------------------------------------------
    Private Sub txtbanfisozkod_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles txtbanfisozkod3.ButtonClick, txtbanfisozkod2.ButtonClick, txtbanfisozkod1.ButtonClick
        Try
            ' The three special-code editors share this handler. Each editor's Tag holds the
            ' number passed to FrmListOzkod, so the Tag must be numeric. Any conversion or dialog
            ' error ends in the empty Catch with no message.
            Dim tag As String = CStr(TryCast(sender, ButtonEdit).Tag)
            Dim kod As New FrmListOzkod(CInt(tag), Moduller.Banka)
            ' Only the first selected row of the picker is used. Cancelling leaves the editor text
            ' unchanged.
            If kod.ShowDialog = DialogResult.OK Then CType(sender, ButtonEdit).Text = kod.Result(0).OzKod
        Catch ex As Exception

        End Try

    End Sub
    '---------------------------------------------------------------------------------------
    Private Sub Txtfiskod_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtbanfiskarkod.KeyDown, txtbanfiskod.KeyDown

        Try
            Dim IsimGonderme As String = ""
            Dim txtnamekontrol As String = CType(sender, DevExpress.XtraEditors.ButtonEdit).Name
            Dim txtmetin As String = CType(sender, DevExpress.XtraEditors.ButtonEdit).Text


            ' The same handler serves the header bank editor and the counter-bank editor. The
            ' sender's name selects the mode string, which later tells BankaGetirFinans which pair
            ' of fields to fill.
            If txtnamekontrol = txtbanfiskod.Name Then
                IsimGonderme = "bankafis"
            Else
                IsimGonderme = "bankafis2"
            End If


            ' Only the Enter key triggers a lookup; other keys pass through untouched.
            If e.KeyCode = System.Windows.Forms.Keys.Enter Then
                ' An empty code clears the matching name editor and unbinds the matching balance
                ' grid instead of querying.
                If IsimGonderme = "bankafis" And txtbanfiskod.Text.Trim = "" Then
                    txtbanfisad.Text = ""
                    GridControl2.DataSource = ""
                ElseIf IsimGonderme = "bankafis2" And txtbanfiskarkod.Text = "" Then
                    txtbanfiskarad.Text = ""
                    GridControl4.DataSource = ""
                Else

                    ' Closing first lets Open run on the shared connection without throwing.
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Baglan.Open()

                    Dim cmd As New SqlCommand
                    cmd.Connection = Baglan
                    cmd.CommandText = "Select count(*) As say from " & Islemler.SirketName & "..BANKHESAP With(NOLOCK) WHERE UPPER(BANHESKOD + ' ' + BANHESADI ) LIKE '%'+ @ara +'%'"
                    ' Counts the accounts whose upper-cased "code name" text contains the typed
                    ' text. Each "*" becomes a SQL wildcard, so typing "ab*01" becomes the pattern
                    ' %AB%01%. The company database name is concatenated into the table path,
                    ' while the search text goes in as a parameter.
                    cmd.Parameters.AddWithValue("@ara", Replace(txtmetin, "*", "%").ToUpper)
                    Dim sayi As Integer = cmd.ExecuteScalar

                    ' Zero or several matches open the account picker with the typed text as its
                    ' search. The connection is closed first, because the dialog may stay open a
                    ' long time.
                    If sayi = 0 Or sayi > 1 Then

                        If Baglan.State = ConnectionState.Open Then Baglan.Close()

                        Dim form As New FrmListBankHesap(True)


                        If IsimGonderme = "bankafis" Then
                            form.txtAra.Text = txtbanfiskod.Text.Trim

                            ' A picker choice here writes the code and name straight into the
                            ' header editors. BankaGetirFinans is not called on this path.
                            If form.ShowDialog = DialogResult.OK Then
                                txtbanfiskod.Text = form.Result(0).BanKod
                                txtbanfisad.Text = form.Result(0).BanAdi
                            End If
                        ElseIf IsimGonderme = "bankafis2" Then
                            form.txtAra.Text = txtbanfiskarkod.Text.Trim

                            If form.ShowDialog = DialogResult.OK Then
                                txtbanfiskarkod.Text = form.Result(0).BanKod
                                txtbanfiskarad.Text = form.Result(0).BanAdi
                            End If
                        End If

                    ElseIf sayi = 1 Then
                        ' Reuses the same command and @ara parameter. Because the count was
                        ' exactly one, the top 1 row is the single matching account.
                        cmd.CommandText = "select top 1 BANHESKOD from " & Islemler.SirketName & "..BANKHESAP WITH(NOLOCK) WHERE UPPER(BANHESKOD + ' ' + BANHESADI ) LIKE '%'+ @ara +'%'"
                        Dim banHesKod As String = cmd.ExecuteScalar.ToString
                        ' BankaGetirFinans runs while Baglan is still open, and the connection is
                        ' closed only after it returns.
                        BankaGetirFinans(banHesKod, IsimGonderme)
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    End If
                End If
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub
    '---------------------------------------------------------------------------------------

    Private Sub Txtfiskarkod_ButtonClick(sender As System.Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtbanfiskarkod.ButtonClick
        Try
            ' Opens the account picker with the current counter-bank text as its search. Unlike
            ' the Enter path's picker, a choice here goes through BankaGetirFinans in counter-bank
            ' mode.
            Dim form As New FrmListBankHesap(True)
            form.txtAra.Text = txtbanfiskarkod.Text.Trim

            If form.ShowDialog = DialogResult.OK Then
                BankaGetirFinans(form.Result(0).BanKod, "bankafis2")
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub
    '---------------------------------------------------------------------------------------
    Private Sub Txtfisdovkod_ButtonClick(sender As System.Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtbanfisdovkod.ButtonClick
        Try
            ' Button 0 opens the currency code list, and button 1 passes the editor to Degistir.
            ' Clicks on any other button index do nothing.
            If e.Button.Index = 0 Then

                Dim form As New FrmListDovizKod
                If form.ShowDialog = DialogResult.OK Then
                    txtbanfisdovkod.Text = form.Result(0).DovKod
                End If
            ElseIf e.Button.Index = 1 Then
                Degistir(sender)
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub
    '-----------------------------------------------------------------------------------------------
    Private Sub Txtfisdovtur_ButtonClick(sender As System.Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Fills the currency type editor with the name from the first selected row. Cancelling
            ' leaves it unchanged.
            Dim form As New FrmListDovizTur
            If form.ShowDialog = DialogResult.OK Then
                txtbanfisdovtur.Text = form.Result(0).DovTurAd

            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub
    '------------------------------------------------------------------------------------------------
    Private Sub Txtfisisyeri_ButtonClick(sender As System.Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtbanfisisyeri.ButtonClick
        Try
            Dim form As New FrmListIsyeri(True)
            ' Stores the workplace code (ISYKOD) of the chosen row.
            If form.ShowDialog = DialogResult.OK Then txtbanfisisyeri.Text = form.Result(0).ISYKOD
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub
    '------------------------------------------------------------------------------------------------

    Private Sub Txtfismasmer_ButtonClick(sender As System.Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtbanfismasmer.ButtonClick
        Try
            Dim form As New ObredexForms.FrmListMasMer()
            ' Stores the cost centre code of the chosen row.
            If form.ShowDialog = DialogResult.OK Then txtbanfismasmer.Text = form.Result(0).MasMerKod

        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub
    '------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    Sub Yeni_banka_fisi(ByVal fistipno As Integer)
        Try

            Try

                ' Loads the voucher type definition for fistipno through ManageFisTip. The
                ' bank-specific and general parameters land in TipFis and TipGenel, which
                ' GizleGoster, the title and the layout key all read later.
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()

                Dim cmd As New SqlCommand
                cmd.Connection = Baglan
                Dim islem As New ManageFisTip(cmd, fistipno, Moduller.Banka, Islemler.MasterName)
                TipFis = islem.ParamFisTip.Banka
                TipGenel = islem.ParamFisTip.BankaGenel

                ' Appends the type code and description to the current title. The title is
                ' replaced again further down with only the voucher code.
                Me.Text = Me.Text & "(" & TipGenel.BANGENFTKOD & "-" & TipGenel.BANGENFTACIKLAMA & ")"
                FisTipi = TipGenel.BANGENFTNO
                cmd.CommandText = "select top 1 * from " & Islemler.MasterName & "..BANGENFISTIP WITH(NOLOCK) WHERE BANGENFTNO='" & fistipno & "'"

                Dt.Rows.Clear()
                ' WHERE 0=1 returns no rows, so Fill only builds Dt's column schema from BANKAHAR
                ' plus two computed columns. BANHARGCFLAG 1 puts BANHARTUTAR into BANHARBORC, and
                ' 2 puts it into BANHARALACAK. For example, an amount of 100 with flag 2 gives
                ' BANHARBORC 0 and BANHARALACAK 100. Clearing the rows first keeps rows of an
                ' earlier voucher out of the new one.
                cmd.CommandText = "select TOP 1 *,CASE WHEN BANHARGCFLAG=1 THEN BANHARTUTAR ELSE 0 END BANHARBORC,CASE WHEN BANHARGCFLAG=2 THEN BANHARTUTAR ELSE 0 END BANHARALACAK FROM " & Islemler.SirketName & "..BANKAHAR WITH(NOLOCK) WHERE 0=1"

                Dim da As New SqlDataAdapter(cmd)
                da.Fill(Dt)
                GridControl1.DataSource = Dt
                If Baglan.State = ConnectionState.Open Then Baglan.Close()

            Catch ex As Exception
                ' Closes the connection on failure and rethrows, so the outer Catch reports the
                ' error and skips the rest of the setup.
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Throw
            End Try

            ' The loop runs from 0 to 50 inclusive, so it adds 51 blank rows for entry.
            For i As Integer = 0 To 50
                GridViewBankaFisKalemleri.AddNewRow()
            Next

            ' Puts the cursor on the first blank row.
            GridViewBankaFisKalemleri.FocusedRowHandle = 0

            Try

            Catch ex As Exception

            End Try
            '------------------------------------------------------------
            txtdurum.Text = "Yeni Fiş"
            txtbanfisaciklama1.Text = ParamList.Banka.KFisAciklamaOnDegerAciklama1
            txtbanfisaciklama2.Text = ParamList.Banka.KFisAciklamaOnDegerAciklama2
            txtbanfisaciklama3.Text = ParamList.Banka.KFisAciklamaOnDegerAciklama3
            txtfissevno.Text = KulSevNo
            txtbanfisdovkod.Text = ""
            txtbanfisdovkur.EditValue = 0D
            txtbanfisdovtar.EditValue = Nothing
            txtbanfisdovtur.Text = ""
            txtbanfisevrakno1.Text = ""
            txtbanfisevrakno2.Text = ""
            txtbanfisevrakno3.Text = ""
            txtbanfishazaciklama.Text = ""
            txtbanfishaztar.EditValue = Nothing
            txtbanfiskarad.Text = ""
            txtbanfiskarkod.Text = ""
            txtbanfiskod.Text = ""
            txtbanfisad.Text = ""
            txtbanfiskontoltar.EditValue = Nothing
            txtbanfiskontrolaciklama.Text = ""
            txtbanfisonayaciklama.Text = ""
            txtbanfisonaytar.EditValue = Nothing
            txtbanfisozkod1.Text = ParamList.Banka.KFisOzelKodOnDegerOzelKod1
            txtbanfisozkod2.Text = ParamList.Banka.KFisOzelKodOnDegerOzelKod2
            txtbanfisozkod3.Text = ParamList.Banka.KFisOzelKodOnDegerOzelKod3
            txtbanfistar.EditValue = Now
            txtfiskarsirefno.Text = "0"
            txtbanfiskaynak.EditValue = Moduller.Banka
            txtfismuhrefno.Text = "0"
            txtbanfisrefno.Text = "0"
            txtfistopcarrefno.Text = "0"
            txtfistopkasrefno.Text = "0"
            txtfistransedildi.Checked = False
            txtfistransrefno.Text = "0"
            txtfistranstar.EditValue = Nothing
            txtbanfishazkod.Text = ""
            txtbanfiskontrolkod.Text = ""
            txtbanfisonaykod.Text = ""
            txtbanfismasmer.Text = ""
            txtbanfisisyeri.Text = ""
            '----------------------------
            txtbanfishazkod.Text = Islemler.Ozellikler.HazKod
            txtbanfiskontrolkod.Text = Islemler.Ozellikler.KontKod
            txtbanfisonaykod.Text = Islemler.Ozellikler.OnayKod
            txtbanfismasmer.Text = Islemler.Ozellikler.MasrafMerkezi
            txtbanfisisyeri.Text = Islemler.Ozellikler.IsyeriKodu

            ' Unbinds both balance grids, since no bank has been chosen yet.
            GridControl2.DataSource = ""
            GridControl4.DataSource = ""

            ' Recomputes the footer totals, which start from the empty rows.
            Banka_alttoplam()
            XtraTabControl1.SelectedTabPage = tabFisBilgileri
            ' Sets the final title from the voucher code. GizleGoster runs next and needs
            ' TipGenel, which was loaded above.
            Me.Text = "Banka Fiş (" + TipFis.BANFTKOD.ToString + ")"
            'Sütün gizle
            GizleGoster()

            ' Layout Düzenleme area fis
            '---------------------------
            Dim layoutsave As New SaveRestore(Islemler.LayoutPath, Islemler.KulKod)

            ' Saves and restores the item grid layout per user and per voucher type. The key is
            ' the form name followed by BANFTNO, so a type numbered 3 uses the form's Name plus
            ' "3".
            layoutsave.EventObject(GridViewBankaFisKalemleri, Name + CStr(TipFis.BANFTNO))
            '--------------------------------------
            'Bekle = False için bir fiş açıldı.
            Bekle = False
            ' Starts entry on the voucher date editor.
            txtbanfistar.Focus()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

End Class
