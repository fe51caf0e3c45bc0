' Stand-in for DevExpress: DevExpress.XtraEditors.Repository (the settings objects behind editors' Properties and in-cell editors),
' DevExpress.XtraEditors.Mask and DevExpress.LookAndFeel.
Imports System.ComponentModel
Imports System.Globalization
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.LookAndFeel
    Public Class UserLookAndFeel
        Public Property SkinName As String = ""
        Public Property UseDefaultLookAndFeel As Boolean = True
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Mask
    ''' <summary>Mask options given as name/value pairs ("mask" = "n5", "MaskManagerType" = a type).</summary>
    Public Class MaskSettings
        Private ReadOnly _values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Public Sub [Set](name As String, value As Object)
            _values(name) = value
        End Sub
        Public ReadOnly Property MaskExpression As String
            Get
                Dim v As Object = Nothing
                _values.TryGetValue("mask", v)
                Return If(TryCast(v, String), "")
            End Get
        End Property
    End Class
    Public Class MaskProperties
        Public Property UseMaskAsDisplayFormat As Boolean
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Repository
    ''' <summary>Settings shared by an editor (its Properties) or a grid column's in-cell editor. PropertiesChanged tells the owner to re-apply them.</summary>
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize
        Private _readOnly As Boolean
        Private _init As Integer
        Public Property Name As String = ""
        Public Property AutoHeight As Boolean = True
        Public Property AllowFocused As Boolean = True
        Public Property Tag As Object
        Public Property NullText As String = ""
        Public Property BorderStyle As BorderStyles
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        Public Event PropertiesChanged As EventHandler
        Public Property [ReadOnly] As Boolean
            Get
                Return _readOnly
            End Get
            Set(value As Boolean)
                _readOnly = value : OnPropertiesChanged()
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _init += 1
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _init = Math.Max(0, _init - 1)
            OnPropertiesChanged()
        End Sub
        Protected Sub OnPropertiesChanged()
            If _init = 0 Then RaiseEvent PropertiesChanged(Me, EventArgs.Empty)
        End Sub
        ''' <summary>The text shown for a value.</summary>
        Public Overridable Function GetDisplayText(value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            Return value.ToString()
        End Function
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Private _maxLength As Integer
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property EditFormat As New FormatInfo
        Public ReadOnly Property Mask As New DevExpress.XtraEditors.Mask.MaskProperties
        Public ReadOnly Property MaskSettings As New DevExpress.XtraEditors.Mask.MaskSettings
        Public Property UseMaskAsDisplayFormat As Boolean
        Public Property NullValuePrompt As String = ""
        Public Property MaxLength As Integer
            Get
                Return _maxLength
            End Get
            Set(value As Integer)
                _maxLength = value : OnPropertiesChanged()
            End Set
        End Property
        ''' <summary>DisplayFormat's format string, else a numeric mask ("n5"), else the value's own text.</summary>
        Public Overrides Function GetDisplayText(value As Object) As String
            ' The numeric mask formats the text whenever DisplayFormat has no format string,
            ' whatever UseMaskAsDisplayFormat says. In DevExpress the mask shapes the display text
            ' only when UseMaskAsDisplayFormat is True.
            If DisplayFormat.FormatString <> "" OrElse Not IsNumber(value) Then Return DisplayFormat.GetDisplayText(value)
            Return New FormatInfo With {.FormatString = MaskSettings.MaskExpression}.GetDisplayText(value)
        End Function
        Friend Shared Function IsNumber(v As Object) As Boolean
            Return TypeOf v Is Decimal OrElse TypeOf v Is Double OrElse TypeOf v Is Single OrElse TypeOf v Is Integer OrElse
                   TypeOf v Is Long OrElse TypeOf v Is Short OrElse TypeOf v Is Byte
        End Function
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit
        Public ReadOnly Property Buttons As New EditorButtonCollection
        ''' <summary>Raised when a side button is clicked, by a ButtonEdit or by a grid cell that uses this item.</summary>
        Public Event ButtonClick(sender As Object, e As ButtonPressedEventArgs)
        Public Sub New()
            AddHandler Buttons.Changed, Sub(s, e) OnPropertiesChanged()
        End Sub
        Public Sub RaiseButtonClick(sender As Object, e As ButtonPressedEventArgs)
            RaiseEvent ButtonClick(sender, e)
        End Sub
    End Class

    ''' <summary>
    ''' This adds no calculator settings and behaves as a plain button edit, unlike DevExpress's
    ''' RepositoryItemCalcEdit, which has calculator-specific settings of its own.
    ''' </summary>
    Public Class RepositoryItemCalcEdit
        Inherits RepositoryItemButtonEdit
    End Class

    Public Class RepositoryItemTimeEdit
        Inherits RepositoryItemButtonEdit
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemButtonEdit
        Public ReadOnly Property CalendarTimeProperties As New RepositoryItemTimeEdit
        ''' <summary>Dates show in the current culture's short date format.</summary>
        Public Overrides Function GetDisplayText(value As Object) As String
            If TypeOf value Is Date AndAlso DisplayFormat.FormatString = "" Then Return CDate(value).ToString("d", CultureInfo.CurrentCulture)
            Return MyBase.GetDisplayText(value)
        End Function
    End Class

    ''' <summary>Lookup settings: the rows of DataSource, the key column ValueMember and the shown column DisplayMember.</summary>
    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemButtonEdit
        Private _dataSource As Object
        Private _valueMember As String = ""
        Private _displayMember As String = ""
        Public ReadOnly Property Columns As New LookUpColumnInfoCollection
        Public Property AllowMouseWheel As Boolean = True
        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value : OnPropertiesChanged()
            End Set
        End Property
        Public Property ValueMember As String
            Get
                Return _valueMember
            End Get
            Set(value As String)
                _valueMember = If(value, "") : OnPropertiesChanged()
            End Set
        End Property
        Public Property DisplayMember As String
            Get
                Return _displayMember
            End Get
            Set(value As String)
                _displayMember = If(value, "") : OnPropertiesChanged()
            End Set
        End Property
        ''' <summary>The rows of the data source (DataRowViews for a DataTable).</summary>
        Public Function GetRows() As IList
            If _dataSource Is Nothing OrElse TypeOf _dataSource Is String Then Return New Object() {}
            Return If(TryCast(ListBindingHelper.GetList(_dataSource), IList), New Object() {})
        End Function
        Public Shared Function GetFieldValue(row As Object, fieldName As String) As Object
            If row Is Nothing OrElse String.IsNullOrEmpty(fieldName) Then Return row
            Dim p = TypeDescriptor.GetProperties(row).Find(fieldName, True)
            Return If(p Is Nothing, Nothing, p.GetValue(row))
        End Function
        ''' <summary>The row whose ValueMember equals value (numbers and enums compare by numeric value, text case-insensitively), or Nothing.</summary>
        Public Function FindRow(value As Object) As Object
            If value Is Nothing OrElse IsDBNull(value) Then Return Nothing
            For Each r In GetRows()
                If ValuesEqual(GetFieldValue(r, _valueMember), value) Then Return r
            Next
            Return Nothing
        End Function
        Public Function GetKeyValue(row As Object) As Object
            Return GetFieldValue(row, _valueMember)
        End Function
        Public Function GetRowDisplayText(row As Object) As String
            Dim v = GetFieldValue(row, If(_displayMember = "", _valueMember, _displayMember))
            Return If(v Is Nothing OrElse IsDBNull(v), "", v.ToString())
        End Function
        Public Overrides Function GetDisplayText(value As Object) As String
            Dim r = FindRow(value)
            Return If(r Is Nothing, "", GetRowDisplayText(r))
        End Function
        Public Shared Function ValuesEqual(a As Object, b As Object) As Boolean
            If a Is Nothing OrElse IsDBNull(a) OrElse b Is Nothing OrElse IsDBNull(b) Then Return False
            Dim da, db As Decimal
            If ToDecimal(a, da) AndAlso ToDecimal(b, db) Then Return da = db
            Return String.Equals(a.ToString().Trim(), b.ToString().Trim(), StringComparison.CurrentCultureIgnoreCase)
        End Function
        Private Shared Function ToDecimal(o As Object, ByRef d As Decimal) As Boolean
            If TypeOf o Is [Enum] OrElse IsNumber(o) Then d = Convert.ToDecimal(o) : Return True
            If TypeOf o Is String Then Return Decimal.TryParse(CStr(o), NumberStyles.Integer, CultureInfo.InvariantCulture, d)
            Return False
        End Function
        ''' <summary>The columns the drop-down shows: the visible Columns, else the DisplayMember.</summary>
        Public Function DropDownColumns() As List(Of LookUpColumnInfo)
            Dim cols = Columns.Where(Function(c) c.Visible).ToList()
            If cols.Count = 0 Then cols.Add(New LookUpColumnInfo(If(_displayMember = "", _valueMember, _displayMember), ""))
            Return cols
        End Function
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
        Public Property Caption As String = ""
        Public ReadOnly Property CheckBoxOptions As New CheckBoxOptions
    End Class

    Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem
        Public Property ShowCameraMenuItem As CameraMenuItemVisibility
        Public Property ShowMenu As Boolean = True
        Public Property SizeMode As PictureSizeMode
    End Class

    ''' <summary>The in-cell editors a grid holds (GridControl.RepositoryItems).</summary>
    Public Class RepositoryItemCollection
        Inherits RangeCollection(Of RepositoryItem)
    End Class
End Namespace
