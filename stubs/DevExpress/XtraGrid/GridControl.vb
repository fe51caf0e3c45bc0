' Stand-in for DevExpress: DevExpress.XtraGrid (GridControl hosting a DataGridView, summary items).
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid
    ''' <summary>Shows its MainView (a GridView) through a DataGridView; keys and double-clicks of the inner grid are raised
    ''' as this control's KeyDown/EditorKeyDown/DoubleClick.</summary>
    Public Class GridControl
        Inherits Control
        Implements ISupportInitialize
        Public Const NewItemRowHandle As Integer = Integer.MinValue + 1
        Friend ReadOnly Grid As GridInner
        Friend Initializing As Boolean
        Private _ds As Object, _main As BaseView
        Public ReadOnly Property ViewCollection As New List(Of BaseView)
        Public ReadOnly Property RepositoryItems As New RepositoryItemCollection
        Public Property MenuManager As Object
        Public Property AllowRestoreSelectionAndFocusedRow As DefaultBoolean = DefaultBoolean.Default
        ''' <summary>Keys pressed inside an open cell editor.</summary>
        Public Event EditorKeyDown As KeyEventHandler

        Public Sub New()
            Grid = New GridInner(Me) With {.Dock = DockStyle.Fill}
            Controls.Add(Grid)
            AddHandler Grid.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler Grid.Click, Sub(s, e) OnClick(e)
        End Sub

        Public Property MainView As BaseView
            Get
                Return _main
            End Get
            Set(value As BaseView)
                _main = value
                If value IsNot Nothing Then
                    If Not ViewCollection.Contains(value) Then ViewCollection.Add(value)
                    value.GridControl = Me
                    value.Bind()
                End If
            End Set
        End Property

        ''' <summary>A DataTable or DataView; anything else (the code assigns "") shows no rows.</summary>
        Public Property DataSource As Object
            Get
                Return _ds
            End Get
            Set(value As Object)
                _ds = value
                If _main Is Nothing Then MainView = New GridView() Else _main.Bind()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            Initializing = True
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Initializing = False
            _main?.Bind()
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            Grid.Focus()
        End Sub

        ''' <summary>Raises KeyDown (or EditorKeyDown inside an editor); True when the grid must not handle the key itself
        ''' (handled, or a handler moved the focused row, as the list forms' wrap-around navigation does).</summary>
        Friend Function RaiseKey(e As KeyEventArgs, inEditor As Boolean) As Boolean
            Dim v = TryCast(_main, GridView), before = If(v Is Nothing, 0, v.FocusedRowHandle)
            If inEditor Then RaiseEvent EditorKeyDown(Me, e) Else OnKeyDown(e)
            ' a read-only list keeps its row on Enter (the handlers pick the focused row)
            Return e.Handled OrElse (v IsNot Nothing AndAlso (v.FocusedRowHandle <> before OrElse (e.KeyCode = Keys.Enter AndAlso Not inEditor AndAlso Not v.OptionsBehavior.Editable)))
        End Function

        ''' <summary>Previews the visible columns and rows (display texts) in a PrintPreviewDialog.</summary>
        Public Sub ShowPrintPreview()
            Dim v = TryCast(_main, GridView)
            If v Is Nothing Then Return
            Dim row = 0
            Dim doc As New PrintDocument With {.DocumentName = If(FindForm()?.Text, Name)}
            AddHandler doc.BeginPrint, Sub(s, e) row = 0
            AddHandler doc.PrintPage, Sub(s, e) row = PrintPage(e, v, row)
            Using dlg As New PrintPreviewDialog With {.Document = doc, .Width = 1000, .Height = 720}
                Dim noPrinter = True
                Try
                    noPrinter = PrinterSettings.InstalledPrinters.Count = 0
                Catch ex As Exception
                End Try
                If noPrinter Then ShowPages(dlg, v)
                dlg.ShowDialog(FindForm())
            End Using
        End Sub

        ''' <summary>Without an installed printer Mono lays out no preview pages, so the pages (A4 at 100 dpi) are drawn
        ''' here as pictures and shown in the dialog instead of its preview control.</summary>
        Private Shared Sub ShowPages(dlg As PrintPreviewDialog, v As GridView)
            Dim pnl As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .BackColor = SystemColors.AppWorkspace, .FlowDirection = FlowDirection.TopDown, .WrapContents = False}
            Dim row = 0, more = True
            While more AndAlso pnl.Controls.Count < 500
                Dim bmp As New Bitmap(827, 1169)
                Using g = Graphics.FromImage(bmp)
                    g.Clear(Color.White)
                    Dim e As New PrintPageEventArgs(g, New Rectangle(60, 60, 707, 1049), New Rectangle(0, 0, 827, 1169), Nothing)
                    row = PrintPage(e, v, row) : more = e.HasMorePages
                End Using
                pnl.Controls.Add(New PictureBox With {.Image = bmp, .Size = bmp.Size, .Margin = New Padding(10)})
            End While
            For Each c As Control In dlg.Controls
                If TypeOf c Is PrintPreviewControl Then c.Visible = False
            Next
            dlg.Controls.Add(pnl)
            pnl.BringToFront()
        End Sub

        Private Shared Function PrintPage(e As PrintPageEventArgs, v As GridView, row As Integer) As Integer
            Dim cols = v.VisibleColumns, m = e.MarginBounds, g = e.Graphics
            Dim total = Math.Max(1, cols.Sum(Function(c) Math.Max(c.Width, 20)))
            Using f As New Font("Tahoma", 8), hf As New Font("Tahoma", 8, FontStyle.Bold), sf As New StringFormat With {.Trimming = StringTrimming.EllipsisCharacter, .FormatFlags = StringFormatFlags.NoWrap, .LineAlignment = StringAlignment.Center}
                Dim lh = CInt(f.GetHeight(g)) + 6, y = m.Top
                Dim line = Sub(texts As Func(Of GridColumn, String), fnt As Font)
                               Dim x = m.Left
                               For Each c In cols
                                   Dim w = CInt(Math.Max(c.Width, 20) * m.Width / total), r As New Rectangle(x, y, w, lh)
                                   g.DrawRectangle(Pens.Gray, r)
                                   sf.Alignment = If(fnt Is f AndAlso c.Col IsNot Nothing AndAlso c.Col.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight, StringAlignment.Far, StringAlignment.Near)
                                   g.DrawString(texts(c), fnt, Brushes.Black, RectangleF.Inflate(r, -2, 0), sf)
                                   x += w
                               Next
                               y += lh
                           End Sub
                line(Function(c) c.GetCaption(), hf)
                While row < v.DataRowCount AndAlso y + lh <= m.Bottom
                    Dim h = row
                    line(Function(c) v.GetRowCellDisplayText(h, c), f)
                    row += 1
                End While
            End Using
            e.HasMorePages = row < v.DataRowCount
            Return row
        End Function

        ''' <summary>The DataGridView inside; passes key presses to the GridControl before handling them.</summary>
        Friend Class GridInner
            Inherits DataGridView
            Private ReadOnly Owner As GridControl
            Public Sub New(owner As GridControl)
                Me.Owner = owner
                DoubleBuffered = True
            End Sub
            Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
                If (msg.Msg = &H100 OrElse msg.Msg = &H104) AndAlso Owner.RaiseKey(New KeyEventArgs(keyData), IsCurrentCellInEditMode) Then Return True
                Return MyBase.ProcessCmdKey(msg, keyData)
            End Function
        End Class
    End Class

    ''' <summary>A column summary; the stand-in shows no footer, so nothing of it is kept.</summary>
    Public Class GridSummaryItem
    End Class

    Public Class GridColumnSummaryItem
        Inherits GridSummaryItem
        Public Sub New(summaryType As DevExpress.Data.SummaryItemType, fieldName As String, displayFormat As String)
        End Sub
    End Class
End Namespace
