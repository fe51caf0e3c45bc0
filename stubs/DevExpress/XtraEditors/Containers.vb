' Stand-in for DevExpress: DevExpress.XtraEditors forms and containers (XtraForm, LabelControl, PanelControl, GroupControl with header
' buttons, SplitContainerControl), DXErrorProvider and the group box header button types.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.ButtonPanel

Namespace DevExpress.XtraEditors
    Public Class FormIconOptions
        Private ReadOnly _form As Form
        ''' <summary>
        ''' Image and LargeImage are only kept here and never reach the form; DevExpress uses
        ''' IconOptions.Image as the form's title-bar icon.
        ''' </summary>
        Public Property Image As Image
        Public Property LargeImage As Image
        Friend Sub New(form As Form)
            _form = form
        End Sub
        Public Property Icon As Icon
            Get
                Return _form.Icon
            End Get
            Set(value As Icon)
                If value IsNot Nothing Then _form.Icon = value
            End Set
        End Property
    End Class

    ''' <summary>A Form that also runs the shortcuts (ItemShortcut) of the bar and ribbon items shown on it.</summary>
    Public Class XtraForm
        Inherits Form
        Private ReadOnly _barItems As New List(Of BarItems)
        Public ReadOnly Property IconOptions As FormIconOptions
        Public Sub New()
            IconOptions = New FormIconOptions(Me)
        End Sub
        Friend Sub RegisterBarItems(items As BarItems)
            If Not _barItems.Contains(items) Then _barItems.Add(items)
        End Sub
        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
            For Each items In _barItems.ToArray()
                If items.ProcessShortcut(keyData) Then Return True
            Next
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function
    End Class

    Public Class LabelControl
        Inherits Label
        Public Sub New()
            AutoSize = True
        End Sub
    End Class

    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
            ' The appearance is applied only at EndInit and only as the back color. An Appearance
            ' change made later, or a fore color or font, has no effect here, while DevExpress
            ' applies appearance settings whenever they change.
            If Appearance.Options.UseBackColor AndAlso Not Appearance.BackColor.IsEmpty Then BackColor = Appearance.BackColor
        End Sub
    End Class

    Public Class GroupCaptionImageOptions
        Private ReadOnly _owner As Control
        Private _image As Image
        Friend Sub New(owner As Control)
            _owner = owner
        End Sub
        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value : _owner.Invalidate()
            End Set
        End Property
    End Class

    ''' <summary>The header buttons of a GroupControl.</summary>
    Public Class BaseButtonCollection
        Inherits RangeCollection(Of IBaseButton)
        Public Event Changed As EventHandler
        Protected Overrides Sub InsertItem(index As Integer, item As IBaseButton)
            MyBase.InsertItem(index, item)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>A panel with a caption bar (text, image) and header buttons that raise CustomButtonClick.</summary>
    Public Class GroupControl
        Inherits PanelControl
        Private Const CaptionHeight As Integer = 22
        Private ReadOnly _headerButtons As New List(Of Button)
        Private _showCaption As Boolean = True
        Public ReadOnly Property CaptionImageOptions As GroupCaptionImageOptions
        Public ReadOnly Property CustomHeaderButtons As New BaseButtonCollection
        Public Property CustomHeaderButtonsLocation As GroupElementLocation
        Public Property GroupStyle As GroupStyle
        Public Property CaptionLocation As Locations
        Public Event CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs)

        Public Sub New()
            CaptionImageOptions = New GroupCaptionImageOptions(Me)
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
            UpdatePadding()
            AddHandler CustomHeaderButtons.Changed, Sub(s, e) LayoutHeaderButtons()
        End Sub
        Public Property ShowCaption As Boolean
            Get
                Return _showCaption
            End Get
            Set(value As Boolean)
                _showCaption = value : UpdatePadding() : LayoutHeaderButtons() : Invalidate()
            End Set
        End Property
        Private Sub UpdatePadding()
            Padding = New Padding(2, If(_showCaption, CaptionHeight + 1, 2), 2, 2)
        End Sub
        ''' <summary>Clicks a header button as the user would.</summary>
        Public Sub PerformClick(button As IBaseButton)
            ' The button argument is ignored and the event args carry no button, so a
            ' CustomButtonClick handler cannot tell which header button was clicked; in
            ' DevExpress, BaseButtonEventArgs.Button gives the clicked button.
            RaiseEvent CustomButtonClick(Me, New DevExpress.XtraBars.Docking2010.BaseButtonEventArgs())
        End Sub
        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            LayoutHeaderButtons() : Invalidate()
        End Sub
        Private Sub LayoutHeaderButtons()
            For Each c In _headerButtons
                Controls.Remove(c) : c.Dispose()
            Next
            _headerButtons.Clear()
            If Not _showCaption Then Return
            Dim x = TextStart() + TextRenderer.MeasureText(Text, Font).Width + 6
            For Each b In CustomHeaderButtons
                If Not b.Properties.Visible Then Continue For
                Dim hb = b
                Dim img = b.Properties.Image
                Dim c As New Button With {.Text = If(b.Properties.UseCaption OrElse img Is Nothing, b.Properties.Caption, ""), .Image = img,
                                          .TextImageRelation = TextImageRelation.ImageBeforeText, .FlatStyle = FlatStyle.Flat, .TabStop = False,
                                          .Enabled = b.Properties.Enabled, .Height = CaptionHeight - 2, .Top = 1}
                c.FlatAppearance.BorderSize = 0
                c.Width = TextRenderer.MeasureText(c.Text, Font).Width + If(img Is Nothing, 10, img.Width + 14)
                c.Left = x : x += c.Width + 2
                AddHandler c.Click, Sub(s, e) PerformClick(hb)
                _headerButtons.Add(c)
                Controls.Add(c)
            Next
        End Sub
        Private Function TextStart() As Integer
            Return If(CaptionImageOptions.Image Is Nothing, 6, 26)
        End Function
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim r = ClientRectangle
            ControlPaint.DrawBorder(e.Graphics, r, SystemColors.ControlDark, ButtonBorderStyle.Solid)
            If Not _showCaption Then Return
            Dim cap As New Rectangle(1, 1, r.Width - 2, CaptionHeight - 1)
            Using b As New SolidBrush(SystemColors.ControlLight)
                e.Graphics.FillRectangle(b, cap)
            End Using
            Dim img = CaptionImageOptions.Image
            If img IsNot Nothing Then e.Graphics.DrawImage(img, New Rectangle(5, (CaptionHeight - 16) \ 2, 16, 16))
            Using f As New Font(Font, FontStyle.Bold)
                TextRenderer.DrawText(e.Graphics, Text, f, New Rectangle(TextStart(), 1, cap.Width - TextStart(), CaptionHeight - 1), ForeColor,
                                      TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.EndEllipsis)
            End Using
        End Sub
    End Class

    ''' <summary>One side of a SplitContainerControl.</summary>
    Public Class SplitGroupPanel
        Inherits Panel
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A SplitContainer whose panels are SplitGroupPanels; Horizontal = panels side by side; SplitterPosition = size of Panel1.</summary>
    Public Class SplitContainerControl
        Inherits SplitContainer
        Implements ISupportInitialize
        Private _position As Integer = -1
        Public Shadows ReadOnly Property Panel1 As New SplitGroupPanel With {.Dock = DockStyle.Fill}
        Public Shadows ReadOnly Property Panel2 As New SplitGroupPanel With {.Dock = DockStyle.Fill}
        Public Sub New()
            MyBase.Panel1.Controls.Add(Panel1)
            MyBase.Panel2.Controls.Add(Panel2)
        End Sub
        Public Property Horizontal As Boolean
            Get
                Return Orientation = Orientation.Vertical
            End Get
            Set(value As Boolean)
                Orientation = If(value, Orientation.Vertical, Orientation.Horizontal)
            End Set
        End Property
        Public Property SplitterPosition As Integer
            Get
                Return SplitterDistance
            End Get
            Set(value As Integer)
                _position = value : ApplyPosition()
            End Set
        End Property
        Private Sub ApplyPosition()
            Dim total = If(Orientation = Orientation.Vertical, Width, Height)
            If _position > 0 AndAlso _position < total - SplitterWidth Then
                Try
                    SplitterDistance = _position
                Catch ex As Exception
                End Try
            End If
        End Sub
        Protected Overrides Sub OnSizeChanged(e As EventArgs)
            MyBase.OnSizeChanged(e)
            If _position > 0 AndAlso Not IsHandleCreated Then ApplyPosition()
        End Sub
        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            ApplyPosition()
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ApplyPosition()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraEditors.DXErrorProvider
    ''' <summary>Marks controls with an error icon and text (a WinForms ErrorProvider underneath).</summary>
    Public Class DXErrorProvider
        Inherits Component
        Private ReadOnly _provider As New ErrorProvider With {.BlinkStyle = ErrorBlinkStyle.NeverBlink}
        Private ReadOnly _controls As New List(Of Control)
        Public Sub SetError(control As Control, errorText As String)
            _provider.SetError(control, If(errorText, ""))
            If Not _controls.Contains(control) Then _controls.Add(control)
        End Sub
        Public Sub ClearErrors()
            For Each c In _controls
                _provider.SetError(c, "")
            Next
            _controls.Clear()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraEditors.ButtonPanel
    Public Interface IBaseButton
        ReadOnly Property Properties As IButtonProperties
    End Interface
    Public Interface IButtonProperties
        ReadOnly Property Caption As String
        ReadOnly Property UseCaption As Boolean
        ReadOnly Property Image As Image
        ReadOnly Property Enabled As Boolean
        ReadOnly Property Visible As Boolean
    End Interface
End Namespace

Namespace DevExpress.XtraEditors.ButtonsPanelControl
    Public Class ButtonImageOptions
        Public Property Image As Image
    End Class

    ''' <summary>A button in a GroupControl header.</summary>
    Public Class GroupBoxButton
        Implements IBaseButton, IButtonProperties
        Public Property Caption As String = ""
        Public Property UseCaption As Boolean = True
        Public Property ImageOptions As New ButtonImageOptions
        Public Property Enabled As Boolean = True
        Public Property Visible As Boolean = True
        ''' <summary>
        ''' Only caption, useCaption, imageOptions, enabled and visible are kept. style, toolTip,
        ''' visibleIndex, superTip, useImage, checked, tag and groupIndex are dropped, whereas
        ''' DevExpress stores them as properties of the button.
        ''' </summary>
        Public Sub New(caption As String, useCaption As Boolean, imageOptions As ButtonImageOptions, style As DevExpress.XtraBars.Docking2010.ButtonStyle,
                       toolTip As String, visibleIndex As Integer, enabled As Boolean, superTip As SuperToolTip, useImage As Boolean,
                       checked As Boolean, visible As Boolean, tag As Object, groupIndex As Integer)
            Me.Caption = If(caption, "") : Me.UseCaption = useCaption : Me.ImageOptions = If(imageOptions, New ButtonImageOptions)
            Me.Enabled = enabled : Me.Visible = visible
        End Sub
        Public ReadOnly Property Properties As IButtonProperties Implements IBaseButton.Properties
            Get
                Return Me
            End Get
        End Property
        Private ReadOnly Property P_Caption As String Implements IButtonProperties.Caption
            Get
                Return Caption
            End Get
        End Property
        Private ReadOnly Property P_UseCaption As Boolean Implements IButtonProperties.UseCaption
            Get
                Return UseCaption
            End Get
        End Property
        Private ReadOnly Property P_Image As Image Implements IButtonProperties.Image
            Get
                Return ImageOptions.Image
            End Get
        End Property
        Private ReadOnly Property P_Enabled As Boolean Implements IButtonProperties.Enabled
            Get
                Return Enabled
            End Get
        End Property
        Private ReadOnly Property P_Visible As Boolean Implements IButtonProperties.Visible
            Get
                Return Visible
            End Get
        End Property
    End Class
End Namespace

Namespace DevExpress.XtraBars.Docking2010
    Public Enum ButtonStyle
        PushButton = 0
    End Enum
    Public Class BaseButtonEventArgs
        Inherits EventArgs
    End Class
End Namespace
