' Lists bank vouchers from BANKAFIS in a master grid and shows the lines (BANKAHAR rows) of the
' focused voucher in a detail grid. Load prepares layouts and lookup sources, then getir fills the
' master grid, and each change of the focused row reloads the detail grid for that row's REFNO.
' Both queries reuse the shared Command object, so each one replaces the other's CommandText
' before it runs. In dialog mode a double-click or Enter copies the focused row into an IResult in
' Result and closes with OK. Otherwise the same gesture opens FrmBankaFis on that voucher, and
' toolbar buttons create, print, export or refresh.
Imports DevExpress.XtraGrid.Views.Base
Imports ObredexCommon
Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex
Imports System.Data.SqlClient
Public Class FrmListBankaFis
    Dim Msg As New Obredex.Editors.Messages
    ''' <summary>
    ''' Filled only in dialog mode. Each selection appends one entry and nothing clears the list, so
    ''' a caller that shows the form once and reads Result(0) gets the chosen row.
    ''' </summary>
    Public Result As New List(Of IResult)
    ''' <summary>
    ''' Set once by the constructor. It hides Bar1 on load and decides whether a double-click
    ''' returns the row or opens the voucher editor.
    ''' </summary>
    Dim FormDialog As Boolean = False
    ''' <summary>
    ''' Permission checks in getir and btnSeciliBankayaYeniFis go through this object, each with a
    ''' different permission constant.
    ''' </summary>
    Private Yetki As New Obredex.Yetki.Controls(KulInfo.KULYETKIKOD, Command)
    Dim Baglan As New SqlConnection(Command.Connection.ConnectionString)
    Private Kisit As New Obredex.Kisit.Controls(KulInfo.KULKISITKOD, Command)
    Dim Cevir As New Obredex.Convert
    Sub New(ByVal _FormDialog As Boolean)
        InitializeComponent()
        Me.FormDialog = _FormDialog
    End Sub

    Private Sub FrmListBankaFis_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Try
            ' Column layouts of both grid views and the splitter position are saved and restored
            ' per user (KulKod), keyed by this form's name.
            Dim layout As New Obredex.Editors.SaveRestore(LayoutPath, KulKod)
            layout.EventObject(Me.gridViewFisListesi, Me.Name)
            layout.EventObject(Me.GridViewKalemListesi, Me.Name)
            layout.EventObject(Me.SplitContainerControl1, Me.Name)

            Dim grid As New Views.Grid(Me.gridViewFisListesi)
            grid.ListeAyar(50, True)

            Dim grid2 As New Views.Grid(Me.GridViewKalemListesi)
            grid2.ListeAyar(50, True)

            If FormDialog Then
                Me.Bar1.Visible = False
            End If

            ' Enum values become a table with ID and NAME columns, so lookup editors bound to
            ' these sources show the name for a stored numeric value.
            seckaynak.DataSource = Cevir.EnumToDatatable(GetType(Enums.Moduller))
            seckaynak.ValueMember = "ID"
            seckaynak.DisplayMember = "NAME"

            secGCFLAGMuh.DataSource = Cevir.EnumToDatatable(GetType(Enums.Eta.GcflagMuh))
            secGCFLAGMuh.ValueMember = "ID"
            secGCFLAGMuh.DisplayMember = "NAME"

            ' All steps share one Try, so if getir or an earlier step throws, the captions and the
            ' user lookup are not set up.
            getir()

            BaslikGetir()
            KullaniciGetir()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


    Public Sub BaslikGetir()
        Try
            ' The same Titles object is queried twice: the Ozel result supplies the three
            ' special-code captions and the Aciklama result the three description captions.
            Dim Baslik As New Obredex.Data.Eta.Titles(Islemler.Command, Obredex.Enums.Moduller.Banka)
            Dim _Retur As Data.Eta.Titles.IResult = Baslik.Islem(Data.Eta.Titles.Type.Ozel)

            'FIŞ ÜST BAŞLIKLAR
            Me.colBANFISOZKOD1.Caption = _Retur.Saha1
            Me.colBANFISOZKOD2.Caption = _Retur.Saha2
            Me.colBANFISOZKOD3.Caption = _Retur.Saha3

            'FIŞ ÜST AÇIKLAMA BAŞLIKLARI
            _Retur = Baslik.Islem(Data.Eta.Titles.Type.Aciklama)
            Me.colBANFISACIKLAMA1.Caption = _Retur.Saha1
            Me.colBANFISACIKLAMA2.Caption = _Retur.Saha2
            Me.colBANFISACIKLAMA3.Caption = _Retur.Saha3

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Public Sub KullaniciGetir()
        Try
            ' DtKullanicilar maps KULKOD values to KULADI, so a column bound to this lookup shows
            ' user names instead of codes.
            secKullanici.DataSource = DtKullanicilar
            secKullanici.ValueMember = "KULKOD"
            secKullanici.DisplayMember = "KULADI"

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl1.DoubleClick
        Try
            ' Negative handles mean no data row is focused, for example group rows or an empty
            ' grid, so nothing is returned or opened.
            If gridViewFisListesi.FocusedRowHandle >= 0 Then
                Dim SatirCurrent As DataRow = gridViewFisListesi.GetDataRow(gridViewFisListesi.FocusedRowHandle)


                ' The REFNO text is converted implicitly to Integer; a non-numeric value throws
                ' and is reported by Msg.Hata.
                Dim RefNo As Integer = SatirCurrent("REFNO").ToString
                If FormDialog Then
                    Dim Secilen As New IResult
                    Secilen.Tarih = SatirCurrent("BANFISTAR")
                    Secilen.FisTip = SatirCurrent("FISTIPI").ToString
                    ' These typed properties need non-null columns. FISTIPI and BANFTNO come from
                    ' a LEFT JOIN, so a voucher whose type has no row gets an empty type and 0.
                    Secilen.FisTipKod = If(IsDBNull(SatirCurrent("BANFTNO")), 0, SatirCurrent("BANFTNO"))
                    Secilen.BankKod = SatirCurrent("BANFISHESKOD")
                    Secilen.BankAd = SatirCurrent("BANFISHESADI")
                    Secilen.EvrakNo1 = SatirCurrent("BANFISEVRAKNO1")
                    Secilen.RefNo = RefNo
                    Secilen.BorcTop = SatirCurrent("BANFISBORCTOP")
                    Secilen.AlacakTop = SatirCurrent("BANFISALACAKTOP")
                    Secilen.DovizBorc = SatirCurrent("BANFISDOVBORCTOP")
                    Secilen.DovizAlacak = SatirCurrent("BANFISDOVALACAKTOP")
                    Secilen.Kaynak = SatirCurrent("BANFISKAYNAK")
                    Secilen.KarsiFisRef = SatirCurrent("BANFISKARREFNO")
                    Secilen.IsyeriKod = SatirCurrent("BANFISISYKOD")
                    Result.Add(Secilen)
                    ' Setting DialogResult on a modally shown form closes it and returns OK to the
                    ' caller, which then reads Result.
                    Me.DialogResult = DialogResult.OK
                Else
                    ' Not a dialog: the voucher is loaded by its reference number and edited in a
                    ' modal window.
                    Dim Frm As New FrmBankaFis
                    Frm.eski_banka_fisi(RefNo)
                    Frm.ShowDialog()

                End If

            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub GridControl1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        Try
            ' Enter reuses the double-click path, so keyboard and mouse selection behave the same;
            ' Escape closes the form.
            If e.KeyCode = Keys.Enter Then
                GridControl1_DoubleClick(sender, e)
            End If

            If e.KeyCode = Keys.Escape Then
                Me.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub
    Public Sub getir()
        Try
            ' Without the BANTUM0 permission the method returns before querying, leaving the grid
            ' as it was.
            If Me.Yetki.Banka(Obredex.Yetki.Banka.BANTUM0, True) = True Then

            Else
                Exit Sub
            End If

            ' Appended after WHERE 1=1, so added conditions can begin with AND; it stays empty
            ' here, so every voucher row is listed.
            Dim where As String = ""

            ' LEFT JOINs keep vouchers that have no type row or no log row. SIRKETLOG rows match
            ' on reference number plus fixed log type, subject and module values. When no log row
            ' exists, ISNULL turns the date columns into SQL Server's conversion of '' to
            ' datetime, which is 1900-01-01. CustomColumnDisplayText then hides these dates. Rows
            ' are sorted newest date first, then by BANFISKAYONC and reference number, both
            ' descending.
            Command.CommandText = _
            "Select " & vbNewLine & _
            "            ISNULL(T3.SIRLOGILKKULKOD,'') AS EKLEYEN," & vbNewLine & _
            "            ISNULL(T3.SIRLOGILKTAR,'') AS EKLEMETARIHI," & vbNewLine & _
            "            ISNULL(T3.SIRLOGSONKULKOD,'') AS GUNCELLEYEN," & vbNewLine & _
            "            ISNULL(T3.SIRLOGSONTAR,'') AS GUNCELLEMETARIHI," & vbNewLine & _
            "            BANKAFIS.BANFISTAR," & vbNewLine & _
            "            BANFISTIP.BANFTKOD AS FISTIPI ," & vbNewLine & _
            "            BANFISTIP.BANFTNO AS BANFTNO ," & vbNewLine & _
            "            BANKAFIS.BANFISHESKOD,BANKAFIS.BANFISHESADI," & vbNewLine & _
            "            BANKAFIS.BANFISEVRAKNO1,BANKAFIS.BANFISREFNO as REFNO," & vbNewLine & _
            "            BANKAFIS.BANFISBORCTOP,BANKAFIS.BANFISALACAKTOP," & vbNewLine & _
            "            BANKAFIS.BANFISDOVBORCTOP,BANKAFIS.BANFISDOVALACAKTOP," & vbNewLine & _
            "            BANKAFIS.BANFISKAYNAK,BANKAFIS.BANFISKARREFNO," & vbNewLine & _
            "            BANKAFIS.BANFISISYKOD ," & vbNewLine & _
            vbTab & vbTab & "    BANKAFIS.BANFISHAZNOT," & vbNewLine & _
            vbTab & vbTab & vbTab & "BANKAFIS.BANFISHAZKOD," & vbNewLine & _
            vbTab & vbTab & vbTab & "BANKAFIS.BANFISHAZTAR," & vbNewLine & _
            vbTab & vbTab & vbTab & "BANKAFIS.BANFISKONTKOD," & vbNewLine & _
            vbTab & vbTab & vbTab & "BANKAFIS.BANFISKONTTAR," & vbNewLine & _
            vbTab & vbTab & vbTab & "BANKAFIS.BANFISKONTNOT," & vbNewLine & _
            vbTab & vbTab & vbTab & "BANKAFIS.BANFISONAYKOD," & vbNewLine & _
            vbTab & vbTab & vbTab & "BANKAFIS.BANFISONAYNOT," & vbNewLine & _
            vbTab & vbTab & vbTab & "BANKAFIS.BANFISONAYTAR," & vbNewLine & _
            "            BANKAFIS.BANFISOZKOD1," & vbNewLine & _
            "            BANKAFIS.BANFISOZKOD2," & vbNewLine & _
            "            BANKAFIS.BANFISOZKOD3," & vbNewLine & _
            "            BANKAFIS.BANFISACIKLAMA1," & vbNewLine & _
            "            BANKAFIS.BANFISACIKLAMA2," & vbNewLine & _
            "            BANKAFIS.BANFISACIKLAMA3" & vbNewLine & _
            "            From " & SirketName & "..BANKAFIS WITH(NOLOCK)  " & vbNewLine & _
            "            LEFT JOIN " & SirketName & "..BANFISTIP WITH (NOLOCK) On (BANKAFIS.BANFISTIPI=BANFISTIP.BANFTNO)" & vbNewLine & _
            "            LEFT JOIN " & SirketName & "..SIRKETLOG T3 WITH(NOLOCK) ON(SIRLOGKYTTIPI='" & Enums.Log.Tip.Mizan & "' AND SIRLOGKONU='" & Enums.Log.Tip.FisLog & "' AND BANKAFIS.BANFISREFNO=T3.SIRLOGKYTREFNO AND T3.SIRLOGMODUL='" & Enums.Moduller.Banka & "')" & vbNewLine & _
            "            WHERE 1=1 " & where & _
            " Order by BANKAFIS.BANFISTAR Desc,BANKAFIS.BANFISKAYONC Desc,BANKAFIS.BANFISREFNO Desc"
            ' Runs the shared Command and binds the result to GridControl1, replacing any earlier
            ' rows.
            Data.DataFill.View(Command, GridControl1)

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


    Private Sub txtfisisyeri_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            getir()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub gridViewFisListesi_FocusedRowObjectChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowObjectChangedEventArgs) Handles gridViewFisListesi.FocusedRowObjectChanged
        Try
            If gridViewFisListesi.FocusedRowHandle >= 0 Then
                ' The line type number is padded to two digits and joined to its code, so 5 with
                ' code X gives 05-X and 12 gives 12-X. BANHARGCFLAG 1 moves the amount to BORC and
                ' 2 moves it to ALACAK; any other flag yields 0 in both, and the foreign-currency
                ' amounts are split the same way. BANHARKARTIP 1 and 2 get labels and every other
                ' value shows '- Boş -'. Lines follow BANHARSIRANO order.
                Command.CommandText = "SELECT CASE WHEN LEN(BANHARISTIPNO)=1 THEN '0' ELSE '' END +CAST(BANHARISTIPNO AS VARCHAR)+'-'+BANHARISTIPKOD AS BANHARISTIPKOD,
BANHAREVRAKNO,  BANHARACIKLAMA,

BANHARTUTAR,
BANHARGCFLAG,
BANHARDOVTUTAR,

case when BANHARGCFLAG=1 then BANHARTUTAR ELSE 0 END BORC,
case when BANHARGCFLAG=2 then BANHARTUTAR ELSE 0 END ALACAK,


BANHARDOVKOD,  BANHARDOVTUR,case when BANHARGCFLAG=1 then BANHARDOVTUTAR ELSE 0 END DOVBORC,
case when BANHARGCFLAG=2 then BANHARDOVTUTAR ELSE 0 END DOVALACAK,BANHARKARKOD,BANHARKARUNVAN,case  BANHARKARTIP WHEN 1 THEN '1-Cari Kart' WHEN 2 THEN '2-Kasa Kartı' else '- Boş -' end   BANHARKARTIP2
FROM " & SirketName & "..BANKAHAR WITH(NOLOCK) WHERE  BANHARREFNO='" & CInt(gridViewFisListesi.GetFocusedRowCellValue("REFNO")) & "' ORDER BY BANHARSIRANO ASC"
                Data.DataFill.View(Command, GridControl2)
            Else
                ' With no data row focused, or after any error while loading, the detail grid is
                ' cleared rather than left showing another voucher's lines.
                GridControl2.DataSource = ""
            End If
        Catch ex As Exception
            GridControl2.DataSource = ""
        End Try
    End Sub
    Private Sub btnYeniBankaFis_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeniBankaFis.ItemClick
        Try
            ' A voucher type must be picked first; only when that list returns OK does the first
            ' selected type's FisTipNo start a new voucher.
            Dim Frm As New FrmBankaFisTipList()

            If Frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim FisTipNo = Frm.Result(0).FisTipNo
                Dim FrmNew As New FrmBankaFis

                FrmNew.Yeni_banka_fisi(FisTipNo)


                FrmNew.ShowDialog()

            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnDuzenle_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDuzenle.ItemClick
        Try
            GridControl1_DoubleClick(sender, e)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnFisListesiDisaVer_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFisListesiDisaVer.ItemClick
        Try
            ' Exports the master grid view as it is currently laid out, with the given title.
            Dim frm As New ObredexForms.FrmExport(Me.gridViewFisListesi, "Banka Fiş Listesi")
            frm.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub btnKapat_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnYenile_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYenile.ItemClick
        Try
            getir()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnYazdir_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYazdir.ItemClick
        Try
            If gridViewFisListesi.FocusedRowHandle >= 0 Then
                ' Opens the print design list for the Banka module, passing the focused voucher's
                ' reference number as trimmed text.
                Dim Frm As New ObredexForms.FrmListDizaynTip(Enums.Design.Moduller.Banka, Me.gridViewFisListesi.GetFocusedRowCellValue("REFNO").ToString.Trim, "", "")
                Frm.ShowDialog()
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            ' Exports the detail grid, so the output holds only the focused voucher's lines.
            Dim frm As New ObredexForms.FrmExport(Me.GridViewKalemListesi, "Banka Fiş Kalem Listesi")
            frm.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub gridViewFisListesi_CustomColumnDisplayText(sender As Object, e As CustomColumnDisplayTextEventArgs) Handles gridViewFisListesi.CustomColumnDisplayText
        Try
            If e.Column.FieldName = "EKLEMETARIHI" Then
                ' Missing log dates arrive as 1900-01-01 from the ISNULL defaults in getir, so any
                ' date in year 1900 is shown blank. A date of 2023-05-04 keeps its normal text.
                ' The same rule applies to the voucher, HAZ, KONT and ONAY date columns.
                e.DisplayText = If(IsDBNull(e.Value) Or e.Value Is Nothing, "", If(CDate(e.Value).Year = 1900, "", e.Value))
            ElseIf e.Column.FieldName = "GUNCELLEMETARIHI" Then
                e.DisplayText = If(IsDBNull(e.Value) Or e.Value Is Nothing, "", If(CDate(e.Value).Year = 1900, "", e.Value))
            ElseIf e.Column.FieldName = "BANFISTAR" Then
                e.DisplayText = If(IsDBNull(e.Value) Or e.Value Is Nothing, "", If(CDate(e.Value).Year = 1900, "", e.Value))
            ElseIf e.Column.FieldName = "BANFISHAZTAR" Then
                e.DisplayText = If(IsDBNull(e.Value) Or e.Value Is Nothing, "", If(CDate(e.Value).Year = 1900, "", e.Value))
            ElseIf e.Column.FieldName = "BANFISKONTTAR" Then
                e.DisplayText = If(IsDBNull(e.Value) Or e.Value Is Nothing, "", If(CDate(e.Value).Year = 1900, "", e.Value))
            ElseIf e.Column.FieldName = "BANFISONAYTAR" Then
                e.DisplayText = If(IsDBNull(e.Value) Or e.Value Is Nothing, "", If(CDate(e.Value).Year = 1900, "", e.Value))
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnSeciliBankayaYeniFis_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSeciliBankayaYeniFis.ItemClick
        Try
            ' Creating a voucher for the focused bank requires BANTUMK, a different permission
            ' from the one that gates the listing.
            If Me.Yetki.Banka(Obredex.Yetki.Banka.BANTUMK, True) = True Then

            Else
                Exit Sub
            End If

            If gridViewFisListesi.FocusedRowHandle >= 0 Then
                ' ToString on a DBNull value gives an empty string, so a row with a null or empty
                ' bank code ends the action without opening anything.
                Dim SeciliBankaKod As String = gridViewFisListesi.GetFocusedRowCellValue("BANFISHESKOD").ToString()
                If SeciliBankaKod <> "" Then
                    Dim Frm As New FrmBankaFisTipList()
                    If Frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Dim FrmNew As New FrmBankaFis
                        ' The new voucher gets the chosen type first, then the focused bank
                        ' account is filled in through BankaGetirFinans.
                        FrmNew.Yeni_banka_fisi(Frm.Result(0).FisTipNo)
                        FrmNew.BankaGetirFinans(SeciliBankaKod, "bankafis")
                        ' Shown modeless, unlike the other editors opened here, so the list stays
                        ' usable while the voucher is edited.
                        FrmNew.Show()
                    End If
                End If
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    Private Sub btnYeniBankaHesabı_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeniBankaHesabı.ItemClick
        Try
            Dim Frm As New FrmBankaHesap
            ' Opens the bank account card in new-record mode as a modal window.
            Frm.yeni_bankakarti()
            Frm.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Holds the focused row's values returned in dialog mode. FisTipKod is 0 when the voucher has
    ''' no matching type row, because of the LEFT JOIN in getir.
    ''' </summary>
    Public Class IResult
        Property Tarih As Date
        Property FisTip As String
        Property FisTipKod As Integer
        Property BankKod As String
        Property BankAd As String
        Property EvrakNo1 As String
        Property RefNo As Integer
        Property BorcTop As Decimal
        Property AlacakTop As Decimal
        Property DovizBorc As Decimal
        Property DovizAlacak As Decimal
        Property Kaynak As Integer
        Property KarsiFisRef As Integer
        Property IsyeriKod As String
    End Class
End Class
