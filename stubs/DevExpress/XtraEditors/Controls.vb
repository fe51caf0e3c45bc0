' Stand-in for DevExpress: DevExpress.XtraEditors.Controls (editor buttons, lookup columns, editor enums and event args).
Imports DevExpress.Utils

Namespace DevExpress.XtraEditors.Controls
    Public Enum BorderStyles
        [Default] = 0
        NoBorder = 1
        Simple = 2
    End Enum
    Public Enum ButtonPredefines
        Glyph = 0
        Down = 1
        Left = 3
        Ellipsis = 5
        Delete = 6
        Redo = 10
        Combo = 12
        Close = 17
        Search = 20
        Clear = 21
    End Enum
    Public Enum CameraMenuItemVisibility
        Auto = 0
    End Enum
    Public Enum CheckBoxStyle
        [Default] = 0
    End Enum
    Public Enum PictureSizeMode
        Clip = 0
        Zoom = 2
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
        Public Sub New()
        End Sub
        Public Sub New(kind As ButtonPredefines)
            _kind = kind
        End Sub
        ''' <summary>
        ''' Only kind, caption, width, enabled, visible, isLeft, imageOptions and shortcut are kept;
        ''' the appearance objects, tool tip, tag, super tip and anchor are ignored here, whereas
        ''' DevExpress stores them on the button.
        ''' </summary>
        Public Sub New(kind As ButtonPredefines, caption As String, width As Integer, enabled As Boolean, visible As Boolean, isLeft As Boolean,
                       imageOptions As EditorButtonImageOptions, shortcut As KeyShortcut, appearance As SerializableAppearanceObject,
                       appearanceHovered As SerializableAppearanceObject, appearancePressed As SerializableAppearanceObject,
                       appearanceDisabled As SerializableAppearanceObject, toolTip As String, tag As Object, superTip As SuperToolTip,
                       toolTipAnchor As ToolTipAnchor)
            _kind = kind : Me.Caption = If(caption, "") : Me.Width = width : _enabled = enabled : _visible = visible
            Me.IsLeft = isLeft : Me.ImageOptions = If(imageOptions, New EditorButtonImageOptions) : Me.Shortcut = shortcut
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
                Case ButtonPredefines.Combo, ButtonPredefines.Down : Return "▼"
                Case ButtonPredefines.Left : Return "◄"
                Case ButtonPredefines.Delete, ButtonPredefines.Close, ButtonPredefines.Clear : Return "×"
                Case ButtonPredefines.Redo : Return "↷"
                Case ButtonPredefines.Search : Return "?"
                Case ButtonPredefines.Glyph : Return If(ImageOptions.Image Is Nothing, "…", "")
            End Select
            Return "…"
        End Function
    End Class

    Public Class EditorButtonCollection
        Inherits RangeCollection(Of EditorButton)
        Public Event Changed As EventHandler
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
        Public Property Visible As Boolean = True
        Public Sub New(fieldName As String, caption As String)
            Me.FieldName = fieldName : Me.Caption = caption
        End Sub
        ''' <summary>
        ''' This stub keeps only field name, caption and Visible, ignoring width, format type and
        ''' string, alignment, sort order and allowSort, which DevExpress assigns to the matching
        ''' column properties.
        ''' </summary>
        Public Sub New(fieldName As String, caption As String, width As Integer, formatType As FormatType, formatString As String,
                       visible As Boolean, alignment As HorzAlignment, sortOrder As DevExpress.Data.ColumnSortOrder, allowSort As DefaultBoolean)
            Me.New(fieldName, caption)
            Me.Visible = visible
        End Sub
    End Class

    Public Class LookUpColumnInfoCollection
        Inherits RangeCollection(Of LookUpColumnInfo)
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
