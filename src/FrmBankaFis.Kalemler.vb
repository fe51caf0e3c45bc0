' Handles editing of the bank voucher's line-item grid: picker buttons fill cells from modal list
' forms, and the grid's CellValueChanged event hands every user edit to Yantopla. Yantopla
' resolves a typed accounting, customer, cash or bank account code against the company tables,
' filling the row directly on exactly one match and opening a list form otherwise. Writes the code
' makes itself are wrapped in KolonBekle = True/False, so the change handler ignores them instead
' of looking them up again. The shared connection Baglan is closed before each lookup and closed
' again on every exit path, and each edit ends with Banka_alttoplam recomputing the totals.
Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexCommon.Islemler
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraPivotGrid.Data
Imports System.Linq

Partial Public Class FrmBankaFis
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm


    ''' <summary>
    ''' Fills the focused row's card code and title from a picker chosen by the row's card type: "1"
    ''' opens the customer list, "2" the cash list. Any other value stops with a message.
    ''' </summary>
    Private Sub Seckart_ButtonClick(sender As System.Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles seckart.ButtonClick

        Try

            Dim KartHar As String = ""
            KartHar = GridViewBankaFisKalemleri.GetFocusedRowCellValue("BANHARKARTIP").ToString.Trim

            If KartHar = "1" Then
                Dim frccar As New ObredexCariForms.FrmListCarKart(True)

                ' These writes are not wrapped in KolonBekle, so CellValueChanged fires and
                ' Yantopla's card branch runs on the chosen code. That can also fill the
                ' accounting code and warn about a closed customer card.
                If frccar.ShowDialog = Windows.Forms.DialogResult.OK Then
                    GridViewBankaFisKalemleri.SetFocusedRowCellValue("BANHARKARKOD", frccar.Result(0).CarKod)
                    GridViewBankaFisKalemleri.SetFocusedRowCellValue("BANHARKARUNVAN", frccar.Result(0).Unvan1)
                End If

            ElseIf KartHar = "2" Then
                Dim frckss As New ObredexKasaForms.FrmListKasaKart(True)
                If frckss.ShowDialog = Windows.Forms.DialogResult.OK Then
                    GridViewBankaFisKalemleri.SetFocusedRowCellValue("BANHARKARKOD", frckss.Result(0).KasKod)
                    GridViewBankaFisKalemleri.SetFocusedRowCellValue("BANHARKARUNVAN", frckss.Result(0).KasAdi)
                End If
            Else
                Msg.Mesaj("Lütfen Önce Kart Tipi Seçimi Yapınız ...", True)
                ' Moves focus to the type column so the user can fill in the value the lookup
                ' depends on.
                GridViewBankaFisKalemleri.FocusedColumn = GridViewBankaFisKalemleri.Columns("BANHARKARTIP")
                Exit Sub
            End If

        Catch ex As Exception

            Msg.Hata(ex)
        End Try

    End Sub


    ''' <summary>
    ''' Opens the voucher list and loads the chosen voucher into the form, after a permission check
    ''' and an optional confirmation.
    ''' </summary>
    Private Sub btnListe_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnListe.ItemClick

        Try
            ' With the second argument True, the permission helper gets to tell the user itself; a
            ' False result just leaves.
            If Yetki.Banka(ObredexCommon.Obredex.Yetki.Banka.Hareket, True) = False Then Exit Sub

            ' Takes focus off every row and drops the column and find filters before another
            ' voucher replaces the grid contents.
            GridViewBankaFisKalemleri.FocusedRowHandle = -1
            GridViewBankaFisKalemleri.ClearColumnsFilter()
            GridViewBankaFisKalemleri.ClearFindFilter()
            GridViewBankaFisKalemleri.Focus()

            Dim lstbhfs As New FrmListBankaFis(True)

            If lstbhfs.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' While the form-level Bekle flag is set, the user must answer OK to the AskAdd
                ' prompt. Any other answer abandons the load.
                If Bekle = True Then
                    If Msg.Sor(Msg.AskAdd, True) = Windows.Forms.DialogResult.OK Then

                    Else
                        Exit Sub
                    End If
                End If

                ' Only the first selected result's reference number is used.
                eski_banka_fisi(lstbhfs.Result(0).RefNo)

            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    Private Sub GridControl1_EditorKeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles GridControl1.EditorKeyDown, GridControl1.KeyDown
        Try
            ' Ctrl + numpad * copies into the focused cell the value of the same column in the row
            ' handle one above. For example, on handle 3 it copies the value from handle 2.
            If e.KeyCode = Keys.Multiply AndAlso e.Control = True Then
                Dim foc As Integer = 0
                foc = GridViewBankaFisKalemleri.FocusedRowHandle
                GridViewBankaFisKalemleri.SetFocusedRowCellValue(GridViewBankaFisKalemleri.FocusedColumn, GridViewBankaFisKalemleri.GetRowCellValue(foc - 1, GridViewBankaFisKalemleri.FocusedColumn))
            ElseIf e.KeyCode = Keys.Home Then

                ' Home jumps to the first visible column rather than the start of the editor text.
                GridViewBankaFisKalemleri.FocusedColumn = GridViewBankaFisKalemleri.VisibleColumns(0)
            End If


        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reacts to a changed cell by field name: code columns are looked up and completed, debit and
    ''' credit are made exclusive, and totals are refreshed at the end. The lookup branches jump to
    ''' sonra, so the later checks and Banka_alttoplam still run after a lookup finishes.
    ''' </summary>
    Public Sub Yantopla(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs)
        Try

            If e.Column.FieldName = "BANHARKARMUHKOD" Then
                ' A blanked accounting code also clears its name, with KolonBekle set so the two
                ' writes do not re-enter this method.
                If e.Value.ToString.Trim = "" Then
                    KolonBekle = True
                    GridViewBankaFisKalemleri.SetRowCellValue(e.RowHandle, "BANHARKARMUHKOD", "")
                    GridViewBankaFisKalemleri.SetRowCellValue(e.RowHandle, "BANHARMUHADI", "")
                    KolonBekle = False
                    GoTo sonra
                End If
                ' Closing first keeps Open from failing on a connection another path left open.
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                Dim muhKomut As New SqlCommand
                muhKomut.Connection = Baglan
                ' A typed * becomes the SQL wildcard %. The converted text is written back to the
                ' cell, so the picker opened below is seeded with the % form.
                Dim muhKod As String = GridViewBankaFisKalemleri.GetFocusedRowCellValue("BANHARKARMUHKOD").ToString.Trim.Replace("*", "%")
                KolonBekle = True
                GridViewBankaFisKalemleri.SetRowCellValue(e.RowHandle, "BANHARKARMUHKOD", muhKod)
                KolonBekle = False
                ' The table is qualified with the company database name from Islemler.SirketName.
                ' The search matches code and name joined by a space, case-insensitively through
                ' UPPER on both sides.
                muhKomut.CommandText = "Select COUNT(*) FROM " & Islemler.SirketName & "..MUHHESAP With(NOLOCK) WHERE UPPER(MUHKOD +' ' + MUHADI1) LIKE  '%' + @ara +'%'"
                muhKomut.Parameters.AddWithValue("@ara", muhKod.ToUpper)
                Dim muhSayi As Integer = muhKomut.ExecuteScalar
                ' Zero matches or several both open the accounting list for the user to choose.
                ' For example, "12*" matching 120 and 121 gives a count of 2 and opens the picker,
                ' while a unique match fills the row without a dialog.
                If muhSayi = 0 Or muhSayi > 1 Then
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Dim fr As New ObredexMuhasebeForms.FrmListMuhasebe(True)
                    fr.txtkod.Text = GridViewBankaFisKalemleri.GetFocusedRowCellValue("BANHARKARMUHKOD").ToString.Trim
                    If fr.ShowDialog = Windows.Forms.DialogResult.OK Then
                        KolonBekle = True
                        GridViewBankaFisKalemleri.SetRowCellValue(e.RowHandle, "BANHARKARMUHKOD", fr.Result(0).HesKod)
                        GridViewBankaFisKalemleri.SetRowCellValue(e.RowHandle, "BANHARMUHADI", fr.Result(0).HesAdi)
                        KolonBekle = False
                    End If
                    GoTo sonra
                Else
                    ' Reached only when the count was exactly 1, so the first row read is the
                    ' single match.
                    muhKomut.CommandText = "select MUHKOD,MUHADI1 FROM " & Islemler.SirketName & "..MUHHESAP WITH(NOLOCK) WHERE UPPER(MUHKOD +' ' + MUHADI1) LIKE  '%' + @ara +'%'"
                    Dim muhOku As SqlDataReader = muhKomut.ExecuteReader
                    If muhOku.Read Then
                        muhKod = muhOku("MUHKOD").ToString.Trim
                        KolonBekle = True
                        GridViewBankaFisKalemleri.SetFocusedRowCellValue("BANHARMUHADI", muhOku("MUHADI1").ToString)
                        GridViewBankaFisKalemleri.SetFocusedRowCellValue("BANHARKARMUHKOD", muhKod)
                        KolonBekle = False
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                        GoTo sonra
                    Else
                        muhOku.Close()
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                        GoTo sonra
                    End If
                End If


            End If

            ' For a card code, the row's type decides the table: "1" searches customers, "2"
            ' searches cash accounts. The same count-then-pick pattern as the accounting code is
            ' used.
            If e.Column.FieldName = "BANHARKARKOD" Then
                Dim CRT_TIP As String = ""
                Dim KART_KODU As String = ""
                CRT_TIP = GridViewBankaFisKalemleri.GetFocusedRowCellValue("BANHARKARTIP").ToString.Trim
                KART_KODU = GridViewBankaFisKalemleri.GetFocusedRowCellValue("BANHARKARKOD").ToString.Trim
                If CRT_TIP Is Nothing Then GoTo sonra

                ' An empty code clears both code and title without touching the database.
                If KART_KODU = "" Then
                    KolonBekle = True
                    GridViewBankaFisKalemleri.SetRowCellValue(e.RowHandle, "BANHARKARUNVAN", "")
                    GridViewBankaFisKalemleri.SetRowCellValue(e.RowHandle, "BANHARKARKOD", "")
                    KolonBekle = False
                    GoTo sonra

                Else
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Baglan.Open()
                    Dim kartKomut As New SqlCommand
                    kartKomut.Connection = Baglan
                    ' The parameter is upper-cased and trimmed, and * is turned into %, before
                    ' either query uses it.
                    kartKomut.Parameters.AddWithValue("@ara", Replace(KART_KODU.ToUpper.Trim, "*", "%"))
                    If CRT_TIP = "1" Then
                        kartKomut.CommandText = "select count(*) FROM " & Islemler.SirketName & "..CARKART WITH(NOLOCK) WHERE UPPER(CARKOD + ' ' + CARUNVAN) LIKE '%'+@ara+'%'"
                        Dim kartSayi As Integer = kartKomut.ExecuteScalar
                        If kartSayi = 0 Or kartSayi > 1 Then
                            If Baglan.State = ConnectionState.Open Then Baglan.Close()
                            Dim frm As New ObredexCariForms.FrmListCarKart(True)
                            frm.txtAra.Text = GridViewBankaFisKalemleri.GetFocusedRowCellValue("BANHARKARKOD").ToString.Trim
                            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                                KolonBekle = True
                                GridViewBankaFisKalemleri.SetRowCellValue(e.RowHandle, "BANHARKARKOD", frm.Result(0).CarKod)
                                GridViewBankaFisKalemleri.SetRowCellValue(e.RowHandle, "BANHARKARUNVAN", frm.Result(0).Unvan1)
                                KolonBekle = False
                            End If
                            GoTo sonra
                        Else
                            ' The customer's accounting code falls back to CAREKCHAR1 when
                            ' CARMUHKODU is empty.
                            kartKomut.CommandText = "select TOP 1 CARKOD,CARUNVAN,CARCALFLAG,CARUYARI,CASE WHEN CARMUHKODU='' THEN CAREKCHAR1 ELSE CARMUHKODU END CARMUHKODU FROM " & Islemler.SirketName & "..CARKART WITH(NOLOCK) WHERE UPPER(CARKOD + ' ' + CARUNVAN) LIKE '%'+@ara+'%'"
                            Dim kartOku As SqlDataReader = kartKomut.ExecuteReader
                            If kartOku.Read Then
                                ' A customer whose CARCALFLAG is "0" is refused with a message.
                                ' Exit Sub leaves the typed code in place and skips
                                ' Banka_alttoplam.
                                If kartOku("CARCALFLAG").ToString() = "0" Then
                                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                                    Msg.Mesaj("Seçmiş Olduğunuz Cari Kart Çalışma Durumu Kapalı Olarak İşaretlenmiş ...", True)
                                    Exit Sub
                                End If
                                ' A non-empty CARUYARI text is shown as a warning, and the
                                ' selection still goes ahead.
                                If kartOku("CARUYARI").ToString.Trim <> "" Then
                                    Msg.Mesaj(kartOku("CARUYARI").ToString.Trim, False)
                                End If

                                KolonBekle = True
                                GridViewBankaFisKalemleri.SetRowCellValue(e.RowHandle, "BANHARKARUNVAN", kartOku("CARUNVAN").ToString)
                                GridViewBankaFisKalemleri.SetRowCellValue(e.RowHandle, "BANHARKARKOD", kartOku("CARKOD").ToString)
                                KolonBekle = False
                                ' The accounting code is read before the reader is closed, because
                                ' the reader's columns are no longer available afterwards.
                                Dim kartMuhKod As String = kartOku("CARMUHKODU").ToString.Trim
                                kartOku.Close()
                                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                                If kartMuhKod.Trim = "" Then GoTo sonra


                                ' This write is not wrapped in KolonBekle, so it fires
                                ' CellValueChanged again and the code runs through the
                                ' BANHARKARMUHKOD branch above, which also fills the accounting
                                ' name.
                                GridViewBankaFisKalemleri.SetRowCellValue(e.RowHandle, "BANHARKARMUHKOD", kartMuhKod)

                            Else
                                kartOku.Close()
                                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                                GoTo sonra

                            End If

                        End If
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    ElseIf CRT_TIP = "2" Then

                        ' Unlike the customer query, the cash query applies no UPPER to the
                        ' columns. Matching therefore follows the column collation, while the
                        ' parameter is still upper-cased.
                        kartKomut.CommandText = "SELECT COUNT(*) FROM " & Islemler.SirketName & "..KASAKART WITH(NOLOCK) WHERE KASKOD +' ' +KASADI LIKE '%' + @ara + '%'"
                        Dim kartSayi As Integer = kartKomut.ExecuteScalar
                        If kartSayi = 0 Or kartSayi > 1 Then
                            If Baglan.State = ConnectionState.Open Then Baglan.Close()
                            Dim frm As New ObredexKasaForms.FrmListKasaKart(True)
                            frm.txtarama.Text = GridViewBankaFisKalemleri.GetFocusedRowCellValue("BANHARKARKOD").ToString.Trim
                            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                                KolonBekle = True
                                GridViewBankaFisKalemleri.SetRowCellValue(e.RowHandle, "BANHARKARKOD", frm.Result(0).KasKod)
                                GridViewBankaFisKalemleri.SetRowCellValue(e.RowHandle, "BANHARKARUNVAN", frm.Result(0).KasAdi)
                                KolonBekle = False
                            End If
                            GoTo sonra
                        Else
                            kartKomut.CommandText = "SELECT TOP 1 KASKOD,KASADI,KASMUHKODU FROM " & Islemler.SirketName & "..KASAKART WITH(NOLOCK) WHERE KASKOD +' ' +KASADI LIKE '%' + @ara + '%'"
                            Dim kartOku As SqlDataReader = kartKomut.ExecuteReader
                            If kartOku.Read Then
                                KolonBekle = True
                                GridViewBankaFisKalemleri.SetFocusedRowCellValue("BANHARKARUNVAN", kartOku("KASADI").ToString)
                                GridViewBankaFisKalemleri.SetFocusedRowCellValue("BANHARKARKOD", kartOku("KASKOD").ToString)
                                KolonBekle = False
                                Dim kartMuhKod As String = kartOku("KASMUHKODU").ToString.Trim

                                kartOku.Close()
                                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                                If kartMuhKod.Trim = "" Then GoTo sonra

                                ' As with customers, setting the cash account's accounting code
                                ' re-enters Yantopla and resolves its name.
                                GridViewBankaFisKalemleri.SetFocusedRowCellValue("BANHARKARMUHKOD", kartMuhKod)

                                If Baglan.State = ConnectionState.Open Then Baglan.Close()

                            Else
                                kartOku.Close()
                                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                                GoTo sonra

                            End If
                        End If
                    End If
                End If
            End If
sonra:


            ' Debit and credit exclude each other: a non-zero debit zeroes the credit. For
            ' example, entering 500 in BANHARBORC sets BANHARALACAK to 0. That write re-enters
            ' this method with a zero value, so nothing further changes apart from a second totals
            ' refresh.
            If e.Column.FieldName = "BANHARBORC" Then
                ' A blank cell counts as 0. Any other text goes through CDec and throws into the
                ' catch below if it is not numeric.
                Dim deger2 As Decimal = If(e.Value.ToString.Trim = "", 0, CDec(e.Value))
                If deger2 <> 0 Then
                    GridViewBankaFisKalemleri.SetRowCellValue(e.RowHandle, "BANHARALACAK", 0)

                End If

            End If

            ' This is the mirror of the debit rule: a non-zero credit zeroes the debit.
            If e.Column.FieldName = "BANHARALACAK" Then
                Dim deger1 As Decimal = If(e.Value.ToString.Trim = "", 0, CDec(e.Value))

                If deger1 <> 0 Then
                    GridViewBankaFisKalemleri.SetRowCellValue(e.RowHandle, "BANHARBORC", 0)
                End If

            End If

            ' The bank account search uses the unqualified BANKHESAP table, so it runs against the
            ' connection's current database rather than the company database.
            If e.Column.FieldName = "BANHARHESKOD" Then

                If GridViewBankaFisKalemleri.GetFocusedRowCellValue("BANHARHESKOD").ToString.Trim <> "" Then
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Baglan.Open()
                    Dim bankaKomut As New SqlCommand

                    bankaKomut.Connection = Baglan
                    bankaKomut.Parameters.AddWithValue("@ara", Replace(GridViewBankaFisKalemleri.GetFocusedRowCellValue("BANHARHESKOD").ToString.Trim, "*", "%"))
                    bankaKomut.CommandText = "SELECT COUNT(*) FROM BANKHESAP WITH(NOLOCK) WHERE BANHESKOD + ' '  + BANHESADI like '%' +@ara+ '%'"
                    Dim bankaSayi As Integer = bankaKomut.ExecuteScalar
                    ' Only a single match is resolved. Its code is handed to BankaGetirFinans with
                    ' the "bankahar" tag.
                    If bankaSayi = 1 Then
                        bankaKomut.CommandText = "SELECT TOP 1 BANHESKOD FROM BANKHESAP WITH(NOLOCK) WHERE BANHESKOD + ' '  + BANHESADI like '%' +@ara+ '%'"
                        Dim banHesKod As String = bankaKomut.ExecuteScalar.ToString
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                        BankaGetirFinans(banHesKod, "bankahar")
                    Else
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                        Try

                        Catch ex As Exception

                        End Try
                    End If
                Else
                    ' Clearing the bank account code also clears its name.
                    GridViewBankaFisKalemleri.SetFocusedRowCellValue("BANHARHESADI", "")
                End If

            End If


            If e.Column.FieldName = "BANHARDOVKUR" Then
                Dim bnk_dovtutar As Decimal = 0
                ' Blank debit, credit and foreign-amount cells are all read as 0 before
                ' conversion.
                Dim bhborc As Decimal = If(GridViewBankaFisKalemleri.GetFocusedRowCellValue("BANHARBORC").ToString.Trim = "", 0, CDec(GridViewBankaFisKalemleri.GetFocusedRowCellValue("BANHARBORC").ToString.Trim))
                Dim bhalacak As Decimal = If(GridViewBankaFisKalemleri.GetFocusedRowCellValue("BANHARALACAK").ToString.Trim = "", 0, CDec(GridViewBankaFisKalemleri.GetFocusedRowCellValue("BANHARALACAK").ToString.Trim))

                If GridViewBankaFisKalemleri.GetFocusedRowCellValue("BANHARDOVTUTAR").ToString.Trim = "" Then
                    bnk_dovtutar = 0
                Else
                    bnk_dovtutar = CDec(GridViewBankaFisKalemleri.GetFocusedRowCellValue("BANHARDOVTUTAR").ToString.Trim)
                End If
                If bnk_dovtutar = 0 Then

                    GoTo sonraki
                End If


            End If

sonraki:
            ' Every path that does not return early ends here, so the totals are recomputed after
            ' each handled edit.
            Banka_alttoplam()

        Catch ex As Exception
            Msg.Hata(ex)
            ' Resetting the flag after an error keeps one failed lookup from making the change
            ' handler ignore every later edit.
            KolonBekle = False
        End Try
    End Sub

    ''' <summary>
    ''' Routes user edits to Yantopla. Changes made while KolonBekle is True come from the code
    ''' itself and are skipped.
    ''' </summary>
    Private Sub GridViewBankaFisKalemleri_CellValueChanged(sender As System.Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridViewBankaFisKalemleri.CellValueChanged

        Try
            If KolonBekle = True Then Exit Sub
            Yantopla(sender, e)

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Picks the row's currency code from the currency list. Its first result goes into
    ''' BANHARDOVKOD.
    ''' </summary>
    Private Sub Secdovkod_ButtonClick(sender As System.Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles secdovkod.ButtonClick
        Try
            Dim frm As New ObredexForms.FrmListDovizKod
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                GridViewBankaFisKalemleri.SetFocusedRowCellValue("BANHARDOVKOD", frm.Result(0).DovKod)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Picks the currency type by name into BANHARDOVTUR.
    ''' </summary>
    Private Sub Secdovtur_ButtonClick(sender As System.Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles secdovtur.ButtonClick

        Try
            Dim frm As New ObredexForms.FrmListDovizTur
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                GridViewBankaFisKalemleri.SetFocusedRowCellValue("BANHARDOVTUR", frm.Result(0).DovTurAd)

            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Picks the cost-center code into BANHARMASMER from the first selected result.
    ''' </summary>
    Private Sub Secmasmer_ButtonClick(sender As System.Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles secmasmer.ButtonClick
        Try
            Dim frm As New ObredexForms.FrmListMasMer

            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                GridViewBankaFisKalemleri.SetFocusedRowCellValue("BANHARMASMER", frm.Result(0).MasMerKod)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same as the currency picker, but it fills the counterparty's second currency column
    ''' BANHARDOVKOD2.
    ''' </summary>
    Private Sub Seckarsidovkod_ButtonClick(sender As System.Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles seckarsidovkod.ButtonClick

        Try
            Dim frm As New ObredexForms.FrmListDovizKod
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                GridViewBankaFisKalemleri.SetFocusedRowCellValue("BANHARDOVKOD2", frm.Result(0).DovKod)

            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Counterparty counterpart of the currency type picker, writing BANHARDOVTUR2.
    ''' </summary>
    Private Sub Seckarsidovtur_ButtonClick(sender As System.Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles seckarsidovtur.ButtonClick
        Try
            Dim frm As New ObredexForms.FrmListDovizTur
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                GridViewBankaFisKalemleri.SetFocusedRowCellValue("BANHARDOVTUR2", frm.Result(0).DovTurAd)

            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Fills the accounting code and name from the accounting list. The code write fires
    ''' CellValueChanged, so Yantopla looks the chosen code up again. When exactly one account
    ''' matches, that lookup rewrites the name from the database.
    ''' </summary>
    Private Sub Secmuhkod_ButtonClick(sender As System.Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles secmuhkod.ButtonClick

        Try
            Dim fr As New ObredexMuhasebeForms.FrmListMuhasebe(True)
            If fr.ShowDialog = Windows.Forms.DialogResult.OK Then
                GridViewBankaFisKalemleri.SetFocusedRowCellValue("BANHARKARMUHKOD", fr.Result(0).HesKod)
                GridViewBankaFisKalemleri.SetFocusedRowCellValue("BANHARMUHADI", fr.Result(0).HesAdi)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

End Class
