Partial Class FrmBankaFis
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeBakiyeSekmeleri()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmBankaFis))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.colBanKarsiDovTut.Caption = "Karşı Döviz Tutarı"
        Me.colBanKarsiDovTut.ColumnEdit = Me.n5CalcEdit
        Me.colBanKarsiDovTut.DisplayFormat.FormatString = "n4"
        Me.colBanKarsiDovTut.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBanKarsiDovTut.FieldName = "BANHARDOVTUTAR2"
        Me.colBanKarsiDovTut.Name = "colBanKarsiDovTut"
        Me.colBanKarsiDovTut.Visible = True
        Me.colBanKarsiDovTut.VisibleIndex = 25
        Me.colBanKarsiDovTut.Width = 92
        '
        'colBanKarsiDovKur
        '
        Me.colBanKarsiDovKur.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.colBanKarsiDovKur.AppearanceHeader.Options.UseForeColor = True
        Me.colBanKarsiDovKur.AppearanceHeader.Options.UseTextOptions = True
        Me.colBanKarsiDovKur.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colBanKarsiDovKur.Caption = "Karşı Döviz Kur"
        Me.colBanKarsiDovKur.ColumnEdit = Me.n5CalcEdit
        Me.colBanKarsiDovKur.DisplayFormat.FormatString = "n5"
        Me.colBanKarsiDovKur.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBanKarsiDovKur.FieldName = "BANHARDOVKUR2"
        Me.colBanKarsiDovKur.GroupFormat.FormatString = "n5"
        Me.colBanKarsiDovKur.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBanKarsiDovKur.Name = "colBanKarsiDovKur"
        Me.colBanKarsiDovKur.Width = 80
        '
        'GridBANHARTAR
        '
        Me.GridBANHARTAR.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridBANHARTAR.AppearanceHeader.Options.UseForeColor = True
        Me.GridBANHARTAR.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBANHARTAR.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBANHARTAR.Caption = "Evrak Tarihi"
        Me.GridBANHARTAR.DisplayFormat.FormatString = "d"
        Me.GridBANHARTAR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridBANHARTAR.FieldName = "BANHARTAR"
        Me.GridBANHARTAR.Name = "GridBANHARTAR"
        Me.GridBANHARTAR.Visible = True
        Me.GridBANHARTAR.VisibleIndex = 0
        Me.GridBANHARTAR.Width = 104
        '
        'GridBANHARKARBANKOD
        '
        Me.GridBANHARKARBANKOD.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridBANHARKARBANKOD.AppearanceHeader.Options.UseForeColor = True
        Me.GridBANHARKARBANKOD.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBANHARKARBANKOD.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBANHARKARBANKOD.Caption = "Virman Banka Kodu"
        Me.GridBANHARKARBANKOD.FieldName = "BANHARKARBANKOD"
        Me.GridBANHARKARBANKOD.Name = "GridBANHARKARBANKOD"
        '
        'GridBANHARKARSUBKOD
        '
        Me.GridBANHARKARSUBKOD.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridBANHARKARSUBKOD.AppearanceHeader.Options.UseForeColor = True
        Me.GridBANHARKARSUBKOD.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBANHARKARSUBKOD.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBANHARKARSUBKOD.Caption = "Virman Şube Kodu"
        Me.GridBANHARKARSUBKOD.FieldName = "BANHARKARSUBKOD"
        Me.GridBANHARKARSUBKOD.Name = "GridBANHARKARSUBKOD"
        '
        'GridHARKARHESAPNO
        '
        Me.GridHARKARHESAPNO.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridHARKARHESAPNO.AppearanceHeader.Options.UseForeColor = True
        Me.GridHARKARHESAPNO.AppearanceHeader.Options.UseTextOptions = True
        Me.GridHARKARHESAPNO.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridHARKARHESAPNO.Caption = "Virman Hesap No"
        Me.GridHARKARHESAPNO.FieldName = "BANHARKARHESAPNO"
        Me.GridHARKARHESAPNO.Name = "GridHARKARHESAPNO"
        '
        'GridBANHARKARIBANNO
        '
        Me.GridBANHARKARIBANNO.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridBANHARKARIBANNO.AppearanceHeader.Options.UseForeColor = True
        Me.GridBANHARKARIBANNO.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBANHARKARIBANNO.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBANHARKARIBANNO.Caption = "Virman İban No"
        Me.GridBANHARKARIBANNO.FieldName = "BANHARKARIBANNO"
        Me.GridBANHARKARIBANNO.Name = "GridBANHARKARIBANNO"
        '
        'GridBANHARKARFIRADRES
        '
        Me.GridBANHARKARFIRADRES.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridBANHARKARFIRADRES.AppearanceHeader.Options.UseForeColor = True
        Me.GridBANHARKARFIRADRES.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBANHARKARFIRADRES.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBANHARKARFIRADRES.Caption = "Virman Adres"
        Me.GridBANHARKARFIRADRES.FieldName = "BANHARKARFIRADRES"
        Me.GridBANHARKARFIRADRES.Name = "GridBANHARKARFIRADRES"
        '
        'GridBANHARKARFIRTEL
        '
        Me.GridBANHARKARFIRTEL.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridBANHARKARFIRTEL.AppearanceHeader.Options.UseForeColor = True
        Me.GridBANHARKARFIRTEL.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBANHARKARFIRTEL.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBANHARKARFIRTEL.Caption = "Virman Telefon"
        Me.GridBANHARKARFIRTEL.FieldName = "BANHARKARFIRTEL"
        Me.GridBANHARKARFIRTEL.Name = "GridBANHARKARFIRTEL"
        '
        'GridBANHARKARFIRVERADI
        '
        Me.GridBANHARKARFIRVERADI.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridBANHARKARFIRVERADI.AppearanceHeader.Options.UseForeColor = True
        Me.GridBANHARKARFIRVERADI.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBANHARKARFIRVERADI.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBANHARKARFIRVERADI.Caption = "Virman Vergi Daire"
        Me.GridBANHARKARFIRVERADI.FieldName = "BANHARKARFIRVERADI"
        Me.GridBANHARKARFIRVERADI.Name = "GridBANHARKARFIRVERADI"
        '
        'GridBANHARKARFIRVERNO
        '
        Me.GridBANHARKARFIRVERNO.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridBANHARKARFIRVERNO.AppearanceHeader.Options.UseForeColor = True
        Me.GridBANHARKARFIRVERNO.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBANHARKARFIRVERNO.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBANHARKARFIRVERNO.Caption = "Virman Vergi No"
        Me.GridBANHARKARFIRVERNO.FieldName = "BANHARKARFIRVERNO"
        Me.GridBANHARKARFIRVERNO.Name = "GridBANHARKARFIRVERNO"
        '
        'GridBANHARKARFIRTCNO
        '
        Me.GridBANHARKARFIRTCNO.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridBANHARKARFIRTCNO.AppearanceHeader.Options.UseForeColor = True
        Me.GridBANHARKARFIRTCNO.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBANHARKARFIRTCNO.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBANHARKARFIRTCNO.Caption = "Virman TC Kimlik No"
        Me.GridBANHARKARFIRTCNO.FieldName = "BANHARKARFIRTCNO"
        Me.GridBANHARKARFIRTCNO.Name = "GridBANHARKARFIRTCNO"
        '
        'GridBANHARKARKARTNO
        '
        Me.GridBANHARKARKARTNO.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridBANHARKARKARTNO.AppearanceHeader.Options.UseForeColor = True
        Me.GridBANHARKARKARTNO.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBANHARKARKARTNO.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBANHARKARKARTNO.Caption = "Virman Kart No"
        Me.GridBANHARKARKARTNO.FieldName = "BANHARKARKARTNO"
        Me.GridBANHARKARKARTNO.Name = "GridBANHARKARKARTNO"
        '
        'GridBANHARODEREFNO
        '
        Me.GridBANHARODEREFNO.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridBANHARODEREFNO.AppearanceHeader.Options.UseForeColor = True
        Me.GridBANHARODEREFNO.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBANHARODEREFNO.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBANHARODEREFNO.Caption = "Ödeme Ref No"
        Me.GridBANHARODEREFNO.FieldName = "BANHARODEREFNO"
        Me.GridBANHARODEREFNO.Name = "GridBANHARODEREFNO"
        '
        'GridBANHARODESIRANO
        '
        Me.GridBANHARODESIRANO.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridBANHARODESIRANO.AppearanceHeader.Options.UseForeColor = True
        Me.GridBANHARODESIRANO.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBANHARODESIRANO.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBANHARODESIRANO.Caption = "Ödeme Sıra No"
        Me.GridBANHARODESIRANO.FieldName = "BANHARODESIRANO"
        Me.GridBANHARODESIRANO.Name = "GridBANHARODESIRANO"
        '
        'colBanKarsiBanKod
        '
        Me.colBanKarsiBanKod.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.colBanKarsiBanKod.AppearanceHeader.Options.UseForeColor = True
        Me.colBanKarsiBanKod.AppearanceHeader.Options.UseTextOptions = True
        Me.colBanKarsiBanKod.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colBanKarsiBanKod.Caption = "Karşı Banka Hesap Kodu"
        Me.colBanKarsiBanKod.ColumnEdit = Me.secKarsiBanka
        Me.colBanKarsiBanKod.FieldName = "BANHARHESKARSIKOD"
        Me.colBanKarsiBanKod.Name = "colBanKarsiBanKod"
        Me.colBanKarsiBanKod.OptionsEditForm.UseEditorColRowSpan = False
        Me.colBanKarsiBanKod.OptionsEditForm.Visible = DevExpress.Utils.DefaultBoolean.[False]
        Me.colBanKarsiBanKod.Visible = True
        Me.colBanKarsiBanKod.VisibleIndex = 7
        Me.colBanKarsiBanKod.Width = 78
        '
        'secKarsiBanka
        '
        Me.secKarsiBanka.AutoHeight = False
        Me.secKarsiBanka.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.secKarsiBanka.Name = "secKarsiBanka"
        '
        'colBanKarsiBanAdi
        '
        Me.colBanKarsiBanAdi.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.colBanKarsiBanAdi.AppearanceHeader.Options.UseForeColor = True
        Me.colBanKarsiBanAdi.AppearanceHeader.Options.UseTextOptions = True
        Me.colBanKarsiBanAdi.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colBanKarsiBanAdi.Caption = "Karşı Banka Hesap Adı"
        Me.colBanKarsiBanAdi.ColumnEdit = Me.secKarsiBanka
        Me.colBanKarsiBanAdi.FieldName = "BANHARHESKARSIADI"
        Me.colBanKarsiBanAdi.Name = "colBanKarsiBanAdi"
        Me.colBanKarsiBanAdi.OptionsColumn.ShowInCustomizationForm = False
        Me.colBanKarsiBanAdi.OptionsEditForm.UseEditorColRowSpan = False
        Me.colBanKarsiBanAdi.OptionsEditForm.Visible = DevExpress.Utils.DefaultBoolean.[False]
        Me.colBanKarsiBanAdi.Visible = True
        Me.colBanKarsiBanAdi.VisibleIndex = 6
        Me.colBanKarsiBanAdi.Width = 73
        '
        'GridBANHARDISTIP
        '
        Me.GridBANHARDISTIP.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridBANHARDISTIP.AppearanceHeader.Options.UseForeColor = True
        Me.GridBANHARDISTIP.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBANHARDISTIP.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBANHARDISTIP.Caption = "Dış Tic.Dosya Tipi"
        Me.GridBANHARDISTIP.FieldName = "BANHARDISTIP"
        Me.GridBANHARDISTIP.Name = "GridBANHARDISTIP"
        Me.GridBANHARDISTIP.Width = 76
        '
        'GridBANHARDISKOD
        '
        Me.GridBANHARDISKOD.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridBANHARDISKOD.AppearanceHeader.Options.UseForeColor = True
        Me.GridBANHARDISKOD.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBANHARDISKOD.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBANHARDISKOD.Caption = "Dış Tic.Dosya Kodu"
        Me.GridBANHARDISKOD.FieldName = "BANHARDISKOD"
        Me.GridBANHARDISKOD.Name = "GridBANHARDISKOD"
        '
        'seckarsidovkod
        '
        Me.seckarsidovkod.AutoHeight = False
        Me.seckarsidovkod.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.seckarsidovkod.Name = "seckarsidovkod"
        '
        'BarLargeButtonItem1
        '
        Me.BarLargeButtonItem1.CaptionAlignment = DevExpress.XtraBars.BarItemCaptionAlignment.Right
        Me.BarLargeButtonItem1.Id = 13
        Me.BarLargeButtonItem1.ImageOptions.Image = CType(resources.GetObject("BarLargeButtonItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarLargeButtonItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarLargeButtonItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarLargeButtonItem1.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F11)
        Me.BarLargeButtonItem1.Name = "BarLargeButtonItem1"
        '
        'GroupControl3
        '
        Me.GroupControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl3.Appearance.Options.UseBackColor = True
        Me.GroupControl3.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl3.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl3.Controls.Add(Me.GridControl1)
        Me.GroupControl3.Controls.Add(Me.PanelControl1)
        Me.GroupControl3.Controls.Add(Me.StandaloneBarDockControl2)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl3.Location = New System.Drawing.Point(0, 243)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(1462, 451)
        Me.GroupControl3.TabIndex = 1
        Me.GroupControl3.Text = "Hareketler"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.XtraTabControl3)
        Me.PanelControl1.Controls.Add(Me.GroupControl1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(2, 289)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1458, 160)
        Me.PanelControl1.TabIndex = 31
        '
        'XtraTabControl3
        '
        Me.XtraTabControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl3.HeaderLocation = DevExpress.XtraTab.TabHeaderLocation.Top
        Me.XtraTabControl3.Location = New System.Drawing.Point(2, 2)
        Me.XtraTabControl3.Name = "XtraTabControl3"
        Me.XtraTabControl3.SelectedTabPage = Me.tabBankaBakiye
        Me.XtraTabControl3.Size = New System.Drawing.Size(941, 156)
        Me.XtraTabControl3.TabIndex = 26
        Me.XtraTabControl3.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabBankaBakiye, Me.tabKarsiBankaBakiye})
        '
        'tabBankaBakiye
        '
        Me.tabBankaBakiye.Controls.Add(Me.GridControl2)
        Me.tabBankaBakiye.Name = "tabBankaBakiye"
        Me.tabBankaBakiye.Size = New System.Drawing.Size(911, 154)
        Me.tabBankaBakiye.Text = "Banka"
        '
        'tabKarsiBankaBakiye
        '
        Me.tabKarsiBankaBakiye.Controls.Add(Me.GridControl4)
        Me.tabKarsiBankaBakiye.Name = "tabKarsiBankaBakiye"
        Me.tabKarsiBankaBakiye.Size = New System.Drawing.Size(911, 154)
        Me.tabKarsiBankaBakiye.Text = "K.Banka"
        '
        'GridControl4
        '
        Me.GridControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl4.Location = New System.Drawing.Point(0, 0)
        Me.GridControl4.MainView = Me.GridViewKarsiBankaBakiye
        Me.GridControl4.Name = "GridControl4"
        Me.GridControl4.Size = New System.Drawing.Size(911, 154)
        Me.GridControl4.TabIndex = 20
        Me.GridControl4.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewKarsiBankaBakiye})
        '
        'GridViewKarsiBankaBakiye
        '
        Me.GridViewKarsiBankaBakiye.Appearance.HeaderPanel.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridViewKarsiBankaBakiye.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridViewKarsiBankaBakiye.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridViewKarsiBankaBakiye.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridViewKarsiBankaBakiye.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn8, Me.GridColumn9, Me.GridColumn10, Me.GridColumn11})
        Me.GridViewKarsiBankaBakiye.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridViewKarsiBankaBakiye.GridControl = Me.GridControl4
        Me.GridViewKarsiBankaBakiye.LevelIndent = 0
        Me.GridViewKarsiBankaBakiye.Name = "GridViewKarsiBankaBakiye"
        Me.GridViewKarsiBankaBakiye.OptionsBehavior.Editable = False
        Me.GridViewKarsiBankaBakiye.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewKarsiBankaBakiye.OptionsView.ColumnAutoWidth = False
        Me.GridViewKarsiBankaBakiye.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewKarsiBankaBakiye.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewKarsiBankaBakiye.OptionsView.ShowGroupPanel = False
        Me.GridViewKarsiBankaBakiye.OptionsView.ShowIndicator = False
        Me.GridViewKarsiBankaBakiye.PreviewIndent = 0
        Me.GridViewKarsiBankaBakiye.RowHeight = 23
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Para Birimi"
        Me.GridColumn8.FieldName = "BANHESDOVKOD"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 0
        Me.GridColumn8.Width = 156
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Borç Toplamı"
        Me.GridColumn9.DisplayFormat.FormatString = "n2"
        Me.GridColumn9.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn9.FieldName = "BORC"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 1
        Me.GridColumn9.Width = 143
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Alacak Toplamı"
        Me.GridColumn10.DisplayFormat.FormatString = "n2"
        Me.GridColumn10.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn10.FieldName = "ALACAK"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 2
        Me.GridColumn10.Width = 124
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Bakiye"
        Me.GridColumn11.DisplayFormat.FormatString = "n2"
        Me.GridColumn11.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn11.FieldName = "BAKIYE"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 3
        Me.GridColumn11.Width = 146
        '
        'FrmBankaFis
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1462, 694)
        Me.Controls.Add(Me.GroupControl3)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IconOptions.Icon = CType(resources.GetObject("FrmBankaFis.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "FrmBankaFis"
        Me.Ribbon = Me.RibbonControl1
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Banka Fişi"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewBankaBakiye, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewBankaAltToplam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabFisBilgileri.ResumeLayout(False)
        Me.tabFisBilgileri.PerformLayout()
        CType(Me.txtbanfistar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbanfistar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmuhkod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmuhkod2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdurum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbanfisevrakno3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbanfisevrakno2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbanfisevrakno1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.txtbanfisozkod3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbanfisozkod2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbanfisozkod1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbanfiskarkod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbanfiskod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbanfisad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbanfiskarad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabEkBilgiler.ResumeLayout(False)
        Me.tabEkBilgiler.PerformLayout()
        CType(Me.txtbanfismasmer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbanfisisyeri.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbanfisaciklama2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbanfisaciklama1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbanfisaciklama3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabDuzenleme.ResumeLayout(False)
        Me.tabDuzenleme.PerformLayout()
        CType(Me.txtbanfisonaytar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbanfisonaytar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbanfiskontoltar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbanfiskontoltar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbanfishaztar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbanfishaztar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbanfisonayaciklama.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbanfiskontrolaciklama.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbanfishazaciklama.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbanfisonaykod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbanfiskontrolkod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbanfishazkod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabDovizBilgileri.ResumeLayout(False)
        Me.tabDovizBilgileri.PerformLayout()
        CType(Me.txtbanfisdovkur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbanfisdovtutar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbanfisdovtur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbanfisdovkod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbanfisdovtar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbanfisdovtar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabBaglantiBilgileri.ResumeLayout(False)
        CType(Me.XtraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl2.ResumeLayout(False)
        Me.tabBirinciSirket.ResumeLayout(False)
        Me.tabBirinciSirket.PerformLayout()
        CType(Me.txtfiskarsirefno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtfissevno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtfistranstar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtfistranstar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtfistransedildi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbanfiskaynak.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtfistransrefno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbanfisrefno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtfismuhrefno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtfistopcarrefno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtfistopkasrefno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewBankaFisKalemleri, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secislemcins, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.seckartipi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.seckart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.n2CalcEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secdovkod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secdovtur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.n5CalcEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secozkod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secmuhkod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secmasmer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secbanka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepOdendimi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.seckarsidovtur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secKarsiBanka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.seckarsidovkod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.XtraTabControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl3.ResumeLayout(False)
        Me.tabBankaBakiye.ResumeLayout(False)
        Me.tabKarsiBankaBakiye.ResumeLayout(False)
        CType(Me.GridControl4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewKarsiBankaBakiye, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
