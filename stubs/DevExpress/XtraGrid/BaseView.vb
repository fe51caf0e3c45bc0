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
        Public Property DisplayText As String
        Public Sub New(column As GridColumn, value As Object, displayText As String)
            Me.Column = column : Me.Value = value : Me.DisplayText = displayText
        End Sub
    End Class

    ''' <summary>
    ''' This carries no data, unlike DevExpress's class, which reports the focused row handle and
    ''' the row object.
    ''' </summary>
    Public Class FocusedRowObjectChangedEventArgs
        Inherits EventArgs
    End Class
End Namespace
