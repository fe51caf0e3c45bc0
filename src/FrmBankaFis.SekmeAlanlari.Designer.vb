Partial Class FrmBankaFis
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Friend WithEvents lblAciklama3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAciklama2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAciklama1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtbanfisonaykod As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtbanfiskontrolkod As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtbanfishazkod As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtbanfisonayaciklama As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtbanfiskontrolaciklama As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtbanfishazaciklama As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtbanfisdovtutar As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl27 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtbanfisdovtur As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtbanfisdovkod As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtbanfisdovtar As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl31 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl32 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl33 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtbanfisrefno As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtbanfiskaynak As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl28 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl29 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtfismuhrefno As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtfistopcarrefno As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtfistopkasrefno As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents btnSatirEkle As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSatirSil As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnOtoGenislik As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnYukari As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAsagi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnKopyala As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDisardanAl As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnYapistir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDışaVer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnKolonSecimi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents secislemcins As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
End Class
