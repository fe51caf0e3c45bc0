' Shows a searchable grid of bank branch rows from the master database's BANKSUBETAN table,
' optionally limited to one bank, and returns the chosen row to the caller. Load restores the
' saved grid layout, then runs List, and every change to the search box runs List again.
' Double-click or Enter copies the focused row into Result and sets DialogResult to OK, so a
' caller reads Result after ShowDialog returns OK. Key handlers move focus between the search box
' and the grid and wrap the grid selection at its ends.
Imports DevExpress.Data.Helpers
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.ButtonsPanelControl
Imports DevExpress.XtraEditors.Controls
Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexCommon.Obredex.Views

Public Class FrmListBankaSube

    ''' <summary>
    ''' Each selection appends one item, so repeated picks on the same form instance leave several
    ''' entries.
    ''' </summary>
    Public Result As New List(Of IResult)
    ''' <summary>
    ''' An empty value means no bank filter is applied in List.
    ''' </summary>
    Dim BankNo As String
    Dim Msg As New Obredex.Editors.Messages
    Public Sub New()

        ' Bu çağrı Windows Form Tasarımcısı için gereklidir.
        InitializeComponent()

        BankNo = ""

    End Sub

    Public Sub New(_BankNo As String)

        ' Bu çağrı Windows Form Tasarımcısı için gereklidir.
        InitializeComponent()

        ' InitializeComponent() çağrısından sonra başlatmalarınızı ekleyin.

        BankNo = _BankNo
    End Sub

    Private Sub FrmListBankaSube_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The per-user layout is keyed by the form name and applied before the first List call
            ' fills the grid.
            Dim _Restore As New Obredex.Editors.SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            _Restore.EventObject(GridViewSubeListesi, Me.Name)
            Dim _GridView As New Obredex.Views.Grid(GridViewSubeListesi)
            _GridView.ListeAyar(45, True)
            List()

        Catch ex As Exception

        End Try
    End Sub
    Public Sub List()
        Try
            ' In the search text, '*' becomes the SQL '%' wildcard and single quotes are doubled,
            ' and the term is wrapped in '%'. For example, "mer*ez" matches any name-plus-number
            ' text containing "mer" followed later by "ez". With BankNo empty the condition is
            ' BANSUBBANKANO=BANSUBBANKANO, which keeps every row whose bank number is not NULL.
            Islemler.Command.CommandText = "select * from " & Islemler.MasterName & "..BANKSUBETAN with(nolock) " &
              " WHERE 1=1 AND BANSUBADI + ' ' + BANSUBNO LIKE " & "'%' + '" & txtAra.Text.Trim.Replace("*", "%").Replace("'", "''") & "'+'%'" &
              " AND BANSUBBANKANO=" & If(BankNo = "", "BANSUBBANKANO", "'" & Replace(BankNo, "'", "''") & "'")

            Obredex.Data.DataFill.View(Islemler.Command, GridControl1)

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub GroupControl2_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl2.CustomButtonClick
        Try
            Dim _Export As New ObredexForms.FrmExport(GridViewSubeListesi, Me.Name)
            _Export.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' A negative handle means no data row is focused, for example in an empty grid, so
            ' nothing is returned.
            If GridViewSubeListesi.FocusedRowHandle < 0 Then Return
            Dim Dr As DataRow = GridViewSubeListesi.GetDataRow(GridViewSubeListesi.FocusedRowHandle)
            ' Every field except SubeAd is assigned straight from the DataRow object and relies on
            ' implicit conversion to String.
            Result.Add(New IResult With {
                       .SubeNo = Dr("BANSUBNO"),
                       .SubeAd = Dr("BANSUBADI").ToString,
                       .BankaNo = Dr("BANSUBBANKANO"),
                       .BankaAd = Dr("BANSUBBANKAADI"),
                       .SubeYetki = Dr("BANSUBYETKILI"),
                       .SubeOzkod1 = Dr("BANSUBOZKOD1"),
                       .SubeOzkod2 = Dr("BANSUBOZKOD2"),
                       .SubeOzkod3 = Dr("BANSUBOZKOD3"),
                       .SubeOzkod4 = Dr("BANSUBOZKOD4"),
                       .SubeOzkod5 = Dr("BANSUBOZKOD5")
                       })
            ' On a form shown modally, setting DialogResult closes it and hands OK back to the
            ' caller.
            DialogResult = DialogResult.OK

        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    Private Sub GridControl1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        Try
            ' Up on the first row moves focus to the last row.
            If e.KeyCode = Keys.Up Then
                If GridViewSubeListesi.FocusedRowHandle = 0 Then
                    GridViewSubeListesi.FocusedRowHandle = GridViewSubeListesi.DataRowCount - 1
                End If
                Exit Sub
            End If
            ' PageUp on the first row hands focus back to the search box.
            If e.KeyCode = Keys.Prior Then
                If GridViewSubeListesi.FocusedRowHandle = 0 Then
                    txtAra.Focus()
                End If
                Exit Sub
            End If
            ' Down or PageDown on the last row wraps focus to the first row.
            If (e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next) And GridViewSubeListesi.FocusedRowHandle = GridViewSubeListesi.DataRowCount - 1 Then
                GridViewSubeListesi.FocusedRowHandle = 0
                Exit Sub
            End If
            If e.KeyCode = Keys.Enter Then
                ' Enter goes through the same selection path as a double-click.
                GridControl1_DoubleClick(sender, e)
                Exit Sub
            End If
            If e.KeyCode = Keys.Escape Then
                Close()
                Exit Sub
            End If
            ' Navigation keys stop here; any other key moves focus to the search box so typing
            ' continues the search.
            If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Prior Or e.KeyCode = Keys.Enter Then Exit Sub
            txtAra.Focus()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtAra_TextChanged(sender As Object, e As EventArgs) Handles txtAra.TextChanged
        Try
            ' The editor button shows a search icon when the box is empty and a close icon
            ' otherwise. Each keystroke requeries the list.
            If txtAra.Text.Trim = "" Then
                txtAra.Properties.Buttons(0).Kind = ButtonPredefines.Search
            Else
                txtAra.Properties.Buttons(0).Kind = ButtonPredefines.Close
            End If
            List()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtAra_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAra.KeyDown
        Try
            ' Down or PageDown moves from the search box into the grid.
            If e.KeyCode = Keys.Next Or e.KeyCode = Keys.Down Then
                GridViewSubeListesi.Focus()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Holds one chosen branch; each property is filled from the matching BANSUB column.
    ''' </summary>
    Public Class IResult
        Public Property SubeNo As String
        Public Property SubeAd As String
        Public Property BankaNo As String
        Public Property BankaAd As String
        Public Property SubeYetki As String
        Public Property SubeOzkod1 As String
        Public Property SubeOzkod2 As String
        Public Property SubeOzkod3 As String
        Public Property SubeOzkod4 As String
        Public Property SubeOzkod5 As String
    End Class
End Class
