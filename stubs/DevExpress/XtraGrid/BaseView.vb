' Stand-in for DevExpress: DevExpress.XtraGrid.Views.Base (view base classes and the grid's event arguments).
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid.Views.Base
    ''' <summary>A view of a GridControl; the GridView subclass does the work.</summary>
    Public MustInherit Class BaseView
        Inherits Component
        Implements ISupportInitialize
        Private _grid As GridControl
        Friend Initializing As Boolean
        Public Property Name As String = ""

        Public Property GridControl As GridControl
            Get
                Return _grid
            End Get
            Set(value As GridControl)
                If value Is _grid Then Return
                _grid = value
                If value IsNot Nothing Then Attach(value)
            End Set
        End Property
        Friend MustOverride Sub Attach(grid As GridControl)
        ''' <summary>Shows the GridControl's DataSource anew.</summary>
        Friend MustOverride Sub Bind()

        ''' <summary>Moves the keyboard focus to the grid.</summary>
        Public Function Focus() As Boolean
            Return _grid IsNot Nothing AndAlso _grid.Grid.Focus()
        End Function
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            Initializing = True
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Initializing = False
            Bind()
        End Sub
    End Class

    Public MustInherit Class ColumnView
        Inherits BaseView
    End Class

    Public Class CellValueChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Value As Object
        Public Sub New(rowHandle As Integer, column As GridColumn, value As Object)
            Me.RowHandle = rowHandle : Me.Column = column : Me.Value = value
        End Sub
    End Class

    Public Class CustomColumnDisplayTextEventArgs
        Inherits EventArgs
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Value As Object
        Public ReadOnly Property ListSourceRowIndex As Integer
        Public Property DisplayText As String
        Public Sub New(column As GridColumn, value As Object, displayText As String, listSourceRowIndex As Integer)
            Me.Column = column : Me.Value = value : Me.DisplayText = displayText : Me.ListSourceRowIndex = listSourceRowIndex
        End Sub
    End Class

    Public Class FocusedRowChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property PrevFocusedRowHandle As Integer
        Public ReadOnly Property FocusedRowHandle As Integer
        Public Sub New(prevFocusedRowHandle As Integer, focusedRowHandle As Integer)
            Me.PrevFocusedRowHandle = prevFocusedRowHandle : Me.FocusedRowHandle = focusedRowHandle
        End Sub
    End Class

    Public Class FocusedRowObjectChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property FocusedRowHandle As Integer
        Public ReadOnly Property Row As Object
        Public Sub New(focusedRowHandle As Integer, row As Object)
            Me.FocusedRowHandle = focusedRowHandle : Me.Row = row
        End Sub
    End Class
End Namespace
