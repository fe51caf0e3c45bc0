' A bank account list form that fills a grid from one SQL query and filters it as the user types
' in txtAra. On load it sets toolbar visibility, restores the saved grid layout, sets the
' special-code and description column captions, loads the rows and binds the user lookup.
' Double-click, Enter and the edit button share one handler. In dialog mode that handler adds the
' focused row to Result and closes with OK; otherwise it opens the account card modally. Key
' handlers move focus between the search box and the grid and wrap the grid at its ends.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports System.Drawing.Drawing2D

Imports ObredexCommon.Obredex.Enums
Imports ObredexCommon.Obredex.Yetki
Imports ObredexCommon.Obredex.Kisit

Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex.Data
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Views
Imports System.Data.SqlClient
Imports ObredexForms

Public Class FrmListBankHesap

    ''' <summary>
    ''' Holds the fields of one chosen row that a caller reads from Result once the form closes in
    ''' dialog mode.
    ''' </summary>
    Public Class IResult
        Public Property BanKod As String
        Public Property BanAdi As String
        Public Property Bakiye As Decimal

        Public Property BankHesKod As String
        Public Property BankHesAd As String
        Public Property BankHesSubKod As String
        Public Property BankHesSubAdi As String
    End Class
    ''' <summary>
    ''' Filled only in dialog mode, one entry per double-click or Enter on a data row, and never
    ''' cleared by this form.
    ''' </summary>
    Public Result As New List(Of IResult)

    ''' <summary>
    ''' Set once by the constructor and read at load and on row selection to choose between picker
    ''' behaviour and normal list behaviour.
    ''' </summary>
    Dim FormDialog As Boolean = False


    Dim Msg As New Messages
    Dim Yetki As ObredexCommon.Obredex.Yetki.Controls = New ObredexCommon.Obredex.Yetki.Controls(KulInfo.KULYETKIKOD, Command)
    Dim Kisit As New ObredexCommon.Obredex.Kisit.Controls(KulInfo.KULKISITKOD, Command)
    Dim Baglan As New System.Data.SqlClient.SqlConnection(Command.Connection.ConnectionString)
    Public Sub New(ByVal _FormDialog As Boolean)
        InitializeComponent()
        FormDialog = _FormDialog
    End Sub
    Private Sub FrmListBankHesap_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try

            ' Bar2 is hidden in dialog mode, so the new, edit and export toolbar items cannot be
            ' used when the form serves as a picker.
            If FormDialog = True Then
                Bar2.Visible = False
            Else
                Bar2.Visible = True
            End If

            ' The layout is hooked up before the grid settings and data load, so the saved layout
            ' for this form name is applied to the view that is about to be filled.
            Dim layout As New SaveRestore(LayoutPath, KulKod)
            layout.EventObject(GridViewBankHesapListesi, Me.Name)

            Dim _gridView As New Grid(GridViewBankHesapListesi)
            _gridView.ListeAyar(50, True)
            ' Captions are set before List so the grid already shows its final headers when the
            ' rows arrive.
            BaslikGetir()
            List()
            KullaniciGetir()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Binds the lookup to the shared user table, storing KULKOD and showing KULADI.
    ''' </summary>
    Sub KullaniciGetir()
        Try

            secKullanici.DataSource = DtKullanicilar
            secKullanici.ValueMember = "KULKOD"
            secKullanici.DisplayMember = "KULADI"

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Public Sub BaslikGetir()
        Try
            ' Titles for the bank account module are read twice, first for the five special-code
            ' columns and then for the five description columns, each mapped in order from Saha1
            ' to Saha5.
            Dim _titles As New Eta.Titles(Command, Moduller.BankaHesabi)
            Dim captions = _titles.Islem(Eta.Titles.Type.OzelKodlar)
            colBANHESOZKOD1.Caption = captions.Saha1
            colBANHESOZKOD2.Caption = captions.Saha2
            colBANHESOZKOD3.Caption = captions.Saha3
            colBANHESOZKOD4.Caption = captions.Saha4
            colBANHESOZKOD5.Caption = captions.Saha5


            captions = _titles.Islem(Eta.Titles.Type.Aciklamalar)
            colBANHESACIK1.Caption = captions.Saha1
            colBANHESACIK2.Caption = captions.Saha2
            colBANHESACIK3.Caption = captions.Saha3
            colBANHESACIK4.Caption = captions.Saha4
            colBANHESACIK5.Caption = captions.Saha5
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the query from the current search text and refills the grid. It runs on load, on
    ''' every text change and on refresh, so each keystroke triggers a round trip.
    ''' </summary>
    Public Sub List()

        Try
            ' When Yetki.Banka returns False the method returns early, and the grid keeps whatever
            ' it last showed.
            If Not Yetki.Banka(ObredexCommon.Obredex.Yetki.Banka.BankaHesaplari, True) Then Return

            ' Where stays empty, so only the search condition below narrows the rows.
            Dim Where As String = ""

            ' DOVIZBAKIYE is the sum of BANHESBORC minus the sum of BANHESALACAK over rows with
            ' BANHESRAKTIP=2, and it is 0 when an account has none. The bank and branch names are
            ' looked up in the master database and are empty when not found. For the search,
            ' quotes are doubled and each * becomes %, so "AB*TL" becomes LIKE '%AB%TL%' on "code
            ' name".
            Command.CommandText = "SELECT " &
            "            ISNULL(T2.SIRLOGILKKULKOD,'') AS EKLEYEN," &
            "            ISNULL(T2.SIRLOGILKTAR,'') AS EKLEMETARIHI," &
            "            ISNULL(T2.SIRLOGSONKULKOD,'') AS GUNCELLEYEN," &
            "            ISNULL(T2.SIRLOGSONTAR,'') AS GUNCELLEMETARIHI," &
            "            BH.BANHESKOD AS KOD,BANHESADI AS ADI,BANHESBAKIYE AS BAKIYE," &
            "            ISNULL(DOVIZ.DOVIZBAKIYE,0) AS DOVIZBAKIYE,BANHESBANKOD," &
            "            BANHESOZKOD1," &
            "            BANHESOZKOD2," &
            "            BANHESOZKOD3," &
            "            BANHESOZKOD4," &
            "            BANHESOZKOD5," &
            "            BANHESACIK1," &
            "            BANHESACIK2," &
            "            BANHESACIK3," &
            "            BANHESACIK4," &
            "            BANHESACIK5," &
            "            ISNULL((SELECT top 1 BANKADI FROM " & MasterName & "..BANKTAN WHERE BANKNO=BANHESBANKOD COLLATE Turkish_CI_AS),'') as BANKADI,BANHESSUBKOD," &
            "            ISNULL((SELECT top 1 BANSUBADI FROM " & MasterName & "..BANKSUBETAN WHERE BANSUBBANKANO=BANHESBANKOD " &
            "            COLLATE Turkish_CI_AS AND BANSUBNO=BANHESSUBKOD COLLATE Turkish_CI_AS),'') as BANSUBADI FROM " & SirketName & "..BANKHESAP BH WITH(NOLOCK)" &
            "            LEFT JOIN (" &
            "                SELECT BANHESKOD," &
            "                       ISNULL(SUM(BANHESBORC),0)-ISNULL(SUM(BANHESALACAK),0) AS DOVIZBAKIYE" &
            "                FROM " & SirketName & "..BANKHESMIZDEGER WITH(NOLOCK)" &
            "                WHERE BANHESRAKTIP=2" &
            "                GROUP BY BANHESKOD" &
            "            ) DOVIZ ON BH.BANHESKOD=DOVIZ.BANHESKOD" &
            "            LEFT JOIN " & SirketName & "..SIRKETLOG T2 WITH(NOLOCK) ON(SIRLOGKYTTIPI='" & Log.T2 & "' AND SIRLOGKONU='" & Log.DegerAtama & "' AND BH.BANHESKOD=T2.SIRLOGKYTKODU AND T2.SIRLOGMODUL='" & Moduller.BankaHesabi & "')" &
            "            WHERE 1=1 " & Where & " AND (BH.BANHESKOD+' '+BANHESADI) LIKE '%' + '" & Replace(Replace(txtAra.Text.Trim, "'", "''"), "*", "%") & "' +'%'"

            ' Runs the query held in Command and binds the result to GridControl1.
            ObredexCommon.Obredex.Data.DataFill.View(Command, GridControl1)

        Catch ex As Exception
            ' Errors go back to the caller: Load and refresh show them, while the text-change
            ' handler discards them.
            Throw ex
        End Try

    End Sub
    ''' <summary>
    ''' Opens the export dialog for the grid, labelled with the form name. Any error is discarded.
    ''' </summary>
    Private Sub GroupControl2_CustomButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl2.CustomButtonClick
        Try
            Dim frm As New FrmExport(GridViewBankHesapListesi, Me.Name)
            frm.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        'Banka Hesap Kartı Göstersin
        Try

            ' Negative handles, which include the no-focus case, are ignored, so a double-click
            ' that hits no data row does nothing.
            If GridViewBankHesapListesi.FocusedRowHandle >= 0 Then
                Dim row As DataRow = GridViewBankHesapListesi.GetDataRow(GridViewBankHesapListesi.FocusedRowHandle)

                ' KOD is the account code selected as BANHESKOD in the query.
                Dim Kod As String = row("KOD")

                If FormDialog Then
                    ' The values are read straight from the row. The ISNULL wrappers in the query
                    ' make the bank and branch names empty strings rather than DBNull.
                    Result.Add(New IResult() With {
                                   .BanKod = Kod,
                                   .BanAdi = row("ADI"),
                                   .Bakiye = row("BAKIYE"),
                                   .BankHesKod = row("BANHESBANKOD"),
                                   .BankHesAd = row("BANKADI"),
                                   .BankHesSubKod = row("BANHESSUBKOD"),
                                   .BankHesSubAdi = row("BANSUBADI")
                               })
                    ' Setting DialogResult closes a form shown with ShowDialog and returns OK to
                    ' the caller.
                    DialogResult = DialogResult.OK
                Else

                    ' The card is loaded with the existing code and shown modally, then disposed
                    ' once it closes. The list is not refilled afterwards.
                    Dim Form As New FrmBankaHesap
                    Form.eski_bankakarti(Kod)
                    Form.ShowDialog()
                    Form.Dispose()
                End If

            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try


    End Sub
    ''' <summary>
    ''' Makes the grid wrap around: Up on the first row jumps to the last, and Down or PageDown on
    ''' the last row jumps to the first. PageUp on the first row returns to the search box.
    ''' </summary>
    Private Sub GridControl1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown

        Try

            If e.KeyCode = Keys.Up Then

                If GridViewBankHesapListesi.FocusedRowHandle = 0 Then
                    GridViewBankHesapListesi.FocusedRowHandle = GridViewBankHesapListesi.DataRowCount - 1
                End If

            ElseIf e.KeyCode = Keys.Prior Then
                If GridViewBankHesapListesi.FocusedRowHandle = 0 Then txtAra.Focus()
            ElseIf (e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown) And GridViewBankHesapListesi.FocusedRowHandle = GridViewBankHesapListesi.DataRowCount - 1 Then
                GridViewBankHesapListesi.FocusedRowHandle = 0
            ElseIf e.KeyCode = Keys.Enter Then
                ' Enter reuses the double-click path, so it selects or opens the focused row.
                GridControl1_DoubleClick(sender, e)
            ElseIf e.KeyCode = Keys.Escape Then
                Close()
            ElseIf Not e.KeyCode = Keys.Down And Not e.KeyCode = Keys.PageDown And Not e.KeyCode = Keys.Up And Not e.KeyCode = Keys.Prior And Not e.KeyCode = Keys.Enter Then
                txtAra.Focus()
            End If

        Catch ex As Exception

        End Try


    End Sub
    ''' <summary>
    ''' The first button shows a delete icon while there is search text and the default glyph when
    ''' there is none, and then the list is refilled.
    ''' </summary>
    Private Sub txtAra_TextChanged(sender As Object, e As EventArgs) Handles txtAra.TextChanged
        Try
            If txtAra.Text.Trim = "" Then
                txtAra.Properties.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph
            Else
                txtAra.Properties.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete
            End If
            List()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub txtAra_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAra.KeyDown
        Try


            ' Down or PageDown hands focus to the grid so the keyboard can move from searching to
            ' choosing.
            If e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Down Then GridViewBankHesapListesi.Focus()

        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnKapat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Try


            Close()

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' The new card opens without blocking, so this list does not refresh on its own when the card
    ''' is saved.
    ''' </summary>
    Private Sub btnYeni_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeni.ItemClick
        Try
            Dim Form As New FrmBankaHesap
            Form.yeni_bankakarti()
            Form.Show()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Editing runs the same path as a double-click on the focused row.
    ''' </summary>
    Private Sub btnDuzenle_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDuzenle.ItemClick
        Try
            GridControl1_DoubleClick(sender, e)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub btnYenile_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYenile.ItemClick
        Try
            List()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Same export dialog as the group button, but labelled with a fixed title instead of the form
    ''' name.
    ''' </summary>
    Private Sub btnDisaVer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDisaVer.ItemClick
        Try
            Dim frm As New FrmExport(GridViewBankHesapListesi, "Banka Hesap Listesi")
            frm.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub
End Class
