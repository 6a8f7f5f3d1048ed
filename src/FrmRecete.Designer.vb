Partial Class FrmRecete
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(FrmRecete))
        Dim EditorButtonImageOptions7 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions8 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions9 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject29 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject30 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject31 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject32 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject33 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject34 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject35 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject36 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ButtonImageOptions1 As DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions = New DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions()
        Dim EditorButtonImageOptions10 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject37 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject38 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject39 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject40 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim FieldInfo15 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo16 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo17 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo18 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo19 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo20 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo21 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo22 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo23 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo24 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo25 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo26 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo27 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo28 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo29 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo30 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo31 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo32 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo33 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo34 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo35 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo36 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo37 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo38 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo39 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo40 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo41 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo42 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo43 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo44 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo45 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo46 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo47 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo48 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo49 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo50 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo1 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo2 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo3 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo4 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo5 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo6 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim ExcelWorksheetSettings1 As DevExpress.DataAccess.Excel.ExcelWorksheetSettings = New DevExpress.DataAccess.Excel.ExcelWorksheetSettings()
        Dim ExcelSourceOptions1 As DevExpress.DataAccess.Excel.ExcelSourceOptions = New DevExpress.DataAccess.Excel.ExcelSourceOptions(ExcelWorksheetSettings1)
        Me.treelistRecete = New DevExpress.XtraTreeList.TreeList()
        Me.colUrunKodu = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.secStkKod = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colUrunCinsi = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colStkBrm = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.secBirim = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.colURTRECMIKTAR = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn1 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn2 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colOperasyon = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.RepositoryItemCheckedComboBoxEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit()
        Me.TreeListColumn4 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn5 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn6 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn7 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn8 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn9 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn10 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.secRecTip = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.TreeListColumn11 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.secBilesenTipi = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colIstasyon = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colOprSure = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colSetupSure = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn19 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn3 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn14 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn15 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn16 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn17 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn18 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.secMiktar = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.ımageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.StandaloneBarDockControl1 = New DevExpress.XtraBars.StandaloneBarDockControl()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItem13 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem15 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem12 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem8 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem2 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem22 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem28 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem29 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem30 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem9 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem34 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem14 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem18 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOperasyonBilgileriniGuncelle = New DevExpress.XtraBars.BarButtonItem()
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.BarButtonItem16 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem31 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem33 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem32 = New DevExpress.XtraBars.BarButtonItem()
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.btnYukari = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAsagi = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSatirSil = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDisaVer = New DevExpress.XtraBars.BarButtonItem()
        Me.StandaloneBarDockControl3 = New DevExpress.XtraBars.StandaloneBarDockControl()
        Me.Bar5 = New DevExpress.XtraBars.Bar()
        Me.btnSatirEkleNot = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSatirSilNot = New DevExpress.XtraBars.BarButtonItem()
        Me.StandaloneBarDockControl2 = New DevExpress.XtraBars.StandaloneBarDockControl()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarButtonItem11 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem10 = New DevExpress.XtraBars.BarButtonItem()
        Me.GridControl3 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewOpr = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secIstasyon = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECOPRSURE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECSETUPSURE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECFASONMALIYET = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECOPRMALIYET = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemButtonEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.secOperasyon = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.SimpleButton5 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.txtOperasyonGrup = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtoperasyon = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.txtSonKullanici = New DevExpress.XtraEditors.LabelControl()
        Me.txtIlkKullanici = New DevExpress.XtraEditors.LabelControl()
        Me.chkOtomatikReceteOlustur = New DevExpress.XtraEditors.CheckEdit()
        Me.grpRevList = New DevExpress.XtraEditors.GroupControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.txtDurum = New DevExpress.XtraEditors.RadioGroup()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.txtOzKod1 = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.txtOzKod5 = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.txtOzKod3 = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.txtOzKod4 = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtOzKod2 = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtReceteTip = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.grpRevizyon = New DevExpress.XtraEditors.GroupControl()
        Me.txtRevizyonTar = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.txtRevizyonKodu = New DevExpress.XtraEditors.TextEdit()
        Me.txtreckod = New DevExpress.XtraEditors.TextEdit()
        Me.txtaciklama3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtaciklama2 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.txtaciklama = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDepoKodu = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtmamkod = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.txtmiktar = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtmamcins = New DevExpress.XtraEditors.TextEdit()
        Me.txtmambrm = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.GridControl4 = New DevExpress.XtraGrid.GridControl()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secmaktip = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridColumn33 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secmakkod = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumn34 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secbaszaman = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage()
        Me.UserDocument1 = New ObredexComponents.userDocument()
        Me.XtraTabPage4 = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl5 = New DevExpress.XtraGrid.GridControl()
        Me.ExcelDataSource1 = New DevExpress.DataAccess.Excel.ExcelDataSource()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colBELGEÖNİZLEME = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDosya_adi = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn29 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMalzeme = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHM_Genel_kodu = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBoy = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAgirlik = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOperasyon1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOperasyon2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOperasyon3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOperasyon4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOperasyon5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOperasyon6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOperasyon7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOperasyon8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOperasyon9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOperasyon10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOperasyon11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOperasyon12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOperasyon13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOperasyon14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOperasyon15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOperasyon16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOperasyon17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOperasyon18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOperasyon19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOperasyon20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOperasyon21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOperasyon22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOperasyon23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOperasyon24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOperasyon25 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOperasyon26 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOperasyon27 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOperasyon28 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOperasyon29 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOperasyon30 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTALEPDURUM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFİNAL = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn30 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tabReceteNotları = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl6 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewReceteNotlari = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secRecNot = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.BarManager2 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar4 = New DevExpress.XtraBars.Bar()
        Me.btnKaydet = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKaydetYeni = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKopyala = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYeni = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSil = New DevExpress.XtraBars.BarButtonItem()
        Me.btnRevizyon = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYazdir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnListe = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem3 = New DevExpress.XtraBars.BarSubItem()
        Me.btnYeniStokKarti = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYeniTopluStokKarti = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMamKart = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOnceki = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSonraki = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        CType(Me.treelistRecete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secStkKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secBirim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckedComboBoxEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secRecTip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secBilesenTipi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secMiktar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ımageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel1.SuspendLayout()
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel2.SuspendLayout()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewOpr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secIstasyon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secOperasyon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.txtOperasyonGrup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtoperasyon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.chkOtomatikReceteOlustur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpRevList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpRevList.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.txtDurum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.txtOzKod1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzKod5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzKod3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzKod4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzKod2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReceteTip.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpRevizyon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpRevizyon.SuspendLayout()
        CType(Me.txtRevizyonTar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRevizyonTar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRevizyonKodu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtreckod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtaciklama3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtaciklama2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtaciklama.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDepoKodu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmamkod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmiktar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmamcins.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmambrm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.GridControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secmaktip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secmakkod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secbaszaman, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secbaszaman.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage3.SuspendLayout()
        Me.XtraTabPage4.SuspendLayout()
        CType(Me.GridControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabReceteNotları.SuspendLayout()
        CType(Me.GridControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewReceteNotlari, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secRecNot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'treelistRecete
        '
        Me.treelistRecete.AccessibleDescription = " "
        Me.treelistRecete.ActiveFilterEnabled = False
        Me.treelistRecete.AllowDrop = True
        Me.treelistRecete.Appearance.Caption.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.treelistRecete.Appearance.Caption.Options.UseFont = True
        Me.treelistRecete.Appearance.Caption.Options.UseTextOptions = True
        Me.treelistRecete.Appearance.Caption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.treelistRecete.Appearance.Caption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.treelistRecete.Appearance.HeaderPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.treelistRecete.Appearance.HeaderPanel.Options.UseFont = True
        Me.treelistRecete.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.treelistRecete.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.treelistRecete.Appearance.OddRow.BackColor = System.Drawing.Color.WhiteSmoke
        Me.treelistRecete.Appearance.OddRow.Options.UseBackColor = True
        Me.treelistRecete.Caption = "Setup Süresi"
        Me.treelistRecete.CaptionHeight = 50
        Me.treelistRecete.ColumnPanelRowHeight = 35
        Me.treelistRecete.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.colUrunKodu, Me.colUrunCinsi, Me.colStkBrm, Me.colURTRECMIKTAR, Me.TreeListColumn1, Me.TreeListColumn2, Me.colOperasyon, Me.TreeListColumn4, Me.TreeListColumn5, Me.TreeListColumn6, Me.TreeListColumn7, Me.TreeListColumn8, Me.TreeListColumn9, Me.TreeListColumn10, Me.TreeListColumn11, Me.colIstasyon, Me.colOprSure, Me.colSetupSure, Me.TreeListColumn19, Me.TreeListColumn3, Me.TreeListColumn14, Me.TreeListColumn15, Me.TreeListColumn16, Me.TreeListColumn17, Me.TreeListColumn18})
        Me.treelistRecete.CustomizationFormBounds = New System.Drawing.Rectangle(1361, 592, 252, 386)
        Me.treelistRecete.Dock = System.Windows.Forms.DockStyle.Fill
        Me.treelistRecete.IndicatorWidth = 40
        Me.treelistRecete.KeyFieldName = "URTRECPARENT"
        Me.treelistRecete.Location = New System.Drawing.Point(0, 26)
        Me.treelistRecete.Name = "treelistRecete"
        Me.treelistRecete.NewItemRowText = "Yeni Kayıt"
        Me.treelistRecete.OptionsBehavior.PopulateServiceColumns = True
        Me.treelistRecete.OptionsDragAndDrop.DragNodesMode = DevExpress.XtraTreeList.DragNodesMode.Multiple
        Me.treelistRecete.OptionsSelection.MultiSelect = True
        Me.treelistRecete.OptionsView.AllowBandColumnsMultiRow = True
        Me.treelistRecete.OptionsView.AutoWidth = False
        Me.treelistRecete.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.treelistRecete.OptionsView.EnableAppearanceOddRow = True
        Me.treelistRecete.OptionsView.FocusRectStyle = DevExpress.XtraTreeList.DrawFocusRectStyle.RowFullFocus
        Me.treelistRecete.OptionsView.RowImagesShowMode = DevExpress.XtraTreeList.RowImagesShowMode.InCell
        Me.treelistRecete.OptionsView.ShowAutoFilterRow = True
        Me.treelistRecete.OptionsView.ShowIndentAsRowStyle = True
        Me.treelistRecete.ParentFieldName = "URTRECKEY"
        Me.treelistRecete.PreviewFieldName = "URTRECSTKCINS"
        Me.treelistRecete.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secStkKod, Me.secBirim, Me.secMiktar, Me.RepositoryItemCheckedComboBoxEdit1, Me.secRecTip, Me.secBilesenTipi})
        Me.treelistRecete.SelectImageList = Me.ımageCollection1
        Me.treelistRecete.Size = New System.Drawing.Size(1134, 462)
        Me.treelistRecete.StateImageList = Me.ımageCollection1
        Me.treelistRecete.TabIndex = 0
        '
        'colUrunKodu
        '
        Me.colUrunKodu.Caption = "Bileşen Kodu"
        Me.colUrunKodu.ColumnEdit = Me.secStkKod
        Me.colUrunKodu.FieldName = "URTRECSTKKOD"
        Me.colUrunKodu.Name = "colUrunKodu"
        Me.colUrunKodu.Visible = True
        Me.colUrunKodu.VisibleIndex = 1
        Me.colUrunKodu.Width = 117
        '
        'secStkKod
        '
        Me.secStkKod.AutoHeight = False
        Me.secStkKod.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.secStkKod.Name = "secStkKod"
        '
        'colUrunCinsi
        '
        Me.colUrunCinsi.Caption = "Bileşen Cinsi"
        Me.colUrunCinsi.FieldName = "URTRECSTKCINS"
        Me.colUrunCinsi.Name = "colUrunCinsi"
        Me.colUrunCinsi.Visible = True
        Me.colUrunCinsi.VisibleIndex = 2
        Me.colUrunCinsi.Width = 188
        '
        'colStkBrm
        '
        Me.colStkBrm.Caption = "Birim"
        Me.colStkBrm.ColumnEdit = Me.secBirim
        Me.colStkBrm.FieldName = "URTRECSTKBRM"
        Me.colStkBrm.Name = "colStkBrm"
        Me.colStkBrm.Visible = True
        Me.colStkBrm.VisibleIndex = 3
        Me.colStkBrm.Width = 58
        '
        'secBirim
        '
        Me.secBirim.AutoHeight = False
        Me.secBirim.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secBirim.Name = "secBirim"
        '
        'colURTRECMIKTAR
        '
        Me.colURTRECMIKTAR.AppearanceCell.Options.UseTextOptions = True
        Me.colURTRECMIKTAR.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colURTRECMIKTAR.Caption = "Miktar"
        Me.colURTRECMIKTAR.FieldName = "URTRECMIKTAR"
        Me.colURTRECMIKTAR.Name = "colURTRECMIKTAR"
        Me.colURTRECMIKTAR.RowFooterSummary = DevExpress.XtraTreeList.SummaryItemType.Sum
        Me.colURTRECMIKTAR.SummaryFooter = DevExpress.XtraTreeList.SummaryItemType.Sum
        Me.colURTRECMIKTAR.Visible = True
        Me.colURTRECMIKTAR.VisibleIndex = 4
        Me.colURTRECMIKTAR.Width = 74
        '
        'TreeListColumn1
        '
        Me.TreeListColumn1.Caption = "Miktar 2"
        Me.TreeListColumn1.FieldName = "URTRECMIKTAR2"
        Me.TreeListColumn1.Format.FormatString = "n3"
        Me.TreeListColumn1.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TreeListColumn1.Name = "TreeListColumn1"
        Me.TreeListColumn1.RowFooterSummary = DevExpress.XtraTreeList.SummaryItemType.Sum
        Me.TreeListColumn1.RowFooterSummaryStrFormat = "{0:n3}"
        Me.TreeListColumn1.SummaryFooter = DevExpress.XtraTreeList.SummaryItemType.Sum
        Me.TreeListColumn1.SummaryFooterStrFormat = "{0:n3}"
        '
        'TreeListColumn2
        '
        Me.TreeListColumn2.Caption = "Miktar 3"
        Me.TreeListColumn2.FieldName = "URTRECMIKTAR3"
        Me.TreeListColumn2.Format.FormatString = "n3"
        Me.TreeListColumn2.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TreeListColumn2.Name = "TreeListColumn2"
        Me.TreeListColumn2.RowFooterSummary = DevExpress.XtraTreeList.SummaryItemType.Sum
        Me.TreeListColumn2.RowFooterSummaryStrFormat = "{0:n3}"
        Me.TreeListColumn2.SummaryFooter = DevExpress.XtraTreeList.SummaryItemType.Sum
        Me.TreeListColumn2.SummaryFooterStrFormat = "{0:n3}"
        '
        'colOperasyon
        '
        Me.colOperasyon.Caption = "Operasyon"
        Me.colOperasyon.ColumnEdit = Me.RepositoryItemCheckedComboBoxEdit1
        Me.colOperasyon.FieldName = "URTRECOPR"
        Me.colOperasyon.Name = "colOperasyon"
        Me.colOperasyon.Visible = True
        Me.colOperasyon.VisibleIndex = 5
        Me.colOperasyon.Width = 143
        '
        'RepositoryItemCheckedComboBoxEdit1
        '
        Me.RepositoryItemCheckedComboBoxEdit1.AutoHeight = False
        Me.RepositoryItemCheckedComboBoxEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCheckedComboBoxEdit1.IncrementalSearch = True
        Me.RepositoryItemCheckedComboBoxEdit1.ItemAutoHeight = True
        Me.RepositoryItemCheckedComboBoxEdit1.Name = "RepositoryItemCheckedComboBoxEdit1"
        Me.RepositoryItemCheckedComboBoxEdit1.ReadOnly = True
        Me.RepositoryItemCheckedComboBoxEdit1.SelectAllItemCaption = "(Tümünü Seç)"
        Me.RepositoryItemCheckedComboBoxEdit1.SeparatorChar = Global.Microsoft.VisualBasic.ChrW(59)
        '
        'TreeListColumn4
        '
        Me.TreeListColumn4.Caption = "Açıklama"
        Me.TreeListColumn4.FieldName = "URTRECACIKLAMA"
        Me.TreeListColumn4.Name = "TreeListColumn4"
        Me.TreeListColumn4.Visible = True
        Me.TreeListColumn4.VisibleIndex = 6
        Me.TreeListColumn4.Width = 183
        '
        'TreeListColumn5
        '
        Me.TreeListColumn5.Caption = "En"
        Me.TreeListColumn5.FieldName = "URTRECEN"
        Me.TreeListColumn5.Format.FormatString = "n3"
        Me.TreeListColumn5.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TreeListColumn5.Name = "TreeListColumn5"
        '
        'TreeListColumn6
        '
        Me.TreeListColumn6.Caption = "Boy"
        Me.TreeListColumn6.FieldName = "URTRECBOY"
        Me.TreeListColumn6.Format.FormatString = "n3"
        Me.TreeListColumn6.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TreeListColumn6.Name = "TreeListColumn6"
        '
        'TreeListColumn7
        '
        Me.TreeListColumn7.Caption = "Kalınlık"
        Me.TreeListColumn7.FieldName = "URTRECKALINLIK"
        Me.TreeListColumn7.Format.FormatString = "n3"
        Me.TreeListColumn7.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TreeListColumn7.Name = "TreeListColumn7"
        '
        'TreeListColumn8
        '
        Me.TreeListColumn8.Caption = "Kalite"
        Me.TreeListColumn8.FieldName = "URTRECKALITE"
        Me.TreeListColumn8.Name = "TreeListColumn8"
        '
        'TreeListColumn9
        '
        Me.TreeListColumn9.Caption = "Ürün Grubu"
        Me.TreeListColumn9.FieldName = "URTRECSTKGRUP"
        Me.TreeListColumn9.Name = "TreeListColumn9"
        '
        'TreeListColumn10
        '
        Me.TreeListColumn10.Caption = "Satır Tipi"
        Me.TreeListColumn10.ColumnEdit = Me.secRecTip
        Me.TreeListColumn10.FieldName = "RECSATTIP"
        Me.TreeListColumn10.Name = "TreeListColumn10"
        Me.TreeListColumn10.OptionsColumn.ShowInCustomizationForm = False
        '
        'secRecTip
        '
        Me.secRecTip.AutoHeight = False
        Me.secRecTip.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secRecTip.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "Name1"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("name", "Name2")})
        Me.secRecTip.Name = "secRecTip"
        Me.secRecTip.NullText = ""
        '
        'TreeListColumn11
        '
        Me.TreeListColumn11.Caption = "Bileşen Tipi"
        Me.TreeListColumn11.ColumnEdit = Me.secBilesenTipi
        Me.TreeListColumn11.FieldName = "URTRECSATIRTIP"
        Me.TreeListColumn11.Name = "TreeListColumn11"
        Me.TreeListColumn11.Visible = True
        Me.TreeListColumn11.VisibleIndex = 0
        '
        'secBilesenTipi
        '
        Me.secBilesenTipi.AutoHeight = False
        Me.secBilesenTipi.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secBilesenTipi.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ID", "Name1", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("NAME", "Bileşen Tipi")})
        Me.secBilesenTipi.Name = "secBilesenTipi"
        Me.secBilesenTipi.NullText = ""
        '
        'colIstasyon
        '
        Me.colIstasyon.Caption = "İstasyon"
        Me.colIstasyon.FieldName = "URTRECISTASYON"
        Me.colIstasyon.Name = "colIstasyon"
        Me.colIstasyon.OptionsColumn.ShowInCustomizationForm = False
        '
        'colOprSure
        '
        Me.colOprSure.Caption = "Planlanan Süre (Dk.)"
        Me.colOprSure.ColumnEdit = Me.RepositoryItemCheckedComboBoxEdit1
        Me.colOprSure.FieldName = "URTRECOPRSURE"
        Me.colOprSure.Name = "colOprSure"
        Me.colOprSure.OptionsColumn.ShowInCustomizationForm = False
        '
        'colSetupSure
        '
        Me.colSetupSure.Caption = "Setup Süresi (Dk.)"
        Me.colSetupSure.ColumnEdit = Me.RepositoryItemCheckedComboBoxEdit1
        Me.colSetupSure.FieldName = "URTRECSETUPSURE"
        Me.colSetupSure.Name = "colSetupSure"
        Me.colSetupSure.OptionsColumn.ShowInCustomizationForm = False
        Me.colSetupSure.Width = 65
        '
        'TreeListColumn19
        '
        Me.TreeListColumn19.Caption = "Operasyon Maliyeti"
        Me.TreeListColumn19.FieldName = "URTRECOPRMALIYET"
        Me.TreeListColumn19.Name = "TreeListColumn19"
        Me.TreeListColumn19.OptionsColumn.ShowInCustomizationForm = False
        '
        'TreeListColumn3
        '
        Me.TreeListColumn3.Caption = "Fason Maliyeti"
        Me.TreeListColumn3.FieldName = "URTRECFASONMALIYET"
        Me.TreeListColumn3.Name = "TreeListColumn3"
        Me.TreeListColumn3.OptionsColumn.ShowInCustomizationForm = False
        '
        'TreeListColumn14
        '
        Me.TreeListColumn14.Caption = "E-Parent"
        Me.TreeListColumn14.FieldName = "EPARENTKEY"
        Me.TreeListColumn14.Name = "TreeListColumn14"
        Me.TreeListColumn14.OptionsColumn.ShowInCustomizationForm = False
        '
        'TreeListColumn15
        '
        Me.TreeListColumn15.Caption = "E-RecKey"
        Me.TreeListColumn15.FieldName = "ERECKEY"
        Me.TreeListColumn15.Name = "TreeListColumn15"
        Me.TreeListColumn15.OptionsColumn.ShowInCustomizationForm = False
        '
        'TreeListColumn16
        '
        Me.TreeListColumn16.Caption = "URTRECPARENT"
        Me.TreeListColumn16.FieldName = "URTRECPARENT"
        Me.TreeListColumn16.Name = "TreeListColumn16"
        Me.TreeListColumn16.OptionsColumn.ShowInCustomizationForm = False
        '
        'TreeListColumn17
        '
        Me.TreeListColumn17.Caption = "URTRECKEY"
        Me.TreeListColumn17.FieldName = "URTRECKEY"
        Me.TreeListColumn17.Name = "TreeListColumn17"
        Me.TreeListColumn17.OptionsColumn.ShowInCustomizationForm = False
        '
        'TreeListColumn18
        '
        Me.TreeListColumn18.Caption = "Öge No."
        Me.TreeListColumn18.FieldName = "URTRECOGE"
        Me.TreeListColumn18.Name = "TreeListColumn18"
        Me.TreeListColumn18.OptionsColumn.AllowEdit = False
        Me.TreeListColumn18.OptionsColumn.AllowFocus = False
        Me.TreeListColumn18.Visible = True
        Me.TreeListColumn18.VisibleIndex = 7
        '
        'secMiktar
        '
        Me.secMiktar.AutoHeight = False
        Me.secMiktar.DisplayFormat.FormatString = "n2"
        Me.secMiktar.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.secMiktar.EditFormat.FormatString = "n2"
        Me.secMiktar.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.secMiktar.Mask.EditMask = "n2"
        Me.secMiktar.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.secMiktar.Mask.UseMaskAsDisplayFormat = True
        Me.secMiktar.Name = "secMiktar"
        '
        'ımageCollection1
        '
        Me.ımageCollection1.ImageStream = CType(resources.GetObject("ımageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 33)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(1494, 675)
        Me.XtraTabControl1.TabIndex = 5
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2, Me.XtraTabPage3, Me.XtraTabPage4, Me.tabReceteNotları})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.SplitContainerControl1)
        Me.XtraTabPage1.Controls.Add(Me.PanelControl3)
        Me.XtraTabPage1.ImageOptions.Image = CType(resources.GetObject("XtraTabPage1.ImageOptions.Image"), System.Drawing.Image)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(1492, 649)
        Me.XtraTabPage1.Text = "Reçete Bilgileri"
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.CollapsePanel = DevExpress.XtraEditors.SplitCollapsePanel.Panel2
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.FixedPanel = DevExpress.XtraEditors.SplitFixedPanel.None
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 161)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.PanelControl1)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.GridControl3)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.StandaloneBarDockControl3)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.PanelControl2)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1492, 488)
        Me.SplitContainerControl1.SplitterPosition = 1134
        Me.SplitContainerControl1.TabIndex = 14
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.treelistRecete)
        Me.PanelControl1.Controls.Add(Me.StandaloneBarDockControl1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1134, 488)
        Me.PanelControl1.TabIndex = 6
        '
        'StandaloneBarDockControl1
        '
        Me.StandaloneBarDockControl1.CausesValidation = False
        Me.StandaloneBarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.StandaloneBarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.StandaloneBarDockControl1.Manager = Me.BarManager1
        Me.StandaloneBarDockControl1.Name = "StandaloneBarDockControl1"
        Me.StandaloneBarDockControl1.Size = New System.Drawing.Size(1134, 26)
        Me.StandaloneBarDockControl1.Text = "StandaloneBarDockControl1"
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1, Me.Bar2, Me.Bar3, Me.Bar5})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.DockControls.Add(Me.StandaloneBarDockControl1)
        Me.BarManager1.DockControls.Add(Me.StandaloneBarDockControl3)
        Me.BarManager1.DockControls.Add(Me.StandaloneBarDockControl2)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem4, Me.BarButtonItem5, Me.BarStaticItem1, Me.BarButtonItem7, Me.BarButtonItem11, Me.BarButtonItem12, Me.BarButtonItem3, Me.BarButtonItem13, Me.BarButtonItem15, Me.BarButtonItem1, Me.BarSubItem1, Me.BarButtonItem2, Me.BarButtonItem8, Me.BarButtonItem9, Me.BarButtonItem10, Me.BarButtonItem14, Me.BarSubItem2, Me.BarButtonItem22, Me.BarButtonItem28, Me.BarButtonItem29, Me.BarButtonItem30, Me.BarButtonItem16, Me.BarButtonItem31, Me.BarButtonItem32, Me.BarButtonItem33, Me.BarButtonItem34, Me.BarButtonItem6, Me.BarButtonItem18, Me.btnYukari, Me.btnAsagi, Me.btnSatirSil, Me.btnDisaVer, Me.btnSatirEkleNot, Me.btnSatirSilNot, Me.btnOperasyonBilgileriniGuncelle})
        Me.BarManager1.MainMenu = Me.Bar5
        Me.BarManager1.MaxItemId = 48
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.Bar1.FloatLocation = New System.Drawing.Point(202, 386)
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItem1, True), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem13, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem15, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem3, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem4, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem5, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem7, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem12, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem1, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItem1, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItem2, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem9, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem34, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem14), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem18), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnOperasyonBilgileriniGuncelle, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.StandaloneBarDockControl = Me.StandaloneBarDockControl1
        Me.Bar1.Text = "Tools"
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "Bileşen Bilgileri "
        Me.BarStaticItem1.Id = 6
        Me.BarStaticItem1.ImageOptions.Image = CType(resources.GetObject("BarStaticItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarStaticItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarStaticItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarStaticItem1.ItemAppearance.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(148, Byte), Integer))
        Me.BarStaticItem1.ItemAppearance.Normal.Font = New System.Drawing.Font("Calibri", 9.75!)
        Me.BarStaticItem1.ItemAppearance.Normal.ForeColor = System.Drawing.Color.White
        Me.BarStaticItem1.ItemAppearance.Normal.Options.UseBackColor = True
        Me.BarStaticItem1.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItem1.ItemAppearance.Normal.Options.UseForeColor = True
        Me.BarStaticItem1.ItemInMenuAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.BarStaticItem1.ItemInMenuAppearance.Normal.Options.UseFont = True
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem13
        '
        Me.BarButtonItem13.Caption = "Tümünü Genişlet"
        Me.BarButtonItem13.Id = 19
        Me.BarButtonItem13.ImageOptions.Image = CType(resources.GetObject("BarButtonItem13.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem13.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem13.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem13.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.G)
        Me.BarButtonItem13.Name = "BarButtonItem13"
        '
        'BarButtonItem15
        '
        Me.BarButtonItem15.Caption = "Tümünü Daralt"
        Me.BarButtonItem15.Id = 20
        Me.BarButtonItem15.ImageOptions.Image = CType(resources.GetObject("BarButtonItem15.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem15.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem15.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem15.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D)
        Me.BarButtonItem15.Name = "BarButtonItem15"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Ana Satır Ekle"
        Me.BarButtonItem3.Id = 16
        Me.BarButtonItem3.ImageOptions.Image = CType(resources.GetObject("BarButtonItem3.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem3.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem3.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem3.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Insert), System.Windows.Forms.Keys))
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Satır Ekle"
        Me.BarButtonItem4.Id = 4
        Me.BarButtonItem4.ImageOptions.Image = CType(resources.GetObject("BarButtonItem4.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem4.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem4.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem4.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Insert)
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "Satır Sil"
        Me.BarButtonItem5.Id = 5
        Me.BarButtonItem5.ImageOptions.Image = CType(resources.GetObject("BarButtonItem5.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem5.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem5.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem5.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Delete)
        Me.BarButtonItem5.Name = "BarButtonItem5"
        '
        'BarButtonItem7
        '
        Me.BarButtonItem7.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarButtonItem7.Caption = "Dışa Ver"
        Me.BarButtonItem7.Id = 8
        Me.BarButtonItem7.ImageOptions.Image = CType(resources.GetObject("BarButtonItem7.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem7.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem7.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem7.Name = "BarButtonItem7"
        '
        'BarButtonItem12
        '
        Me.BarButtonItem12.Caption = "Otomatik Genişlik"
        Me.BarButtonItem12.Id = 15
        Me.BarButtonItem12.ImageOptions.Image = CType(resources.GetObject("BarButtonItem12.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem12.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem12.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem12.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys))
        Me.BarButtonItem12.Name = "BarButtonItem12"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Sütun Seçimi"
        Me.BarButtonItem1.Id = 22
        Me.BarButtonItem1.ImageOptions.Image = CType(resources.GetObject("BarButtonItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarSubItem1.Caption = "Bileşen Yazdır"
        Me.BarSubItem1.Id = 23
        Me.BarSubItem1.ImageOptions.Image = CType(resources.GetObject("BarSubItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem8)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Önizle"
        Me.BarButtonItem2.Id = 24
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarButtonItem8
        '
        Me.BarButtonItem8.Caption = "Yazdır"
        Me.BarButtonItem8.Id = 25
        Me.BarButtonItem8.Name = "BarButtonItem8"
        '
        'BarSubItem2
        '
        Me.BarSubItem2.Caption = "Bileşen"
        Me.BarSubItem2.Id = 29
        Me.BarSubItem2.ImageOptions.Image = CType(resources.GetObject("BarSubItem2.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItem2.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItem2.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItem2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem22), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem28), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem29), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem6, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem30, True)})
        Me.BarSubItem2.Name = "BarSubItem2"
        '
        'BarButtonItem22
        '
        Me.BarButtonItem22.Caption = "Yeni Bileşen"
        Me.BarButtonItem22.Id = 30
        Me.BarButtonItem22.Name = "BarButtonItem22"
        '
        'BarButtonItem28
        '
        Me.BarButtonItem28.Caption = "Bileşen Bilgileri"
        Me.BarButtonItem28.Id = 31
        Me.BarButtonItem28.Name = "BarButtonItem28"
        '
        'BarButtonItem29
        '
        Me.BarButtonItem29.Caption = "Bileşen Hareketleri"
        Me.BarButtonItem29.Id = 32
        Me.BarButtonItem29.Name = "BarButtonItem29"
        '
        'BarButtonItem6
        '
        Me.BarButtonItem6.Caption = "Reçete Bilgileri"
        Me.BarButtonItem6.Id = 39
        Me.BarButtonItem6.Name = "BarButtonItem6"
        '
        'BarButtonItem30
        '
        Me.BarButtonItem30.Caption = "Bileşen Bilgilerini Güncelle"
        Me.BarButtonItem30.Id = 33
        Me.BarButtonItem30.Name = "BarButtonItem30"
        '
        'BarButtonItem9
        '
        Me.BarButtonItem9.Caption = "Dışardan Al"
        Me.BarButtonItem9.Id = 26
        Me.BarButtonItem9.ImageOptions.Image = CType(resources.GetObject("BarButtonItem9.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem9.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem9.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem9.Name = "BarButtonItem9"
        '
        'BarButtonItem34
        '
        Me.BarButtonItem34.Caption = "Yapıştır"
        Me.BarButtonItem34.Id = 38
        Me.BarButtonItem34.ImageOptions.Image = CType(resources.GetObject("BarButtonItem34.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem34.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem34.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem34.Name = "BarButtonItem34"
        '
        'BarButtonItem14
        '
        Me.BarButtonItem14.Caption = "BarButtonItem14"
        Me.BarButtonItem14.Id = 28
        Me.BarButtonItem14.Name = "BarButtonItem14"
        Me.BarButtonItem14.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem18
        '
        Me.BarButtonItem18.Caption = "Öğe"
        Me.BarButtonItem18.Id = 40
        Me.BarButtonItem18.Name = "BarButtonItem18"
        '
        'btnOperasyonBilgileriniGuncelle
        '
        Me.btnOperasyonBilgileriniGuncelle.Caption = "Operasyon Bilgilerini Güncelle"
        Me.btnOperasyonBilgileriniGuncelle.Id = 47
        Me.btnOperasyonBilgileriniGuncelle.Name = "btnOperasyonBilgileriniGuncelle"
        '
        'Bar2
        '
        Me.Bar2.BarName = "Custom 3"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.Bar2.FloatLocation = New System.Drawing.Point(522, 250)
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem16, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem31, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem33, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem32, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "Custom 3"
        '
        'BarButtonItem16
        '
        Me.BarButtonItem16.Caption = "Yeni Üretim Emri"
        Me.BarButtonItem16.Id = 34
        Me.BarButtonItem16.ImageOptions.Image = CType(resources.GetObject("BarButtonItem16.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem16.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem16.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem16.Name = "BarButtonItem16"
        '
        'BarButtonItem31
        '
        Me.BarButtonItem31.Caption = "Düzenle"
        Me.BarButtonItem31.Id = 35
        Me.BarButtonItem31.ImageOptions.Image = CType(resources.GetObject("BarButtonItem31.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem31.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem31.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem31.Name = "BarButtonItem31"
        '
        'BarButtonItem33
        '
        Me.BarButtonItem33.Caption = "Yenile"
        Me.BarButtonItem33.Id = 37
        Me.BarButtonItem33.ImageOptions.Image = CType(resources.GetObject("BarButtonItem33.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem33.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem33.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem33.Name = "BarButtonItem33"
        '
        'BarButtonItem32
        '
        Me.BarButtonItem32.Caption = "Dışa Ver"
        Me.BarButtonItem32.Id = 36
        Me.BarButtonItem32.ImageOptions.Image = CType(resources.GetObject("BarButtonItem32.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem32.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem32.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem32.Name = "BarButtonItem32"
        '
        'Bar3
        '
        Me.Bar3.BarName = "Custom 4"
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.Bar3.FloatLocation = New System.Drawing.Point(1009, 441)
        Me.Bar3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnYukari), New DevExpress.XtraBars.LinkPersistInfo(Me.btnAsagi), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSatirSil), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDisaVer)})
        Me.Bar3.OptionsBar.DrawBorder = False
        Me.Bar3.OptionsBar.DrawDragBorder = False
        Me.Bar3.OptionsBar.UseWholeRow = True
        Me.Bar3.StandaloneBarDockControl = Me.StandaloneBarDockControl3
        Me.Bar3.Text = "Custom 4"
        '
        'btnYukari
        '
        Me.btnYukari.Caption = "Yukarı"
        Me.btnYukari.Id = 41
        Me.btnYukari.ImageOptions.Image = CType(resources.GetObject("btnYukari.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYukari.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.W)
        Me.btnYukari.Name = "btnYukari"
        '
        'btnAsagi
        '
        Me.btnAsagi.Caption = "Aşağı"
        Me.btnAsagi.Id = 42
        Me.btnAsagi.ImageOptions.Image = CType(resources.GetObject("btnAsagi.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAsagi.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.S)
        Me.btnAsagi.Name = "btnAsagi"
        '
        'btnSatirSil
        '
        Me.btnSatirSil.Caption = "Satıl Sil"
        Me.btnSatirSil.Id = 43
        Me.btnSatirSil.ImageOptions.Image = CType(resources.GetObject("btnSatirSil.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSatirSil.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Delete)
        Me.btnSatirSil.Name = "btnSatirSil"
        '
        'btnDisaVer
        '
        Me.btnDisaVer.Caption = "Dışa Ver"
        Me.btnDisaVer.Id = 44
        Me.btnDisaVer.ImageOptions.Image = CType(resources.GetObject("btnDisaVer.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDisaVer.Name = "btnDisaVer"
        '
        'StandaloneBarDockControl3
        '
        Me.StandaloneBarDockControl3.CausesValidation = False
        Me.StandaloneBarDockControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.StandaloneBarDockControl3.Location = New System.Drawing.Point(0, 67)
        Me.StandaloneBarDockControl3.Manager = Me.BarManager1
        Me.StandaloneBarDockControl3.Name = "StandaloneBarDockControl3"
        Me.StandaloneBarDockControl3.Size = New System.Drawing.Size(346, 24)
        Me.StandaloneBarDockControl3.Text = "StandaloneBarDockControl3"
        '
        'Bar5
        '
        Me.Bar5.BarName = "Custom 5"
        Me.Bar5.DockCol = 0
        Me.Bar5.DockRow = 0
        Me.Bar5.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.Bar5.FloatLocation = New System.Drawing.Point(100, 214)
        Me.Bar5.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnSatirEkleNot), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSatirSilNot)})
        Me.Bar5.OptionsBar.DrawBorder = False
        Me.Bar5.OptionsBar.DrawDragBorder = False
        Me.Bar5.OptionsBar.MultiLine = True
        Me.Bar5.OptionsBar.UseWholeRow = True
        Me.Bar5.StandaloneBarDockControl = Me.StandaloneBarDockControl2
        Me.Bar5.Text = "Custom 5"
        '
        'btnSatirEkleNot
        '
        Me.btnSatirEkleNot.Caption = "Satır Ekle"
        Me.btnSatirEkleNot.Id = 45
        Me.btnSatirEkleNot.ImageOptions.Image = CType(resources.GetObject("btnSatirEkleNot.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSatirEkleNot.Name = "btnSatirEkleNot"
        '
        'btnSatirSilNot
        '
        Me.btnSatirSilNot.Caption = "Satır Sil"
        Me.btnSatirSilNot.Id = 46
        Me.btnSatirSilNot.ImageOptions.Image = CType(resources.GetObject("btnSatirSilNot.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSatirSilNot.Name = "btnSatirSilNot"
        '
        'StandaloneBarDockControl2
        '
        Me.StandaloneBarDockControl2.CausesValidation = False
        Me.StandaloneBarDockControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.StandaloneBarDockControl2.Location = New System.Drawing.Point(0, 0)
        Me.StandaloneBarDockControl2.Manager = Me.BarManager1
        Me.StandaloneBarDockControl2.Name = "StandaloneBarDockControl2"
        Me.StandaloneBarDockControl2.Size = New System.Drawing.Size(1492, 24)
        Me.StandaloneBarDockControl2.Text = "StandaloneBarDockControl2"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 33)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1494, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 708)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1494, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 33)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 675)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1494, 33)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 675)
        '
        'BarButtonItem11
        '
        Me.BarButtonItem11.Caption = "Sil"
        Me.BarButtonItem11.Id = 13
        Me.BarButtonItem11.Name = "BarButtonItem11"
        '
        'BarButtonItem10
        '
        Me.BarButtonItem10.Caption = "Test"
        Me.BarButtonItem10.Id = 27
        Me.BarButtonItem10.Name = "BarButtonItem10"
        Me.BarButtonItem10.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'GridControl3
        '
        Me.GridControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl3.Location = New System.Drawing.Point(0, 91)
        Me.GridControl3.MainView = Me.GridViewOpr
        Me.GridControl3.Name = "GridControl3"
        Me.GridControl3.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemButtonEdit1, Me.secOperasyon, Me.secIstasyon})
        Me.GridControl3.Size = New System.Drawing.Size(346, 397)
        Me.GridControl3.TabIndex = 1
        Me.GridControl3.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewOpr})
        '
        'GridViewOpr
        '
        Me.GridViewOpr.Appearance.HeaderPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GridViewOpr.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridViewOpr.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridViewOpr.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridViewOpr.Appearance.Row.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GridViewOpr.Appearance.Row.Options.UseFont = True
        Me.GridViewOpr.ColumnPanelRowHeight = 30
        Me.GridViewOpr.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn21, Me.GridColumn2, Me.colURTRECOPRSURE, Me.colURTRECSETUPSURE, Me.colURTRECFASONMALIYET, Me.colURTRECOPRMALIYET})
        Me.GridViewOpr.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.GridViewOpr.GridControl = Me.GridControl3
        Me.GridViewOpr.IndicatorWidth = 40
        Me.GridViewOpr.LevelIndent = 0
        Me.GridViewOpr.Name = "GridViewOpr"
        Me.GridViewOpr.OptionsCustomization.AllowFilter = False
        Me.GridViewOpr.OptionsCustomization.AllowGroup = False
        Me.GridViewOpr.OptionsCustomization.AllowSort = False
        Me.GridViewOpr.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewOpr.OptionsSelection.MultiSelect = True
        Me.GridViewOpr.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewOpr.OptionsView.ShowFooter = True
        Me.GridViewOpr.OptionsView.ShowGroupPanel = False
        Me.GridViewOpr.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridViewOpr.PreviewIndent = 0
        Me.GridViewOpr.RowHeight = 25
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Operasyon Kodu"
        Me.GridColumn1.FieldName = "URTROTAKOD"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.OptionsColumn.AllowFocus = False
        Me.GridColumn1.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "URTROTAKOD", "{0}")})
        Me.GridColumn1.Width = 94
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "İstasyon"
        Me.GridColumn21.ColumnEdit = Me.secIstasyon
        Me.GridColumn21.FieldName = "URTRECISTASYON"
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.Visible = True
        Me.GridColumn21.VisibleIndex = 1
        '
        'secIstasyon
        '
        Me.secIstasyon.AutoHeight = False
        Me.secIstasyon.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secIstasyon.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("MAKKOD", "Makine Kodu"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("MAKADI", "Makine Adı")})
        Me.secIstasyon.Name = "secIstasyon"
        Me.secIstasyon.NullText = ""
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Operasyon Açıklaması"
        Me.GridColumn2.FieldName = "URTROTAACIKLAMA"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.OptionsColumn.AllowFocus = False
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 0
        Me.GridColumn2.Width = 95
        '
        'colURTRECOPRSURE
        '
        Me.colURTRECOPRSURE.Caption = "Operasyon Süresi (Dk.)"
        Me.colURTRECOPRSURE.FieldName = "URTRECOPRSURE"
        Me.colURTRECOPRSURE.Name = "colURTRECOPRSURE"
        Me.colURTRECOPRSURE.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "URTRECOPRSURE", "{0:0.##}")})
        Me.colURTRECOPRSURE.Visible = True
        Me.colURTRECOPRSURE.VisibleIndex = 2
        Me.colURTRECOPRSURE.Width = 67
        '
        'colURTRECSETUPSURE
        '
        Me.colURTRECSETUPSURE.Caption = "Hazırlık Süresi (Dk.)"
        Me.colURTRECSETUPSURE.FieldName = "URTRECSETUPSURE"
        Me.colURTRECSETUPSURE.Name = "colURTRECSETUPSURE"
        Me.colURTRECSETUPSURE.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "URTRECSETUPSURE", "{0:n2}")})
        Me.colURTRECSETUPSURE.Visible = True
        Me.colURTRECSETUPSURE.VisibleIndex = 3
        Me.colURTRECSETUPSURE.Width = 67
        '
        'colURTRECFASONMALIYET
        '
        Me.colURTRECFASONMALIYET.Caption = "Fason Maliyeti"
        Me.colURTRECFASONMALIYET.FieldName = "URTRECFASONMALIYET"
        Me.colURTRECFASONMALIYET.Name = "colURTRECFASONMALIYET"
        '
        'colURTRECOPRMALIYET
        '
        Me.colURTRECOPRMALIYET.Caption = "Operasyon Maliyeti"
        Me.colURTRECOPRMALIYET.FieldName = "URTRECOPRMALIYET"
        Me.colURTRECOPRMALIYET.Name = "colURTRECOPRMALIYET"
        Me.colURTRECOPRMALIYET.OptionsColumn.AllowEdit = False
        Me.colURTRECOPRMALIYET.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "URTRECOPRMALIYET", "{0:n2}")})
        Me.colURTRECOPRMALIYET.Width = 69
        '
        'RepositoryItemButtonEdit1
        '
        Me.RepositoryItemButtonEdit1.AutoHeight = False
        Me.RepositoryItemButtonEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Right)})
        Me.RepositoryItemButtonEdit1.Name = "RepositoryItemButtonEdit1"
        Me.RepositoryItemButtonEdit1.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'secOperasyon
        '
        Me.secOperasyon.AutoHeight = False
        Me.secOperasyon.Name = "secOperasyon"
        Me.secOperasyon.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.SimpleButton5)
        Me.PanelControl2.Controls.Add(Me.SimpleButton4)
        Me.PanelControl2.Controls.Add(Me.txtOperasyonGrup)
        Me.PanelControl2.Controls.Add(Me.txtoperasyon)
        Me.PanelControl2.Controls.Add(Me.LabelControl7)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Padding = New System.Windows.Forms.Padding(2)
        Me.PanelControl2.Size = New System.Drawing.Size(346, 67)
        Me.PanelControl2.TabIndex = 0
        '
        'SimpleButton5
        '
        Me.SimpleButton5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton5.ImageOptions.Image = CType(resources.GetObject("SimpleButton5.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton5.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.SimpleButton5.Location = New System.Drawing.Point(288, 37)
        Me.SimpleButton5.Name = "SimpleButton5"
        Me.SimpleButton5.Size = New System.Drawing.Size(51, 25)
        Me.SimpleButton5.TabIndex = 12
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton4.ImageOptions.Image = CType(resources.GetObject("SimpleButton4.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton4.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.SimpleButton4.Location = New System.Drawing.Point(288, 6)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(51, 25)
        Me.SimpleButton4.TabIndex = 12
        '
        'txtOperasyonGrup
        '
        Me.txtOperasyonGrup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtOperasyonGrup.Location = New System.Drawing.Point(109, 7)
        Me.txtOperasyonGrup.Name = "txtOperasyonGrup"
        Me.txtOperasyonGrup.Properties.AutoHeight = False
        Me.txtOperasyonGrup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.txtOperasyonGrup.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "Name1", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("name", "Seçim Yapınız ...")})
        Me.txtOperasyonGrup.Properties.NullText = "Operasyon Grubu Seçiniz ..."
        Me.txtOperasyonGrup.Size = New System.Drawing.Size(172, 23)
        Me.txtOperasyonGrup.TabIndex = 0
        '
        'txtoperasyon
        '
        Me.txtoperasyon.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtoperasyon.Location = New System.Drawing.Point(109, 38)
        Me.txtoperasyon.Name = "txtoperasyon"
        Me.txtoperasyon.Properties.AutoHeight = False
        Me.txtoperasyon.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Up), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.txtoperasyon.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "Name1", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("name", "Seçim Yapınız ...", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[True])})
        Me.txtoperasyon.Properties.NullText = "Operasyon Seçiniz ..."
        Me.txtoperasyon.Size = New System.Drawing.Size(172, 24)
        Me.txtoperasyon.TabIndex = 1
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(148, Byte), Integer))
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl7.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl7.Appearance.Options.UseBackColor = True
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Appearance.Options.UseForeColor = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl7.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl7.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftTop
        Me.LabelControl7.ImageOptions.Image = CType(resources.GetObject("LabelControl7.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl7.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Padding = New System.Windows.Forms.Padding(5)
        Me.LabelControl7.Size = New System.Drawing.Size(104, 63)
        Me.LabelControl7.TabIndex = 11
        Me.LabelControl7.Text = "Operasyon"
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.txtSonKullanici)
        Me.PanelControl3.Controls.Add(Me.txtIlkKullanici)
        Me.PanelControl3.Controls.Add(Me.chkOtomatikReceteOlustur)
        Me.PanelControl3.Controls.Add(Me.grpRevList)
        Me.PanelControl3.Controls.Add(Me.GroupControl4)
        Me.PanelControl3.Controls.Add(Me.GroupControl3)
        Me.PanelControl3.Controls.Add(Me.txtReceteTip)
        Me.PanelControl3.Controls.Add(Me.LabelControl13)
        Me.PanelControl3.Controls.Add(Me.grpRevizyon)
        Me.PanelControl3.Controls.Add(Me.txtreckod)
        Me.PanelControl3.Controls.Add(Me.txtaciklama3)
        Me.PanelControl3.Controls.Add(Me.txtaciklama2)
        Me.PanelControl3.Controls.Add(Me.LabelControl17)
        Me.PanelControl3.Controls.Add(Me.txtaciklama)
        Me.PanelControl3.Controls.Add(Me.LabelControl16)
        Me.PanelControl3.Controls.Add(Me.LabelControl1)
        Me.PanelControl3.Controls.Add(Me.LabelControl2)
        Me.PanelControl3.Controls.Add(Me.LabelControl6)
        Me.PanelControl3.Controls.Add(Me.txtDepoKodu)
        Me.PanelControl3.Controls.Add(Me.txtmamkod)
        Me.PanelControl3.Controls.Add(Me.LabelControl18)
        Me.PanelControl3.Controls.Add(Me.txtmiktar)
        Me.PanelControl3.Controls.Add(Me.LabelControl3)
        Me.PanelControl3.Controls.Add(Me.LabelControl5)
        Me.PanelControl3.Controls.Add(Me.txtmamcins)
        Me.PanelControl3.Controls.Add(Me.txtmambrm)
        Me.PanelControl3.Controls.Add(Me.LabelControl4)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1492, 161)
        Me.PanelControl3.TabIndex = 0
        '
        'txtSonKullanici
        '
        Me.txtSonKullanici.Location = New System.Drawing.Point(1153, 32)
        Me.txtSonKullanici.Name = "txtSonKullanici"
        Me.txtSonKullanici.Size = New System.Drawing.Size(58, 13)
        Me.txtSonKullanici.TabIndex = 23
        Me.txtSonKullanici.Text = "Son Kullanıcı"
        Me.txtSonKullanici.Visible = False
        '
        'txtIlkKullanici
        '
        Me.txtIlkKullanici.Location = New System.Drawing.Point(1153, 8)
        Me.txtIlkKullanici.Name = "txtIlkKullanici"
        Me.txtIlkKullanici.Size = New System.Drawing.Size(51, 13)
        Me.txtIlkKullanici.TabIndex = 22
        Me.txtIlkKullanici.Text = "İlk Kullanıcı"
        Me.txtIlkKullanici.Visible = False
        '
        'chkOtomatikReceteOlustur
        '
        Me.chkOtomatikReceteOlustur.Location = New System.Drawing.Point(529, 118)
        Me.chkOtomatikReceteOlustur.MenuManager = Me.BarManager1
        Me.chkOtomatikReceteOlustur.Name = "chkOtomatikReceteOlustur"
        Me.chkOtomatikReceteOlustur.Properties.Caption = "Otomatik Yeni Alt Reçeteleri Oluştur"
        Me.chkOtomatikReceteOlustur.Size = New System.Drawing.Size(195, 20)
        Me.chkOtomatikReceteOlustur.TabIndex = 21
        '
        'grpRevList
        '
        Me.grpRevList.CaptionImageOptions.Image = CType(resources.GetObject("grpRevList.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.grpRevList.Controls.Add(Me.GridControl1)
        Me.grpRevList.Location = New System.Drawing.Point(791, 11)
        Me.grpRevList.Name = "grpRevList"
        Me.grpRevList.Size = New System.Drawing.Size(168, 19)
        Me.grpRevList.TabIndex = 20
        Me.grpRevList.Text = "Sürüm Bilgileri"
        Me.grpRevList.Visible = False
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(2, 22)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.MenuManager = Me.BarManager1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(164, 0)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn18, Me.GridColumn19, Me.GridColumn20})
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.LevelIndent = 0
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.PreviewIndent = 0
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "Reçete Kodu"
        Me.GridColumn18.FieldName = "URTRECKOD"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 0
        Me.GridColumn18.Width = 102
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "Revizyon Tarihi"
        Me.GridColumn19.DisplayFormat.FormatString = "g"
        Me.GridColumn19.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn19.FieldName = "URTRECREVTAR"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 1
        Me.GridColumn19.Width = 168
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "Sürüm No"
        Me.GridColumn20.FieldName = "REVSIRANO"
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.Visible = True
        Me.GridColumn20.VisibleIndex = 2
        Me.GridColumn20.Width = 69
        '
        'GroupControl4
        '
        Me.GroupControl4.Controls.Add(Me.txtDurum)
        Me.GroupControl4.Location = New System.Drawing.Point(335, 3)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(182, 53)
        Me.GroupControl4.TabIndex = 19
        Me.GroupControl4.Text = "Durum"
        '
        'txtDurum
        '
        Me.txtDurum.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDurum.EditValue = True
        Me.txtDurum.Location = New System.Drawing.Point(2, 22)
        Me.txtDurum.MenuManager = Me.BarManager1
        Me.txtDurum.Name = "txtDurum"
        Me.txtDurum.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(85, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.txtDurum.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.txtDurum.Properties.Appearance.Options.UseBorderColor = True
        Me.txtDurum.Properties.Appearance.Options.UseForeColor = True
        Me.txtDurum.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "Aktif"), New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Pasif")})
        Me.txtDurum.Size = New System.Drawing.Size(178, 29)
        Me.txtDurum.TabIndex = 1
        '
        'GroupControl3
        '
        Me.GroupControl3.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl3.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl3.Controls.Add(Me.txtOzKod1)
        Me.GroupControl3.Controls.Add(Me.LabelControl8)
        Me.GroupControl3.Controls.Add(Me.LabelControl9)
        Me.GroupControl3.Controls.Add(Me.LabelControl10)
        Me.GroupControl3.Controls.Add(Me.txtOzKod5)
        Me.GroupControl3.Controls.Add(Me.LabelControl11)
        Me.GroupControl3.Controls.Add(Me.txtOzKod3)
        Me.GroupControl3.Controls.Add(Me.LabelControl12)
        Me.GroupControl3.Controls.Add(Me.txtOzKod4)
        Me.GroupControl3.Controls.Add(Me.txtOzKod2)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupControl3.Location = New System.Drawing.Point(1217, 0)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(275, 161)
        Me.GroupControl3.TabIndex = 10
        Me.GroupControl3.Text = "Özel Kodlar"
        '
        'txtOzKod1
        '
        Me.txtOzKod1.EnterMoveNextControl = True
        Me.txtOzKod1.Location = New System.Drawing.Point(108, 28)
        Me.txtOzKod1.MenuManager = Me.BarManager1
        Me.txtOzKod1.Name = "txtOzKod1"
        Me.txtOzKod1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtOzKod1.Properties.MaxLength = 40
        Me.txtOzKod1.Size = New System.Drawing.Size(157, 22)
        Me.txtOzKod1.TabIndex = 0
        Me.txtOzKod1.Tag = "1"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(15, 31)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl8.TabIndex = 13
        Me.LabelControl8.Text = "Özel Kod 1"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(15, 57)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl9.TabIndex = 13
        Me.LabelControl9.Text = "Özel Kod 2"
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(15, 83)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl10.TabIndex = 13
        Me.LabelControl10.Text = "Özel Kod 3"
        '
        'txtOzKod5
        '
        Me.txtOzKod5.EnterMoveNextControl = True
        Me.txtOzKod5.Location = New System.Drawing.Point(108, 132)
        Me.txtOzKod5.Name = "txtOzKod5"
        Me.txtOzKod5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions8, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtOzKod5.Properties.MaxLength = 40
        Me.txtOzKod5.Size = New System.Drawing.Size(157, 22)
        Me.txtOzKod5.TabIndex = 4
        Me.txtOzKod5.Tag = "5"
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(15, 109)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl11.TabIndex = 13
        Me.LabelControl11.Text = "Özel Kod 4"
        '
        'txtOzKod3
        '
        Me.txtOzKod3.EnterMoveNextControl = True
        Me.txtOzKod3.Location = New System.Drawing.Point(108, 80)
        Me.txtOzKod3.Name = "txtOzKod3"
        Me.txtOzKod3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions9, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtOzKod3.Properties.MaxLength = 40
        Me.txtOzKod3.Size = New System.Drawing.Size(157, 22)
        Me.txtOzKod3.TabIndex = 2
        Me.txtOzKod3.Tag = "3"
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(15, 135)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl12.TabIndex = 13
        Me.LabelControl12.Text = "Özel Kod 5"
        '
        'txtOzKod4
        '
        Me.txtOzKod4.EnterMoveNextControl = True
        Me.txtOzKod4.Location = New System.Drawing.Point(108, 106)
        Me.txtOzKod4.Name = "txtOzKod4"
        Me.txtOzKod4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtOzKod4.Properties.MaxLength = 40
        Me.txtOzKod4.Size = New System.Drawing.Size(157, 22)
        Me.txtOzKod4.TabIndex = 3
        Me.txtOzKod4.Tag = "4"
        '
        'txtOzKod2
        '
        Me.txtOzKod2.EnterMoveNextControl = True
        Me.txtOzKod2.Location = New System.Drawing.Point(108, 54)
        Me.txtOzKod2.Name = "txtOzKod2"
        Me.txtOzKod2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtOzKod2.Properties.MaxLength = 40
        Me.txtOzKod2.Size = New System.Drawing.Size(157, 22)
        Me.txtOzKod2.TabIndex = 1
        Me.txtOzKod2.Tag = "2"
        '
        'txtReceteTip
        '
        Me.txtReceteTip.Location = New System.Drawing.Point(110, 13)
        Me.txtReceteTip.MenuManager = Me.BarManager1
        Me.txtReceteTip.Name = "txtReceteTip"
        Me.txtReceteTip.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtReceteTip.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ID", "Name3", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("NAME", "Seçim Yapınız ...")})
        Me.txtReceteTip.Properties.NullText = ""
        Me.txtReceteTip.Size = New System.Drawing.Size(219, 22)
        Me.txtReceteTip.TabIndex = 0
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(10, 17)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(53, 13)
        Me.LabelControl13.TabIndex = 16
        Me.LabelControl13.Text = "Reçete Tipi"
        '
        'grpRevizyon
        '
        Me.grpRevizyon.Controls.Add(Me.txtRevizyonTar)
        Me.grpRevizyon.Controls.Add(Me.LabelControl15)
        Me.grpRevizyon.Controls.Add(Me.LabelControl14)
        Me.grpRevizyon.Controls.Add(Me.txtRevizyonKodu)
        Me.grpRevizyon.Location = New System.Drawing.Point(791, 35)
        Me.grpRevizyon.Name = "grpRevizyon"
        Me.grpRevizyon.Size = New System.Drawing.Size(168, 28)
        Me.grpRevizyon.TabIndex = 15
        Me.grpRevizyon.Text = "Revizyon Bilgileri"
        Me.grpRevizyon.Visible = False
        '
        'txtRevizyonTar
        '
        Me.txtRevizyonTar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRevizyonTar.EditValue = Nothing
        Me.txtRevizyonTar.Location = New System.Drawing.Point(91, 27)
        Me.txtRevizyonTar.MenuManager = Me.BarManager1
        Me.txtRevizyonTar.Name = "txtRevizyonTar"
        Me.txtRevizyonTar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtRevizyonTar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtRevizyonTar.Properties.DisplayFormat.FormatString = "g"
        Me.txtRevizyonTar.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtRevizyonTar.Properties.EditFormat.FormatString = "g"
        Me.txtRevizyonTar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtRevizyonTar.Properties.Mask.EditMask = "g"
        Me.txtRevizyonTar.Properties.ReadOnly = True
        Me.txtRevizyonTar.Size = New System.Drawing.Size(69, 22)
        Me.txtRevizyonTar.TabIndex = 0
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(5, 30)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(73, 13)
        Me.LabelControl15.TabIndex = 13
        Me.LabelControl15.Text = "Revizyon Tarihi"
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(5, 56)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl14.TabIndex = 13
        Me.LabelControl14.Text = "Revizyon Kodu"
        '
        'txtRevizyonKodu
        '
        Me.txtRevizyonKodu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRevizyonKodu.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtRevizyonKodu.Location = New System.Drawing.Point(91, 53)
        Me.txtRevizyonKodu.Name = "txtRevizyonKodu"
        Me.txtRevizyonKodu.Properties.MaxLength = 80
        Me.txtRevizyonKodu.Properties.ReadOnly = True
        Me.txtRevizyonKodu.Size = New System.Drawing.Size(69, 22)
        Me.txtRevizyonKodu.TabIndex = 4
        '
        'txtreckod
        '
        Me.txtreckod.EnterMoveNextControl = True
        Me.txtreckod.Location = New System.Drawing.Point(110, 38)
        Me.txtreckod.Name = "txtreckod"
        Me.txtreckod.Properties.MaxLength = 40
        Me.txtreckod.Properties.NullValuePrompt = "Lütfen Reçete Kodu Giriniz ..."
        Me.txtreckod.Size = New System.Drawing.Size(219, 22)
        Me.txtreckod.TabIndex = 1
        '
        'txtaciklama3
        '
        Me.txtaciklama3.EnterMoveNextControl = True
        Me.txtaciklama3.Location = New System.Drawing.Point(110, 113)
        Me.txtaciklama3.Name = "txtaciklama3"
        Me.txtaciklama3.Properties.MaxLength = 80
        Me.txtaciklama3.Size = New System.Drawing.Size(407, 22)
        Me.txtaciklama3.TabIndex = 4
        '
        'txtaciklama2
        '
        Me.txtaciklama2.EnterMoveNextControl = True
        Me.txtaciklama2.Location = New System.Drawing.Point(110, 88)
        Me.txtaciklama2.Name = "txtaciklama2"
        Me.txtaciklama2.Properties.MaxLength = 80
        Me.txtaciklama2.Size = New System.Drawing.Size(407, 22)
        Me.txtaciklama2.TabIndex = 3
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(10, 117)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(94, 13)
        Me.LabelControl17.TabIndex = 13
        Me.LabelControl17.Text = "Reçete Açıklaması 3"
        '
        'txtaciklama
        '
        Me.txtaciklama.EnterMoveNextControl = True
        Me.txtaciklama.Location = New System.Drawing.Point(110, 63)
        Me.txtaciklama.Name = "txtaciklama"
        Me.txtaciklama.Properties.MaxLength = 80
        Me.txtaciklama.Size = New System.Drawing.Size(407, 22)
        Me.txtaciklama.TabIndex = 2
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(10, 92)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(94, 13)
        Me.LabelControl16.TabIndex = 13
        Me.LabelControl16.Text = "Reçete Açıklaması 2"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(10, 42)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(61, 13)
        Me.LabelControl1.TabIndex = 13
        Me.LabelControl1.Text = "Reçete Kodu"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(10, 67)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(85, 13)
        Me.LabelControl2.TabIndex = 13
        Me.LabelControl2.Text = "Reçete Açıklaması"
        '
        'LabelControl6
        '
        Me.LabelControl6.Enabled = False
        Me.LabelControl6.Location = New System.Drawing.Point(774, 95)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl6.TabIndex = 13
        Me.LabelControl6.Text = "Miktar"
        '
        'txtDepoKodu
        '
        Me.txtDepoKodu.EnterMoveNextControl = True
        Me.txtDepoKodu.Location = New System.Drawing.Point(600, 14)
        Me.txtDepoKodu.Name = "txtDepoKodu"
        Me.txtDepoKodu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", 28, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtDepoKodu.Properties.MaxLength = 40
        Me.txtDepoKodu.Size = New System.Drawing.Size(168, 22)
        Me.txtDepoKodu.TabIndex = 5
        '
        'txtmamkod
        '
        Me.txtmamkod.Enabled = False
        Me.txtmamkod.EnterMoveNextControl = True
        Me.txtmamkod.Location = New System.Drawing.Point(600, 40)
        Me.txtmamkod.Name = "txtmamkod"
        Me.txtmamkod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", 28, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject29, SerializableAppearanceObject30, SerializableAppearanceObject31, SerializableAppearanceObject32, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtmamkod.Properties.MaxLength = 40
        Me.txtmamkod.Size = New System.Drawing.Size(168, 22)
        Me.txtmamkod.TabIndex = 6
        '
        'LabelControl18
        '
        Me.LabelControl18.Enabled = False
        Me.LabelControl18.Location = New System.Drawing.Point(529, 17)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(52, 13)
        Me.LabelControl18.TabIndex = 13
        Me.LabelControl18.Text = "Depo Kodu"
        '
        'txtmiktar
        '
        Me.txtmiktar.Enabled = False
        Me.txtmiktar.EnterMoveNextControl = True
        Me.txtmiktar.Location = New System.Drawing.Point(809, 92)
        Me.txtmiktar.Name = "txtmiktar"
        Me.txtmiktar.Properties.Appearance.Options.UseTextOptions = True
        Me.txtmiktar.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtmiktar.Properties.DisplayFormat.FormatString = "n2"
        Me.txtmiktar.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtmiktar.Properties.EditFormat.FormatString = "n2"
        Me.txtmiktar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtmiktar.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtmiktar.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtmiktar.Properties.MaskSettings.Set("mask", "n2")
        Me.txtmiktar.Properties.NullText = "0,00"
        Me.txtmiktar.Size = New System.Drawing.Size(150, 22)
        Me.txtmiktar.TabIndex = 9
        '
        'LabelControl3
        '
        Me.LabelControl3.Enabled = False
        Me.LabelControl3.Location = New System.Drawing.Point(529, 43)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl3.TabIndex = 13
        Me.LabelControl3.Text = "Mamül Kodu"
        '
        'LabelControl5
        '
        Me.LabelControl5.Enabled = False
        Me.LabelControl5.Location = New System.Drawing.Point(529, 95)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(22, 13)
        Me.LabelControl5.TabIndex = 13
        Me.LabelControl5.Text = "Birim"
        '
        'txtmamcins
        '
        Me.txtmamcins.Enabled = False
        Me.txtmamcins.EnterMoveNextControl = True
        Me.txtmamcins.Location = New System.Drawing.Point(600, 66)
        Me.txtmamcins.Name = "txtmamcins"
        Me.txtmamcins.Properties.MaxLength = 80
        Me.txtmamcins.Size = New System.Drawing.Size(359, 22)
        Me.txtmamcins.TabIndex = 7
        '
        'txtmambrm
        '
        Me.txtmambrm.Enabled = False
        Me.txtmambrm.EnterMoveNextControl = True
        Me.txtmambrm.Location = New System.Drawing.Point(600, 92)
        Me.txtmambrm.Name = "txtmambrm"
        Me.txtmambrm.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 25, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject33, SerializableAppearanceObject34, SerializableAppearanceObject35, SerializableAppearanceObject36, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtmambrm.Properties.MaxLength = 40
        Me.txtmambrm.Size = New System.Drawing.Size(168, 22)
        Me.txtmambrm.TabIndex = 8
        '
        'LabelControl4
        '
        Me.LabelControl4.Enabled = False
        Me.LabelControl4.Location = New System.Drawing.Point(529, 69)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl4.TabIndex = 13
        Me.LabelControl4.Text = "Mamül Cinsi"
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.GroupControl1)
        Me.XtraTabPage2.Controls.Add(Me.GroupControl2)
        Me.XtraTabPage2.ImageOptions.Image = CType(resources.GetObject("XtraTabPage2.ImageOptions.Image"), System.Drawing.Image)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Padding = New System.Windows.Forms.Padding(4)
        Me.XtraTabPage2.Size = New System.Drawing.Size(1492, 649)
        Me.XtraTabPage2.Text = "Bileşen Bilgileri"
        '
        'GroupControl1
        '
        Me.GroupControl1.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl1.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl1.Controls.Add(Me.PanelControl4)
        ButtonImageOptions1.Image = CType(resources.GetObject("ButtonImageOptions1.Image"), System.Drawing.Image)
        Me.GroupControl1.CustomHeaderButtons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraEditors.ButtonsPanelControl.GroupBoxButton("Dışa Ver", True, ButtonImageOptions1, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", -1, True, Nothing, True, False, True, Nothing, -1)})
        Me.GroupControl1.CustomHeaderButtonsLocation = DevExpress.Utils.GroupElementLocation.AfterText
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(367, 4)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupControl1.Size = New System.Drawing.Size(1121, 641)
        Me.GroupControl1.TabIndex = 1
        Me.GroupControl1.Text = "Liste"
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.GridControl2)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl4.Location = New System.Drawing.Point(4, 24)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(1113, 613)
        Me.PanelControl4.TabIndex = 0
        '
        'GridControl2
        '
        Me.GridControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl2.Location = New System.Drawing.Point(2, 2)
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.MenuManager = Me.BarManager1
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.Size = New System.Drawing.Size(1109, 609)
        Me.GridControl2.TabIndex = 2
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView2.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView2.ColumnPanelRowHeight = 35
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn10, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn11, Me.GridColumn12, Me.GridColumn13, Me.GridColumn14, Me.GridColumn15, Me.GridColumn23, Me.GridColumn24})
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.LevelIndent = 0
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.Editable = False
        Me.GridView2.OptionsView.ColumnAutoWidth = False
        Me.GridView2.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.PreviewIndent = 0
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Ürün Kodu"
        Me.GridColumn3.FieldName = "URTRECSTKKOD"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        Me.GridColumn3.Width = 103
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Ürün Cinsi"
        Me.GridColumn4.FieldName = "URTRECSTKCINS"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        Me.GridColumn4.Width = 183
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Adet"
        Me.GridColumn5.DisplayFormat.FormatString = "n0"
        Me.GridColumn5.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn5.FieldName = "URTRECMIKTAR"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "URTRECMIKTAR", "{0:n0}")})
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 6
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Net KG"
        Me.GridColumn6.DisplayFormat.FormatString = "n4"
        Me.GridColumn6.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn6.FieldName = "URTRECMIKTAR2"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "URTRECMIKTAR2", "{0:n4}")})
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 7
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Brüt KG"
        Me.GridColumn10.DisplayFormat.FormatString = "n4"
        Me.GridColumn10.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn10.FieldName = "URTRECMIKTAR3"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "URTRECMIKTAR3", "{0:n4}")})
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 8
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Operasyon"
        Me.GridColumn7.FieldName = "URTRECOPR"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 13
        Me.GridColumn7.Width = 140
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Açıklama"
        Me.GridColumn8.FieldName = "URTRECACIKLAMA"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 14
        Me.GridColumn8.Width = 213
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Birim"
        Me.GridColumn9.FieldName = "URTRECSTKBRM"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 4
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "En"
        Me.GridColumn11.DisplayFormat.FormatString = "n3"
        Me.GridColumn11.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn11.FieldName = "URTRECEN"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 9
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Boy"
        Me.GridColumn12.DisplayFormat.FormatString = "n3"
        Me.GridColumn12.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn12.FieldName = "URTRECBOY"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 10
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "Kalınlık"
        Me.GridColumn13.DisplayFormat.FormatString = "n3"
        Me.GridColumn13.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn13.FieldName = "URTRECKALINLIK"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 11
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Ürün Grubu"
        Me.GridColumn14.FieldName = "URTRECSTKGRUP"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 5
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "Kalite"
        Me.GridColumn15.FieldName = "URTRECKALITE"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 12
        '
        'GridColumn23
        '
        Me.GridColumn23.Caption = "Id"
        Me.GridColumn23.FieldName = "URTRECKEY"
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.OptionsColumn.AllowEdit = False
        Me.GridColumn23.OptionsColumn.AllowFocus = False
        Me.GridColumn23.Visible = True
        Me.GridColumn23.VisibleIndex = 0
        '
        'GridColumn24
        '
        Me.GridColumn24.Caption = "Parent Id"
        Me.GridColumn24.FieldName = "URTRECPARENT"
        Me.GridColumn24.Name = "GridColumn24"
        Me.GridColumn24.OptionsColumn.AllowEdit = False
        Me.GridColumn24.OptionsColumn.AllowFocus = False
        Me.GridColumn24.Visible = True
        Me.GridColumn24.VisibleIndex = 1
        '
        'GroupControl2
        '
        Me.GroupControl2.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl2.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl2.Controls.Add(Me.GridControl4)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupControl2.Location = New System.Drawing.Point(4, 4)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(363, 641)
        Me.GroupControl2.TabIndex = 2
        Me.GroupControl2.Text = "Süre Bilgileri"
        Me.GroupControl2.Visible = False
        '
        'GridControl4
        '
        Me.GridControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl4.Location = New System.Drawing.Point(2, 22)
        Me.GridControl4.MainView = Me.GridView4
        Me.GridControl4.MenuManager = Me.BarManager1
        Me.GridControl4.Name = "GridControl4"
        Me.GridControl4.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secmaktip, Me.secmakkod, Me.secbaszaman, Me.RepositoryItemTextEdit1})
        Me.GridControl4.Size = New System.Drawing.Size(359, 617)
        Me.GridControl4.TabIndex = 1
        Me.GridControl4.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView4})
        '
        'GridView4
        '
        Me.GridView4.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView4.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.GridView4.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView4.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView4.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView4.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridView4.ColumnPanelRowHeight = 35
        Me.GridView4.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn16, Me.GridColumn17, Me.GridColumn33, Me.GridColumn34})
        Me.GridView4.GridControl = Me.GridControl4
        Me.GridView4.IndicatorWidth = 40
        Me.GridView4.LevelIndent = 0
        Me.GridView4.Name = "GridView4"
        Me.GridView4.OptionsCustomization.AllowFilter = False
        Me.GridView4.OptionsCustomization.AllowGroup = False
        Me.GridView4.OptionsCustomization.AllowSort = False
        Me.GridView4.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView4.OptionsView.ColumnAutoWidth = False
        Me.GridView4.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView4.OptionsView.ShowFooter = True
        Me.GridView4.OptionsView.ShowGroupPanel = False
        Me.GridView4.PreviewIndent = 0
        '
        'GridColumn16
        '
        Me.GridColumn16.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridColumn16.AppearanceCell.Options.UseFont = True
        Me.GridColumn16.Caption = "Tezgah Tipi"
        Me.GridColumn16.ColumnEdit = Me.secmaktip
        Me.GridColumn16.FieldName = "URTRECSURTEZGAH"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.OptionsColumn.AllowEdit = False
        Me.GridColumn16.OptionsColumn.AllowFocus = False
        Me.GridColumn16.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "MAKTIPACIKLAMA", "{0}")})
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 0
        Me.GridColumn16.Width = 169
        '
        'secmaktip
        '
        Me.secmaktip.AutoHeight = False
        Me.secmaktip.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secmaktip.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("MAKTIPID", "Name1", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("MAKTIPACIKLAMA", "Makine Tipi")})
        Me.secmaktip.Name = "secmaktip"
        Me.secmaktip.NullText = ""
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "Süre (Dk.)"
        Me.GridColumn17.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.GridColumn17.DisplayFormat.FormatString = "N0"
        Me.GridColumn17.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn17.FieldName = "URTRECSURSURE"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "PLNSUREZAMAN", "{0:N0}")})
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 1
        Me.GridColumn17.Width = 93
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.Appearance.Options.UseTextOptions = True
        Me.RepositoryItemTextEdit1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.DisplayFormat.FormatString = "n0"
        Me.RepositoryItemTextEdit1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemTextEdit1.EditFormat.FormatString = "n0"
        Me.RepositoryItemTextEdit1.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemTextEdit1.Mask.EditMask = "n0"
        Me.RepositoryItemTextEdit1.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEdit1.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'GridColumn33
        '
        Me.GridColumn33.Caption = "Makine Kodu"
        Me.GridColumn33.ColumnEdit = Me.secmakkod
        Me.GridColumn33.FieldName = "PLNMAKKOD"
        Me.GridColumn33.Name = "GridColumn33"
        Me.GridColumn33.Width = 78
        '
        'secmakkod
        '
        Me.secmakkod.AutoHeight = False
        Me.secmakkod.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions10, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject37, SerializableAppearanceObject38, SerializableAppearanceObject39, SerializableAppearanceObject40, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.secmakkod.Name = "secmakkod"
        '
        'GridColumn34
        '
        Me.GridColumn34.Caption = "Başlangıç Tarihi"
        Me.GridColumn34.ColumnEdit = Me.secbaszaman
        Me.GridColumn34.FieldName = "PLNSUREBASLANGIC"
        Me.GridColumn34.Name = "GridColumn34"
        '
        'secbaszaman
        '
        Me.secbaszaman.AutoHeight = False
        Me.secbaszaman.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secbaszaman.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secbaszaman.DisplayFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.secbaszaman.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.secbaszaman.EditFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.secbaszaman.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.secbaszaman.Mask.EditMask = "dd.MM.yyyy HH:mm"
        Me.secbaszaman.Mask.UseMaskAsDisplayFormat = True
        Me.secbaszaman.Name = "secbaszaman"
        '
        'XtraTabPage3
        '
        Me.XtraTabPage3.Controls.Add(Me.UserDocument1)
        Me.XtraTabPage3.ImageOptions.Image = CType(resources.GetObject("XtraTabPage3.ImageOptions.Image"), System.Drawing.Image)
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.Size = New System.Drawing.Size(1492, 649)
        Me.XtraTabPage3.Text = "Doküman"
        '
        'UserDocument1
        '
        Me.UserDocument1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserDocument1.Location = New System.Drawing.Point(0, 0)
        Me.UserDocument1.Name = "UserDocument1"
        Me.UserDocument1.Size = New System.Drawing.Size(1492, 649)
        Me.UserDocument1.TabIndex = 0
        '
        'XtraTabPage4
        '
        Me.XtraTabPage4.Controls.Add(Me.GridControl5)
        Me.XtraTabPage4.Name = "XtraTabPage4"
        Me.XtraTabPage4.PageVisible = False
        Me.XtraTabPage4.Size = New System.Drawing.Size(1492, 649)
        Me.XtraTabPage4.Text = "XtraTabPage4"
        '
        'GridControl5
        '
        Me.GridControl5.DataSource = Me.ExcelDataSource1
        Me.GridControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl5.Location = New System.Drawing.Point(0, 0)
        Me.GridControl5.MainView = Me.GridView5
        Me.GridControl5.MenuManager = Me.BarManager1
        Me.GridControl5.Name = "GridControl5"
        Me.GridControl5.Size = New System.Drawing.Size(1492, 649)
        Me.GridControl5.TabIndex = 0
        Me.GridControl5.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView5})
        '
        'ExcelDataSource1
        '
        Me.ExcelDataSource1.FileName = "\\Mac\Home\Desktop\RB-2565 MOP ZIMPARA URUN AGACI-ERP KAYIT.xlsx"
        Me.ExcelDataSource1.Name = "ExcelDataSource1"
        Me.ExcelDataSource1.ResultSchemaSerializable = resources.GetString("ExcelDataSource1.ResultSchemaSerializable")
        FieldInfo15.Name = "BELGE ÖNİZLEME"
        FieldInfo15.OriginalName = Nothing
        FieldInfo15.Type = GetType(String)
        FieldInfo16.Name = "ÖĞE NO."
        FieldInfo16.OriginalName = Nothing
        FieldInfo16.Type = GetType(String)
        FieldInfo17.Name = "PART " & Global.Microsoft.VisualBasic.ChrW(10) & "NUMBER"
        FieldInfo17.OriginalName = Nothing
        FieldInfo17.Type = GetType(String)
        FieldInfo18.Name = "Parca_eski" & Global.Microsoft.VisualBasic.ChrW(10) & "_no"
        FieldInfo18.OriginalName = Nothing
        FieldInfo18.Type = GetType(String)
        FieldInfo19.Name = "Dosya_adi"
        FieldInfo19.OriginalName = Nothing
        FieldInfo19.Type = GetType(String)
        FieldInfo20.Name = "MİKT."
        FieldInfo20.OriginalName = Nothing
        FieldInfo20.Type = GetType(Double)
        FieldInfo21.Name = "Birim"
        FieldInfo21.OriginalName = Nothing
        FieldInfo21.Type = GetType(String)
        FieldInfo22.Name = "Tedarik_se" & Global.Microsoft.VisualBasic.ChrW(10) & "kli"
        FieldInfo22.OriginalName = Nothing
        FieldInfo22.Type = GetType(String)
        FieldInfo23.Name = "Malzeme"
        FieldInfo23.OriginalName = Nothing
        FieldInfo23.Type = GetType(String)
        FieldInfo24.Name = "HM_Genel_kodu"
        FieldInfo24.OriginalName = Nothing
        FieldInfo24.Type = GetType(String)
        FieldInfo25.Name = "Boy"
        FieldInfo25.OriginalName = Nothing
        FieldInfo25.Type = GetType(Double)
        FieldInfo26.Name = "Agirlik"
        FieldInfo26.OriginalName = Nothing
        FieldInfo26.Type = GetType(Double)
        FieldInfo27.Name = "Operasyon1"
        FieldInfo27.OriginalName = Nothing
        FieldInfo27.Type = GetType(String)
        FieldInfo28.Name = "Operasyon2"
        FieldInfo28.OriginalName = Nothing
        FieldInfo28.Type = GetType(String)
        FieldInfo29.Name = "Operasyon3"
        FieldInfo29.OriginalName = Nothing
        FieldInfo29.Type = GetType(String)
        FieldInfo30.Name = "Operasyon4"
        FieldInfo30.OriginalName = Nothing
        FieldInfo30.Type = GetType(String)
        FieldInfo31.Name = "Operasyon5"
        FieldInfo31.OriginalName = Nothing
        FieldInfo31.Type = GetType(String)
        FieldInfo32.Name = "Operasyon6"
        FieldInfo32.OriginalName = Nothing
        FieldInfo32.Type = GetType(String)
        FieldInfo33.Name = "Operasyon7"
        FieldInfo33.OriginalName = Nothing
        FieldInfo33.Type = GetType(String)
        FieldInfo34.Name = "Operasyon8"
        FieldInfo34.OriginalName = Nothing
        FieldInfo34.Type = GetType(String)
        FieldInfo35.Name = "Operasyon9"
        FieldInfo35.OriginalName = Nothing
        FieldInfo35.Type = GetType(String)
        FieldInfo36.Name = "Operasyon10"
        FieldInfo36.OriginalName = Nothing
        FieldInfo36.Type = GetType(String)
        FieldInfo37.Name = "Operasyon11"
        FieldInfo37.OriginalName = Nothing
        FieldInfo37.Type = GetType(String)
        FieldInfo38.Name = "Operasyon12"
        FieldInfo38.OriginalName = Nothing
        FieldInfo38.Type = GetType(String)
        FieldInfo39.Name = "Operasyon13"
        FieldInfo39.OriginalName = Nothing
        FieldInfo39.Type = GetType(String)
        FieldInfo40.Name = "Operasyon14"
        FieldInfo40.OriginalName = Nothing
        FieldInfo40.Type = GetType(String)
        FieldInfo41.Name = "Operasyon15"
        FieldInfo41.OriginalName = Nothing
        FieldInfo41.Type = GetType(String)
        FieldInfo42.Name = "Operasyon16"
        FieldInfo42.OriginalName = Nothing
        FieldInfo42.Type = GetType(String)
        FieldInfo43.Name = "Operasyon17"
        FieldInfo43.OriginalName = Nothing
        FieldInfo43.Type = GetType(String)
        FieldInfo44.Name = "Operasyon18"
        FieldInfo44.OriginalName = Nothing
        FieldInfo44.Type = GetType(String)
        FieldInfo45.Name = "Operasyon19"
        FieldInfo45.OriginalName = Nothing
        FieldInfo45.Type = GetType(String)
        FieldInfo46.Name = "Operasyon20"
        FieldInfo46.OriginalName = Nothing
        FieldInfo46.Type = GetType(String)
        FieldInfo47.Name = "Operasyon21"
        FieldInfo47.OriginalName = Nothing
        FieldInfo47.Type = GetType(String)
        FieldInfo48.Name = "Operasyon22"
        FieldInfo48.OriginalName = Nothing
        FieldInfo48.Type = GetType(String)
        FieldInfo49.Name = "Operasyon23"
        FieldInfo49.OriginalName = Nothing
        FieldInfo49.Type = GetType(String)
        FieldInfo50.Name = "Operasyon24"
        FieldInfo50.OriginalName = Nothing
        FieldInfo50.Type = GetType(String)
        FieldInfo1.Name = "Operasyon25"
        FieldInfo1.OriginalName = Nothing
        FieldInfo1.Type = GetType(String)
        FieldInfo2.Name = "Operasyon26"
        FieldInfo2.OriginalName = Nothing
        FieldInfo2.Type = GetType(String)
        FieldInfo3.Name = "Operasyon27"
        FieldInfo3.OriginalName = Nothing
        FieldInfo3.Type = GetType(String)
        FieldInfo4.Name = "Operasyon28"
        FieldInfo4.OriginalName = Nothing
        FieldInfo4.Type = GetType(String)
        FieldInfo5.Name = "Operasyon29"
        FieldInfo5.OriginalName = Nothing
        FieldInfo5.Type = GetType(String)
        FieldInfo6.Name = "Operasyon30"
        FieldInfo6.OriginalName = Nothing
        FieldInfo6.Type = GetType(String)
        Me.ExcelDataSource1.Schema.AddRange(New DevExpress.DataAccess.Excel.FieldInfo() {FieldInfo15, FieldInfo16, FieldInfo17, FieldInfo18, FieldInfo19, FieldInfo20, FieldInfo21, FieldInfo22, FieldInfo23, FieldInfo24, FieldInfo25, FieldInfo26, FieldInfo27, FieldInfo28, FieldInfo29, FieldInfo30, FieldInfo31, FieldInfo32, FieldInfo33, FieldInfo34, FieldInfo35, FieldInfo36, FieldInfo37, FieldInfo38, FieldInfo39, FieldInfo40, FieldInfo41, FieldInfo42, FieldInfo43, FieldInfo44, FieldInfo45, FieldInfo46, FieldInfo47, FieldInfo48, FieldInfo49, FieldInfo50, FieldInfo1, FieldInfo2, FieldInfo3, FieldInfo4, FieldInfo5, FieldInfo6})
        ExcelWorksheetSettings1.CellRange = Nothing
        ExcelWorksheetSettings1.WorksheetIndex = Nothing
        ExcelWorksheetSettings1.WorksheetName = "Sayfa1"
        ExcelSourceOptions1.ImportSettings = ExcelWorksheetSettings1
        Me.ExcelDataSource1.SourceOptions = ExcelSourceOptions1
        '
        'GridView5
        '
        Me.GridView5.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colBELGEÖNİZLEME, Me.GridColumn25, Me.GridColumn26, Me.GridColumn27, Me.colDosya_adi, Me.GridColumn28, Me.GridColumn29, Me.colMalzeme, Me.colHM_Genel_kodu, Me.colBoy, Me.colAgirlik, Me.colOperasyon1, Me.colOperasyon2, Me.colOperasyon3, Me.colOperasyon4, Me.colOperasyon5, Me.colOperasyon6, Me.colOperasyon7, Me.colOperasyon8, Me.colOperasyon9, Me.colOperasyon10, Me.colOperasyon11, Me.colOperasyon12, Me.colOperasyon13, Me.colOperasyon14, Me.colOperasyon15, Me.colOperasyon16, Me.colOperasyon17, Me.colOperasyon18, Me.colOperasyon19, Me.colOperasyon20, Me.colOperasyon21, Me.colOperasyon22, Me.colOperasyon23, Me.colOperasyon24, Me.colOperasyon25, Me.colOperasyon26, Me.colOperasyon27, Me.colOperasyon28, Me.colOperasyon29, Me.colOperasyon30, Me.colTALEPDURUM, Me.colFİNAL, Me.GridColumn30})
        Me.GridView5.GridControl = Me.GridControl5
        Me.GridView5.LevelIndent = 0
        Me.GridView5.Name = "GridView5"
        Me.GridView5.PreviewIndent = 0
        '
        'colBELGEÖNİZLEME
        '
        Me.colBELGEÖNİZLEME.FieldName = "BELGE ÖNİZLEME"
        Me.colBELGEÖNİZLEME.Name = "colBELGEÖNİZLEME"
        Me.colBELGEÖNİZLEME.Visible = True
        Me.colBELGEÖNİZLEME.VisibleIndex = 0
        '
        'GridColumn25
        '
        Me.GridColumn25.FieldName = "ÖĞE NO."
        Me.GridColumn25.Name = "GridColumn25"
        Me.GridColumn25.Visible = True
        Me.GridColumn25.VisibleIndex = 1
        '
        'GridColumn26
        '
        Me.GridColumn26.FieldName = "PART " & Global.Microsoft.VisualBasic.ChrW(10) & "NUMBER"
        Me.GridColumn26.Name = "GridColumn26"
        Me.GridColumn26.Visible = True
        Me.GridColumn26.VisibleIndex = 2
        '
        'GridColumn27
        '
        Me.GridColumn27.FieldName = "Parca_eski_" & Global.Microsoft.VisualBasic.ChrW(10) & "no"
        Me.GridColumn27.Name = "GridColumn27"
        Me.GridColumn27.Visible = True
        Me.GridColumn27.VisibleIndex = 3
        '
        'colDosya_adi
        '
        Me.colDosya_adi.FieldName = "Dosya_adi"
        Me.colDosya_adi.Name = "colDosya_adi"
        Me.colDosya_adi.Visible = True
        Me.colDosya_adi.VisibleIndex = 4
        '
        'GridColumn28
        '
        Me.GridColumn28.FieldName = "MİKT."
        Me.GridColumn28.Name = "GridColumn28"
        Me.GridColumn28.Visible = True
        Me.GridColumn28.VisibleIndex = 5
        '
        'GridColumn29
        '
        Me.GridColumn29.FieldName = "Tedarik_se" & Global.Microsoft.VisualBasic.ChrW(10) & "kli"
        Me.GridColumn29.Name = "GridColumn29"
        Me.GridColumn29.Visible = True
        Me.GridColumn29.VisibleIndex = 7
        '
        'colMalzeme
        '
        Me.colMalzeme.FieldName = "Malzeme"
        Me.colMalzeme.Name = "colMalzeme"
        Me.colMalzeme.Visible = True
        Me.colMalzeme.VisibleIndex = 8
        '
        'colHM_Genel_kodu
        '
        Me.colHM_Genel_kodu.FieldName = "HM_Genel_kodu"
        Me.colHM_Genel_kodu.Name = "colHM_Genel_kodu"
        Me.colHM_Genel_kodu.Visible = True
        Me.colHM_Genel_kodu.VisibleIndex = 9
        '
        'colBoy
        '
        Me.colBoy.FieldName = "Boy"
        Me.colBoy.Name = "colBoy"
        Me.colBoy.Visible = True
        Me.colBoy.VisibleIndex = 10
        '
        'colAgirlik
        '
        Me.colAgirlik.FieldName = "Agirlik"
        Me.colAgirlik.Name = "colAgirlik"
        Me.colAgirlik.Visible = True
        Me.colAgirlik.VisibleIndex = 11
        '
        'colOperasyon1
        '
        Me.colOperasyon1.FieldName = "Operasyon1"
        Me.colOperasyon1.Name = "colOperasyon1"
        Me.colOperasyon1.Visible = True
        Me.colOperasyon1.VisibleIndex = 12
        '
        'colOperasyon2
        '
        Me.colOperasyon2.FieldName = "Operasyon2"
        Me.colOperasyon2.Name = "colOperasyon2"
        Me.colOperasyon2.Visible = True
        Me.colOperasyon2.VisibleIndex = 13
        '
        'colOperasyon3
        '
        Me.colOperasyon3.FieldName = "Operasyon3"
        Me.colOperasyon3.Name = "colOperasyon3"
        Me.colOperasyon3.Visible = True
        Me.colOperasyon3.VisibleIndex = 14
        '
        'colOperasyon4
        '
        Me.colOperasyon4.FieldName = "Operasyon4"
        Me.colOperasyon4.Name = "colOperasyon4"
        Me.colOperasyon4.Visible = True
        Me.colOperasyon4.VisibleIndex = 15
        '
        'colOperasyon5
        '
        Me.colOperasyon5.FieldName = "Operasyon5"
        Me.colOperasyon5.Name = "colOperasyon5"
        Me.colOperasyon5.Visible = True
        Me.colOperasyon5.VisibleIndex = 16
        '
        'colOperasyon6
        '
        Me.colOperasyon6.FieldName = "Operasyon6"
        Me.colOperasyon6.Name = "colOperasyon6"
        Me.colOperasyon6.Visible = True
        Me.colOperasyon6.VisibleIndex = 17
        '
        'colOperasyon7
        '
        Me.colOperasyon7.FieldName = "Operasyon7"
        Me.colOperasyon7.Name = "colOperasyon7"
        Me.colOperasyon7.Visible = True
        Me.colOperasyon7.VisibleIndex = 18
        '
        'colOperasyon8
        '
        Me.colOperasyon8.FieldName = "Operasyon8"
        Me.colOperasyon8.Name = "colOperasyon8"
        Me.colOperasyon8.Visible = True
        Me.colOperasyon8.VisibleIndex = 41
        '
        'colOperasyon9
        '
        Me.colOperasyon9.FieldName = "Operasyon9"
        Me.colOperasyon9.Name = "colOperasyon9"
        Me.colOperasyon9.Visible = True
        Me.colOperasyon9.VisibleIndex = 19
        '
        'colOperasyon10
        '
        Me.colOperasyon10.FieldName = "Operasyon10"
        Me.colOperasyon10.Name = "colOperasyon10"
        Me.colOperasyon10.Visible = True
        Me.colOperasyon10.VisibleIndex = 20
        '
        'colOperasyon11
        '
        Me.colOperasyon11.FieldName = "Operasyon11"
        Me.colOperasyon11.Name = "colOperasyon11"
        Me.colOperasyon11.Visible = True
        Me.colOperasyon11.VisibleIndex = 21
        '
        'colOperasyon12
        '
        Me.colOperasyon12.FieldName = "Operasyon12"
        Me.colOperasyon12.Name = "colOperasyon12"
        Me.colOperasyon12.Visible = True
        Me.colOperasyon12.VisibleIndex = 22
        '
        'colOperasyon13
        '
        Me.colOperasyon13.FieldName = "Operasyon13"
        Me.colOperasyon13.Name = "colOperasyon13"
        Me.colOperasyon13.Visible = True
        Me.colOperasyon13.VisibleIndex = 23
        '
        'colOperasyon14
        '
        Me.colOperasyon14.FieldName = "Operasyon14"
        Me.colOperasyon14.Name = "colOperasyon14"
        Me.colOperasyon14.Visible = True
        Me.colOperasyon14.VisibleIndex = 24
        '
        'colOperasyon15
        '
        Me.colOperasyon15.FieldName = "Operasyon15"
        Me.colOperasyon15.Name = "colOperasyon15"
        Me.colOperasyon15.Visible = True
        Me.colOperasyon15.VisibleIndex = 25
        '
        'colOperasyon16
        '
        Me.colOperasyon16.FieldName = "Operasyon16"
        Me.colOperasyon16.Name = "colOperasyon16"
        Me.colOperasyon16.Visible = True
        Me.colOperasyon16.VisibleIndex = 26
        '
        'colOperasyon17
        '
        Me.colOperasyon17.FieldName = "Operasyon17"
        Me.colOperasyon17.Name = "colOperasyon17"
        Me.colOperasyon17.Visible = True
        Me.colOperasyon17.VisibleIndex = 27
        '
        'colOperasyon18
        '
        Me.colOperasyon18.FieldName = "Operasyon18"
        Me.colOperasyon18.Name = "colOperasyon18"
        Me.colOperasyon18.Visible = True
        Me.colOperasyon18.VisibleIndex = 28
        '
        'colOperasyon19
        '
        Me.colOperasyon19.FieldName = "Operasyon19"
        Me.colOperasyon19.Name = "colOperasyon19"
        Me.colOperasyon19.Visible = True
        Me.colOperasyon19.VisibleIndex = 29
        '
        'colOperasyon20
        '
        Me.colOperasyon20.FieldName = "Operasyon20"
        Me.colOperasyon20.Name = "colOperasyon20"
        Me.colOperasyon20.Visible = True
        Me.colOperasyon20.VisibleIndex = 30
        '
        'colOperasyon21
        '
        Me.colOperasyon21.FieldName = "Operasyon21"
        Me.colOperasyon21.Name = "colOperasyon21"
        Me.colOperasyon21.Visible = True
        Me.colOperasyon21.VisibleIndex = 31
        '
        'colOperasyon22
        '
        Me.colOperasyon22.FieldName = "Operasyon22"
        Me.colOperasyon22.Name = "colOperasyon22"
        Me.colOperasyon22.Visible = True
        Me.colOperasyon22.VisibleIndex = 32
        '
        'colOperasyon23
        '
        Me.colOperasyon23.FieldName = "Operasyon23"
        Me.colOperasyon23.Name = "colOperasyon23"
        Me.colOperasyon23.Visible = True
        Me.colOperasyon23.VisibleIndex = 33
        '
        'colOperasyon24
        '
        Me.colOperasyon24.FieldName = "Operasyon24"
        Me.colOperasyon24.Name = "colOperasyon24"
        Me.colOperasyon24.Visible = True
        Me.colOperasyon24.VisibleIndex = 34
        '
        'colOperasyon25
        '
        Me.colOperasyon25.FieldName = "Operasyon25"
        Me.colOperasyon25.Name = "colOperasyon25"
        Me.colOperasyon25.Visible = True
        Me.colOperasyon25.VisibleIndex = 35
        '
        'colOperasyon26
        '
        Me.colOperasyon26.FieldName = "Operasyon26"
        Me.colOperasyon26.Name = "colOperasyon26"
        Me.colOperasyon26.Visible = True
        Me.colOperasyon26.VisibleIndex = 36
        '
        'colOperasyon27
        '
        Me.colOperasyon27.FieldName = "Operasyon27"
        Me.colOperasyon27.Name = "colOperasyon27"
        Me.colOperasyon27.Visible = True
        Me.colOperasyon27.VisibleIndex = 39
        '
        'colOperasyon28
        '
        Me.colOperasyon28.FieldName = "Operasyon28"
        Me.colOperasyon28.Name = "colOperasyon28"
        Me.colOperasyon28.Visible = True
        Me.colOperasyon28.VisibleIndex = 37
        '
        'colOperasyon29
        '
        Me.colOperasyon29.FieldName = "Operasyon29"
        Me.colOperasyon29.Name = "colOperasyon29"
        Me.colOperasyon29.Visible = True
        Me.colOperasyon29.VisibleIndex = 38
        '
        'colOperasyon30
        '
        Me.colOperasyon30.FieldName = "Operasyon30"
        Me.colOperasyon30.Name = "colOperasyon30"
        Me.colOperasyon30.Visible = True
        Me.colOperasyon30.VisibleIndex = 40
        '
        'colTALEPDURUM
        '
        Me.colTALEPDURUM.FieldName = "TALEP DURUM"
        Me.colTALEPDURUM.Name = "colTALEPDURUM"
        Me.colTALEPDURUM.Visible = True
        Me.colTALEPDURUM.VisibleIndex = 42
        '
        'colFİNAL
        '
        Me.colFİNAL.FieldName = "FİNAL"
        Me.colFİNAL.Name = "colFİNAL"
        Me.colFİNAL.Visible = True
        Me.colFİNAL.VisibleIndex = 43
        '
        'GridColumn30
        '
        Me.GridColumn30.FieldName = "Birim"
        Me.GridColumn30.Name = "GridColumn30"
        Me.GridColumn30.Visible = True
        Me.GridColumn30.VisibleIndex = 6
        '
        'tabReceteNotları
        '
        Me.tabReceteNotları.Controls.Add(Me.GridControl6)
        Me.tabReceteNotları.Controls.Add(Me.StandaloneBarDockControl2)
        Me.tabReceteNotları.ImageOptions.Image = CType(resources.GetObject("tabReceteNotları.ImageOptions.Image"), System.Drawing.Image)
        Me.tabReceteNotları.Name = "tabReceteNotları"
        Me.tabReceteNotları.Size = New System.Drawing.Size(1492, 649)
        Me.tabReceteNotları.Text = "Reçete Notları"
        '
        'GridControl6
        '
        Me.GridControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl6.Location = New System.Drawing.Point(0, 24)
        Me.GridControl6.MainView = Me.GridViewReceteNotlari
        Me.GridControl6.MenuManager = Me.BarManager1
        Me.GridControl6.Name = "GridControl6"
        Me.GridControl6.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secRecNot})
        Me.GridControl6.Size = New System.Drawing.Size(1492, 625)
        Me.GridControl6.TabIndex = 0
        Me.GridControl6.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewReceteNotlari})
        '
        'GridViewReceteNotlari
        '
        Me.GridViewReceteNotlari.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn22})
        Me.GridViewReceteNotlari.GridControl = Me.GridControl6
        Me.GridViewReceteNotlari.Name = "GridViewReceteNotlari"
        Me.GridViewReceteNotlari.OptionsView.ShowGroupPanel = False
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "Not"
        Me.GridColumn22.ColumnEdit = Me.secRecNot
        Me.GridColumn22.FieldName = "URTRECNOT"
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.Visible = True
        Me.GridColumn22.VisibleIndex = 0
        '
        'secRecNot
        '
        Me.secRecNot.AutoHeight = False
        Me.secRecNot.MaxLength = 500
        Me.secRecNot.Name = "secRecNot"
        '
        'RibbonPage2
        '
        Me.RibbonPage2.Name = "RibbonPage2"
        Me.RibbonPage2.Text = "RibbonPage2"
        '
        'BarManager2
        '
        Me.BarManager2.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar4})
        Me.BarManager2.DockControls.Add(Me.BarDockControl1)
        Me.BarManager2.DockControls.Add(Me.BarDockControl2)
        Me.BarManager2.DockControls.Add(Me.BarDockControl3)
        Me.BarManager2.DockControls.Add(Me.BarDockControl4)
        Me.BarManager2.Form = Me
        Me.BarManager2.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnKaydet, Me.btnKaydetYeni, Me.btnKopyala, Me.btnYeni, Me.btnSil, Me.btnRevizyon, Me.btnYazdir, Me.btnListe, Me.btnYeniStokKarti, Me.btnYeniTopluStokKarti, Me.btnMamKart, Me.btnOnceki, Me.btnSonraki, Me.btnKapat, Me.BarSubItem3})
        Me.BarManager2.MainMenu = Me.Bar4
        Me.BarManager2.MaxItemId = 17
        '
        'Bar4
        '
        Me.Bar4.BarName = "Main menu"
        Me.Bar4.DockCol = 0
        Me.Bar4.DockRow = 0
        Me.Bar4.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar4.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKaydet, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKaydetYeni, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKopyala, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYeni, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSil, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnRevizyon, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYazdir, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnListe, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItem3, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnOnceki, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSonraki), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKapat, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar4.OptionsBar.DrawBorder = False
        Me.Bar4.OptionsBar.DrawDragBorder = False
        Me.Bar4.OptionsBar.MultiLine = True
        Me.Bar4.OptionsBar.UseWholeRow = True
        Me.Bar4.Text = "Main menu"
        '
        'btnKaydet
        '
        Me.btnKaydet.Caption = "Kaydet"
        Me.btnKaydet.Id = 0
        Me.btnKaydet.ImageOptions.Image = CType(resources.GetObject("btnKaydet.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKaydet.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnKaydet.Name = "btnKaydet"
        '
        'btnKaydetYeni
        '
        Me.btnKaydetYeni.Caption = "Kaydet && Yeni"
        Me.btnKaydetYeni.Id = 1
        Me.btnKaydetYeni.ImageOptions.Image = CType(resources.GetObject("btnKaydetYeni.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKaydetYeni.Name = "btnKaydetYeni"
        '
        'btnKopyala
        '
        Me.btnKopyala.Caption = "Kopyala"
        Me.btnKopyala.Id = 2
        Me.btnKopyala.ImageOptions.Image = CType(resources.GetObject("btnKopyala.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKopyala.Name = "btnKopyala"
        '
        'btnYeni
        '
        Me.btnYeni.Caption = "Yeni"
        Me.btnYeni.Id = 3
        Me.btnYeni.ImageOptions.Image = CType(resources.GetObject("btnYeni.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYeni.Name = "btnYeni"
        '
        'btnSil
        '
        Me.btnSil.Caption = "Sil"
        Me.btnSil.Id = 4
        Me.btnSil.ImageOptions.Image = CType(resources.GetObject("btnSil.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSil.Name = "btnSil"
        '
        'btnRevizyon
        '
        Me.btnRevizyon.Caption = "Revizyon"
        Me.btnRevizyon.Id = 5
        Me.btnRevizyon.ImageOptions.Image = CType(resources.GetObject("btnRevizyon.ImageOptions.Image"), System.Drawing.Image)
        Me.btnRevizyon.Name = "btnRevizyon"
        '
        'btnYazdir
        '
        Me.btnYazdir.Caption = "Yazdır"
        Me.btnYazdir.Id = 6
        Me.btnYazdir.ImageOptions.Image = CType(resources.GetObject("btnYazdir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYazdir.Name = "btnYazdir"
        '
        'btnListe
        '
        Me.btnListe.Caption = "Reçete Listesi"
        Me.btnListe.Id = 7
        Me.btnListe.ImageOptions.Image = CType(resources.GetObject("btnListe.ImageOptions.Image"), System.Drawing.Image)
        Me.btnListe.Name = "btnListe"
        '
        'BarSubItem3
        '
        Me.BarSubItem3.AllowDrawArrow = DevExpress.Utils.DefaultBoolean.[True]
        Me.BarSubItem3.Caption = "Stok Yönetimi"
        Me.BarSubItem3.Id = 16
        Me.BarSubItem3.ImageOptions.Image = CType(resources.GetObject("BarSubItem3.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItem3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnYeniStokKarti), New DevExpress.XtraBars.LinkPersistInfo(Me.btnYeniTopluStokKarti), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMamKart)})
        Me.BarSubItem3.Name = "BarSubItem3"
        '
        'btnYeniStokKarti
        '
        Me.btnYeniStokKarti.Caption = "Yeni Stok Kartı"
        Me.btnYeniStokKarti.Id = 8
        Me.btnYeniStokKarti.ImageOptions.Image = CType(resources.GetObject("btnYeniStokKarti.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYeniStokKarti.Name = "btnYeniStokKarti"
        '
        'btnYeniTopluStokKarti
        '
        Me.btnYeniTopluStokKarti.Caption = "Toplu Yeni Stok Kartı"
        Me.btnYeniTopluStokKarti.Id = 9
        Me.btnYeniTopluStokKarti.ImageOptions.Image = CType(resources.GetObject("btnYeniTopluStokKarti.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYeniTopluStokKarti.Name = "btnYeniTopluStokKarti"
        '
        'btnMamKart
        '
        Me.btnMamKart.Caption = "Mamül Bilgileri"
        Me.btnMamKart.Id = 10
        Me.btnMamKart.ImageOptions.Image = CType(resources.GetObject("btnMamKart.ImageOptions.Image"), System.Drawing.Image)
        Me.btnMamKart.Name = "btnMamKart"
        '
        'btnOnceki
        '
        Me.btnOnceki.Caption = "Önceki"
        Me.btnOnceki.Id = 11
        Me.btnOnceki.ImageOptions.Image = CType(resources.GetObject("btnOnceki.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOnceki.Name = "btnOnceki"
        '
        'btnSonraki
        '
        Me.btnSonraki.Caption = "Sonraki"
        Me.btnSonraki.Id = 12
        Me.btnSonraki.ImageOptions.Image = CType(resources.GetObject("btnSonraki.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSonraki.Name = "btnSonraki"
        '
        'btnKapat
        '
        Me.btnKapat.Caption = "Kapat"
        Me.btnKapat.Id = 13
        Me.btnKapat.ImageOptions.Image = CType(resources.GetObject("btnKapat.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKapat.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.btnKapat.Name = "btnKapat"
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Manager = Me.BarManager2
        Me.BarDockControl1.Size = New System.Drawing.Size(1494, 33)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 708)
        Me.BarDockControl2.Manager = Me.BarManager2
        Me.BarDockControl2.Size = New System.Drawing.Size(1494, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 33)
        Me.BarDockControl3.Manager = Me.BarManager2
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 675)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(1494, 33)
        Me.BarDockControl4.Manager = Me.BarManager2
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 675)
        '
        'FrmRecete
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1494, 708)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.IconOptions.Image = CType(resources.GetObject("FrmRecete.IconOptions.Image"), System.Drawing.Image)
        Me.Name = "FrmRecete"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reçete Tanımları"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.treelistRecete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secStkKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secBirim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckedComboBoxEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secRecTip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secBilesenTipi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secMiktar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ımageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewOpr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secIstasyon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secOperasyon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.txtOperasyonGrup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtoperasyon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.chkOtomatikReceteOlustur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpRevList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpRevList.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        CType(Me.txtDurum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.txtOzKod1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzKod5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzKod3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzKod4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzKod2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReceteTip.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpRevizyon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpRevizyon.ResumeLayout(False)
        Me.grpRevizyon.PerformLayout()
        CType(Me.txtRevizyonTar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRevizyonTar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRevizyonKodu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtreckod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtaciklama3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtaciklama2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtaciklama.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDepoKodu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmamkod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmiktar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmamcins.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmambrm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.GridControl4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secmaktip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secmakkod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secbaszaman.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secbaszaman, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage3.ResumeLayout(False)
        Me.XtraTabPage4.ResumeLayout(False)
        CType(Me.GridControl5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabReceteNotları.ResumeLayout(False)
        CType(Me.GridControl6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewReceteNotlari, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secRecNot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
