' Stand-in for DevExpress: DevExpress.XtraEditors.Controls (editor buttons, lookup columns, editor enums and event args).
Imports System.Collections.ObjectModel
Imports DevExpress.Utils

Namespace DevExpress.XtraEditors.Controls
    Public Enum BorderStyles
        [Default] = 0
        NoBorder = 1
        Simple = 2
        Flat = 3
        HotFlat = 4
        UltraFlat = 5
        Style3D = 6
        Office2003 = 7
    End Enum
    Public Enum ButtonPredefines
        Glyph = 0
        Down = 1
        Up = 2
        Left = 3
        Right = 4
        Ellipsis = 5
        Delete = 6
        OK = 7
        Plus = 8
        Redo = 10
        Undo = 11
        Combo = 12
        SpinUp = 13
        SpinDown = 14
        SpinLeft = 15
        SpinRight = 16
        Close = 17
        DropDown = 18
        Separator = 19
        Search = 20
        Clear = 21
        Minus = 22
    End Enum
    Public Enum CameraMenuItemVisibility
        Auto = 0
        Always = 1
        Never = 2
    End Enum
    Public Enum CheckBoxStyle
        [Default] = 0
    End Enum
    Public Enum PictureSizeMode
        Clip = 0
        Stretch = 1
        Zoom = 2
        StretchHorizontal = 3
        StretchVertical = 4
        Squeeze = 5
    End Enum

    Public Class EditorButtonImageOptions
        Public Property Image As Image
    End Class

    ''' <summary>A side button of a ButtonEdit (or of an in-cell button editor); Index = its position in the Buttons collection.</summary>
    Public Class EditorButton
        Private _kind As ButtonPredefines = ButtonPredefines.Ellipsis
        Private _enabled As Boolean = True
        Private _visible As Boolean = True
        Friend Owner As EditorButtonCollection
        Public Property Caption As String = ""
        Public Property Width As Integer = -1
        Public Property IsLeft As Boolean
        Public Property ImageOptions As New EditorButtonImageOptions
        Public Property Shortcut As KeyShortcut
        Public Property ToolTip As String = ""
        Public Property Tag As Object
        Public Property SuperTip As SuperToolTip
        Public Sub New()
        End Sub
        Public Sub New(kind As ButtonPredefines)
            _kind = kind
        End Sub
        Public Sub New(kind As ButtonPredefines, caption As String, width As Integer, enabled As Boolean, visible As Boolean, isLeft As Boolean,
                       imageOptions As EditorButtonImageOptions, shortcut As KeyShortcut, appearance As SerializableAppearanceObject,
                       appearanceHovered As SerializableAppearanceObject, appearancePressed As SerializableAppearanceObject,
                       appearanceDisabled As SerializableAppearanceObject, toolTip As String, tag As Object, superTip As SuperToolTip,
                       toolTipAnchor As ToolTipAnchor)
            _kind = kind : Me.Caption = If(caption, "") : Me.Width = width : _enabled = enabled : _visible = visible
            Me.IsLeft = isLeft : Me.ImageOptions = If(imageOptions, New EditorButtonImageOptions) : Me.Shortcut = shortcut
            Me.ToolTip = If(toolTip, "") : Me.Tag = tag : Me.SuperTip = superTip
        End Sub
        Public Property Kind As ButtonPredefines
            Get
                Return _kind
            End Get
            Set(value As ButtonPredefines)
                _kind = value : Owner?.OnChanged()
            End Set
        End Property
        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value : Owner?.OnChanged()
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value : Owner?.OnChanged()
            End Set
        End Property
        Public ReadOnly Property Index As Integer
            Get
                Return If(Owner Is Nothing, -1, Owner.IndexOf(Me))
            End Get
        End Property
        ''' <summary>Text drawn on the button: the caption, or a sign for the predefined kind.</summary>
        Public Function GlyphText() As String
            If Caption <> "" Then Return Caption
            Select Case _kind
                Case ButtonPredefines.Combo, ButtonPredefines.Down, ButtonPredefines.DropDown, ButtonPredefines.SpinDown : Return "▼"
                Case ButtonPredefines.Up, ButtonPredefines.SpinUp : Return "▲"
                Case ButtonPredefines.Left, ButtonPredefines.SpinLeft : Return "◄"
                Case ButtonPredefines.Right, ButtonPredefines.SpinRight : Return "►"
                Case ButtonPredefines.Delete, ButtonPredefines.Close, ButtonPredefines.Clear : Return "×"
                Case ButtonPredefines.OK : Return "✓"
                Case ButtonPredefines.Plus : Return "+"
                Case ButtonPredefines.Minus : Return "-"
                Case ButtonPredefines.Redo : Return "↷"
                Case ButtonPredefines.Undo : Return "↶"
                Case ButtonPredefines.Search : Return "?"
                Case ButtonPredefines.Glyph : Return If(ImageOptions.Image Is Nothing, "…", "")
            End Select
            Return "…"
        End Function
    End Class

    Public Class EditorButtonCollection
        Inherits Collection(Of EditorButton)
        Public Event Changed As EventHandler
        Public Sub AddRange(buttons As EditorButton())
            For Each b In buttons
                Add(b)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As EditorButton)
            item.Owner = Me
            MyBase.InsertItem(index, item)
            OnChanged()
        End Sub
        Friend Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class ButtonPressedEventArgs
        Inherits EventArgs
        Public ReadOnly Property Button As EditorButton
        Public Sub New(button As EditorButton)
            Me.Button = button
        End Sub
    End Class

    Public Class LookUpColumnInfo
        Public Property FieldName As String = ""
        Public Property Caption As String = ""
        Public Property Width As Integer = 20
        Public Property Visible As Boolean = True
        Public Property FormatType As FormatType
        Public Property FormatString As String = ""
        Public Property Alignment As HorzAlignment
        Public Property SortOrder As DevExpress.Data.ColumnSortOrder
        Public Property AllowSort As DefaultBoolean = DefaultBoolean.Default
        Public Sub New()
        End Sub
        Public Sub New(fieldName As String, caption As String)
            Me.FieldName = fieldName : Me.Caption = caption
        End Sub
        Public Sub New(fieldName As String, caption As String, width As Integer, formatType As FormatType, formatString As String,
                       visible As Boolean, alignment As HorzAlignment, sortOrder As DevExpress.Data.ColumnSortOrder, allowSort As DefaultBoolean)
            Me.New(fieldName, caption)
            Me.Width = width : Me.FormatType = formatType : Me.FormatString = formatString : Me.Visible = visible
            Me.Alignment = alignment : Me.SortOrder = sortOrder : Me.AllowSort = allowSort
        End Sub
    End Class

    Public Class LookUpColumnInfoCollection
        Inherits Collection(Of LookUpColumnInfo)
        Public Sub AddRange(columns As LookUpColumnInfo())
            For Each c In columns
                Add(c)
            Next
        End Sub
        ''' <summary>The column with this field name (case-insensitive), or Nothing.</summary>
        Default Public Overloads ReadOnly Property Item(fieldName As String) As LookUpColumnInfo
            Get
                Return Me.FirstOrDefault(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
    End Class

    Public Class CheckBoxOptions
        Public Property Style As CheckBoxStyle
    End Class
End Namespace
