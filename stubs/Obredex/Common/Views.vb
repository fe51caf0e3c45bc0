' Stand-in for the vendor library ObredexCommon: Obredex.Views.Grid, standard GridView settings and row helpers.
Imports DevExpress.XtraGrid.Views.Grid

Namespace ObredexCommon.Obredex.Views
    Public Class Grid
        Private ReadOnly V As GridView

        Public Sub New(view As GridView)
            V = view
        End Sub

        ''' <summary>Read-only list: indicator of width n; satirNo shows row numbers in it.</summary>
        Public Sub ListeAyar(n As Integer, satirNo As Boolean)
            V.OptionsBehavior.Editable = False
            V.OptionsView.ShowGroupPanel = False
            V.OptionsView.ShowIndicator = n > 0 OrElse satirNo
            If n > 0 Then V.IndicatorWidth = n
            If satirNo Then Indicator()
        End Sub

        ''' <summary>Data-entry grid: indicator of width n with row numbers; leaves Editable and the new-item row as they are.</summary>
        Public Sub VeriListeAyar(n As Integer)
            V.OptionsView.ShowGroupPanel = False
            V.IndicatorWidth = n
            Indicator()
        End Sub

        Public Sub EditSettings()
            V.OptionsBehavior.Editable = True
        End Sub

        ''' <summary>Row numbers (handle + 1) in the indicator column.</summary>
        Public Sub Indicator()
            V.OptionsView.ShowIndicator = True
            RemoveHandler V.CustomDrawRowIndicator, AddressOf SatirNo
            AddHandler V.CustomDrawRowIndicator, AddressOf SatirNo
        End Sub

        Private Shared Sub SatirNo(sender As Object, e As RowIndicatorCustomDrawEventArgs)
            If e.Info.IsRowIndicator AndAlso e.RowHandle >= 0 Then e.Info.DisplayText = (e.RowHandle + 1).ToString
        End Sub

        Public Sub UpRow()
            Tasi(-1)
        End Sub

        Public Sub DownRow()
            Tasi(1)
        End Sub

        Private Sub Tasi(yon As Integer)
            Dim h = V.FocusedRowHandle, k = h + yon
            If h < 0 OrElse k < 0 OrElse k >= V.DataRowCount Then Return
            Dim a = V.GetDataRow(h), b = V.GetDataRow(k)
            Dim x = a.ItemArray
            a.ItemArray = b.ItemArray
            b.ItemArray = x
            V.FocusedRowHandle = k
        End Sub

        ''' <summary>Opens an empty row at the focused position (rows below move down).</summary>
        Public Shared Sub ArayaSatir(view As GridView)
            Dim h = view.FocusedRowHandle
            Kaydir(view, h)
            If h >= 0 Then
                Dim r = view.GetDataRow(h)
                For i = 0 To r.Table.Columns.Count - 1
                    r(i) = DBNull.Value
                Next
                view.FocusedRowHandle = h
            End If
        End Sub

        ''' <summary>Duplicates the focused row just below it: the new row is focused and the copy written into it cell by cell through the
        ''' view, as the user's entry does, so that the view's change handlers see it.</summary>
        Public Shared Sub CopyRow(view As GridView)
            Dim h = view.FocusedRowHandle
            If h < 0 OrElse h >= view.DataRowCount Then Return
            Dim kaynak = view.GetDataRow(h), degerler = kaynak.ItemArray
            Kaydir(view, h + 1)
            view.FocusedRowHandle = h + 1
            For i = 0 To degerler.Length - 1
                view.SetFocusedRowCellValue(kaynak.Table.Columns(i).ColumnName, degerler(i))
            Next
        End Sub

        ''' <summary>Appends a row and moves rows h.. one down, so row h is free.</summary>
        Private Shared Sub Kaydir(view As GridView, h As Integer)
            view.AddNewRow()
            If h < 0 Then Return
            For j = view.DataRowCount - 1 To h + 1 Step -1
                view.GetDataRow(j).ItemArray = view.GetDataRow(j - 1).ItemArray
            Next
        End Sub
    End Class
End Namespace
