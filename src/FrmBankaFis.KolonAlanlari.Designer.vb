Partial Class FrmBankaFis
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Friend WithEvents colBANHARKARTIP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents seckartipi As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colBANHARKARKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents seckart As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents colBANHARKARUNVAN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridBANHAREVRAKNO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridBANHARACIKLAMA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridBANHARBORC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridBANHARALACAK As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridBANHARDOVKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secdovkod As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents GridBANHARDOVTUR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secdovtur As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents GridBANHARDOVTUTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridBANHARVALORTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridBANHARVADETAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridBANHAROZKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secozkod As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents GridBANHARKARMUHKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secmuhkod As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents GridBANHARMUHADI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridBANHARACIKLAMA1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridBANHARACIKLAMA2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridBANHARACIKLAMA3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridBANHARMASMER As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secmasmer As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents GridBANHARMASYUZ As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridBANHARMASTUT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridBANHARMASMUHKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridBANHARSTPYUZ As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridBANHARSTPTUT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridBANHARSTPMUHKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridBANHARFONYUZ As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridBANHARFONTUT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridBANHARFONMUHKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBanHarBanKod As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secbanka As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents colBanHarBanAd As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridBANHARODENDI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepOdendimi As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridBANHARDOVKUR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBanKarsiDovKod As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBanKarsiDovTur As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents seckarsidovtur As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents colBanKarsiDovTut As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBanKarsiDovKur As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridBANHARTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridBANHARKARBANKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridBANHARKARSUBKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridHARKARHESAPNO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridBANHARKARIBANNO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridBANHARKARFIRADRES As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridBANHARKARFIRTEL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridBANHARKARFIRVERADI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridBANHARKARFIRVERNO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridBANHARKARFIRTCNO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridBANHARKARKARTNO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridBANHARODEREFNO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridBANHARODESIRANO As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents colBanKarsiBanKod As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secKarsiBanka As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents colBanKarsiBanAdi As DevExpress.XtraGrid.Columns.GridColumn

End Class
