Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraTreeList
Partial Public Class FrmBankaFis
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Private Sub InitializeKalemIzgarasi()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Me.LabelControl32.TabIndex = 16
        Me.LabelControl32.Text = "Toplu Cari Fiş Ref. No"
        '
        'txtfismuhrefno
        '
        Me.txtfismuhrefno.Location = New System.Drawing.Point(417, 12)
        Me.txtfismuhrefno.Name = "txtfismuhrefno"
        Me.txtfismuhrefno.Properties.Appearance.Options.UseTextOptions = True
        Me.txtfismuhrefno.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtfismuhrefno.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtfismuhrefno.Properties.ReadOnly = True
        Me.txtfismuhrefno.Size = New System.Drawing.Size(170, 20)
        Me.txtfismuhrefno.TabIndex = 18
        '
        'LabelControl31
        '
        Me.LabelControl31.Location = New System.Drawing.Point(302, 67)
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Size = New System.Drawing.Size(108, 13)
        Me.LabelControl31.TabIndex = 17
        Me.LabelControl31.Text = "Toplu Kasa Fiş Ref. No"
        '
        'txtfistopcarrefno
        '
        Me.txtfistopcarrefno.Location = New System.Drawing.Point(417, 38)
        Me.txtfistopcarrefno.Name = "txtfistopcarrefno"
        Me.txtfistopcarrefno.Properties.Appearance.Options.UseTextOptions = True
        Me.txtfistopcarrefno.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtfistopcarrefno.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, True, False, New DevExpress.XtraEditors.Controls.EditorButtonImageOptions(), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), New DevExpress.Utils.SerializableAppearanceObject(), New DevExpress.Utils.SerializableAppearanceObject(), New DevExpress.Utils.SerializableAppearanceObject(), New DevExpress.Utils.SerializableAppearanceObject(), "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtfistopcarrefno.Properties.ReadOnly = True
        Me.txtfistopcarrefno.Size = New System.Drawing.Size(170, 20)
        Me.txtfistopcarrefno.TabIndex = 19
        '
        'txtfistopkasrefno
        '
        Me.txtfistopkasrefno.Location = New System.Drawing.Point(417, 64)
        Me.txtfistopkasrefno.Name = "txtfistopkasrefno"
        Me.txtfistopkasrefno.Properties.Appearance.Options.UseTextOptions = True
        Me.txtfistopkasrefno.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtfistopkasrefno.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, True, False, New DevExpress.XtraEditors.Controls.EditorButtonImageOptions(), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), New DevExpress.Utils.SerializableAppearanceObject(), New DevExpress.Utils.SerializableAppearanceObject(), New DevExpress.Utils.SerializableAppearanceObject(), New DevExpress.Utils.SerializableAppearanceObject(), "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtfistopkasrefno.Properties.ReadOnly = True
        Me.txtfistopkasrefno.Size = New System.Drawing.Size(170, 20)
        Me.txtfistopkasrefno.TabIndex = 20
        '
        'GridControl1
        '
        Me.GridControl1.AllowRestoreSelectionAndFocusedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(2, 54)
        Me.GridControl1.MainView = Me.GridViewBankaFisKalemleri
        Me.GridControl1.MenuManager = Me.BarManager1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secislemcins, Me.seckartipi, Me.seckart, Me.secozkod, Me.secdovkod, Me.secdovtur, Me.seckarsidovkod, Me.seckarsidovtur, Me.secmasmer, Me.secmuhkod, Me.secbanka, Me.secKarsiBanka, Me.RepOdendimi, Me.n2CalcEdit, Me.n5CalcEdit})
        Me.GridControl1.Size = New System.Drawing.Size(1458, 235)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewBankaFisKalemleri})
        '
        'GridViewBankaFisKalemleri
        '
        Me.GridViewBankaFisKalemleri.Appearance.OddRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridViewBankaFisKalemleri.Appearance.OddRow.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridViewBankaFisKalemleri.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridBANHARISTIPNO, Me.colBANHARKARTIP, Me.colBANHARKARKOD, Me.colBANHARKARUNVAN, Me.GridBANHAREVRAKNO, Me.GridBANHARACIKLAMA, Me.GridBANHARBORC, Me.GridBANHARALACAK, Me.GridBANHARDOVKOD, Me.GridBANHARDOVTUR, Me.GridBANHARDOVTUTAR, Me.GridBANHARVALORTAR, Me.GridBANHARVADETAR, Me.GridBANHAROZKOD, Me.GridBANHARKARMUHKOD, Me.GridBANHARMUHADI, Me.GridBANHARACIKLAMA1, Me.GridBANHARACIKLAMA2, Me.GridBANHARACIKLAMA3, Me.GridBANHARMASMER, Me.GridBANHARMASYUZ, Me.GridBANHARMASTUT, Me.GridBANHARMASMUHKOD, Me.GridBANHARSTPYUZ, Me.GridBANHARSTPTUT, Me.GridBANHARSTPMUHKOD, Me.GridBANHARFONYUZ, Me.GridBANHARFONTUT, Me.GridBANHARFONMUHKOD, Me.colBanHarBanKod, Me.colBanHarBanAd, Me.GridBANHARODENDI, Me.GridBANHARDOVKUR, Me.colBanKarsiDovKod, Me.colBanKarsiDovTur, Me.colBanKarsiDovTut, Me.colBanKarsiDovKur, Me.GridBANHARTAR, Me.GridBANHARKARBANKOD, Me.GridBANHARKARSUBKOD, Me.GridHARKARHESAPNO, Me.GridBANHARKARIBANNO, Me.GridBANHARKARFIRADRES, Me.GridBANHARKARFIRTEL, Me.GridBANHARKARFIRVERADI, Me.GridBANHARKARFIRVERNO, Me.GridBANHARKARFIRTCNO, Me.GridBANHARKARKARTNO, Me.GridBANHARODEREFNO, Me.GridBANHARODESIRANO, Me.colBanKarsiBanKod, Me.colBanKarsiBanAdi, Me.GridBANHARDISTIP, Me.GridBANHARDISKOD})
        Me.GridViewBankaFisKalemleri.GridControl = Me.GridControl1
        Me.GridViewBankaFisKalemleri.Name = "GridViewBankaFisKalemleri"
        '
        'GridBANHARISTIPNO
        '
        Me.GridBANHARISTIPNO.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridBANHARISTIPNO.AppearanceHeader.Options.UseForeColor = True
        Me.GridBANHARISTIPNO.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBANHARISTIPNO.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBANHARISTIPNO.Caption = "İşlem Cinsi"
        Me.GridBANHARISTIPNO.ColumnEdit = Me.secislemcins
        Me.GridBANHARISTIPNO.FieldName = "BANHARISTIPNO"
        Me.GridBANHARISTIPNO.Name = "GridBANHARISTIPNO"
        Me.GridBANHARISTIPNO.Visible = True
        Me.GridBANHARISTIPNO.VisibleIndex = 1
        Me.GridBANHARISTIPNO.Width = 117
        '
        'secislemcins
        '
        Me.secislemcins.AutoHeight = False
        Me.secislemcins.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, New DevExpress.XtraEditors.Controls.EditorButtonImageOptions(), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), New DevExpress.Utils.SerializableAppearanceObject(), New DevExpress.Utils.SerializableAppearanceObject(), New DevExpress.Utils.SerializableAppearanceObject(), New DevExpress.Utils.SerializableAppearanceObject(), "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.secislemcins.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ISLEMKOD", "İşlem Tipi"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ISLEMNO", "İşlem Tipi", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.secislemcins.Name = "secislemcins"
        Me.secislemcins.NullText = ""
        '
        'colBANHARKARTIP
        '
        Me.colBANHARKARTIP.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.colBANHARKARTIP.AppearanceHeader.Options.UseForeColor = True
        Me.colBANHARKARTIP.AppearanceHeader.Options.UseTextOptions = True
        Me.colBANHARKARTIP.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colBANHARKARTIP.Caption = "Kart Tipi"
        Me.colBANHARKARTIP.ColumnEdit = Me.seckartipi
        Me.colBANHARKARTIP.FieldName = "BANHARKARTIP"
        Me.colBANHARKARTIP.Name = "colBANHARKARTIP"
        Me.colBANHARKARTIP.Visible = True
        Me.colBANHARKARTIP.VisibleIndex = 2
        Me.colBANHARKARTIP.Width = 40
        '
        'seckartipi
        '
        Me.seckartipi.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, New DevExpress.XtraEditors.Controls.EditorButtonImageOptions(), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), New DevExpress.Utils.SerializableAppearanceObject(), New DevExpress.Utils.SerializableAppearanceObject(), New DevExpress.Utils.SerializableAppearanceObject(), New DevExpress.Utils.SerializableAppearanceObject(), "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.seckartipi.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "No", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[True]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("name", "Kart Tipi")})
        Me.seckartipi.Name = "seckartipi"
        Me.seckartipi.NullText = ""
        '
        'colBANHARKARKOD
        '
        Me.colBANHARKARKOD.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.colBANHARKARKOD.AppearanceHeader.Options.UseForeColor = True
        Me.colBANHARKARKOD.AppearanceHeader.Options.UseTextOptions = True
        Me.colBANHARKARKOD.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colBANHARKARKOD.Caption = "Kart Kodu"
        Me.colBANHARKARKOD.ColumnEdit = Me.seckart
        Me.colBANHARKARKOD.FieldName = "BANHARKARKOD"
        Me.colBANHARKARKOD.Name = "colBANHARKARKOD"
        Me.colBANHARKARKOD.Visible = True
        Me.colBANHARKARKOD.VisibleIndex = 8
        Me.colBANHARKARKOD.Width = 57
        '
        'seckart
        '
        Me.seckart.AutoHeight = False
        Me.seckart.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Redo, "", -1, True, True, False, New DevExpress.XtraEditors.Controls.EditorButtonImageOptions(), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), New DevExpress.Utils.SerializableAppearanceObject(), New DevExpress.Utils.SerializableAppearanceObject(), New DevExpress.Utils.SerializableAppearanceObject(), New DevExpress.Utils.SerializableAppearanceObject(), "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.seckart.Name = "seckart"
        '
        'colBANHARKARUNVAN
        '
        Me.colBANHARKARUNVAN.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.colBANHARKARUNVAN.AppearanceHeader.Options.UseForeColor = True
        Me.colBANHARKARUNVAN.AppearanceHeader.Options.UseTextOptions = True
        Me.colBANHARKARUNVAN.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colBANHARKARUNVAN.Caption = "Kart Adı"
        Me.colBANHARKARUNVAN.ColumnEdit = Me.seckart
        Me.colBANHARKARUNVAN.FieldName = "BANHARKARUNVAN"
        Me.colBANHARKARUNVAN.Name = "colBANHARKARUNVAN"
        Me.colBANHARKARUNVAN.Visible = True
        Me.colBANHARKARUNVAN.VisibleIndex = 9
        Me.colBANHARKARUNVAN.Width = 72
        '
        'GridBANHAREVRAKNO
        '
        Me.GridBANHAREVRAKNO.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridBANHAREVRAKNO.AppearanceHeader.Options.UseForeColor = True
        Me.GridBANHAREVRAKNO.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBANHAREVRAKNO.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBANHAREVRAKNO.Caption = "Evrak No"
        Me.GridBANHAREVRAKNO.FieldName = "BANHAREVRAKNO"
        Me.GridBANHAREVRAKNO.Name = "GridBANHAREVRAKNO"
        Me.GridBANHAREVRAKNO.Visible = True
        Me.GridBANHAREVRAKNO.VisibleIndex = 3
        Me.GridBANHAREVRAKNO.Width = 47
        '
        'GridBANHARACIKLAMA
        '
        Me.GridBANHARACIKLAMA.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridBANHARACIKLAMA.AppearanceHeader.Options.UseForeColor = True
        Me.GridBANHARACIKLAMA.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBANHARACIKLAMA.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBANHARACIKLAMA.Caption = "Açıklama"
        Me.GridBANHARACIKLAMA.FieldName = "BANHARACIKLAMA"
        Me.GridBANHARACIKLAMA.Name = "GridBANHARACIKLAMA"
        Me.GridBANHARACIKLAMA.Visible = True
        Me.GridBANHARACIKLAMA.VisibleIndex = 10
        Me.GridBANHARACIKLAMA.Width = 47
        '
        'GridBANHARBORC
        '
        Me.GridBANHARBORC.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridBANHARBORC.AppearanceHeader.Options.UseForeColor = True
        Me.GridBANHARBORC.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBANHARBORC.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBANHARBORC.Caption = "Borç Tutarı"
        Me.GridBANHARBORC.ColumnEdit = Me.n2CalcEdit
        Me.GridBANHARBORC.DisplayFormat.FormatString = "n2"
        Me.GridBANHARBORC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridBANHARBORC.FieldName = "BANHARBORC"
        Me.GridBANHARBORC.GroupFormat.FormatString = "n2"
        Me.GridBANHARBORC.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridBANHARBORC.Name = "GridBANHARBORC"
        Me.GridBANHARBORC.Visible = True
        Me.GridBANHARBORC.VisibleIndex = 11
        Me.GridBANHARBORC.Width = 51
        '
        'n2CalcEdit
        '
        Me.n2CalcEdit.AutoHeight = False
        EditorButtonImageOptions1.Image = My.Resources.calculatenow_16x16
        Me.n2CalcEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), New DevExpress.Utils.SerializableAppearanceObject(), New DevExpress.Utils.SerializableAppearanceObject(), New DevExpress.Utils.SerializableAppearanceObject(), New DevExpress.Utils.SerializableAppearanceObject(), "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.n2CalcEdit.DisplayFormat.FormatString = "n2"
        Me.n2CalcEdit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.n2CalcEdit.EditFormat.FormatString = "n2"
        Me.n2CalcEdit.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.n2CalcEdit.MaskSettings.Set("mask", "n2")
        Me.n2CalcEdit.Name = "n2CalcEdit"
        Me.n2CalcEdit.UseMaskAsDisplayFormat = True
        '
        'GridBANHARALACAK
        '
        Me.GridBANHARALACAK.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridBANHARALACAK.AppearanceHeader.Options.UseForeColor = True
        Me.GridBANHARALACAK.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBANHARALACAK.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBANHARALACAK.Caption = "Alacak Tutarı"
        Me.GridBANHARALACAK.ColumnEdit = Me.n2CalcEdit
        Me.GridBANHARALACAK.DisplayFormat.FormatString = "n2"
        Me.GridBANHARALACAK.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridBANHARALACAK.FieldName = "BANHARALACAK"
        Me.GridBANHARALACAK.GroupFormat.FormatString = "n2"
        Me.GridBANHARALACAK.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridBANHARALACAK.Name = "GridBANHARALACAK"
        Me.GridBANHARALACAK.Visible = True
        Me.GridBANHARALACAK.VisibleIndex = 12
        Me.GridBANHARALACAK.Width = 55
        '
        'GridBANHARDOVKOD
        '
        Me.GridBANHARDOVKOD.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridBANHARDOVKOD.AppearanceHeader.Options.UseForeColor = True
        Me.GridBANHARDOVKOD.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBANHARDOVKOD.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBANHARDOVKOD.Caption = "Döviz Kodu"
        Me.GridBANHARDOVKOD.ColumnEdit = Me.secdovkod
        Me.GridBANHARDOVKOD.FieldName = "BANHARDOVKOD"
        Me.GridBANHARDOVKOD.Name = "GridBANHARDOVKOD"
        Me.GridBANHARDOVKOD.Visible = True
        Me.GridBANHARDOVKOD.VisibleIndex = 13
        Me.GridBANHARDOVKOD.Width = 31
        '
        'secdovkod
        '
        Me.secdovkod.AutoHeight = False
        Me.secdovkod.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Redo, "", -1, True, True, False, New DevExpress.XtraEditors.Controls.EditorButtonImageOptions(), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), New DevExpress.Utils.SerializableAppearanceObject(), New DevExpress.Utils.SerializableAppearanceObject(), New DevExpress.Utils.SerializableAppearanceObject(), New DevExpress.Utils.SerializableAppearanceObject(), "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.secdovkod.Name = "secdovkod"
        '
        'GridBANHARDOVTUR
        '
        Me.GridBANHARDOVTUR.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridBANHARDOVTUR.AppearanceHeader.Options.UseForeColor = True
        Me.GridBANHARDOVTUR.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBANHARDOVTUR.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBANHARDOVTUR.Caption = "Döviz Türü"
        Me.GridBANHARDOVTUR.ColumnEdit = Me.secdovtur
        Me.GridBANHARDOVTUR.FieldName = "BANHARDOVTUR"
        Me.GridBANHARDOVTUR.Name = "GridBANHARDOVTUR"
        Me.GridBANHARDOVTUR.Visible = True
        Me.GridBANHARDOVTUR.VisibleIndex = 14
        Me.GridBANHARDOVTUR.Width = 33
        '
        'secdovtur
        '
        Me.secdovtur.AutoHeight = False
        Me.secdovtur.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Redo, "", -1, True, True, False, New DevExpress.XtraEditors.Controls.EditorButtonImageOptions(), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), New DevExpress.Utils.SerializableAppearanceObject(), New DevExpress.Utils.SerializableAppearanceObject(), New DevExpress.Utils.SerializableAppearanceObject(), New DevExpress.Utils.SerializableAppearanceObject(), "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.secdovtur.Name = "secdovtur"
        '
        'GridBANHARDOVTUTAR
        '
        Me.GridBANHARDOVTUTAR.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridBANHARDOVTUTAR.AppearanceHeader.Options.UseForeColor = True
        Me.GridBANHARDOVTUTAR.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBANHARDOVTUTAR.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBANHARDOVTUTAR.Caption = "Döviz Tutarı"
        Me.GridBANHARDOVTUTAR.ColumnEdit = Me.n5CalcEdit
        Me.GridBANHARDOVTUTAR.DisplayFormat.FormatString = "n5"
        Me.GridBANHARDOVTUTAR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridBANHARDOVTUTAR.FieldName = "BANHARDOVTUTAR"
        Me.GridBANHARDOVTUTAR.GroupFormat.FormatString = "n5"
        Me.GridBANHARDOVTUTAR.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridBANHARDOVTUTAR.Name = "GridBANHARDOVTUTAR"
        Me.GridBANHARDOVTUTAR.Visible = True
        Me.GridBANHARDOVTUTAR.VisibleIndex = 16
        Me.GridBANHARDOVTUTAR.Width = 47
        '
        'n5CalcEdit
        '
        Me.n5CalcEdit.AutoHeight = False
        EditorButtonImageOptions2.Image = My.Resources.calculatenow_16x161
        Me.n5CalcEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), New DevExpress.Utils.SerializableAppearanceObject(), New DevExpress.Utils.SerializableAppearanceObject(), New DevExpress.Utils.SerializableAppearanceObject(), New DevExpress.Utils.SerializableAppearanceObject(), "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.n5CalcEdit.DisplayFormat.FormatString = "n2"
        Me.n5CalcEdit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.n5CalcEdit.EditFormat.FormatString = "n2"
        Me.n5CalcEdit.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.n5CalcEdit.MaskSettings.Set("mask", "n5")
        Me.n5CalcEdit.Name = "n5CalcEdit"
        Me.n5CalcEdit.UseMaskAsDisplayFormat = True
        '
        'GridBANHARVALORTAR
        '
        Me.GridBANHARVALORTAR.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridBANHARVALORTAR.AppearanceHeader.Options.UseForeColor = True
        Me.GridBANHARVALORTAR.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBANHARVALORTAR.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBANHARVALORTAR.Caption = "Valör Tarihi"
        Me.GridBANHARVALORTAR.DisplayFormat.FormatString = "d"
        Me.GridBANHARVALORTAR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridBANHARVALORTAR.FieldName = "BANHARVALORTAR"
        Me.GridBANHARVALORTAR.GroupFormat.FormatString = "d"
        Me.GridBANHARVALORTAR.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridBANHARVALORTAR.Name = "GridBANHARVALORTAR"
        '
        'GridBANHARVADETAR
        '
        Me.GridBANHARVADETAR.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridBANHARVADETAR.AppearanceHeader.Options.UseForeColor = True
        Me.GridBANHARVADETAR.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBANHARVADETAR.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBANHARVADETAR.Caption = "Vade Tarihi"
        Me.GridBANHARVADETAR.DisplayFormat.FormatString = "d"
        Me.GridBANHARVADETAR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridBANHARVADETAR.FieldName = "BANHARVADETAR"
        Me.GridBANHARVADETAR.GroupFormat.FormatString = "d"
        Me.GridBANHARVADETAR.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridBANHARVADETAR.Name = "GridBANHARVADETAR"
        '
        'GridBANHAROZKOD
        '
        Me.GridBANHAROZKOD.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridBANHAROZKOD.AppearanceHeader.Options.UseForeColor = True
        Me.GridBANHAROZKOD.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBANHAROZKOD.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBANHAROZKOD.Caption = "Özel Kod"
        Me.GridBANHAROZKOD.ColumnEdit = Me.secozkod
        Me.GridBANHAROZKOD.FieldName = "BANHAROZKOD"
        Me.GridBANHAROZKOD.Name = "GridBANHAROZKOD"
        Me.GridBANHAROZKOD.Visible = True
        Me.GridBANHAROZKOD.VisibleIndex = 17
        Me.GridBANHAROZKOD.Width = 47
        '
        'secozkod
        '
        Me.secozkod.AutoHeight = False
        Me.secozkod.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Redo, "", -1, True, True, False, New DevExpress.XtraEditors.Controls.EditorButtonImageOptions(), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), New DevExpress.Utils.SerializableAppearanceObject(), New DevExpress.Utils.SerializableAppearanceObject(), New DevExpress.Utils.SerializableAppearanceObject(), New DevExpress.Utils.SerializableAppearanceObject(), "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.secozkod.Name = "secozkod"
        '
        'GridBANHARKARMUHKOD
        '
        Me.GridBANHARKARMUHKOD.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridBANHARKARMUHKOD.AppearanceHeader.Options.UseForeColor = True
        Me.GridBANHARKARMUHKOD.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBANHARKARMUHKOD.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBANHARKARMUHKOD.Caption = "Muhasebe Kodu"
        Me.GridBANHARKARMUHKOD.ColumnEdit = Me.secmuhkod
        Me.GridBANHARKARMUHKOD.FieldName = "BANHARKARMUHKOD"
        Me.GridBANHARKARMUHKOD.Name = "GridBANHARKARMUHKOD"
        Me.GridBANHARKARMUHKOD.Visible = True
        Me.GridBANHARKARMUHKOD.VisibleIndex = 18
        Me.GridBANHARKARMUHKOD.Width = 39
        '
        'secmuhkod
        '
        Me.secmuhkod.AutoHeight = False
        Me.secmuhkod.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Redo, "", -1, True, True, False, New DevExpress.XtraEditors.Controls.EditorButtonImageOptions(), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), New DevExpress.Utils.SerializableAppearanceObject(), New DevExpress.Utils.SerializableAppearanceObject(), New DevExpress.Utils.SerializableAppearanceObject(), New DevExpress.Utils.SerializableAppearanceObject(), "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.secmuhkod.Name = "secmuhkod"
        '
        'GridBANHARMUHADI
        '
        Me.GridBANHARMUHADI.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridBANHARMUHADI.AppearanceHeader.Options.UseForeColor = True
        Me.GridBANHARMUHADI.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBANHARMUHADI.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBANHARMUHADI.Caption = "Muhasebe Adı"
        Me.GridBANHARMUHADI.FieldName = "BANHARMUHADI"
        Me.GridBANHARMUHADI.Name = "GridBANHARMUHADI"
        Me.GridBANHARMUHADI.Visible = True
        Me.GridBANHARMUHADI.VisibleIndex = 19
        Me.GridBANHARMUHADI.Width = 48
        '
        'GridBANHARACIKLAMA1
        '
        Me.GridBANHARACIKLAMA1.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridBANHARACIKLAMA1.AppearanceHeader.Options.UseForeColor = True
        Me.GridBANHARACIKLAMA1.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBANHARACIKLAMA1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBANHARACIKLAMA1.Caption = "Açıklama 1"
        Me.GridBANHARACIKLAMA1.FieldName = "BANHARACIKLAMA1"
        Me.GridBANHARACIKLAMA1.Name = "GridBANHARACIKLAMA1"
        Me.GridBANHARACIKLAMA1.Visible = True
        Me.GridBANHARACIKLAMA1.VisibleIndex = 20
        Me.GridBANHARACIKLAMA1.Width = 47
        '
        'GridBANHARACIKLAMA2
        '
        Me.GridBANHARACIKLAMA2.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridBANHARACIKLAMA2.AppearanceHeader.Options.UseForeColor = True
        Me.GridBANHARACIKLAMA2.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBANHARACIKLAMA2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBANHARACIKLAMA2.Caption = "Açıklama 2"
        Me.GridBANHARACIKLAMA2.FieldName = "BANHARACIKLAMA2"
        Me.GridBANHARACIKLAMA2.Name = "GridBANHARACIKLAMA2"
        Me.GridBANHARACIKLAMA2.Visible = True
        Me.GridBANHARACIKLAMA2.VisibleIndex = 21
        Me.GridBANHARACIKLAMA2.Width = 42
        '
        'GridBANHARACIKLAMA3
        '
        Me.GridBANHARACIKLAMA3.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridBANHARACIKLAMA3.AppearanceHeader.Options.UseForeColor = True
        Me.GridBANHARACIKLAMA3.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBANHARACIKLAMA3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBANHARACIKLAMA3.Caption = "Açıkalama 3"
        Me.GridBANHARACIKLAMA3.FieldName = "BANHARACIKLAMA3"
        Me.GridBANHARACIKLAMA3.Name = "GridBANHARACIKLAMA3"
        Me.GridBANHARACIKLAMA3.Visible = True
        Me.GridBANHARACIKLAMA3.VisibleIndex = 22
        Me.GridBANHARACIKLAMA3.Width = 51
        '
        'GridBANHARMASMER
        '
        Me.GridBANHARMASMER.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridBANHARMASMER.AppearanceHeader.Options.UseForeColor = True
        Me.GridBANHARMASMER.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBANHARMASMER.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBANHARMASMER.Caption = "Masraf Merkezi"
        Me.GridBANHARMASMER.ColumnEdit = Me.secmasmer
        Me.GridBANHARMASMER.FieldName = "BANHARMASMER"
        Me.GridBANHARMASMER.Name = "GridBANHARMASMER"
        Me.GridBANHARMASMER.Visible = True
        Me.GridBANHARMASMER.VisibleIndex = 23
        Me.GridBANHARMASMER.Width = 38
        '
        'secmasmer
        '
        Me.secmasmer.AutoHeight = False
        Me.secmasmer.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Redo, "", -1, True, True, False, New DevExpress.XtraEditors.Controls.EditorButtonImageOptions(), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), New DevExpress.Utils.SerializableAppearanceObject(), New DevExpress.Utils.SerializableAppearanceObject(), New DevExpress.Utils.SerializableAppearanceObject(), New DevExpress.Utils.SerializableAppearanceObject(), "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.secmasmer.Name = "secmasmer"
        '
        'GridBANHARMASYUZ
        '
        Me.GridBANHARMASYUZ.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridBANHARMASYUZ.AppearanceHeader.Options.UseForeColor = True
        Me.GridBANHARMASYUZ.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBANHARMASYUZ.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBANHARMASYUZ.Caption = "Dek.Mas.Yüzde"
        Me.GridBANHARMASYUZ.ColumnEdit = Me.n2CalcEdit
        Me.GridBANHARMASYUZ.DisplayFormat.FormatString = "n2"
        Me.GridBANHARMASYUZ.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridBANHARMASYUZ.FieldName = "BANHARMASYUZ"
        Me.GridBANHARMASYUZ.GroupFormat.FormatString = "n2"
        Me.GridBANHARMASYUZ.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridBANHARMASYUZ.Name = "GridBANHARMASYUZ"
        '
        'GridBANHARMASTUT
        '
        Me.GridBANHARMASTUT.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridBANHARMASTUT.AppearanceHeader.Options.UseForeColor = True
        Me.GridBANHARMASTUT.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBANHARMASTUT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBANHARMASTUT.Caption = "Dek.Mas.Tutar"
        Me.GridBANHARMASTUT.ColumnEdit = Me.n2CalcEdit
        Me.GridBANHARMASTUT.DisplayFormat.FormatString = "n2"
        Me.GridBANHARMASTUT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridBANHARMASTUT.FieldName = "BANHARMASTUT"
        Me.GridBANHARMASTUT.GroupFormat.FormatString = "n2"
        Me.GridBANHARMASTUT.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridBANHARMASTUT.Name = "GridBANHARMASTUT"
        '
        'GridBANHARMASMUHKOD
        '
        Me.GridBANHARMASMUHKOD.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridBANHARMASMUHKOD.AppearanceHeader.Options.UseForeColor = True
        Me.GridBANHARMASMUHKOD.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBANHARMASMUHKOD.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBANHARMASMUHKOD.Caption = "Dek.Mas.Hesap Kodu"
        Me.GridBANHARMASMUHKOD.FieldName = "BANHARMASMUHKOD"
        Me.GridBANHARMASMUHKOD.Name = "GridBANHARMASMUHKOD"
        Me.GridBANHARMASMUHKOD.Width = 83
        '
        'GridBANHARSTPYUZ
        '
        Me.GridBANHARSTPYUZ.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridBANHARSTPYUZ.AppearanceHeader.Options.UseForeColor = True
        Me.GridBANHARSTPYUZ.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBANHARSTPYUZ.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBANHARSTPYUZ.Caption = "Dek.Stopaj Yüzde"
        Me.GridBANHARSTPYUZ.ColumnEdit = Me.n2CalcEdit
        Me.GridBANHARSTPYUZ.FieldName = "BANHARSTPYUZ"
        Me.GridBANHARSTPYUZ.Name = "GridBANHARSTPYUZ"
        '
        'GridBANHARSTPTUT
        '
        Me.GridBANHARSTPTUT.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridBANHARSTPTUT.AppearanceHeader.Options.UseForeColor = True
        Me.GridBANHARSTPTUT.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBANHARSTPTUT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBANHARSTPTUT.Caption = "Dek.Stopaj Tutarı"
        Me.GridBANHARSTPTUT.ColumnEdit = Me.n2CalcEdit
        Me.GridBANHARSTPTUT.FieldName = "BANHARSTPTUT"
        Me.GridBANHARSTPTUT.Name = "GridBANHARSTPTUT"
        '
        'GridBANHARSTPMUHKOD
        '
        Me.GridBANHARSTPMUHKOD.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridBANHARSTPMUHKOD.AppearanceHeader.Options.UseForeColor = True
        Me.GridBANHARSTPMUHKOD.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBANHARSTPMUHKOD.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBANHARSTPMUHKOD.Caption = "Dek.Stopaj Hesap Kodu"
        Me.GridBANHARSTPMUHKOD.FieldName = "BANHARSTPMUHKOD"
        Me.GridBANHARSTPMUHKOD.Name = "GridBANHARSTPMUHKOD"
        '
        'GridBANHARFONYUZ
        '
        Me.GridBANHARFONYUZ.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridBANHARFONYUZ.AppearanceHeader.Options.UseForeColor = True
        Me.GridBANHARFONYUZ.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBANHARFONYUZ.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBANHARFONYUZ.Caption = "Dek.Fon Yüzde"
        Me.GridBANHARFONYUZ.ColumnEdit = Me.n2CalcEdit
        Me.GridBANHARFONYUZ.DisplayFormat.FormatString = "n2"
        Me.GridBANHARFONYUZ.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridBANHARFONYUZ.FieldName = "BANHARFONYUZ"
        Me.GridBANHARFONYUZ.GroupFormat.FormatString = "n2"
        Me.GridBANHARFONYUZ.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridBANHARFONYUZ.Name = "GridBANHARFONYUZ"
        '
        'GridBANHARFONTUT
        '
        Me.GridBANHARFONTUT.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridBANHARFONTUT.AppearanceHeader.Options.UseForeColor = True
        Me.GridBANHARFONTUT.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBANHARFONTUT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBANHARFONTUT.Caption = "Dek.Fon Tutarı"
        Me.GridBANHARFONTUT.ColumnEdit = Me.n2CalcEdit
        Me.GridBANHARFONTUT.DisplayFormat.FormatString = "n2"
        Me.GridBANHARFONTUT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridBANHARFONTUT.FieldName = "BANHARFONTUT"
        Me.GridBANHARFONTUT.GroupFormat.FormatString = "n2"
        Me.GridBANHARFONTUT.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridBANHARFONTUT.Name = "GridBANHARFONTUT"
        '
        'GridBANHARFONMUHKOD
        '
        Me.GridBANHARFONMUHKOD.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridBANHARFONMUHKOD.AppearanceHeader.Options.UseForeColor = True
        Me.GridBANHARFONMUHKOD.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBANHARFONMUHKOD.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBANHARFONMUHKOD.Caption = "Dek.Fon Hesap Kodu"
        Me.GridBANHARFONMUHKOD.FieldName = "BANHARFONMUHKOD"
        Me.GridBANHARFONMUHKOD.Name = "GridBANHARFONMUHKOD"
        '
        'colBanHarBanKod
        '
        Me.colBanHarBanKod.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.colBanHarBanKod.AppearanceHeader.Options.UseForeColor = True
        Me.colBanHarBanKod.AppearanceHeader.Options.UseTextOptions = True
        Me.colBanHarBanKod.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colBanHarBanKod.Caption = "Banka Hesap Kodu"
        Me.colBanHarBanKod.ColumnEdit = Me.secbanka
        Me.colBanHarBanKod.FieldName = "BANHARHESKOD"
        Me.colBanHarBanKod.Name = "colBanHarBanKod"
        Me.colBanHarBanKod.Visible = True
        Me.colBanHarBanKod.VisibleIndex = 4
        Me.colBanHarBanKod.Width = 47
        '
        'secbanka
        '
        Me.secbanka.AutoHeight = False
        Me.secbanka.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Redo, "", -1, True, True, False, New DevExpress.XtraEditors.Controls.EditorButtonImageOptions(), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), New DevExpress.Utils.SerializableAppearanceObject(), New DevExpress.Utils.SerializableAppearanceObject(), New DevExpress.Utils.SerializableAppearanceObject(), New DevExpress.Utils.SerializableAppearanceObject(), "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.secbanka.Name = "secbanka"
        '
        'colBanHarBanAd
        '
        Me.colBanHarBanAd.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.colBanHarBanAd.AppearanceHeader.Options.UseForeColor = True
        Me.colBanHarBanAd.AppearanceHeader.Options.UseTextOptions = True
        Me.colBanHarBanAd.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colBanHarBanAd.Caption = "Banka Hesap Adı"
        Me.colBanHarBanAd.ColumnEdit = Me.secbanka
        Me.colBanHarBanAd.FieldName = "BANHARHESADI"
        Me.colBanHarBanAd.Name = "colBanHarBanAd"
        Me.colBanHarBanAd.Visible = True
        Me.colBanHarBanAd.VisibleIndex = 5
        Me.colBanHarBanAd.Width = 47
        '
        'GridBANHARODENDI
        '
        Me.GridBANHARODENDI.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridBANHARODENDI.AppearanceHeader.Options.UseForeColor = True
        Me.GridBANHARODENDI.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBANHARODENDI.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBANHARODENDI.Caption = "Ödendi mi?"
        Me.GridBANHARODENDI.ColumnEdit = Me.RepOdendimi
        Me.GridBANHARODENDI.FieldName = "BANHARODENDI"
        Me.GridBANHARODENDI.Name = "GridBANHARODENDI"
        Me.GridBANHARODENDI.Width = 56
        '
        'RepOdendimi
        '
        Me.RepOdendimi.AutoHeight = False
        Me.RepOdendimi.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, New DevExpress.XtraEditors.Controls.EditorButtonImageOptions(), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.A Or System.Windows.Forms.Keys.Alt), New DevExpress.Utils.SerializableAppearanceObject(), New DevExpress.Utils.SerializableAppearanceObject(), New DevExpress.Utils.SerializableAppearanceObject(), New DevExpress.Utils.SerializableAppearanceObject(), "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.RepOdendimi.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("name", "Lütfen Seçim Yapınız ...")})
        Me.RepOdendimi.Name = "RepOdendimi"
        Me.RepOdendimi.NullText = ""
        '
        'GridBANHARDOVKUR
        '
        Me.GridBANHARDOVKUR.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridBANHARDOVKUR.AppearanceHeader.Options.UseForeColor = True
        Me.GridBANHARDOVKUR.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBANHARDOVKUR.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBANHARDOVKUR.Caption = "Döviz Kur"
        Me.GridBANHARDOVKUR.ColumnEdit = Me.n5CalcEdit
        Me.GridBANHARDOVKUR.DisplayFormat.FormatString = "n5"
        Me.GridBANHARDOVKUR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridBANHARDOVKUR.FieldName = "BANHARDOVKUR"
        Me.GridBANHARDOVKUR.GroupFormat.FormatString = "n5"
        Me.GridBANHARDOVKUR.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridBANHARDOVKUR.Name = "GridBANHARDOVKUR"
        Me.GridBANHARDOVKUR.Visible = True
        Me.GridBANHARDOVKUR.VisibleIndex = 15
        Me.GridBANHARDOVKUR.Width = 47
        '
        'colBanKarsiDovKod
        '
        Me.colBanKarsiDovKod.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.colBanKarsiDovKod.AppearanceHeader.Options.UseForeColor = True
        Me.colBanKarsiDovKod.AppearanceHeader.Options.UseTextOptions = True
        Me.colBanKarsiDovKod.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colBanKarsiDovKod.Caption = "Karşı Döviz Kodu"
        Me.colBanKarsiDovKod.ColumnEdit = Me.seckarsidovkod
        Me.colBanKarsiDovKod.FieldName = "BANHARDOVKOD2"
        Me.colBanKarsiDovKod.Name = "colBanKarsiDovKod"
        Me.colBanKarsiDovKod.Visible = True
        Me.colBanKarsiDovKod.VisibleIndex = 24
        Me.colBanKarsiDovKod.Width = 36
        '
        'colBanKarsiDovTur
        '
        Me.colBanKarsiDovTur.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.colBanKarsiDovTur.AppearanceHeader.Options.UseForeColor = True
        Me.colBanKarsiDovTur.AppearanceHeader.Options.UseTextOptions = True
        Me.colBanKarsiDovTur.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colBanKarsiDovTur.Caption = "Karşı Döviz Türü"
        Me.colBanKarsiDovTur.ColumnEdit = Me.seckarsidovtur
        Me.colBanKarsiDovTur.FieldName = "BANHARDOVTUR2"
        Me.colBanKarsiDovTur.Name = "colBanKarsiDovTur"
        Me.colBanKarsiDovTur.Width = 86
        '
        'seckarsidovtur
        '
        Me.seckarsidovtur.AutoHeight = False
        Me.seckarsidovtur.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete, "", -1, True, True, False, New DevExpress.XtraEditors.Controls.EditorButtonImageOptions(), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), New DevExpress.Utils.SerializableAppearanceObject(), New DevExpress.Utils.SerializableAppearanceObject(), New DevExpress.Utils.SerializableAppearanceObject(), New DevExpress.Utils.SerializableAppearanceObject(), "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.seckarsidovtur.Name = "seckarsidovtur"
        '
        'colBanKarsiDovTut
        '
        Me.colBanKarsiDovTut.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.colBanKarsiDovTut.AppearanceHeader.Options.UseForeColor = True
        Me.colBanKarsiDovTut.AppearanceHeader.Options.UseTextOptions = True
        Me.colBanKarsiDovTut.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    End Sub
End Class
