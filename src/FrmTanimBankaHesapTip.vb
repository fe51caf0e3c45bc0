' A grid form for the bank account type table, which works in one of two modes chosen at
' construction. Tanim mode is an editable grid whose save replaces the whole table with the grid
' rows inside one transaction. Liste mode is a read-only picker: double-click or Enter on a row
' adds that row's values to Result and closes the dialog with OK. In both modes the rows come from
' Liste, which filters on the search box and reruns on every text change. Key handlers move focus
' between the search box and the grid.
Imports ObredexCommon.Islemler.Command
Imports ObredexCommon.Obredex
Imports ObredexCommon.Islemler
Imports ObredexForms
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns

Public Class FrmTanimBankaHesapTip
    ''' <summary>
    ''' One connection shared by the list query and the save; the save closes and reopens it around
    ''' its transaction.
    ''' </summary>
    Private Baglan As New SqlClient.SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)
    Private Msg As New ObredexCommon.Obredex.Editors.Messages
    Private convert As New ObredexCommon.Obredex.Convert
    ''' <summary>
    ''' Set only in the constructor, so the mode cannot change while the form is open.
    ''' </summary>
    Private _tip As Tip

    Public Sub New(ByVal __Tip As Tip)
        InitializeComponent()
        _tip = __Tip
    End Sub

    Private Sub FrmTanimBankaHesapTip_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Restores the grid layout saved under this user and this form's name.
            Dim SaveRestore As New ObredexCommon.Obredex.Editors.SaveRestore(ObredexCommon.Islemler.LayoutPath, ObredexCommon.Islemler.KulKod)
            SaveRestore.EventObject(Me.GridView1, Me.Name)

            Dim View As New ObredexCommon.Obredex.Views.Grid(Me.GridView1)
            View.Indicator()
            ' Rows are loaded before the mode is applied, so both modes start from the same
            ' unfiltered-or-filtered list.
            Liste()
            If _tip = Tip.Liste Then
                GridView1.OptionsBehavior.Editable = False
                BarButtonItem1.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                GridView1.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.None
                ' Liste mode hides the save button and the new-item row, leaving the grid
                ' read-only for picking.
                View.ListeAyar(50, False)
            Else
                GridView1.OptionsBehavior.Editable = True
                BarButtonItem1.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                ' Tanim mode adds an empty new-item row at the bottom of the grid for typing new
                ' types.
                GridView1.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
                View.VeriListeAyar(50)
                View.EditSettings()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Public Sub Liste()
        Try
            ' Code and name are joined with nothing between them, so a search can match across the
            ' join: code "AB" with name "CD" is found by "BC".
            Dim Komut As New SqlClient.SqlCommand("SELECT * FROM " & SirketName & "..BANKHESTIP WITH(NOLOCK)" & vbNewLine & "WHERE UPPER(BANKTIPKOD) + '' + UPPER(BANKTIPADI) LIKE '%' + @Ara + '%'", Baglan)
            ' The search is trimmed, '*' becomes a SQL wildcard and the text is upper-cased:
            ' "ab*c" becomes "AB%C", giving the pattern '%AB%C%'.
            Komut.Parameters.AddWithValue("@Ara", txtAra.Text.Trim.Replace("*", "%").ToUpper)
            GridControl1.DataSource = ObredexCommon.Obredex.Data.DataFill.Datatable(Komut)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Escape closes the form from the form itself, the group box, the grid or an open grid cell
    ''' editor.
    ''' </summary>
    Private Sub GridControl1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown, GroupControl1.KeyDown, GridControl1.KeyDown, GridControl1.EditorKeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Me.Close()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BarButtonItem3_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BarButtonItem1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            If _tip = Tip.Tanim Then
                ' Moves focus off the row being edited, so its pending cell values are in the grid
                ' before the rows are read below.
                GridView1.FocusedColumn = GridView1.Columns("BANKTIPKOD")
                GridView1.FocusedRowHandle = -1
                If Msg.Sor(Msg.AskSave, False) = System.Windows.Forms.DialogResult.OK Then
                    ' Closing first keeps Open from failing if an earlier step left the connection
                    ' open.
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Baglan.Open()
                    Dim Komut As New SqlClient.SqlCommand
                    Komut.Connection = Baglan
                    Dim Trans As SqlClient.SqlTransaction = Baglan.BeginTransaction
                    Komut.Transaction = Trans
                    ' A timeout of 0 lets the delete and inserts run with no time limit.
                    Komut.CommandTimeout = 0
                    Try
                        ' The save replaces every stored row with the grid's rows, so the delete
                        ' and all inserts must commit or roll back together.
                        Komut.CommandText = "DELETE FROM  " & SirketName & "..BANKHESTIP"
                        Komut.ExecuteNonQuery()
                        For i As Integer = 0 To GridView1.DataRowCount - 1
                            ' A DBNull cell turns into an empty string here. A cell with no value
                            ' at all throws, which rolls the whole save back.
                            Dim BANKTIPKOD As String = GridView1.GetRowCellValue(i, "BANKTIPKOD").ToString.Trim
                            Dim BANKTIPADI As String = GridView1.GetRowCellValue(i, "BANKTIPADI").ToString.Trim
                            Dim BANKTIPOZKOD As String = GridView1.GetRowCellValue(i, "BANKTIPOZKOD").ToString.Trim
                            ' Rows with a blank code are left out, so clearing a code deletes that
                            ' type on save.
                            If BANKTIPKOD <> "" Then
                                Komut.CommandText = "INSERT INTO  " & SirketName & "..BANKHESTIP(BANKTIPKOD,BANKTIPADI,BANKTIPOZKOD) " & vbNewLine & "VALUES(@BANKTIPKOD,@BANKTIPADI,@BANKTIPOZKOD)"
                                ' The same command is reused for each row, so the previous row's
                                ' parameters must be cleared first.
                                Komut.Parameters.Clear()
                                Komut.Parameters.AddWithValue("@BANKTIPKOD", BANKTIPKOD)
                                Komut.Parameters.AddWithValue("@BANKTIPADI", BANKTIPADI)
                                Komut.Parameters.AddWithValue("@BANKTIPOZKOD", BANKTIPOZKOD)
                                Komut.ExecuteNonQuery()
                            End If
                        Next
                        Trans.Commit()
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                        Msg.Mesaj(Msg.Saved, False)
                    Catch ex As Exception
                        ' Rollback undoes the delete as well, leaving the table as it was before
                        ' the save.
                        Trans.Rollback()
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                        Msg.Hata(ex)
                    End Try
                End If
            End If
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem2_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            ' Exports what the grid currently shows, under the form's title.
            Dim BF As New FrmExport(Me.GridView1, Me.Text)
            BF.ShowDialog()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl1.DoubleClick
        Try
            If _tip = Tip.Liste Then
                ' Negative handles, such as the new-item row, have no data row and are ignored.
                If GridView1.FocusedRowHandle >= 0 Then
                    Dim DR As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
                    ' Result is only appended to, so it gathers one entry for each pick made while
                    ' the form is open.
                    Result.Add(New IResult With {.TipKod = DR.Item("BANKTIPKOD").ToString, .TipAdi = DR.Item("BANKTIPADI").ToString, .OzelKod = DR.Item("BANKTIPOZKOD").ToString})
                    ' Setting DialogResult closes a form shown with ShowDialog and returns OK to
                    ' the caller.
                    Me.DialogResult = System.Windows.Forms.DialogResult.OK
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Up on the first row wraps to the last and Down on the last wraps to the first. PageUp on the
    ''' first row, or in pick mode any other key, sends focus back to the filter box; in definition
    ''' mode other keys stay with the grid for editing.
    ''' </summary>
    Private Sub GridControl1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        Try
            If e.KeyCode = Keys.Up Then
                If GridView1.FocusedRowHandle = 0 Then
                    GridView1.FocusedRowHandle = GridView1.DataRowCount - 1
                End If
            ElseIf e.KeyCode = Keys.PageUp Then
                If GridView1.FocusedRowHandle = 0 Then
                    txtAra.Focus()
                End If
            ElseIf (e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown) And GridView1.FocusedRowHandle = GridView1.DataRowCount - 1 Then
                GridView1.FocusedRowHandle = 0
            ElseIf e.KeyCode = Keys.Enter Then
                ' Enter acts as a double-click, so it picks the row only in Liste mode.
                GridControl1_DoubleClick(sender, e)
            ElseIf e.KeyCode = Keys.Escape Then
                Me.Close()
            Else
                If _tip = Tip.Liste And e.KeyCode <> Keys.Down And e.KeyCode <> Keys.PageDown And e.KeyCode <> Keys.Up And e.KeyCode <> Keys.PageUp And e.KeyCode <> Keys.Enter Then
                    txtAra.Focus()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Tanim is the editable mode with save, and Liste is the read-only picker.
    ''' </summary>
    Public Enum Tip
        Tanim = 0
        Liste = 1
    End Enum

    Private Sub txtAra_TextChanged(sender As Object, e As EventArgs) Handles txtAra.TextChanged
        Try
            ' An empty box shows a drop-down button and any text shows a delete button.
            If txtAra.Text.Trim = "" Then
                txtAra.Properties.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Down
            Else
                txtAra.Properties.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete
            End If
            ' The database is queried again on every change to the search text.
            Liste()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtAra_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAra.KeyDown
        Try
            ' Down or PageDown leave the search box for the grid, which matches the grid's PageUp
            ' back to the box.
            If e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Down Then
                GridView1.Focus()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Filled by picks in Liste mode and read by the caller after the dialog closes.
    ''' </summary>
    Public Result As New List(Of IResult)

    ''' <summary>
    ''' Holds a picked row's code, name and BANKTIPOZKOD value as strings.
    ''' </summary>
    Public Class IResult
        Public Property TipKod As String
        Public Property TipAdi As String
        Public Property OzelKod As String
    End Class
End Class
