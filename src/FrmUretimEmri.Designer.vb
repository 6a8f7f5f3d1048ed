Partial Class FrmUretimEmri
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmUretimEmri))
        Me.GridControlSeriNo = New DevExpress.XtraGrid.GridControl()
        Me.GridViewSeriNo = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colSeriSiraNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSeriNumarasi = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSeriKullanildi = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.panelSeriNo = New DevExpress.XtraEditors.PanelControl()
        Me.btnSeriNoOlustur = New DevExpress.XtraEditors.SimpleButton()
        Me.lblSeriNoAdet = New DevExpress.XtraEditors.LabelControl()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.btnKaydet = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKaydetYeni = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYeni = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSil = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYazdir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnListe = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem3 = New DevExpress.XtraBars.BarSubItem()
        Me.btnKayitBilgisi = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.Bar8 = New DevExpress.XtraBars.Bar()
        Me.btnSatinalmaOnayaGonder = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYenidenSatTalepOlustur = New DevExpress.XtraBars.BarButtonItem()
        Me.StandaloneBarDockControl5 = New DevExpress.XtraBars.StandaloneBarDockControl()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.StandaloneBarDockControl2 = New DevExpress.XtraBars.StandaloneBarDockControl()
        Me.StandaloneBarDockControl1 = New DevExpress.XtraBars.StandaloneBarDockControl()
        Me.StandaloneBarDockControl3 = New DevExpress.XtraBars.StandaloneBarDockControl()
        Me.StandaloneBarDockControl4 = New DevExpress.XtraBars.StandaloneBarDockControl()
        Me.StandaloneBarDockControl6 = New DevExpress.XtraBars.StandaloneBarDockControl()
        Me.StandaloneBarDockControl7 = New DevExpress.XtraBars.StandaloneBarDockControl()
        Me.StandaloneBarDockControl8 = New DevExpress.XtraBars.StandaloneBarDockControl()
        Me.BarButtonItem20 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem21 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDepo = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemCheckedComboBoxEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit()
        Me.btnDisaVerIhtıyac = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem2 = New DevExpress.XtraBars.BarSubItem()
        Me.btnUrunKarti = New DevExpress.XtraBars.BarButtonItem()
        Me.btnUrunBilgileri = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOtoGenislikIhtıyac = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSutunSecimiIhtiyac = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDisaVer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnStkKarti = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDetayBilgi = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOtoGenislik = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDepTalFisGoruntule = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDepoTalepleriniYayinla = New DevExpress.XtraBars.BarButtonItem()
        Me.btnIsEmriYayinla = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOperasyonEkle = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOperasyonSil = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTümünüGenisletGant = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTumunuDaraltGant = New DevExpress.XtraBars.BarButtonItem()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.BarManager2 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar4 = New DevExpress.XtraBars.Bar()
        Me.btnBilesenBilgileri = New DevExpress.XtraBars.BarStaticItem()
        Me.btnTumunuGenislet = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTumunuDaralt = New DevExpress.XtraBars.BarButtonItem()
        Me.btnArayaSatirEkle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSatirEkle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSatirSil = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOtoGenislikBilesen = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSutunSecimiBilesen = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDisaVerBilesen = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.btnBilesenKarti = New DevExpress.XtraBars.BarButtonItem()
        Me.btnBilesenDetayBilgi = New DevExpress.XtraBars.BarButtonItem()
        Me.btnRecete = New DevExpress.XtraBars.BarButtonItem()
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.Bar5 = New DevExpress.XtraBars.Bar()
        Me.Bar7 = New DevExpress.XtraBars.Bar()
        Me.btnYukari = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAsagi = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.btnCopy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem14 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem16 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem19 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem22 = New DevExpress.XtraBars.BarButtonItem()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabFisBilgileri = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraTabControl2 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.TreeListUretimEmri = New DevExpress.XtraTreeList.TreeList()
        Me.colUrunKodu = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.secStkKod = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colUrunCinsi = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colStkBrm = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.secBirim = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.colURTRECMIKTAR = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.secMiktar = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colURTRECMIKTAR2 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colURTRECMIKTAR3 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colOperasyon = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.RepositoryItemCheckedComboBoxEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit()
        Me.TreeListColumn4 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colURTRECEN = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colURTRECBOY = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colURTRECKALINLIK = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn8 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn9 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn11 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn12 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.secBilesenTipi = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colURTRECDEPMIKTAR = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colURTRECHESMIKTAR = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colURTRECRECMIKTAR = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn22 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.secRecTip = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.tabMRP = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewMRP = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTEMRMRPRECMIKTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTEMRMRPDEPBAKIYE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTEMRMRPSTKSINYAL = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTEMRMRPDEPOTALEPMIKTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTEMRMRPISEMRIMIKTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coURTEMRMRPSATINALMASIPMIKTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTEMRMRPSATISSIPMIKTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTEMRMRPONAYLITALMIKTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTEMRMRPSANALBAKIYE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tabDepoTalepleri = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl3 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewDepodanTuketilecekler = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARMIKTAR2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn33 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn34 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupControl6 = New DevExpress.XtraEditors.GroupControl()
        Me.lblStkFisOzkod1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDepTalOzkod1 = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtDepTalOzkod2 = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtDepTalOzkod3 = New DevExpress.XtraEditors.ButtonEdit()
        Me.lblStkFisOzkod2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblStkFisOzkod3 = New DevExpress.XtraEditors.LabelControl()
        Me.tabSatinalmaTalep = New DevExpress.XtraTab.XtraTabPage()
        Me.UserTopluTalep1 = New ObredexSatinAlmaForms.userTopluTalep()
        Me.tabIsEmri = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl4 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewIsemri = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOperasyonSiraNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secOperasyon = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secHane = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colURTISHARMIKTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn35 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secSure = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secIstasyon = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn29 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn30 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn31 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn32 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secEmirFisi = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.RepositoryItemTimeEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl7 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupControl7 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.txtIsEmriFisTipi = New DevExpress.XtraEditors.LookUpEdit()
        Me.GroupControl8 = New DevExpress.XtraEditors.GroupControl()
        Me.txtIsEmriOzKod3 = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtIsEmriOzKod2 = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtIsEmriOzKod1 = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.tabDokuman = New DevExpress.XtraTab.XtraTabPage()
        Me.UserDocument1 = New ObredexComponents.userDocument()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.txtBagUrtEmrNo = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtAnaUretimTarihi = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.txtIsEmriRefNo = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDepTalFisRefNo = New DevExpress.XtraEditors.ButtonEdit()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.btnHesapla = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMiktar = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.SeparatorControl1 = New DevExpress.XtraEditors.SeparatorControl()
        Me.GroupTuketimDepo = New DevExpress.XtraEditors.GroupControl()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewTuketimDepolar = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secDepoSil = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.txtDepoSecim = New DevExpress.XtraEditors.LookUpEdit()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.chkKarsila = New DevExpress.XtraEditors.CheckEdit()
        Me.SeparatorControl2 = New DevExpress.XtraEditors.SeparatorControl()
        Me.txtRefNo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtEmirTipi = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtTerminTarihi = New DevExpress.XtraEditors.DateEdit()
        Me.txtStkKod = New DevExpress.XtraEditors.TextEdit()
        Me.txtBirim = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtEvrakNo2 = New DevExpress.XtraEditors.ButtonEdit()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtOzKod1 = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtOzKod2 = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtOzKod3 = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.txtRecKod = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMamDepo = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.txtRecMiktar = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtStkCinsi = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txtRecAciklama = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAciklama = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtEvrakNo1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTarih = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.UserIsEmriList1 = New MivaNia.userIsEmriList()
        Me.XtraTabPage4 = New DevExpress.XtraTab.XtraTabPage()
        Me.tabGecmis = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl5 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewLog = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn36 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn37 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secLogKonu = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridColumn38 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn39 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secKullanici = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridColumn41 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn40 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn42 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn43 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn44 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn45 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tabGant = New DevExpress.XtraTab.XtraTabPage()
        Me.GanttControl1 = New DevExpress.XtraGantt.GanttControl()
        Me.tabGerceklesenGantt = New DevExpress.XtraTab.XtraTabPage()
        Me.GanttControlGerceklesen = New DevExpress.XtraGantt.GanttControl()
        Me.pnlGerceklesenGantt = New DevExpress.XtraEditors.PanelControl()
        Me.lblGerceklesenGanttOzet = New DevExpress.XtraEditors.LabelControl()
        Me.lblGerceklesenGanttTakvim = New DevExpress.XtraEditors.LabelControl()
        Me.lblGerceklesenGanttRenkler = New DevExpress.XtraEditors.LabelControl()
        Me.btnGerceklesenGanttDaralt = New DevExpress.XtraEditors.SimpleButton()
        Me.btnGerceklesenGanttGenislet = New DevExpress.XtraEditors.SimpleButton()
        Me.btnGerceklesenGanttYenile = New DevExpress.XtraEditors.SimpleButton()
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.Bar6 = New DevExpress.XtraBars.Bar()
        Me.BarManager3 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar9 = New DevExpress.XtraBars.Bar()
        Me.Bar10 = New DevExpress.XtraBars.Bar()
        Me.btnMrpDisaVer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl5 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl6 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl7 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl8 = New DevExpress.XtraBars.BarDockControl()
        Me.BarManager4 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar12 = New DevExpress.XtraBars.Bar()
        Me.btnYenile = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl9 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl10 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl11 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl12 = New DevExpress.XtraBars.BarDockControl()
        Me.BarManager5 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar13 = New DevExpress.XtraBars.Bar()
        Me.BarDockControl13 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl14 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl15 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl16 = New DevExpress.XtraBars.BarDockControl()
        Me.btnGanttGetir = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.GridControlSeriNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewSeriNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panelSeriNo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelSeriNo.SuspendLayout()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckedComboBoxEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabFisBilgileri.SuspendLayout()
        CType(Me.XtraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl2.SuspendLayout()
        Me.XtraTabPage3.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.TreeListUretimEmri, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secStkKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secBirim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secMiktar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckedComboBoxEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secBilesenTipi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secRecTip, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabMRP.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewMRP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabDepoTalepleri.SuspendLayout()
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewDepodanTuketilecekler, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl6.SuspendLayout()
        CType(Me.txtDepTalOzkod1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDepTalOzkod2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDepTalOzkod3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabSatinalmaTalep.SuspendLayout()
        Me.tabIsEmri.SuspendLayout()
        CType(Me.GridControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewIsemri, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secOperasyon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secHane, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secSure, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secIstasyon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secEmirFisi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTimeEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl7.SuspendLayout()
        CType(Me.GroupControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl7.SuspendLayout()
        CType(Me.txtIsEmriFisTipi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl8.SuspendLayout()
        CType(Me.txtIsEmriOzKod3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsEmriOzKod2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsEmriOzKod1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabDokuman.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.txtBagUrtEmrNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAnaUretimTarihi.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAnaUretimTarihi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsEmriRefNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDepTalFisRefNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.txtMiktar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupTuketimDepo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupTuketimDepo.SuspendLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewTuketimDepolar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secDepoSil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.txtDepoSecim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.chkKarsila.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRefNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmirTipi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTerminTarihi.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTerminTarihi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStkKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBirim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEvrakNo2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.txtOzKod1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzKod2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzKod3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRecKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMamDepo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRecMiktar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStkCinsi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRecAciklama.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAciklama.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEvrakNo1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTarih.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTarih.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        Me.XtraTabPage4.SuspendLayout()
        Me.tabGecmis.SuspendLayout()
        CType(Me.GridControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewLog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secLogKonu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secKullanici, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabGant.SuspendLayout()
        CType(Me.GanttControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabGerceklesenGantt.SuspendLayout()
        CType(Me.GanttControlGerceklesen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlGerceklesenGantt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlGerceklesenGantt.SuspendLayout()
        CType(Me.BarManager3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControlSeriNo
        '
        Me.GridControlSeriNo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControlSeriNo.Location = New System.Drawing.Point(0, 48)
        Me.GridControlSeriNo.MainView = Me.GridViewSeriNo
        Me.GridControlSeriNo.Name = "GridControlSeriNo"
        Me.GridControlSeriNo.Size = New System.Drawing.Size(1391, 658)
        Me.GridControlSeriNo.TabIndex = 1
        Me.GridControlSeriNo.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewSeriNo})
        '
        'GridViewSeriNo
        '
        Me.GridViewSeriNo.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colSeriSiraNo, Me.colSeriNumarasi, Me.colSeriKullanildi})
        Me.GridViewSeriNo.GridControl = Me.GridControlSeriNo
        Me.GridViewSeriNo.Name = "GridViewSeriNo"
        Me.GridViewSeriNo.OptionsBehavior.Editable = False
        Me.GridViewSeriNo.OptionsView.ShowAutoFilterRow = True
        Me.GridViewSeriNo.OptionsView.ShowFooter = True
        Me.GridViewSeriNo.OptionsView.ShowGroupPanel = False
        '
        'colSeriSiraNo
        '
        Me.colSeriSiraNo.Caption = "Sıra No"
        Me.colSeriSiraNo.FieldName = "SIRANO"
        Me.colSeriSiraNo.Name = "colSeriSiraNo"
        Me.colSeriSiraNo.Width = 100
        '
        'colSeriNumarasi
        '
        Me.colSeriNumarasi.Caption = "Seri No"
        Me.colSeriNumarasi.FieldName = "SERINO"
        Me.colSeriNumarasi.Name = "colSeriNumarasi"
        Me.colSeriNumarasi.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "SERINO", "Seri sayisi: {0}")})
        Me.colSeriNumarasi.Visible = True
        Me.colSeriNumarasi.VisibleIndex = 0
        Me.colSeriNumarasi.Width = 650
        '
        'colSeriKullanildi
        '
        Me.colSeriKullanildi.Caption = "Kullanıldı Mı?"
        Me.colSeriKullanildi.FieldName = "KULLANILDI"
        Me.colSeriKullanildi.Name = "colSeriKullanildi"
        Me.colSeriKullanildi.Visible = True
        Me.colSeriKullanildi.VisibleIndex = 1
        Me.colSeriKullanildi.Width = 120
        '
        'panelSeriNo
        '
        Me.panelSeriNo.Controls.Add(Me.btnSeriNoOlustur)
        Me.panelSeriNo.Controls.Add(Me.lblSeriNoAdet)
        Me.panelSeriNo.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelSeriNo.Location = New System.Drawing.Point(0, 0)
        Me.panelSeriNo.Name = "panelSeriNo"
        Me.panelSeriNo.Size = New System.Drawing.Size(1391, 48)
        Me.panelSeriNo.TabIndex = 0
        '
        'btnSeriNoOlustur
        '
        Me.btnSeriNoOlustur.Location = New System.Drawing.Point(10, 9)
        Me.btnSeriNoOlustur.Name = "btnSeriNoOlustur"
        Me.btnSeriNoOlustur.Size = New System.Drawing.Size(190, 30)
        Me.btnSeriNoOlustur.TabIndex = 0
        Me.btnSeriNoOlustur.Text = "Seri Numaralarini Olustur"
        '
        'lblSeriNoAdet
        '
        Me.lblSeriNoAdet.Location = New System.Drawing.Point(218, 17)
        Me.lblSeriNoAdet.Name = "lblSeriNoAdet"
        Me.lblSeriNoAdet.Size = New System.Drawing.Size(154, 13)
        Me.lblSeriNoAdet.TabIndex = 1
        Me.lblSeriNoAdet.Text = "Üretim miktarı : 0 | Seri sayısı : 0"
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1, Me.Bar8})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.DockControls.Add(Me.StandaloneBarDockControl2)
        Me.BarManager1.DockControls.Add(Me.StandaloneBarDockControl1)
        Me.BarManager1.DockControls.Add(Me.StandaloneBarDockControl3)
        Me.BarManager1.DockControls.Add(Me.StandaloneBarDockControl4)
        Me.BarManager1.DockControls.Add(Me.StandaloneBarDockControl5)
        Me.BarManager1.DockControls.Add(Me.StandaloneBarDockControl6)
        Me.BarManager1.DockControls.Add(Me.StandaloneBarDockControl7)
        Me.BarManager1.DockControls.Add(Me.StandaloneBarDockControl8)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnKaydet, Me.btnYeni, Me.btnKaydetYeni, Me.btnKapat, Me.btnListe, Me.btnYazdir, Me.BarButtonItem20, Me.BarButtonItem21, Me.btnDepo, Me.btnDisaVerIhtıyac, Me.BarSubItem2, Me.btnUrunKarti, Me.btnUrunBilgileri, Me.btnOtoGenislikIhtıyac, Me.btnSutunSecimiIhtiyac, Me.btnDisaVer, Me.BarButtonItem3, Me.btnStkKarti, Me.btnDetayBilgi, Me.btnOtoGenislik, Me.btnDepTalFisGoruntule, Me.btnDepoTalepleriniYayinla, Me.btnSatinalmaOnayaGonder, Me.btnIsEmriYayinla, Me.BarSubItem3, Me.btnKayitBilgisi, Me.btnSil, Me.btnYenidenSatTalepOlustur, Me.btnOperasyonEkle, Me.BarButtonItem2, Me.btnOperasyonSil, Me.btnTümünüGenisletGant, Me.btnTumunuDaraltGant})
        Me.BarManager1.MainMenu = Me.Bar8
        Me.BarManager1.MaxItemId = 43
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit1, Me.RepositoryItemCheckedComboBoxEdit2})
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKaydet, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKaydetYeni, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYeni, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSil, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYazdir, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnListe, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItem3, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKapat, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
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
        Me.btnKaydetYeni.Caption = "Kaydet && Yeni"
        Me.btnKaydetYeni.Id = 2
        Me.btnKaydetYeni.ImageOptions.Image = CType(resources.GetObject("btnKaydetYeni.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKaydetYeni.ImageOptions.LargeImage = CType(resources.GetObject("btnKaydetYeni.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnKaydetYeni.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys))
        Me.btnKaydetYeni.Name = "btnKaydetYeni"
        '
        'btnYeni
        '
        Me.btnYeni.Caption = "Yeni"
        Me.btnYeni.Id = 1
        Me.btnYeni.ImageOptions.Image = CType(resources.GetObject("btnYeni.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYeni.ImageOptions.LargeImage = CType(resources.GetObject("btnYeni.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnYeni.Name = "btnYeni"
        '
        'btnSil
        '
        Me.btnSil.Caption = "Sil"
        Me.btnSil.Id = 34
        Me.btnSil.ImageOptions.Image = CType(resources.GetObject("btnSil.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSil.Name = "btnSil"
        '
        'btnYazdir
        '
        Me.btnYazdir.Caption = "Yazdır"
        Me.btnYazdir.Id = 6
        Me.btnYazdir.ImageOptions.Image = CType(resources.GetObject("btnYazdir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYazdir.ImageOptions.LargeImage = CType(resources.GetObject("btnYazdir.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnYazdir.Name = "btnYazdir"
        '
        'btnListe
        '
        Me.btnListe.Caption = "Liste"
        Me.btnListe.Id = 5
        Me.btnListe.ImageOptions.Image = CType(resources.GetObject("btnListe.ImageOptions.Image"), System.Drawing.Image)
        Me.btnListe.ImageOptions.LargeImage = CType(resources.GetObject("btnListe.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnListe.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.btnListe.Name = "btnListe"
        '
        'BarSubItem3
        '
        Me.BarSubItem3.Caption = "Detay Bilgi"
        Me.BarSubItem3.Id = 32
        Me.BarSubItem3.ImageOptions.Image = CType(resources.GetObject("BarSubItem3.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItem3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKayitBilgisi, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.BarSubItem3.Name = "BarSubItem3"
        '
        'btnKayitBilgisi
        '
        Me.btnKayitBilgisi.Caption = "Kayıt Bilgisi"
        Me.btnKayitBilgisi.Id = 33
        Me.btnKayitBilgisi.ImageOptions.Image = CType(resources.GetObject("btnKayitBilgisi.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKayitBilgisi.Name = "btnKayitBilgisi"
        '
        'btnKapat
        '
        Me.btnKapat.Caption = "Kapat"
        Me.btnKapat.Id = 3
        Me.btnKapat.ImageOptions.Image = CType(resources.GetObject("btnKapat.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKapat.ImageOptions.LargeImage = CType(resources.GetObject("btnKapat.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnKapat.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.btnKapat.Name = "btnKapat"
        '
        'Bar8
        '
        Me.Bar8.BarName = "Custom 3"
        Me.Bar8.DockCol = 0
        Me.Bar8.DockRow = 0
        Me.Bar8.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.Bar8.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSatinalmaOnayaGonder, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYenidenSatTalepOlustur, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar8.OptionsBar.DrawBorder = False
        Me.Bar8.OptionsBar.DrawDragBorder = False
        Me.Bar8.OptionsBar.MultiLine = True
        Me.Bar8.OptionsBar.UseWholeRow = True
        Me.Bar8.StandaloneBarDockControl = Me.StandaloneBarDockControl5
        Me.Bar8.Text = "Custom 3"
        '
        'btnSatinalmaOnayaGonder
        '
        Me.btnSatinalmaOnayaGonder.Caption = "Satınalma Taleplerini Yayınla"
        Me.btnSatinalmaOnayaGonder.Id = 28
        Me.btnSatinalmaOnayaGonder.ImageOptions.Image = CType(resources.GetObject("btnSatinalmaOnayaGonder.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSatinalmaOnayaGonder.Name = "btnSatinalmaOnayaGonder"
        '
        'btnYenidenSatTalepOlustur
        '
        Me.btnYenidenSatTalepOlustur.Caption = "Yeni Satınalma Talebi Oluştur"
        Me.btnYenidenSatTalepOlustur.Id = 35
        Me.btnYenidenSatTalepOlustur.ImageOptions.Image = CType(resources.GetObject("btnYenidenSatTalepOlustur.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYenidenSatTalepOlustur.Name = "btnYenidenSatTalepOlustur"
        '
        'StandaloneBarDockControl5
        '
        Me.StandaloneBarDockControl5.CausesValidation = False
        Me.StandaloneBarDockControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.StandaloneBarDockControl5.Location = New System.Drawing.Point(0, 0)
        Me.StandaloneBarDockControl5.Manager = Me.BarManager1
        Me.StandaloneBarDockControl5.Name = "StandaloneBarDockControl5"
        Me.StandaloneBarDockControl5.Size = New System.Drawing.Size(1389, 23)
        Me.StandaloneBarDockControl5.Text = "StandaloneBarDockControl5"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1393, 33)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 765)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1393, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 33)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 732)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1393, 33)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 732)
        '
        'StandaloneBarDockControl2
        '
        Me.StandaloneBarDockControl2.CausesValidation = False
        Me.StandaloneBarDockControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.StandaloneBarDockControl2.Location = New System.Drawing.Point(0, 0)
        Me.StandaloneBarDockControl2.Manager = Me.BarManager1
        Me.StandaloneBarDockControl2.Name = "StandaloneBarDockControl2"
        Me.StandaloneBarDockControl2.Size = New System.Drawing.Size(1389, 26)
        Me.StandaloneBarDockControl2.Text = "StandaloneBarDockControl2"
        '
        'StandaloneBarDockControl1
        '
        Me.StandaloneBarDockControl1.CausesValidation = False
        Me.StandaloneBarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.StandaloneBarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.StandaloneBarDockControl1.Manager = Me.BarManager1
        Me.StandaloneBarDockControl1.Name = "StandaloneBarDockControl1"
        Me.StandaloneBarDockControl1.Size = New System.Drawing.Size(1082, 24)
        Me.StandaloneBarDockControl1.Text = "StandaloneBarDockControl1"
        '
        'StandaloneBarDockControl3
        '
        Me.StandaloneBarDockControl3.CausesValidation = False
        Me.StandaloneBarDockControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.StandaloneBarDockControl3.Location = New System.Drawing.Point(0, 0)
        Me.StandaloneBarDockControl3.Manager = Me.BarManager1
        Me.StandaloneBarDockControl3.Name = "StandaloneBarDockControl3"
        Me.StandaloneBarDockControl3.Size = New System.Drawing.Size(1082, 24)
        Me.StandaloneBarDockControl3.Text = "StandaloneBarDockControl3"
        '
        'StandaloneBarDockControl4
        '
        Me.StandaloneBarDockControl4.CausesValidation = False
        Me.StandaloneBarDockControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.StandaloneBarDockControl4.Location = New System.Drawing.Point(2, 83)
        Me.StandaloneBarDockControl4.Manager = Me.BarManager1
        Me.StandaloneBarDockControl4.Name = "StandaloneBarDockControl4"
        Me.StandaloneBarDockControl4.Size = New System.Drawing.Size(387, 23)
        Me.StandaloneBarDockControl4.Text = "StandaloneBarDockControl4"
        '
        'StandaloneBarDockControl6
        '
        Me.StandaloneBarDockControl6.CausesValidation = False
        Me.StandaloneBarDockControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.StandaloneBarDockControl6.Location = New System.Drawing.Point(0, 0)
        Me.StandaloneBarDockControl6.Manager = Me.BarManager1
        Me.StandaloneBarDockControl6.Name = "StandaloneBarDockControl6"
        Me.StandaloneBarDockControl6.Size = New System.Drawing.Size(1389, 30)
        Me.StandaloneBarDockControl6.Text = "StandaloneBarDockControl6"
        '
        'StandaloneBarDockControl7
        '
        Me.StandaloneBarDockControl7.CausesValidation = False
        Me.StandaloneBarDockControl7.Dock = System.Windows.Forms.DockStyle.Top
        Me.StandaloneBarDockControl7.Location = New System.Drawing.Point(0, 0)
        Me.StandaloneBarDockControl7.Manager = Me.BarManager1
        Me.StandaloneBarDockControl7.Name = "StandaloneBarDockControl7"
        Me.StandaloneBarDockControl7.Size = New System.Drawing.Size(1391, 23)
        Me.StandaloneBarDockControl7.Text = "StandaloneBarDockControl7"
        '
        'StandaloneBarDockControl8
        '
        Me.StandaloneBarDockControl8.CausesValidation = False
        Me.StandaloneBarDockControl8.Dock = System.Windows.Forms.DockStyle.Top
        Me.StandaloneBarDockControl8.Location = New System.Drawing.Point(0, 0)
        Me.StandaloneBarDockControl8.Manager = Me.BarManager1
        Me.StandaloneBarDockControl8.Name = "StandaloneBarDockControl8"
        Me.StandaloneBarDockControl8.Size = New System.Drawing.Size(1391, 24)
        Me.StandaloneBarDockControl8.Text = "StandaloneBarDockControl8"
        '
        'BarButtonItem20
        '
        Me.BarButtonItem20.Caption = "BarButtonItem20"
        Me.BarButtonItem20.Id = 8
        Me.BarButtonItem20.Name = "BarButtonItem20"
        '
        'BarButtonItem21
        '
        Me.BarButtonItem21.Caption = "BarButtonItem21"
        Me.BarButtonItem21.Id = 10
        Me.BarButtonItem21.Name = "BarButtonItem21"
        '
        'btnDepo
        '
        Me.btnDepo.Caption = "Depo"
        Me.btnDepo.Edit = Me.RepositoryItemCheckedComboBoxEdit2
        Me.btnDepo.EditWidth = 150
        Me.btnDepo.Id = 11
        Me.btnDepo.Name = "btnDepo"
        Me.btnDepo.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'RepositoryItemCheckedComboBoxEdit2
        '
        Me.RepositoryItemCheckedComboBoxEdit2.AutoHeight = False
        Me.RepositoryItemCheckedComboBoxEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.RepositoryItemCheckedComboBoxEdit2.Name = "RepositoryItemCheckedComboBoxEdit2"
        '
        'btnDisaVerIhtıyac
        '
        Me.btnDisaVerIhtıyac.Caption = "Dışa Ver"
        Me.btnDisaVerIhtıyac.Id = 13
        Me.btnDisaVerIhtıyac.ImageOptions.Image = CType(resources.GetObject("btnDisaVerIhtıyac.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDisaVerIhtıyac.ImageOptions.LargeImage = CType(resources.GetObject("btnDisaVerIhtıyac.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnDisaVerIhtıyac.Name = "btnDisaVerIhtıyac"
        '
        'BarSubItem2
        '
        Me.BarSubItem2.Caption = "Detay"
        Me.BarSubItem2.Id = 14
        Me.BarSubItem2.ImageOptions.Image = CType(resources.GetObject("BarSubItem2.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItem2.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItem2.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItem2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnUrunKarti), New DevExpress.XtraBars.LinkPersistInfo(Me.btnUrunBilgileri)})
        Me.BarSubItem2.Name = "BarSubItem2"
        '
        'btnUrunKarti
        '
        Me.btnUrunKarti.Caption = "Ürün Kartı"
        Me.btnUrunKarti.Id = 15
        Me.btnUrunKarti.Name = "btnUrunKarti"
        '
        'btnUrunBilgileri
        '
        Me.btnUrunBilgileri.Caption = "Ürün Bilgileri"
        Me.btnUrunBilgileri.Id = 16
        Me.btnUrunBilgileri.Name = "btnUrunBilgileri"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()

    End Sub

End Class
