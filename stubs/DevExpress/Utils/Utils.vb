' Stand-in for DevExpress: DevExpress.Utils (appearances, format info, enums, tool tips, shortcuts, behaviours).
Imports System.ComponentModel

Namespace DevExpress.Utils
    Public Enum DefaultBoolean
        [True] = 0
        [False] = 1
        [Default] = 2
    End Enum
    Public Enum HorzAlignment
        [Default] = 0
        Near = 1
        Center = 2
        Far = 3
    End Enum
    Public Enum FormatType
        None = 0
        Numeric = 1
        DateTime = 2
    End Enum
    Public Enum GroupElementLocation
        AfterText = 2
    End Enum
    Public Enum GroupStyle
        Title = 2
        Card = 4
    End Enum
    Public Enum Locations
        Left = 3
    End Enum
    Public Enum ToolTipAnchor
        [Default] = 0
    End Enum
    Public Enum ToolTipIconType
        Hand = 5
        Information = 6
    End Enum

    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseFont As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
    End Class

    ''' <summary>Colours, font and alignment of an element; a set colour/font also sets its Use* option.</summary>
    Public Class AppearanceObject
        Private _back, _back2, _fore As Color
        Private _font As Font
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions
        Public Property BackColor As Color
            Get
                Return _back
            End Get
            Set(value As Color)
                _back = value : Options.UseBackColor = Not value.IsEmpty
            End Set
        End Property
        Public Property BackColor2 As Color
            Get
                Return _back2
            End Get
            Set(value As Color)
                _back2 = value
            End Set
        End Property
        Public Property ForeColor As Color
            Get
                Return _fore
            End Get
            Set(value As Color)
                _fore = value : Options.UseForeColor = Not value.IsEmpty
            End Set
        End Property
        Public Property Font As Font
            Get
                Return _font
            End Get
            Set(value As Font)
                _font = value : Options.UseFont = value IsNot Nothing
            End Set
        End Property
        ''' <summary>The WinForms alignment of TextOptions.HAlignment (Nothing for Default).</summary>
        Public Function HorizontalAlignment() As HorizontalAlignment?
            Select Case TextOptions.HAlignment
                Case HorzAlignment.Near : Return Windows.Forms.HorizontalAlignment.Left
                Case HorzAlignment.Center : Return Windows.Forms.HorizontalAlignment.Center
                Case HorzAlignment.Far : Return Windows.Forms.HorizontalAlignment.Right
            End Select
            Return Nothing
        End Function
    End Class

    Public Class SerializableAppearanceObject
        Inherits AppearanceObject
    End Class

    ''' <summary>Format applied to a value for display (String.Format style: "n2", "dd.MM.yyyy").</summary>
    Public Class FormatInfo
        Public Property FormatString As String = ""
        Public Property FormatType As FormatType
        Public Function GetDisplayText(value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            ' The stub ignores FormatType, so any non-empty FormatString formats the value; in
            ' DevExpress, FormatType None leaves the value unformatted.
            If FormatString <> "" AndAlso TypeOf value Is IFormattable Then
                Try
                    Return DirectCast(value, IFormattable).ToString(FormatString, Nothing)
                Catch ex As FormatException
                End Try
            End If
            Return value.ToString()
        End Function
    End Class

    ''' <summary>A collection with the AddRange that designer code calls; the base of the stand-in's item collections.</summary>
    Public Class RangeCollection(Of T)
        Inherits System.Collections.ObjectModel.Collection(Of T)
        Public Sub AddRange(items As T())
            For Each i In items
                Add(i)
            Next
        End Sub
    End Class

    Public Class KeyShortcut
        Public ReadOnly Property Key As Keys
        Public Sub New(key As Keys)
            Me.Key = key
        End Sub
    End Class

    Public Class ToolTipItem
        Public Property Text As String
        Public Property AllowHtmlText As DefaultBoolean
    End Class

    Public Class SuperToolTip
        Public ReadOnly Property Items As New List(Of ToolTipItem)
        Public Overrides Function ToString() As String
            Return String.Join(Environment.NewLine, Items.Select(Function(i) i.Text))
        End Function
    End Class
End Namespace

Namespace DevExpress.Utils.Menu
    ''' <summary>What editors' MenuManager accepts (a BarManager).</summary>
    Public Interface IDXMenuManager
    End Interface
End Namespace

Namespace DevExpress.Utils.Behaviors
    Public Class BehaviorManager
        Inherits Component
        Implements ISupportInitialize
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
