' Stand-in for DevExpress: DevExpress.XtraBars.Ribbon (RibbonForm, RibbonControl, pages and groups). The ribbon shows one tab per
' page, each a ToolStrip of its groups' item links.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraBars.Ribbon
    Public Enum RibbonControlStyle
        Office2019 = 5
    End Enum
    <Flags>
    Public Enum RibbonItemStyles
        Large = 1
    End Enum
    Public Enum ShowPageHeadersMode
        Show = 1
    End Enum

    Public Class RibbonForm
        Inherits DevExpress.XtraEditors.XtraForm
        Private _ribbon As RibbonControl
        Public Property Ribbon As RibbonControl
            Get
                Return _ribbon
            End Get
            Set(value As RibbonControl)
                _ribbon = value
                If value IsNot Nothing Then RegisterBarItems(value.Items)
            End Set
        End Property
    End Class

    Public Class RibbonQuickAccessToolbar
        Public Property ShowCustomizeItem As Boolean = True
    End Class
    Public Class RibbonOptionsPageCategories
        Public Property ShowCaptions As Boolean = True
    End Class

    Public Class RibbonPageGroupItemLinkCollection
        Inherits Collection(Of LinkPersistInfo)
        Public Overloads Function Add(item As BarItem) As LinkPersistInfo
            Return Add(item, False)
        End Function
        Public Overloads Function Add(item As BarItem, beginGroup As Boolean) As LinkPersistInfo
            Dim l As New LinkPersistInfo(item, beginGroup)
            MyBase.Add(l)
            Return l
        End Function
    End Class

    Public Class RibbonPageGroup
        Inherits Component
        Public Property Name As String = ""
        Public Property Text As String = ""
        Public Property Visible As Boolean = True
        Public ReadOnly Property ItemLinks As New RibbonPageGroupItemLinkCollection
    End Class

    Public Class RibbonPageGroupCollection
        Inherits RangeCollection(Of RibbonPageGroup)
    End Class

    Public Class RibbonPage
        Inherits Component
        Public Property Name As String = ""
        Public Property Text As String = ""
        Public Property Visible As Boolean = True
        Public ReadOnly Property Groups As New RibbonPageGroupCollection
    End Class

    Public Class RibbonPageCollection
        Inherits RangeCollection(Of RibbonPage)
    End Class

    ''' <summary>A strip docked at the top of the form: a tab per page, each page a ToolStrip of its groups' links (separated per group).</summary>
    Public Class RibbonControl
        Inherits Control
        Implements ISupportInitialize
        Private _init As Integer
        Private _tabs As TabControl
        Public ReadOnly Property Items As New BarItems
        Public ReadOnly Property Pages As New RibbonPageCollection
        Public ReadOnly Property Toolbar As New RibbonQuickAccessToolbar
        Public ReadOnly Property OptionsPageCategories As New RibbonOptionsPageCategories
        Public ReadOnly Property ExpandCollapseItem As New BarButtonItem
        Public Property MaxItemId As Integer
        Public Property ApplicationButtonText As String = ""
        Public Property AllowMinimizeRibbon As Boolean = True
        Public Property RibbonStyle As RibbonControlStyle
        Public Property ShowApplicationButton As DefaultBoolean
        Public Property ShowDisplayOptionsMenuButton As DefaultBoolean
        Public Property ShowExpandCollapseButton As DefaultBoolean
        Public Property ShowPageHeadersInFormCaption As DefaultBoolean
        Public Property ShowPageHeadersMode As ShowPageHeadersMode
        Public Property ShowQatLocationSelector As Boolean = True
        Public Property ShowToolbarCustomizeItem As Boolean = True
        Public Sub New()
            Dock = DockStyle.Top
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _init += 1
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _init = Math.Max(0, _init - 1)
            If _init = 0 Then Build()
        End Sub
        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            Dim f = TryCast(FindForm(), DevExpress.XtraEditors.XtraForm)
            If f IsNot Nothing Then f.RegisterBarItems(Items)
            If _tabs Is Nothing Then Build()
        End Sub
        Private Sub Build()
            ' The tabs are built only once. Pages, groups or links added later, and Visible
            ' changes made later, never show, while DevExpress updates the ribbon as these
            ' collections change.
            If _tabs IsNot Nothing Then Return
            _tabs = New TabControl With {.Dock = DockStyle.Fill}
            For Each p In Pages.Where(Function(x) x.Visible)
                Dim tp As New TabPage(p.Text) With {.Name = p.Name}
                Dim strip As New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden, .Dock = DockStyle.Fill, .Font = Font,
                                                 .LayoutStyle = ToolStripLayoutStyle.HorizontalStackWithOverflow}
                For Each g In p.Groups.Where(Function(x) x.Visible)
                    If strip.Items.Count > 0 Then strip.Items.Add(New ToolStripSeparator())
                    For Each l In g.ItemLinks
                        If l.Item Is Nothing Then Continue For
                        If l.BeginGroup AndAlso strip.Items.Count > 0 Then strip.Items.Add(New ToolStripSeparator())
                        Dim large = TypeOf l.Item Is BarLargeButtonItem OrElse (l.Item.RibbonStyle And RibbonItemStyles.Large) <> 0
                        strip.Items.Add(l.Item.CreateLink(False, BarItemPaintStyle.CaptionGlyph, large, True))
                    Next
                Next
                tp.Controls.Add(strip)
                _tabs.TabPages.Add(tp)
            Next
            Controls.Add(_tabs)
            ' The height is fixed at 112 pixels, while DevExpress sizes the ribbon from its style
            ' and contents.
            Height = 112
        End Sub
    End Class
End Namespace
