' Stand-in for DevExpress: DevExpress.XtraEditors editors (TextEdit, ButtonEdit, DateEdit, LookUpEdit, CheckEdit, PictureEdit),
' built on WinForms: a TextEdit hosts a TextBox (its MaskBox) with the side buttons beside it; CheckEdit is a CheckBox, PictureEdit a PictureBox.
Imports System.ComponentModel
Imports System.Globalization
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    ''' <summary>An editor box: a TextBox (MaskBox) inside, whose text and EditValue stay in sync; Properties (a RepositoryItemTextEdit)
    ''' carries its settings. Key events of the box are raised by the editor itself.</summary>
    Public Class TextEdit
        Inherits Control
        Private ReadOnly _props As RepositoryItemTextEdit
        Private _editValue As Object
        Private _settingText As Boolean
        Public ReadOnly Property MaskBox As New TextBox
        Public Event EditValueChanged As EventHandler
        Public Property EnterMoveNextControl As Boolean
        Public Property MenuManager As IDXMenuManager
        Public Property ToolTipTitle As String = ""
        Public Property ToolTipIconType As ToolTipIconType

        Public Sub New()
            SetStyle(ControlStyles.Selectable, False)
            _props = CreateProperties()
            AddHandler _props.PropertiesChanged, Sub(s, e) ApplyProperties()
            Controls.Add(MaskBox)
            AddHandler MaskBox.TextChanged, AddressOf MaskBoxTextChanged
            AddHandler MaskBox.KeyDown, Sub(s, e) OnKeyDown(e)
            AddHandler MaskBox.KeyPress, Sub(s, e) OnKeyPress(e)
            AddHandler MaskBox.KeyUp, Sub(s, e) OnKeyUp(e)
            AddHandler MaskBox.MouseDown, Sub(s, e) OnMouseDown(e)
            Size = New Size(100, 20)
        End Sub
        Protected Overridable Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemTextEdit
        End Function
        Public ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return _props
            End Get
        End Property
        Public Property [ReadOnly] As Boolean
            Get
                Return _props.ReadOnly
            End Get
            Set(value As Boolean)
                _props.ReadOnly = value
            End Set
        End Property
        Public Overrides Property Text As String
            Get
                Return MaskBox.Text
            End Get
            Set(value As String)
                MaskBox.Text = value
            End Set
        End Property
        Public Shadows Property BackColor As Color
            Get
                Return MaskBox.BackColor
            End Get
            Set(value As Color)
                MaskBox.BackColor = value
            End Set
        End Property
        Public Shadows Property ForeColor As Color
            Get
                Return MaskBox.ForeColor
            End Get
            Set(value As Color)
                MaskBox.ForeColor = value
            End Set
        End Property
        Public Shadows Function Focus() As Boolean
            Return MaskBox.Focus()
        End Function

        ''' <summary>The edited value: Nothing until assigned, then the assigned object or the typed text.</summary>
        <Browsable(False)>
        Public Property EditValue As Object
            Get
                Return _editValue
            End Get
            Set(value As Object)
                SetEditValue(NormalizeValue(value), True)
            End Set
        End Property
        Protected Overridable Function NormalizeValue(value As Object) As Object
            Return value
        End Function
        Protected Sub SetEditValue(value As Object, updateText As Boolean)
            Dim changed = Not Object.Equals(_editValue, value)
            _editValue = value
            If updateText Then ShowValue()
            If changed Then RaiseEvent EditValueChanged(Me, EventArgs.Empty)
        End Sub
        ''' <summary>Puts the display text of EditValue into the box (raising TextChanged when it differs).</summary>
        Protected Sub ShowValue()
            Dim t = ValueToText(_editValue)
            If t = MaskBox.Text Then Return
            _settingText = True
            Try
                MaskBox.Text = t
            Finally
                _settingText = False
            End Try
        End Sub
        Protected Overridable Function ValueToText(value As Object) As String
            If TypeOf value Is String Then Return CStr(value)
            Return _props.GetDisplayText(value)
        End Function
        ''' <summary>The value typed text stands for.</summary>
        Protected Overridable Function TextToValue(text As String) As Object
            Return text
        End Function
        Private Sub MaskBoxTextChanged(sender As Object, e As EventArgs)
            If Not _settingText Then SetEditValue(TextToValue(MaskBox.Text), False)
            OnTextChanged(e)
        End Sub

        ''' <summary>Re-applies Properties (read-only state, length, colours, alignment, buttons) to the control.</summary>
        Protected Overridable Sub ApplyProperties()
            MaskBox.ReadOnly = _props.ReadOnly
            MaskBox.MaxLength = If(_props.MaxLength > 0, _props.MaxLength, 32767)
            Dim a = _props.Appearance
            If a.Options.UseBackColor AndAlso Not a.BackColor.IsEmpty Then MaskBox.BackColor = a.BackColor
            If a.Options.UseForeColor AndAlso Not a.ForeColor.IsEmpty Then MaskBox.ForeColor = a.ForeColor
            If a.Options.UseFont AndAlso a.Font IsNot Nothing Then MaskBox.Font = a.Font
            Dim h = a.HorizontalAlignment()
            If h.HasValue Then MaskBox.TextAlign = h.Value
            If _props.BorderStyle = BorderStyles.NoBorder Then MaskBox.BorderStyle = Windows.Forms.BorderStyle.None
            If _editValue IsNot Nothing Then ShowValue()
        End Sub

        ''' <summary>The box takes the room the side buttons leave, centred vertically.</summary>
        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim r = ClientRectangle
            For Each c As Control In Controls
                Dim b = TryCast(c.Tag, EditorButton)
                If c Is MaskBox OrElse (b IsNot Nothing AndAlso Not b.Visible) Then Continue For
                If c.Dock = DockStyle.Left Then r.Width -= c.Right - r.X : r.X = c.Right
                If c.Dock = DockStyle.Right Then r.Width = Math.Min(r.Right, c.Left) - r.X
            Next
            Dim h = MaskBox.Height
            MaskBox.SetBounds(r.X, Math.Max(0, (r.Height - h) \ 2), Math.Max(r.Width, 0), h)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If Not e.Handled AndAlso e.KeyCode = Keys.Enter AndAlso EnterMoveNextControl AndAlso e.Modifiers = Keys.None Then
                Dim f = FindForm()
                If f IsNot Nothing Then f.SelectNextControl(MaskBox, True, True, True, True)
                e.Handled = True : e.SuppressKeyPress = True
            End If
        End Sub
    End Class

    ''' <summary>A TextEdit with side buttons (Properties.Buttons); a click raises ButtonClick with the button, also when read-only.</summary>
    Public Class ButtonEdit
        Inherits TextEdit
        Private ReadOnly _buttonControls As New List(Of Button)
        Public Event ButtonClick(sender As Object, e As ButtonPressedEventArgs)

        Protected Overrides Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemButtonEdit
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemButtonEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemButtonEdit)
            End Get
        End Property

        ''' <summary>Clicks a button as the user would: raises ButtonClick (and the Properties' ButtonClick).</summary>
        Public Overridable Sub PerformClick(button As EditorButton)
            If button Is Nothing Then Return
            Dim e As New ButtonPressedEventArgs(button)
            RaiseEvent ButtonClick(Me, e)
            Properties.RaiseButtonClick(Me, e)
        End Sub

        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            Dim bs = Properties.Buttons
            If _buttonControls.Count <> bs.Count OrElse _buttonControls.Where(Function(c, i) c.Tag IsNot bs(i)).Any() Then
                For Each c In _buttonControls
                    Controls.Remove(c)
                    c.Dispose()
                Next
                _buttonControls.Clear()
                For Each b In bs
                    Dim eb = b
                    Dim c As New SideButton With {.BackColor = SystemColors.Control, .Cursor = Cursors.Default, .Tag = b}
                    AddHandler c.Click, Sub(s, e) PerformClick(eb)
                    _buttonControls.Add(c)
                    Controls.Add(c)
                Next
            End If
            For Each c In _buttonControls
                Dim b = DirectCast(c.Tag, EditorButton)
                Dim img = b.ImageOptions?.Image
                c.Text = b.GlyphText() : c.Image = img : c.Enabled = b.Enabled : c.Visible = b.Visible
                c.Dock = If(b.IsLeft, DockStyle.Left, DockStyle.Right)
                c.Width = If(b.Width > 0, b.Width, If(img IsNot Nothing, img.Width + 6, 20))
            Next
            PerformLayout()
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            For Each b In Properties.Buttons
                If b.Enabled AndAlso b.Shortcut IsNot Nothing AndAlso b.Shortcut.Key <> Keys.None AndAlso b.Shortcut.Key = e.KeyData Then
                    PerformClick(b)
                    e.Handled = True
                    Return
                End If
            Next
            MyBase.OnKeyDown(e)
        End Sub

        ''' <summary>A side button that hands the focus back to the text.</summary>
        Private Class SideButton
            Inherits Button
            Public Sub New()
                TabStop = False
                Padding = Padding.Empty
                Margin = Padding.Empty
                Font = New Font(SystemFonts.DefaultFont.FontFamily, 7)
            End Sub
            Protected Overrides Sub OnGotFocus(e As EventArgs)
                MyBase.OnGotFocus(e)
                TryCast(Parent, TextEdit)?.Focus()
            End Sub
        End Class
    End Class

    ''' <summary>A ButtonEdit whose first button, F4 or Alt+Down opens a drop-down (ShowPopup).</summary>
    Public MustInherit Class PopupBaseEdit
        Inherits ButtonEdit
        Public MustOverride Sub ShowPopup()
        Public Overrides Sub PerformClick(button As EditorButton)
            If button IsNot Nothing AndAlso button.Index = 0 Then ShowPopup() Else MyBase.PerformClick(button)
        End Sub
        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If e.KeyCode = Keys.F4 OrElse (e.Alt AndAlso e.KeyCode = Keys.Down) Then ShowPopup() : e.Handled = True : Return
            MyBase.OnKeyDown(e)
        End Sub
        ''' <summary>Shows a drop-down control under the editor.</summary>
        Protected Sub ShowDropDown(content As Control)
            Call New DropDown(content).Open(Me, New Point(0, Height))
        End Sub
    End Class

    ''' <summary>The drop-down of an editor or of a grid cell: one control (a list, a calendar) under its owner, which takes the keys
    ''' but Esc, which closes it. Closed, it hands the keyboard and the focus back to the owner: Mono's message loop keeps sending
    ''' the keys to a drop-down that code closed (only Esc or a click outside dismisses it), so it is dismissed as those do; it is
    ''' disposed once the handler that closed it has returned.</summary>
    Friend Class DropDown
        Inherits ToolStripDropDown
        Private ReadOnly _content As Control
        Private _owner As Control
        Public Sub New(content As Control)
            _content = content : Padding = Padding.Empty : AutoClose = True
            Items.Add(New ToolStripControlHost(content) With {.AutoSize = False, .Size = content.Size, .Margin = Padding.Empty, .Padding = Padding.Empty})
        End Sub
        ''' <summary>A calendar on the value's day (when it is a date); the day the user picks closes it and goes to pick.</summary>
        Public Shared Function Calendar(value As Object, pick As Action(Of Date)) As DropDown
            Dim cal As New MonthCalendar With {.MaxSelectionCount = 1, .Font = SystemFonts.MenuFont}   ' the drop-down's font, that it is sized for
            If TypeOf value Is Date Then cal.SetDate(CDate(value))
            cal.Size = cal.PreferredSize
            Dim dd As New DropDown(cal)
            AddHandler cal.DateSelected, Sub(s, e)
                                             dd.Close()
                                             pick(e.Start.Date)
                                         End Sub
            Return dd
        End Function
        Public Sub Open(owner As Control, at As Point)
            _owner = owner
            Show(owner, at)
            _content.Focus()
        End Sub
        Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
            Return keyData = Keys.Escape AndAlso MyBase.ProcessDialogKey(keyData)
        End Function
        Protected Overrides Sub OnClosed(e As ToolStripDropDownClosedEventArgs)
            MyBase.OnClosed(e)
            GetType(ToolStrip).GetMethod("Dismiss", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic, Nothing, Type.EmptyTypes, Nothing)?.Invoke(Me, Nothing)
            Call If(TryCast(_owner, TextEdit)?.MaskBox, _owner).Focus()
            _owner.BeginInvoke(New Action(AddressOf Dispose))
        End Sub
    End Class

    ''' <summary>A date box: EditValue is a Date or Nothing, Text the date in the current culture's short format; the first button opens a calendar.</summary>
    Public Class DateEdit
        Inherits PopupBaseEdit
        Protected Overrides Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemDateEdit
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemDateEdit)
            End Get
        End Property
        Protected Overrides Function NormalizeValue(value As Object) As Object
            If value Is Nothing OrElse IsDBNull(value) Then Return Nothing
            If TypeOf value Is String Then Return TextToValue(CStr(value))
            Return value
        End Function
        Protected Overrides Function ValueToText(value As Object) As String
            Return Properties.GetDisplayText(value)
        End Function
        Protected Overrides Function TextToValue(text As String) As Object
            Dim d As Date
            If text.Trim() <> "" AndAlso Date.TryParse(text, CultureInfo.CurrentCulture, DateTimeStyles.None, d) Then Return d
            Return Nothing
        End Function
        Public Overrides Sub ShowPopup()
            If Properties.ReadOnly Then Return
            DropDown.Calendar(EditValue, Sub(d) EditValue = d).Open(Me, New Point(0, Height))
        End Sub
    End Class

    ''' <summary>A lookup box: EditValue holds the key (ValueMember) of a DataSource row, the text shows its DisplayMember; the first button or a click opens the list.</summary>
    Public Class LookUpEdit
        Inherits PopupBaseEdit
        Protected Overrides Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemLookUpEdit
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemLookUpEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemLookUpEdit)
            End Get
        End Property
        ''' <summary>The data-source row of the current EditValue (a DataRowView for a DataTable), or Nothing.</summary>
        Public Function GetSelectedDataRow() As Object
            Return Properties.FindRow(EditValue)
        End Function
        Protected Overrides Function ValueToText(value As Object) As String
            Return Properties.GetDisplayText(value)
        End Function
        ''' <summary>Assigned text selects the row showing that text.</summary>
        Protected Overrides Function TextToValue(text As String) As Object
            For Each r In Properties.GetRows()
                If String.Equals(Properties.GetRowDisplayText(r), text, StringComparison.CurrentCultureIgnoreCase) Then Return Properties.GetKeyValue(r)
            Next
            Return Nothing
        End Function
        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            e.Handled = True
        End Sub
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If e.Button = MouseButtons.Left Then ShowPopup()
        End Sub
        ''' <summary>Opens the list of DataSource rows; a click or Enter picks one.</summary>
        Public Overrides Sub ShowPopup()
            If Properties.ReadOnly OrElse Not Enabled Then Return
            Dim cols = Properties.DropDownColumns()
            Dim lv As New ListView With {.View = View.Details, .FullRowSelect = True, .Font = Font, .MultiSelect = False, .HideSelection = False,
                                         .HeaderStyle = If(cols.Count > 1, ColumnHeaderStyle.Nonclickable, ColumnHeaderStyle.None)}
            For Each c In cols
                lv.Columns.Add(If(c.Caption = "", c.FieldName, c.Caption), Math.Max((Math.Max(Width, 150) - 6) \ cols.Count, 60))
            Next
            For Each r In Properties.GetRows()
                Dim texts = cols.Select(Function(c)
                                            Dim v = RepositoryItemLookUpEdit.GetFieldValue(r, c.FieldName)
                                            Return If(v Is Nothing OrElse IsDBNull(v), "", v.ToString())
                                        End Function).ToArray()
                Dim it As New ListViewItem(texts) With {.Tag = r}
                lv.Items.Add(it)
                If RepositoryItemLookUpEdit.ValuesEqual(Properties.GetKeyValue(r), EditValue) Then it.Selected = True : it.Focused = True
            Next
            lv.Size = New Size(Math.Max(Width, 150), Math.Min((Font.Height + 6) * (Math.Max(lv.Items.Count, 1) + If(cols.Count > 1, 1, 0)) + 6, 300))
            Dim pick = Sub()
                           If lv.SelectedItems.Count = 0 Then Return
                           Dim row = lv.SelectedItems(0).Tag
                           CType(lv.Parent, ToolStripDropDown)?.Close()
                           EditValue = Properties.GetKeyValue(row)
                       End Sub
            AddHandler lv.MouseClick, Sub(s, e) pick()
            AddHandler lv.KeyDown, Sub(s, e)
                                       If e.KeyCode = Keys.Enter Then pick()
                                   End Sub
            ShowDropDown(lv)
        End Sub
    End Class

    ''' <summary>A check box with Properties (Caption, ReadOnly).</summary>
    Public Class CheckEdit
        Inherits CheckBox
        Public ReadOnly Property Properties As New RepositoryItemCheckEdit
        Public Property MenuManager As IDXMenuManager
        Public Sub New()
            AddHandler Properties.PropertiesChanged, Sub(s, e)
                                                         Text = Properties.Caption
                                                         AutoCheck = Not Properties.ReadOnly
                                                     End Sub
        End Sub
    End Class

    ''' <summary>A picture box with Properties (SizeMode, colours).</summary>
    Public Class PictureEdit
        Inherits PictureBox
        Public ReadOnly Property Properties As New RepositoryItemPictureEdit
        Public Property MenuManager As IDXMenuManager
        Public Sub New()
            AddHandler Properties.PropertiesChanged, Sub(s, e)
                                                         SizeMode = If(Properties.SizeMode = PictureSizeMode.Clip, PictureBoxSizeMode.Normal, PictureBoxSizeMode.Zoom)
                                                         If Properties.Appearance.Options.UseBackColor Then BackColor = Properties.Appearance.BackColor
                                                     End Sub
        End Sub
    End Class
End Namespace
