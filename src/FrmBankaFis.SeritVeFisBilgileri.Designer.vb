Partial Class FrmBankaFis
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeSeritVeFisBilgileri()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmBankaFis))
        Dim EditorButtonImageOptions15 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions23 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject29 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject30 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject31 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject32 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions29 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject33 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject34 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject35 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject36 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions30 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject37 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject38 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject39 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject40 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions31 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject41 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject42 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject43 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject44 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions32 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject45 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject46 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject47 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject48 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions33 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject49 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject50 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject51 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject52 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions34 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject53 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject54 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject55 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject56 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Insert)
        Me.BarButtonItem5.Name = "BarButtonItem5"
        '
        'BarButtonItem6
        '
        Me.BarButtonItem6.Caption = "BarButtonItem6"
        Me.BarButtonItem6.Id = 6
        Me.BarButtonItem6.Name = "BarButtonItem6"
        '
        'BarButtonItem7
        '
        Me.BarButtonItem7.Caption = "Satır Sil"
        Me.BarButtonItem7.Id = 7
        Me.BarButtonItem7.ImageOptions.Image = CType(resources.GetObject("BarButtonItem7.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem7.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem7.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem7.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Delete)
        Me.BarButtonItem7.Name = "BarButtonItem7"
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "Fiş Tipi : Mahsup"
        Me.BarStaticItem1.Id = 11
        Me.BarStaticItem1.ItemAppearance.Normal.BackColor = System.Drawing.Color.DarkOrange
        Me.BarStaticItem1.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.BarStaticItem1.ItemAppearance.Normal.Options.UseBackColor = True
        Me.BarStaticItem1.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItem1.Name = "BarStaticItem1"
        '
        'BarHeaderItem1
        '
        Me.BarHeaderItem1.Caption = "BarHeaderItem1"
        Me.BarHeaderItem1.Id = 12
        Me.BarHeaderItem1.Name = "BarHeaderItem1"
        '
        'BarButtonItem10
        '
        Me.BarButtonItem10.Caption = "Otomatik Genişlik"
        Me.BarButtonItem10.Id = 15
        Me.BarButtonItem10.ImageOptions.Image = CType(resources.GetObject("BarButtonItem10.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem10.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem10.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem10.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.D)
        Me.BarButtonItem10.Name = "BarButtonItem10"
        '
        'BarButtonItem11
        '
        Me.BarButtonItem11.Caption = "Sütun Seçimi"
        Me.BarButtonItem11.Id = 16
        Me.BarButtonItem11.ImageOptions.Image = CType(resources.GetObject("BarButtonItem11.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem11.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem11.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem11.Name = "BarButtonItem11"
        '
        'BarButtonItem12
        '
        Me.BarButtonItem12.Caption = "Excel'e Ver"
        Me.BarButtonItem12.Id = 17
        Me.BarButtonItem12.ImageOptions.Image = CType(resources.GetObject("BarButtonItem12.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem12.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem12.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem12.Name = "BarButtonItem12"
        '
        'GridControl2
        '
        Me.GridControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl2.Location = New System.Drawing.Point(0, 0)
        Me.GridControl2.MainView = Me.GridViewBankaBakiye
        Me.GridControl2.MenuManager = Me.BarManager1
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.Size = New System.Drawing.Size(911, 154)
        Me.GridControl2.TabIndex = 0
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewBankaBakiye})
        '
        'GridViewBankaBakiye
        '
        Me.GridViewBankaBakiye.Appearance.HeaderPanel.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridViewBankaBakiye.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridViewBankaBakiye.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridViewBankaBakiye.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridViewBankaBakiye.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4})
        Me.GridViewBankaBakiye.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.GridViewBankaBakiye.GridControl = Me.GridControl2
        Me.GridViewBankaBakiye.LevelIndent = 0
        Me.GridViewBankaBakiye.Name = "GridViewBankaBakiye"
        Me.GridViewBankaBakiye.OptionsBehavior.Editable = False
        Me.GridViewBankaBakiye.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewBankaBakiye.OptionsView.ColumnAutoWidth = False
        Me.GridViewBankaBakiye.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewBankaBakiye.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewBankaBakiye.OptionsView.ShowGroupPanel = False
        Me.GridViewBankaBakiye.OptionsView.ShowIndicator = False
        Me.GridViewBankaBakiye.PreviewIndent = 0
        Me.GridViewBankaBakiye.RowHeight = 23
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Para Birimi"
        Me.GridColumn1.FieldName = "BANHESDOVKOD"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 156
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Borç Toplamı"
        Me.GridColumn2.DisplayFormat.FormatString = "n2"
        Me.GridColumn2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn2.FieldName = "BORC"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 143
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Alacak Toplamı"
        Me.GridColumn3.DisplayFormat.FormatString = "n2"
        Me.GridColumn3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn3.FieldName = "ALACAK"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        Me.GridColumn3.Width = 124
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Bakiye"
        Me.GridColumn4.DisplayFormat.FormatString = "n2"
        Me.GridColumn4.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn4.FieldName = "BAKIYE"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        Me.GridColumn4.Width = 146
        '
        'GroupControl1
        '
        Me.GroupControl1.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl1.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl1.CaptionLocation = DevExpress.Utils.Locations.Left
        Me.GroupControl1.Controls.Add(Me.GridControl3)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupControl1.GroupStyle = DevExpress.Utils.GroupStyle.Card
        Me.GroupControl1.Location = New System.Drawing.Point(943, 2)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(513, 156)
        Me.GroupControl1.TabIndex = 25
        Me.GroupControl1.Text = "Toplamlar"
        '
        'GridControl3
        '
        Me.GridControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl3.Location = New System.Drawing.Point(26, 0)
        Me.GridControl3.MainView = Me.GridViewBankaAltToplam
        Me.GridControl3.MenuManager = Me.BarManager1
        Me.GridControl3.Name = "GridControl3"
        Me.GridControl3.Size = New System.Drawing.Size(487, 156)
        Me.GridControl3.TabIndex = 21
        Me.GridControl3.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewBankaAltToplam})
        '
        'GridViewBankaAltToplam
        '
        Me.GridViewBankaAltToplam.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.GridViewBankaAltToplam.Appearance.EvenRow.Font = New System.Drawing.Font("Calibri", 8.75!, System.Drawing.FontStyle.Bold)
        Me.GridViewBankaAltToplam.Appearance.EvenRow.ForeColor = System.Drawing.Color.White
        Me.GridViewBankaAltToplam.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridViewBankaAltToplam.Appearance.EvenRow.Options.UseFont = True
        Me.GridViewBankaAltToplam.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridViewBankaAltToplam.Appearance.HeaderPanel.Font = New System.Drawing.Font("Calibri", 8.75!, System.Drawing.FontStyle.Bold)
        Me.GridViewBankaAltToplam.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridViewBankaAltToplam.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridViewBankaAltToplam.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridViewBankaAltToplam.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridViewBankaAltToplam.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridViewBankaAltToplam.Appearance.Row.BackColor = System.Drawing.Color.DarkOrange
        Me.GridViewBankaAltToplam.Appearance.Row.Font = New System.Drawing.Font("Calibri", 8.75!, System.Drawing.FontStyle.Bold)
        Me.GridViewBankaAltToplam.Appearance.Row.ForeColor = System.Drawing.Color.White
        Me.GridViewBankaAltToplam.Appearance.Row.Options.UseBackColor = True
        Me.GridViewBankaAltToplam.Appearance.Row.Options.UseFont = True
        Me.GridViewBankaAltToplam.Appearance.Row.Options.UseForeColor = True
        Me.GridViewBankaAltToplam.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn5, Me.GridColumn6, Me.GridColumn7})
        Me.GridViewBankaAltToplam.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.GridViewBankaAltToplam.GridControl = Me.GridControl3
        Me.GridViewBankaAltToplam.LevelIndent = 0
        Me.GridViewBankaAltToplam.Name = "GridViewBankaAltToplam"
        Me.GridViewBankaAltToplam.OptionsBehavior.Editable = False
        Me.GridViewBankaAltToplam.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewBankaAltToplam.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridViewBankaAltToplam.OptionsSelection.EnableAppearanceHideSelection = False
        Me.GridViewBankaAltToplam.OptionsView.ColumnAutoWidth = False
        Me.GridViewBankaAltToplam.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewBankaAltToplam.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewBankaAltToplam.OptionsView.ShowGroupPanel = False
        Me.GridViewBankaAltToplam.OptionsView.ShowIndicator = False
        Me.GridViewBankaAltToplam.PreviewIndent = 0
        Me.GridViewBankaAltToplam.RowHeight = 23
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = " "
        Me.GridColumn5.FieldName = "DOVKOD"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 0
        Me.GridColumn5.Width = 146
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Borç"
        Me.GridColumn6.DisplayFormat.FormatString = "n"
        Me.GridColumn6.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn6.FieldName = "BORC"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 1
        Me.GridColumn6.Width = 142
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Alacak"
        Me.GridColumn7.DisplayFormat.FormatString = "n"
        Me.GridColumn7.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn7.FieldName = "ALACAK"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 2
        Me.GridColumn7.Width = 120
        '
        'Bar2
        '
        Me.Bar2.BarName = "Tools"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.Bar2.FloatLocation = New System.Drawing.Point(398, 405)
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSil, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem5, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "Tools"
        '
        'Bar4
        '
        Me.Bar4.BarName = "Tools"
        Me.Bar4.DockCol = 0
        Me.Bar4.DockRow = 0
        Me.Bar4.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.Bar4.FloatLocation = New System.Drawing.Point(398, 405)
        Me.Bar4.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSil, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem5, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar4.OptionsBar.AllowQuickCustomization = False
        Me.Bar4.OptionsBar.DrawDragBorder = False
        Me.Bar4.OptionsBar.UseWholeRow = True
        Me.Bar4.Text = "Tools"
        '
        'Bar5
        '
        Me.Bar5.BarName = "Tools"
        Me.Bar5.DockCol = 0
        Me.Bar5.DockRow = 0
        Me.Bar5.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.Bar5.FloatLocation = New System.Drawing.Point(398, 405)
        Me.Bar5.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSil, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem5, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar5.OptionsBar.AllowQuickCustomization = False
        Me.Bar5.OptionsBar.DrawDragBorder = False
        Me.Bar5.OptionsBar.UseWholeRow = True
        Me.Bar5.Text = "Tools"
        '
        'Bar3
        '
        Me.Bar3.BarName = "Tools"
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.Bar3.FloatLocation = New System.Drawing.Point(398, 405)
        Me.Bar3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSil, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem5, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar3.OptionsBar.AllowQuickCustomization = False
        Me.Bar3.OptionsBar.DrawDragBorder = False
        Me.Bar3.OptionsBar.UseWholeRow = True
        Me.Bar3.Text = "Tools"
        '
        'Bar6
        '
        Me.Bar6.BarName = "Tools"
        Me.Bar6.DockCol = 0
        Me.Bar6.DockRow = 0
        Me.Bar6.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.Bar6.FloatLocation = New System.Drawing.Point(398, 405)
        Me.Bar6.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSil, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem5, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar6.OptionsBar.AllowQuickCustomization = False
        Me.Bar6.OptionsBar.DrawDragBorder = False
        Me.Bar6.OptionsBar.UseWholeRow = True
        Me.Bar6.Text = "Tools"
        '
        'RibbonControl1
        '
        Me.RibbonControl1.AllowMinimizeRibbon = False
        Me.RibbonControl1.ApplicationButtonText = "Dosya"
        Me.RibbonControl1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnSonraki, Me.btnSon, Me.btnYeni, Me.btnSeciliKasaKartiDefteri, Me.btnSeciliBankaHesapEkstresi, Me.btnSeciliKarsiBankaHesapEkstresi})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 45
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.OptionsPageCategories.ShowCaptions = False
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.Office2019
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowDisplayOptionsMenuButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersInFormCaption = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.ShowQatLocationSelector = False
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(1462, 91)
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        '
        'btnSonraki
        '
        Me.btnSonraki.Id = 38
        Me.btnSonraki.ImageOptions.Image = CType(resources.GetObject("btnSonraki.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSonraki.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F12)
        Me.btnSonraki.Name = "btnSonraki"
        Me.btnSonraki.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'btnSon
        '
        Me.btnSon.Id = 39
        Me.btnSon.ImageOptions.Image = CType(resources.GetObject("btnSon.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSon.ImageOptions.LargeImage = CType(resources.GetObject("btnSon.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnSon.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F12)
        Me.btnSon.Name = "btnSon"
        Me.btnSon.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'btnYeni
        '
        Me.btnYeni.Caption = "Yeni"
        Me.btnYeni.Id = 40
        Me.btnYeni.ImageOptions.Image = CType(resources.GetObject("btnYeni.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYeni.ImageOptions.LargeImage = CType(resources.GetObject("btnYeni.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnYeni.Name = "btnYeni"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnKaydet)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnKaydetYeni)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnYeni, True)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnSil, True)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnYazdir, True)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnListe, True)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnDetayBilgi, True)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnIlk, True)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnOnceki)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnSonraki)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnSon)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnKapat, True)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "RibbonPageGroup1"
        '
        'RibbonPage2
        '
        Me.RibbonPage2.Name = "RibbonPage2"
        '
        'BarButtonItem26
        '
        Me.BarButtonItem26.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarButtonItem26.Id = 13
        Me.BarButtonItem26.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Space Or System.Windows.Forms.Keys.RButton)
        Me.BarButtonItem26.Name = "BarButtonItem26"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 91)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tabFisBilgileri
        Me.XtraTabControl1.Size = New System.Drawing.Size(1462, 152)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabFisBilgileri, Me.tabEkBilgiler, Me.tabDuzenleme, Me.tabDovizBilgileri, Me.tabBaglantiBilgileri})
        '
        'tabFisBilgileri
        '
        Me.tabFisBilgileri.Appearance.PageClient.BackColor = System.Drawing.Color.Turquoise
        Me.tabFisBilgileri.Appearance.PageClient.Options.UseBackColor = True
        Me.tabFisBilgileri.Controls.Add(Me.txtbanfistar)
        Me.tabFisBilgileri.Controls.Add(Me.txtmuhkod)
        Me.tabFisBilgileri.Controls.Add(Me.txtmuhkod2)
        Me.tabFisBilgileri.Controls.Add(Me.lblBanMuhKod)
        Me.tabFisBilgileri.Controls.Add(Me.lblKarsiBanMuhKod)
        Me.tabFisBilgileri.Controls.Add(Me.txtdurum)
        Me.tabFisBilgileri.Controls.Add(Me.lblFisKarAd)
        Me.tabFisBilgileri.Controls.Add(Me.lblFisKarKod)
        Me.tabFisBilgileri.Controls.Add(Me.lblBankaAdi)
        Me.tabFisBilgileri.Controls.Add(Me.lblBankaKodu)
        Me.tabFisBilgileri.Controls.Add(Me.txtbanfisevrakno3)
        Me.tabFisBilgileri.Controls.Add(Me.txtbanfisevrakno2)
        Me.tabFisBilgileri.Controls.Add(Me.txtbanfisevrakno1)
        Me.tabFisBilgileri.Controls.Add(Me.GroupControl2)
        Me.tabFisBilgileri.Controls.Add(Me.txtbanfiskarkod)
        Me.tabFisBilgileri.Controls.Add(Me.txtbanfiskod)
        Me.tabFisBilgileri.Controls.Add(Me.LabelControl4)
        Me.tabFisBilgileri.Controls.Add(Me.LabelControl3)
        Me.tabFisBilgileri.Controls.Add(Me.LabelControl2)
        Me.tabFisBilgileri.Controls.Add(Me.LabelControl1)
        Me.tabFisBilgileri.Controls.Add(Me.txtbanfisad)
        Me.tabFisBilgileri.Controls.Add(Me.txtbanfiskarad)
        Me.tabFisBilgileri.ImageOptions.Image = CType(resources.GetObject("tabFisBilgileri.ImageOptions.Image"), System.Drawing.Image)
        Me.tabFisBilgileri.Name = "tabFisBilgileri"
        Me.tabFisBilgileri.Size = New System.Drawing.Size(1460, 120)
        Me.tabFisBilgileri.Text = "Fiş Bilgileri"
        '
        'txtbanfistar
        '
        Me.txtbanfistar.EditValue = Nothing
        Me.txtbanfistar.EnterMoveNextControl = True
        Me.txtbanfistar.Location = New System.Drawing.Point(79, 9)
        Me.txtbanfistar.Name = "txtbanfistar"
        Me.txtbanfistar.Properties.AutoHeight = False
        EditorButtonImageOptions15.Image = CType(resources.GetObject("EditorButtonImageOptions15.Image"), System.Drawing.Image)
        Me.txtbanfistar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 26, True, True, False, EditorButtonImageOptions15, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtbanfistar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.txtbanfistar.Properties.UseMaskAsDisplayFormat = True
        Me.txtbanfistar.Size = New System.Drawing.Size(132, 20)
        Me.txtbanfistar.TabIndex = 23
        '
        'txtmuhkod
        '
        Me.txtmuhkod.Location = New System.Drawing.Point(894, 9)
        Me.txtmuhkod.MenuManager = Me.BarManager1
        Me.txtmuhkod.Name = "txtmuhkod"
        Me.txtmuhkod.Properties.ReadOnly = True
        Me.txtmuhkod.Size = New System.Drawing.Size(227, 20)
        Me.txtmuhkod.TabIndex = 8
        Me.txtmuhkod.Visible = False
        '
        'txtmuhkod2
        '
        Me.txtmuhkod2.Location = New System.Drawing.Point(894, 35)
        Me.txtmuhkod2.MenuManager = Me.BarManager1
        Me.txtmuhkod2.Name = "txtmuhkod2"
        Me.txtmuhkod2.Properties.ReadOnly = True
        Me.txtmuhkod2.Size = New System.Drawing.Size(227, 20)
        Me.txtmuhkod2.TabIndex = 9
        Me.txtmuhkod2.Visible = False
        '
        'lblBanMuhKod
        '
        Me.lblBanMuhKod.Location = New System.Drawing.Point(748, 12)
        Me.lblBanMuhKod.Name = "lblBanMuhKod"
        Me.lblBanMuhKod.Size = New System.Drawing.Size(108, 13)
        Me.lblBanMuhKod.TabIndex = 20
        Me.lblBanMuhKod.Text = "Banka Muhasebe Kodu"
        Me.lblBanMuhKod.Visible = False
        '
        'lblKarsiBanMuhKod
        '
        Me.lblKarsiBanMuhKod.Location = New System.Drawing.Point(748, 38)
        Me.lblKarsiBanMuhKod.Name = "lblKarsiBanMuhKod"
        Me.lblKarsiBanMuhKod.Size = New System.Drawing.Size(134, 13)
        Me.lblKarsiBanMuhKod.TabIndex = 19
        Me.lblKarsiBanMuhKod.Text = "Karşı Banka Muhasebe Kodu"
        Me.lblKarsiBanMuhKod.Visible = False
        '
        'txtdurum
        '
        Me.txtdurum.Location = New System.Drawing.Point(748, 61)
        Me.txtdurum.MenuManager = Me.BarManager1
        Me.txtdurum.Name = "txtdurum"
        Me.txtdurum.Properties.ReadOnly = True
        Me.txtdurum.Size = New System.Drawing.Size(373, 20)
        Me.txtdurum.TabIndex = 10
        Me.txtdurum.Visible = False
        '
        'lblFisKarAd
        '
        Me.lblFisKarAd.Location = New System.Drawing.Point(245, 90)
        Me.lblFisKarAd.Name = "lblFisKarAd"
        Me.lblFisKarAd.Size = New System.Drawing.Size(73, 13)
        Me.lblFisKarAd.TabIndex = 17
        Me.lblFisKarAd.Text = "Karşı Banka Adı"
        '
        'lblFisKarKod
        '
        Me.lblFisKarKod.Location = New System.Drawing.Point(245, 64)
        Me.lblFisKarKod.Name = "lblFisKarKod"
        Me.lblFisKarKod.Size = New System.Drawing.Size(82, 13)
        Me.lblFisKarKod.TabIndex = 16
        Me.lblFisKarKod.Text = "Karşı Banka Kodu"
        '
        'lblBankaAdi
        '
        Me.lblBankaAdi.Location = New System.Drawing.Point(245, 38)
        Me.lblBankaAdi.Name = "lblBankaAdi"
        Me.lblBankaAdi.Size = New System.Drawing.Size(47, 13)
        Me.lblBankaAdi.TabIndex = 15
        Me.lblBankaAdi.Text = "Banka Adı"
        '
        'lblBankaKodu
        '
        Me.lblBankaKodu.Location = New System.Drawing.Point(245, 12)
        Me.lblBankaKodu.Name = "lblBankaKodu"
        Me.lblBankaKodu.Size = New System.Drawing.Size(56, 13)
        Me.lblBankaKodu.TabIndex = 14
        Me.lblBankaKodu.Text = "Banka Kodu"
        '
        'txtbanfisevrakno3
        '
        Me.txtbanfisevrakno3.EnterMoveNextControl = True
        Me.txtbanfisevrakno3.Location = New System.Drawing.Point(79, 87)
        Me.txtbanfisevrakno3.Name = "txtbanfisevrakno3"
        Me.txtbanfisevrakno3.Properties.MaxLength = 40
        Me.txtbanfisevrakno3.Size = New System.Drawing.Size(132, 20)
        Me.txtbanfisevrakno3.TabIndex = 3
        '
        'txtbanfisevrakno2
        '
        Me.txtbanfisevrakno2.EnterMoveNextControl = True
        Me.txtbanfisevrakno2.Location = New System.Drawing.Point(79, 61)
        Me.txtbanfisevrakno2.Name = "txtbanfisevrakno2"
        Me.txtbanfisevrakno2.Properties.MaxLength = 40
        Me.txtbanfisevrakno2.Size = New System.Drawing.Size(132, 20)
        Me.txtbanfisevrakno2.TabIndex = 2
        '
        'txtbanfisevrakno1
        '
        Me.txtbanfisevrakno1.EnterMoveNextControl = True
        Me.txtbanfisevrakno1.Location = New System.Drawing.Point(79, 35)
        Me.txtbanfisevrakno1.Name = "txtbanfisevrakno1"
        Me.txtbanfisevrakno1.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtbanfisevrakno1.Properties.Appearance.Options.UseBackColor = True
        Me.txtbanfisevrakno1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 23, True, True, False, EditorButtonImageOptions23, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject29, SerializableAppearanceObject30, SerializableAppearanceObject31, SerializableAppearanceObject32, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtbanfisevrakno1.Properties.MaxLength = 40
        Me.txtbanfisevrakno1.Size = New System.Drawing.Size(132, 20)
        Me.txtbanfisevrakno1.TabIndex = 1
        '
        'GroupControl2
        '
        Me.GroupControl2.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl2.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl2.Controls.Add(Me.txtbanfisozkod3)
        Me.GroupControl2.Controls.Add(Me.lblozkod3)
        Me.GroupControl2.Controls.Add(Me.txtbanfisozkod2)
        Me.GroupControl2.Controls.Add(Me.lblozkod1)
        Me.GroupControl2.Controls.Add(Me.txtbanfisozkod1)
        Me.GroupControl2.Controls.Add(Me.lblozkod2)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupControl2.Location = New System.Drawing.Point(1198, 0)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(262, 120)
        Me.GroupControl2.TabIndex = 8
        Me.GroupControl2.Text = "Özel Kodlar"
        '
        'txtbanfisozkod3
        '
        Me.txtbanfisozkod3.EnterMoveNextControl = True
        Me.txtbanfisozkod3.Location = New System.Drawing.Point(111, 87)
        Me.txtbanfisozkod3.Name = "txtbanfisozkod3"
        Me.txtbanfisozkod3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", 23, True, True, False, EditorButtonImageOptions29, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject33, SerializableAppearanceObject34, SerializableAppearanceObject35, SerializableAppearanceObject36, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtbanfisozkod3.Properties.MaxLength = 10
        Me.txtbanfisozkod3.Size = New System.Drawing.Size(140, 20)
        Me.txtbanfisozkod3.TabIndex = 2
        Me.txtbanfisozkod3.Tag = "8"
        '
        'lblozkod3
        '
        Me.lblozkod3.Location = New System.Drawing.Point(11, 90)
        Me.lblozkod3.Name = "lblozkod3"
        Me.lblozkod3.Size = New System.Drawing.Size(51, 13)
        Me.lblozkod3.TabIndex = 12
        Me.lblozkod3.Text = "Özel Kod 3"
        '
        'txtbanfisozkod2
        '
        Me.txtbanfisozkod2.EnterMoveNextControl = True
        Me.txtbanfisozkod2.Location = New System.Drawing.Point(111, 61)
        Me.txtbanfisozkod2.Name = "txtbanfisozkod2"
        Me.txtbanfisozkod2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", 23, True, True, False, EditorButtonImageOptions30, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject37, SerializableAppearanceObject38, SerializableAppearanceObject39, SerializableAppearanceObject40, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtbanfisozkod2.Properties.MaxLength = 10
        Me.txtbanfisozkod2.Size = New System.Drawing.Size(140, 20)
        Me.txtbanfisozkod2.TabIndex = 1
        Me.txtbanfisozkod2.Tag = "7"
        '
        'lblozkod1
        '
        Me.lblozkod1.Location = New System.Drawing.Point(11, 38)
        Me.lblozkod1.Name = "lblozkod1"
        Me.lblozkod1.Size = New System.Drawing.Size(51, 13)
        Me.lblozkod1.TabIndex = 10
        Me.lblozkod1.Text = "Özel Kod 1"
        '
        'txtbanfisozkod1
        '
        Me.txtbanfisozkod1.EnterMoveNextControl = True
        Me.txtbanfisozkod1.Location = New System.Drawing.Point(111, 35)
        Me.txtbanfisozkod1.Name = "txtbanfisozkod1"
        Me.txtbanfisozkod1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", 23, True, True, False, EditorButtonImageOptions31, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject41, SerializableAppearanceObject42, SerializableAppearanceObject43, SerializableAppearanceObject44, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtbanfisozkod1.Properties.MaxLength = 10
        Me.txtbanfisozkod1.Properties.Tag = "6"
        Me.txtbanfisozkod1.Size = New System.Drawing.Size(140, 20)
        Me.txtbanfisozkod1.TabIndex = 0
        Me.txtbanfisozkod1.Tag = "6"
        '
        'lblozkod2
        '
        Me.lblozkod2.Location = New System.Drawing.Point(11, 64)
        Me.lblozkod2.Name = "lblozkod2"
        Me.lblozkod2.Size = New System.Drawing.Size(51, 13)
        Me.lblozkod2.TabIndex = 11
        Me.lblozkod2.Text = "Özel Kod 2"
        '
        'txtbanfiskarkod
        '
        Me.txtbanfiskarkod.EnterMoveNextControl = True
        Me.txtbanfiskarkod.Location = New System.Drawing.Point(340, 61)
        Me.txtbanfiskarkod.MinimumSize = New System.Drawing.Size(206, 0)
        Me.txtbanfiskarkod.Name = "txtbanfiskarkod"
        Me.txtbanfiskarkod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", 23, True, True, False, EditorButtonImageOptions32, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject45, SerializableAppearanceObject46, SerializableAppearanceObject47, SerializableAppearanceObject48, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtbanfiskarkod.Properties.MaxLength = 40
        Me.txtbanfiskarkod.Size = New System.Drawing.Size(279, 20)
        Me.txtbanfiskarkod.TabIndex = 6
        '
        'txtbanfiskod
        '
        Me.txtbanfiskod.EnterMoveNextControl = True
        Me.txtbanfiskod.Location = New System.Drawing.Point(340, 9)
        Me.txtbanfiskod.MinimumSize = New System.Drawing.Size(206, 20)
        Me.txtbanfiskod.Name = "txtbanfiskod"
        Me.txtbanfiskod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", 23, True, True, False, EditorButtonImageOptions33, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject49, SerializableAppearanceObject50, SerializableAppearanceObject51, SerializableAppearanceObject52, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtbanfiskod.Properties.MaxLength = 40
        Me.txtbanfiskod.Size = New System.Drawing.Size(279, 20)
        Me.txtbanfiskod.TabIndex = 4
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(11, 90)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(52, 13)
        Me.LabelControl4.TabIndex = 12
        Me.LabelControl4.Text = "Evrak No 3"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(11, 64)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(52, 13)
        Me.LabelControl3.TabIndex = 11
        Me.LabelControl3.Text = "Evrak No 2"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(11, 38)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(52, 13)
        Me.LabelControl2.TabIndex = 10
        Me.LabelControl2.Text = "Evrak No 1"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(11, 12)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl1.TabIndex = 9
        Me.LabelControl1.Text = "Tarih"
        '
        'txtbanfisad
        '
        Me.txtbanfisad.EnterMoveNextControl = True
        Me.txtbanfisad.Location = New System.Drawing.Point(340, 35)
        Me.txtbanfisad.Name = "txtbanfisad"
        Me.txtbanfisad.Properties.MaxLength = 80
        Me.txtbanfisad.Size = New System.Drawing.Size(367, 20)
        Me.txtbanfisad.TabIndex = 5
        '
        'txtbanfiskarad
        '
        Me.txtbanfiskarad.EnterMoveNextControl = True
        Me.txtbanfiskarad.Location = New System.Drawing.Point(340, 87)
        Me.txtbanfiskarad.Name = "txtbanfiskarad"
        Me.txtbanfiskarad.Properties.MaxLength = 80
        Me.txtbanfiskarad.Size = New System.Drawing.Size(367, 20)
        Me.txtbanfiskarad.TabIndex = 7
        '
        'tabEkBilgiler
        '
        Me.tabEkBilgiler.Controls.Add(Me.txtbanfismasmer)
        Me.tabEkBilgiler.Controls.Add(Me.txtbanfisisyeri)
        Me.tabEkBilgiler.Controls.Add(Me.LabelControl15)
        Me.tabEkBilgiler.Controls.Add(Me.LabelControl16)
        Me.tabEkBilgiler.Controls.Add(Me.txtbanfisaciklama2)
        Me.tabEkBilgiler.Controls.Add(Me.txtbanfisaciklama1)
        Me.tabEkBilgiler.Controls.Add(Me.txtbanfisaciklama3)
        Me.tabEkBilgiler.Controls.Add(Me.lblAciklama3)
        Me.tabEkBilgiler.Controls.Add(Me.lblAciklama2)
        Me.tabEkBilgiler.Controls.Add(Me.lblAciklama1)
        Me.tabEkBilgiler.ImageOptions.Image = My.Resources.Resources.about_16x16
        Me.tabEkBilgiler.Name = "tabEkBilgiler"
        Me.tabEkBilgiler.Size = New System.Drawing.Size(1460, 120)
        Me.tabEkBilgiler.Text = "Ek Bilgiler"
        '
        'txtbanfismasmer
        '
        Me.txtbanfismasmer.EnterMoveNextControl = True
        Me.txtbanfismasmer.Location = New System.Drawing.Point(562, 38)
        Me.txtbanfismasmer.Name = "txtbanfismasmer"
        Me.txtbanfismasmer.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", 23, True, True, False, EditorButtonImageOptions34, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject53, SerializableAppearanceObject54, SerializableAppearanceObject55, SerializableAppearanceObject56, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtbanfismasmer.Properties.MaxLength = 40
        Me.txtbanfismasmer.Size = New System.Drawing.Size(120, 20)
        Me.txtbanfismasmer.TabIndex = 4
        '
        'txtbanfisisyeri
        '
        Me.txtbanfisisyeri.EnterMoveNextControl = True
        Me.txtbanfisisyeri.Location = New System.Drawing.Point(562, 14)
        Me.txtbanfisisyeri.Name = "txtbanfisisyeri"
    End Sub

End Class
