Partial Class FrmSerbestRecete
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSerbestRecete))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.SplitContainerControl2 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.SplitContainerControl3 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.GridControl3 = New DevExpress.XtraGrid.GridControl()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secRecKod = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTSRECMIKTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.BarButtonItem24 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem25 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem27 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem28 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem22 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem23 = New DevExpress.XtraBars.BarButtonItem()
        Me.StandaloneBarDockControl1 = New DevExpress.XtraBars.StandaloneBarDockControl()
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BarButtonItem20 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem21 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem10 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem11 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem8 = New DevExpress.XtraBars.BarButtonItem()
        Me.StandaloneBarDockControl2 = New DevExpress.XtraBars.StandaloneBarDockControl()
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.BarButtonItem13 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem14 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem15 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem16 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem17 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnRecete = New DevExpress.XtraBars.BarButtonItem()
        Me.btnStkKart = New DevExpress.XtraBars.BarButtonItem()
        Me.btnStkDetay = New DevExpress.XtraBars.BarButtonItem()
        Me.btnBekleyen = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem18 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem19 = New DevExpress.XtraBars.BarButtonItem()
        Me.StandaloneBarDockControl3 = New DevExpress.XtraBars.StandaloneBarDockControl()
        Me.Bar4 = New DevExpress.XtraBars.Bar()
        Me.BarButtonItem29 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem30 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem33 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem31 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem32 = New DevExpress.XtraBars.BarButtonItem()
        Me.StandaloneBarDockControl4 = New DevExpress.XtraBars.StandaloneBarDockControl()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarButtonItem26 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem35 = New DevExpress.XtraBars.BarButtonItem()
        Me.secDetayBilgi = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.UserStokBakiye1 = New ObredexComponents.userStokBakiye()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.treelistSerbestRecete = New DevExpress.XtraTreeList.TreeList()
        Me.colUrunKodu = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.secStkKod = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colUrunCinsi = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colStkBrm = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.secBirim = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.TreeListColumn3 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.secMiktar = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.TreeListColumn1 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn2 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn4 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn5 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn6 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn7 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn10 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.secRecTip = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.TreeListColumn11 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.secBilesenTipi = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.TreeListColumn12 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.RepositoryItemCheckedComboBoxEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit()
        Me.TreeListColumn13 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn14 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn15 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn16 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn17 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.txtTarih = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSiparisNo = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.txtStkFiyTip = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.txtOzKod1 = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.txtOzkod2 = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txtOzkod3 = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtAciklama3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtMamDepo = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAciklama2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtcikisFisTip = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAciklama1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtMamFisTip = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.txtEvrakNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtCikisDepo = New DevExpress.XtraEditors.LookUpEdit()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.GroupControl7 = New DevExpress.XtraEditors.GroupControl()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.TextEdit10 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit8 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit9 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit7 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit6 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit5 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit4 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit3 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl6 = New DevExpress.XtraEditors.GroupControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.TextEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.txtReceteList = New DevExpress.XtraEditors.LookUpEdit()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.txtId = New DevExpress.XtraEditors.TextEdit()
        Me.txtStkGirId = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtStkCikId = New DevExpress.XtraEditors.ButtonEdit()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSil = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem12 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSatisSiparisi = New DevExpress.XtraBars.BarButtonItem()
        Me.btnParti = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.SplitContainerControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl2.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl2.Panel1.SuspendLayout()
        CType(Me.SplitContainerControl2.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl2.Panel2.SuspendLayout()
        Me.SplitContainerControl2.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.SplitContainerControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl3.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl3.Panel1.SuspendLayout()
        CType(Me.SplitContainerControl3.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl3.Panel2.SuspendLayout()
        Me.SplitContainerControl3.SuspendLayout()
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secRecKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secDetayBilgi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.treelistSerbestRecete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secStkKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secBirim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secMiktar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secRecTip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secBilesenTipi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckedComboBoxEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.txtTarih.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTarih.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSiparisNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStkFiyTip.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzKod1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzkod2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzkod3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAciklama3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMamDepo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAciklama2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcikisFisTip.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAciklama1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMamFisTip.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEvrakNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCikisDepo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel1.SuspendLayout()
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel2.SuspendLayout()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.GroupControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl7.SuspendLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.TextEdit10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl6.SuspendLayout()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl5.SuspendLayout()
        CType(Me.txtReceteList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage3.SuspendLayout()
        CType(Me.txtId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStkGirId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStkCikId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 158)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(1695, 865)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2, Me.XtraTabPage3})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.AutoScroll = True
        Me.XtraTabPage1.Controls.Add(Me.SplitContainerControl2)
        Me.XtraTabPage1.Controls.Add(Me.PanelControl1)
        Me.XtraTabPage1.ImageOptions.Image = CType(resources.GetObject("XtraTabPage1.ImageOptions.Image"), System.Drawing.Image)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(1693, 837)
        Me.XtraTabPage1.Text = "Fiş Bilgileri"
        '
        'SplitContainerControl2
        '
        Me.SplitContainerControl2.CollapsePanel = DevExpress.XtraEditors.SplitCollapsePanel.Panel1
        Me.SplitContainerControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl2.Location = New System.Drawing.Point(0, 187)
        Me.SplitContainerControl2.Name = "SplitContainerControl2"
        '
        'SplitContainerControl2.Panel1
        '
        Me.SplitContainerControl2.Panel1.Controls.Add(Me.GroupControl3)
        Me.SplitContainerControl2.Panel1.Text = "Panel1"
        '
        'SplitContainerControl2.Panel2
        '
        Me.SplitContainerControl2.Panel2.Controls.Add(Me.GroupControl1)
        Me.SplitContainerControl2.Panel2.Text = "Panel2"
        Me.SplitContainerControl2.Size = New System.Drawing.Size(1693, 650)
        Me.SplitContainerControl2.SplitterPosition = 558
        Me.SplitContainerControl2.TabIndex = 23
        '
        'GroupControl3
        '
        Me.GroupControl3.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl3.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl3.Controls.Add(Me.SplitContainerControl3)
        Me.GroupControl3.Controls.Add(Me.StandaloneBarDockControl3)
        Me.GroupControl3.CustomHeaderButtonsLocation = DevExpress.Utils.GroupElementLocation.AfterText
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl3.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(558, 650)
        Me.GroupControl3.TabIndex = 22
        Me.GroupControl3.Text = "Reçete Bilgileri"
        '
        'SplitContainerControl3
        '
        Me.SplitContainerControl3.CollapsePanel = DevExpress.XtraEditors.SplitCollapsePanel.Panel2
        Me.SplitContainerControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl3.FixedPanel = DevExpress.XtraEditors.SplitFixedPanel.Panel2
        Me.SplitContainerControl3.Horizontal = False
        Me.SplitContainerControl3.Location = New System.Drawing.Point(2, 51)
        Me.SplitContainerControl3.Name = "SplitContainerControl3"
        '
        'SplitContainerControl3.Panel1
        '
        Me.SplitContainerControl3.Panel1.Controls.Add(Me.GridControl3)
        Me.SplitContainerControl3.Panel1.Text = "Panel1"
        '
        'SplitContainerControl3.Panel2
        '
        Me.SplitContainerControl3.Panel2.Controls.Add(Me.UserStokBakiye1)
        Me.SplitContainerControl3.Panel2.Text = "Panel2"
        Me.SplitContainerControl3.Size = New System.Drawing.Size(554, 597)
        Me.SplitContainerControl3.SplitterPosition = 169
        Me.SplitContainerControl3.TabIndex = 21
        '
        'GridControl3
        '
        Me.GridControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl3.Location = New System.Drawing.Point(0, 0)
        Me.GridControl3.MainView = Me.GridView3
        Me.GridControl3.MenuManager = Me.BarManager1
        Me.GridControl3.Name = "GridControl3"
        Me.GridControl3.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secRecKod, Me.RepositoryItemComboBox1, Me.secDetayBilgi})
        Me.GridControl3.Size = New System.Drawing.Size(554, 418)
        Me.GridControl3.TabIndex = 19
        Me.GridControl3.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView3})
        '
        'GridView3
        '
        Me.GridView3.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.GridView3.Appearance.EvenRow.ForeColor = System.Drawing.Color.White
        Me.GridView3.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView3.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView3.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.GridView3.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView3.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView3.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView3.Appearance.Preview.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.DisabledText
        Me.GridView3.Appearance.Preview.Options.UseForeColor = True
        Me.GridView3.Appearance.RowSeparator.BackColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Question
        Me.GridView3.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView3.ColumnPanelRowHeight = 30
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn15, Me.GridColumn16, Me.colURTSRECMIKTAR, Me.GridColumn18, Me.GridColumn19})
        Me.GridView3.GridControl = Me.GridControl3
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView3.OptionsView.ColumnAutoWidth = False
        Me.GridView3.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView3.OptionsView.ShowFooter = True
        Me.GridView3.OptionsView.ShowGroupPanel = False
        Me.GridView3.OptionsView.ShowPreview = True
        Me.GridView3.PreviewFieldName = "URTSRECACIKLAMA"
        Me.GridView3.RowHeight = 22
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "Reçete Kodu"
        Me.GridColumn15.ColumnEdit = Me.secRecKod
        Me.GridColumn15.FieldName = "URTSRECKOD"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "URTSRECKOD", "{0}")})
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 0
        Me.GridColumn15.Width = 155
        '
        'secRecKod
        '
        Me.secRecKod.AutoHeight = False
        Me.secRecKod.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.secRecKod.Name = "secRecKod"
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "Reçete Açıklama"
        Me.GridColumn16.FieldName = "URTSRECACIKLAMA"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.Width = 262
        '
        'colURTSRECMIKTAR
        '
        Me.colURTSRECMIKTAR.Caption = "Üretim Miktarı"
        Me.colURTSRECMIKTAR.DisplayFormat.FormatString = "N2"
        Me.colURTSRECMIKTAR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colURTSRECMIKTAR.FieldName = "URTSRECMIKTAR"
        Me.colURTSRECMIKTAR.Name = "colURTSRECMIKTAR"
        Me.colURTSRECMIKTAR.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "URTSRECMIKTAR", "{0:N2}")})
        Me.colURTSRECMIKTAR.Visible = True
        Me.colURTSRECMIKTAR.VisibleIndex = 1
        Me.colURTSRECMIKTAR.Width = 94
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "Birim"
        Me.GridColumn18.ColumnEdit = Me.RepositoryItemComboBox1
        Me.GridColumn18.FieldName = "URTSRECBIRIM"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 2
        Me.GridColumn18.Width = 102
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "Y.Mamül & Mamül"
        Me.GridColumn19.FieldName = "URTSRECMAMKOD"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.OptionsColumn.AllowEdit = False
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 3
        Me.GridColumn19.Width = 103
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar2, Me.Bar1, Me.Bar3, Me.Bar4})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.DockControls.Add(Me.StandaloneBarDockControl1)
        Me.BarManager1.DockControls.Add(Me.StandaloneBarDockControl2)
        Me.BarManager1.DockControls.Add(Me.StandaloneBarDockControl3)
        Me.BarManager1.DockControls.Add(Me.StandaloneBarDockControl4)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem1, Me.BarButtonItem6, Me.BarButtonItem7, Me.BarButtonItem8, Me.BarButtonItem10, Me.BarButtonItem11, Me.BarButtonItem13, Me.BarButtonItem14, Me.BarButtonItem15, Me.BarButtonItem16, Me.btnRecete, Me.btnStkKart, Me.btnStkDetay, Me.BarButtonItem17, Me.BarButtonItem18, Me.BarButtonItem19, Me.BarSubItem1, Me.btnBekleyen, Me.BarButtonItem20, Me.BarButtonItem21, Me.BarButtonItem22, Me.BarButtonItem23, Me.BarButtonItem24, Me.BarButtonItem25, Me.BarButtonItem26, Me.BarButtonItem27, Me.BarButtonItem28, Me.BarButtonItem29, Me.BarButtonItem30, Me.BarButtonItem31, Me.BarButtonItem32, Me.BarButtonItem33, Me.BarButtonItem35})
        Me.BarManager1.MainMenu = Me.Bar2
        Me.BarManager1.MaxItemId = 34
        '
        'Bar2
        '
        Me.Bar2.BarName = "Main menu"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem24), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem25), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem27), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem28), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem1, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem22), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem23)})
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.MultiLine = True
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.StandaloneBarDockControl = Me.StandaloneBarDockControl1
        Me.Bar2.Text = "Main menu"
        '
        'BarButtonItem24
        '
        Me.BarButtonItem24.Caption = "Satır Ekle"
        Me.BarButtonItem24.Id = 22
        Me.BarButtonItem24.ImageOptions.Image = CType(resources.GetObject("BarButtonItem24.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem24.Name = "BarButtonItem24"
        '
        'BarButtonItem25
        '
        Me.BarButtonItem25.Caption = "Satır Sil"
        Me.BarButtonItem25.Id = 23
        Me.BarButtonItem25.ImageOptions.Image = CType(resources.GetObject("BarButtonItem25.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem25.Name = "BarButtonItem25"
        '
        'BarButtonItem27
        '
        Me.BarButtonItem27.Caption = "Otomatik Genişlik"
        Me.BarButtonItem27.Id = 25
        Me.BarButtonItem27.ImageOptions.Image = CType(resources.GetObject("BarButtonItem27.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem27.Name = "BarButtonItem27"
        '
        'BarButtonItem28
        '
        Me.BarButtonItem28.Caption = "Sütun Seçimi"
        Me.BarButtonItem28.Id = 26
        Me.BarButtonItem28.ImageOptions.Image = CType(resources.GetObject("BarButtonItem28.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem28.Name = "BarButtonItem28"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Dışardan Al"
        Me.BarButtonItem1.Id = 0
        Me.BarButtonItem1.ImageOptions.Image = CType(resources.GetObject("BarButtonItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem22
        '
        Me.BarButtonItem22.Caption = "Dışa Ver"
        Me.BarButtonItem22.Id = 20
        Me.BarButtonItem22.ImageOptions.Image = CType(resources.GetObject("BarButtonItem22.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem22.Name = "BarButtonItem22"
        '
        'BarButtonItem23
        '
        Me.BarButtonItem23.Caption = "Yapıştır"
        Me.BarButtonItem23.Id = 21
        Me.BarButtonItem23.ImageOptions.Image = CType(resources.GetObject("BarButtonItem23.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem23.Name = "BarButtonItem23"
        '
        'StandaloneBarDockControl1
        '
        Me.StandaloneBarDockControl1.CausesValidation = False
        Me.StandaloneBarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.StandaloneBarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.StandaloneBarDockControl1.Manager = Me.BarManager1
        Me.StandaloneBarDockControl1.Name = "StandaloneBarDockControl1"
        Me.StandaloneBarDockControl1.Size = New System.Drawing.Size(1268, 32)
        Me.StandaloneBarDockControl1.Text = "StandaloneBarDockControl1"
        '
        'Bar1
        '
        Me.Bar1.BarName = "Custom 3"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.Bar1.FloatLocation = New System.Drawing.Point(305, 534)
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem20), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem21), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem6, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem7, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem10, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem11, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem8, DevExpress.XtraBars.BarItemPaintStyle.Standard)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.StandaloneBarDockControl = Me.StandaloneBarDockControl2
        Me.Bar1.Text = "Custom 3"
        '
        'BarButtonItem20
        '
        Me.BarButtonItem20.Caption = "Tümünü Aç"
        Me.BarButtonItem20.Id = 18
        Me.BarButtonItem20.ImageOptions.Image = CType(resources.GetObject("BarButtonItem20.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem20.Name = "BarButtonItem20"
        '
        'BarButtonItem21
        '
        Me.BarButtonItem21.Caption = "Tümünü Kapat"
        Me.BarButtonItem21.Id = 19
        Me.BarButtonItem21.ImageOptions.Image = CType(resources.GetObject("BarButtonItem21.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem21.Name = "BarButtonItem21"
        '
        'BarButtonItem6
        '
        Me.BarButtonItem6.Caption = "Satır Ekle"
        Me.BarButtonItem6.Id = 1
        Me.BarButtonItem6.ImageOptions.Image = CType(resources.GetObject("BarButtonItem6.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem6.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem6.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem6.Name = "BarButtonItem6"
        '
        'BarButtonItem7
        '
        Me.BarButtonItem7.Caption = "Satır Sil"
        Me.BarButtonItem7.Id = 2
        Me.BarButtonItem7.ImageOptions.Image = CType(resources.GetObject("BarButtonItem7.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem7.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem7.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem7.Name = "BarButtonItem7"
        '
        'BarButtonItem10
        '
        Me.BarButtonItem10.Caption = "Otomatik Genişlik"
        Me.BarButtonItem10.Id = 4
        Me.BarButtonItem10.ImageOptions.Image = CType(resources.GetObject("BarButtonItem10.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem10.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem10.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem10.Name = "BarButtonItem10"
        '
        'BarButtonItem11
        '
        Me.BarButtonItem11.Caption = "Sütun Seçimi"
        Me.BarButtonItem11.Id = 5
        Me.BarButtonItem11.ImageOptions.Image = CType(resources.GetObject("BarButtonItem11.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem11.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem11.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem11.Name = "BarButtonItem11"
        '
        'BarButtonItem8
        '
        Me.BarButtonItem8.Caption = "Dışa Ver"
        Me.BarButtonItem8.Id = 3
        Me.BarButtonItem8.ImageOptions.Image = CType(resources.GetObject("BarButtonItem8.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem8.Name = "BarButtonItem8"
        '
        'StandaloneBarDockControl2
        '
        Me.StandaloneBarDockControl2.CausesValidation = False
        Me.StandaloneBarDockControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.StandaloneBarDockControl2.Location = New System.Drawing.Point(2, 23)
        Me.StandaloneBarDockControl2.Manager = Me.BarManager1
        Me.StandaloneBarDockControl2.Name = "StandaloneBarDockControl2"
        Me.StandaloneBarDockControl2.Size = New System.Drawing.Size(1121, 28)
        Me.StandaloneBarDockControl2.Text = "StandaloneBarDockControl2"
        '
        'Bar3
        '
        Me.Bar3.BarName = "Custom 4"
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.Bar3.FloatLocation = New System.Drawing.Point(334, 541)
        Me.Bar3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem13, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem14, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem15, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem16, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem17), New DevExpress.XtraBars.LinkPersistInfo(Me.btnRecete, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnStkKart), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnStkDetay, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnBekleyen, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItem1, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar3.OptionsBar.AllowQuickCustomization = False
        Me.Bar3.OptionsBar.DrawDragBorder = False
        Me.Bar3.OptionsBar.UseWholeRow = True
        Me.Bar3.StandaloneBarDockControl = Me.StandaloneBarDockControl3
        Me.Bar3.Text = "Custom 4"
        '
        'BarButtonItem13
        '
        Me.BarButtonItem13.Caption = "Hesapla"
        Me.BarButtonItem13.Id = 6
        Me.BarButtonItem13.ImageOptions.Image = CType(resources.GetObject("BarButtonItem13.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem13.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem13.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem13.Name = "BarButtonItem13"
        '
        'BarButtonItem14
        '
        Me.BarButtonItem14.Caption = "Satır Ekle"
        Me.BarButtonItem14.Id = 7
        Me.BarButtonItem14.ImageOptions.Image = CType(resources.GetObject("BarButtonItem14.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem14.Name = "BarButtonItem14"
        '
        'BarButtonItem15
        '
        Me.BarButtonItem15.Caption = "Satır Sil"
        Me.BarButtonItem15.Id = 8
        Me.BarButtonItem15.ImageOptions.Image = CType(resources.GetObject("BarButtonItem15.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem15.Name = "BarButtonItem15"
        '
        'BarButtonItem16
        '
        Me.BarButtonItem16.Caption = "Otomatik Genişlik"
        Me.BarButtonItem16.Id = 9
        Me.BarButtonItem16.ImageOptions.Image = CType(resources.GetObject("BarButtonItem16.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem16.Name = "BarButtonItem16"
        '
        'BarButtonItem17
        '
        Me.BarButtonItem17.Caption = "Sütun Seçimi"
        Me.BarButtonItem17.Id = 13
        Me.BarButtonItem17.ImageOptions.Image = CType(resources.GetObject("BarButtonItem17.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem17.Name = "BarButtonItem17"
        '
        'btnRecete
        '
        Me.btnRecete.Caption = "Reçete Kartı"
        Me.btnRecete.Enabled = False
        Me.btnRecete.Id = 10
        Me.btnRecete.ImageOptions.Image = CType(resources.GetObject("btnRecete.ImageOptions.Image"), System.Drawing.Image)
        Me.btnRecete.Name = "btnRecete"
        '
        'btnStkKart
        '
        Me.btnStkKart.Caption = "Stok Kartı"
        Me.btnStkKart.Enabled = False
        Me.btnStkKart.Id = 11
        Me.btnStkKart.ImageOptions.Image = CType(resources.GetObject("btnStkKart.ImageOptions.Image"), System.Drawing.Image)
        Me.btnStkKart.Name = "btnStkKart"
        '
        'btnStkDetay
        '
        Me.btnStkDetay.Caption = "Stok Detay Bilgi"
        Me.btnStkDetay.Enabled = False
        Me.btnStkDetay.Id = 12
        Me.btnStkDetay.ImageOptions.Image = CType(resources.GetObject("btnStkDetay.ImageOptions.Image"), System.Drawing.Image)
        Me.btnStkDetay.Name = "btnStkDetay"
        '
        'btnBekleyen
        '
        Me.btnBekleyen.Caption = "Bek. Sipariş"
        Me.btnBekleyen.Enabled = False
        Me.btnBekleyen.Id = 17
        Me.btnBekleyen.ImageOptions.Image = CType(resources.GetObject("btnBekleyen.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBekleyen.Name = "btnBekleyen"
        ToolTipItem1.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[True]
        ToolTipItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ToolTipItem1.Text = "Y.Mamül & Mamüle Ait Bekleyen <color=""red""><b><u>Sipariş</u></b></color>leri Görü" & _
    "ntülemek İçin Tıklayınız ..."
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnBekleyen.SuperTip = SuperToolTip1
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Yeni"
        Me.BarSubItem1.Id = 16
        Me.BarSubItem1.ImageOptions.Image = CType(resources.GetObject("BarSubItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem18), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem19)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'BarButtonItem18
        '
        Me.BarButtonItem18.Caption = "Yeni Reçete"
        Me.BarButtonItem18.Id = 14
        Me.BarButtonItem18.Name = "BarButtonItem18"
        '
        'BarButtonItem19
        '
        Me.BarButtonItem19.Caption = "Yeni Stok"
        Me.BarButtonItem19.Id = 15
        Me.BarButtonItem19.Name = "BarButtonItem19"
        '
        'StandaloneBarDockControl3
        '
        Me.StandaloneBarDockControl3.CausesValidation = False
        Me.StandaloneBarDockControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.StandaloneBarDockControl3.Location = New System.Drawing.Point(2, 23)
        Me.StandaloneBarDockControl3.Manager = Me.BarManager1
        Me.StandaloneBarDockControl3.Name = "StandaloneBarDockControl3"
        Me.StandaloneBarDockControl3.Size = New System.Drawing.Size(554, 28)
        Me.StandaloneBarDockControl3.Text = "StandaloneBarDockControl3"
        '
        'Bar4
        '
        Me.Bar4.BarName = "Custom 5"
        Me.Bar4.DockCol = 0
        Me.Bar4.DockRow = 0
        Me.Bar4.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.Bar4.FloatLocation = New System.Drawing.Point(65, 535)
        Me.Bar4.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem29), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem30), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem33, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem31), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem32)})
        Me.Bar4.OptionsBar.AllowQuickCustomization = False
        Me.Bar4.OptionsBar.DrawDragBorder = False
        Me.Bar4.OptionsBar.UseWholeRow = True
        Me.Bar4.StandaloneBarDockControl = Me.StandaloneBarDockControl4
        Me.Bar4.Text = "Custom 5"
        '
        'BarButtonItem29
        '
        Me.BarButtonItem29.Caption = "Satır Ekle"
        Me.BarButtonItem29.Id = 27
        Me.BarButtonItem29.ImageOptions.Image = CType(resources.GetObject("BarButtonItem29.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem29.Name = "BarButtonItem29"
        '
        'BarButtonItem30
        '
        Me.BarButtonItem30.Caption = "Satır Sil"
        Me.BarButtonItem30.Id = 28
        Me.BarButtonItem30.ImageOptions.Image = CType(resources.GetObject("BarButtonItem30.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem30.Name = "BarButtonItem30"
        '
        'BarButtonItem33
        '
        Me.BarButtonItem33.Caption = "Otomatik Genişlik"
        Me.BarButtonItem33.Id = 31
        Me.BarButtonItem33.ImageOptions.Image = CType(resources.GetObject("BarButtonItem33.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem33.Name = "BarButtonItem33"
        '
        'BarButtonItem31
        '
        Me.BarButtonItem31.Caption = "Dışardan Al"
        Me.BarButtonItem31.Id = 29
        Me.BarButtonItem31.Name = "BarButtonItem31"
        '
        'BarButtonItem32
        '
        Me.BarButtonItem32.Caption = "Yapıştır"
        Me.BarButtonItem32.Id = 30
        Me.BarButtonItem32.Name = "BarButtonItem32"
        '
        'StandaloneBarDockControl4
        '
        Me.StandaloneBarDockControl4.CausesValidation = False
        Me.StandaloneBarDockControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.StandaloneBarDockControl4.Location = New System.Drawing.Point(0, 165)
        Me.StandaloneBarDockControl4.Manager = Me.BarManager1
        Me.StandaloneBarDockControl4.Name = "StandaloneBarDockControl4"
        Me.StandaloneBarDockControl4.Size = New System.Drawing.Size(415, 28)
        Me.StandaloneBarDockControl4.Text = "StandaloneBarDockControl4"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1695, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 1023)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1695, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 1023)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1695, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 1023)
        '
        'BarButtonItem26
        '
        Me.BarButtonItem26.Caption = "Yeni Parti"
        Me.BarButtonItem26.Id = 24
        Me.BarButtonItem26.Name = "BarButtonItem26"
        '
        'BarButtonItem35
        '
        Me.BarButtonItem35.Caption = "Transfer Fişi"
        Me.BarButtonItem35.Id = 33
        Me.BarButtonItem35.Name = "BarButtonItem35"
        '
        'secDetayBilgi
        '
        Me.secDetayBilgi.AutoHeight = False
        Me.secDetayBilgi.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.secDetayBilgi.Name = "secDetayBilgi"
        '
        'UserStokBakiye1
        '
        Me.UserStokBakiye1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserStokBakiye1.Location = New System.Drawing.Point(0, 0)
        Me.UserStokBakiye1.Name = "UserStokBakiye1"
        Me.UserStokBakiye1.Size = New System.Drawing.Size(554, 169)
        Me.UserStokBakiye1.TabIndex = 0
        '
        'GroupControl1
        '
        Me.GroupControl1.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl1.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl1.Controls.Add(Me.treelistSerbestRecete)
        Me.GroupControl1.Controls.Add(Me.StandaloneBarDockControl2)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1125, 650)
        Me.GroupControl1.TabIndex = 1
        Me.GroupControl1.Text = "Bileşen Listesi"
        '
        'treelistSerbestRecete
        '
        Me.treelistSerbestRecete.Appearance.Caption.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.treelistSerbestRecete.Appearance.Caption.Options.UseFont = True
        Me.treelistSerbestRecete.Appearance.Caption.Options.UseTextOptions = True
        Me.treelistSerbestRecete.Appearance.Caption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.treelistSerbestRecete.Appearance.Caption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.treelistSerbestRecete.Appearance.HeaderPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.treelistSerbestRecete.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.treelistSerbestRecete.Appearance.HeaderPanel.Options.UseFont = True
        Me.treelistSerbestRecete.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.treelistSerbestRecete.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.treelistSerbestRecete.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.treelistSerbestRecete.Appearance.OddRow.BackColor = System.Drawing.Color.WhiteSmoke
        Me.treelistSerbestRecete.Appearance.OddRow.Options.UseBackColor = True
        Me.treelistSerbestRecete.Caption = "Setup Süresi"
        Me.treelistSerbestRecete.CaptionHeight = 50
        Me.treelistSerbestRecete.ColumnPanelRowHeight = 35
        Me.treelistSerbestRecete.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.colUrunKodu, Me.colUrunCinsi, Me.colStkBrm, Me.TreeListColumn3, Me.TreeListColumn1, Me.TreeListColumn2, Me.TreeListColumn4, Me.TreeListColumn5, Me.TreeListColumn6, Me.TreeListColumn7, Me.TreeListColumn10, Me.TreeListColumn11, Me.TreeListColumn12, Me.TreeListColumn13, Me.TreeListColumn14, Me.TreeListColumn15, Me.TreeListColumn16, Me.TreeListColumn17})
        Me.treelistSerbestRecete.CustomizationFormBounds = New System.Drawing.Rectangle(1316, 206, 252, 386)
        Me.treelistSerbestRecete.Dock = System.Windows.Forms.DockStyle.Fill
        Me.treelistSerbestRecete.IndicatorWidth = 40
        Me.treelistSerbestRecete.KeyFieldName = "URTSRECPARENT"
        Me.treelistSerbestRecete.Location = New System.Drawing.Point(2, 51)
        Me.treelistSerbestRecete.Name = "treelistSerbestRecete"
        Me.treelistSerbestRecete.NewItemRowText = "Yeni Kayıt"
        Me.treelistSerbestRecete.OptionsBehavior.PopulateServiceColumns = True
        Me.treelistSerbestRecete.OptionsDragAndDrop.ExpandNodeOnDrag = False
        Me.treelistSerbestRecete.OptionsNavigation.EnterMovesNextColumn = True
        Me.treelistSerbestRecete.OptionsSelection.MultiSelect = True
        Me.treelistSerbestRecete.OptionsView.AllowBandColumnsMultiRow = True
        Me.treelistSerbestRecete.OptionsView.AutoWidth = False
        Me.treelistSerbestRecete.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.treelistSerbestRecete.OptionsView.EnableAppearanceOddRow = True
        Me.treelistSerbestRecete.OptionsView.FocusRectStyle = DevExpress.XtraTreeList.DrawFocusRectStyle.RowFullFocus
        Me.treelistSerbestRecete.OptionsView.RowImagesShowMode = DevExpress.XtraTreeList.RowImagesShowMode.InCell
        Me.treelistSerbestRecete.OptionsView.ShowAutoFilterRow = True
        Me.treelistSerbestRecete.OptionsView.ShowIndentAsRowStyle = True
        Me.treelistSerbestRecete.ParentFieldName = "URTSRECKEY"
        Me.treelistSerbestRecete.PreviewFieldName = "URTRECSTKCINS"
        Me.treelistSerbestRecete.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secStkKod, Me.secBirim, Me.secMiktar, Me.RepositoryItemCheckedComboBoxEdit1, Me.secRecTip, Me.secBilesenTipi})
        Me.treelistSerbestRecete.Size = New System.Drawing.Size(1121, 597)
        Me.treelistSerbestRecete.TabIndex = 1
        '
        'colUrunKodu
        '
        Me.colUrunKodu.Caption = "Bileşen Kodu"
        Me.colUrunKodu.ColumnEdit = Me.secStkKod
        Me.colUrunKodu.FieldName = "URTSRECHARSTKKOD"
        Me.colUrunKodu.Name = "colUrunKodu"
        Me.colUrunKodu.Visible = True
        Me.colUrunKodu.VisibleIndex = 1
        Me.colUrunKodu.Width = 117
        '
        'secStkKod
        '
        Me.secStkKod.AutoHeight = False
        Me.secStkKod.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.secStkKod.Name = "secStkKod"
        '
        'colUrunCinsi
        '
        Me.colUrunCinsi.Caption = "Bileşen Cinsi"
        Me.colUrunCinsi.FieldName = "URTSRECHARSTKCINS"
        Me.colUrunCinsi.Name = "colUrunCinsi"
        Me.colUrunCinsi.Visible = True
        Me.colUrunCinsi.VisibleIndex = 2
        Me.colUrunCinsi.Width = 188
        '
        'colStkBrm
        '
        Me.colStkBrm.Caption = "Birim"
        Me.colStkBrm.ColumnEdit = Me.secBirim
        Me.colStkBrm.FieldName = "URTSRECHARSTKBRM"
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
        'TreeListColumn3
        '
        Me.TreeListColumn3.AppearanceCell.Options.UseTextOptions = True
        Me.TreeListColumn3.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TreeListColumn3.Caption = "Miktar"
        Me.TreeListColumn3.ColumnEdit = Me.secMiktar
        Me.TreeListColumn3.FieldName = "URTSRECHARMIKTAR"
        Me.TreeListColumn3.Format.FormatString = "n2"
        Me.TreeListColumn3.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TreeListColumn3.Name = "TreeListColumn3"
        Me.TreeListColumn3.RowFooterSummary = DevExpress.XtraTreeList.SummaryItemType.Sum
        Me.TreeListColumn3.SummaryFooter = DevExpress.XtraTreeList.SummaryItemType.Sum
        Me.TreeListColumn3.Visible = True
        Me.TreeListColumn3.VisibleIndex = 4
        Me.TreeListColumn3.Width = 74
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
        'TreeListColumn1
        '
        Me.TreeListColumn1.Caption = "Miktar 2"
        Me.TreeListColumn1.FieldName = "URTSRECHARMIKTAR2"
        Me.TreeListColumn1.Format.FormatString = "n3"
        Me.TreeListColumn1.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TreeListColumn1.Name = "TreeListColumn1"
        Me.TreeListColumn1.RowFooterSummary = DevExpress.XtraTreeList.SummaryItemType.Sum
        Me.TreeListColumn1.RowFooterSummaryStrFormat = "{0:n3}"
        Me.TreeListColumn1.SummaryFooter = DevExpress.XtraTreeList.SummaryItemType.Sum
        Me.TreeListColumn1.SummaryFooterStrFormat = "{0:n3}"
        Me.TreeListColumn1.Visible = True
        Me.TreeListColumn1.VisibleIndex = 5
        '
        'TreeListColumn2
        '
        Me.TreeListColumn2.Caption = "Miktar 3"
        Me.TreeListColumn2.FieldName = "URTSRECHARMIKTAR3"
        Me.TreeListColumn2.Format.FormatString = "n3"
        Me.TreeListColumn2.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TreeListColumn2.Name = "TreeListColumn2"
        Me.TreeListColumn2.RowFooterSummary = DevExpress.XtraTreeList.SummaryItemType.Sum
        Me.TreeListColumn2.RowFooterSummaryStrFormat = "{0:n3}"
        Me.TreeListColumn2.SummaryFooter = DevExpress.XtraTreeList.SummaryItemType.Sum
        Me.TreeListColumn2.SummaryFooterStrFormat = "{0:n3}"
        Me.TreeListColumn2.Visible = True
        Me.TreeListColumn2.VisibleIndex = 6
        '
        'TreeListColumn4
        '
        Me.TreeListColumn4.Caption = "Açıklama"
        Me.TreeListColumn4.FieldName = "URTSRECHARACIKLAMA"
        Me.TreeListColumn4.Name = "TreeListColumn4"
        Me.TreeListColumn4.Visible = True
        Me.TreeListColumn4.VisibleIndex = 10
        Me.TreeListColumn4.Width = 183
        '
        'TreeListColumn5
        '
        Me.TreeListColumn5.Caption = "En"
        Me.TreeListColumn5.FieldName = "URTSRECHAREN"
        Me.TreeListColumn5.Format.FormatString = "n3"
        Me.TreeListColumn5.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TreeListColumn5.Name = "TreeListColumn5"
        Me.TreeListColumn5.Visible = True
        Me.TreeListColumn5.VisibleIndex = 7
        '
        'TreeListColumn6
        '
        Me.TreeListColumn6.Caption = "Boy"
        Me.TreeListColumn6.FieldName = "URTSRECHARBOY"
        Me.TreeListColumn6.Format.FormatString = "n3"
        Me.TreeListColumn6.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TreeListColumn6.Name = "TreeListColumn6"
        Me.TreeListColumn6.Visible = True
        Me.TreeListColumn6.VisibleIndex = 8
        '
        'TreeListColumn7
        '
        Me.TreeListColumn7.Caption = "Kalınlık"
        Me.TreeListColumn7.FieldName = "URTSRECHARKALINLIK"
        Me.TreeListColumn7.Format.FormatString = "n3"
        Me.TreeListColumn7.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TreeListColumn7.Name = "TreeListColumn7"
        Me.TreeListColumn7.Visible = True
        Me.TreeListColumn7.VisibleIndex = 9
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
        Me.TreeListColumn11.FieldName = "URTSRECHARSATIRTIP"
        Me.TreeListColumn11.Name = "TreeListColumn11"
        Me.TreeListColumn11.OptionsColumn.AllowEdit = False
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
        'TreeListColumn12
        '
        Me.TreeListColumn12.Caption = "Planlanan Süre (Dk.)"
        Me.TreeListColumn12.ColumnEdit = Me.RepositoryItemCheckedComboBoxEdit1
        Me.TreeListColumn12.FieldName = "URTRECOPRSURE"
        Me.TreeListColumn12.Name = "TreeListColumn12"
        Me.TreeListColumn12.OptionsColumn.ShowInCustomizationForm = False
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
        'TreeListColumn13
        '
        Me.TreeListColumn13.Caption = "Setup Süresi (Dk.)"
        Me.TreeListColumn13.ColumnEdit = Me.RepositoryItemCheckedComboBoxEdit1
        Me.TreeListColumn13.FieldName = "URTRECSETUPSURE"
        Me.TreeListColumn13.Name = "TreeListColumn13"
        Me.TreeListColumn13.OptionsColumn.ShowInCustomizationForm = False
        Me.TreeListColumn13.Width = 65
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
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.GroupControl4)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1693, 187)
        Me.PanelControl1.TabIndex = 0
        '
        'GroupControl4
        '
        Me.GroupControl4.AllowTouchScroll = True
        Me.GroupControl4.AutoSize = True
        Me.GroupControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupControl4.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl4.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl4.Controls.Add(Me.txtTarih)
        Me.GroupControl4.Controls.Add(Me.LabelControl1)
        Me.GroupControl4.Controls.Add(Me.txtSiparisNo)
        Me.GroupControl4.Controls.Add(Me.LabelControl13)
        Me.GroupControl4.Controls.Add(Me.txtStkFiyTip)
        Me.GroupControl4.Controls.Add(Me.LabelControl12)
        Me.GroupControl4.Controls.Add(Me.txtOzKod1)
        Me.GroupControl4.Controls.Add(Me.LabelControl14)
        Me.GroupControl4.Controls.Add(Me.LabelControl7)
        Me.GroupControl4.Controls.Add(Me.txtOzkod2)
        Me.GroupControl4.Controls.Add(Me.LabelControl8)
        Me.GroupControl4.Controls.Add(Me.txtOzkod3)
        Me.GroupControl4.Controls.Add(Me.txtAciklama3)
        Me.GroupControl4.Controls.Add(Me.txtMamDepo)
        Me.GroupControl4.Controls.Add(Me.LabelControl9)
        Me.GroupControl4.Controls.Add(Me.LabelControl6)
        Me.GroupControl4.Controls.Add(Me.txtAciklama2)
        Me.GroupControl4.Controls.Add(Me.txtcikisFisTip)
        Me.GroupControl4.Controls.Add(Me.LabelControl10)
        Me.GroupControl4.Controls.Add(Me.LabelControl5)
        Me.GroupControl4.Controls.Add(Me.txtAciklama1)
        Me.GroupControl4.Controls.Add(Me.txtMamFisTip)
        Me.GroupControl4.Controls.Add(Me.LabelControl11)
        Me.GroupControl4.Controls.Add(Me.LabelControl19)
        Me.GroupControl4.Controls.Add(Me.txtEvrakNo)
        Me.GroupControl4.Controls.Add(Me.txtCikisDepo)
        Me.GroupControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl4.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.ShowCaption = False
        Me.GroupControl4.Size = New System.Drawing.Size(1693, 187)
        Me.GroupControl4.TabIndex = 24
        Me.GroupControl4.Text = "Üretim Bilgileri"
        '
        'txtTarih
        '
        Me.txtTarih.EditValue = Nothing
        Me.txtTarih.EnterMoveNextControl = True
        Me.txtTarih.Location = New System.Drawing.Point(119, 13)
        Me.txtTarih.Name = "txtTarih"
        Me.txtTarih.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtTarih.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtTarih.Size = New System.Drawing.Size(119, 20)
        Me.txtTarih.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(14, 14)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Fiş Tarihi"
        '
        'txtSiparisNo
        '
        Me.txtSiparisNo.EnterMoveNextControl = True
        Me.txtSiparisNo.Location = New System.Drawing.Point(119, 65)
        Me.txtSiparisNo.Name = "txtSiparisNo"
        Me.txtSiparisNo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtSiparisNo.Size = New System.Drawing.Size(282, 20)
        Me.txtSiparisNo.TabIndex = 2
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(428, 40)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl13.TabIndex = 1
        Me.LabelControl13.Text = "Açıklama 2"
        '
        'txtStkFiyTip
        '
        Me.txtStkFiyTip.EnterMoveNextControl = True
        Me.txtStkFiyTip.Location = New System.Drawing.Point(119, 143)
        Me.txtStkFiyTip.MenuManager = Me.BarManager1
        Me.txtStkFiyTip.Name = "txtStkFiyTip"
        Me.txtStkFiyTip.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtStkFiyTip.Size = New System.Drawing.Size(119, 20)
        Me.txtStkFiyTip.TabIndex = 11
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(428, 14)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl12.TabIndex = 1
        Me.LabelControl12.Text = "Açıklama 1"
        '
        'txtOzKod1
        '
        Me.txtOzKod1.EnterMoveNextControl = True
        Me.txtOzKod1.Location = New System.Drawing.Point(1040, 13)
        Me.txtOzKod1.Name = "txtOzKod1"
        Me.txtOzKod1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtOzKod1.Size = New System.Drawing.Size(172, 20)
        Me.txtOzKod1.TabIndex = 15
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(428, 66)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl14.TabIndex = 1
        Me.LabelControl14.Text = "Açıklama 3"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(14, 40)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(43, 13)
        Me.LabelControl7.TabIndex = 1
        Me.LabelControl7.Text = "Evrak No"
        '
        'txtOzkod2
        '
        Me.txtOzkod2.EnterMoveNextControl = True
        Me.txtOzkod2.Location = New System.Drawing.Point(1040, 39)
        Me.txtOzkod2.Name = "txtOzkod2"
        Me.txtOzkod2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtOzkod2.Size = New System.Drawing.Size(172, 20)
        Me.txtOzkod2.TabIndex = 16
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(14, 66)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl8.TabIndex = 1
        Me.LabelControl8.Text = "Sipariş No"
        '
        'txtOzkod3
        '
        Me.txtOzkod3.EnterMoveNextControl = True
        Me.txtOzkod3.Location = New System.Drawing.Point(1040, 65)
        Me.txtOzkod3.Name = "txtOzkod3"
        Me.txtOzkod3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtOzkod3.Size = New System.Drawing.Size(172, 20)
        Me.txtOzkod3.TabIndex = 17
        '
        'txtAciklama3
        '
        Me.txtAciklama3.EnterMoveNextControl = True
        Me.txtAciklama3.Location = New System.Drawing.Point(539, 65)
        Me.txtAciklama3.Name = "txtAciklama3"
        Me.txtAciklama3.Size = New System.Drawing.Size(363, 20)
        Me.txtAciklama3.TabIndex = 14
        '
        'txtMamDepo
        '
        Me.txtMamDepo.EnterMoveNextControl = True
        Me.txtMamDepo.Location = New System.Drawing.Point(119, 91)
        Me.txtMamDepo.Name = "txtMamDepo"
        Me.txtMamDepo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtMamDepo.Properties.NullText = ""
        Me.txtMamDepo.Properties.NullValuePrompt = "Karşı Depo Seçiniz ..."
        Me.txtMamDepo.Size = New System.Drawing.Size(119, 20)
        Me.txtMamDepo.TabIndex = 7
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(928, 16)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl9.TabIndex = 1
        Me.LabelControl9.Text = "Özel Kod 1"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(14, 94)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(58, 13)
        Me.LabelControl6.TabIndex = 1
        Me.LabelControl6.Text = "Mamül Depo"
        '
        'txtAciklama2
        '
        Me.txtAciklama2.EnterMoveNextControl = True
        Me.txtAciklama2.Location = New System.Drawing.Point(539, 39)
        Me.txtAciklama2.Name = "txtAciklama2"
        Me.txtAciklama2.Size = New System.Drawing.Size(363, 20)
        Me.txtAciklama2.TabIndex = 13
        '
        'txtcikisFisTip
        '
        Me.txtcikisFisTip.EnterMoveNextControl = True
        Me.txtcikisFisTip.Location = New System.Drawing.Point(244, 117)
        Me.txtcikisFisTip.Name = "txtcikisFisTip"
        Me.txtcikisFisTip.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtcikisFisTip.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("STKFTNO", "Name3", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("STKFTKOD", "Lütfen Bekleyiniz ...", 40, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.txtcikisFisTip.Properties.NullText = ""
        Me.txtcikisFisTip.Properties.NullValuePrompt = "Ana Depo Seçiniz ..."
        Me.txtcikisFisTip.Size = New System.Drawing.Size(158, 20)
        Me.txtcikisFisTip.TabIndex = 10
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(928, 42)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl10.TabIndex = 1
        Me.LabelControl10.Text = "Özel Kod 2"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(14, 120)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(49, 13)
        Me.LabelControl5.TabIndex = 1
        Me.LabelControl5.Text = "Çıkış Depo"
        '
        'txtAciklama1
        '
        Me.txtAciklama1.EnterMoveNextControl = True
        Me.txtAciklama1.Location = New System.Drawing.Point(539, 13)
        Me.txtAciklama1.Name = "txtAciklama1"
        Me.txtAciklama1.Size = New System.Drawing.Size(363, 20)
        Me.txtAciklama1.TabIndex = 12
        '
        'txtMamFisTip
        '
        Me.txtMamFisTip.EnterMoveNextControl = True
        Me.txtMamFisTip.Location = New System.Drawing.Point(244, 91)
        Me.txtMamFisTip.Name = "txtMamFisTip"
        Me.txtMamFisTip.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtMamFisTip.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("STKFTNO", "Name1", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("STKFTKOD", "Lütfen Bekleyiniz ...", 40, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.txtMamFisTip.Properties.NullText = ""
        Me.txtMamFisTip.Properties.NullValuePrompt = "Ana Depo Seçiniz ..."
        Me.txtMamFisTip.Size = New System.Drawing.Size(158, 20)
        Me.txtMamFisTip.TabIndex = 8
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(928, 68)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl11.TabIndex = 1
        Me.LabelControl11.Text = "Özel Kod 3"
        '
        'LabelControl19
        '
        Me.LabelControl19.Location = New System.Drawing.Point(14, 146)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(80, 13)
        Me.LabelControl19.TabIndex = 1
        Me.LabelControl19.Text = "Maliyet Fiyat Tipi"
        '
        'txtEvrakNo
        '
        Me.txtEvrakNo.EnterMoveNextControl = True
        Me.txtEvrakNo.Location = New System.Drawing.Point(119, 39)
        Me.txtEvrakNo.Name = "txtEvrakNo"
        Me.txtEvrakNo.Size = New System.Drawing.Size(282, 20)
        Me.txtEvrakNo.TabIndex = 1
        '
        'txtCikisDepo
        '
        Me.txtCikisDepo.EnterMoveNextControl = True
        Me.txtCikisDepo.Location = New System.Drawing.Point(119, 117)
        Me.txtCikisDepo.Name = "txtCikisDepo"
        Me.txtCikisDepo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtCikisDepo.Properties.NullText = ""
        Me.txtCikisDepo.Properties.NullValuePrompt = "Ana Depo Seçiniz ..."
        Me.txtCikisDepo.Size = New System.Drawing.Size(119, 20)
        Me.txtCikisDepo.TabIndex = 9
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.SplitContainerControl1)
        Me.XtraTabPage2.ImageOptions.Image = CType(resources.GetObject("XtraTabPage2.ImageOptions.Image"), System.Drawing.Image)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(1693, 837)
        Me.XtraTabPage2.Text = "Seri No"
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.AutoScroll = True
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.GroupControl7)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.GroupControl6)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.GroupControl5)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.GroupControl2)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.StandaloneBarDockControl1)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1693, 837)
        Me.SplitContainerControl1.SplitterPosition = 415
        Me.SplitContainerControl1.TabIndex = 2
        '
        'GroupControl7
        '
        Me.GroupControl7.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl7.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl7.Controls.Add(Me.GridControl2)
        Me.GroupControl7.Controls.Add(Me.StandaloneBarDockControl4)
        Me.GroupControl7.Controls.Add(Me.PanelControl2)
        Me.GroupControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl7.GroupStyle = DevExpress.Utils.GroupStyle.Card
        Me.GroupControl7.Location = New System.Drawing.Point(0, 138)
        Me.GroupControl7.Name = "GroupControl7"
        Me.GroupControl7.Size = New System.Drawing.Size(415, 699)
        Me.GroupControl7.TabIndex = 5
        Me.GroupControl7.Text = "Toplu"
        '
        'GridControl2
        '
        Me.GridControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl2.Location = New System.Drawing.Point(0, 193)
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.MenuManager = Me.BarManager1
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.Size = New System.Drawing.Size(415, 506)
        Me.GridControl2.TabIndex = 2
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView2.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn4, Me.GridColumn5})
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Seri No"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 0
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "İçerik Seri No"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 1
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.SimpleButton2)
        Me.PanelControl2.Controls.Add(Me.TextEdit10)
        Me.PanelControl2.Controls.Add(Me.TextEdit8)
        Me.PanelControl2.Controls.Add(Me.TextEdit9)
        Me.PanelControl2.Controls.Add(Me.TextEdit7)
        Me.PanelControl2.Controls.Add(Me.TextEdit6)
        Me.PanelControl2.Controls.Add(Me.TextEdit5)
        Me.PanelControl2.Controls.Add(Me.TextEdit4)
        Me.PanelControl2.Controls.Add(Me.LabelControl22)
        Me.PanelControl2.Controls.Add(Me.TextEdit3)
        Me.PanelControl2.Controls.Add(Me.LabelControl21)
        Me.PanelControl2.Controls.Add(Me.LabelControl15)
        Me.PanelControl2.Controls.Add(Me.LabelControl20)
        Me.PanelControl2.Controls.Add(Me.LabelControl4)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 22)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(415, 143)
        Me.PanelControl2.TabIndex = 3
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Location = New System.Drawing.Point(14, 103)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(388, 25)
        Me.SimpleButton2.TabIndex = 2
        Me.SimpleButton2.Text = "Oluştur"
        '
        'TextEdit10
        '
        Me.TextEdit10.Location = New System.Drawing.Point(327, 80)
        Me.TextEdit10.Name = "TextEdit10"
        Me.TextEdit10.Size = New System.Drawing.Size(75, 20)
        Me.TextEdit10.TabIndex = 1
        '
        'TextEdit8
        '
        Me.TextEdit8.Location = New System.Drawing.Point(249, 80)
        Me.TextEdit8.Name = "TextEdit8"
        Me.TextEdit8.Size = New System.Drawing.Size(75, 20)
        Me.TextEdit8.TabIndex = 1
        '
        'TextEdit9
        '
        Me.TextEdit9.Location = New System.Drawing.Point(156, 80)
        Me.TextEdit9.Name = "TextEdit9"
        Me.TextEdit9.Size = New System.Drawing.Size(75, 20)
        Me.TextEdit9.TabIndex = 1
        '
        'TextEdit7
        '
        Me.TextEdit7.Location = New System.Drawing.Point(78, 80)
        Me.TextEdit7.Name = "TextEdit7"
        Me.TextEdit7.Size = New System.Drawing.Size(75, 20)
        Me.TextEdit7.TabIndex = 1
        '
        'TextEdit6
        '
        Me.TextEdit6.Location = New System.Drawing.Point(249, 54)
        Me.TextEdit6.Name = "TextEdit6"
        Me.TextEdit6.Size = New System.Drawing.Size(153, 20)
        Me.TextEdit6.TabIndex = 1
        '
        'TextEdit5
        '
        Me.TextEdit5.Location = New System.Drawing.Point(78, 54)
        Me.TextEdit5.Name = "TextEdit5"
        Me.TextEdit5.Size = New System.Drawing.Size(153, 20)
        Me.TextEdit5.TabIndex = 1
        '
        'TextEdit4
        '
        Me.TextEdit4.Location = New System.Drawing.Point(249, 28)
        Me.TextEdit4.Name = "TextEdit4"
        Me.TextEdit4.Size = New System.Drawing.Size(153, 20)
        Me.TextEdit4.TabIndex = 1
        '
        'LabelControl22
        '
        Me.LabelControl22.Location = New System.Drawing.Point(14, 83)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl22.TabIndex = 0
        Me.LabelControl22.Text = "Sayı Değeri"
        '
        'TextEdit3
        '
        Me.TextEdit3.Location = New System.Drawing.Point(78, 28)
        Me.TextEdit3.MenuManager = Me.BarManager1
        Me.TextEdit3.Name = "TextEdit3"
        Me.TextEdit3.Size = New System.Drawing.Size(153, 20)
        Me.TextEdit3.TabIndex = 1
        '
        'LabelControl21
        '
        Me.LabelControl21.Location = New System.Drawing.Point(14, 57)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(52, 13)
        Me.LabelControl21.TabIndex = 0
        Me.LabelControl21.Text = "Hane Boyu"
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(292, 9)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(63, 13)
        Me.LabelControl15.TabIndex = 0
        Me.LabelControl15.Text = "İçerik Seri No"
        '
        'LabelControl20
        '
        Me.LabelControl20.Location = New System.Drawing.Point(14, 31)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl20.TabIndex = 0
        Me.LabelControl20.Text = "Ön Takı"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(133, 9)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(34, 13)
        Me.LabelControl4.TabIndex = 0
        Me.LabelControl4.Text = "Seri No"
        '
        'GroupControl6
        '
        Me.GroupControl6.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl6.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl6.Controls.Add(Me.SimpleButton1)
        Me.GroupControl6.Controls.Add(Me.TextEdit2)
        Me.GroupControl6.Controls.Add(Me.TextEdit1)
        Me.GroupControl6.Controls.Add(Me.LabelControl3)
        Me.GroupControl6.Controls.Add(Me.LabelControl2)
        Me.GroupControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl6.GroupStyle = DevExpress.Utils.GroupStyle.Card
        Me.GroupControl6.Location = New System.Drawing.Point(0, 53)
        Me.GroupControl6.Name = "GroupControl6"
        Me.GroupControl6.Size = New System.Drawing.Size(415, 85)
        Me.GroupControl6.TabIndex = 4
        Me.GroupControl6.Text = "Tekli"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton1.Enabled = False
        Me.SimpleButton1.ImageOptions.Image = CType(resources.GetObject("SimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton1.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.SimpleButton1.Location = New System.Drawing.Point(336, 26)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(75, 53)
        Me.SimpleButton1.TabIndex = 2
        Me.SimpleButton1.Text = "Ekle"
        '
        'TextEdit2
        '
        Me.TextEdit2.Location = New System.Drawing.Point(93, 56)
        Me.TextEdit2.Name = "TextEdit2"
        Me.TextEdit2.Size = New System.Drawing.Size(237, 20)
        Me.TextEdit2.TabIndex = 1
        '
        'TextEdit1
        '
        Me.TextEdit1.Location = New System.Drawing.Point(93, 30)
        Me.TextEdit1.MenuManager = Me.BarManager1
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Size = New System.Drawing.Size(237, 20)
        Me.TextEdit1.TabIndex = 1
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(14, 59)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(63, 13)
        Me.LabelControl3.TabIndex = 0
        Me.LabelControl3.Text = "İçerik Seri No"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(14, 33)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl2.TabIndex = 0
        Me.LabelControl2.Text = "Ürün Seri No"
        '
        'GroupControl5
        '
        Me.GroupControl5.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl5.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl5.Controls.Add(Me.txtReceteList)
        Me.GroupControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl5.GroupStyle = DevExpress.Utils.GroupStyle.Card
        Me.GroupControl5.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(415, 53)
        Me.GroupControl5.TabIndex = 3
        Me.GroupControl5.Text = "Reçete Seçimi"
        '
        'txtReceteList
        '
        Me.txtReceteList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtReceteList.EnterMoveNextControl = True
        Me.txtReceteList.Location = New System.Drawing.Point(0, 22)
        Me.txtReceteList.Name = "txtReceteList"
        Me.txtReceteList.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.txtReceteList.Properties.Appearance.Options.UseForeColor = True
        Me.txtReceteList.Properties.AutoHeight = False
        Me.txtReceteList.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtReceteList.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("URTSRECKOD", "Reçete Seçimi ..."), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("URTSRECACIKLAMA", "Açıklama")})
        Me.txtReceteList.Properties.NullText = "Lütfen Seçim Yapınız ..."
        Me.txtReceteList.Size = New System.Drawing.Size(415, 31)
        Me.txtReceteList.TabIndex = 0
        '
        'GroupControl2
        '
        Me.GroupControl2.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl2.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl2.Controls.Add(Me.GridControl1)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl2.Location = New System.Drawing.Point(0, 32)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(1268, 805)
        Me.GroupControl2.TabIndex = 1
        Me.GroupControl2.Text = "Seri No"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(2, 23)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(1264, 780)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView1.ColumnPanelRowHeight = 25
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.RowHeight = 22
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Ürün Seri No"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 1
        Me.GridColumn1.Width = 186
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "İçerik Seri No"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 2
        Me.GridColumn2.Width = 290
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Reçete Kodu"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 0
        Me.GridColumn3.Width = 177
        '
        'XtraTabPage3
        '
        Me.XtraTabPage3.Controls.Add(Me.LabelControl18)
        Me.XtraTabPage3.Controls.Add(Me.LabelControl17)
        Me.XtraTabPage3.Controls.Add(Me.LabelControl16)
        Me.XtraTabPage3.Controls.Add(Me.txtId)
        Me.XtraTabPage3.Controls.Add(Me.txtStkGirId)
        Me.XtraTabPage3.Controls.Add(Me.txtStkCikId)
        Me.XtraTabPage3.ImageOptions.Image = CType(resources.GetObject("XtraTabPage3.ImageOptions.Image"), System.Drawing.Image)
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.Size = New System.Drawing.Size(1693, 837)
        Me.XtraTabPage3.Text = "Bağlantılar"
        '
        'LabelControl18
        '
        Me.LabelControl18.Location = New System.Drawing.Point(15, 79)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(86, 13)
        Me.LabelControl18.TabIndex = 2
        Me.LabelControl18.Text = "Stok Çıkış Kay. No"
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(15, 53)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(85, 13)
        Me.LabelControl17.TabIndex = 2
        Me.LabelControl17.Text = "Stok Giriş Kay. No"
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(15, 27)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(40, 13)
        Me.LabelControl16.TabIndex = 2
        Me.LabelControl16.Text = "Kayıt No"
        '
        'txtId
        '
        Me.txtId.Enabled = False
        Me.txtId.EnterMoveNextControl = True
        Me.txtId.Location = New System.Drawing.Point(139, 24)
        Me.txtId.MenuManager = Me.BarManager1
        Me.txtId.Name = "txtId"
        Me.txtId.Properties.Appearance.Options.UseTextOptions = True
        Me.txtId.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtId.Size = New System.Drawing.Size(126, 20)
        Me.txtId.TabIndex = 0
        '
        'txtStkGirId
        '
        Me.txtStkGirId.Location = New System.Drawing.Point(139, 50)
        Me.txtStkGirId.MenuManager = Me.BarManager1
        Me.txtStkGirId.Name = "txtStkGirId"
        Me.txtStkGirId.Properties.Appearance.Options.UseTextOptions = True
        Me.txtStkGirId.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtStkGirId.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtStkGirId.Size = New System.Drawing.Size(126, 20)
        Me.txtStkGirId.TabIndex = 1
        '
        'txtStkCikId
        '
        Me.txtStkCikId.Location = New System.Drawing.Point(139, 76)
        Me.txtStkCikId.Name = "txtStkCikId"
        Me.txtStkCikId.Properties.Appearance.Options.UseTextOptions = True
        Me.txtStkCikId.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtStkCikId.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtStkCikId.Size = New System.Drawing.Size(126, 20)
        Me.txtStkCikId.TabIndex = 1
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ColorScheme = DevExpress.XtraBars.Ribbon.RibbonControlColorScheme.Blue
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarButtonItem2, Me.BarButtonItem3, Me.BarButtonItem4, Me.BarButtonItem5, Me.btnSil, Me.BarButtonItem12, Me.btnSatisSiparisi, Me.btnParti})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 9
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.OptionsTouch.ShowTouchUISelectorInSearchMenu = False
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.Office2019
        Me.RibbonControl1.SearchItemPosition = DevExpress.XtraBars.Ribbon.SearchItemPosition.Caption
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(1695, 158)
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Kaydet"
        Me.BarButtonItem2.Id = 1
        Me.BarButtonItem2.ImageOptions.Image = CType(resources.GetObject("BarButtonItem2.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem2.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem2.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem2.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Kaydet && Yeni"
        Me.BarButtonItem3.Id = 2
        Me.BarButtonItem3.ImageOptions.Image = CType(resources.GetObject("BarButtonItem3.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem3.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem3.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem3.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F2)
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Liste"
        Me.BarButtonItem4.Id = 3
        Me.BarButtonItem4.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem4.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem4.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "Kapat"
        Me.BarButtonItem5.Id = 4
        Me.BarButtonItem5.ImageOptions.Image = CType(resources.GetObject("BarButtonItem5.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem5.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem5.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem5.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.BarButtonItem5.Name = "BarButtonItem5"
        Me.BarButtonItem5.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.All
        '
        'btnSil
        '
        Me.btnSil.Caption = "Sil"
        Me.btnSil.Enabled = False
        Me.btnSil.Id = 5
        Me.btnSil.ImageOptions.Image = CType(resources.GetObject("btnSil.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSil.ImageOptions.LargeImage = CType(resources.GetObject("btnSil.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnSil.Name = "btnSil"
        Me.btnSil.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.All
        '
        'BarButtonItem12
        '
        Me.BarButtonItem12.Caption = "Yeni"
        Me.BarButtonItem12.Id = 6
        Me.BarButtonItem12.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem12.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem12.Name = "BarButtonItem12"
        '
        'btnSatisSiparisi
        '
        Me.btnSatisSiparisi.Caption = "Yeni Satış Siparişi"
        Me.btnSatisSiparisi.Id = 7
        Me.btnSatisSiparisi.ImageOptions.Image = CType(resources.GetObject("btnSatisSiparisi.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSatisSiparisi.Name = "btnSatisSiparisi"
        Me.btnSatisSiparisi.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText Or DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'btnParti
        '
        Me.btnParti.Caption = "Yeni Parti"
        Me.btnParti.Id = 8
        Me.btnParti.ImageOptions.Image = CType(resources.GetObject("btnParti.ImageOptions.Image"), System.Drawing.Image)
        Me.btnParti.Name = "btnParti"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem2)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem3)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem12, True)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnSil)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnSatisSiparisi, True)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnParti)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem4)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem5, True)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "İşlemler"
        '
        'RibbonPage2
        '
        Me.RibbonPage2.Name = "RibbonPage2"
        Me.RibbonPage2.Text = "RibbonPage2"
        '
        'FrmSerbestRecete
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1695, 1023)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IconOptions.Image = CType(resources.GetObject("FrmSerbestRecete.IconOptions.Image"), System.Drawing.Image)
        Me.Name = "FrmSerbestRecete"
        Me.Ribbon = Me.RibbonControl1
        Me.Text = "Serbest Reçete"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.SplitContainerControl2.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl2.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerControl2.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl2.ResumeLayout(False)
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        CType(Me.SplitContainerControl3.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl3.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerControl3.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl3.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl3.ResumeLayout(False)
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secRecKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secDetayBilgi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.treelistSerbestRecete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secStkKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secBirim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secMiktar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secRecTip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secBilesenTipi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckedComboBoxEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.GroupControl4.PerformLayout()
        CType(Me.txtTarih.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTarih.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSiparisNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStkFiyTip.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzKod1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzkod2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzkod3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAciklama3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMamDepo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAciklama2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcikisFisTip.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAciklama1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMamFisTip.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEvrakNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCikisDepo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.GroupControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl7.ResumeLayout(False)
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.TextEdit10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl6.ResumeLayout(False)
        Me.GroupControl6.PerformLayout()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl5.ResumeLayout(False)
        CType(Me.txtReceteList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage3.ResumeLayout(False)
        Me.XtraTabPage3.PerformLayout()
        CType(Me.txtId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStkGirId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStkCikId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
