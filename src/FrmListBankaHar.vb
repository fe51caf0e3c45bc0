' Lists bank movement rows, joined with their bank slip headers, in a grid and opens slips from
' them. On load the grid layout is restored, Liste fills the grid, and enum lookups are bound.
' Double-click, Enter and the edit button all run one handler. In dialog mode it records the
' focused row's reference number in Result and returns OK; otherwise it opens that slip modally.
' Both new-slip buttons first ask for a slip type through a type-picker dialog.
Imports ObredexCommon
Imports ObredexCommon.Obredex
Imports ObredexForms
Imports ObredexMuhasebeForms
Imports ObredexKasaForms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid

Public Class FrmListBankaHar
    Public Class IResult
        Public Property FisRefNo As Integer
    End Class
    ''' <summary>
    ''' Filled only when the form runs in dialog mode, with one entry added per activated row;
    ''' callers read it after the form returns OK.
    ''' </summary>
    Public Result As New List(Of IResult)
    Dim FormDialog As Boolean = False
    Dim Cevir As New Obredex.Convert
    Dim Msg As New Obredex.Editors.Messages
    Dim Yetki As New Obredex.Yetki.Controls(Islemler.KulInfo.KULYETKIKOD, Islemler.Command)
    ''' <summary>
    ''' _FormDialog decides whether activating a row returns its reference number to the caller or
    ''' opens the slip for editing.
    ''' </summary>
    Sub New(_FormDialog As Boolean)
        InitializeComponent()
        FormDialog = _FormDialog
    End Sub
    Private Sub FrmListBankaHar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Grid layout is saved and restored per user under this form's name, so column changes
            ' persist between sessions.
            Dim SR As New Obredex.Editors.SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            SR.EventObject(GridViewBankaFisKalemListesi, MyBase.Name)
            Dim VGrid As New Obredex.Views.Grid(GridViewBankaFisKalemListesi)
            VGrid.ListeAyar(50, True)
            Liste()

            ' Each lookup gets a table built from an enum with ID and NAME columns, so the grid
            ' shows names instead of stored numeric codes.
            secKaynak.DataSource = Cevir.EnumToDatatable(GetType(Obredex.Enums.Moduller))
            secKaynak.ValueMember = "ID"
            secKaynak.DisplayMember = "NAME"
            secGCFLAGMuh.DataSource = Cevir.EnumToDatatable(GetType(Obredex.Enums.Eta.GcflagMuh))
            secGCFLAGMuh.ValueMember = "ID"
            secGCFLAGMuh.DisplayMember = "NAME"
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Sub Liste()
        Try
            ' Without bank-movement permission the method returns quietly and the grid keeps
            ' whatever it showed before.
            If Not Yetki.Banka(Obredex.Yetki.Banka.Banka_Hareketleri, True) Then Exit Sub
            ' The subquery turns the numeric BANHARTIPI into the slip type code as BANHARTIPI2.
            ' The cast turns the special-slip flag into a bit column. Because of the LEFT JOIN, a
            ' movement with no matching slip still appears, with empty header columns. The company
            ' name is used as the database prefix.
            Islemler.Command.CommandText = "select *,
            (Select BANFTKOD FROM BANFISTIP WHERE BANFTNO=T1.BANHARTIPI) AS BANHARTIPI2,
            cast (T2.BANFISOZELFIS as bit) as BANFISOZELFISBIT
            from " & Islemler.SirketName & "..BANKAHAR T1 WITH(NOLOCK) 
            LEFT JOIN " & Islemler.SirketName & "..BANKAFIS T2 ON(T1.BANHARREFNO=T2.BANFISREFNO)
            where 1=1"
            Obredex.Data.DataFill.View(Islemler.Command, GridControl1)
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
    Private Sub btnYeniBankaFisi_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeniBankaFisi.ItemClick
        Try
            Dim FrmTip As New FrmBankaFisTipList
            If FrmTip.ShowDialog() = DialogResult.OK Then
                Dim FR As New FrmBankaFis
                ' Result(0) is the first slip type chosen in the picker.
                FR.Yeni_banka_fisi(FrmTip.Result(0).FisTipNo)
                FR.Show()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub btnDuzenle_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDuzenle.ItemClick
        Try
            GridControl1_DoubleClick(sender, e)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' A negative handle means no data row is focused, for example an empty grid or a group
            ' row.
            If GridViewBankaFisKalemListesi.FocusedRowHandle < 0 Then Exit Sub
            Dim refno As Integer = GridViewBankaFisKalemListesi.GetFocusedRowCellValue("BANHARREFNO")
            If FormDialog Then
                Result.Add(New IResult With {
                    .FisRefNo = refno
                })
                ' Setting DialogResult closes the modally shown form, so the caller can read
                ' Result straight away.
                DialogResult = DialogResult.OK
            Else
                Dim FR As New FrmBankaFis
                FR.eski_banka_fisi(refno)
                ' The slip opens modally and is disposed once it closes.
                FR.ShowDialog()
                FR.Dispose()
            End If

        Catch ex As Exception
            ' Unlike the other handlers, this one passes only the message text to Msg.Hata.
            Msg.Hata(ex.Message)
        End Try
    End Sub
    Private Sub btnYenile_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYenile.ItemClick
        Try
            Liste()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub btnDisaVer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDisaVer.ItemClick
        Try
            Dim fr As New FrmExport(GridViewBankaFisKalemListesi, "Banka Fiş Kalem Listesi")
            fr.ShowDialog()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub GridControl1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Enter goes through the double-click path, so in dialog mode it also selects the
                ' row.
                GridControl1_DoubleClick(sender, e)
            End If
            If e.KeyCode = Keys.Escape Then
                Me.Close()
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnSeciliBankayaYeniFis_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSeciliBankayaYeniFis.ItemClick
        Try
            If GridViewBankaFisKalemListesi.FocusedRowHandle < 0 Then Exit Sub
            ' A database null becomes an empty string through ToString, so the next line stops for
            ' rows without an account code.
            Dim SeciliBankaKod As String = GridViewBankaFisKalemListesi.GetFocusedRowCellValue("BANHARHESKOD").ToString
            If SeciliBankaKod = "" Then Exit Sub
            Dim FrmTip As New FrmBankaFisTipList
            If FrmTip.ShowDialog() = DialogResult.OK Then
                Dim FR As New FrmBankaFis
                FR.Yeni_banka_fisi(FrmTip.Result(0).FisTipNo)
                ' The bank account is prefilled from the selected row after the slip has been set
                ' up for the chosen type.
                FR.BankaGetirFinans(SeciliBankaKod, "bankafis")
                FR.Show()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub btnYeniBankaKarti_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeniBankaKarti.ItemClick
        Try
            Dim FH As New FrmBankaHesap
            FH.yeni_bankakarti()
            FH.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
End Class
