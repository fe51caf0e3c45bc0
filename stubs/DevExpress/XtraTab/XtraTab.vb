' Stand-in for DevExpress: DevExpress.XtraTab (XtraTabControl, XtraTabPage with PageVisible) on the WinForms TabControl.
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraTab
    ''' <summary>
    ''' Only Top is defined in this stub; the DevExpress enum also has Bottom, Left and Right.
    ''' </summary>
    Public Enum TabHeaderLocation
        Top = 0
    End Enum

    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize
        Private _showTabHeader As DefaultBoolean = DefaultBoolean.Default
        Public Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles
        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                If value IsNot Nothing AndAlso TabPages.Contains(value) Then SelectedTab = value
            End Set
        End Property
        Public Property HeaderLocation As TabHeaderLocation
            Get
                Return CType(Alignment, TabHeaderLocation)
            End Get
            Set(value As TabHeaderLocation)
                Alignment = CType(value, TabAlignment)
            End Set
        End Property
        ''' <summary>False hides the tab headers (pages are then switched by code only).</summary>
        Public Property ShowTabHeader As DefaultBoolean
            Get
                Return _showTabHeader
            End Get
            Set(value As DefaultBoolean)
                _showTabHeader = value
                ' Setting True or Default later leaves the headers hidden in this stub, whereas
                ' DevExpress shows them again.
                If value = DefaultBoolean.False Then
                    Appearance = TabAppearance.FlatButtons : ItemSize = New Size(0, 1) : SizeMode = TabSizeMode.Fixed
                End If
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            For Each p In TabPages.OfType(Of XtraTabPage)()
                p.ApplyAppearance()
            Next
        End Sub
    End Class

    Public Class XtraTabPageImageOptions
        Public Property Image As Image
    End Class

    Public Class PageAppearance
        Public ReadOnly Property PageClient As New AppearanceObject
    End Class

    ''' <summary>A TabPage; PageVisible = False takes it out of its tab control, True puts it back where it was.</summary>
    Public Class XtraTabPage
        Inherits TabPage
        Private _owner As TabControl
        Private _index As Integer
        Public ReadOnly Property ImageOptions As New XtraTabPageImageOptions
        Public ReadOnly Property Appearance As New PageAppearance
        Public Property PageVisible As Boolean
            Get
                Return _owner Is Nothing
            End Get
            Set(value As Boolean)
                ' Hiding removes the page from TabPages in this stub; in DevExpress a hidden page
                ' stays in the collection.
                If Not value AndAlso _owner Is Nothing AndAlso TypeOf Parent Is TabControl Then
                    _owner = DirectCast(Parent, TabControl)
                    _index = _owner.TabPages.IndexOf(Me)
                    _owner.TabPages.Remove(Me)
                ElseIf value AndAlso _owner IsNot Nothing Then
                    _owner.TabPages.Insert(Math.Min(_index, _owner.TabPages.Count), Me)
                    _owner = Nothing
                End If
            End Set
        End Property
        Friend Sub ApplyAppearance()
            If Appearance.PageClient.Options.UseBackColor AndAlso Not Appearance.PageClient.BackColor.IsEmpty Then BackColor = Appearance.PageClient.BackColor
        End Sub
    End Class
End Namespace
