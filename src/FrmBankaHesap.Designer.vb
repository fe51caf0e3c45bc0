<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmBankaHesap
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.btnKaydet = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYeni = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSil = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.durum = New DevExpress.XtraEditors.TextEdit()
        Me.txtbanheskod = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtbanhesadi = New DevExpress.XtraEditors.TextEdit()
        Me.txtbanhesbankod = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtbanhessubkod = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtbanheshesaptip = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtbanhesdovkod = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtbanhesmuhkod = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtbanhescalflag = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.lblozkod1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtbanhesozkod1 = New DevExpress.XtraEditors.ButtonEdit()
        Me.lblozkod2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtbanhesozkod2 = New DevExpress.XtraEditors.ButtonEdit()
        Me.lblozkod3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtbanhesozkod3 = New DevExpress.XtraEditors.ButtonEdit()
        Me.lblozkod4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtbanhesozkod4 = New DevExpress.XtraEditors.ButtonEdit()
        Me.lblozkod5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtbanhesozkod5 = New DevExpress.XtraEditors.ButtonEdit()
        Me.lblaciklama1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtbanhesacik1 = New DevExpress.XtraEditors.TextEdit()
        Me.lblaciklama2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtbanhesacik2 = New DevExpress.XtraEditors.TextEdit()
        Me.lblaciklama3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtbanhesacik3 = New DevExpress.XtraEditors.TextEdit()
        Me.lblaciklama4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtbanhesacik4 = New DevExpress.XtraEditors.TextEdit()
        Me.lblaciklama5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtbanhesacik5 = New DevExpress.XtraEditors.TextEdit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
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
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnKaydet, Me.btnYeni, Me.btnSil, Me.btnKapat})
        Me.BarManager1.MainMenu = Me.Bar2
        Me.BarManager1.MaxItemId = 4
        '
        'Bar2
        '
        Me.Bar2.BarName = "Main menu"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKaydet, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYeni, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSil, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKapat, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu)})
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
        'btnYeni
        '
        Me.btnYeni.Caption = "Yeni"
        Me.btnYeni.Id = 1
        Me.btnYeni.ImageOptions.Image = My.Resources.Resources.additem_16x166
        Me.btnYeni.ImageOptions.LargeImage = My.Resources.Resources.additem_32x326
        Me.btnYeni.Name = "btnYeni"
        '
        'btnSil
        '
        Me.btnSil.Caption = "Sil"
        Me.btnSil.Id = 2
        Me.btnSil.ImageOptions.Image = My.Resources.Resources.deletelist_16x16
        Me.btnSil.ImageOptions.LargeImage = My.Resources.Resources.deletelist_32x32
        Me.btnSil.Name = "btnSil"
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
        Me.barDockControlTop.Size = New System.Drawing.Size(600, 28)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 464)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(600, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 28)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 436)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(600, 28)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 436)
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.LabelControl4)
        Me.GroupControl1.Controls.Add(Me.LabelControl5)
        Me.GroupControl1.Controls.Add(Me.LabelControl6)
        Me.GroupControl1.Controls.Add(Me.LabelControl7)
        Me.GroupControl1.Controls.Add(Me.LabelControl8)
        Me.GroupControl1.Controls.Add(Me.txtbanheskod)
        Me.GroupControl1.Controls.Add(Me.durum)
        Me.GroupControl1.Controls.Add(Me.txtbanhesadi)
        Me.GroupControl1.Controls.Add(Me.txtbanhesbankod)
        Me.GroupControl1.Controls.Add(Me.txtbanhessubkod)
        Me.GroupControl1.Controls.Add(Me.txtbanheshesaptip)
        Me.GroupControl1.Controls.Add(Me.txtbanhesdovkod)
        Me.GroupControl1.Controls.Add(Me.txtbanhesmuhkod)
        Me.GroupControl1.Controls.Add(Me.txtbanhescalflag)
        Me.GroupControl1.Location = New System.Drawing.Point(12, 34)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(576, 244)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Hesap Bilgileri"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(10, 35)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(110, 13)
        Me.LabelControl1.TabIndex = 21
        Me.LabelControl1.Text = "Hesap Kodu"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(10, 61)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(110, 13)
        Me.LabelControl2.TabIndex = 22
        Me.LabelControl2.Text = "Hesap Adı"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(10, 87)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(110, 13)
        Me.LabelControl3.TabIndex = 23
        Me.LabelControl3.Text = "Banka"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(10, 113)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(110, 13)
        Me.LabelControl4.TabIndex = 24
        Me.LabelControl4.Text = "Şube"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(10, 139)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(110, 13)
        Me.LabelControl5.TabIndex = 25
        Me.LabelControl5.Text = "Hesap Tipi"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(10, 165)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(110, 13)
        Me.LabelControl6.TabIndex = 26
        Me.LabelControl6.Text = "Döviz Kodu"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(10, 191)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(110, 13)
        Me.LabelControl7.TabIndex = 27
        Me.LabelControl7.Text = "Muhasebe Kodu"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(10, 217)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(110, 13)
        Me.LabelControl8.TabIndex = 28
        Me.LabelControl8.Text = "Çalışma Durumu"
        '
        'txtbanheskod
        '
        Me.txtbanheskod.EnterMoveNextControl = True
        Me.txtbanheskod.Location = New System.Drawing.Point(130, 32)
        Me.txtbanheskod.Name = "txtbanheskod"
        Me.txtbanheskod.Properties.MaxLength = 40
        Me.txtbanheskod.Properties.NullValuePrompt = "* Banka Hesap Kodu Giriniz ..."
        Me.txtbanheskod.Size = New System.Drawing.Size(250, 20)
        Me.txtbanheskod.TabIndex = 0
        Me.txtbanheskod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        '
        'durum
        '
        Me.durum.EditValue = "Yeni Kart"
        Me.durum.Enabled = False
        Me.durum.Location = New System.Drawing.Point(390, 32)
        Me.durum.Name = "durum"
        Me.durum.Properties.AllowFocused = False
        Me.durum.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.durum.Properties.Appearance.Options.UseBackColor = True
        Me.durum.Size = New System.Drawing.Size(176, 20)
        Me.durum.TabIndex = 30
        '
        'txtbanhesadi
        '
        Me.txtbanhesadi.EnterMoveNextControl = True
        Me.txtbanhesadi.Location = New System.Drawing.Point(130, 58)
        Me.txtbanhesadi.Name = "txtbanhesadi"
        Me.txtbanhesadi.Properties.MaxLength = 80
        Me.txtbanhesadi.Properties.NullValuePrompt = "* Banka Hesap Adı Giriniz ..."
        Me.txtbanhesadi.Size = New System.Drawing.Size(436, 20)
        Me.txtbanhesadi.TabIndex = 1
        '
        'txtbanhesbankod
        '
        Me.txtbanhesbankod.EnterMoveNextControl = True
        Me.txtbanhesbankod.Location = New System.Drawing.Point(130, 84)
        Me.txtbanhesbankod.Name = "txtbanhesbankod"
        Me.txtbanhesbankod.Properties.NullValuePrompt = "Banka Seçiniz ..."
        Me.txtbanhesbankod.Size = New System.Drawing.Size(436, 20)
        Me.txtbanhesbankod.TabIndex = 2
        Me.txtbanhesbankod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtbanhesbankod.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("BANKNO", "Banka Kodu"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("BANKADI", "Banka Adı")})
        Me.txtbanhesbankod.Properties.NullText = ""
        '
        'txtbanhessubkod
        '
        Me.txtbanhessubkod.EnterMoveNextControl = True
        Me.txtbanhessubkod.Location = New System.Drawing.Point(130, 110)
        Me.txtbanhessubkod.Name = "txtbanhessubkod"
        Me.txtbanhessubkod.Properties.NullValuePrompt = "Şube Seçiniz ..."
        Me.txtbanhessubkod.Size = New System.Drawing.Size(436, 20)
        Me.txtbanhessubkod.TabIndex = 3
        Me.txtbanhessubkod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtbanhessubkod.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("BANSUBNO", "Şube Kodu"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("BANSUBADI", "Şube Adı")})
        Me.txtbanhessubkod.Properties.NullText = ""
        '
        'txtbanheshesaptip
        '
        Me.txtbanheshesaptip.EnterMoveNextControl = True
        Me.txtbanheshesaptip.Location = New System.Drawing.Point(130, 136)
        Me.txtbanheshesaptip.Name = "txtbanheshesaptip"
        Me.txtbanheshesaptip.Size = New System.Drawing.Size(250, 20)
        Me.txtbanheshesaptip.TabIndex = 4
        Me.txtbanheshesaptip.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        '
        'txtbanhesdovkod
        '
        Me.txtbanhesdovkod.EnterMoveNextControl = True
        Me.txtbanhesdovkod.Location = New System.Drawing.Point(130, 162)
        Me.txtbanhesdovkod.Name = "txtbanhesdovkod"
        Me.txtbanhesdovkod.Size = New System.Drawing.Size(250, 20)
        Me.txtbanhesdovkod.TabIndex = 5
        Me.txtbanhesdovkod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        '
        'txtbanhesmuhkod
        '
        Me.txtbanhesmuhkod.EnterMoveNextControl = True
        Me.txtbanhesmuhkod.Location = New System.Drawing.Point(130, 188)
        Me.txtbanhesmuhkod.Name = "txtbanhesmuhkod"
        Me.txtbanhesmuhkod.Size = New System.Drawing.Size(250, 20)
        Me.txtbanhesmuhkod.TabIndex = 6
        Me.txtbanhesmuhkod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        '
        'txtbanhescalflag
        '
        Me.txtbanhescalflag.EnterMoveNextControl = True
        Me.txtbanhescalflag.Location = New System.Drawing.Point(130, 214)
        Me.txtbanhescalflag.Name = "txtbanhescalflag"
        Me.txtbanhescalflag.Size = New System.Drawing.Size(250, 20)
        Me.txtbanhescalflag.TabIndex = 7
        Me.txtbanhescalflag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtbanhescalflag.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ID", "Kod"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("NAME", "Çalışma Durumu")})
        Me.txtbanhescalflag.Properties.NullText = ""
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.lblozkod1)
        Me.GroupControl2.Controls.Add(Me.txtbanhesozkod1)
        Me.GroupControl2.Controls.Add(Me.lblozkod2)
        Me.GroupControl2.Controls.Add(Me.txtbanhesozkod2)
        Me.GroupControl2.Controls.Add(Me.lblozkod3)
        Me.GroupControl2.Controls.Add(Me.txtbanhesozkod3)
        Me.GroupControl2.Controls.Add(Me.lblozkod4)
        Me.GroupControl2.Controls.Add(Me.txtbanhesozkod4)
        Me.GroupControl2.Controls.Add(Me.lblozkod5)
        Me.GroupControl2.Controls.Add(Me.txtbanhesozkod5)
        Me.GroupControl2.Location = New System.Drawing.Point(12, 286)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(284, 166)
        Me.GroupControl2.TabIndex = 1
        Me.GroupControl2.Text = "Özel Kodlar"
        '
        'lblozkod1
        '
        Me.lblozkod1.Location = New System.Drawing.Point(8, 35)
        Me.lblozkod1.Name = "lblozkod1"
        Me.lblozkod1.Size = New System.Drawing.Size(84, 13)
        Me.lblozkod1.TabIndex = 21
        Me.lblozkod1.Text = "Özel Kod 1"
        '
        'txtbanhesozkod1
        '
        Me.txtbanhesozkod1.EnterMoveNextControl = True
        Me.txtbanhesozkod1.Location = New System.Drawing.Point(100, 32)
        Me.txtbanhesozkod1.Name = "txtbanhesozkod1"
        Me.txtbanhesozkod1.Properties.MaxLength = 10
        Me.txtbanhesozkod1.Size = New System.Drawing.Size(176, 20)
        Me.txtbanhesozkod1.TabIndex = 0
        Me.txtbanhesozkod1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.txtbanhesozkod1.Tag = "1"
        '
        'lblozkod2
        '
        Me.lblozkod2.Location = New System.Drawing.Point(8, 61)
        Me.lblozkod2.Name = "lblozkod2"
        Me.lblozkod2.Size = New System.Drawing.Size(84, 13)
        Me.lblozkod2.TabIndex = 22
        Me.lblozkod2.Text = "Özel Kod 2"
        '
        'txtbanhesozkod2
        '
        Me.txtbanhesozkod2.EnterMoveNextControl = True
        Me.txtbanhesozkod2.Location = New System.Drawing.Point(100, 58)
        Me.txtbanhesozkod2.Name = "txtbanhesozkod2"
        Me.txtbanhesozkod2.Properties.MaxLength = 10
        Me.txtbanhesozkod2.Size = New System.Drawing.Size(176, 20)
        Me.txtbanhesozkod2.TabIndex = 1
        Me.txtbanhesozkod2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.txtbanhesozkod2.Tag = "2"
        '
        'lblozkod3
        '
        Me.lblozkod3.Location = New System.Drawing.Point(8, 87)
        Me.lblozkod3.Name = "lblozkod3"
        Me.lblozkod3.Size = New System.Drawing.Size(84, 13)
        Me.lblozkod3.TabIndex = 23
        Me.lblozkod3.Text = "Özel Kod 3"
        '
        'txtbanhesozkod3
        '
        Me.txtbanhesozkod3.EnterMoveNextControl = True
        Me.txtbanhesozkod3.Location = New System.Drawing.Point(100, 84)
        Me.txtbanhesozkod3.Name = "txtbanhesozkod3"
        Me.txtbanhesozkod3.Properties.MaxLength = 10
        Me.txtbanhesozkod3.Size = New System.Drawing.Size(176, 20)
        Me.txtbanhesozkod3.TabIndex = 2
        Me.txtbanhesozkod3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.txtbanhesozkod3.Tag = "3"
        '
        'lblozkod4
        '
        Me.lblozkod4.Location = New System.Drawing.Point(8, 113)
        Me.lblozkod4.Name = "lblozkod4"
        Me.lblozkod4.Size = New System.Drawing.Size(84, 13)
        Me.lblozkod4.TabIndex = 24
        Me.lblozkod4.Text = "Özel Kod 4"
        '
        'txtbanhesozkod4
        '
        Me.txtbanhesozkod4.EnterMoveNextControl = True
        Me.txtbanhesozkod4.Location = New System.Drawing.Point(100, 110)
        Me.txtbanhesozkod4.Name = "txtbanhesozkod4"
        Me.txtbanhesozkod4.Properties.MaxLength = 10
        Me.txtbanhesozkod4.Size = New System.Drawing.Size(176, 20)
        Me.txtbanhesozkod4.TabIndex = 3
        Me.txtbanhesozkod4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.txtbanhesozkod4.Tag = "4"
        '
        'lblozkod5
        '
        Me.lblozkod5.Location = New System.Drawing.Point(8, 139)
        Me.lblozkod5.Name = "lblozkod5"
        Me.lblozkod5.Size = New System.Drawing.Size(84, 13)
        Me.lblozkod5.TabIndex = 25
        Me.lblozkod5.Text = "Özel Kod 5"
        '
        'txtbanhesozkod5
        '
        Me.txtbanhesozkod5.EnterMoveNextControl = True
        Me.txtbanhesozkod5.Location = New System.Drawing.Point(100, 136)
        Me.txtbanhesozkod5.Name = "txtbanhesozkod5"
        Me.txtbanhesozkod5.Properties.MaxLength = 10
        Me.txtbanhesozkod5.Size = New System.Drawing.Size(176, 20)
        Me.txtbanhesozkod5.TabIndex = 4
        Me.txtbanhesozkod5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.txtbanhesozkod5.Tag = "5"
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.lblaciklama1)
        Me.GroupControl3.Controls.Add(Me.txtbanhesacik1)
        Me.GroupControl3.Controls.Add(Me.lblaciklama2)
        Me.GroupControl3.Controls.Add(Me.txtbanhesacik2)
        Me.GroupControl3.Controls.Add(Me.lblaciklama3)
        Me.GroupControl3.Controls.Add(Me.txtbanhesacik3)
        Me.GroupControl3.Controls.Add(Me.lblaciklama4)
        Me.GroupControl3.Controls.Add(Me.txtbanhesacik4)
        Me.GroupControl3.Controls.Add(Me.lblaciklama5)
        Me.GroupControl3.Controls.Add(Me.txtbanhesacik5)
        Me.GroupControl3.Location = New System.Drawing.Point(304, 286)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(284, 166)
        Me.GroupControl3.TabIndex = 2
        Me.GroupControl3.Text = "Açıklamalar"
        '
        'lblaciklama1
        '
        Me.lblaciklama1.Location = New System.Drawing.Point(8, 35)
        Me.lblaciklama1.Name = "lblaciklama1"
        Me.lblaciklama1.Size = New System.Drawing.Size(84, 13)
        Me.lblaciklama1.TabIndex = 21
        Me.lblaciklama1.Text = "Açıklama 1"
        '
        'txtbanhesacik1
        '
        Me.txtbanhesacik1.EnterMoveNextControl = True
        Me.txtbanhesacik1.Location = New System.Drawing.Point(100, 32)
        Me.txtbanhesacik1.Name = "txtbanhesacik1"
        Me.txtbanhesacik1.Size = New System.Drawing.Size(176, 20)
        Me.txtbanhesacik1.TabIndex = 0
        '
        'lblaciklama2
        '
        Me.lblaciklama2.Location = New System.Drawing.Point(8, 61)
        Me.lblaciklama2.Name = "lblaciklama2"
        Me.lblaciklama2.Size = New System.Drawing.Size(84, 13)
        Me.lblaciklama2.TabIndex = 22
        Me.lblaciklama2.Text = "Açıklama 2"
        '
        'txtbanhesacik2
        '
        Me.txtbanhesacik2.EnterMoveNextControl = True
        Me.txtbanhesacik2.Location = New System.Drawing.Point(100, 58)
        Me.txtbanhesacik2.Name = "txtbanhesacik2"
        Me.txtbanhesacik2.Size = New System.Drawing.Size(176, 20)
        Me.txtbanhesacik2.TabIndex = 1
        '
        'lblaciklama3
        '
        Me.lblaciklama3.Location = New System.Drawing.Point(8, 87)
        Me.lblaciklama3.Name = "lblaciklama3"
        Me.lblaciklama3.Size = New System.Drawing.Size(84, 13)
        Me.lblaciklama3.TabIndex = 23
        Me.lblaciklama3.Text = "Açıklama 3"
        '
        'txtbanhesacik3
        '
        Me.txtbanhesacik3.EnterMoveNextControl = True
        Me.txtbanhesacik3.Location = New System.Drawing.Point(100, 84)
        Me.txtbanhesacik3.Name = "txtbanhesacik3"
        Me.txtbanhesacik3.Size = New System.Drawing.Size(176, 20)
        Me.txtbanhesacik3.TabIndex = 2
        '
        'lblaciklama4
        '
        Me.lblaciklama4.Location = New System.Drawing.Point(8, 113)
        Me.lblaciklama4.Name = "lblaciklama4"
        Me.lblaciklama4.Size = New System.Drawing.Size(84, 13)
        Me.lblaciklama4.TabIndex = 24
        Me.lblaciklama4.Text = "Açıklama 4"
        '
        'txtbanhesacik4
        '
        Me.txtbanhesacik4.EnterMoveNextControl = True
        Me.txtbanhesacik4.Location = New System.Drawing.Point(100, 110)
        Me.txtbanhesacik4.Name = "txtbanhesacik4"
        Me.txtbanhesacik4.Size = New System.Drawing.Size(176, 20)
        Me.txtbanhesacik4.TabIndex = 3
        '
        'lblaciklama5
        '
        Me.lblaciklama5.Location = New System.Drawing.Point(8, 139)
        Me.lblaciklama5.Name = "lblaciklama5"
        Me.lblaciklama5.Size = New System.Drawing.Size(84, 13)
        Me.lblaciklama5.TabIndex = 25
        Me.lblaciklama5.Text = "Açıklama 5"
        '
        'txtbanhesacik5
        '
        Me.txtbanhesacik5.EnterMoveNextControl = True
        Me.txtbanhesacik5.Location = New System.Drawing.Point(100, 136)
        Me.txtbanhesacik5.Name = "txtbanhesacik5"
        Me.txtbanhesacik5.Size = New System.Drawing.Size(176, 20)
        Me.txtbanhesacik5.TabIndex = 4
        '
        'FrmBankaHesap
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 464)
        Me.Controls.Add(Me.GroupControl3)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FrmBankaHesap"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Banka Hesap Kartı"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents btnKaydet As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnYeni As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSil As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnKapat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents durum As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtbanheskod As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtbanhesadi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtbanhesbankod As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents txtbanhessubkod As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents txtbanheshesaptip As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtbanhesdovkod As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtbanhesmuhkod As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtbanhescalflag As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblozkod1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtbanhesozkod1 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents lblozkod2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtbanhesozkod2 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents lblozkod3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtbanhesozkod3 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents lblozkod4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtbanhesozkod4 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents lblozkod5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtbanhesozkod5 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents lblaciklama1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtbanhesacik1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblaciklama2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtbanhesacik2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblaciklama3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtbanhesacik3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblaciklama4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtbanhesacik4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblaciklama5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtbanhesacik5 As DevExpress.XtraEditors.TextEdit
End Class
