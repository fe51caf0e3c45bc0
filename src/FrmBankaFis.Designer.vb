Partial Class FrmBankaFis
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmBankaFis))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.btnSatirEkle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSatirSil = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOtoGenislik = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYukari = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAsagi = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKopyala = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYapistir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDisardanAl = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDışaVer = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKolonSecimi = New DevExpress.XtraBars.BarButtonItem()
        Me.StandaloneBarDockControl2 = New DevExpress.XtraBars.StandaloneBarDockControl()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.btnKaydet = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKaydetYeni = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSil = New DevExpress.XtraBars.BarButtonItem()
        Me.btnListe = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDetayBilgi = New DevExpress.XtraBars.BarSubItem()
        Me.BarHeaderItem2 = New DevExpress.XtraBars.BarHeaderItem()
        Me.btnYeniBankaKarti = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSeciliBankaBilgileri = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSeciliBankaHesapEkstresi = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSeciliKarsiBankaBilgileri = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSeciliKarsiBankaHesapEkstresi = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKayitBilgisi = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCariHeader = New DevExpress.XtraBars.BarHeaderItem()
        Me.btnYeniMusteriKarti = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSeciliMusteriBilgileri = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSeciliMusteriEkstresi = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKasaHeader = New DevExpress.XtraBars.BarHeaderItem()
        Me.btnYeniKasaKarti = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSeciliKasaKartiBilgileri = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSeciliKasaKartiDefteri = New DevExpress.XtraBars.BarButtonItem()
        Me.btnIlk = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.btnOnceki = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.btnKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem8 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYazdir = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem24 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOtomatikGenislik = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKolonSec = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDetay = New DevExpress.XtraBars.BarButtonItem()
        Me.BtnYapisdir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGridFocus = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSatirKopyala = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem25 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDisaVer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarHeaderItem1 = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarButtonItem10 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem11 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem12 = New DevExpress.XtraBars.BarButtonItem()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewBankaBakiye = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.GridControl3 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewBankaAltToplam = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.Bar4 = New DevExpress.XtraBars.Bar()
        Me.Bar5 = New DevExpress.XtraBars.Bar()
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.Bar6 = New DevExpress.XtraBars.Bar()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnSonraki = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSon = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYeni = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        Me.BarButtonItem26 = New DevExpress.XtraBars.BarButtonItem()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabFisBilgileri = New DevExpress.XtraTab.XtraTabPage()
        Me.txtbanfistar = New DevExpress.XtraEditors.DateEdit()
        Me.txtmuhkod = New DevExpress.XtraEditors.TextEdit()
        Me.txtmuhkod2 = New DevExpress.XtraEditors.TextEdit()
        Me.lblBanMuhKod = New DevExpress.XtraEditors.LabelControl()
        Me.lblKarsiBanMuhKod = New DevExpress.XtraEditors.LabelControl()
        Me.txtdurum = New DevExpress.XtraEditors.TextEdit()
        Me.lblFisKarAd = New DevExpress.XtraEditors.LabelControl()
        Me.lblFisKarKod = New DevExpress.XtraEditors.LabelControl()
        Me.lblBankaAdi = New DevExpress.XtraEditors.LabelControl()
        Me.lblBankaKodu = New DevExpress.XtraEditors.LabelControl()
        Me.txtbanfisevrakno3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtbanfisevrakno2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtbanfisevrakno1 = New DevExpress.XtraEditors.ButtonEdit()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.txtbanfisozkod3 = New DevExpress.XtraEditors.ButtonEdit()
        Me.lblozkod3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtbanfisozkod2 = New DevExpress.XtraEditors.ButtonEdit()
        Me.lblozkod1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtbanfisozkod1 = New DevExpress.XtraEditors.ButtonEdit()
        Me.lblozkod2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtbanfiskarkod = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtbanfiskod = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtbanfisad = New DevExpress.XtraEditors.TextEdit()
        Me.txtbanfiskarad = New DevExpress.XtraEditors.TextEdit()
        Me.tabEkBilgiler = New DevExpress.XtraTab.XtraTabPage()
        Me.txtbanfismasmer = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtbanfisisyeri = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.txtbanfisaciklama2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtbanfisaciklama1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtbanfisaciklama3 = New DevExpress.XtraEditors.TextEdit()
        Me.lblAciklama3 = New DevExpress.XtraEditors.LabelControl()
        Me.lblAciklama2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblAciklama1 = New DevExpress.XtraEditors.LabelControl()
        Me.tabDuzenleme = New DevExpress.XtraTab.XtraTabPage()
        Me.txtbanfisonaytar = New DevExpress.XtraEditors.DateEdit()
        Me.txtbanfiskontoltar = New DevExpress.XtraEditors.DateEdit()
        Me.txtbanfishaztar = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.txtbanfisonayaciklama = New DevExpress.XtraEditors.TextEdit()
        Me.txtbanfiskontrolaciklama = New DevExpress.XtraEditors.TextEdit()
        Me.txtbanfishazaciklama = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.txtbanfisonaykod = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtbanfiskontrolkod = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtbanfishazkod = New DevExpress.XtraEditors.ButtonEdit()
        Me.tabDovizBilgileri = New DevExpress.XtraTab.XtraTabPage()
        Me.txtbanfisdovkur = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtbanfisdovtutar = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.txtbanfisdovtur = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtbanfisdovkod = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtbanfisdovtar = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.tabBaglantiBilgileri = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraTabControl2 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabBirinciSirket = New DevExpress.XtraTab.XtraTabPage()
        Me.txtfiskarsirefno = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.txtfissevno = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl()
        Me.txtfistranstar = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl()
        Me.txtfistransedildi = New DevExpress.XtraEditors.CheckEdit()
        Me.txtbanfiskaynak = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtfistransrefno = New DevExpress.XtraEditors.TextEdit()
        Me.txtbanfisrefno = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl34 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl35 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl33 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl36 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl32 = New DevExpress.XtraEditors.LabelControl()
        Me.txtfismuhrefno = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl31 = New DevExpress.XtraEditors.LabelControl()
        Me.txtfistopcarrefno = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtfistopkasrefno = New DevExpress.XtraEditors.ButtonEdit()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewBankaFisKalemleri = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridBANHARISTIPNO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secislemcins = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colBANHARKARTIP = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.seckartipi = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colBANHARKARKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.seckart = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colBANHARKARUNVAN = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridBANHAREVRAKNO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridBANHARACIKLAMA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridBANHARBORC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.n2CalcEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.GridBANHARALACAK = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridBANHARDOVKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secdovkod = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridBANHARDOVTUR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secdovtur = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridBANHARDOVTUTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.n5CalcEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.GridBANHARVALORTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridBANHARVADETAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridBANHAROZKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secozkod = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridBANHARKARMUHKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secmuhkod = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridBANHARMUHADI = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridBANHARACIKLAMA1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridBANHARACIKLAMA2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridBANHARACIKLAMA3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridBANHARMASMER = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secmasmer = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridBANHARMASYUZ = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridBANHARMASTUT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridBANHARMASMUHKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridBANHARSTPYUZ = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridBANHARSTPTUT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridBANHARSTPMUHKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridBANHARFONYUZ = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridBANHARFONTUT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridBANHARFONMUHKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBanHarBanKod = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secbanka = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colBanHarBanAd = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridBANHARODENDI = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepOdendimi = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridBANHARDOVKUR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBanKarsiDovKod = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBanKarsiDovTur = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.seckarsidovtur = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colBanKarsiDovTut = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBanKarsiDovKur = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridBANHARTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridBANHARKARBANKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridBANHARKARSUBKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridHARKARHESAPNO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridBANHARKARIBANNO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridBANHARKARFIRADRES = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridBANHARKARFIRTEL = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridBANHARKARFIRVERADI = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridBANHARKARFIRVERNO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridBANHARKARFIRTCNO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridBANHARKARKARTNO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridBANHARODEREFNO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridBANHARODESIRANO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBanKarsiBanKod = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secKarsiBanka = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colBanKarsiBanAdi = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridBANHARDISTIP = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridBANHARDISKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.seckarsidovkod = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.BarLargeButtonItem1 = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.XtraTabControl3 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabBankaBakiye = New DevExpress.XtraTab.XtraTabPage()
        Me.tabKarsiBankaBakiye = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl4 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewKarsiBankaBakiye = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewBankaBakiye, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewBankaAltToplam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabFisBilgileri.SuspendLayout()
        CType(Me.txtbanfistar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbanfistar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmuhkod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmuhkod2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdurum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbanfisevrakno3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbanfisevrakno2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbanfisevrakno1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.txtbanfisozkod3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbanfisozkod2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbanfisozkod1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbanfiskarkod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbanfiskod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbanfisad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbanfiskarad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabEkBilgiler.SuspendLayout()
        CType(Me.txtbanfismasmer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbanfisisyeri.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbanfisaciklama2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbanfisaciklama1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbanfisaciklama3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabDuzenleme.SuspendLayout()
        CType(Me.txtbanfisonaytar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbanfisonaytar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbanfiskontoltar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbanfiskontoltar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbanfishaztar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbanfishaztar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbanfisonayaciklama.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbanfiskontrolaciklama.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbanfishazaciklama.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbanfisonaykod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbanfiskontrolkod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbanfishazkod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabDovizBilgileri.SuspendLayout()
        CType(Me.txtbanfisdovkur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbanfisdovtutar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbanfisdovtur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbanfisdovkod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbanfisdovtar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbanfisdovtar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabBaglantiBilgileri.SuspendLayout()
        CType(Me.XtraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl2.SuspendLayout()
        Me.tabBirinciSirket.SuspendLayout()
        CType(Me.txtfiskarsirefno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtfissevno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtfistranstar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtfistranstar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtfistransedildi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbanfiskaynak.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtfistransrefno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbanfisrefno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtfismuhrefno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtfistopcarrefno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtfistopkasrefno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewBankaFisKalemleri, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secislemcins, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seckartipi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seckart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.n2CalcEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secdovkod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secdovtur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.n5CalcEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secozkod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secmuhkod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secmasmer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secbanka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepOdendimi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seckarsidovtur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secKarsiBanka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seckarsidovkod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.XtraTabControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl3.SuspendLayout()
        Me.tabBankaBakiye.SuspendLayout()
        Me.tabKarsiBankaBakiye.SuspendLayout()
        CType(Me.GridControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewKarsiBankaBakiye, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.DockControls.Add(Me.StandaloneBarDockControl2)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnKaydet, Me.btnKaydetYeni, Me.btnSil, Me.btnListe, Me.btnDetayBilgi, Me.btnIlk, Me.btnOnceki, Me.btnKapat, Me.BarButtonItem8, Me.btnYazdir, Me.BarHeaderItem2, Me.btnYeniBankaKarti, Me.btnSeciliBankaBilgileri, Me.btnSeciliKarsiBankaBilgileri, Me.btnKayitBilgisi, Me.btnCariHeader, Me.btnYeniMusteriKarti, Me.btnSeciliMusteriBilgileri, Me.btnSeciliMusteriEkstresi, Me.btnKasaHeader, Me.btnYeniKasaKarti, Me.btnSeciliKasaKartiBilgileri, Me.BarButtonItem24, Me.btnOtomatikGenislik, Me.btnKolonSec, Me.btnDetay, Me.BtnYapisdir, Me.btnGridFocus, Me.btnSatirKopyala, Me.BarButtonItem25, Me.btnDisaVer, Me.btnSatirEkle, Me.btnSatirSil, Me.btnOtoGenislik, Me.btnYukari, Me.btnAsagi, Me.btnKopyala, Me.btnDisardanAl, Me.btnYapistir, Me.btnKolonSecimi, Me.btnDışaVer})
        Me.BarManager1.MainMenu = Me.Bar1
        Me.BarManager1.MaxItemId = 58
        '
        'Bar1
        '
        Me.Bar1.BarName = "Custom 2"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.Bar1.FloatLocation = New System.Drawing.Point(288, 354)
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnSatirEkle), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSatirSil), New DevExpress.XtraBars.LinkPersistInfo(Me.btnOtoGenislik, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnYukari, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnAsagi), New DevExpress.XtraBars.LinkPersistInfo(Me.btnKopyala, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnYapistir), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDisardanAl, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDışaVer), New DevExpress.XtraBars.LinkPersistInfo(Me.btnKolonSecimi, True)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawBorder = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.MultiLine = True
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.StandaloneBarDockControl = Me.StandaloneBarDockControl2
        Me.Bar1.Text = "Custom 2"
        '
        'btnSatirEkle
        '
        Me.btnSatirEkle.Caption = "Satır Ekle"
        Me.btnSatirEkle.Id = 48
        Me.btnSatirEkle.ImageOptions.Image = CType(resources.GetObject("btnSatirEkle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSatirEkle.ImageOptions.LargeImage = CType(resources.GetObject("btnSatirEkle.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnSatirEkle.Name = "btnSatirEkle"
        '
        'btnSatirSil
        '
        Me.btnSatirSil.Caption = "Satır Sil"
        Me.btnSatirSil.Id = 49
        Me.btnSatirSil.ImageOptions.Image = CType(resources.GetObject("btnSatirSil.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSatirSil.ImageOptions.LargeImage = CType(resources.GetObject("btnSatirSil.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnSatirSil.Name = "btnSatirSil"
        '
        'btnOtoGenislik
        '
        Me.btnOtoGenislik.Caption = "Otomatik Genişlik"
        Me.btnOtoGenislik.Id = 50
        Me.btnOtoGenislik.ImageOptions.Image = CType(resources.GetObject("btnOtoGenislik.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOtoGenislik.ImageOptions.LargeImage = CType(resources.GetObject("btnOtoGenislik.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnOtoGenislik.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys))
        Me.btnOtoGenislik.Name = "btnOtoGenislik"
        '
        'btnYukari
        '
        Me.btnYukari.Caption = "Yukarı"
        Me.btnYukari.Id = 51
        Me.btnYukari.ImageOptions.Image = CType(resources.GetObject("btnYukari.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYukari.ImageOptions.LargeImage = CType(resources.GetObject("btnYukari.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnYukari.Name = "btnYukari"
        '
        'btnAsagi
        '
        Me.btnAsagi.Caption = "Aşağı"
        Me.btnAsagi.Id = 52
        Me.btnAsagi.ImageOptions.Image = CType(resources.GetObject("btnAsagi.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAsagi.ImageOptions.LargeImage = CType(resources.GetObject("btnAsagi.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnAsagi.Name = "btnAsagi"
        '
        'btnKopyala
        '
        Me.btnKopyala.Caption = "Kopyala"
        Me.btnKopyala.Id = 53
        Me.btnKopyala.ImageOptions.Image = CType(resources.GetObject("btnKopyala.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKopyala.ImageOptions.LargeImage = CType(resources.GetObject("btnKopyala.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnKopyala.Name = "btnKopyala"
        '
        'btnYapistir
        '
        Me.btnYapistir.Caption = "Yapıştır"
        Me.btnYapistir.Id = 55
        Me.btnYapistir.ImageOptions.Image = CType(resources.GetObject("btnYapistir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYapistir.ImageOptions.LargeImage = CType(resources.GetObject("btnYapistir.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnYapistir.Name = "btnYapistir"
        '
        'btnDisardanAl
        '
        Me.btnDisardanAl.Caption = "Dışardan Al"
        Me.btnDisardanAl.Id = 54
        Me.btnDisardanAl.ImageOptions.Image = CType(resources.GetObject("btnDisardanAl.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDisardanAl.ImageOptions.LargeImage = CType(resources.GetObject("btnDisardanAl.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnDisardanAl.Name = "btnDisardanAl"
        '
        'btnDışaVer
        '
        Me.btnDışaVer.Caption = "Dışa Ver"
        Me.btnDışaVer.Id = 57
        Me.btnDışaVer.ImageOptions.Image = CType(resources.GetObject("btnDışaVer.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDışaVer.ImageOptions.LargeImage = CType(resources.GetObject("btnDışaVer.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnDışaVer.Name = "btnDışaVer"
        '
        'btnKolonSecimi
        '
        Me.btnKolonSecimi.Caption = "Kolon Seçimi"
        Me.btnKolonSecimi.Id = 56
        Me.btnKolonSecimi.ImageOptions.Image = CType(resources.GetObject("btnKolonSecimi.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKolonSecimi.ImageOptions.LargeImage = CType(resources.GetObject("btnKolonSecimi.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnKolonSecimi.Name = "btnKolonSecimi"
        '
        'StandaloneBarDockControl2
        '
        Me.StandaloneBarDockControl2.CausesValidation = False
        Me.StandaloneBarDockControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.StandaloneBarDockControl2.Location = New System.Drawing.Point(2, 27)
        Me.StandaloneBarDockControl2.Manager = Me.BarManager1
        Me.StandaloneBarDockControl2.Name = "StandaloneBarDockControl2"
        Me.StandaloneBarDockControl2.Size = New System.Drawing.Size(1458, 27)
        Me.StandaloneBarDockControl2.Text = "StandaloneBarDockControl2"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1462, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 694)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1462, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 694)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1462, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 694)
        '
        'btnKaydet
        '
        Me.btnKaydet.Caption = "Kaydet"
        Me.btnKaydet.Id = 0
        Me.btnKaydet.ImageOptions.Image = CType(resources.GetObject("btnKaydet.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKaydet.ImageOptions.LargeImage = CType(resources.GetObject("btnKaydet.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnKaydet.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnKaydet.Name = "btnKaydet"
        '
        'btnKaydetYeni
        '
        Me.btnKaydetYeni.Caption = "Kaydet ve Yeni"
        Me.btnKaydetYeni.Id = 18
        Me.btnKaydetYeni.ImageOptions.Image = CType(resources.GetObject("btnKaydetYeni.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKaydetYeni.ImageOptions.LargeImage = CType(resources.GetObject("btnKaydetYeni.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnKaydetYeni.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F2))
        Me.btnKaydetYeni.Name = "btnKaydetYeni"
        '
        'btnSil
        '
        Me.btnSil.Caption = "Sil"
        Me.btnSil.Id = 1
        Me.btnSil.ImageOptions.Image = CType(resources.GetObject("btnSil.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSil.ImageOptions.LargeImage = CType(resources.GetObject("btnSil.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnSil.Name = "btnSil"
        '
        'btnListe
        '
        Me.btnListe.Caption = "Liste"
        Me.btnListe.Id = 2
        Me.btnListe.ImageOptions.Image = CType(resources.GetObject("btnListe.ImageOptions.Image"), System.Drawing.Image)
        Me.btnListe.ImageOptions.LargeImage = CType(resources.GetObject("btnListe.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnListe.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.btnListe.Name = "btnListe"
        '
        'btnDetayBilgi
        '
        Me.btnDetayBilgi.Caption = "Detay Bilgi"
        Me.btnDetayBilgi.Id = 3
        Me.btnDetayBilgi.ImageOptions.Image = My.Resources.Resources.contact_16x161
        Me.btnDetayBilgi.ImageOptions.LargeImage = My.Resources.Resources.contact_32x321
        Me.btnDetayBilgi.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.btnYeniBankaKarti), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSeciliBankaBilgileri), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSeciliBankaHesapEkstresi), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSeciliKarsiBankaBilgileri), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSeciliKarsiBankaHesapEkstresi), New DevExpress.XtraBars.LinkPersistInfo(Me.btnKayitBilgisi, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCariHeader), New DevExpress.XtraBars.LinkPersistInfo(Me.btnYeniMusteriKarti), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSeciliMusteriBilgileri), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSeciliMusteriEkstresi), New DevExpress.XtraBars.LinkPersistInfo(Me.btnKasaHeader), New DevExpress.XtraBars.LinkPersistInfo(Me.btnYeniKasaKarti), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSeciliKasaKartiBilgileri), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSeciliKasaKartiDefteri)})
        Me.btnDetayBilgi.Name = "btnDetayBilgi"
        Me.btnDetayBilgi.ShowNavigationHeader = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BarHeaderItem2
        '
        Me.BarHeaderItem2.Caption = "Banka Yönetimi"
        Me.BarHeaderItem2.Id = 22
        Me.BarHeaderItem2.ImageOptions.Image = CType(resources.GetObject("BarHeaderItem2.ImageOptions.Image"), System.Drawing.Image)
        Me.BarHeaderItem2.ImageOptions.LargeImage = CType(resources.GetObject("BarHeaderItem2.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarHeaderItem2.Name = "BarHeaderItem2"
        '
        'btnYeniBankaKarti
        '
        Me.btnYeniBankaKarti.Caption = "Yeni Banka Hesap Kartı"
        Me.btnYeniBankaKarti.Id = 23
        Me.btnYeniBankaKarti.ImageOptions.Image = CType(resources.GetObject("btnYeniBankaKarti.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYeniBankaKarti.ImageOptions.LargeImage = CType(resources.GetObject("btnYeniBankaKarti.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnYeniBankaKarti.Name = "btnYeniBankaKarti"
        '
        'btnSeciliBankaBilgileri
        '
        Me.btnSeciliBankaBilgileri.Caption = "Seçili Banka Hesap Kartı Bilgileri"
        Me.btnSeciliBankaBilgileri.Enabled = False
        Me.btnSeciliBankaBilgileri.Id = 24
        Me.btnSeciliBankaBilgileri.ImageOptions.Image = CType(resources.GetObject("btnSeciliBankaBilgileri.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSeciliBankaBilgileri.ImageOptions.LargeImage = CType(resources.GetObject("btnSeciliBankaBilgileri.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnSeciliBankaBilgileri.Name = "btnSeciliBankaBilgileri"
        '
        'btnSeciliBankaHesapEkstresi
        '
        Me.btnSeciliBankaHesapEkstresi.Caption = "Seçili Banka Hesap Ekstresi"
        Me.btnSeciliBankaHesapEkstresi.Id = 43
        Me.btnSeciliBankaHesapEkstresi.ImageOptions.Image = My.Resources.Resources.boreport2_16x16
        Me.btnSeciliBankaHesapEkstresi.Name = "btnSeciliBankaHesapEkstresi"
        '
        'btnSeciliKarsiBankaBilgileri
        '
        Me.btnSeciliKarsiBankaBilgileri.Caption = "Seçili Karş.Banka Hesap Kartı Bilgileri"
        Me.btnSeciliKarsiBankaBilgileri.Enabled = False
        Me.btnSeciliKarsiBankaBilgileri.Id = 31
        Me.btnSeciliKarsiBankaBilgileri.ImageOptions.Image = CType(resources.GetObject("btnSeciliKarsiBankaBilgileri.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSeciliKarsiBankaBilgileri.ImageOptions.LargeImage = CType(resources.GetObject("btnSeciliKarsiBankaBilgileri.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnSeciliKarsiBankaBilgileri.Name = "btnSeciliKarsiBankaBilgileri"
        '
        'btnSeciliKarsiBankaHesapEkstresi
        '
        Me.btnSeciliKarsiBankaHesapEkstresi.Caption = "Seçili Karşı Banka Hesap Ekstresi"
        Me.btnSeciliKarsiBankaHesapEkstresi.Id = 44
        Me.btnSeciliKarsiBankaHesapEkstresi.ImageOptions.Image = My.Resources.Resources.boreport2_16x16
        Me.btnSeciliKarsiBankaHesapEkstresi.Name = "btnSeciliKarsiBankaHesapEkstresi"
        '
        'btnKayitBilgisi
        '
        Me.btnKayitBilgisi.Caption = "Kayıt Bilgisi"
        Me.btnKayitBilgisi.Id = 19
        Me.btnKayitBilgisi.ImageOptions.Image = CType(resources.GetObject("btnKayitBilgisi.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKayitBilgisi.ImageOptions.LargeImage = CType(resources.GetObject("btnKayitBilgisi.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnKayitBilgisi.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
        Me.btnKayitBilgisi.Name = "btnKayitBilgisi"
        '
        'btnCariHeader
        '
        Me.btnCariHeader.Caption = "Cari Yönetimi"
        Me.btnCariHeader.Id = 25
        Me.btnCariHeader.ImageOptions.Image = CType(resources.GetObject("btnCariHeader.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCariHeader.ImageOptions.LargeImage = CType(resources.GetObject("btnCariHeader.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnCariHeader.Name = "btnCariHeader"
        '
        'btnYeniMusteriKarti
        '
        Me.btnYeniMusteriKarti.Caption = "Yeni Cari Kart"
        Me.btnYeniMusteriKarti.Id = 26
        Me.btnYeniMusteriKarti.ImageOptions.Image = CType(resources.GetObject("btnYeniMusteriKarti.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYeniMusteriKarti.ImageOptions.LargeImage = CType(resources.GetObject("btnYeniMusteriKarti.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnYeniMusteriKarti.Name = "btnYeniMusteriKarti"
        '
        'btnSeciliMusteriBilgileri
        '
        Me.btnSeciliMusteriBilgileri.Caption = "Seçili Cari Kartı Bilgileri"
        Me.btnSeciliMusteriBilgileri.Enabled = False
        Me.btnSeciliMusteriBilgileri.Id = 27
        Me.btnSeciliMusteriBilgileri.ImageOptions.Image = CType(resources.GetObject("btnSeciliMusteriBilgileri.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSeciliMusteriBilgileri.ImageOptions.LargeImage = CType(resources.GetObject("btnSeciliMusteriBilgileri.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnSeciliMusteriBilgileri.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.F7), System.Windows.Forms.Keys))
        Me.btnSeciliMusteriBilgileri.Name = "btnSeciliMusteriBilgileri"
        '
        'btnSeciliMusteriEkstresi
        '
        Me.btnSeciliMusteriEkstresi.Caption = "Seçili Cari Hesap Ekstresi"
        Me.btnSeciliMusteriEkstresi.Enabled = False
        Me.btnSeciliMusteriEkstresi.Id = 32
        Me.btnSeciliMusteriEkstresi.ImageOptions.Image = CType(resources.GetObject("btnSeciliMusteriEkstresi.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSeciliMusteriEkstresi.ImageOptions.LargeImage = CType(resources.GetObject("btnSeciliMusteriEkstresi.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnSeciliMusteriEkstresi.Name = "btnSeciliMusteriEkstresi"
        '
        'btnKasaHeader
        '
        Me.btnKasaHeader.Caption = "Kasa Yönetimi"
        Me.btnKasaHeader.Id = 28
        Me.btnKasaHeader.ImageOptions.Image = CType(resources.GetObject("btnKasaHeader.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKasaHeader.ImageOptions.LargeImage = CType(resources.GetObject("btnKasaHeader.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnKasaHeader.Name = "btnKasaHeader"
        '
        'btnYeniKasaKarti
        '
        Me.btnYeniKasaKarti.Caption = "Yeni Kasa Kartı"
        Me.btnYeniKasaKarti.Id = 29
        Me.btnYeniKasaKarti.ImageOptions.Image = CType(resources.GetObject("btnYeniKasaKarti.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYeniKasaKarti.ImageOptions.LargeImage = CType(resources.GetObject("btnYeniKasaKarti.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnYeniKasaKarti.Name = "btnYeniKasaKarti"
        '
        'btnSeciliKasaKartiBilgileri
        '
        Me.btnSeciliKasaKartiBilgileri.Caption = "Seçili Kasa Kartı Bilgileri"
        Me.btnSeciliKasaKartiBilgileri.Enabled = False
        Me.btnSeciliKasaKartiBilgileri.Id = 30
        Me.btnSeciliKasaKartiBilgileri.ImageOptions.Image = CType(resources.GetObject("btnSeciliKasaKartiBilgileri.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSeciliKasaKartiBilgileri.ImageOptions.LargeImage = CType(resources.GetObject("btnSeciliKasaKartiBilgileri.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnSeciliKasaKartiBilgileri.Name = "btnSeciliKasaKartiBilgileri"
        '
        'btnSeciliKasaKartiDefteri
        '
        Me.btnSeciliKasaKartiDefteri.Caption = "Seçili Kasa Kartı Defteri"
        Me.btnSeciliKasaKartiDefteri.Id = 41
        Me.btnSeciliKasaKartiDefteri.ImageOptions.Image = My.Resources.Resources.boreport2_16x16
        Me.btnSeciliKasaKartiDefteri.ImageOptions.LargeImage = My.Resources.Resources.boreport2_32x32
        Me.btnSeciliKasaKartiDefteri.Name = "btnSeciliKasaKartiDefteri"
        '
        'btnIlk
        '
        Me.btnIlk.CaptionAlignment = DevExpress.XtraBars.BarItemCaptionAlignment.Right
        Me.btnIlk.Id = 20
        Me.btnIlk.ImageOptions.Image = CType(resources.GetObject("btnIlk.ImageOptions.Image"), System.Drawing.Image)
        Me.btnIlk.ImageOptions.LargeImage = CType(resources.GetObject("btnIlk.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnIlk.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F11), System.Windows.Forms.Keys))
        Me.btnIlk.Name = "btnIlk"
        ToolTipItem2.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[True]
        ToolTipItem2.Text = "<b>İlk Banka Fişi (F12)</b>"
        SuperToolTip1.Items.Add(ToolTipItem2)
        Me.btnIlk.SuperTip = SuperToolTip1
        '
        'btnOnceki
        '
        Me.btnOnceki.CaptionAlignment = DevExpress.XtraBars.BarItemCaptionAlignment.Right
        Me.btnOnceki.Id = 13
        Me.btnOnceki.ImageOptions.Image = CType(resources.GetObject("btnOnceki.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOnceki.ImageOptions.LargeImage = CType(resources.GetObject("btnOnceki.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnOnceki.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F11)
        Me.btnOnceki.Name = "btnOnceki"
        '
        'btnKapat
        '
        Me.btnKapat.Caption = "Kapat"
        Me.btnKapat.Id = 4
        Me.btnKapat.ImageOptions.Image = CType(resources.GetObject("btnKapat.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKapat.ImageOptions.LargeImage = CType(resources.GetObject("btnKapat.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnKapat.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.btnKapat.Name = "btnKapat"
        '
        'BarButtonItem8
        '
        Me.BarButtonItem8.Caption = "Görüntüle"
        Me.BarButtonItem8.Id = 9
        Me.BarButtonItem8.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys))
        Me.BarButtonItem8.Name = "BarButtonItem8"
        '
        'btnYazdir
        '
        Me.btnYazdir.Caption = "Yazdır"
        Me.btnYazdir.Id = 10
        Me.btnYazdir.ImageOptions.Image = My.Resources.Resources.print_16x16
        Me.btnYazdir.ImageOptions.LargeImage = My.Resources.Resources.print_32x32
        Me.btnYazdir.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4)
        Me.btnYazdir.Name = "btnYazdir"
        '
        'BarButtonItem24
        '
        Me.BarButtonItem24.Caption = "Form Tasarımını Kaydet"
        Me.BarButtonItem24.Id = 34
        Me.BarButtonItem24.Name = "BarButtonItem24"
        '
        'btnOtomatikGenislik
        '
        Me.btnOtomatikGenislik.Caption = "Otomatik Genişlik"
        Me.btnOtomatikGenislik.Id = 2
        Me.btnOtomatikGenislik.ImageOptions.Image = CType(resources.GetObject("btnOtomatikGenislik.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOtomatikGenislik.ImageOptions.LargeImage = CType(resources.GetObject("btnOtomatikGenislik.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnOtomatikGenislik.Name = "btnOtomatikGenislik"
        '
        'btnKolonSec
        '
        Me.btnKolonSec.Caption = "Sütun Seçimi"
        Me.btnKolonSec.Id = 7
        Me.btnKolonSec.ImageOptions.Image = CType(resources.GetObject("btnKolonSec.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKolonSec.ImageOptions.LargeImage = CType(resources.GetObject("btnKolonSec.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnKolonSec.Name = "btnKolonSec"
        '
        'btnDetay
        '
        Me.btnDetay.Caption = "Kart Detay Bilgi"
        Me.btnDetay.Id = 9
        Me.btnDetay.ImageOptions.Image = CType(resources.GetObject("btnDetay.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDetay.Name = "btnDetay"
        '
        'BtnYapisdir
        '
        Me.BtnYapisdir.Caption = "Yapıştır"
        Me.BtnYapisdir.Id = 8
        Me.BtnYapisdir.ImageOptions.Image = CType(resources.GetObject("BtnYapisdir.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnYapisdir.ImageOptions.LargeImage = CType(resources.GetObject("BtnYapisdir.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnYapisdir.Name = "BtnYapisdir"
        '
        'btnGridFocus
        '
        Me.btnGridFocus.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnGridFocus.Id = 13
        Me.btnGridFocus.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.PageDown), System.Windows.Forms.Keys))
        Me.btnGridFocus.Name = "btnGridFocus"
        '
        'btnSatirKopyala
        '
        Me.btnSatirKopyala.Caption = "BarButtonItem23"
        Me.btnSatirKopyala.Id = 43
        Me.btnSatirKopyala.ImageOptions.Image = CType(resources.GetObject("btnSatirKopyala.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSatirKopyala.ImageOptions.LargeImage = CType(resources.GetObject("btnSatirKopyala.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnSatirKopyala.Name = "btnSatirKopyala"
        '
        'BarButtonItem25
        '
        Me.BarButtonItem25.Caption = "BarButtonItem25"
        Me.BarButtonItem25.Id = 44
        Me.BarButtonItem25.ImageOptions.Image = CType(resources.GetObject("BarButtonItem25.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem25.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem25.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem25.Name = "BarButtonItem25"
        '
        'btnDisaVer
        '
        Me.btnDisaVer.Caption = "Dışa Ver"
        Me.btnDisaVer.Id = 47
        Me.btnDisaVer.Name = "btnDisaVer"
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "Satır Ekle"
        Me.BarButtonItem5.Id = 5
        Me.BarButtonItem5.ImageOptions.Image = CType(resources.GetObject("BarButtonItem5.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem5.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem5.ImageOptions.LargeImage"), System.Drawing.Image)
        InitializeSeritVeFisBilgileri()
        InitializeEkSekmeler()
        InitializeKalemIzgarasi()
        InitializeBakiyeSekmeleri()
    End Sub
End Class
