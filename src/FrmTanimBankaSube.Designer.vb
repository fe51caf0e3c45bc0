Partial Class FrmTanimBankaSube
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions7 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions8 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject29 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject30 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject31 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject32 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions9 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject33 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject34 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject35 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject36 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.btnKaydet = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKaydetYeni = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYeni = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSil = New DevExpress.XtraBars.BarButtonItem()
        Me.btnListe = New DevExpress.XtraBars.BarButtonItem()
        Me.btnIlk = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOnceki = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSonraki = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSon = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.btnKayitBilgisi = New DevExpress.XtraBars.BarButtonItem()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtyetkili = New DevExpress.XtraEditors.TextEdit()
        Me.txtyetkili2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtyetkili3 = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txtadres1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtadres2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtadres3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtpostakodu = New DevExpress.XtraEditors.TextEdit()
        Me.txtulke = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtil = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtilce = New DevExpress.XtraEditors.ButtonEdit()
        Me.txttelefon1 = New DevExpress.XtraEditors.TextEdit()
        Me.txttelefon2 = New DevExpress.XtraEditors.TextEdit()
        Me.txttelefon3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtfaks1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtfaks2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtfaks3 = New DevExpress.XtraEditors.TextEdit()
        Me.txteposta1 = New DevExpress.XtraEditors.TextEdit()
        Me.txteposta2 = New DevExpress.XtraEditors.TextEdit()
        Me.txteposta3 = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.txtozkod1 = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.txtozkod2 = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.txtozkod3 = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.txtozkod4 = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.txtozkod5 = New DevExpress.XtraEditors.ButtonEdit()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.txtaciklama1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl()
        Me.txtaciklama2 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl()
        Me.txtaciklama3 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.txtaciklama4 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl31 = New DevExpress.XtraEditors.LabelControl()
        Me.txtaciklama5 = New DevExpress.XtraEditors.TextEdit()
        Me.txtSubeAdi = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtsubekod = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl33 = New DevExpress.XtraEditors.LabelControl()
        Me.txtbanhesbankod = New DevExpress.XtraEditors.LookUpEdit()
        Me.durum = New DevExpress.XtraEditors.TextEdit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtyetkili.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtyetkili2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtyetkili3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.txtadres1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtadres2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtadres3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtpostakodu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtulke.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtil.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtilce.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttelefon1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttelefon2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttelefon3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtfaks1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtfaks2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtfaks3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txteposta1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txteposta2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txteposta3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.txtozkod1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtozkod2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtozkod3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtozkod4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtozkod5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.txtaciklama1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtaciklama2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtaciklama3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtaciklama4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtaciklama5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSubeAdi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtsubekod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbanhesbankod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.durum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar2})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnKaydet, Me.btnKaydetYeni, Me.btnYeni, Me.btnKapat, Me.btnSil, Me.btnOnceki, Me.btnIlk, Me.btnSonraki, Me.btnSon, Me.btnListe, Me.btnKayitBilgisi})
        Me.BarManager1.MainMenu = Me.Bar2
        Me.BarManager1.MaxItemId = 13
        '
        'Bar2
        '
        Me.Bar2.BarName = "Main menu"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKaydet, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKaydetYeni, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYeni, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSil, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnListe, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.btnIlk, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnOnceki), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSonraki), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSon), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKapat, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu)})
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DrawBorder = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.MultiLine = True
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "Main menu"
        '
        'btnKaydet
        '
        Me.btnKaydet.Caption = "Kaydet"
        Me.btnKaydet.Id = 0
        Me.btnKaydet.ImageOptions.Image = My.Resources.Resources.save_16x161
        Me.btnKaydet.ImageOptions.LargeImage = My.Resources.Resources.save_32x321
        Me.btnKaydet.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnKaydet.Name = "btnKaydet"
        '
        'btnKaydetYeni
        '
        Me.btnKaydetYeni.Caption = "Kaydet && Yeni"
        Me.btnKaydetYeni.Id = 1
        Me.btnKaydetYeni.ImageOptions.Image = My.Resources.Resources.saveandnew_16x161
        Me.btnKaydetYeni.ImageOptions.LargeImage = My.Resources.Resources.saveandnew_32x321
        Me.btnKaydetYeni.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys))
        Me.btnKaydetYeni.Name = "btnKaydetYeni"
        '
        'btnYeni
        '
        Me.btnYeni.Caption = "Yeni"
        Me.btnYeni.Id = 2
        Me.btnYeni.ImageOptions.Image = My.Resources.Resources.additem_16x166
        Me.btnYeni.ImageOptions.LargeImage = My.Resources.Resources.additem_32x326
        Me.btnYeni.Name = "btnYeni"
        '
        'btnSil
        '
        Me.btnSil.Caption = "Sil"
        Me.btnSil.Id = 4
        Me.btnSil.ImageOptions.Image = My.Resources.Resources.deletelist_16x16
        Me.btnSil.ImageOptions.LargeImage = My.Resources.Resources.deletelist_32x32
        Me.btnSil.Name = "btnSil"
        '
        'btnListe
        '
        Me.btnListe.Caption = "Liste"
        Me.btnListe.Id = 9
        Me.btnListe.ImageOptions.Image = My.Resources.Resources.chartsshowlegend_16x16
        Me.btnListe.ImageOptions.LargeImage = My.Resources.Resources.chartsshowlegend_32x32
        Me.btnListe.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.btnListe.Name = "btnListe"
        '
        'btnIlk
        '
        Me.btnIlk.Caption = "İlk"
        Me.btnIlk.Id = 6
        Me.btnIlk.ImageOptions.Image = My.Resources.Resources.first_16x16
        Me.btnIlk.ImageOptions.LargeImage = My.Resources.Resources.first_32x32
        Me.btnIlk.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F11), System.Windows.Forms.Keys))
        Me.btnIlk.Name = "btnIlk"
        '
        'btnOnceki
        '
        Me.btnOnceki.Caption = "Önceki"
        Me.btnOnceki.Id = 5
        Me.btnOnceki.ImageOptions.Image = My.Resources.Resources.prev_16x16
        Me.btnOnceki.ImageOptions.LargeImage = My.Resources.Resources.prev_32x32
        Me.btnOnceki.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F11)
        Me.btnOnceki.Name = "btnOnceki"
        '
        'btnSonraki
        '
        Me.btnSonraki.Caption = "Sonraki"
        Me.btnSonraki.Id = 7
        Me.btnSonraki.ImageOptions.Image = My.Resources.Resources.next_16x16
        Me.btnSonraki.ImageOptions.LargeImage = My.Resources.Resources.next_32x32
        Me.btnSonraki.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F12)
        Me.btnSonraki.Name = "btnSonraki"
        '
        'btnSon
        '
        Me.btnSon.Caption = "Son"
        Me.btnSon.Id = 8
        Me.btnSon.ImageOptions.Image = My.Resources.Resources.last_16x16
        Me.btnSon.ImageOptions.LargeImage = My.Resources.Resources.last_32x32
        Me.btnSon.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F12), System.Windows.Forms.Keys))
        Me.btnSon.Name = "btnSon"
        '
        'btnKapat
        '
        Me.btnKapat.Caption = "Kapat"
        Me.btnKapat.Id = 3
        Me.btnKapat.ImageOptions.Image = My.Resources.Resources.close_16x161
        Me.btnKapat.ImageOptions.LargeImage = My.Resources.Resources.close_32x321
        Me.btnKapat.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.btnKapat.Name = "btnKapat"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(656, 28)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 679)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(656, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 28)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 651)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(656, 28)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 651)
        '
        'btnKayitBilgisi
        '
        Me.btnKayitBilgisi.Caption = "Kayıt Bilgisi"
        Me.btnKayitBilgisi.Id = 12
        Me.btnKayitBilgisi.ImageOptions.Image = My.Resources.Resources.editcontact_16x16
        Me.btnKayitBilgisi.ImageOptions.LargeImage = My.Resources.Resources.editcontact_32x32
        Me.btnKayitBilgisi.Name = "btnKayitBilgisi"
        '
        'PictureEdit1
        '
        Me.PictureEdit1.Location = New System.Drawing.Point(12, 34)
        Me.PictureEdit1.MenuManager = Me.BarManager1
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.AllowFocused = False
        Me.PictureEdit1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PictureEdit1.Properties.ReadOnly = True
        Me.PictureEdit1.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit1.Properties.ShowMenu = False
        Me.PictureEdit1.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.PictureEdit1.Size = New System.Drawing.Size(100, 100)
        Me.PictureEdit1.TabIndex = 10
        '
        'GroupControl1
        '
        Me.GroupControl1.CaptionImageOptions.Image = My.Resources.Resources.customer_16x16
        Me.GroupControl1.Controls.Add(Me.LabelControl5)
        Me.GroupControl1.Controls.Add(Me.LabelControl4)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.txtyetkili)
        Me.GroupControl1.Controls.Add(Me.txtyetkili2)
        Me.GroupControl1.Controls.Add(Me.txtyetkili3)
        Me.GroupControl1.Location = New System.Drawing.Point(12, 140)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(632, 108)
        Me.GroupControl1.TabIndex = 3
        Me.GroupControl1.Text = "Şube Yetkili Bilgileri"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(6, 85)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl5.TabIndex = 20
        Me.LabelControl5.Text = "Yetkili 3"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(6, 59)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl4.TabIndex = 20
        Me.LabelControl4.Text = "Yetkili 2"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(6, 33)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(27, 13)
        Me.LabelControl3.TabIndex = 20
        Me.LabelControl3.Text = "Yetkili"
        '
        'txtyetkili
        '
        Me.txtyetkili.EnterMoveNextControl = True
        Me.txtyetkili.Location = New System.Drawing.Point(85, 30)
        Me.txtyetkili.MenuManager = Me.BarManager1
        Me.txtyetkili.Name = "txtyetkili"
        Me.txtyetkili.Size = New System.Drawing.Size(539, 20)
        Me.txtyetkili.TabIndex = 0
        '
        'txtyetkili2
        '
        Me.txtyetkili2.EnterMoveNextControl = True
        Me.txtyetkili2.Location = New System.Drawing.Point(85, 56)
        Me.txtyetkili2.MenuManager = Me.BarManager1
        Me.txtyetkili2.Name = "txtyetkili2"
        Me.txtyetkili2.Size = New System.Drawing.Size(539, 20)
        Me.txtyetkili2.TabIndex = 1
        '
        'txtyetkili3
        '
        Me.txtyetkili3.EnterMoveNextControl = True
        Me.txtyetkili3.Location = New System.Drawing.Point(85, 82)
        Me.txtyetkili3.MenuManager = Me.BarManager1
        Me.txtyetkili3.Name = "txtyetkili3"
        Me.txtyetkili3.Size = New System.Drawing.Size(539, 20)
        Me.txtyetkili3.TabIndex = 2
        '
        'GroupControl2
        '
        Me.GroupControl2.CaptionImageOptions.Image = My.Resources.Resources.bocontact_16x16
        Me.GroupControl2.Controls.Add(Me.LabelControl21)
        Me.GroupControl2.Controls.Add(Me.LabelControl18)
        Me.GroupControl2.Controls.Add(Me.LabelControl19)
        Me.GroupControl2.Controls.Add(Me.LabelControl20)
        Me.GroupControl2.Controls.Add(Me.LabelControl17)
        Me.GroupControl2.Controls.Add(Me.LabelControl16)
        Me.GroupControl2.Controls.Add(Me.LabelControl15)
        Me.GroupControl2.Controls.Add(Me.LabelControl12)
        Me.GroupControl2.Controls.Add(Me.LabelControl13)
        Me.GroupControl2.Controls.Add(Me.LabelControl14)
        Me.GroupControl2.Controls.Add(Me.LabelControl9)
        Me.GroupControl2.Controls.Add(Me.LabelControl10)
        Me.GroupControl2.Controls.Add(Me.LabelControl11)
        Me.GroupControl2.Controls.Add(Me.LabelControl6)
        Me.GroupControl2.Controls.Add(Me.LabelControl7)
        Me.GroupControl2.Controls.Add(Me.LabelControl8)
        Me.GroupControl2.Controls.Add(Me.txtadres1)
        Me.GroupControl2.Controls.Add(Me.txtadres2)
        Me.GroupControl2.Controls.Add(Me.txtadres3)
        Me.GroupControl2.Controls.Add(Me.txtpostakodu)
        Me.GroupControl2.Controls.Add(Me.txtulke)
        Me.GroupControl2.Controls.Add(Me.txtil)
        Me.GroupControl2.Controls.Add(Me.txtilce)
        Me.GroupControl2.Controls.Add(Me.txttelefon1)
        Me.GroupControl2.Controls.Add(Me.txttelefon2)
        Me.GroupControl2.Controls.Add(Me.txttelefon3)
        Me.GroupControl2.Controls.Add(Me.txtfaks1)
        Me.GroupControl2.Controls.Add(Me.txtfaks2)
        Me.GroupControl2.Controls.Add(Me.txtfaks3)
        Me.GroupControl2.Controls.Add(Me.txteposta1)
        Me.GroupControl2.Controls.Add(Me.txteposta2)
        Me.GroupControl2.Controls.Add(Me.txteposta3)
        Me.GroupControl2.Location = New System.Drawing.Point(11, 254)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(633, 248)
        Me.GroupControl2.TabIndex = 4
        Me.GroupControl2.Text = "Şube İletişim Bilgileri"
        '
        'LabelControl21
        '
        Me.LabelControl21.Location = New System.Drawing.Point(435, 153)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(27, 13)
        Me.LabelControl21.TabIndex = 50
        Me.LabelControl21.Text = "Fax 3"
        '
        'LabelControl18
        '
        Me.LabelControl18.Location = New System.Drawing.Point(435, 129)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl18.TabIndex = 49
        Me.LabelControl18.Text = "Telefon 3"
        '
        'LabelControl19
        '
        Me.LabelControl19.Location = New System.Drawing.Point(435, 105)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(17, 13)
        Me.LabelControl19.TabIndex = 48
        Me.LabelControl19.Text = "İlçe"
        '
        'LabelControl20
        '
        Me.LabelControl20.Location = New System.Drawing.Point(435, 81)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl20.TabIndex = 47
        Me.LabelControl20.Text = "Posta Kodu"
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(236, 153)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(27, 13)
        Me.LabelControl17.TabIndex = 46
        Me.LabelControl17.Text = "Fax 2"
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(236, 129)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl16.TabIndex = 45
        Me.LabelControl16.Text = "Telefon 2"
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(236, 105)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(6, 13)
        Me.LabelControl15.TabIndex = 44
        Me.LabelControl15.Text = "İl"
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(7, 225)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl12.TabIndex = 41
        Me.LabelControl12.Text = "E-Posta 3"
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(7, 201)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl13.TabIndex = 42
        Me.LabelControl13.Text = "E-Posta 2"
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(7, 177)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl14.TabIndex = 43
        Me.LabelControl14.Text = "E-Posta 1"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(7, 153)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(27, 13)
        Me.LabelControl9.TabIndex = 38
        Me.LabelControl9.Text = "Fax 1"
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(7, 129)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl10.TabIndex = 39
        Me.LabelControl10.Text = "Telefon 1"
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(7, 105)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(20, 13)
        Me.LabelControl11.TabIndex = 40
        Me.LabelControl11.Text = "Ülke"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(7, 81)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl6.TabIndex = 35
        Me.LabelControl6.Text = "Adres 3"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(7, 57)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl7.TabIndex = 36
        Me.LabelControl7.Text = "Adres 2"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(7, 33)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl8.TabIndex = 37
        Me.LabelControl8.Text = "Adres 1"
        '
        'txtadres1
        '
        Me.txtadres1.EnterMoveNextControl = True
        Me.txtadres1.Location = New System.Drawing.Point(86, 30)
        Me.txtadres1.MenuManager = Me.BarManager1
        Me.txtadres1.Name = "txtadres1"
        Me.txtadres1.Size = New System.Drawing.Size(539, 20)
        Me.txtadres1.TabIndex = 0
        '
        'txtadres2
        '
        Me.txtadres2.EnterMoveNextControl = True
        Me.txtadres2.Location = New System.Drawing.Point(86, 54)
        Me.txtadres2.MenuManager = Me.BarManager1
        Me.txtadres2.Name = "txtadres2"
        Me.txtadres2.Size = New System.Drawing.Size(539, 20)
        Me.txtadres2.TabIndex = 1
        '
        'txtadres3
        '
        Me.txtadres3.EnterMoveNextControl = True
        Me.txtadres3.Location = New System.Drawing.Point(86, 78)
        Me.txtadres3.MenuManager = Me.BarManager1
        Me.txtadres3.Name = "txtadres3"
        Me.txtadres3.Size = New System.Drawing.Size(331, 20)
        Me.txtadres3.TabIndex = 2
        '
        'txtpostakodu
        '
        Me.txtpostakodu.EnterMoveNextControl = True
        Me.txtpostakodu.Location = New System.Drawing.Point(495, 78)
        Me.txtpostakodu.MenuManager = Me.BarManager1
        Me.txtpostakodu.Name = "txtpostakodu"
        Me.txtpostakodu.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.RegularMaskManager))
        Me.txtpostakodu.Properties.MaskSettings.Set("mask", "\d?\d?\d?\d?\d?")
        Me.txtpostakodu.Size = New System.Drawing.Size(130, 20)
        Me.txtpostakodu.TabIndex = 3
        '
        'txtulke
        '
        Me.txtulke.EditValue = "Türkiye"
        Me.txtulke.EnterMoveNextControl = True
        Me.txtulke.Location = New System.Drawing.Point(86, 102)
        Me.txtulke.MenuManager = Me.BarManager1
        Me.txtulke.Name = "txtulke"
        Me.txtulke.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 23, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtulke.Properties.NullText = "Türkiye"
        Me.txtulke.Size = New System.Drawing.Size(130, 20)
        Me.txtulke.TabIndex = 4
        '
        'txtil
        '
        Me.txtil.EnterMoveNextControl = True
        Me.txtil.Location = New System.Drawing.Point(287, 102)
        Me.txtil.MenuManager = Me.BarManager1
        Me.txtil.Name = "txtil"
        Me.txtil.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 23, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtil.Size = New System.Drawing.Size(130, 20)
        Me.txtil.TabIndex = 5
        '
        'txtilce
        '
        Me.txtilce.EnterMoveNextControl = True
        Me.txtilce.Location = New System.Drawing.Point(495, 102)
        Me.txtilce.MenuManager = Me.BarManager1
        Me.txtilce.Name = "txtilce"
        Me.txtilce.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 23, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtilce.Size = New System.Drawing.Size(130, 20)
        Me.txtilce.TabIndex = 6
        '
        'txttelefon1
        '
        Me.txttelefon1.EnterMoveNextControl = True
        Me.txttelefon1.Location = New System.Drawing.Point(86, 126)
        Me.txttelefon1.MenuManager = Me.BarManager1
        Me.txttelefon1.Name = "txttelefon1"
        Me.txttelefon1.Size = New System.Drawing.Size(130, 20)
        Me.txttelefon1.TabIndex = 7
        '
        'txttelefon2
        '
        Me.txttelefon2.EnterMoveNextControl = True
        Me.txttelefon2.Location = New System.Drawing.Point(287, 126)
        Me.txttelefon2.MenuManager = Me.BarManager1
        Me.txttelefon2.Name = "txttelefon2"
        Me.txttelefon2.Size = New System.Drawing.Size(130, 20)
        Me.txttelefon2.TabIndex = 8
        '
        'txttelefon3
        '
        Me.txttelefon3.EnterMoveNextControl = True
        Me.txttelefon3.Location = New System.Drawing.Point(495, 126)
        Me.txttelefon3.MenuManager = Me.BarManager1
        Me.txttelefon3.Name = "txttelefon3"
        Me.txttelefon3.Size = New System.Drawing.Size(130, 20)
        Me.txttelefon3.TabIndex = 9
        '
        'txtfaks1
        '
        Me.txtfaks1.EnterMoveNextControl = True
        Me.txtfaks1.Location = New System.Drawing.Point(86, 150)
        Me.txtfaks1.MenuManager = Me.BarManager1
        Me.txtfaks1.Name = "txtfaks1"
        Me.txtfaks1.Size = New System.Drawing.Size(130, 20)
        Me.txtfaks1.TabIndex = 10
        '
        'txtfaks2
        '
        Me.txtfaks2.EnterMoveNextControl = True
        Me.txtfaks2.Location = New System.Drawing.Point(287, 150)
        Me.txtfaks2.MenuManager = Me.BarManager1
        Me.txtfaks2.Name = "txtfaks2"
        Me.txtfaks2.Size = New System.Drawing.Size(130, 20)
        Me.txtfaks2.TabIndex = 11
        '
        'txtfaks3
        '
        Me.txtfaks3.EnterMoveNextControl = True
        Me.txtfaks3.Location = New System.Drawing.Point(495, 150)
        Me.txtfaks3.MenuManager = Me.BarManager1
        Me.txtfaks3.Name = "txtfaks3"
        Me.txtfaks3.Size = New System.Drawing.Size(130, 20)
        Me.txtfaks3.TabIndex = 12
        '
        'txteposta1
        '
        Me.txteposta1.EnterMoveNextControl = True
        Me.txteposta1.Location = New System.Drawing.Point(86, 174)
        Me.txteposta1.MenuManager = Me.BarManager1
        Me.txteposta1.Name = "txteposta1"
        Me.txteposta1.Size = New System.Drawing.Size(539, 20)
        Me.txteposta1.TabIndex = 13
        '
        'txteposta2
        '
        Me.txteposta2.EnterMoveNextControl = True
        Me.txteposta2.Location = New System.Drawing.Point(86, 198)
        Me.txteposta2.MenuManager = Me.BarManager1
        Me.txteposta2.Name = "txteposta2"
        Me.txteposta2.Size = New System.Drawing.Size(539, 20)
        Me.txteposta2.TabIndex = 14
        '
        'txteposta3
        '
        Me.txteposta3.EnterMoveNextControl = True
        Me.txteposta3.Location = New System.Drawing.Point(86, 222)
        Me.txteposta3.MenuManager = Me.BarManager1
        Me.txteposta3.Name = "txteposta3"
        Me.txteposta3.Size = New System.Drawing.Size(539, 20)
        Me.txteposta3.TabIndex = 15
        '
        'GroupControl3
        '
        Me.GroupControl3.CaptionImageOptions.Image = My.Resources.Resources.technology_16x16
        Me.GroupControl3.Controls.Add(Me.LabelControl22)
        Me.GroupControl3.Controls.Add(Me.txtozkod1)
        Me.GroupControl3.Controls.Add(Me.LabelControl23)
        Me.GroupControl3.Controls.Add(Me.txtozkod2)
        Me.GroupControl3.Controls.Add(Me.LabelControl24)
        Me.GroupControl3.Controls.Add(Me.txtozkod3)
        Me.GroupControl3.Controls.Add(Me.LabelControl25)
        Me.GroupControl3.Controls.Add(Me.txtozkod4)
        Me.GroupControl3.Controls.Add(Me.LabelControl26)
        Me.GroupControl3.Controls.Add(Me.txtozkod5)
        Me.GroupControl3.Location = New System.Drawing.Point(12, 508)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(217, 157)
        Me.GroupControl3.TabIndex = 5
        Me.GroupControl3.Text = "Şube Özel Kodları"
        '
        'LabelControl22
        '
        Me.LabelControl22.Location = New System.Drawing.Point(6, 129)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl22.TabIndex = 53
        Me.LabelControl22.Text = "Özel Kod 5"
        '
        'txtozkod1
        '
        Me.txtozkod1.EnterMoveNextControl = True
        Me.txtozkod1.Location = New System.Drawing.Point(85, 30)
        Me.txtozkod1.MenuManager = Me.BarManager1
        Me.txtozkod1.Name = "txtozkod1"
        Me.txtozkod1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 23, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtozkod1.Properties.MaxLength = 10
        Me.txtozkod1.Size = New System.Drawing.Size(127, 20)
        Me.txtozkod1.TabIndex = 0
        Me.txtozkod1.Tag = "1"
        '
        'LabelControl23
        '
        Me.LabelControl23.Location = New System.Drawing.Point(6, 105)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl23.TabIndex = 54
        Me.LabelControl23.Text = "Özel Kod 4"
        '
        'txtozkod2
        '
        Me.txtozkod2.EnterMoveNextControl = True
        Me.txtozkod2.Location = New System.Drawing.Point(85, 54)
        Me.txtozkod2.MenuManager = Me.BarManager1
        Me.txtozkod2.Name = "txtozkod2"
        Me.txtozkod2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 23, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtozkod2.Properties.MaxLength = 10
        Me.txtozkod2.Size = New System.Drawing.Size(127, 20)
        Me.txtozkod2.TabIndex = 1
        Me.txtozkod2.Tag = "2"
        '
        'LabelControl24
        '
        Me.LabelControl24.Location = New System.Drawing.Point(6, 81)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl24.TabIndex = 55
        Me.LabelControl24.Text = "Özel Kod 3"
        '
        'txtozkod3
        '
        Me.txtozkod3.EnterMoveNextControl = True
        Me.txtozkod3.Location = New System.Drawing.Point(85, 78)
        Me.txtozkod3.MenuManager = Me.BarManager1
        Me.txtozkod3.Name = "txtozkod3"
        Me.txtozkod3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 23, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtozkod3.Properties.MaxLength = 10
        Me.txtozkod3.Size = New System.Drawing.Size(127, 20)
        Me.txtozkod3.TabIndex = 2
        Me.txtozkod3.Tag = "3"
        '
        'LabelControl25
        '
        Me.LabelControl25.Location = New System.Drawing.Point(6, 57)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl25.TabIndex = 51
        Me.LabelControl25.Text = "Özel Kod 2"
        '
        'txtozkod4
        '
        Me.txtozkod4.EnterMoveNextControl = True
        Me.txtozkod4.Location = New System.Drawing.Point(85, 102)
        Me.txtozkod4.MenuManager = Me.BarManager1
        Me.txtozkod4.Name = "txtozkod4"
        Me.txtozkod4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 23, True, True, False, EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtozkod4.Properties.MaxLength = 10
        Me.txtozkod4.Size = New System.Drawing.Size(127, 20)
        Me.txtozkod4.TabIndex = 3
        Me.txtozkod4.Tag = "4"
        '
        'LabelControl26
        '
        Me.LabelControl26.Location = New System.Drawing.Point(6, 33)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl26.TabIndex = 52
        Me.LabelControl26.Text = "Özel Kod 1"
        '
        'txtozkod5
        '
        Me.txtozkod5.EnterMoveNextControl = True
        Me.txtozkod5.Location = New System.Drawing.Point(85, 126)
        Me.txtozkod5.MenuManager = Me.BarManager1
        Me.txtozkod5.Name = "txtozkod5"
        Me.txtozkod5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 23, True, True, False, EditorButtonImageOptions8, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject29, SerializableAppearanceObject30, SerializableAppearanceObject31, SerializableAppearanceObject32, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtozkod5.Properties.MaxLength = 10
        Me.txtozkod5.Size = New System.Drawing.Size(127, 20)
        Me.txtozkod5.TabIndex = 4
        Me.txtozkod5.Tag = "5"
        '
        'GroupControl4
        '
        Me.GroupControl4.CaptionImageOptions.Image = My.Resources.Resources.pielabelstooltips_16x16
        Me.GroupControl4.Controls.Add(Me.LabelControl27)
        Me.GroupControl4.Controls.Add(Me.txtaciklama1)
        Me.GroupControl4.Controls.Add(Me.LabelControl28)
        Me.GroupControl4.Controls.Add(Me.txtaciklama2)
        Me.GroupControl4.Controls.Add(Me.LabelControl29)
        Me.GroupControl4.Controls.Add(Me.txtaciklama3)
        Me.GroupControl4.Controls.Add(Me.LabelControl30)
        Me.GroupControl4.Controls.Add(Me.txtaciklama4)
        Me.GroupControl4.Controls.Add(Me.LabelControl31)
        Me.GroupControl4.Controls.Add(Me.txtaciklama5)
        Me.GroupControl4.Location = New System.Drawing.Point(235, 508)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(409, 157)
        Me.GroupControl4.TabIndex = 6
        Me.GroupControl4.Text = "Açıklamalar"
        '
        'LabelControl27
        '
        Me.LabelControl27.Location = New System.Drawing.Point(5, 129)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl27.TabIndex = 58
        Me.LabelControl27.Text = "Açıklama 5"
        '
        'txtaciklama1
        '
        Me.txtaciklama1.EnterMoveNextControl = True
        Me.txtaciklama1.Location = New System.Drawing.Point(70, 30)
        Me.txtaciklama1.MenuManager = Me.BarManager1
        Me.txtaciklama1.Name = "txtaciklama1"
        Me.txtaciklama1.Size = New System.Drawing.Size(331, 20)
        Me.txtaciklama1.TabIndex = 0
        '
        'LabelControl28
        '
        Me.LabelControl28.Location = New System.Drawing.Point(5, 105)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl28.TabIndex = 59
        Me.LabelControl28.Text = "Açıklama 4"
        '
        'txtaciklama2
        '
        Me.txtaciklama2.EnterMoveNextControl = True
        Me.txtaciklama2.Location = New System.Drawing.Point(70, 54)
        Me.txtaciklama2.MenuManager = Me.BarManager1
        Me.txtaciklama2.Name = "txtaciklama2"
        Me.txtaciklama2.Size = New System.Drawing.Size(331, 20)
        Me.txtaciklama2.TabIndex = 1
        '
        'LabelControl29
        '
        Me.LabelControl29.Location = New System.Drawing.Point(5, 81)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl29.TabIndex = 60
        Me.LabelControl29.Text = "Açıklama 3"
        '
        'txtaciklama3
        '
        Me.txtaciklama3.EnterMoveNextControl = True
        Me.txtaciklama3.Location = New System.Drawing.Point(70, 78)
        Me.txtaciklama3.MenuManager = Me.BarManager1
        Me.txtaciklama3.Name = "txtaciklama3"
        Me.txtaciklama3.Size = New System.Drawing.Size(331, 20)
        Me.txtaciklama3.TabIndex = 2
        '
        'LabelControl30
        '
        Me.LabelControl30.Location = New System.Drawing.Point(5, 57)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl30.TabIndex = 56
        Me.LabelControl30.Text = "Açıklama 2"
        '
        'txtaciklama4
        '
        Me.txtaciklama4.EnterMoveNextControl = True
        Me.txtaciklama4.Location = New System.Drawing.Point(70, 102)
        Me.txtaciklama4.MenuManager = Me.BarManager1
        Me.txtaciklama4.Name = "txtaciklama4"
        Me.txtaciklama4.Size = New System.Drawing.Size(331, 20)
        Me.txtaciklama4.TabIndex = 3
        '
        'LabelControl31
        '
        Me.LabelControl31.Location = New System.Drawing.Point(5, 33)
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl31.TabIndex = 57
        Me.LabelControl31.Text = "Açıklama 1"
        '
        'txtaciklama5
        '
        Me.txtaciklama5.EnterMoveNextControl = True
        Me.txtaciklama5.Location = New System.Drawing.Point(70, 126)
        Me.txtaciklama5.MenuManager = Me.BarManager1
        Me.txtaciklama5.Name = "txtaciklama5"
        Me.txtaciklama5.Size = New System.Drawing.Size(331, 20)
        Me.txtaciklama5.TabIndex = 4
        '
        'txtSubeAdi
        '
        Me.txtSubeAdi.EnterMoveNextControl = True
        Me.txtSubeAdi.Location = New System.Drawing.Point(181, 91)
        Me.txtSubeAdi.MenuManager = Me.BarManager1
        Me.txtSubeAdi.Name = "txtSubeAdi"
        Me.txtSubeAdi.Size = New System.Drawing.Size(263, 20)
        Me.txtSubeAdi.TabIndex = 2
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(118, 68)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl1.TabIndex = 19
        Me.LabelControl1.Text = "Şube Kodu"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(118, 94)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl2.TabIndex = 19
        Me.LabelControl2.Text = "Şube Adı"
        '
        'txtsubekod
        '
        Me.txtsubekod.EnterMoveNextControl = True
        Me.txtsubekod.Location = New System.Drawing.Point(181, 65)
        Me.txtsubekod.MenuManager = Me.BarManager1
        Me.txtsubekod.Name = "txtsubekod"
        Me.txtsubekod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions9, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject33, SerializableAppearanceObject34, SerializableAppearanceObject35, SerializableAppearanceObject36, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtsubekod.Size = New System.Drawing.Size(263, 20)
        Me.txtsubekod.TabIndex = 1
        '
        'LabelControl33
        '
        Me.LabelControl33.Location = New System.Drawing.Point(118, 42)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New System.Drawing.Size(56, 13)
        Me.LabelControl33.TabIndex = 27
        Me.LabelControl33.Text = "Banka Kodu"
        '
        'txtbanhesbankod
        '
        Me.txtbanhesbankod.Enabled = False
        Me.txtbanhesbankod.EnterMoveNextControl = True
        Me.txtbanhesbankod.Location = New System.Drawing.Point(181, 39)
        Me.txtbanhesbankod.Name = "txtbanhesbankod"
        Me.txtbanhesbankod.Properties.AllowMouseWheel = False
        Me.txtbanhesbankod.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtbanhesbankod.Properties.Appearance.Options.UseBackColor = True
        Me.txtbanhesbankod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtbanhesbankod.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("BANKNO", "Banka Kodu", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("BANKADI", "Banka Adı")})
        Me.txtbanhesbankod.Properties.MaxLength = 40
        Me.txtbanhesbankod.Properties.NullText = ""
        Me.txtbanhesbankod.Properties.NullValuePrompt = "* Banka Kodu Seçiniz ..."
        Me.txtbanhesbankod.Size = New System.Drawing.Size(263, 20)
        Me.txtbanhesbankod.TabIndex = 0
        Me.txtbanhesbankod.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.txtbanhesbankod.ToolTipTitle = "Banka Kodu"
        '
        'durum
        '
        Me.durum.EditValue = "Yeni Kart"
        Me.durum.Enabled = False
        Me.durum.EnterMoveNextControl = True
        Me.durum.Location = New System.Drawing.Point(454, 39)
        Me.durum.Name = "durum"
        Me.durum.Properties.AllowFocused = False
        Me.durum.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.durum.Properties.Appearance.Options.UseBackColor = True
        Me.durum.Properties.LookAndFeel.SkinName = "The Bezier"
        Me.durum.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.durum.Size = New System.Drawing.Size(74, 20)
        Me.durum.TabIndex = 991001
        '
        'FrmTanimBankaSube
        '
        Me.ClientSize = New System.Drawing.Size(656, 679)
        Me.Controls.Add(Me.durum)
        Me.Controls.Add(Me.txtbanhesbankod)
        Me.Controls.Add(Me.LabelControl33)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.txtSubeAdi)
        Me.Controls.Add(Me.GroupControl4)
        Me.Controls.Add(Me.GroupControl3)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.PictureEdit1)
        Me.Controls.Add(Me.txtsubekod)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "FrmTanimBankaSube"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Banka Şube Tanım"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.txtyetkili.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtyetkili2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtyetkili3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.txtadres1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtadres2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtadres3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtpostakodu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtulke.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtil.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtilce.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttelefon1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttelefon2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttelefon3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtfaks1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtfaks2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtfaks3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txteposta1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txteposta2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txteposta3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.txtozkod1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtozkod2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtozkod3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtozkod4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtozkod5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.GroupControl4.PerformLayout()
        CType(Me.txtaciklama1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtaciklama2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtaciklama3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtaciklama4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtaciklama5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSubeAdi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsubekod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbanhesbankod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.durum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
