' Shows a bank account statement: the user picks an account and a date range, and the list button
' fills the grid with one carry-forward row followed by every movement in the range. The
' carry-forward row is summed in SQL from all movements before the start date, and the running
' balances are then filled in on the client, row by row. Row 0 is that carry-forward row, so it
' gets its own style and caption, and double-click skips it. Double-clicking any other row opens
' its bank voucher. Print and export are enabled only while the grid has rows.
Imports System.Data.SqlClient
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Views
Imports ObredexCommon.Islemler
Imports DevExpress.XtraGrid.Views.Grid

Public Class FrmBankaEkstre
    ''' <summary>
    ''' One connection serves the whole form; btnListele opens it and closes it again for each
    ''' query.
    ''' </summary>
    Dim Baglan As New SqlConnection(Command.Connection.ConnectionString)
    Dim Msg As New ObredexCommon.Obredex.Editors.Messages
    Private Sub FrmBankaEkstre_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim sr As SaveRestore = New SaveRestore(LayoutPath, KulKod)


            sr.EventObject(GridViewBankaEkstre, MyBase.Name)
            Dim vg As New ObredexCommon.Obredex.Views.Grid(GridViewBankaEkstre)
            vg.ListeAyar(0, True)
            GridViewBankaEkstre.ClearColumnsFilter()
            ' The default range is the whole current calendar year, and btnTemizle resets to the
            ' same range.
            txtilktar.EditValue = DateSerial((Year(Now)), 1, 1)
            txtsontar.EditValue = DateSerial((Year(Now)), 12, 31)


        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtbankod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtbankod.ButtonClick
        Try
            Dim banka As New FrmListBankHesap(True)
            If banka.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Only the first entry of the picker's result is used, and its BanKod becomes the
                ' @heskod filter of the listing query.
                txtbankod.Text = banka.Result(0).BanKod.ToString
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridViewBankaEkstre_RowStyle(sender As Object, e As RowStyleEventArgs) Handles GridViewBankaEkstre.RowStyle
        Try
            ' After a listing, handle 0 is the carry-forward row, because its empty SIRATAR sorts
            ' ahead of every dated row.
            If e.RowHandle = 0 Then
                e.Appearance.BackColor = Color.Salmon
                e.Appearance.BackColor2 = Color.White
                e.Appearance.Font = New Font("Tahoma", 10, FontStyle.Bold)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            Dim frm As New ObredexForms.FrmExport(GridViewBankaEkstre, "Banka Hesap Ekstresi")
            frm.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' The carry-forward row's ref number was set to DBNull, whose ToString is empty, so
            ' the check below skips it along with zero refs.
            Dim refno As String = GridViewBankaEkstre.GetFocusedRowCellValue("BANHARREFNO").ToString
            If refno <> "0" And refno <> "" Then
                Dim fb As New FrmBankaFis
                fb.eski_banka_fisi(refno)
                fb.Show()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnListele_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnListele.ItemClick
        Try
            If txtbankod.Text.Trim = "" Then
                Msg.Mesaj("Lütfen Banka Seçiniz ...", True)
                Exit Sub
            Else
                txtbankod.Focus()
            End If
            If txtilktar.Text.Trim = "" Then
                Msg.Mesaj("Lütfen İlk Tarih Giriniz ...", True)
                txtilktar.Focus()
                Exit Sub
            End If
            If txtsontar.Text.Trim = "" Then
                Msg.Mesaj("Lütfen Son Tarih Giriniz ...", True)
                txtsontar.Focus()
                Exit Sub
            End If
            ' SqlConnection.Open throws if the connection is already open, so a leftover open
            ' state is closed first.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = Baglan
            ' The first SELECT adds up debits (flag 1) and credits (flag 2) dated before the start
            ' date into one row, with empty text columns and SIRATAR ''. The second lists each
            ' movement in the range, with BAKIYE set to zero. Flags other than 1 or 2 count on
            ' neither side. SirketName supplies the database part of a database..table name.
            cmd.CommandText = "select '' BANHARTAR,'' BANHAREVRAKNO,'' AS BANHARISTIPKOD ,'' as BANHARACIKLAMA,0 BANHARKAYONC,
0 as BANHARREFNO, ISNULL(SUM(ss.BORC),0) AS BORC,
ISNULL(sum(ss.ALACAK),0) as ALACAK,ISNULL(sum(ss.BORC),0)-ISNULL(sum(ss.ALACAK),0) AS BAKIYE,'' AS SIRATAR from (
select case when BANHARGCFLAG=1 THEN BANHARTUTAR ELSE 0 END BORC
,case when BANHARGCFLAG=2 THEN BANHARTUTAR ELSE 0 END ALACAK from " & SirketName & "..BANKAHAR WITH(NOLOCK) WHERE BANHARHESKOD=@heskod 
AND convert(varchar(10), BANHARTAR,112)<'" & CDate(txtilktar.Text.Trim).ToString("yyyyMMdd") & "')ss
UNION ALL
select convert(varchar(10), BANHARTAR,104) BANHARTAR,BANHAREVRAKNO,BANHARISTIPKOD,BANHARACIKLAMA,BANHARKAYONC,BANHARREFNO,case when BANHARGCFLAG=1 THEN BANHARTUTAR ELSE 0 END BORC
,case when BANHARGCFLAG=2 THEN BANHARTUTAR ELSE 0 END ALACAK,CAST(0 AS numeric(18,2)) AS BAKIYE,convert(varchar(8), BANHARTAR,112) AS SIRATAR from " & SirketName & "..BANKAHAR 
WITH(NOLOCK) WHERE BANHARHESKOD=@heskod AND BANHARTAR>='" & CDate(txtilktar.Text.Trim).ToString("yyyyMMdd") &
                           "' AND BANHARTAR<='" & CDate(txtsontar.Text.Trim).ToString("yyyyMMdd") & "'
order by SIRATAR,BANHARKAYONC,BANHARREFNO"
            ' Only the account code is a parameter; the dates go in as yyyyMMdd text from CDate,
            ' which throws on unreadable input and ends in Msg.Hata.
            cmd.Parameters.AddWithValue("@heskod", txtbankod.Text.Trim)
            Dim dt As New DataTable
            Dim da As New SqlDataAdapter(cmd)
            da.Fill(dt)
            Baglan.Close()
            GridControl1.DataSource = dt
            ' Rows must be walked in order, since each one reads the balance just written to the
            ' row above it.
            For i = 0 To GridViewBankaEkstre.DataRowCount - 1
                ' Row 0 is the carry-forward row, so it gets the caption and loses its zero ref
                ' number (the column holds integers, so it is emptied with DBNull).
                If i = 0 Then
                    GridViewBankaEkstre.SetRowCellValue(i, "BANHARTAR", "Nakli Yekün")
                    GridViewBankaEkstre.SetRowCellValue(i, "BANHARREFNO", DBNull.Value)
                End If
                Dim oncekiBakiye As Decimal = If(i > 0, CDec(GridViewBankaEkstre.GetRowCellValue(i - 1, "BAKIYE")), 0)
                Dim netAlacak As Decimal = CDec(GridViewBankaEkstre.GetRowCellValue(i, "ALACAK")) - CDec(GridViewBankaEkstre.GetRowCellValue(i, "BORC"))
                ' prev − (ALACAK − BORC) equals prev + BORC − ALACAK, so row 0 reproduces the SQL
                ' carry balance. Example: carry BORC 500, ALACAK 200 gives 300; a next row with
                ' ALACAK 100 gives 200; then BORC 50 gives 250.
                GridViewBankaEkstre.SetRowCellValue(i, "BAKIYE", oncekiBakiye - netAlacak)
            Next
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnDisaVer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDisaVer.ItemClick
        Try
            Dim frm As New ObredexForms.FrmExport(GridViewBankaEkstre, "Banka Hesap Ekstresi")
            frm.ShowDialog()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnTemizle_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTemizle.ItemClick
        Try
            txtilktar.EditValue = DateSerial((Year(Now)), 1, 1)
            txtsontar.EditValue = DateSerial((Year(Now)), 12, 31)
            txtbankod.Text = ""
            ' Replacing the data source empties the grid, and DataSourceChanged then disables
            ' print and export.
            GridControl1.DataSource = ""
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnYazdir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYazdir.ItemClick
        Try
            ' Print preview is only offered when the listing returned at least one row.
            If GridViewBankaEkstre.DataRowCount <= 0 Then
                Msg.Mesaj("Yazdırılacak Veri Bulunamadı ...", True)
                Exit Sub
            End If
            GridControl1.ShowPrintPreview()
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

    Private Sub GridViewBankaEkstre_DataSourceChanged(sender As Object, e As EventArgs) Handles GridViewBankaEkstre.DataSourceChanged
        Try
            ' This runs on every data source assignment from btnListele and btnTemizle, keeping
            ' both buttons in step with whether there is anything to output.
            If GridViewBankaEkstre.DataRowCount > 0 Then
                btnYazdir.Enabled = True
                btnDisaVer.Enabled = True
            Else
                btnYazdir.Enabled = False
                btnDisaVer.Enabled = False
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub
End Class
