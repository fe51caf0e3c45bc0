Partial Class FrmBankaFis
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Friend WithEvents GridBANHARDISTIP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridBANHARDISKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents seckarsidovkod As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents XtraTabControl2 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabBirinciSirket As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents txtfissevno As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtfistranstar As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtfistransedildi As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtfistransrefno As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl34 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl35 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl36 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSonraki As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSon As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarLargeButtonItem1 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents txtmuhkod As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtmuhkod2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblBanMuhKod As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblKarsiBanMuhKod As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtdurum As DevExpress.XtraEditors.TextEdit
    Friend WithEvents StandaloneBarDockControl2 As DevExpress.XtraBars.StandaloneBarDockControl
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnYeni As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents n2CalcEdit As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents n5CalcEdit As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents btnSeciliKasaKartiDefteri As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents txtbanfisdovkur As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents btnSeciliBankaHesapEkstresi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSeciliKarsiBankaHesapEkstresi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents txtbanfiskarad As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtbanfishaztar As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtbanfisonaytar As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtbanfiskontoltar As DevExpress.XtraEditors.DateEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents XtraTabControl3 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabBankaBakiye As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GridControl4 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewKarsiBankaBakiye As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Public WithEvents tabKarsiBankaBakiye As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents txtfiskarsirefno As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtbanfistar As DevExpress.XtraEditors.DateEdit
    Public WithEvents txtbanfiskod As DevExpress.XtraEditors.ButtonEdit

    Public WithEvents txtbanfisad As DevExpress.XtraEditors.TextEdit
End Class
