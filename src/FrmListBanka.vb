' A bank picker dialog that lists rows of the BANKTAN table from the master database in a grid and
' narrows them as the user types in the search box. On load it restores the saved grid layout,
' sets up the grid and runs the first query. Double-clicking a row, or pressing Return on it,
' appends that bank's number and name to Result and sets DialogResult to OK, which the caller
' reads after ShowDialog returns. Key handlers move focus between the search box and the grid and
' wrap row navigation at both ends.
Imports System.Data.SqlClient
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Views
Imports DevExpress.XtraEditors
Imports ObredexForms
Imports ObredexCommon

Public Class FrmListBanka
    Dim Msg As New Messages
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Public Class IResult
        Public Property BankaNo As String
        Public Property BankaAd As String
    End Class
    ''' <summary>
    ''' Each selection is appended and this class never clears the list, so callers read the picked
    ''' row here.
    ''' </summary>
    Public Result As New List(Of IResult)

    Private Sub FrmListBanka_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' The layout is restored and the grid configured before List fills it, so saved column
            ' settings apply to the first load.
            Dim Kayit As New SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            Kayit.EventObject(GridViewBankaListesi, Me.Name)

            Dim grv As New Grid(GridViewBankaListesi)
            grv.ListeAyar(45, True)
            List()
        Catch ex As Exception

        End Try
    End Sub

    Public Sub List()
        Try
            ' The search text is trimmed, each * becomes the SQL % wildcard, and single quotes are
            ' doubled so they stay literal. For example, "ZIR*BANK" yields LIKE '%ZIR%BANK%',
            ' matched against the name, a space, then the number.
            Islemler.Command.CommandText = "select * from " & Islemler.MasterName & "..BANKTAN with(nolock) " & _
            " WHERE 1=1 AND BANKADI + ' ' + BANKNO LIKE '%' + '" _
            & txtAra.Text.Trim.Replace("*", "%").Replace("'", "''") & "'+'%'"
            Obredex.Data.DataFill.View(Islemler.Command, GridControl1)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GroupControl2_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl2.CustomButtonClick
        Try
            Dim frm As New FrmExport(GridViewBankaListesi, Me.Name)
            frm.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' A negative handle means no data row is focused, for example when the grid is empty.
            If GridViewBankaListesi.FocusedRowHandle < 0 Then
                Exit Sub
            End If
            Dim row As DataRow = GridViewBankaListesi.GetDataRow(GridViewBankaListesi.FocusedRowHandle)
            Result.Add(New IResult With
                                  {
                                   .BankaNo = CStr(row("BANKNO")),
                                   .BankaAd = row("BANKADI").ToString
                                  })
            Me.DialogResult = DialogResult.OK
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridControl1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        Try
            If e.KeyCode = Keys.Up Then
                ' Up on the first row wraps to the last. With 5 rows, the handle goes from 0 to 4.
                If GridViewBankaListesi.FocusedRowHandle = 0 Then
                    GridViewBankaListesi.FocusedRowHandle = GridViewBankaListesi.DataRowCount - 1
                End If
            ElseIf e.KeyCode = Keys.PageUp Then
                If GridViewBankaListesi.FocusedRowHandle = 0 Then
                    txtAra.Focus()
                End If
            ElseIf e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Then
                ' Down or PageDown on the last row wraps back to the first row.
                If GridViewBankaListesi.FocusedRowHandle = GridViewBankaListesi.DataRowCount - 1 Then
                    GridViewBankaListesi.FocusedRowHandle = 0
                End If
            ElseIf e.KeyCode = Keys.Return Then
                ' Return uses the same selection path as a double-click.
                GridControl1_DoubleClick(sender, e)
            ElseIf e.KeyCode = Keys.Escape Then
                Me.Close()
            ElseIf e.KeyCode <> Keys.Down And e.KeyCode <> Keys.PageDown And e.KeyCode <> Keys.Up And e.KeyCode <> Keys.PageUp And e.KeyCode <> Keys.Return Then
                txtAra.Focus()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtAra_TextChanged(sender As Object, e As EventArgs) Handles txtAra.TextChanged
        Try
            If txtAra.Text.Trim = "" Then
                ' The button shows an ellipsis when the box is empty and a delete glyph once text
                ' is present.
                txtAra.Properties.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis
            Else
                txtAra.Properties.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete
            End If
            List()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtAra_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAra.KeyDown
        Try
            ' Down or PageDown from the search box moves focus into the grid.
            If e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Down Then
                GridViewBankaListesi.Focus()
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
