' Opens a bank voucher form and loads an existing voucher into it. Load sets up grid behaviour,
' saved layouts and the lookup lists. eski_banka_fisi then fills the header controls from one
' BANKAFIS row and fills the items grid from that voucher's BANKAHAR rows. It resolves the voucher
' type, then refreshes the balances and sub-totals. All queries share the single Baglan
' connection, which each step opens and closes around its own work. The items-grid layout is keyed
' by the voucher type number, so it is registered again once the loaded voucher's type is known.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DravaLin.Bnk.general
Imports ObredexCommon
Imports ObredexCommon.Obredex
Imports ObredexCommon.Obredex.Controls
Imports ObredexCommon.Obredex.Data.Eta.Models.MdlFisTip
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Enums
Imports ObredexCommon.Obredex.Views
Imports ObredexForms.Obredex.Editors
Imports ObredexForms.Obredex.Viewers

Partial Public Class FrmBankaFis
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Public WithEvents GridViewBankaFisKalemleri As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents GridBANHARISTIPNO As DevExpress.XtraGrid.Columns.GridColumn
    Public WithEvents GridControl1 As DevExpress.XtraGrid.GridControl

    ''' <summary>
    ''' Backs GridControl1 for an opened voucher. It is ReadOnly only as a reference, so its rows
    ''' are cleared and refilled instead of being replaced.
    ''' </summary>
    Private ReadOnly Dt As New DataTable
    Public KolonBekle As Boolean = False
    Public Bekle As Boolean = False
    Public GridBekle As Boolean = False

    Private DtIslemtip As New DataTable
    Private dttoplam As New DataTable


    Private Msg As New Editors.Messages(ApplicationName)

    Private Baglan As New SqlConnection(Command.Connection.ConnectionString)
    Private Cevir As New Convert

    ''' <summary>
    ''' Holds 1 until a voucher is opened, then takes that voucher's type number.
    ''' </summary>
    Private FisTipi As Integer = 1

    Private TipGenel As New BankaGenel

    ''' <summary>
    ''' Built once at construction from the user's permission code, so the checks use the rights in
    ''' effect when the form was created.
    ''' </summary>
    Private Yetki As New Yetki.Controls(KulInfo.KULYETKIKOD, Command)
    Private Kont As New Data.Eta.Controls(Command)


    Public Sub New()

        ' Bu çağrı Tasarımcı tarafından gereklidir.
        InitializeComponent()

        ' The totals table gets its string code column and decimal debit and credit columns here,
        ' before Load runs, so it exists before any event handler can touch it.
        dttoplam.Columns.Add("DOVKOD", GetType(String))
        dttoplam.Columns.Add("BORC", GetType(Decimal))
        dttoplam.Columns.Add("ALACAK", GetType(Decimal))
        txtbanfistar.Focus()

    End Sub

    Private Sub FrmBankaFis_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim GridRestore As New SaveRestore(LayoutPath, KulKod)
            GridRestore.EventObject(GridViewBankaBakiye, Name)
            GridRestore.EventObject(GridViewBankaAltToplam, Name)
            ' The items layout is keyed by form name plus the current type number, so each voucher
            ' type keeps its own column layout.
            GridRestore.EventObject(GridViewBankaFisKalemleri, Name & TipFis.BANFTNO)

            Dim KalemlerGrid As New Views.Grid(GridViewBankaFisKalemleri)
            KalemlerGrid.VeriListeAyar(50)
            KalemlerGrid.EditSettings()
            Dim AltToplamGrid As New Views.Grid(GridViewBankaAltToplam)
            AltToplamGrid.ListeAyar(50, False)
            Dim BakiyeGrid As New Views.Grid(GridViewBankaBakiye)
            BakiyeGrid.ListeAyar(50, False)
            Dim KarsiBakiyeGrid As New Views.Grid(GridViewKarsiBankaBakiye)

            KarsiBakiyeGrid.ListeAyar(50, False)

            ' Baglan is a shared field, and calling Open on an already open SqlConnection throws,
            ' so it is closed first if it is open.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmd As New SqlClient.SqlCommand()
            cmd.Connection = Baglan

            ' DISTINCT rows with ISLEMKONU=1, shown as number and code joined by a dash (ISLEMNO 3
            ' with code X gives "3-X"). The bare code is kept as ISLEMKOD2.
            cmd.CommandText = "SELECT DISTINCT ISLEMNO,cast(ISLEMNO as varchar) +'-' + ISLEMKOD as ISLEMKOD,ISLEMKOD ISLEMKOD2 
            FROM " & MasterName & "..ISLEMTIP WHERE ISLEMKONU=1 ORDER BY ISLEMNO ASC"
            Dim da As New SqlClient.SqlDataAdapter(cmd)

            da.Fill(DtIslemtip)

            secislemcins.DataSource = DtIslemtip
            If Baglan.State = ConnectionState.Open Then Baglan.Close()

            ' The editor stores the numeric ISLEMNO while the user sees the combined text.
            secislemcins.ValueMember = "ISLEMNO"
            secislemcins.DisplayMember = "ISLEMKOD"

            Dim tipiDt As New DataTable
            tipiDt.Columns.Add("id", GetType(Integer))
            tipiDt.Columns.Add("name", GetType(String))

            ' Fixed card-type choices: the stored value is the id and the name is shown.
            tipiDt.Rows.Add(1, "1-Cari")
            tipiDt.Rows.Add(2, "2-Kasa")

            seckartipi.DataSource = tipiDt
            seckartipi.ValueMember = "id"
            seckartipi.DisplayMember = "name"


            Dim odendiDt As New DataTable
            odendiDt.Columns.Add("id", GetType(Integer))
            odendiDt.Columns.Add("name", GetType(String))

            odendiDt.Rows.Add(1, "1-Evet")
            odendiDt.Rows.Add(2, "2-Hayır")
            odendiDt.Rows.Add(3, "3-Iptal")

            ' The id column is hidden and the caption is set before binding, so the dropdown shows
            ' only the "n-text" choices.
            RepOdendimi.Columns("id").Visible = False
            RepOdendimi.Columns("name").Caption = "Seçim Yapınız ..."

            RepOdendimi.DataSource = odendiDt
            RepOdendimi.ValueMember = "id"
            RepOdendimi.DisplayMember = "name"


            ' The source lookup lists the Moduller enum. Its value was set by eski_banka_fisi or
            ' Yeni_banka_fisi, which every opener calls before Show.
            txtbanfiskaynak.Properties.DataSource = Cevir.EnumToDatatable(GetType(Moduller))
            txtbanfiskaynak.Properties.ValueMember = "ID"
            txtbanfiskaynak.Properties.DisplayMember = "NAME"

            Try
                ' The inner Try lets a failure loading the label captions report its error while
                ' the rest of Load still completes.
                BaslikGetir()
            Catch ex As Exception
                Msg.Hata(ex)
            End Try


            Bekle = False
        Catch ex As Exception
            Msg.Hata(ex)
        End Try


    End Sub

    Public Sub eski_banka_fisi(ByVal banfisrefno As String)
        Try
            ' Any result other than True from the change-permission check returns at once, leaving
            ' the form unchanged.
            If Yetki.Banka(ObredexCommon.Obredex.Yetki.Banka.BANKAFIS_DEGISTIR, True) = True Then
            Else
                Return
            End If

            txtdurum.Text = "Eski Fiş"
            If Baglan.State = ConnectionState.Open Then Baglan.Close()

            Baglan.Open()

            Dim Sqls As New SqlCommand
            Sqls.Connection = Baglan

            Sqls.CommandText = "SELECT TOP 1 *,(SELECT BANFTKOD FROM BANFISTIP WHERE BANFTNO=BANFISTIPI) AS BANFTKOD FROM " & SirketName & "..BANKAFIS WHERE BANFISREFNO=@BANFISREFNO"
            Sqls.Parameters.AddWithValue("@BANFISREFNO", banfisrefno)
            Dim drc As SqlDataReader = Sqls.ExecuteReader()
            If drc.Read = True Then

                ' BANFISTIPI is read as text and converted to Integer implicitly. A non-numeric
                ' value throws into the outer Catch.
                Dim fistipi As Integer = drc("BANFISTIPI").ToString.Trim

                txtbanfiskarkod.Visible = True
                txtbanfiskarad.Visible = True
                txtbanfiskod.Text = drc("BANFISHESKOD").ToString.Trim
                txtbanfisad.Text = drc("BANFISHESADI").ToString.Trim


                txtbanfiskarkod.Text = drc("BANFISHESKARSIKOD").ToString.Trim
                txtbanfiskarad.Text = drc("BANFISHESKARSIADI").ToString.Trim
                txtbanfisdovkod.Text = drc("BANFISDOVKOD").ToString.Trim
                txtbanfisdovkur.EditValue = drc("BANFISDOVKUR").ToString.Trim
                txtbanfisdovtur.Text = drc("BANFISDOVTUR").ToString.Trim


                ' A stored date of 01.01.1900 is shown as an empty editor, and any other date is
                ' shown as is. The same rule applies to each header date below.
                txtbanfisdovtar.EditValue = If(CDate(drc("BANFISDOVTAR")).ToString("dd.MM.yyyy") = "01.01.1900", "", CDate(drc("BANFISDOVTAR")))

                txtbanfisdovtutar.Text = drc("BANFISKARTDOVTOP").ToString.Trim
                txtbanfisevrakno1.Text = drc("BANFISEVRAKNO1").ToString.Trim
                txtbanfisevrakno2.Text = drc("BANFISEVRAKNO2").ToString.Trim
                txtbanfisevrakno3.Text = drc("BANFISEVRAKNO3").ToString.Trim
                txtbanfisaciklama1.Text = drc("BANFISACIKLAMA1").ToString.Trim
                txtbanfisaciklama2.Text = drc("BANFISACIKLAMA2").ToString.Trim
                txtbanfisaciklama3.Text = drc("BANFISACIKLAMA3").ToString.Trim
                txtbanfishazaciklama.Text = drc("BANFISHAZNOT").ToString.Trim
                txtbanfishazkod.Text = drc("BANFISHAZKOD").ToString.Trim
                txtbanfishaztar.EditValue = If(CDate(drc("BANFISHAZTAR").ToString).ToString("dd.MM.yyyy") = "01.01.1900", "", CDate(drc("BANFISHAZTAR")))

                txtbanfisisyeri.Text = drc("BANFISISYKOD").ToString.Trim

                txtbanfismasmer.Text = drc("BANFISMASMER").ToString.Trim

                txtbanfiskontoltar.EditValue = If(CDate(drc("BANFISKONTTAR").ToString).ToString("dd.MM.yyyy") = "01.01.1900", "", CDate(drc("BANFISKONTTAR")))

                txtbanfiskontrolaciklama.Text = drc("BANFISKONTNOT").ToString.Trim
                txtbanfiskontrolkod.Text = drc("BANFISKONTKOD").ToString.Trim
                txtbanfisonayaciklama.Text = drc("BANFISONAYNOT").ToString.Trim
                txtbanfisonaykod.Text = drc("BANFISONAYKOD").ToString.Trim

                txtbanfisonaytar.EditValue = If(CDate(drc("BANFISONAYTAR").ToString).ToString("dd.MM.yyyy") = "01.01.1900", "", CDate(drc("BANFISONAYTAR")))

                txtbanfisozkod1.Text = drc("BANFISOZKOD1").ToString.Trim
                txtbanfisozkod2.Text = drc("BANFISOZKOD2").ToString.Trim
                txtbanfisozkod3.Text = drc("BANFISOZKOD3").ToString.Trim
                txtbanfistar.EditValue = If(CDate(drc("BANFISTAR")).ToString("dd.MM.yyyy") = "01.01.1900", "", CDate(drc("BANFISTAR")))

                ' CInt throws on an empty BANFISKAYNAK, which ends loading through the outer
                ' Catch.
                txtbanfiskaynak.EditValue = CInt(drc("BANFISKAYNAK").ToString.Trim)
                txtfismuhrefno.Text = drc("BANFISMUHREFNO").ToString.Trim
                txtfissevno.Text = drc("BANFISSEVNO").ToString.Trim
                txtfistopcarrefno.Text = drc("BANFISTOPCARREFNO").ToString.Trim
                txtfistopkasrefno.Text = drc("BANFISTOPKASREFNO").ToString.Trim
                txtfistransrefno.Text = drc("BANFISTRNREFNO").ToString.Trim
                txtfistranstar.EditValue = If(CDate(drc("BANFISTRNTAR")).ToString("dd.MM.yyyy") = "01.01.1900", "", CDate(drc("BANFISTRNTAR")))

                If drc("BANFISTRNTIPI").ToString.Trim = "1" Then
                    txtfistransedildi.Checked = True
                Else
                    txtfistransedildi.Checked = False
                End If

                txtfiskarsirefno.Text = drc("BANFISKARREFNO").ToString.Trim

                ' The reader must be closed before Sqls is reused. Without MARS, a SqlConnection
                ' allows only one open reader, so the Fill below would fail.
                drc.Close()


                ' The type number read from the row picks the bank type settings, and these
                ' replace TipFis and TipGenel.
                Dim ManageFisTip As New ObredexCommon.Obredex.Data.Eta.Manage.ManageFisTip(Sqls, fistipi, Moduller.BANKA, MasterName)

                TipFis = ManageFisTip.ParamFisTip.Banka
                TipGenel = ManageFisTip.ParamFisTip.BankaGenel


                Text = "Banka Fiş (" & TipFis.BANFTKOD.ToString & ")(" & banfisrefno.Trim & ")"


                Dt.Rows.Clear()
                ' BANHARGCFLAG splits the amount into two columns. A row with flag 2 and
                ' BANHARTUTAR 500 gives BANHARBORC 0 and BANHARALACAK 500. Rows come in
                ' BANHARSIRANO order.
                Sqls.CommandText = "Select *,Case When BANHARGCFLAG=1 Then BANHARTUTAR Else 0 End BANHARBORC,Case When BANHARGCFLAG=2 Then BANHARTUTAR Else 0 End BANHARALACAK from 
" & SirketName & "..BANKAHAR WHERE BANHARREFNO=@BANHARREFNO ORDER BY BANHARSIRANO ASC"
                ' The earlier @BANFISREFNO parameter is still attached to Sqls, so the collection
                ' is cleared before the new one is added.
                Sqls.Parameters.Clear()
                Sqls.Parameters.AddWithValue("@BANHARREFNO", banfisrefno)
                Dim da As New SqlClient.SqlDataAdapter(Sqls)
                da.Fill(Dt)
                GridControl1.DataSource = Dt



                bankabakiye(txtbanfiskod.Text.Trim)
                If txtbanfiskarkod.Text.Trim <> "" Then
                    ' The counter-account balance is fetched only when a counter code was loaded.
                    Karsibankabakiye(txtbanfiskarkod.Text.Trim)
                End If

                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                ' Appends 51 empty rows (0 through 50 inclusive) after the loaded items, then
                ' focuses the first row.
                For i As Integer = 0 To 50
                    GridViewBankaFisKalemleri.AddNewRow()
                Next
                GridViewBankaFisKalemleri.FocusedRowHandle = 0

                txtbanfisrefno.Text = banfisrefno.Trim

                XtraTabControl1.SelectedTabPage = tabFisBilgileri
                Banka_alttoplam()
            Else

                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Msg.Mesaj("Fiş Bulunamadı ...", True)

            End If
            ' This also runs when no voucher was found. In that case FisTipi takes whatever TipFis
            ' held before the call.
            FisTipi = TipFis.BANFTNO
            Dim GridRestore As New SaveRestore(LayoutPath, KulKod)
            ' The layout is registered again with the loaded type number, because TipFis may have
            ' changed since Load registered it.
            GridRestore.EventObject(GridViewBankaFisKalemleri, Name & TipFis.BANFTNO)
            GizleGoster()
            Bekle = False
            txtbanfiskod.Focus()
        Catch ex As Exception
            ' The connection is closed on failure too, so the next open starts from a closed
            ' state.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Blanks the three date columns when the value is DBNull, Nothing or any date in year 1900
    ''' (15.03.1900 shows blank too). Unlike the header, the whole year is checked, not only
    ''' 01.01.1900. Other values are shown unchanged.
    ''' </summary>
    Private Sub GridViewBankaFisKalemleri_CustomColumnDisplayText(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GridViewBankaFisKalemleri.CustomColumnDisplayText
        Try
            If e.Column.FieldName = "BANHARVALORTAR" Then
                e.DisplayText = If((IsDBNull(e.Value) Or e.Value Is Nothing), "", If(CDate(e.Value).Year = 1900, "", e.Value))
            ElseIf e.Column.FieldName = "BANHARVADETAR" Then
                e.DisplayText = If((IsDBNull(e.Value) Or e.Value Is Nothing), "", If(CDate(e.Value).Year = 1900, "", e.Value))
            ElseIf e.Column.FieldName = "BANHARTAR" Then
                e.DisplayText = If((IsDBNull(e.Value) Or e.Value Is Nothing), "", If(CDate(e.Value).Year = 1900, "", e.Value))
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reads the BANKA module's field titles twice on one Titles object: first the code titles for
    ''' the three special-code labels, then the description titles for the three description labels.
    ''' </summary>
    Public Sub BaslikGetir()
        Try
            Dim CmpTitle As New Data.Eta.Titles(Command, Moduller.BANKA)
            Dim Cmp As Data.Eta.Titles.IResult = CmpTitle.Islem(Data.Eta.Titles.Type.Kod)
            lblozkod1.Text = Cmp.Saha1
            lblozkod2.Text = Cmp.Saha2
            lblozkod3.Text = Cmp.Saha3
            Cmp = CmpTitle.Islem(Data.Eta.Titles.Type.Aciklama)
            lblAciklama1.Text = Cmp.Saha1
            lblAciklama2.Text = Cmp.Saha2
            lblAciklama3.Text = Cmp.Saha3

        Catch ex As Exception
            ' Reports the error and leaves the labels as they were, so a caller such as Load
            ' carries on.
            Msg.Hata(ex)
        End Try
    End Sub

End Class
