Partial Class FrmBankaFis
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeEkSekmeler()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmBankaFis))
        Dim EditorButtonImageOptions23 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject89 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject90 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject91 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject92 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions24 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject93 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject94 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject95 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject96 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions25 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject97 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject98 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject99 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject100 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions26 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject101 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject102 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject103 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject104 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions27 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject105 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject106 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject107 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject108 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions28 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject109 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject110 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject111 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject112 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions29 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject113 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject114 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject115 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject116 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions30 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject117 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject118 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject119 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject120 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions31 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject121 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject122 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject123 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject124 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions32 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject125 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject126 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject127 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject128 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions33 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject129 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject130 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject131 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject132 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions34 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject133 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject134 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject135 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject136 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions35 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject137 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject138 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject139 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject140 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions36 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject141 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject142 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject143 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject144 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.txtbanfisisyeri.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", 23, True, True, False, EditorButtonImageOptions23, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), SerializableAppearanceObject89, SerializableAppearanceObject90, SerializableAppearanceObject91, SerializableAppearanceObject92, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtbanfisisyeri.Properties.MaxLength = 40
        Me.txtbanfisisyeri.Size = New System.Drawing.Size(120, 20)
        Me.txtbanfisisyeri.TabIndex = 3
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(474, 41)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(72, 13)
        Me.LabelControl15.TabIndex = 17
        Me.LabelControl15.Text = "Masraf Merkezi"
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(474, 17)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl16.TabIndex = 16
        Me.LabelControl16.Text = "İşyeri Kodu"
        '
        'txtbanfisaciklama2
        '
        Me.txtbanfisaciklama2.EnterMoveNextControl = True
        Me.txtbanfisaciklama2.Location = New System.Drawing.Point(94, 38)
        Me.txtbanfisaciklama2.Name = "txtbanfisaciklama2"
        Me.txtbanfisaciklama2.Properties.MaxLength = 80
        Me.txtbanfisaciklama2.Size = New System.Drawing.Size(350, 20)
        Me.txtbanfisaciklama2.TabIndex = 1
        '
        'txtbanfisaciklama1
        '
        Me.txtbanfisaciklama1.EnterMoveNextControl = True
        Me.txtbanfisaciklama1.Location = New System.Drawing.Point(94, 14)
        Me.txtbanfisaciklama1.MenuManager = Me.BarManager1
        Me.txtbanfisaciklama1.Name = "txtbanfisaciklama1"
        Me.txtbanfisaciklama1.Properties.MaxLength = 80
        Me.txtbanfisaciklama1.Size = New System.Drawing.Size(350, 20)
        Me.txtbanfisaciklama1.TabIndex = 0
        '
        'txtbanfisaciklama3
        '
        Me.txtbanfisaciklama3.EnterMoveNextControl = True
        Me.txtbanfisaciklama3.Location = New System.Drawing.Point(94, 62)
        Me.txtbanfisaciklama3.MenuManager = Me.BarManager1
        Me.txtbanfisaciklama3.Name = "txtbanfisaciklama3"
        Me.txtbanfisaciklama3.Properties.MaxLength = 80
        Me.txtbanfisaciklama3.Size = New System.Drawing.Size(350, 20)
        Me.txtbanfisaciklama3.TabIndex = 2
        '
        'lblAciklama3
        '
        Me.lblAciklama3.Location = New System.Drawing.Point(11, 65)
        Me.lblAciklama3.Name = "lblAciklama3"
        Me.lblAciklama3.Size = New System.Drawing.Size(50, 13)
        Me.lblAciklama3.TabIndex = 5
        Me.lblAciklama3.Text = "Açıklama 3"
        '
        'lblAciklama2
        '
        Me.lblAciklama2.Location = New System.Drawing.Point(11, 41)
        Me.lblAciklama2.Name = "lblAciklama2"
        Me.lblAciklama2.Size = New System.Drawing.Size(50, 13)
        Me.lblAciklama2.TabIndex = 4
        Me.lblAciklama2.Text = "Açıklama 2"
        '
        'lblAciklama1
        '
        Me.lblAciklama1.Location = New System.Drawing.Point(11, 17)
        Me.lblAciklama1.Name = "lblAciklama1"
        Me.lblAciklama1.Size = New System.Drawing.Size(50, 13)
        Me.lblAciklama1.TabIndex = 3
        Me.lblAciklama1.Text = "Açıklama 1"
        '
        'tabDuzenleme
        '
        Me.tabDuzenleme.Controls.Add(Me.txtbanfisonaytar)
        Me.tabDuzenleme.Controls.Add(Me.txtbanfiskontoltar)
        Me.tabDuzenleme.Controls.Add(Me.txtbanfishaztar)
        Me.tabDuzenleme.Controls.Add(Me.LabelControl5)
        Me.tabDuzenleme.Controls.Add(Me.LabelControl6)
        Me.tabDuzenleme.Controls.Add(Me.LabelControl7)
        Me.tabDuzenleme.Controls.Add(Me.LabelControl22)
        Me.tabDuzenleme.Controls.Add(Me.LabelControl21)
        Me.tabDuzenleme.Controls.Add(Me.txtbanfisonayaciklama)
        Me.tabDuzenleme.Controls.Add(Me.txtbanfiskontrolaciklama)
        Me.tabDuzenleme.Controls.Add(Me.txtbanfishazaciklama)
        Me.tabDuzenleme.Controls.Add(Me.LabelControl20)
        Me.tabDuzenleme.Controls.Add(Me.txtbanfisonaykod)
        Me.tabDuzenleme.Controls.Add(Me.txtbanfiskontrolkod)
        Me.tabDuzenleme.Controls.Add(Me.txtbanfishazkod)
        Me.tabDuzenleme.ImageOptions.Image = CType(resources.GetObject("tabDuzenleme.ImageOptions.Image"), System.Drawing.Image)
        Me.tabDuzenleme.Name = "tabDuzenleme"
        Me.tabDuzenleme.Size = New System.Drawing.Size(1460, 120)
        Me.tabDuzenleme.Text = "Düzenleme Bilgileri"
        '
        'txtbanfisonaytar
        '
        Me.txtbanfisonaytar.EditValue = Nothing
        Me.txtbanfisonaytar.EnterMoveNextControl = True
        Me.txtbanfisonaytar.Location = New System.Drawing.Point(207, 80)
        Me.txtbanfisonaytar.Name = "txtbanfisonaytar"
        Me.txtbanfisonaytar.Properties.AutoHeight = False
        EditorButtonImageOptions24.Image = CType(resources.GetObject("EditorButtonImageOptions24.Image"), System.Drawing.Image)
        Me.txtbanfisonaytar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 26, True, True, False, EditorButtonImageOptions24, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), SerializableAppearanceObject93, SerializableAppearanceObject94, SerializableAppearanceObject95, SerializableAppearanceObject96, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtbanfisonaytar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtbanfisonaytar.Properties.UseMaskAsDisplayFormat = True
        Me.txtbanfisonaytar.Size = New System.Drawing.Size(132, 20)
        Me.txtbanfisonaytar.TabIndex = 7
        '
        'txtbanfiskontoltar
        '
        Me.txtbanfiskontoltar.EditValue = Nothing
        Me.txtbanfiskontoltar.EnterMoveNextControl = True
        Me.txtbanfiskontoltar.Location = New System.Drawing.Point(207, 54)
        Me.txtbanfiskontoltar.Name = "txtbanfiskontoltar"
        Me.txtbanfiskontoltar.Properties.AutoHeight = False
        EditorButtonImageOptions25.Image = CType(resources.GetObject("EditorButtonImageOptions25.Image"), System.Drawing.Image)
        Me.txtbanfiskontoltar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 26, True, True, False, EditorButtonImageOptions25, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), SerializableAppearanceObject97, SerializableAppearanceObject98, SerializableAppearanceObject99, SerializableAppearanceObject100, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtbanfiskontoltar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtbanfiskontoltar.Properties.UseMaskAsDisplayFormat = True
        Me.txtbanfiskontoltar.Size = New System.Drawing.Size(132, 20)
        Me.txtbanfiskontoltar.TabIndex = 4
        '
        'txtbanfishaztar
        '
        Me.txtbanfishaztar.EditValue = Nothing
        Me.txtbanfishaztar.EnterMoveNextControl = True
        Me.txtbanfishaztar.Location = New System.Drawing.Point(207, 28)
        Me.txtbanfishaztar.Name = "txtbanfishaztar"
        Me.txtbanfishaztar.Properties.AutoHeight = False
        EditorButtonImageOptions26.Image = CType(resources.GetObject("EditorButtonImageOptions26.Image"), System.Drawing.Image)
        Me.txtbanfishaztar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 26, True, True, False, EditorButtonImageOptions26, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), SerializableAppearanceObject101, SerializableAppearanceObject102, SerializableAppearanceObject103, SerializableAppearanceObject104, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtbanfishaztar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtbanfishaztar.Properties.UseMaskAsDisplayFormat = True
        Me.txtbanfishaztar.Size = New System.Drawing.Size(132, 20)
        Me.txtbanfishaztar.TabIndex = 1
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(11, 83)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(52, 13)
        Me.LabelControl5.TabIndex = 21
        Me.LabelControl5.Text = "Onaylayan"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(11, 57)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(61, 13)
        Me.LabelControl6.TabIndex = 20
        Me.LabelControl6.Text = "Kontrol Eden"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(11, 31)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl7.TabIndex = 19
        Me.LabelControl7.Text = "Hazırlayan"
        '
        'LabelControl22
        '
        Me.LabelControl22.Location = New System.Drawing.Point(468, 9)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl22.TabIndex = 18
        Me.LabelControl22.Text = "Açıklama"
        '
        'LabelControl21
        '
        Me.LabelControl21.Location = New System.Drawing.Point(261, 9)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl21.TabIndex = 17
        Me.LabelControl21.Text = "Tarih"
        '
        'txtbanfisonayaciklama
        '
        Me.txtbanfisonayaciklama.EnterMoveNextControl = True
        Me.txtbanfisonayaciklama.Location = New System.Drawing.Point(345, 80)
        Me.txtbanfisonayaciklama.Name = "txtbanfisonayaciklama"
        Me.txtbanfisonayaciklama.Properties.MaxLength = 80
        Me.txtbanfisonayaciklama.Size = New System.Drawing.Size(287, 20)
        Me.txtbanfisonayaciklama.TabIndex = 8
        '
        'txtbanfiskontrolaciklama
        '
        Me.txtbanfiskontrolaciklama.EnterMoveNextControl = True
        Me.txtbanfiskontrolaciklama.Location = New System.Drawing.Point(345, 54)
        Me.txtbanfiskontrolaciklama.Name = "txtbanfiskontrolaciklama"
        Me.txtbanfiskontrolaciklama.Properties.MaxLength = 80
        Me.txtbanfiskontrolaciklama.Size = New System.Drawing.Size(287, 20)
        Me.txtbanfiskontrolaciklama.TabIndex = 5
        '
        'txtbanfishazaciklama
        '
        Me.txtbanfishazaciklama.EnterMoveNextControl = True
        Me.txtbanfishazaciklama.Location = New System.Drawing.Point(345, 28)
        Me.txtbanfishazaciklama.Name = "txtbanfishazaciklama"
        Me.txtbanfishazaciklama.Properties.MaxLength = 80
        Me.txtbanfishazaciklama.Size = New System.Drawing.Size(287, 20)
        Me.txtbanfishazaciklama.TabIndex = 2
        '
        'LabelControl20
        '
        Me.LabelControl20.Location = New System.Drawing.Point(132, 9)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(18, 13)
        Me.LabelControl20.TabIndex = 10
        Me.LabelControl20.Text = "Kod"
        '
        'txtbanfisonaykod
        '
        Me.txtbanfisonaykod.EnterMoveNextControl = True
        Me.txtbanfisonaykod.Location = New System.Drawing.Point(81, 80)
        Me.txtbanfisonaykod.Name = "txtbanfisonaykod"
        Me.txtbanfisonaykod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", 23, True, True, False, EditorButtonImageOptions27, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), SerializableAppearanceObject105, SerializableAppearanceObject106, SerializableAppearanceObject107, SerializableAppearanceObject108, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtbanfisonaykod.Properties.MaxLength = 40
        Me.txtbanfisonaykod.Size = New System.Drawing.Size(120, 20)
        Me.txtbanfisonaykod.TabIndex = 6
        '
        'txtbanfiskontrolkod
        '
        Me.txtbanfiskontrolkod.EnterMoveNextControl = True
        Me.txtbanfiskontrolkod.Location = New System.Drawing.Point(81, 54)
        Me.txtbanfiskontrolkod.Name = "txtbanfiskontrolkod"
        Me.txtbanfiskontrolkod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", 23, True, True, False, EditorButtonImageOptions28, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), SerializableAppearanceObject109, SerializableAppearanceObject110, SerializableAppearanceObject111, SerializableAppearanceObject112, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtbanfiskontrolkod.Properties.MaxLength = 40
        Me.txtbanfiskontrolkod.Size = New System.Drawing.Size(120, 20)
        Me.txtbanfiskontrolkod.TabIndex = 3
        '
        'txtbanfishazkod
        '
        Me.txtbanfishazkod.EnterMoveNextControl = True
        Me.txtbanfishazkod.Location = New System.Drawing.Point(81, 28)
        Me.txtbanfishazkod.MenuManager = Me.BarManager1
        Me.txtbanfishazkod.Name = "txtbanfishazkod"
        Me.txtbanfishazkod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", 23, True, True, False, EditorButtonImageOptions29, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), SerializableAppearanceObject113, SerializableAppearanceObject114, SerializableAppearanceObject115, SerializableAppearanceObject116, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtbanfishazkod.Properties.MaxLength = 40
        Me.txtbanfishazkod.Size = New System.Drawing.Size(120, 20)
        Me.txtbanfishazkod.TabIndex = 0
        '
        'tabDovizBilgileri
        '
        Me.tabDovizBilgileri.Controls.Add(Me.txtbanfisdovkur)
        Me.tabDovizBilgileri.Controls.Add(Me.txtbanfisdovtutar)
        Me.tabDovizBilgileri.Controls.Add(Me.LabelControl26)
        Me.tabDovizBilgileri.Controls.Add(Me.LabelControl27)
        Me.tabDovizBilgileri.Controls.Add(Me.txtbanfisdovtur)
        Me.tabDovizBilgileri.Controls.Add(Me.txtbanfisdovkod)
        Me.tabDovizBilgileri.Controls.Add(Me.txtbanfisdovtar)
        Me.tabDovizBilgileri.Controls.Add(Me.LabelControl23)
        Me.tabDovizBilgileri.Controls.Add(Me.LabelControl24)
        Me.tabDovizBilgileri.Controls.Add(Me.LabelControl25)
        Me.tabDovizBilgileri.ImageOptions.Image = CType(resources.GetObject("tabDovizBilgileri.ImageOptions.Image"), System.Drawing.Image)
        Me.tabDovizBilgileri.Name = "tabDovizBilgileri"
        Me.tabDovizBilgileri.Size = New System.Drawing.Size(1460, 120)
        Me.tabDovizBilgileri.Text = "Döviz Bilgileri"
        '
        'txtbanfisdovkur
        '
        Me.txtbanfisdovkur.EditValue = ""
        Me.txtbanfisdovkur.EnterMoveNextControl = True
        Me.txtbanfisdovkur.Location = New System.Drawing.Point(347, 14)
        Me.txtbanfisdovkur.MenuManager = Me.BarManager1
        Me.txtbanfisdovkur.Name = "txtbanfisdovkur"
        Me.txtbanfisdovkur.Properties.Appearance.Options.UseTextOptions = True
        Me.txtbanfisdovkur.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtbanfisdovkur.Properties.AutoHeight = False
        EditorButtonImageOptions31.Image = My.Resources.Resources.apply_16x162
        Me.txtbanfisdovkur.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions30, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), SerializableAppearanceObject117, SerializableAppearanceObject118, SerializableAppearanceObject119, SerializableAppearanceObject120, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions31, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), SerializableAppearanceObject121, SerializableAppearanceObject122, SerializableAppearanceObject123, SerializableAppearanceObject124, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtbanfisdovkur.Properties.DisplayFormat.FormatString = "n5"
        Me.txtbanfisdovkur.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtbanfisdovkur.Properties.EditFormat.FormatString = "n5"
        Me.txtbanfisdovkur.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtbanfisdovkur.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtbanfisdovkur.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtbanfisdovkur.Properties.MaskSettings.Set("mask", "n5")
        Me.txtbanfisdovkur.Properties.NullText = "0,00000"
        Me.txtbanfisdovkur.Properties.UseMaskAsDisplayFormat = True
        Me.txtbanfisdovkur.Size = New System.Drawing.Size(140, 20)
        Me.txtbanfisdovkur.TabIndex = 3
        '
        'txtbanfisdovtutar
        '
        Me.txtbanfisdovtutar.EditValue = ""
        Me.txtbanfisdovtutar.EnterMoveNextControl = True
        Me.txtbanfisdovtutar.Location = New System.Drawing.Point(347, 38)
        Me.txtbanfisdovtutar.Name = "txtbanfisdovtutar"
        Me.txtbanfisdovtutar.Properties.DisplayFormat.FormatString = "n4"
        Me.txtbanfisdovtutar.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtbanfisdovtutar.Properties.EditFormat.FormatString = "n4"
        Me.txtbanfisdovtutar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtbanfisdovtutar.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtbanfisdovtutar.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtbanfisdovtutar.Properties.MaskSettings.Set("mask", "n5")
        Me.txtbanfisdovtutar.Properties.NullText = "0,000"
        Me.txtbanfisdovtutar.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtbanfisdovtutar.Size = New System.Drawing.Size(140, 20)
        Me.txtbanfisdovtutar.TabIndex = 4
        '
        'LabelControl26
        '
        Me.LabelControl26.Location = New System.Drawing.Point(269, 41)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl26.TabIndex = 13
        Me.LabelControl26.Text = "Döviz Tutarı"
        '
        'LabelControl27
        '
        Me.LabelControl27.Location = New System.Drawing.Point(269, 17)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl27.TabIndex = 12
        Me.LabelControl27.Text = "Döviz Kuru"
        '
        'txtbanfisdovtur
        '
        Me.txtbanfisdovtur.EnterMoveNextControl = True
        Me.txtbanfisdovtur.Location = New System.Drawing.Point(92, 62)
        Me.txtbanfisdovtur.Name = "txtbanfisdovtur"
        EditorButtonImageOptions33.Image = My.Resources.Resources.apply_16x161
        Me.txtbanfisdovtur.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions32, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), SerializableAppearanceObject125, SerializableAppearanceObject126, SerializableAppearanceObject127, SerializableAppearanceObject128, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions33, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), SerializableAppearanceObject129, SerializableAppearanceObject130, SerializableAppearanceObject131, SerializableAppearanceObject132, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtbanfisdovtur.Size = New System.Drawing.Size(140, 20)
        Me.txtbanfisdovtur.TabIndex = 2
        '
        'txtbanfisdovkod
        '
        Me.txtbanfisdovkod.EnterMoveNextControl = True
        Me.txtbanfisdovkod.Location = New System.Drawing.Point(92, 38)
        Me.txtbanfisdovkod.Name = "txtbanfisdovkod"
        Me.txtbanfisdovkod.Properties.AutoHeight = False
        EditorButtonImageOptions34.Image = My.Resources.Resources.formatnumbercurrency_16x16
        EditorButtonImageOptions35.Image = My.Resources.Resources.apply_16x16
        Me.txtbanfisdovkod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions34, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), SerializableAppearanceObject133, SerializableAppearanceObject134, SerializableAppearanceObject135, SerializableAppearanceObject136, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions35, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), SerializableAppearanceObject137, SerializableAppearanceObject138, SerializableAppearanceObject139, SerializableAppearanceObject140, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtbanfisdovkod.Size = New System.Drawing.Size(140, 20)
        Me.txtbanfisdovkod.TabIndex = 1
        '
        'txtbanfisdovtar
        '
        Me.txtbanfisdovtar.EditValue = Nothing
        Me.txtbanfisdovtar.EnterMoveNextControl = True
        Me.txtbanfisdovtar.Location = New System.Drawing.Point(92, 14)
        Me.txtbanfisdovtar.MenuManager = Me.BarManager1
        Me.txtbanfisdovtar.Name = "txtbanfisdovtar"
        Me.txtbanfisdovtar.Properties.AutoHeight = False
        EditorButtonImageOptions36.Image = CType(resources.GetObject("EditorButtonImageOptions36.Image"), System.Drawing.Image)
        Me.txtbanfisdovtar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 23, True, True, False, EditorButtonImageOptions36, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject141, SerializableAppearanceObject142, SerializableAppearanceObject143, SerializableAppearanceObject144, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtbanfisdovtar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtbanfisdovtar.Size = New System.Drawing.Size(140, 20)
        Me.txtbanfisdovtar.TabIndex = 0
        '
        'LabelControl23
        '
        Me.LabelControl23.Location = New System.Drawing.Point(11, 65)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl23.TabIndex = 8
        Me.LabelControl23.Text = "Döviz Türü"
        '
        'LabelControl24
        '
        Me.LabelControl24.Location = New System.Drawing.Point(11, 41)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(53, 13)
        Me.LabelControl24.TabIndex = 7
        Me.LabelControl24.Text = "Döviz Kodu"
        '
        'LabelControl25
        '
        Me.LabelControl25.Location = New System.Drawing.Point(11, 17)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl25.TabIndex = 6
        Me.LabelControl25.Text = "Döviz Tarihi"
        '
        'tabBaglantiBilgileri
        '
        Me.tabBaglantiBilgileri.Controls.Add(Me.XtraTabControl2)
        Me.tabBaglantiBilgileri.ImageOptions.Image = CType(resources.GetObject("tabBaglantiBilgileri.ImageOptions.Image"), System.Drawing.Image)
        Me.tabBaglantiBilgileri.Name = "tabBaglantiBilgileri"
        Me.tabBaglantiBilgileri.Size = New System.Drawing.Size(1460, 120)
        Me.tabBaglantiBilgileri.Text = "Bağlantı Bilgileri"
        '
        'XtraTabControl2
        '
        Me.XtraTabControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.XtraTabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl2.Location = New System.Drawing.Point(0, 0)
        Me.XtraTabControl2.Name = "XtraTabControl2"
        Me.XtraTabControl2.SelectedTabPage = Me.tabBirinciSirket
        Me.XtraTabControl2.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.XtraTabControl2.Size = New System.Drawing.Size(1460, 120)
        Me.XtraTabControl2.TabIndex = 28
        Me.XtraTabControl2.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabBirinciSirket})
        '
        'tabBirinciSirket
        '
        Me.tabBirinciSirket.Controls.Add(Me.txtfiskarsirefno)
        Me.tabBirinciSirket.Controls.Add(Me.LabelControl30)
        Me.tabBirinciSirket.Controls.Add(Me.txtfissevno)
        Me.tabBirinciSirket.Controls.Add(Me.LabelControl29)
        Me.tabBirinciSirket.Controls.Add(Me.txtfistranstar)
        Me.tabBirinciSirket.Controls.Add(Me.LabelControl28)
        Me.tabBirinciSirket.Controls.Add(Me.txtfistransedildi)
        Me.tabBirinciSirket.Controls.Add(Me.txtbanfiskaynak)
        Me.tabBirinciSirket.Controls.Add(Me.txtfistransrefno)
        Me.tabBirinciSirket.Controls.Add(Me.txtbanfisrefno)
        Me.tabBirinciSirket.Controls.Add(Me.LabelControl34)
        Me.tabBirinciSirket.Controls.Add(Me.LabelControl35)
        Me.tabBirinciSirket.Controls.Add(Me.LabelControl33)
        Me.tabBirinciSirket.Controls.Add(Me.LabelControl36)
        Me.tabBirinciSirket.Controls.Add(Me.LabelControl32)
        Me.tabBirinciSirket.Controls.Add(Me.txtfismuhrefno)
        Me.tabBirinciSirket.Controls.Add(Me.LabelControl31)
        Me.tabBirinciSirket.Controls.Add(Me.txtfistopcarrefno)
        Me.tabBirinciSirket.Controls.Add(Me.txtfistopkasrefno)
        Me.tabBirinciSirket.Name = "tabBirinciSirket"
        Me.tabBirinciSirket.Size = New System.Drawing.Size(1458, 118)
        Me.tabBirinciSirket.Text = "1.Şirket"
        '
        'txtfiskarsirefno
        '
        Me.txtfiskarsirefno.Location = New System.Drawing.Point(100, 38)
        Me.txtfiskarsirefno.Name = "txtfiskarsirefno"
        Me.txtfiskarsirefno.Properties.Appearance.Options.UseTextOptions = True
        Me.txtfiskarsirefno.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtfiskarsirefno.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Left)})
        Me.txtfiskarsirefno.Properties.ReadOnly = True
        Me.txtfiskarsirefno.Size = New System.Drawing.Size(170, 20)
        Me.txtfiskarsirefno.TabIndex = 28
        '
        'LabelControl30
        '
        Me.LabelControl30.Location = New System.Drawing.Point(12, 15)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(53, 13)
        Me.LabelControl30.TabIndex = 9
        Me.LabelControl30.Text = "Fiş Ref. No"
        '
        'txtfissevno
        '
        Me.txtfissevno.Location = New System.Drawing.Point(955, 12)
        Me.txtfissevno.MenuManager = Me.BarManager1
        Me.txtfissevno.Name = "txtfissevno"
        Me.txtfissevno.Properties.Appearance.Options.UseTextOptions = True
        Me.txtfissevno.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtfissevno.Properties.ReadOnly = True
        Me.txtfissevno.Size = New System.Drawing.Size(170, 20)
        Me.txtfissevno.TabIndex = 27
        '
        'LabelControl29
        '
        Me.LabelControl29.Location = New System.Drawing.Point(12, 41)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(79, 13)
        Me.LabelControl29.TabIndex = 10
        Me.LabelControl29.Text = "Karşı Fiş Ref. No"
        '
        'txtfistranstar
        '
        Me.txtfistranstar.EditValue = Nothing
        Me.txtfistranstar.Location = New System.Drawing.Point(699, 12)
        Me.txtfistranstar.Name = "txtfistranstar"
        Me.txtfistranstar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtfistranstar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtfistranstar.Properties.ReadOnly = True
        Me.txtfistranstar.Size = New System.Drawing.Size(170, 20)
        Me.txtfistranstar.TabIndex = 24
        '
        'LabelControl28
        '
        Me.LabelControl28.Location = New System.Drawing.Point(12, 67)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(78, 13)
        Me.LabelControl28.TabIndex = 11
        Me.LabelControl28.Text = "Kaynak Program"
        '
        'txtfistransedildi
        '
        Me.txtfistransedildi.Location = New System.Drawing.Point(614, 64)
        Me.txtfistransedildi.MenuManager = Me.BarManager1
        Me.txtfistransedildi.Name = "txtfistransedildi"
        Me.txtfistransedildi.Properties.Caption = "Transfer Edildi mi?"
        Me.txtfistransedildi.Properties.ReadOnly = True
        Me.txtfistransedildi.Size = New System.Drawing.Size(255, 20)
        Me.txtfistransedildi.TabIndex = 26
        '
        'txtbanfiskaynak
        '
        Me.txtbanfiskaynak.Location = New System.Drawing.Point(100, 64)
        Me.txtbanfiskaynak.Name = "txtbanfiskaynak"
        Me.txtbanfiskaynak.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtbanfiskaynak.Properties.NullText = ""
        Me.txtbanfiskaynak.Properties.ReadOnly = True
        Me.txtbanfiskaynak.Size = New System.Drawing.Size(170, 20)
        Me.txtbanfiskaynak.TabIndex = 14
        '
        'txtfistransrefno
        '
        Me.txtfistransrefno.Location = New System.Drawing.Point(699, 38)
        Me.txtfistransrefno.Name = "txtfistransrefno"
        Me.txtfistransrefno.Properties.Appearance.Options.UseTextOptions = True
        Me.txtfistransrefno.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtfistransrefno.Properties.ReadOnly = True
        Me.txtfistransrefno.Size = New System.Drawing.Size(170, 20)
        Me.txtfistransrefno.TabIndex = 25
        '
        'txtbanfisrefno
        '
        Me.txtbanfisrefno.Location = New System.Drawing.Point(100, 12)
        Me.txtbanfisrefno.Name = "txtbanfisrefno"
        Me.txtbanfisrefno.Properties.Appearance.Options.UseTextOptions = True
        Me.txtbanfisrefno.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtbanfisrefno.Properties.ReadOnly = True
        Me.txtbanfisrefno.Size = New System.Drawing.Size(170, 20)
        Me.txtbanfisrefno.TabIndex = 12
        '
        'LabelControl34
        '
        Me.LabelControl34.Location = New System.Drawing.Point(887, 15)
        Me.LabelControl34.Name = "LabelControl34"
        Me.LabelControl34.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl34.TabIndex = 23
        Me.LabelControl34.Text = "Seviye No"
        '
        'LabelControl35
        '
        Me.LabelControl35.Location = New System.Drawing.Point(611, 41)
        Me.LabelControl35.Name = "LabelControl35"
        Me.LabelControl35.Size = New System.Drawing.Size(81, 13)
        Me.LabelControl35.TabIndex = 22
        Me.LabelControl35.Text = "Transfer Ref. No"
        '
        'LabelControl33
        '
        Me.LabelControl33.Location = New System.Drawing.Point(302, 15)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New System.Drawing.Size(76, 13)
        Me.LabelControl33.TabIndex = 15
        Me.LabelControl33.Text = "Muh Fiş Ref. No"
        '
        'LabelControl36
        '
        Me.LabelControl36.Location = New System.Drawing.Point(611, 15)
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl36.TabIndex = 21
        Me.LabelControl36.Text = "Transfer Tarihi"
        '
        'LabelControl32
        '
        Me.LabelControl32.Location = New System.Drawing.Point(302, 41)
        Me.LabelControl32.Name = "LabelControl32"
        Me.LabelControl32.Size = New System.Drawing.Size(104, 13)
    End Sub
End Class
