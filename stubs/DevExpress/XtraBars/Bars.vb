' Stand-in for DevExpress: DevExpress.XtraBars (BarManager, Bar, bar items, dock controls, popup menu). Bars show as ToolStrips in
' their dock controls; a click or the item's shortcut raises ItemClick.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu

Namespace DevExpress.XtraBars
    ''' <summary>
    ''' Only Top and Standalone exist here; DevExpress also defines None, Left, Right and Bottom.
    ''' </summary>
    Public Enum BarDockStyle
        Top = 2
        Standalone = 5
    End Enum
    Public Enum BarItemCaptionAlignment
        Right = 3
    End Enum
    Public Enum BarItemLinkAlignment
        Right = 2
    End Enum
    Public Enum BarItemPaintStyle
        Standard = 0
        CaptionInMenu = 2
        CaptionGlyph = 3
    End Enum
    Public Enum BarItemVisibility
        Always = 0
        Never = 1
    End Enum
    <Flags>
    Public Enum BarLinkUserDefines
        PaintStyle = 4
    End Enum

    Public Class BarShortcut
        Public ReadOnly Property Key As Keys
        Public Sub New(key As Keys)
            Me.Key = key
        End Sub
        Public Overrides Function ToString() As String
            Return New KeysConverter().ConvertToString(Key)
        End Function
    End Class

    Public Class BarItemImageOptions
        Private ReadOnly _item As BarItem
        Private _image, _largeImage As Image
        Friend Sub New(item As BarItem)
            _item = item
        End Sub
        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value : _item.UpdateUi()
            End Set
        End Property
        Public Property LargeImage As Image
            Get
                Return _largeImage
            End Get
            Set(value As Image)
                _largeImage = value : _item.UpdateUi()
            End Set
        End Property
    End Class

    Public Class BarItemAppearances
        Public ReadOnly Property Normal As New AppearanceObject
    End Class

    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property Item As BarItem
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
    End Class

    ''' <summary>Base of the bar items. Each link of the item in a bar, menu or ribbon group is a ToolStripItem kept in step with
    ''' Caption, images, Enabled and Visibility.</summary>
    Public MustInherit Class BarItem
        Inherits Component
        Private _caption As String = ""
        Private _enabled As Boolean = True
        Private _visibility As BarItemVisibility = BarItemVisibility.Always
        Private ReadOnly _links As New List(Of UiLink)
        Public Property Name As String = ""
        Public Property Id As Integer
        Public Property ItemShortcut As BarShortcut
        Public Property Alignment As BarItemLinkAlignment
        Public Property PaintStyle As BarItemPaintStyle
        Public Property RibbonStyle As DevExpress.XtraBars.Ribbon.RibbonItemStyles
        Public Property SuperTip As SuperToolTip
        Public ReadOnly Property ImageOptions As BarItemImageOptions
        Public Event ItemClick(sender As Object, e As ItemClickEventArgs)
        Public Event ItemPress(sender As Object, e As ItemClickEventArgs)

        Protected Sub New()
            ImageOptions = New BarItemImageOptions(Me)
        End Sub
        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "") : UpdateUi()
            End Set
        End Property
        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value : UpdateUi()
            End Set
        End Property
        Public Property Visibility As BarItemVisibility
            Get
                Return _visibility
            End Get
            Set(value As BarItemVisibility)
                _visibility = value : UpdateUi()
            End Set
        End Property
        ''' <summary>Clicks the item as the user would (raises ItemClick when enabled).</summary>
        Public Sub PerformClick()
            If _enabled Then RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me))
        End Sub
        Protected Sub RaiseItemPress()
            RaiseEvent ItemPress(Me, New ItemClickEventArgs(Me))
        End Sub
        ''' <summary>True when its shortcut can run now.</summary>
        Friend Function ShortcutMatches(keyData As Keys) As Boolean
            Return ItemShortcut IsNot Nothing AndAlso ItemShortcut.Key <> Keys.None AndAlso ItemShortcut.Key = keyData AndAlso
                   _enabled AndAlso _visibility <> BarItemVisibility.Never
        End Function

        Private Class UiLink
            Public Strip As ToolStripItem
            Public InMenu, Large, Visible As Boolean
            Public Style As BarItemPaintStyle
        End Class
        ''' <summary>A new ToolStripItem showing this item in a bar (inMenu False) or a menu.</summary>
        Friend Function CreateLink(inMenu As Boolean, style As BarItemPaintStyle, large As Boolean, visible As Boolean) As ToolStripItem
            Dim t = CreateStripItem(inMenu)
            t.Name = Name
            t.Tag = Me
            Dim l As New UiLink With {.Strip = t, .InMenu = inMenu, .Large = large, .Visible = visible, .Style = style}
            _links.Add(l)
            Update(l)
            Return t
        End Function
        Protected MustOverride Function CreateStripItem(inMenu As Boolean) As ToolStripItem
        Friend Sub UpdateUi()
            For Each l In _links
                Update(l)
            Next
        End Sub
        Private Sub Update(l As UiLink)
            Dim t = l.Strip
            Dim img = If(l.Large, If(ImageOptions.LargeImage, ImageOptions.Image), If(ImageOptions.Image, ImageOptions.LargeImage))
            ' An item with neither caption nor image (its image is in a resource this stand-in lacks) shows its name.
            t.Text = If(String.IsNullOrEmpty(_caption) AndAlso img Is Nothing, System.Text.RegularExpressions.Regex.Replace(If(Name, ""), "^btn", ""), _caption)
            t.Image = img
            If l.InMenu Then
                t.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
            ElseIf img Is Nothing Then
                t.DisplayStyle = ToolStripItemDisplayStyle.Text
            ElseIf l.Style = BarItemPaintStyle.CaptionGlyph OrElse l.Large Then
                t.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
            Else
                t.DisplayStyle = ToolStripItemDisplayStyle.Image
            End If
            If l.Large Then t.TextImageRelation = TextImageRelation.ImageAboveText : t.ImageScaling = ToolStripItemImageScaling.None
            If Not l.InMenu AndAlso Alignment = BarItemLinkAlignment.Right Then t.Alignment = ToolStripItemAlignment.Right
            t.Enabled = _enabled
            t.Available = l.Visible AndAlso _visibility <> BarItemVisibility.Never
            Dim tip = If(SuperTip IsNot Nothing, SuperTip.ToString(), _caption)
            If ItemShortcut IsNot Nothing AndAlso ItemShortcut.Key <> Keys.None Then tip &= " (" & ItemShortcut.ToString() & ")"
            t.ToolTipText = tip
            Dim mi = TryCast(t, ToolStripMenuItem)
            If mi IsNot Nothing AndAlso ItemShortcut IsNot Nothing AndAlso ItemShortcut.Key <> Keys.None Then mi.ShortcutKeyDisplayString = ItemShortcut.ToString()
        End Sub
    End Class

    Public Class BarButtonItem
        Inherits BarItem
        Protected Overrides Function CreateStripItem(inMenu As Boolean) As ToolStripItem
            Dim t As ToolStripItem = If(inMenu, New ToolStripMenuItem(), CType(New ToolStripButton(), ToolStripItem))
            ' A click raises only ItemClick. DevExpress raises ItemPress when a link to any item
            ' is pressed, but this stub raises ItemPress only when a BarSubItem drop-down opens.
            AddHandler t.Click, Sub(s, e) PerformClick()
            Return t
        End Function
    End Class

    Public Class BarLargeButtonItem
        Inherits BarButtonItem
        Public Property CaptionAlignment As BarItemCaptionAlignment
    End Class

    ''' <summary>A drop-down of linked items; ItemPress is raised before it opens.</summary>
    Public Class BarSubItem
        Inherits BarItem
        Public ReadOnly Property LinksPersistInfo As New LinksInfo
        Public Property AllowDrawArrow As DefaultBoolean
        Public Property ShowNavigationHeader As DefaultBoolean
        Protected Overrides Function CreateStripItem(inMenu As Boolean) As ToolStripItem
            Dim t As ToolStripDropDownItem = If(inMenu, New ToolStripMenuItem(), CType(New ToolStripDropDownButton(), ToolStripDropDownItem))
            LinksPersistInfo.AddLinksTo(t.DropDownItems, True)
            AddHandler t.DropDownOpening, Sub(s, e) RaiseItemPress()
            Return t
        End Function
    End Class

    Public Class BarHeaderItem
        Inherits BarItem
        Protected Overrides Function CreateStripItem(inMenu As Boolean) As ToolStripItem
            Return New ToolStripLabel() With {.Font = New Font(SystemFonts.MenuFont, FontStyle.Bold), .ForeColor = SystemColors.GrayText}
        End Function
    End Class

    Public Class BarStaticItem
        Inherits BarItem
        Public ReadOnly Property ItemAppearance As New BarItemAppearances
        Protected Overrides Function CreateStripItem(inMenu As Boolean) As ToolStripItem
            Dim t As New ToolStripLabel()
            ' The appearance is read once, when a link is made, so later changes to
            ' ItemAppearance.Normal never reach the label, whereas DevExpress updates the item
            ' when its appearance changes.
            Dim a = ItemAppearance.Normal
            If a.Options.UseBackColor Then t.BackColor = a.BackColor
            If a.Options.UseForeColor Then t.ForeColor = a.ForeColor
            If a.Options.UseFont AndAlso a.Font IsNot Nothing Then t.Font = a.Font
            Return t
        End Function
    End Class

    ''' <summary>A link of an item in a bar or menu.</summary>
    Public Class LinkPersistInfo
        Public Property Item As BarItem
        Public Property BeginGroup As Boolean
        Public Property Visible As Boolean = True
        Public Property PaintStyle As BarItemPaintStyle
        Public Sub New(item As BarItem)
            Me.Item = item
            If item IsNot Nothing Then PaintStyle = item.PaintStyle
        End Sub
        Public Sub New(item As BarItem, beginGroup As Boolean)
            Me.New(item)
            Me.BeginGroup = beginGroup
        End Sub
        Public Sub New(userDefine As BarLinkUserDefines, item As BarItem, paintStyle As BarItemPaintStyle)
            Me.New(item)
            Me.PaintStyle = paintStyle
        End Sub
        ''' <summary>
        ''' keyTip, mostRecentlyUsed, width and glyph are dropped and userDefine is never checked,
        ''' so the given paintStyle always applies; in DevExpress a link's own settings override the
        ''' item's only for the flags set in userDefine.
        ''' </summary>
        Public Sub New(userDefine As BarLinkUserDefines, item As BarItem, keyTip As String, beginGroup As Boolean, mostRecentlyUsed As Boolean,
                       visible As Boolean, width As Integer, glyph As Object, paintStyle As BarItemPaintStyle)
            Me.New(userDefine, item, paintStyle)
            Me.BeginGroup = beginGroup : Me.Visible = visible
        End Sub
    End Class

    Public Class LinksInfo
        Inherits RangeCollection(Of LinkPersistInfo)
        ''' <summary>Adds a ToolStripItem for each link (separators where a group begins).</summary>
        Friend Sub AddLinksTo(items As ToolStripItemCollection, inMenu As Boolean)
            For Each l In Me
                If l.Item Is Nothing Then Continue For
                If l.BeginGroup AndAlso items.Count > 0 Then items.Add(New ToolStripSeparator())
                items.Add(l.Item.CreateLink(inMenu, l.PaintStyle, TypeOf l.Item Is BarLargeButtonItem AndAlso Not inMenu, l.Visible))
            Next
        End Sub
    End Class

    ''' <summary>
    ''' No option here is ever read: the strip always hides its grip and uses a flow layout, while
    ''' DevExpress applies each flag, such as drawing the drag border or stretching the bar over its
    ''' whole row.
    ''' </summary>
    Public Class BarOptions
        Public Property AllowQuickCustomization As Boolean = True
        Public Property DrawBorder As Boolean = True
        Public Property DrawDragBorder As Boolean = True
        Public Property DrawSizeGrip As Boolean
        Public Property MultiLine As Boolean
        Public Property RotateWhenVertical As Boolean = True
        Public Property UseWholeRow As Boolean
    End Class

    ''' <summary>A toolbar: its links become a ToolStrip in the manager's top dock control (or its StandaloneBarDockControl).</summary>
    Public Class Bar
        Private _visible As Boolean = True
        Friend Manager As BarManager
        Friend Strip As ToolStrip
        Friend Dock As BarDockControl
        Public Property BarName As String = ""
        Public Property Text As String = ""
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public Property DockStyle As BarDockStyle = BarDockStyle.Top
        Public Property FloatLocation As Point
        Public Property StandaloneBarDockControl As StandaloneBarDockControl
        Public ReadOnly Property OptionsBar As New BarOptions
        Public ReadOnly Property LinksPersistInfo As New LinksInfo
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                If Strip IsNot Nothing Then Strip.Visible = value : Dock?.UpdateSize()
            End Set
        End Property
        Friend Sub Build()
            If Strip IsNot Nothing OrElse Manager Is Nothing Then Return
            Dock = If(DockStyle = BarDockStyle.Standalone, StandaloneBarDockControl,
                      Manager.DockControls.FirstOrDefault(Function(d) d.Dock = Windows.Forms.DockStyle.Top AndAlso Not TypeOf d Is StandaloneBarDockControl))
            If Dock Is Nothing Then Return
            Strip = New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden, .Text = Text, .Name = BarName, .Visible = _visible,
                                        .Dock = Windows.Forms.DockStyle.Top, .LayoutStyle = ToolStripLayoutStyle.Flow, .Font = Dock.Font}
            LinksPersistInfo.AddLinksTo(Strip.Items, False)
            Dock.AddStrip(Strip)
        End Sub
    End Class

    Public Class Bars
        Inherits RangeCollection(Of Bar)
        Private ReadOnly _manager As BarManager
        Friend Sub New(manager As BarManager)
            _manager = manager
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As Bar)
            item.Manager = _manager
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    ''' <summary>The items of a bar manager or ribbon; runs their shortcuts.</summary>
    Public Class BarItems
        Inherits RangeCollection(Of BarItem)
        ''' <summary>Clicks the enabled, visible item whose ItemShortcut is keyData; True if there was one.</summary>
        Public Function ProcessShortcut(keyData As Keys) As Boolean
            Dim item = Me.FirstOrDefault(Function(i) i.ShortcutMatches(keyData))
            If item Is Nothing Then Return False
            item.PerformClick()
            Return True
        End Function
    End Class

    Public Class BarDockControls
        Inherits Collection(Of BarDockControl)
    End Class

    ''' <summary>The strip of a form edge that shows the bars docked there; it sizes itself to them.</summary>
    Public Class BarDockControl
        Inherits Panel
        Public Property Manager As BarManager
        Friend Sub AddStrip(strip As ToolStrip)
            Controls.Add(strip)
            strip.BringToFront()
            AddHandler strip.SizeChanged, Sub(s, e) UpdateSize()
            UpdateSize()
        End Sub
        Friend Sub UpdateSize()
            Dim strips = Controls.OfType(Of ToolStrip)().Where(Function(s) Manager Is Nothing OrElse Manager.Bars.Any(Function(b) b.Strip Is s AndAlso b.Visible)).ToList()
            If Dock = DockStyle.Left OrElse Dock = DockStyle.Right Then
                Width = strips.Sum(Function(s) s.PreferredSize.Width)
            Else
                Height = strips.Sum(Function(s) s.GetPreferredSize(New Size(Math.Max(Width, 1), 0)).Height)
            End If
        End Sub
    End Class

    Public Class StandaloneBarDockControl
        Inherits BarDockControl
    End Class

    ''' <summary>Owns the bars and items of a form; at EndInit the bars are built into their dock controls.</summary>
    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize, IDXMenuManager
        Private _form As Control
        Private _init As Integer
        Public ReadOnly Property Bars As Bars
        Public ReadOnly Property Items As New BarItems
        Public ReadOnly Property DockControls As New BarDockControls
        ''' <summary>
        ''' MainMenu is only stored here; in DevExpress the bar set as the main menu is drawn as the
        ''' form's menu bar, stretched across its row.
        ''' </summary>
        Public Property MainMenu As Bar
        Public Property MaxItemId As Integer
        Public Sub New(container As IContainer)
            Bars = New Bars(Me)
            container?.Add(Me)
        End Sub
        ''' <summary>The form whose keys run the items' shortcuts.</summary>
        Public Property Form As Control
            Get
                Return _form
            End Get
            Set(value As Control)
                _form = value
                Dim xf = TryCast(value, DevExpress.XtraEditors.XtraForm)
                If xf IsNot Nothing Then
                    xf.RegisterBarItems(Items)
                ElseIf TypeOf value Is Form Then
                    Dim f = DirectCast(value, Form)
                    f.KeyPreview = True
                    AddHandler f.KeyDown, Sub(s, e)
                                              If Not e.Handled AndAlso Items.ProcessShortcut(e.KeyData) Then e.Handled = True : e.SuppressKeyPress = True
                                          End Sub
                End If
                If _init = 0 Then Build()
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _init += 1
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _init = Math.Max(0, _init - 1)
            If _init = 0 Then Build()
        End Sub
        Private Sub Build()
            For Each b In Bars.OrderBy(Function(x) x.DockRow).ThenBy(Function(x) x.DockCol)
                b.Build()
            Next
            For Each d In DockControls
                If Not d.Controls.OfType(Of ToolStrip)().Any() AndAlso Not TypeOf d Is StandaloneBarDockControl Then d.UpdateSize()
            Next
        End Sub
    End Class

    ''' <summary>A context menu of linked items (the program never opens it).</summary>
    Public Class PopupMenu
        Inherits Component
        Implements ISupportInitialize
        Public Property Name As String = ""
        Public Property Manager As BarManager
        Public ReadOnly Property LinksPersistInfo As New LinksInfo
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
