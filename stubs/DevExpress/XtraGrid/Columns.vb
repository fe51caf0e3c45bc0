' Stand-in for DevExpress: DevExpress.XtraGrid.Columns (grid columns and their collection).
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid.Columns
    ''' <summary>
    ''' This holds only ShowInCustomizationForm, unlike DevExpress's OptionsColumn, which also has
    ''' settings such as AllowEdit and ReadOnly.
    ''' </summary>
    Public Class OptionsColumn
        Public Property ShowInCustomizationForm As Boolean = True
    End Class

    Public Class OptionsColumnEditForm
        Public Property UseEditorColRowSpan As Boolean = True
        Public Property Visible As DefaultBoolean = DefaultBoolean.Default
    End Class

    ''' <summary>A column of a GridView, shown as one DataGridView column (Col) of its grid. Visible and VisibleIndex go
    ''' together: a hidden column has VisibleIndex -1, showing it again puts it at the end.</summary>
    Public Class GridColumn
        Inherits Component
        Private _caption As String = "", _field As String = "", _index As Integer = -1, _width As Integer = 75, _edit As RepositoryItem
        Friend View As GridView, Col As DataGridViewColumn
        Public Property Name As String = ""
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property GroupFormat As New FormatInfo
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
        Public ReadOnly Property OptionsColumn As New OptionsColumn
        Public ReadOnly Property OptionsEditForm As New OptionsColumnEditForm
        Public ReadOnly Property Summary As New List(Of GridSummaryItem)
        Public Property ShowUnboundExpressionMenu As Boolean

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "") : View?.ApplyColumn(Me)
            End Set
        End Property
        Public Property FieldName As String
            Get
                Return _field
            End Get
            Set(value As String)
                _field = If(value, "") : View?.ColumnsChanged()
            End Set
        End Property
        Public Property ColumnEdit As RepositoryItem
            Get
                Return _edit
            End Get
            Set(value As RepositoryItem)
                _edit = value : View?.ColumnsChanged()
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return _index >= 0
            End Get
            Set(value As Boolean)
                If value = Visible Then Return
                VisibleIndex = If(Not value, -1, If(View Is Nothing, 0, View.Columns.Max(Function(c) c.VisibleIndex) + 1))
            End Set
        End Property
        Public Property VisibleIndex As Integer
            Get
                Return _index
            End Get
            Set(value As Integer)
                _index = Math.Max(value, -1) : View?.ApplyColumn(Me)
            End Set
        End Property
        Public Property Width As Integer
            Get
                Return _width
            End Get
            Set(value As Integer)
                _width = value : View?.ApplyColumn(Me)
            End Set
        End Property
        ''' <summary>The header text: Caption, or the field name when there is none.</summary>
        Public Function GetCaption() As String
            Return If(_caption <> "", _caption, _field)
        End Function
    End Class

    Public Class GridColumnCollection
        Inherits RangeCollection(Of GridColumn)
        Private ReadOnly View As GridView
        Friend Sub New(view As GridView)
            Me.View = view
        End Sub
        ''' <summary>The column bound to this field (case-insensitive), else the one of this name, else Nothing.</summary>
        Default Public Overloads ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                Return If(ColumnByFieldName(fieldName), Me.FirstOrDefault(Function(c) c.Name = fieldName))
            End Get
        End Property
        Public Function ColumnByFieldName(fieldName As String) As GridColumn
            Return Me.FirstOrDefault(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase))
        End Function
        Protected Overrides Sub InsertItem(index As Integer, item As GridColumn)
            item.View = View
            MyBase.InsertItem(index, item)
            View.ColumnsChanged()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).View = Nothing : Me(index).Col = Nothing
            MyBase.RemoveItem(index)
            View.ColumnsChanged()
        End Sub
    End Class
End Namespace
