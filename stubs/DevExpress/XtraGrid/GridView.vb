' Stand-in for DevExpress: DevExpress.XtraGrid.Views.Grid (GridView over a DataGridView, its options and event arguments).
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Views.Grid
    Public Enum NewItemRowPosition
        None = 0
        ''' <summary>
        ''' Only None and Bottom exist in this stub, unlike DevExpress, whose NewItemRowPosition
        ''' also has Top for a new-item row above the data rows.
        ''' </summary>
        Bottom = 2
    End Enum

    Public Enum DrawFocusRectStyle
        RowFocus = 2
        RowFullFocus = 3
    End Enum

    Public Class GridOptionsView
        Private ReadOnly View As GridView
        Private _pos As NewItemRowPosition, _indicator As Boolean = True
        Friend Sub New(view As GridView)
            Me.View = view
        End Sub
        Public Property ColumnAutoWidth As Boolean = True
        ''' <summary>
        ''' ColumnHeaderAutoHeight, ShowGroupPanel and ShowFooter are only stored in this stub: no
        ''' code reads them, so no group panel or footer is ever drawn, unlike DevExpress, which
        ''' shows the group panel by default and a footer when ShowFooter is set.
        ''' </summary>
        Public Property ColumnHeaderAutoHeight As DefaultBoolean = DefaultBoolean.Default
        Public Property EnableAppearanceEvenRow As Boolean
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowFooter As Boolean
        Public Property ShowIndicator As Boolean
            Get
                Return _indicator
            End Get
            Set(value As Boolean)
                _indicator = value : View.OptionsChanged()
            End Set
        End Property
        ''' <summary>Bottom shows an empty row under the data rows; a value entered there adds a DataTable row.</summary>
        Public Property NewItemRowPosition As NewItemRowPosition
            Get
                Return _pos
            End Get
            Set(value As NewItemRowPosition)
                _pos = value : View.OptionsChanged()
            End Set
        End Property
    End Class

    Public Class GridOptionsBehavior
        Private ReadOnly View As GridView
        Private _editable As Boolean = True
        Friend Sub New(view As GridView)
            Me.View = view
        End Sub
        Public Property Editable As Boolean
            Get
                Return _editable
            End Get
            Set(value As Boolean)
                _editable = value : View.OptionsChanged()
            End Set
        End Property
    End Class

    Public Class GridOptionsSelection
        ''' <summary>
        ''' These selection options are only stored in this stub and never change how focused cells
        ''' or rows are painted, unlike DevExpress, which uses them for painting.
        ''' </summary>
        Public Property EnableAppearanceFocusedCell As Boolean = True
        Public Property EnableAppearanceFocusedRow As Boolean = True
        Public Property EnableAppearanceHideSelection As Boolean = True
    End Class

    Public Class GridViewAppearances
        Public ReadOnly Property Row As New AppearanceObject
        Public ReadOnly Property EvenRow As New AppearanceObject
        ''' <summary>
        ''' OddRow is never applied in this stub; only Row, EvenRow (when EnableAppearanceEvenRow is
        ''' set) and HeaderPanel reach the grid's cell styles. DevExpress applies OddRow through its
        ''' own option.
        ''' </summary>
        Public ReadOnly Property OddRow As New AppearanceObject
        Public ReadOnly Property HeaderPanel As New AppearanceObject
    End Class

    ''' <summary>Shows the GridControl's DataTable (through its DefaultView) in the GridControl's DataGridView: one grid column per
    ''' GridColumn, row handle = index in the DataView (the DataTable row index when nothing is sorted or deleted). Values are
    ''' read from and written to the DataRows; the grid's cells only mirror them.</summary>
    Public Class GridView
        Inherits ColumnView
        Private Const BW As Integer = 17   ' width of a cell button
        Private _dv As DataView, _focRow As Integer = -1, _focObj As Object, _focCol As GridColumn
        Private _fill As Integer, _move As Integer, _commit As Integer, _colsDirty As Boolean = True, _extra As Boolean   ' _extra: the grid shows the new-item row as its last row
        Private _dropDown As ToolStripDropDown   ' the open lookup or date drop-down
        Public ReadOnly Property Columns As GridColumnCollection
        Public ReadOnly Property OptionsView As GridOptionsView
        Public ReadOnly Property OptionsBehavior As GridOptionsBehavior
        Public ReadOnly Property OptionsSelection As New GridOptionsSelection
        Public ReadOnly Property Appearance As New GridViewAppearances
        ''' <summary>
        ''' FocusRectStyle, LevelIndent and PreviewIndent are only stored in this stub and nothing
        ''' draws with them, unlike DevExpress, where they shape the focus rectangle and indents.
        ''' </summary>
        Public Property FocusRectStyle As DrawFocusRectStyle
        Public Property LevelIndent As Integer
        Public Property PreviewIndent As Integer
        Public Property RowHeight As Integer = -1
        Public Property ColumnPanelRowHeight As Integer = -1
        Public Property IndicatorWidth As Integer = -1
        Public Event CellValueChanged As EventHandler(Of CellValueChangedEventArgs)
        Public Event CustomColumnDisplayText As EventHandler(Of CustomColumnDisplayTextEventArgs)
        Public Event RowStyle As EventHandler(Of RowStyleEventArgs)
        Public Event CustomDrawRowIndicator As EventHandler(Of RowIndicatorCustomDrawEventArgs)
        Public Event FocusedRowObjectChanged As EventHandler(Of FocusedRowObjectChangedEventArgs)
        Public Event DataSourceChanged As EventHandler

        Public Sub New()
            Columns = New GridColumnCollection(Me)
            OptionsView = New GridOptionsView(Me)
            OptionsBehavior = New GridOptionsBehavior(Me)
        End Sub

        Private ReadOnly Property G As DataGridView
            Get
                Return GridControl?.Grid
            End Get
        End Property
        Private ReadOnly Property Ready As Boolean
            Get
                Return G IsNot Nothing AndAlso Not Initializing AndAlso Not GridControl.Initializing AndAlso GridControl.MainView Is Me
            End Get
        End Property

        '---- data access (row handles) ----
        Public ReadOnly Property DataRowCount As Integer
            Get
                Return If(_dv Is Nothing, 0, _dv.Count)
            End Get
        End Property
        Private Function IsValidRowHandle(rowHandle As Integer) As Boolean
            Return rowHandle >= 0 AndAlso rowHandle < DataRowCount
        End Function
        Public Function GetRow(rowHandle As Integer) As Object
            Return If(IsValidRowHandle(rowHandle), _dv(rowHandle), Nothing)
        End Function
        Public Function GetDataRow(rowHandle As Integer) As DataRow
            Return If(IsValidRowHandle(rowHandle), _dv(rowHandle).Row, Nothing)
        End Function
        ''' <summary>The DataTable value (DBNull for NULL) of any field of the row, with or without a GridColumn; Nothing for an invalid handle or field.</summary>
        Public Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            Dim r = GetDataRow(rowHandle)
            If r Is Nothing OrElse fieldName Is Nothing OrElse Not r.Table.Columns.Contains(fieldName) Then Return Nothing
            Return r(fieldName)
        End Function
        Public Function GetRowCellValue(rowHandle As Integer, column As GridColumn) As Object
            Return If(column Is Nothing, Nothing, GetRowCellValue(rowHandle, column.FieldName))
        End Function
        Public Function GetFocusedRowCellValue(fieldName As String) As Object
            Return GetRowCellValue(_focRow, fieldName)
        End Function
        Public Function GetFocusedRowCellValue(column As GridColumn) As Object
            Return GetRowCellValue(_focRow, column)
        End Function
        Public Function GetRowCellDisplayText(rowHandle As Integer, column As GridColumn) As String
            Return DisplayText(column, GetRowCellValue(rowHandle, column))
        End Function

        ''' <summary>Writes the value (converted to the column's type) into the DataRow and
        ''' raises CellValueChanged. On the new-item row it first adds a DataTable row.</summary>
        Public Sub SetRowCellValue(rowHandle As Integer, fieldName As String, value As Object)
            WriteCell(rowHandle, If(Columns.ColumnByFieldName(fieldName), New GridColumn With {.FieldName = fieldName}), value)
        End Sub
        Public Sub SetRowCellValue(rowHandle As Integer, column As GridColumn, value As Object)
            If column IsNot Nothing Then WriteCell(rowHandle, column, value)
        End Sub
        Public Sub SetFocusedRowCellValue(fieldName As String, value As Object)
            SetRowCellValue(_focRow, fieldName, value)
        End Sub
        Public Sub SetFocusedRowCellValue(column As GridColumn, value As Object)
            SetRowCellValue(_focRow, column, value)
        End Sub
        Private Sub WriteCell(h As Integer, column As GridColumn, value As Object)
            If _dv Is Nothing Then Return
            If h = GridControl.NewItemRowHandle AndAlso ShowsNewItemRow Then h = AddRow()
            Dim r = GetDataRow(h)
            If r Is Nothing OrElse Not r.Table.Columns.Contains(column.FieldName) Then Return
            ' A cell the user empties is NULL; "" given in code is refused by a non-text column, as by its DataRow.
            Dim v = If(_commit = 0 AndAlso "".Equals(value), value, ToColumnType(value, r.Table.Columns(column.FieldName).DataType))
            r(column.FieldName) = v
            RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(h, column, v))
        End Sub

        Friend Shared Function ToColumnType(v As Object, t As Type) As Object
            If v Is Nothing OrElse IsDBNull(v) Then Return DBNull.Value
            If t Is GetType(Object) OrElse t.IsInstanceOfType(v) Then Return v
            If t Is GetType(String) Then Return v.ToString()
            If TypeOf v Is String Then
                Dim s = DirectCast(v, String).Trim()
                If s = "" Then Return DBNull.Value
                If t Is GetType(Date) Then Return CDate(s)
                If t Is GetType(Boolean) AndAlso Not IsNumeric(s) Then Return CBool(s)
                v = CDec(s)   ' the current culture's number format ("1.234,56")
            End If
            If TypeOf v Is Boolean Then v = If(CBool(v), 1, 0)
            If t Is GetType(Boolean) Then Return CDec(v) <> 0
            Return Convert.ChangeType(v, t, Globalization.CultureInfo.CurrentCulture)
        End Function

        Public Sub AddNewRow()
            If _dv IsNot Nothing Then AddRow()
        End Sub
        Private Function AddRow() As Integer
            CloseEditor()
            Dim r = _dv.Table.NewRow()
            _dv.Table.Rows.Add(r)
            Dim h = DataRowCount - 1
            While h > 0 AndAlso _dv(h).Row IsNot r
                h -= 1
            End While
            SetFocusedRow(h, True)
            Return h
        End Function
        Public Sub DeleteRow(rowHandle As Integer)
            If IsValidRowHandle(rowHandle) Then _dv(rowHandle).Delete()
        End Sub

        '---- focus ----
        ''' <summary>Handle of the focused data row; -1 (none) after setting a negative value, which first commits an open
        ''' editor; NewItemRowHandle on the new-item row. Values out of range are ignored.</summary>
        Public Property FocusedRowHandle As Integer
            Get
                Return _focRow
            End Get
            Set(value As Integer)
                If value = GridControl.NewItemRowHandle AndAlso ShowsNewItemRow Then
                    SetFocusedRow(value, True)
                ElseIf value < 0 Then
                    CloseEditor()
                    SetFocusedRow(-1, True)
                ElseIf value < DataRowCount Then
                    SetFocusedRow(value, True)
                End If
            End Set
        End Property
        Public Property FocusedColumn As GridColumn
            Get
                Return _focCol
            End Get
            Set(value As GridColumn)
                _focCol = value : ShowFocus()
            End Set
        End Property
        Public ReadOnly Property VisibleColumns As List(Of GridColumn)
            Get
                Return Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.VisibleIndex).ToList()
            End Get
        End Property
        Private Sub SetFocusedRow(h As Integer, push As Boolean, Optional force As Boolean = False)
            Dim oldH = _focRow, oldObj = _focObj
            _focRow = h : _focObj = GetRow(h)
            If push Then ShowFocus()
            If force OrElse oldH <> h OrElse oldObj IsNot _focObj Then RaiseEvent FocusedRowObjectChanged(Me, New FocusedRowObjectChangedEventArgs())
        End Sub
        ''' <summary>Puts the grid's current cell on the focused row and column.</summary>
        Private Sub ShowFocus()
            Dim g = Me.G
            If g Is Nothing OrElse Not Ready Then Return
            If _commit > 0 Then   ' the grid is committing a cell edit: move its current cell afterwards
                If g.IsHandleCreated Then g.BeginInvoke(New Action(AddressOf ShowFocus))
                Return
            End If
            _move += 1
            Try
                Dim r = If(_focRow <> GridControl.NewItemRowHandle, _focRow, If(_extra, g.Rows.Count - 1, -1))
                Dim c = If(_focCol IsNot Nothing AndAlso _focCol.Visible AndAlso _focCol.Col IsNot Nothing, _focCol, VisibleColumns.FirstOrDefault(Function(x) x.Col IsNot Nothing))
                If r < 0 OrElse r >= g.Rows.Count OrElse c Is Nothing Then
                    g.CurrentCell = Nothing
                ElseIf g.CurrentCell Is Nothing OrElse g.CurrentCell.RowIndex <> r OrElse g.CurrentCell.ColumnIndex <> c.Col.Index Then
                    g.CurrentCell = g.Rows(r).Cells(c.Col.Index)
                End If
            Catch ex As Exception
            Finally
                _move -= 1
            End Try
        End Sub
        Private Sub OnCurrentCellChanged(sender As Object, e As EventArgs)
            Dim cc = G.CurrentCell
            If _move > 0 OrElse _fill > 0 OrElse cc Is Nothing Then Return
            _focCol = ColumnAt(cc.ColumnIndex)
            SetFocusedRow(RowHandleAt(cc.RowIndex), False)
        End Sub

        '---- editor ----
        Public Sub ShowEditor()
            ShowFocus()
            If G?.CurrentCell IsNot Nothing Then G.BeginEdit(True)
        End Sub
        Public Sub CloseEditor()
            If G IsNot Nothing AndAlso _commit = 0 AndAlso G.IsCurrentCellInEditMode Then G.EndEdit()
        End Sub

        '---- filters, layout ----
        ''' <summary>The stand-in applies no column or find filters, so every data row is always shown.</summary>
        Public Sub ClearColumnsFilter()
        End Sub
        Public Sub ClearFindFilter()
        End Sub
        Public Sub BestFitColumns()
            If G Is Nothing Then Return
            For Each c In VisibleColumns
                If c.Col IsNot Nothing Then c.Width = Math.Min(400, Math.Max(40, c.Col.GetPreferredWidth(DataGridViewAutoSizeColumnMode.AllCells, True)))
            Next
        End Sub
        Public Sub ColumnsCustomization()
            ShowCustomization()
        End Sub
        ''' <summary>A small tool window listing the columns allowed in it; checking one shows it.</summary>
        Public Sub ShowCustomization()
            ' This stub lists every column allowed in the form with a check box, visible ones
            ' checked. DevExpress's customization form lists only hidden columns, which the user
            ' drags onto the header panel to show them.
            Dim cols = Columns.Where(Function(c) c.OptionsColumn.ShowInCustomizationForm).ToList()
            Dim f As New Form With {.Text = "Customization", .Size = New Size(240, 360), .FormBorderStyle = FormBorderStyle.SizableToolWindow, .StartPosition = FormStartPosition.CenterParent, .ShowInTaskbar = False}
            Dim l As New CheckedListBox With {.Dock = DockStyle.Fill, .CheckOnClick = True}
            For Each c In cols
                l.Items.Add(c.GetCaption(), c.Visible)
            Next
            AddHandler l.ItemCheck, Sub(s, e) cols(e.Index).Visible = (e.NewValue = CheckState.Checked)
            f.Controls.Add(l)
            f.Show(GridControl?.FindForm())
        End Sub

        '---- binding and layout of the DataGridView ----
        Friend Overrides Sub Attach(grid As GridControl)
            Dim g = grid.Grid
            g.AutoGenerateColumns = False : g.AllowUserToDeleteRows = False : g.AllowUserToResizeRows = False
            g.MultiSelect = False : g.EnableHeadersVisualStyles = False : g.BackgroundColor = SystemColors.Window
            g.EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2 : g.RowHeadersWidth = 30
            AddHandler g.CellFormatting, AddressOf OnCellFormatting
            AddHandler g.CellValueChanged, AddressOf OnCellValueChanged
            AddHandler g.CurrentCellChanged, AddressOf OnCurrentCellChanged
            AddHandler g.CurrentCellDirtyStateChanged, Sub(s, e) If TypeOf g.CurrentCell Is DataGridViewCheckBoxCell AndAlso g.IsCurrentCellDirty Then g.CommitEdit(DataGridViewDataErrorContexts.Commit)
            AddHandler g.CellBeginEdit, AddressOf OnCellBeginEdit
            AddHandler g.CellPainting, AddressOf OnCellPainting
            AddHandler g.MouseUp, AddressOf OnMouseUp
            AddHandler g.KeyDown, AddressOf OnGridKeyDown
            AddHandler g.ColumnHeaderMouseClick, AddressOf OnHeaderClick
            AddHandler g.RowPostPaint, AddressOf OnRowPostPaint
            AddHandler g.DataError, Sub(s, e) e.ThrowException = False
        End Sub

        Friend Overrides Sub Bind()
            If Not Ready Then Return
            If _dv IsNot Nothing Then RemoveHandler _dv.ListChanged, AddressOf OnListChanged
            Dim ds = GridControl.DataSource
            If TypeOf ds Is IListSource Then ds = DirectCast(ds, IListSource).GetList()
            _dv = TryCast(ds, DataView)
            If _dv IsNot Nothing Then
                AddHandler _dv.ListChanged, AddressOf OnListChanged
                If Columns.Count = 0 Then
                    Initializing = True   ' columns for every field, as DevExpress creates them for a view without columns
                    For Each dc As DataColumn In _dv.Table.Columns
                        Columns.Add(New GridColumn With {.FieldName = dc.ColumnName, .Name = "col" & dc.ColumnName, .Visible = True})
                    Next
                    Initializing = False
                End If
            End If
            Relayout()
            ShowSortGlyphs()
            SetFocusedRow(If(DataRowCount > 0, 0, -1), True, True)
            RaiseEvent DataSourceChanged(Me, EventArgs.Empty)
        End Sub

        Friend Sub ColumnsChanged()
            _colsDirty = True
            If Ready Then Relayout()
        End Sub

        Private Sub Relayout()
            Dim g = Me.G
            If _colsDirty Then
                _fill += 1
                Try
                    g.Rows.Clear() : g.Columns.Clear()
                    For Each c In VisibleColumns.Concat(Columns.Where(Function(x) Not x.Visible))
                        c.Col = If(TypeOf c.ColumnEdit Is RepositoryItemCheckEdit, New DataGridViewCheckBoxColumn(), New DataGridViewTextBoxColumn With {.CellTemplate = New TextCell})
                        c.Col.Tag = c : c.Col.SortMode = DataGridViewColumnSortMode.Programmatic
                        g.Columns.Add(c.Col)
                    Next
                Finally
                    _fill -= 1
                End Try
                _colsDirty = False
            End If
            ApplyOptions()
            For Each c In Columns
                ApplyColumn(c)
            Next
            Refill()
        End Sub

        ''' <summary>Brings a GridColumn's settings to its grid column (header, width, visibility, order, alignment).</summary>
        Friend Sub ApplyColumn(c As GridColumn)
            Dim dc = c.Col
            If dc Is Nothing OrElse G Is Nothing Then Return
            _move += 1
            Try
                dc.HeaderText = c.GetCaption()
                If c.Width > 0 Then dc.Width = c.Width : dc.FillWeight = c.Width
                dc.Visible = c.Visible
                StyleFrom(c.AppearanceHeader, dc.HeaderCell.Style)
                Dim t = FieldType(c.FieldName)
                If t IsNot Nothing AndAlso t IsNot GetType(Boolean) AndAlso (t.IsPrimitive OrElse t Is GetType(Decimal)) AndAlso Not TypeOf c.ColumnEdit Is RepositoryItemLookUpEdit Then dc.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                dc.DefaultCellStyle.Padding = New Padding(0, 0, CellButtons(c).Count * BW, 0)
                Dim vis = VisibleColumns.Where(Function(x) x.Col IsNot Nothing).ToList()
                For i = 0 To vis.Count - 1   ' visible columns first, in VisibleIndex order (the grid's own DisplayIndex is unreliable on Mono)
                    If vis(i).Col.Index = i Then Continue For
                    G.Columns.Remove(vis(i).Col) : G.Columns.Insert(i, vis(i).Col)
                    For r = 0 To Math.Min(DataRowCount, G.Rows.Count) - 1
                        FillCell(G.Rows(r), _dv(r).Row, vis(i))
                    Next
                Next
            Catch ex As Exception
            Finally
                _move -= 1
            End Try
        End Sub

        Friend Sub ApplyOptions()
            Dim g = Me.G
            If g Is Nothing OrElse Not Ready Then Return
            _move += 1 : _fill += 1
            Try
                g.ReadOnly = Not OptionsBehavior.Editable
                g.SelectionMode = If(OptionsBehavior.Editable, DataGridViewSelectionMode.CellSelect, DataGridViewSelectionMode.FullRowSelect)
                g.AllowUserToAddRows = False
                g.RowHeadersVisible = OptionsView.ShowIndicator
                g.AutoSizeColumnsMode = If(OptionsView.ColumnAutoWidth, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
                If RowHeight > 0 Then g.RowTemplate.Height = RowHeight
                If ColumnPanelRowHeight > 0 Then g.ColumnHeadersHeight = ColumnPanelRowHeight
                If IndicatorWidth > 0 Then g.RowHeadersWidth = IndicatorWidth
                StyleFrom(Appearance.Row, g.DefaultCellStyle)
                If OptionsView.EnableAppearanceEvenRow Then StyleFrom(Appearance.EvenRow, g.AlternatingRowsDefaultCellStyle)
                StyleFrom(Appearance.HeaderPanel, g.ColumnHeadersDefaultCellStyle)
                For Each c In Columns
                    If c.Col IsNot Nothing Then c.Col.DefaultCellStyle.Padding = New Padding(0, 0, CellButtons(c).Count * BW, 0)
                Next
            Catch ex As Exception
            Finally
                _move -= 1 : _fill -= 1
            End Try
            ShowFocus()
        End Sub
        Friend Sub OptionsChanged()
            ApplyOptions()
            Refill()
        End Sub

        Private ReadOnly Property ShowsNewItemRow As Boolean
            Get
                Return _dv IsNot Nothing AndAlso OptionsBehavior.Editable AndAlso OptionsView.NewItemRowPosition <> NewItemRowPosition.None
            End Get
        End Property

        Private Shared Sub StyleFrom(a As AppearanceObject, st As DataGridViewCellStyle)
            If a.Options.UseBackColor Then st.BackColor = a.BackColor
            If a.Options.UseForeColor Then st.ForeColor = a.ForeColor
            If a.Options.UseFont AndAlso a.Font IsNot Nothing Then st.Font = a.Font
            Select Case a.TextOptions.HAlignment
                Case HorzAlignment.Near : st.Alignment = DataGridViewContentAlignment.MiddleLeft
                Case HorzAlignment.Center : st.Alignment = DataGridViewContentAlignment.MiddleCenter
                Case HorzAlignment.Far : st.Alignment = DataGridViewContentAlignment.MiddleRight
            End Select
        End Sub

        Private Function FieldType(field As String) As Type
            If _dv Is Nothing OrElse field Is Nothing OrElse Not _dv.Table.Columns.Contains(field) Then Return Nothing
            Return _dv.Table.Columns(field).DataType
        End Function
        ''' <summary>The row handle of a DataGridView row: the data row, or NewItemRowHandle for the new-item row under them.</summary>
        Private Function RowHandleAt(rowIndex As Integer) As Integer
            Return If(rowIndex < DataRowCount, rowIndex, GridControl.NewItemRowHandle)
        End Function
        Private Function ColumnAt(index As Integer) As GridColumn
            Return If(index < 0 OrElse G Is Nothing OrElse index >= G.Columns.Count, Nothing, TryCast(G.Columns(index).Tag, GridColumn))
        End Function

        '---- rows of the DataGridView mirror the DataView ----
        Private Sub Refill()
            Dim g = Me.G
            If g Is Nothing OrElse Not Ready OrElse g.Columns.Count = 0 Then Return
            _fill += 1
            Try
                If _extra Then g.Rows.RemoveAt(g.Rows.Count - 1) : _extra = False
                Dim n = DataRowCount, have = g.Rows.Count
                For i = have - 1 To n Step -1
                    g.Rows.RemoveAt(i)
                Next
                If have < n Then g.Rows.Add(n - have)
                If ShowsNewItemRow Then g.Rows.Add() : _extra = True
                For i = 0 To n - 1
                    FillRow(i)
                Next
            Finally
                _fill -= 1
            End Try
            g.Invalidate()
        End Sub

        Private Sub FillRow(i As Integer)
            For Each c In Columns
                FillCell(G.Rows(i), _dv(i).Row, c)
            Next
        End Sub
        Private Sub FillCell(r As DataGridViewRow, dr As DataRow, c As GridColumn)
            If c.Col Is Nothing Then Return
            Dim v As Object = If(dr.Table.Columns.Contains(c.FieldName), dr(c.FieldName), Nothing)
            If TypeOf c.Col Is DataGridViewCheckBoxColumn Then v = v IsNot Nothing AndAlso Not IsDBNull(v) AndAlso CBool(ToColumnType(v, GetType(Boolean)))
            Dim cell = r.Cells(c.Col.Index)
            _fill += 1
            Try
                If Not Equals(cell.Value, v) Then cell.Value = v
            Finally
                _fill -= 1
            End Try
        End Sub

        Private Sub OnListChanged(sender As Object, e As ListChangedEventArgs)
            Dim g = Me.G
            If g Is Nothing OrElse Not Ready OrElse g.Columns.Count = 0 Then Return
            Dim have = g.Rows.Count - If(_extra, 1, 0)
            Try
                If e.ListChangedType = ListChangedType.ItemChanged AndAlso e.NewIndex < Math.Min(have, DataRowCount) Then
                    FillRow(e.NewIndex)
                ElseIf e.ListChangedType = ListChangedType.ItemAdded AndAlso have <= DataRowCount AndAlso have >= DataRowCount - 1 Then
                    _fill += 1
                    Try
                        If have < DataRowCount AndAlso _extra AndAlso e.NewIndex = have Then
                            g.Rows.Add()   ' the new-item row (perhaps being edited) becomes the new data row; a fresh one follows
                        ElseIf have < DataRowCount Then
                            g.Rows.Insert(e.NewIndex, 1)
                        End If
                    Finally
                        _fill -= 1
                    End Try
                    FillRow(e.NewIndex)
                ElseIf e.ListChangedType = ListChangedType.ItemDeleted AndAlso have = DataRowCount + 1 Then
                    _fill += 1
                    Try
                        g.Rows.RemoveAt(e.NewIndex)
                    Finally
                        _fill -= 1
                    End Try
                Else
                    Refill()
                End If
            Catch ex As Exception
                Refill()
            End Try
            If e.ListChangedType <> ListChangedType.ItemChanged AndAlso _focRow <> GridControl.NewItemRowHandle Then
                SetFocusedRow(If(_focRow >= DataRowCount, DataRowCount - 1, _focRow), True)
            End If
        End Sub

        '---- cells: display text, parsing, user edits ----
        Private Function DisplayText(c As GridColumn, v As Object) As String
            If c Is Nothing Then Return ""
            Dim s As String, lk = TryCast(c.ColumnEdit, RepositoryItemLookUpEdit)
            If lk IsNot Nothing Then
                Dim r = lk.FindRow(v)
                s = If(r IsNot Nothing, lk.GetRowDisplayText(r), If(v Is Nothing OrElse IsDBNull(v), lk.NullText, v.ToString()))
            ElseIf TypeOf v Is Date AndAlso c.DisplayFormat.FormatString = "" Then
                s = CDate(v).ToString("d")
            Else
                s = c.DisplayFormat.GetDisplayText(v)
            End If
            Dim a As New CustomColumnDisplayTextEventArgs(c, v, s)
            RaiseEvent CustomColumnDisplayText(Me, a)
            Return If(a.DisplayText, "")
        End Function

        Private Sub OnCellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs)
            Dim c = ColumnAt(e.ColumnIndex)
            If c Is Nothing OrElse e.RowIndex < 0 Then Return
            Dim h = RowHandleAt(e.RowIndex)
            If RowStyleEvent IsNot Nothing AndAlso h >= 0 Then
                Dim a As New RowStyleEventArgs(h, New AppearanceObject)
                RaiseEvent RowStyle(Me, a)
                StyleFrom(a.Appearance, e.CellStyle)
            End If
            If TypeOf G.Columns(e.ColumnIndex) Is DataGridViewCheckBoxColumn Then Return
            e.Value = DisplayText(c, e.Value) : e.FormattingApplied = True
        End Sub

        Private Sub OnCellValueChanged(sender As Object, e As DataGridViewCellEventArgs)
            Dim c = ColumnAt(e.ColumnIndex)
            If _fill > 0 OrElse c Is Nothing OrElse e.RowIndex < 0 OrElse _dv Is Nothing Then Return
            Dim v = G.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
            _commit += 1
            Try
                WriteCell(RowHandleAt(e.RowIndex), c, v)
            Catch ex As Exception   ' text that is no value of the column: the cell shows the stored value again
                If e.RowIndex < DataRowCount Then FillRow(e.RowIndex)
            Finally
                _commit -= 1
            End Try
        End Sub

        ''' <summary>A click on a column header sorts the rows by it, a second click the other way round.</summary>
        Private Sub OnHeaderClick(sender As Object, e As DataGridViewCellMouseEventArgs)
            Dim c = ColumnAt(e.ColumnIndex)
            If c Is Nothing OrElse _dv Is Nothing OrElse Not _dv.Table.Columns.Contains(c.FieldName) Then Return
            Dim asc = "[" & c.FieldName & "] ASC"
            ' Sorting sets Sort on the bound DataView itself in this stub, so the new order
            ' reaches every other user of that DataView and the row handles follow it. DevExpress
            ' sorts inside the view and leaves the data source's Sort as it is.
            _dv.Sort = If(_dv.Sort = asc, "[" & c.FieldName & "] DESC", asc)
            ShowSortGlyphs()
        End Sub
        Private Sub ShowSortGlyphs()
            For Each dc As DataGridViewColumn In G.Columns
                Dim s = "[" & CType(dc.Tag, GridColumn).FieldName & "] "
                dc.HeaderCell.SortGlyphDirection = If(_dv Is Nothing, SortOrder.None, If(_dv.Sort = s & "ASC", SortOrder.Ascending, If(_dv.Sort = s & "DESC", SortOrder.Descending, SortOrder.None)))
            Next
        End Sub

        Private Sub OnCellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs)
            Dim c = ColumnAt(e.ColumnIndex)
            If c Is Nothing Then Return
            e.Cancel = c.ColumnEdit IsNot Nothing AndAlso (c.ColumnEdit.ReadOnly OrElse TypeOf c.ColumnEdit Is RepositoryItemLookUpEdit)
            If TypeOf c.ColumnEdit Is RepositoryItemLookUpEdit AndAlso Not c.ColumnEdit.ReadOnly Then
                G.BeginInvoke(New Action(Sub() ShowDropDown(c)))
            End If
        End Sub

        Private Sub OnGridKeyDown(sender As Object, e As KeyEventArgs)
            Dim c = _focCol
            If (e.KeyCode = Keys.F4 OrElse (e.Alt AndAlso e.KeyCode = Keys.Down)) AndAlso CellButtons(c).Count > 0 AndAlso CellButtons(c)(0) Is Nothing Then
                ShowDropDown(c) : e.Handled = True
            End If
        End Sub

        '---- cell buttons and drop-downs ----
        ''' <summary>The buttons drawn in a column's cells while the view is editable: Nothing stands for the drop-down button of
        ''' a lookup or date cell, else the visible buttons of a button editor.</summary>
        Private Function CellButtons(c As GridColumn) As List(Of EditorButton)
            Dim l As New List(Of EditorButton)
            If c Is Nothing OrElse Not OptionsBehavior.Editable Then Return l
            Dim it = c.ColumnEdit
            If TypeOf it Is RepositoryItemLookUpEdit OrElse TypeOf it Is RepositoryItemDateEdit OrElse (it Is Nothing AndAlso FieldType(c.FieldName) Is GetType(Date)) Then
                l.Add(Nothing)
            ElseIf TypeOf it Is RepositoryItemButtonEdit AndAlso Not TypeOf it Is RepositoryItemCalcEdit Then
                l.AddRange(DirectCast(it, RepositoryItemButtonEdit).Buttons.Where(Function(b) b.Visible))
            End If
            Return l
        End Function

        Private Shared Function ButtonRect(cell As Rectangle, n As Integer, i As Integer) As Rectangle
            Return New Rectangle(cell.Right - (n - i) * BW - 1, cell.Top + 1, BW, cell.Height - 3)
        End Function

        Private Sub OnCellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs)
            If e.RowIndex < 0 Then Return
            Dim bs = CellButtons(ColumnAt(e.ColumnIndex))
            If bs.Count = 0 Then Return
            e.Paint(e.ClipBounds, DataGridViewPaintParts.All)
            For i = 0 To bs.Count - 1
                Dim r = ButtonRect(e.CellBounds, bs.Count, i)
                ControlPaint.DrawButton(e.Graphics, r, If(bs(i) Is Nothing OrElse bs(i).Enabled, ButtonState.Normal, ButtonState.Inactive))
                TextRenderer.DrawText(e.Graphics, If(bs(i) Is Nothing, "▼", bs(i).GlyphText()), G.Font, r, SystemColors.ControlText, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            Next
            e.Handled = True
        End Sub

        Private Sub OnMouseUp(sender As Object, e As MouseEventArgs)
            If e.Button <> MouseButtons.Left Then Return
            Dim ht = G.HitTest(e.X, e.Y)
            If ht.Type <> DataGridViewHitTestType.Cell Then Return
            Dim c = ColumnAt(ht.ColumnIndex), bs = CellButtons(c)
            Dim rc = G.GetCellDisplayRectangle(ht.ColumnIndex, ht.RowIndex, False)
            For i = 0 To bs.Count - 1
                If ButtonRect(rc, bs.Count, i).Contains(e.Location) Then
                    ClickCellButton(RowHandleAt(ht.RowIndex), c, If(bs(i) Is Nothing, 0, bs(i).Index))
                    Return
                End If
            Next
        End Sub

        ''' <summary>What a click on the cell's button <paramref name="index"/> does: the cell becomes the focused row and column,
        ''' then the button editor raises ButtonClick for that button (a lookup or date cell opens its drop-down).</summary>
        Public Sub ClickCellButton(rowHandle As Integer, column As GridColumn, index As Integer)
            CloseEditor()
            FocusedRowHandle = rowHandle : FocusedColumn = column
            Dim it = column.ColumnEdit, be = TryCast(it, RepositoryItemButtonEdit)
            If CellButtons(column).FirstOrDefault() Is Nothing Then
                ShowDropDown(column)
            ElseIf be IsNot Nothing AndAlso index >= 0 AndAlso index < be.Buttons.Count AndAlso be.Buttons(index).Enabled Then
                be.RaiseButtonClick(be, New ButtonPressedEventArgs(be.Buttons(index)))
            End If
        End Sub

        ''' <summary>A lookup cell lists its DataSource's DisplayMember texts, a date cell shows a calendar; the choice is written
        ''' to the focused row. One drop-down at a time: a click on the button of the current cell also begins its edit.</summary>
        Private Sub ShowDropDown(c As GridColumn)
            Dim g = Me.G, h = _focRow
            If g Is Nothing OrElse g.CurrentCell Is Nothing OrElse c Is Nothing OrElse (_dropDown IsNot Nothing AndAlso _dropDown.Visible) Then Return
            Dim rc = g.GetCellDisplayRectangle(g.CurrentCell.ColumnIndex, g.CurrentCell.RowIndex, False)
            Dim lk = TryCast(c.ColumnEdit, RepositoryItemLookUpEdit)
            If lk IsNot Nothing Then
                Dim menu As New ContextMenuStrip
                For Each r In lk.GetRows()
                    Dim key = lk.GetKeyValue(r)
                    menu.Items.Add(lk.GetRowDisplayText(r), Nothing, Sub(s, e) SetRowCellValue(h, c, key))
                Next
                AddHandler menu.Closed, Sub(s, e) g.BeginInvoke(New Action(AddressOf menu.Dispose))
                _dropDown = menu
                menu.Show(g, New Point(rc.Left, rc.Bottom))
            Else
                Dim dd = DevExpress.XtraEditors.DropDown.Calendar(GetRowCellValue(h, c), Sub(d) SetRowCellValue(h, c, d))
                _dropDown = dd
                dd.Open(g, New Point(rc.Left, rc.Bottom))
            End If
        End Sub

        Private Sub OnRowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs)
            If CustomDrawRowIndicatorEvent Is Nothing OrElse Not G.RowHeadersVisible Then Return
            Dim a As New RowIndicatorCustomDrawEventArgs(RowHandleAt(e.RowIndex), New IndicatorObjectInfoArgs With {.IsRowIndicator = True}, New AppearanceObject)
            RaiseEvent CustomDrawRowIndicator(Me, a)
            If a.Info.DisplayText <> "" Then
                TextRenderer.DrawText(e.Graphics, a.Info.DisplayText, G.Font, New Rectangle(e.RowBounds.Left, e.RowBounds.Top, G.RowHeadersWidth, e.RowBounds.Height), SystemColors.ControlText,
                                      TextFormatFlags.VerticalCenter Or If(a.Appearance.TextOptions.HAlignment = HorzAlignment.Near, TextFormatFlags.Left, TextFormatFlags.HorizontalCenter))
            End If
        End Sub
    End Class

    ''' <summary>A text cell whose edited text is handed on as it is; the view converts it to the field's type.</summary>
    Friend Class TextCell
        Inherits DataGridViewTextBoxCell
        Public Overrides ReadOnly Property ValueType As Type
            Get
                Return GetType(String)
            End Get
        End Property
        Public Overrides Function ParseFormattedValue(formattedValue As Object, cellStyle As DataGridViewCellStyle, formattedValueTypeConverter As TypeConverter, valueTypeConverter As TypeConverter) As Object
            Return formattedValue
        End Function
    End Class

    Public Class RowStyleEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Appearance As AppearanceObject
        Public Sub New(rowHandle As Integer, appearance As AppearanceObject)
            Me.RowHandle = rowHandle : Me.Appearance = appearance
        End Sub
    End Class

    Public Class IndicatorObjectInfoArgs
        Public Property IsRowIndicator As Boolean
        Public Property DisplayText As String = ""
    End Class

    Public Class RowIndicatorCustomDrawEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Info As IndicatorObjectInfoArgs
        Public ReadOnly Property Appearance As AppearanceObject
        Public Sub New(rowHandle As Integer, info As IndicatorObjectInfoArgs, appearance As AppearanceObject)
            Me.RowHandle = rowHandle : Me.Info = info : Me.Appearance = appearance
        End Sub
    End Class
End Namespace
