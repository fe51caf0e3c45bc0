<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTanimBanka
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
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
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
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.txtaciklama1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtaciklama2 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl()
        Me.txtaciklama3 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl31 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl33 = New DevExpress.XtraEditors.LabelControl()
        Me.durum = New DevExpress.XtraEditors.TextEdit()
        Me.txtBankaKodu = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtBankaAdi = New DevExpress.XtraEditors.TextEdit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.txtaciklama1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtaciklama2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtaciklama3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.durum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBankaKodu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBankaAdi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnKaydet, Me.btnKaydetYeni, Me.btnYeni, Me.btnKapat, Me.btnSil, Me.btnOnceki, Me.btnIlk, Me.btnSonraki, Me.btnSon, Me.btnListe, Me.btnKayitBilgisi})
        Me.BarManager1.MaxItemId = 13
        '
        'Bar1
        '
        Me.Bar1.BarName = "Custom 3"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKaydet, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKaydetYeni, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYeni, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSil, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnListe, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnIlk, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnOnceki), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSonraki), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSon), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKapat, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawBorder = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.Text = "Custom 3"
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
        Me.barDockControlTop.Size = New System.Drawing.Size(570, 28)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 261)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(570, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 28)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 233)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(570, 28)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 233)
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
        Me.PictureEdit1.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PictureEdit1.Size = New System.Drawing.Size(100, 100)
        Me.PictureEdit1.TabIndex = 10
        '
        'GroupControl4
        '
        Me.GroupControl4.CaptionImageOptions.Image = My.Resources.Resources.pielabelstooltips_16x16
        Me.GroupControl4.Controls.Add(Me.txtaciklama1)
        Me.GroupControl4.Controls.Add(Me.txtaciklama2)
        Me.GroupControl4.Controls.Add(Me.LabelControl29)
        Me.GroupControl4.Controls.Add(Me.txtaciklama3)
        Me.GroupControl4.Controls.Add(Me.LabelControl30)
        Me.GroupControl4.Controls.Add(Me.LabelControl31)
        Me.GroupControl4.Location = New System.Drawing.Point(12, 140)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(546, 110)
        Me.GroupControl4.TabIndex = 2
        Me.GroupControl4.Text = "Açıklamalar"
        '
        'txtaciklama1
        '
        Me.txtaciklama1.EnterMoveNextControl = True
        Me.txtaciklama1.Location = New System.Drawing.Point(89, 30)
        Me.txtaciklama1.MenuManager = Me.BarManager1
        Me.txtaciklama1.Name = "txtaciklama1"
        Me.txtaciklama1.Size = New System.Drawing.Size(450, 20)
        Me.txtaciklama1.TabIndex = 0
        '
        'txtaciklama2
        '
        Me.txtaciklama2.EnterMoveNextControl = True
        Me.txtaciklama2.Location = New System.Drawing.Point(89, 54)
        Me.txtaciklama2.MenuManager = Me.BarManager1
        Me.txtaciklama2.Name = "txtaciklama2"
        Me.txtaciklama2.Size = New System.Drawing.Size(450, 20)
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
        Me.txtaciklama3.Location = New System.Drawing.Point(89, 78)
        Me.txtaciklama3.MenuManager = Me.BarManager1
        Me.txtaciklama3.Name = "txtaciklama3"
        Me.txtaciklama3.Size = New System.Drawing.Size(450, 20)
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
        'LabelControl31
        '
        Me.LabelControl31.Location = New System.Drawing.Point(5, 33)
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl31.TabIndex = 57
        Me.LabelControl31.Text = "Açıklama 1"
        '
        'LabelControl33
        '
        Me.LabelControl33.Location = New System.Drawing.Point(118, 42)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New System.Drawing.Size(56, 13)
        Me.LabelControl33.TabIndex = 27
        Me.LabelControl33.Text = "Banka Kodu"
        '
        'durum
        '
        Me.durum.EditValue = "Yeni Kart"
        Me.durum.Enabled = False
        Me.durum.EnterMoveNextControl = True
        Me.durum.Location = New System.Drawing.Point(364, 39)
        Me.durum.Name = "durum"
        Me.durum.Properties.AllowFocused = False
        Me.durum.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.durum.Properties.Appearance.Options.UseBackColor = True
        Me.durum.Properties.LookAndFeel.SkinName = "The Bezier"
        Me.durum.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.durum.Size = New System.Drawing.Size(74, 20)
        Me.durum.TabIndex = 991001
        '
        'txtBankaKodu
        '
        Me.txtBankaKodu.Location = New System.Drawing.Point(181, 39)
        Me.txtBankaKodu.Name = "txtBankaKodu"
        Me.txtBankaKodu.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtBankaKodu.Properties.Appearance.Options.UseBackColor = True
        Me.txtBankaKodu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtBankaKodu.Properties.MaxLength = 40
        Me.txtBankaKodu.Size = New System.Drawing.Size(177, 20)
        Me.txtBankaKodu.TabIndex = 0
        Me.txtBankaKodu.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        Me.txtBankaKodu.ToolTipTitle = "Banka Kodu"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(118, 68)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl1.TabIndex = 991007
        Me.LabelControl1.Text = "Banka Adı"
        '
        'txtBankaAdi
        '
        Me.txtBankaAdi.Location = New System.Drawing.Point(181, 65)
        Me.txtBankaAdi.Name = "txtBankaAdi"
        Me.txtBankaAdi.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtBankaAdi.Properties.Appearance.Options.UseBackColor = True
        Me.txtBankaAdi.Properties.MaxLength = 40
        Me.txtBankaAdi.Size = New System.Drawing.Size(177, 20)
        Me.txtBankaAdi.TabIndex = 1
        Me.txtBankaAdi.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        Me.txtBankaAdi.ToolTipTitle = "Banka Kodu"
        '
        'FrmTanimBanka
        '
        Me.ClientSize = New System.Drawing.Size(570, 261)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.durum)
        Me.Controls.Add(Me.LabelControl33)
        Me.Controls.Add(Me.GroupControl4)
        Me.Controls.Add(Me.PictureEdit1)
        Me.Controls.Add(Me.txtBankaKodu)
        Me.Controls.Add(Me.txtBankaAdi)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmTanimBanka"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Banka Tanım"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.GroupControl4.PerformLayout()
        CType(Me.txtaciklama1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtaciklama2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtaciklama3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.durum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBankaKodu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBankaAdi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents btnKaydet As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnKaydetYeni As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnYeni As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnKapat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents txtaciklama1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtaciklama2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl29 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtaciklama3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl31 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl33 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents durum As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnSil As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnIlk As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnOnceki As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSonraki As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSon As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnListe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnKayitBilgisi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents txtBankaKodu As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents txtBankaAdi As DevExpress.XtraEditors.TextEdit
End Class
