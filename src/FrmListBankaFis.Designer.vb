<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmListBankaFis
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmListBankaFis))
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BarSubItem2 = New DevExpress.XtraBars.BarSubItem()
        Me.btnYeniBankaFis = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSeciliBankayaYeniFis = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYeniBankaHesabı = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDuzenle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYenile = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYazdir = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.btnFisListesiDisaVer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.gridViewFisListesi = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.seckaynak = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secKullanici = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridColumn29 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn30 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn31 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn32 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn33 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn34 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn35 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn36 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn37 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn40 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn38 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn39 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBANFISOZKOD1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBANFISOZKOD2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBANFISOZKOD3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBANFISACIKLAMA1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBANFISACIKLAMA2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBANFISACIKLAMA3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewKalemListesi = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secGCFLAGMuh = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridViewFisListesi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seckaynak, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secKullanici, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewKalemListesi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secGCFLAGMuh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel1.SuspendLayout()
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel2.SuspendLayout()
        Me.SplitContainerControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnYeniBankaFis, Me.btnDuzenle, Me.btnFisListesiDisaVer, Me.btnKapat, Me.btnYenile, Me.btnYazdir, Me.BarSubItem1, Me.BarButtonItem1, Me.BarSubItem2, Me.btnSeciliBankayaYeniFis, Me.btnYeniBankaHesabı})
        Me.BarManager1.MaxItemId = 13
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItem2, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDuzenle, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYenile, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYazdir, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItem1, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKapat, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawBorder = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'BarSubItem2
        '
        Me.BarSubItem2.Caption = "Yeni"
        Me.BarSubItem2.Id = 10
        Me.BarSubItem2.ImageOptions.Image = My.Resources.Resources.additem_16x162
        Me.BarSubItem2.ImageOptions.LargeImage = My.Resources.Resources.additem_32x322
        Me.BarSubItem2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYeniBankaFis, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSeciliBankayaYeniFis), New DevExpress.XtraBars.LinkPersistInfo(Me.btnYeniBankaHesabı)})
        Me.BarSubItem2.Name = "BarSubItem2"
        '
        'btnYeniBankaFis
        '
        Me.btnYeniBankaFis.Caption = "Yeni Banka Fişi"
        Me.btnYeniBankaFis.Id = 0
        Me.btnYeniBankaFis.ImageOptions.Image = CType(resources.GetObject("btnYeniBankaFis.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYeniBankaFis.ImageOptions.LargeImage = CType(resources.GetObject("btnYeniBankaFis.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnYeniBankaFis.Name = "btnYeniBankaFis"
        '
        'btnSeciliBankayaYeniFis
        '
        Me.btnSeciliBankayaYeniFis.Caption = "Seçili Bankaya Yeni Fiş"
        Me.btnSeciliBankayaYeniFis.Id = 11
        Me.btnSeciliBankayaYeniFis.ImageOptions.Image = My.Resources.Resources.additem_16x163
        Me.btnSeciliBankayaYeniFis.ImageOptions.LargeImage = My.Resources.Resources.additem_32x323
        Me.btnSeciliBankayaYeniFis.Name = "btnSeciliBankayaYeniFis"
        '
        'btnYeniBankaHesabı
        '
        Me.btnYeniBankaHesabı.Caption = "Yeni Banka Hesabı"
        Me.btnYeniBankaHesabı.Id = 12
        Me.btnYeniBankaHesabı.ImageOptions.Image = My.Resources.Resources.additem_16x164
        Me.btnYeniBankaHesabı.ImageOptions.LargeImage = My.Resources.Resources.additem_32x324
        Me.btnYeniBankaHesabı.Name = "btnYeniBankaHesabı"
        '
        'btnDuzenle
        '
        Me.btnDuzenle.Caption = "Düzenle"
        Me.btnDuzenle.Id = 1
        Me.btnDuzenle.ImageOptions.Image = CType(resources.GetObject("btnDuzenle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDuzenle.ImageOptions.LargeImage = CType(resources.GetObject("btnDuzenle.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnDuzenle.Name = "btnDuzenle"
        '
        'btnYenile
        '
        Me.btnYenile.Caption = "Yenile"
        Me.btnYenile.Id = 4
        Me.btnYenile.ImageOptions.Image = CType(resources.GetObject("btnYenile.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYenile.ImageOptions.LargeImage = CType(resources.GetObject("btnYenile.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnYenile.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnYenile.Name = "btnYenile"
        '
        'btnYazdir
        '
        Me.btnYazdir.Caption = "Yazdır"
        Me.btnYazdir.Id = 6
        Me.btnYazdir.ImageOptions.Image = CType(resources.GetObject("btnYazdir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYazdir.ImageOptions.LargeImage = CType(resources.GetObject("btnYazdir.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnYazdir.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4)
        Me.btnYazdir.Name = "btnYazdir"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Dışa Ver"
        Me.BarSubItem1.Id = 8
        Me.BarSubItem1.ImageOptions.Image = CType(resources.GetObject("BarSubItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnFisListesiDisaVer, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem1)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'btnFisListesiDisaVer
        '
        Me.btnFisListesiDisaVer.Caption = "Fiş Listesi Dışa Ver"
        Me.btnFisListesiDisaVer.Id = 2
        Me.btnFisListesiDisaVer.ImageOptions.Image = CType(resources.GetObject("btnFisListesiDisaVer.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFisListesiDisaVer.ImageOptions.LargeImage = CType(resources.GetObject("btnFisListesiDisaVer.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnFisListesiDisaVer.Name = "btnFisListesiDisaVer"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Kalem Listesi Dışa Ver"
        Me.BarButtonItem1.Id = 9
        Me.BarButtonItem1.ImageOptions.Image = CType(resources.GetObject("BarButtonItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'btnKapat
        '
        Me.btnKapat.Caption = "Kapat"
        Me.btnKapat.Id = 3
        Me.btnKapat.ImageOptions.Image = CType(resources.GetObject("btnKapat.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKapat.ImageOptions.LargeImage = CType(resources.GetObject("btnKapat.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnKapat.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.btnKapat.Name = "btnKapat"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1288, 28)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 720)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1288, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 28)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 692)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1288, 28)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 692)
        '
        'GroupControl1
        '
        Me.GroupControl1.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl1.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl1.Controls.Add(Me.GridControl1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1288, 254)
        Me.GroupControl1.TabIndex = 7
        Me.GroupControl1.Text = "Fiş Listesi"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(2, 27)
        Me.GridControl1.MainView = Me.gridViewFisListesi
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.seckaynak, Me.secKullanici})
        Me.GridControl1.Size = New System.Drawing.Size(1284, 225)
        Me.GridControl1.TabIndex = 8
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gridViewFisListesi})
        '
        'gridViewFisListesi
        '
        Me.gridViewFisListesi.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn10, Me.GridColumn11, Me.GridColumn12, Me.GridColumn13, Me.GridColumn26, Me.GridColumn18, Me.GridColumn29, Me.GridColumn30, Me.GridColumn31, Me.GridColumn32, Me.GridColumn33, Me.GridColumn34, Me.GridColumn35, Me.GridColumn36, Me.GridColumn37, Me.GridColumn40, Me.GridColumn38, Me.GridColumn39, Me.colBANFISOZKOD1, Me.colBANFISOZKOD2, Me.colBANFISOZKOD3, Me.colBANFISACIKLAMA1, Me.colBANFISACIKLAMA2, Me.colBANFISACIKLAMA3})
        Me.gridViewFisListesi.GridControl = Me.GridControl1
        Me.gridViewFisListesi.Name = "gridViewFisListesi"
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Tarih"
        Me.GridColumn1.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.GridColumn1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn1.FieldName = "BANFISTAR"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "BANFISTAR", "{0}")})
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Fiş Tipi"
        Me.GridColumn2.FieldName = "FISTIPI"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Banka Kodu"
        Me.GridColumn3.FieldName = "BANFISHESKOD"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Banka Adı"
        Me.GridColumn4.FieldName = "BANFISHESADI"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Evrak No 1"
        Me.GridColumn5.FieldName = "BANFISEVRAKNO1"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 4
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Ref.No"
        Me.GridColumn6.FieldName = "REFNO"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 5
        Me.GridColumn6.Width = 63
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Borç Toplamı"
        Me.GridColumn7.DisplayFormat.FormatString = "n2"
        Me.GridColumn7.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn7.FieldName = "BANFISBORCTOP"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "BANFISBORCTOP", "{0:n2}")})
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Alacak Toplamı"
        Me.GridColumn8.DisplayFormat.FormatString = "n2"
        Me.GridColumn8.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn8.FieldName = "BANFISALACAKTOP"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "BANFISALACAKTOP", "{0:n2}")})
        Me.GridColumn8.Width = 66
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Döviz Borç Top."
        Me.GridColumn9.DisplayFormat.FormatString = "n4"
        Me.GridColumn9.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn9.FieldName = "BANFISDOVBORCTOP"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "BANFISDOVBORCTOP", "{0:n4}")})
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Döviz Alacak Top."
        Me.GridColumn10.DisplayFormat.FormatString = "n4"
        Me.GridColumn10.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn10.FieldName = "BANFISDOVALACAKTOP"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "BANFISDOVALACAKTOP", "{0:n4}")})
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Kaynak"
        Me.GridColumn11.ColumnEdit = Me.seckaynak
        Me.GridColumn11.FieldName = "BANFISKAYNAK"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 6
        '
        'seckaynak
        '
        Me.seckaynak.AutoHeight = False
        Me.seckaynak.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.seckaynak.Name = "seckaynak"
        Me.seckaynak.NullText = ""
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Karşı Fiş Ref.No"
        Me.GridColumn12.FieldName = "BANFISKARREFNO"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 7
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "İşyeri Kodu"
        Me.GridColumn13.FieldName = "BANFISISYKOD"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 8
        '
        'GridColumn26
        '
        Me.GridColumn26.Caption = "BankaFisTip"
        Me.GridColumn26.FieldName = "BANFTNO"
        Me.GridColumn26.Name = "GridColumn26"
        Me.GridColumn26.OptionsColumn.ShowInCustomizationForm = False
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "Ekleyen"
        Me.GridColumn18.ColumnEdit = Me.secKullanici
        Me.GridColumn18.FieldName = "EKLEYEN"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 15
        Me.GridColumn18.Width = 97
        '
        'secKullanici
        '
        Me.secKullanici.AutoHeight = False
        Me.secKullanici.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.secKullanici.Name = "secKullanici"
        Me.secKullanici.NullText = ""
        '
        'GridColumn29
        '
        Me.GridColumn29.Caption = "Ekleme Tarihi"
        Me.GridColumn29.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn29.FieldName = "EKLEMETARIHI"
        Me.GridColumn29.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn29.Name = "GridColumn29"
        Me.GridColumn29.Visible = True
        Me.GridColumn29.VisibleIndex = 16
        Me.GridColumn29.Width = 109
        '
        'GridColumn30
        '
        Me.GridColumn30.Caption = "Güncelleyen"
        Me.GridColumn30.ColumnEdit = Me.secKullanici
        Me.GridColumn30.FieldName = "GUNCELLEYEN"
        Me.GridColumn30.Name = "GridColumn30"
        Me.GridColumn30.Visible = True
        Me.GridColumn30.VisibleIndex = 17
        Me.GridColumn30.Width = 95
        '
        'GridColumn31
        '
        Me.GridColumn31.Caption = "Güncelleme Tarihi"
        Me.GridColumn31.DisplayFormat.FormatString = "d"
        Me.GridColumn31.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn31.FieldName = "GUNCELLEMETARIHI"
        Me.GridColumn31.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn31.Name = "GridColumn31"
        Me.GridColumn31.Visible = True
        Me.GridColumn31.VisibleIndex = 18
        Me.GridColumn31.Width = 121
        '
        'GridColumn32
        '
        Me.GridColumn32.Caption = "Hazırlayan"
        Me.GridColumn32.ColumnEdit = Me.secKullanici
        Me.GridColumn32.FieldName = "BANFISHAZKOD"
        Me.GridColumn32.Name = "GridColumn32"
        '
        'GridColumn33
        '
        Me.GridColumn33.Caption = "Hazırlanma Tarihi"
        Me.GridColumn33.FieldName = "BANFISHAZTAR"
        Me.GridColumn33.Name = "GridColumn33"
        '
        'GridColumn34
        '
        Me.GridColumn34.Caption = "Hazırlayan Notu"
        Me.GridColumn34.FieldName = "BANFISHAZNOT"
        Me.GridColumn34.Name = "GridColumn34"
        Me.GridColumn34.Width = 66
        '
        'GridColumn35
        '
        Me.GridColumn35.Caption = "Kontrol Eden"
        Me.GridColumn35.ColumnEdit = Me.secKullanici
        Me.GridColumn35.FieldName = "BANFISKONTKOD"
        Me.GridColumn35.Name = "GridColumn35"
        '
        'GridColumn36
        '
        Me.GridColumn36.Caption = "Kontrol Tarihi"
        Me.GridColumn36.FieldName = "BANFISKONTTAR"
        Me.GridColumn36.Name = "GridColumn36"
        '
        'GridColumn37
        '
        Me.GridColumn37.Caption = "Kontrol Notu"
        Me.GridColumn37.FieldName = "BANFISKONTNOT"
        Me.GridColumn37.Name = "GridColumn37"
        '
        'GridColumn40
        '
        Me.GridColumn40.Caption = "Onaylayan"
        Me.GridColumn40.ColumnEdit = Me.secKullanici
        Me.GridColumn40.FieldName = "BANFISONAYKOD"
        Me.GridColumn40.Name = "GridColumn40"
        '
        'GridColumn38
        '
        Me.GridColumn38.Caption = "Onaylama Tarihi"
        Me.GridColumn38.FieldName = "BANFISONAYTAR"
        Me.GridColumn38.Name = "GridColumn38"
        '
        'GridColumn39
        '
        Me.GridColumn39.Caption = "Onaylayan Notu"
        Me.GridColumn39.FieldName = "BANFISONAYNOT"
        Me.GridColumn39.Name = "GridColumn39"
        '
        'colBANFISOZKOD1
        '
        Me.colBANFISOZKOD1.Caption = "Fiş Özel Kod 1"
        Me.colBANFISOZKOD1.FieldName = "BANFISOZKOD1"
        Me.colBANFISOZKOD1.Name = "colBANFISOZKOD1"
        Me.colBANFISOZKOD1.Visible = True
        Me.colBANFISOZKOD1.VisibleIndex = 9
        '
        'colBANFISOZKOD2
        '
        Me.colBANFISOZKOD2.Caption = "Fiş Özel Kod 2"
        Me.colBANFISOZKOD2.FieldName = "BANFISOZKOD2"
        Me.colBANFISOZKOD2.Name = "colBANFISOZKOD2"
        Me.colBANFISOZKOD2.Visible = True
        Me.colBANFISOZKOD2.VisibleIndex = 10
        '
        'colBANFISOZKOD3
        '
        Me.colBANFISOZKOD3.Caption = "Fiş Özel Kod 3"
        Me.colBANFISOZKOD3.FieldName = "BANFISOZKOD3"
        Me.colBANFISOZKOD3.Name = "colBANFISOZKOD3"
        Me.colBANFISOZKOD3.Visible = True
        Me.colBANFISOZKOD3.VisibleIndex = 11
        '
        'colBANFISACIKLAMA1
        '
        Me.colBANFISACIKLAMA1.Caption = "Fiş Açıklama 1"
        Me.colBANFISACIKLAMA1.FieldName = "BANFISACIKLAMA1"
        Me.colBANFISACIKLAMA1.Name = "colBANFISACIKLAMA1"
        Me.colBANFISACIKLAMA1.Visible = True
        Me.colBANFISACIKLAMA1.VisibleIndex = 12
        '
        'colBANFISACIKLAMA2
        '
        Me.colBANFISACIKLAMA2.Caption = "Fiş Açıklama 2"
        Me.colBANFISACIKLAMA2.FieldName = "BANFISACIKLAMA2"
        Me.colBANFISACIKLAMA2.Name = "colBANFISACIKLAMA2"
        Me.colBANFISACIKLAMA2.Visible = True
        Me.colBANFISACIKLAMA2.VisibleIndex = 13
        '
        'colBANFISACIKLAMA3
        '
        Me.colBANFISACIKLAMA3.Caption = "Fiş Açıklama 3"
        Me.colBANFISACIKLAMA3.FieldName = "BANFISACIKLAMA3"
        Me.colBANFISACIKLAMA3.Name = "colBANFISACIKLAMA3"
        Me.colBANFISACIKLAMA3.Visible = True
        Me.colBANFISACIKLAMA3.VisibleIndex = 14
        '
        'GroupControl2
        '
        Me.GroupControl2.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl2.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl2.Controls.Add(Me.GridControl2)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl2.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(1288, 428)
        Me.GroupControl2.TabIndex = 8
        Me.GroupControl2.Text = "Kalem Bilgileri"
        '
        'GridControl2
        '
        Me.GridControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl2.Location = New System.Drawing.Point(2, 27)
        Me.GridControl2.MainView = Me.GridViewKalemListesi
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secGCFLAGMuh})
        Me.GridControl2.Size = New System.Drawing.Size(1284, 399)
        Me.GridControl2.TabIndex = 1
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewKalemListesi})
        '
        'GridViewKalemListesi
        '
        Me.GridViewKalemListesi.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn14, Me.GridColumn15, Me.GridColumn16, Me.GridColumn19, Me.GridColumn20, Me.GridColumn21, Me.GridColumn22, Me.GridColumn23, Me.GridColumn24, Me.GridColumn25, Me.GridColumn27, Me.GridColumn28, Me.GridColumn17})
        Me.GridViewKalemListesi.GridControl = Me.GridControl2
        Me.GridViewKalemListesi.Name = "GridViewKalemListesi"
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "İşlem Tipi"
        Me.GridColumn14.FieldName = "BANHARISTIPKOD"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 0
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "Evrak No"
        Me.GridColumn15.FieldName = "BANHAREVRAKNO"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 4
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "Açıklama"
        Me.GridColumn16.FieldName = "BANHARACIKLAMA"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 5
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "Döviz Kodu"
        Me.GridColumn19.FieldName = "BANHARDOVKOD"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 8
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "Döviz Türü"
        Me.GridColumn20.FieldName = "BANHARDOVTUR"
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.Visible = True
        Me.GridColumn20.VisibleIndex = 9
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "Döviz Borç"
        Me.GridColumn21.DisplayFormat.FormatString = "n4"
        Me.GridColumn21.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn21.FieldName = "DOVBORC"
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "DOVBORC", "{0:n4}")})
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "Döviz Alacak"
        Me.GridColumn22.DisplayFormat.FormatString = "n4"
        Me.GridColumn22.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn22.FieldName = "DOVALACAK"
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "DOVALACAK", "{0:n4}")})
        '
        'GridColumn23
        '
        Me.GridColumn23.Caption = "Kart Kodu"
        Me.GridColumn23.FieldName = "BANHARKARKOD"
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.Visible = True
        Me.GridColumn23.VisibleIndex = 2
        '
        'GridColumn24
        '
        Me.GridColumn24.Caption = "Kart Adı"
        Me.GridColumn24.FieldName = "BANHARKARUNVAN"
        Me.GridColumn24.Name = "GridColumn24"
        Me.GridColumn24.Visible = True
        Me.GridColumn24.VisibleIndex = 3
        '
        'GridColumn25
        '
        Me.GridColumn25.Caption = "Kart Tipi"
        Me.GridColumn25.FieldName = "BANHARKARTIP2"
        Me.GridColumn25.Name = "GridColumn25"
        Me.GridColumn25.Visible = True
        Me.GridColumn25.VisibleIndex = 1
        '
        'GridColumn27
        '
        Me.GridColumn27.Caption = "Borç / Alacak"
        Me.GridColumn27.ColumnEdit = Me.secGCFLAGMuh
        Me.GridColumn27.FieldName = "BANHARGCFLAG"
        Me.GridColumn27.Name = "GridColumn27"
        Me.GridColumn27.Visible = True
        Me.GridColumn27.VisibleIndex = 6
        '
        'secGCFLAGMuh
        '
        Me.secGCFLAGMuh.AutoHeight = False
        Me.secGCFLAGMuh.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.secGCFLAGMuh.Name = "secGCFLAGMuh"
        '
        'GridColumn28
        '
        Me.GridColumn28.Caption = "Tutar"
        Me.GridColumn28.DisplayFormat.FormatString = "n2"
        Me.GridColumn28.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn28.FieldName = "BANHARTUTAR"
        Me.GridColumn28.GroupFormat.FormatString = "n2"
        Me.GridColumn28.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn28.Name = "GridColumn28"
        Me.GridColumn28.Visible = True
        Me.GridColumn28.VisibleIndex = 7
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "Döviz Tutarı"
        Me.GridColumn17.DisplayFormat.FormatString = "n2"
        Me.GridColumn17.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn17.FieldName = "BANHARDOVTUTAR"
        Me.GridColumn17.GroupFormat.FormatString = "n2"
        Me.GridColumn17.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 10
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Horizontal = False
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 28)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.GroupControl1)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.GroupControl2)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1288, 692)
        Me.SplitContainerControl1.SplitterPosition = 254
        Me.SplitContainerControl1.TabIndex = 13
        '
        'FrmListBankaFis
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1288, 720)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IconOptions.Icon = CType(resources.GetObject("FrmListBankaFis.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "FrmListBankaFis"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Banka Fiş Listesi"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridViewFisListesi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.seckaynak, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secKullanici, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewKalemListesi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secGCFLAGMuh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents btnYeniBankaFis As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents btnDuzenle As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFisListesiDisaVer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnKapat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnYenile As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnYazdir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn19 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn20 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn21 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn22 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn23 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn24 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn25 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents seckaynak As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn26 As DevExpress.XtraGrid.Columns.GridColumn
    Public WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Public WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Public WithEvents GridViewKalemListesi As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents gridViewFisListesi As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents GridColumn27 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secGCFLAGMuh As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridColumn28 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn18 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secKullanici As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridColumn29 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn30 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn31 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn32 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn33 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn34 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn35 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn36 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn37 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn40 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn38 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn39 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarSubItem2 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnSeciliBankayaYeniFis As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnYeniBankaHesabı As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents colBANFISOZKOD1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBANFISOZKOD2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBANFISOZKOD3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBANFISACIKLAMA1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBANFISACIKLAMA2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBANFISACIKLAMA3 As DevExpress.XtraGrid.Columns.GridColumn
End Class
