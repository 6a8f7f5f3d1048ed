Partial Class FrmIsEmriKapama
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmIsEmriKapama))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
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
        Dim EditorButtonImageOptions7 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions8 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject29 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject30 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject31 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject32 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.chkStokTuketim = New DevExpress.XtraEditors.CheckEdit()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.btnKaydet = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.Bar4 = New DevExpress.XtraBars.Bar()
        Me.btnArizaSatirSil = New DevExpress.XtraBars.BarButtonItem()
        Me.StandaloneBarDockControl1 = New DevExpress.XtraBars.StandaloneBarDockControl()
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.btnDurusSatirSil = New DevExpress.XtraBars.BarButtonItem()
        Me.StandaloneBarDockControl3 = New DevExpress.XtraBars.StandaloneBarDockControl()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.DockManager1 = New DevExpress.XtraBars.Docking.DockManager(Me.components)
        Me.panelContainer1 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.dockDuruslar = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel2_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewDuruslar = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colMAKAKTOPRID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMAKAKTKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMAKAKTDURUM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMAKAKTISLKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMAKAKTISLACIK = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMAKAKTNEDEN = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMAKAKTDURBASTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMAKAKTDURBITTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMAKAKTDURSURE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMAKAKTOPRKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.txtDurSure = New DevExpress.XtraEditors.TextEdit()
        Me.lblDurSure = New DevExpress.XtraEditors.LabelControl()
        Me.btnDurusEkle = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDurBitTar = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDurBasTar = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDurusAciklama = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDurus = New DevExpress.XtraEditors.LookUpEdit()
        Me.dockArizalar = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel1_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.GridControl3 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewArizalar = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn37 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn33 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn34 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn35 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn38 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.txtArizaBitTar = New DevExpress.XtraEditors.DateEdit()
        Me.txtArizaBasTar = New DevExpress.XtraEditors.DateEdit()
        Me.txtArizaSure = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.txtArizaAciklama = New DevExpress.XtraEditors.MemoEdit()
        Me.txtAriza = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.btnArizaEkle = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.btnDurusBildir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnArizaBildir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDurusSatırSil = New DevExpress.XtraBars.BarButtonItem()
        Me.txtOzkod3 = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtOzkod2 = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtOzkod1 = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtAciklama1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtEvrakNo2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtEvrakNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtTarih = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.txtUrtEmrRefNo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.txtFisTipNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtId = New DevExpress.XtraEditors.TextEdit()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewIsEmri = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn40 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secMiktar = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lkIstasyon = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lkOperasyon = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secDate = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn29 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secSure = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn42 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn43 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.chkOperator = New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.chkPartiTuketim = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.chkStokTuketim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelContainer1.SuspendLayout()
        Me.dockDuruslar.SuspendLayout()
        Me.DockPanel2_Container.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewDuruslar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.txtDurSure.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDurBitTar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDurBitTar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDurBasTar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDurBasTar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDurusAciklama.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDurus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dockArizalar.SuspendLayout()
        Me.DockPanel1_Container.SuspendLayout()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewArizalar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.txtArizaBitTar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtArizaBitTar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtArizaBasTar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtArizaBasTar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtArizaSure.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtArizaAciklama.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAriza.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzkod3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzkod2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzkod1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAciklama1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEvrakNo2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEvrakNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTarih.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTarih.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.txtUrtEmrRefNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFisTipNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewIsEmri, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secMiktar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lkIstasyon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lkOperasyon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secDate.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secSure, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOperator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.chkPartiTuketim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(1068, 127)
        Me.XtraTabControl1.TabIndex = 1
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.chkPartiTuketim)
        Me.XtraTabPage1.Controls.Add(Me.chkStokTuketim)
        Me.XtraTabPage1.Controls.Add(Me.txtOzkod3)
        Me.XtraTabPage1.Controls.Add(Me.txtOzkod2)
        Me.XtraTabPage1.Controls.Add(Me.txtOzkod1)
        Me.XtraTabPage1.Controls.Add(Me.txtAciklama1)
        Me.XtraTabPage1.Controls.Add(Me.txtEvrakNo2)
        Me.XtraTabPage1.Controls.Add(Me.txtEvrakNo)
        Me.XtraTabPage1.Controls.Add(Me.txtTarih)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl6)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl3)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl8)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl5)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl2)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl4)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl1)
        Me.XtraTabPage1.ImageOptions.Image = CType(resources.GetObject("XtraTabPage1.ImageOptions.Image"), System.Drawing.Image)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(1066, 101)
        Me.XtraTabPage1.Text = "Fiş Bilgileri"
        '
        'chkStokTuketim
        '
        Me.chkStokTuketim.Location = New System.Drawing.Point(490, 40)
        Me.chkStokTuketim.MenuManager = Me.BarManager1
        Me.chkStokTuketim.Name = "chkStokTuketim"
        Me.chkStokTuketim.Properties.Caption = "Stok Tüketimini Kapat"
        Me.chkStokTuketim.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkStokTuketim.Size = New System.Drawing.Size(132, 20)
        Me.chkStokTuketim.TabIndex = 14
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1, Me.Bar4, Me.Bar3})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.DockControls.Add(Me.StandaloneBarDockControl3)
        Me.BarManager1.DockControls.Add(Me.StandaloneBarDockControl1)
        Me.BarManager1.DockManager = Me.DockManager1
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnKaydet, Me.btnKapat, Me.btnDurusBildir, Me.btnArizaBildir, Me.btnDurusSatırSil, Me.btnArizaSatirSil, Me.btnDurusSatirSil})
        Me.BarManager1.MaxItemId = 7
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKaydet, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKapat, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.DrawBorder = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.Text = "Tools"
        '
        'btnKaydet
        '
        Me.btnKaydet.Caption = "Kaydet"
        Me.btnKaydet.Id = 0
        Me.btnKaydet.ImageOptions.Image = CType(resources.GetObject("btnKaydet.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKaydet.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnKaydet.Name = "btnKaydet"
        '
        'btnKapat
        '
        Me.btnKapat.Caption = "Kapat"
        Me.btnKapat.Id = 1
        Me.btnKapat.ImageOptions.Image = CType(resources.GetObject("btnKapat.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKapat.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.btnKapat.Name = "btnKapat"
        '
        'Bar4
        '
        Me.Bar4.BarName = "Custom 4"
        Me.Bar4.DockCol = 0
        Me.Bar4.DockRow = 0
        Me.Bar4.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.Bar4.FloatLocation = New System.Drawing.Point(1123, 579)
        Me.Bar4.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnArizaSatirSil, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar4.OptionsBar.DrawBorder = False
        Me.Bar4.OptionsBar.DrawDragBorder = False
        Me.Bar4.OptionsBar.MultiLine = True
        Me.Bar4.OptionsBar.UseWholeRow = True
        Me.Bar4.StandaloneBarDockControl = Me.StandaloneBarDockControl1
        Me.Bar4.Text = "Custom 4"
        '
        'btnArizaSatirSil
        '
        Me.btnArizaSatirSil.Caption = "Satır Sil"
        Me.btnArizaSatirSil.Id = 5
        Me.btnArizaSatirSil.ImageOptions.Image = CType(resources.GetObject("btnArizaSatirSil.ImageOptions.Image"), System.Drawing.Image)
        Me.btnArizaSatirSil.Name = "btnArizaSatirSil"
        '
        'StandaloneBarDockControl1
        '
        Me.StandaloneBarDockControl1.CausesValidation = False
        Me.StandaloneBarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.StandaloneBarDockControl1.Location = New System.Drawing.Point(2, 2)
        Me.StandaloneBarDockControl1.Manager = Me.BarManager1
        Me.StandaloneBarDockControl1.Name = "StandaloneBarDockControl1"
        Me.StandaloneBarDockControl1.Size = New System.Drawing.Size(406, 23)
        Me.StandaloneBarDockControl1.Text = "StandaloneBarDockControl1"
        '
        'Bar3
        '
        Me.Bar3.BarName = "Custom 5"
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.Bar3.FloatLocation = New System.Drawing.Point(1040, 353)
        Me.Bar3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDurusSatirSil, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar3.OptionsBar.DrawBorder = False
        Me.Bar3.OptionsBar.DrawDragBorder = False
        Me.Bar3.StandaloneBarDockControl = Me.StandaloneBarDockControl3
        Me.Bar3.Text = "Custom 5"
        '
        'btnDurusSatirSil
        '
        Me.btnDurusSatirSil.Caption = "Satır Sil"
        Me.btnDurusSatirSil.Id = 6
        Me.btnDurusSatirSil.ImageOptions.Image = CType(resources.GetObject("btnDurusSatirSil.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDurusSatirSil.Name = "btnDurusSatirSil"
        '
        'StandaloneBarDockControl3
        '
        Me.StandaloneBarDockControl3.CausesValidation = False
        Me.StandaloneBarDockControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.StandaloneBarDockControl3.Location = New System.Drawing.Point(2, 2)
        Me.StandaloneBarDockControl3.Manager = Me.BarManager1
        Me.StandaloneBarDockControl3.Name = "StandaloneBarDockControl3"
        Me.StandaloneBarDockControl3.Size = New System.Drawing.Size(406, 23)
        Me.StandaloneBarDockControl3.Text = "StandaloneBarDockControl3"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1479, 33)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 748)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1479, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 33)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 715)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1479, 33)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 715)
        '
        'DockManager1
        '
        Me.DockManager1.Form = Me
        Me.DockManager1.MenuManager = Me.BarManager1
        Me.DockManager1.RootPanels.AddRange(New DevExpress.XtraBars.Docking.DockPanel() {Me.panelContainer1})
        Me.DockManager1.Style = DevExpress.XtraBars.Docking2010.Views.DockingViewStyle.Light
        Me.DockManager1.TopZIndexControls.AddRange(New String() {"DevExpress.XtraBars.BarDockControl", "DevExpress.XtraBars.StandaloneBarDockControl", "System.Windows.Forms.MenuStrip", "System.Windows.Forms.StatusStrip", "System.Windows.Forms.StatusBar", "DevExpress.XtraBars.Ribbon.RibbonStatusBar", "DevExpress.XtraBars.Ribbon.RibbonControl", "DevExpress.XtraBars.Navigation.OfficeNavigationBar", "DevExpress.XtraBars.Navigation.TileNavPane", "DevExpress.XtraBars.TabFormControl", "DevExpress.XtraBars.FluentDesignSystem.FluentDesignFormControl", "DevExpress.XtraBars.ToolbarForm.ToolbarFormControl"})
        '
        'panelContainer1
        '
        Me.panelContainer1.ActiveChild = Me.dockDuruslar
        Me.panelContainer1.Controls.Add(Me.dockDuruslar)
        Me.panelContainer1.Controls.Add(Me.dockArizalar)
        Me.panelContainer1.Dock = DevExpress.XtraBars.Docking.DockingStyle.Right
        Me.panelContainer1.DockVertical = DevExpress.Utils.DefaultBoolean.[False]
        Me.panelContainer1.ID = New System.Guid("9f4a447d-d3b5-4095-8450-991fa58924c0")
        Me.panelContainer1.Location = New System.Drawing.Point(1068, 33)
        Me.panelContainer1.Name = "panelContainer1"
        Me.panelContainer1.OriginalSize = New System.Drawing.Size(411, 629)
        Me.panelContainer1.Size = New System.Drawing.Size(411, 715)
        Me.panelContainer1.Tabbed = True
        Me.panelContainer1.TabsPosition = DevExpress.XtraBars.Docking.TabsPosition.Top
        '
        'dockDuruslar
        '
        Me.dockDuruslar.Controls.Add(Me.DockPanel2_Container)
        Me.dockDuruslar.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.dockDuruslar.ID = New System.Guid("d7f23b22-774b-485f-b431-df0529870821")
        Me.dockDuruslar.ImageOptions.Image = CType(resources.GetObject("dockDuruslar.ImageOptions.Image"), System.Drawing.Image)
        Me.dockDuruslar.Location = New System.Drawing.Point(1, 60)
        Me.dockDuruslar.Name = "dockDuruslar"
        Me.dockDuruslar.OriginalSize = New System.Drawing.Size(410, 563)
        Me.dockDuruslar.Size = New System.Drawing.Size(410, 655)
        Me.dockDuruslar.Text = "Duruşlar"
        '
        'DockPanel2_Container
        '
        Me.DockPanel2_Container.Controls.Add(Me.PanelControl2)
        Me.DockPanel2_Container.Controls.Add(Me.PanelControl4)
        Me.DockPanel2_Container.Location = New System.Drawing.Point(0, 0)
        Me.DockPanel2_Container.Name = "DockPanel2_Container"
        Me.DockPanel2_Container.Size = New System.Drawing.Size(410, 655)
        Me.DockPanel2_Container.TabIndex = 0
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.GridControl2)
        Me.PanelControl2.Controls.Add(Me.StandaloneBarDockControl3)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(0, 200)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(410, 455)
        Me.PanelControl2.TabIndex = 5
        '
        'GridControl2
        '
        Me.GridControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl2.Location = New System.Drawing.Point(2, 25)
        Me.GridControl2.MainView = Me.GridViewDuruslar
        Me.GridControl2.MenuManager = Me.BarManager1
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1})
        Me.GridControl2.Size = New System.Drawing.Size(406, 428)
        Me.GridControl2.TabIndex = 2
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewDuruslar})
        '
        'GridViewDuruslar
        '
        Me.GridViewDuruslar.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colMAKAKTOPRID, Me.colMAKAKTKOD, Me.colMAKAKTDURUM, Me.colMAKAKTISLKOD, Me.colMAKAKTISLACIK, Me.colMAKAKTNEDEN, Me.colMAKAKTDURBASTAR, Me.colMAKAKTDURBITTAR, Me.colMAKAKTDURSURE, Me.colMAKAKTOPRKOD})
        Me.GridViewDuruslar.GridControl = Me.GridControl2
        Me.GridViewDuruslar.Name = "GridViewDuruslar"
        Me.GridViewDuruslar.OptionsView.ShowGroupPanel = False
        '
        'colMAKAKTOPRID
        '
        Me.colMAKAKTOPRID.Caption = "Operasyon Id"
        Me.colMAKAKTOPRID.FieldName = "MAKAKTOPRID"
        Me.colMAKAKTOPRID.Name = "colMAKAKTOPRID"
        Me.colMAKAKTOPRID.Visible = True
        Me.colMAKAKTOPRID.VisibleIndex = 0
        '
        'colMAKAKTKOD
        '
        Me.colMAKAKTKOD.Caption = "Makine Kodu"
        Me.colMAKAKTKOD.FieldName = "MAKAKTKOD"
        Me.colMAKAKTKOD.Name = "colMAKAKTKOD"
        Me.colMAKAKTKOD.Visible = True
        Me.colMAKAKTKOD.VisibleIndex = 1
        '
        'colMAKAKTDURUM
        '
        Me.colMAKAKTDURUM.Caption = "Durum"
        Me.colMAKAKTDURUM.FieldName = "MAKAKTDURUM"
        Me.colMAKAKTDURUM.Name = "colMAKAKTDURUM"
        Me.colMAKAKTDURUM.OptionsColumn.ShowInCustomizationForm = False
        '
        'colMAKAKTISLKOD
        '
        Me.colMAKAKTISLKOD.Caption = "İşlem Kodu"
        Me.colMAKAKTISLKOD.FieldName = "MAKAKTISLKOD"
        Me.colMAKAKTISLKOD.Name = "colMAKAKTISLKOD"
        Me.colMAKAKTISLKOD.Visible = True
        Me.colMAKAKTISLKOD.VisibleIndex = 2
        '
        'colMAKAKTISLACIK
        '
        Me.colMAKAKTISLACIK.Caption = "İşlem Açıklaması"
        Me.colMAKAKTISLACIK.FieldName = "MAKAKTISLACIK"
        Me.colMAKAKTISLACIK.Name = "colMAKAKTISLACIK"
        Me.colMAKAKTISLACIK.Visible = True
        Me.colMAKAKTISLACIK.VisibleIndex = 3
        '
        'colMAKAKTNEDEN
        '
        Me.colMAKAKTNEDEN.Caption = "Neden"
        Me.colMAKAKTNEDEN.FieldName = "MAKAKTNEDEN"
        Me.colMAKAKTNEDEN.Name = "colMAKAKTNEDEN"
        Me.colMAKAKTNEDEN.Visible = True
        Me.colMAKAKTNEDEN.VisibleIndex = 4
        '
        'colMAKAKTDURBASTAR
        '
        Me.colMAKAKTDURBASTAR.Caption = "Duruş Baş. Tarihi"
        Me.colMAKAKTDURBASTAR.DisplayFormat.FormatString = "g"
        Me.colMAKAKTDURBASTAR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colMAKAKTDURBASTAR.FieldName = "MAKAKTDURBASTAR"
        Me.colMAKAKTDURBASTAR.GroupFormat.FormatString = "g"
        Me.colMAKAKTDURBASTAR.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colMAKAKTDURBASTAR.Name = "colMAKAKTDURBASTAR"
        Me.colMAKAKTDURBASTAR.Visible = True
        Me.colMAKAKTDURBASTAR.VisibleIndex = 5
        '
        'colMAKAKTDURBITTAR
        '
        Me.colMAKAKTDURBITTAR.Caption = "Duruş Bit. Tarihi"
        Me.colMAKAKTDURBITTAR.DisplayFormat.FormatString = "g"
        Me.colMAKAKTDURBITTAR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colMAKAKTDURBITTAR.FieldName = "MAKAKTDURBITTAR"
        Me.colMAKAKTDURBITTAR.GroupFormat.FormatString = "g"
        Me.colMAKAKTDURBITTAR.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colMAKAKTDURBITTAR.Name = "colMAKAKTDURBITTAR"
        Me.colMAKAKTDURBITTAR.Visible = True
        Me.colMAKAKTDURBITTAR.VisibleIndex = 6
        '
        'colMAKAKTDURSURE
        '
        Me.colMAKAKTDURSURE.Caption = "Duruş Süresi"
        Me.colMAKAKTDURSURE.FieldName = "MAKAKTDURSURE"
        Me.colMAKAKTDURSURE.Name = "colMAKAKTDURSURE"
        Me.colMAKAKTDURSURE.Visible = True
        Me.colMAKAKTDURSURE.VisibleIndex = 7
        '
        'colMAKAKTOPRKOD
        '
        Me.colMAKAKTOPRKOD.Caption = "Operatör Kodu"
        Me.colMAKAKTOPRKOD.FieldName = "MAKAKTOPRKOD"
        Me.colMAKAKTOPRKOD.Name = "colMAKAKTOPRKOD"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.txtDurSure)
        Me.PanelControl4.Controls.Add(Me.lblDurSure)
        Me.PanelControl4.Controls.Add(Me.btnDurusEkle)
        Me.PanelControl4.Controls.Add(Me.LabelControl10)
        Me.PanelControl4.Controls.Add(Me.txtDurBitTar)
        Me.PanelControl4.Controls.Add(Me.LabelControl9)
        Me.PanelControl4.Controls.Add(Me.txtDurBasTar)
        Me.PanelControl4.Controls.Add(Me.LabelControl14)
        Me.PanelControl4.Controls.Add(Me.txtDurusAciklama)
        Me.PanelControl4.Controls.Add(Me.LabelControl13)
        Me.PanelControl4.Controls.Add(Me.txtDurus)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl4.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(410, 200)
        Me.PanelControl4.TabIndex = 25
        '
        'txtDurSure
        '
        Me.txtDurSure.Enabled = False
        Me.txtDurSure.Location = New System.Drawing.Point(90, 148)
        Me.txtDurSure.Name = "txtDurSure"
        Me.txtDurSure.Properties.ReadOnly = True
        Me.txtDurSure.Size = New System.Drawing.Size(135, 22)
        Me.txtDurSure.TabIndex = 37
        '
        'lblDurSure
        '
        Me.lblDurSure.AllowHtmlString = True
        Me.lblDurSure.Location = New System.Drawing.Point(5, 149)
        Me.lblDurSure.Name = "lblDurSure"
        Me.lblDurSure.Size = New System.Drawing.Size(22, 13)
        Me.lblDurSure.TabIndex = 36
        Me.lblDurSure.Text = "Süre"
        '
        'btnDurusEkle
        '
        Me.btnDurusEkle.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnDurusEkle.Appearance.Options.UseFont = True
        Me.btnDurusEkle.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnDurusEkle.ImageOptions.Image = CType(resources.GetObject("btnDurusEkle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDurusEkle.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnDurusEkle.Location = New System.Drawing.Point(2, 175)
        Me.btnDurusEkle.Name = "btnDurusEkle"
        Me.btnDurusEkle.Size = New System.Drawing.Size(406, 23)
        Me.btnDurusEkle.TabIndex = 29
        Me.btnDurusEkle.Text = "Duruş Ekle"
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(5, 33)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(79, 13)
        Me.LabelControl10.TabIndex = 32
        Me.LabelControl10.Text = "Duruş Açıklaması"
        '
        'txtDurBitTar
        '
        Me.txtDurBitTar.EditValue = Nothing
        Me.txtDurBitTar.Location = New System.Drawing.Point(90, 122)
        Me.txtDurBitTar.Name = "txtDurBitTar"
        Me.txtDurBitTar.Properties.AutoHeight = False
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        Me.txtDurBitTar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtDurBitTar.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDurBitTar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDurBitTar.Properties.DisplayFormat.FormatString = "g"
        Me.txtDurBitTar.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtDurBitTar.Properties.EditFormat.FormatString = "g"
        Me.txtDurBitTar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtDurBitTar.Properties.MaskSettings.Set("mask", "g")
        Me.txtDurBitTar.Properties.UseMaskAsDisplayFormat = True
        Me.txtDurBitTar.Size = New System.Drawing.Size(151, 20)
        Me.txtDurBitTar.TabIndex = 34
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(5, 8)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl9.TabIndex = 30
        Me.LabelControl9.Text = "Duruş Tipi"
        '
        'txtDurBasTar
        '
        Me.txtDurBasTar.EditValue = Nothing
        Me.txtDurBasTar.Location = New System.Drawing.Point(90, 96)
        Me.txtDurBasTar.Name = "txtDurBasTar"
        Me.txtDurBasTar.Properties.AutoHeight = False
        EditorButtonImageOptions2.Image = CType(resources.GetObject("EditorButtonImageOptions2.Image"), System.Drawing.Image)
        Me.txtDurBasTar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtDurBasTar.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDurBasTar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDurBasTar.Properties.DisplayFormat.FormatString = "g"
        Me.txtDurBasTar.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtDurBasTar.Properties.EditFormat.FormatString = "g"
        Me.txtDurBasTar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtDurBasTar.Properties.MaskSettings.Set("mask", "g")
        Me.txtDurBasTar.Properties.UseMaskAsDisplayFormat = True
        Me.txtDurBasTar.Size = New System.Drawing.Size(151, 20)
        Me.txtDurBasTar.TabIndex = 31
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(5, 125)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl14.TabIndex = 35
        Me.LabelControl14.Text = "Bitiş Tarihi"
        '
        'txtDurusAciklama
        '
        Me.txtDurusAciklama.Location = New System.Drawing.Point(90, 31)
        Me.txtDurusAciklama.MenuManager = Me.BarManager1
        Me.txtDurusAciklama.Name = "txtDurusAciklama"
        Me.txtDurusAciklama.Size = New System.Drawing.Size(315, 59)
        Me.txtDurusAciklama.TabIndex = 28
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(5, 99)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(73, 13)
        Me.LabelControl13.TabIndex = 33
        Me.LabelControl13.Text = "Başlangıç Tarihi"
        '
        'txtDurus
        '
        Me.txtDurus.Location = New System.Drawing.Point(90, 5)
        Me.txtDurus.MenuManager = Me.BarManager1
        Me.txtDurus.Name = "txtDurus"
        Me.txtDurus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Down)})
        Me.txtDurus.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("URTDURTANKOD", "Duruş Kodu"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("URTDURTANADI", "Duruş Adı ")})
        Me.txtDurus.Properties.NullText = ""
        Me.txtDurus.Size = New System.Drawing.Size(315, 22)
        Me.txtDurus.TabIndex = 27
        '
        'dockArizalar
        '
        Me.dockArizalar.Controls.Add(Me.DockPanel1_Container)
        Me.dockArizalar.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.dockArizalar.ID = New System.Guid("0f1e7728-86d6-4b0e-9056-e4b41f8d4a9c")
        Me.dockArizalar.ImageOptions.Image = CType(resources.GetObject("dockArizalar.ImageOptions.Image"), System.Drawing.Image)
        Me.dockArizalar.Location = New System.Drawing.Point(1, 60)
        Me.dockArizalar.Name = "dockArizalar"
        Me.dockArizalar.OriginalSize = New System.Drawing.Size(410, 563)
        Me.dockArizalar.Size = New System.Drawing.Size(410, 655)
        Me.dockArizalar.Text = "Arızalar"
        '
        'DockPanel1_Container
        '
        Me.DockPanel1_Container.Controls.Add(Me.PanelControl6)
        Me.DockPanel1_Container.Controls.Add(Me.PanelControl5)
        Me.DockPanel1_Container.Location = New System.Drawing.Point(0, 0)
        Me.DockPanel1_Container.Name = "DockPanel1_Container"
        Me.DockPanel1_Container.Size = New System.Drawing.Size(410, 655)
        Me.DockPanel1_Container.TabIndex = 0
        '
        'PanelControl6
        '
        Me.PanelControl6.Controls.Add(Me.GridControl3)
        Me.PanelControl6.Controls.Add(Me.StandaloneBarDockControl1)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl6.Location = New System.Drawing.Point(0, 200)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(410, 455)
        Me.PanelControl6.TabIndex = 30
        '
        'GridControl3
        '
        Me.GridControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl3.Location = New System.Drawing.Point(2, 25)
        Me.GridControl3.MainView = Me.GridViewArizalar
        Me.GridControl3.MenuManager = Me.BarManager1
        Me.GridControl3.Name = "GridControl3"
        Me.GridControl3.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit2})
        Me.GridControl3.Size = New System.Drawing.Size(406, 428)
        Me.GridControl3.TabIndex = 9
        Me.GridControl3.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewArizalar})
        '
        'GridViewArizalar
        '
        Me.GridViewArizalar.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn37, Me.GridColumn18, Me.GridColumn24, Me.GridColumn25, Me.GridColumn26, Me.GridColumn27, Me.GridColumn33, Me.GridColumn34, Me.GridColumn35, Me.GridColumn38})
        Me.GridViewArizalar.GridControl = Me.GridControl3
        Me.GridViewArizalar.Name = "GridViewArizalar"
        Me.GridViewArizalar.OptionsView.ShowGroupPanel = False
        '
        'GridColumn37
        '
        Me.GridColumn37.Caption = "Operasyon Id"
        Me.GridColumn37.FieldName = "MAKAKTOPRID"
        Me.GridColumn37.Name = "GridColumn37"
        Me.GridColumn37.Visible = True
        Me.GridColumn37.VisibleIndex = 0
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "Makine Kodu"
        Me.GridColumn18.FieldName = "MAKAKTKOD"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 1
        '
        'GridColumn24
        '
        Me.GridColumn24.Caption = "Durum"
        Me.GridColumn24.FieldName = "MAKAKTDURUM"
        Me.GridColumn24.Name = "GridColumn24"
        Me.GridColumn24.OptionsColumn.ShowInCustomizationForm = False
        '
        'GridColumn25
        '
        Me.GridColumn25.Caption = "İşlem Kodu"
        Me.GridColumn25.FieldName = "MAKAKTISLKOD"
        Me.GridColumn25.Name = "GridColumn25"
        Me.GridColumn25.Visible = True
        Me.GridColumn25.VisibleIndex = 2
        '
        'GridColumn26
        '
        Me.GridColumn26.Caption = "İşlem Açıklaması"
        Me.GridColumn26.FieldName = "MAKAKTISLACIK"
        Me.GridColumn26.Name = "GridColumn26"
        Me.GridColumn26.Visible = True
        Me.GridColumn26.VisibleIndex = 3
        '
        'GridColumn27
        '
        Me.GridColumn27.Caption = "Neden"
        Me.GridColumn27.FieldName = "MAKAKTNEDEN"
        Me.GridColumn27.Name = "GridColumn27"
        Me.GridColumn27.Visible = True
        Me.GridColumn27.VisibleIndex = 4
        '
        'GridColumn33
        '
        Me.GridColumn33.Caption = "Arıza Baş. Tarihi"
        Me.GridColumn33.DisplayFormat.FormatString = "g"
        Me.GridColumn33.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn33.FieldName = "MAKAKTARZBASTAR"
        Me.GridColumn33.GroupFormat.FormatString = "g"
        Me.GridColumn33.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn33.Name = "GridColumn33"
        Me.GridColumn33.Visible = True
        Me.GridColumn33.VisibleIndex = 5
        '
        'GridColumn34
        '
        Me.GridColumn34.Caption = "Arıza Bit. Tarihi"
        Me.GridColumn34.DisplayFormat.FormatString = "g"
        Me.GridColumn34.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn34.FieldName = "MAKAKTARZBITTAR"
        Me.GridColumn34.GroupFormat.FormatString = "g"
        Me.GridColumn34.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn34.Name = "GridColumn34"
        Me.GridColumn34.Visible = True
        Me.GridColumn34.VisibleIndex = 6
        '
        'GridColumn35
        '
        Me.GridColumn35.Caption = "Arıza Süresi"
        Me.GridColumn35.FieldName = "MAKAKTARZSURE"
        Me.GridColumn35.Name = "GridColumn35"
        Me.GridColumn35.Visible = True
        Me.GridColumn35.VisibleIndex = 7
        '
        'GridColumn38
        '
        Me.GridColumn38.Caption = "Operatör Kodu"
        Me.GridColumn38.FieldName = "MAKAKTOPRKOD"
        Me.GridColumn38.Name = "GridColumn38"
        '
        'RepositoryItemTextEdit2
        '
        Me.RepositoryItemTextEdit2.AutoHeight = False
        Me.RepositoryItemTextEdit2.Name = "RepositoryItemTextEdit2"
        '
        'PanelControl5
        '
        Me.PanelControl5.Controls.Add(Me.txtArizaBitTar)
        Me.PanelControl5.Controls.Add(Me.txtArizaBasTar)
        Me.PanelControl5.Controls.Add(Me.txtArizaSure)
        Me.PanelControl5.Controls.Add(Me.LabelControl19)
        Me.PanelControl5.Controls.Add(Me.LabelControl18)
        Me.PanelControl5.Controls.Add(Me.LabelControl17)
        Me.PanelControl5.Controls.Add(Me.txtArizaAciklama)
        Me.PanelControl5.Controls.Add(Me.txtAriza)
        Me.PanelControl5.Controls.Add(Me.LabelControl16)
        Me.PanelControl5.Controls.Add(Me.btnArizaEkle)
        Me.PanelControl5.Controls.Add(Me.LabelControl15)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl5.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(410, 200)
        Me.PanelControl5.TabIndex = 29
        '
        'txtArizaBitTar
        '
        Me.txtArizaBitTar.EditValue = Nothing
        Me.txtArizaBitTar.Location = New System.Drawing.Point(90, 122)
        Me.txtArizaBitTar.Name = "txtArizaBitTar"
        Me.txtArizaBitTar.Properties.AutoHeight = False
        EditorButtonImageOptions3.Image = CType(resources.GetObject("EditorButtonImageOptions3.Image"), System.Drawing.Image)
        Me.txtArizaBitTar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtArizaBitTar.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtArizaBitTar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtArizaBitTar.Properties.DisplayFormat.FormatString = "g"
        Me.txtArizaBitTar.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtArizaBitTar.Properties.EditFormat.FormatString = "g"
        Me.txtArizaBitTar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtArizaBitTar.Properties.MaskSettings.Set("mask", "g")
        Me.txtArizaBitTar.Properties.UseMaskAsDisplayFormat = True
        Me.txtArizaBitTar.Size = New System.Drawing.Size(151, 20)
        Me.txtArizaBitTar.TabIndex = 45
        '
        'txtArizaBasTar
        '
        Me.txtArizaBasTar.EditValue = Nothing
        Me.txtArizaBasTar.Location = New System.Drawing.Point(90, 96)
        Me.txtArizaBasTar.Name = "txtArizaBasTar"
        Me.txtArizaBasTar.Properties.AutoHeight = False
        EditorButtonImageOptions4.Image = CType(resources.GetObject("EditorButtonImageOptions4.Image"), System.Drawing.Image)
        Me.txtArizaBasTar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtArizaBasTar.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtArizaBasTar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtArizaBasTar.Properties.DisplayFormat.FormatString = "g"
        Me.txtArizaBasTar.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtArizaBasTar.Properties.EditFormat.FormatString = "g"
        Me.txtArizaBasTar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtArizaBasTar.Properties.MaskSettings.Set("mask", "g")
        Me.txtArizaBasTar.Properties.UseMaskAsDisplayFormat = True
        Me.txtArizaBasTar.Size = New System.Drawing.Size(151, 20)
        Me.txtArizaBasTar.TabIndex = 44
        '
        'txtArizaSure
        '
        Me.txtArizaSure.Enabled = False
        Me.txtArizaSure.Location = New System.Drawing.Point(90, 148)
        Me.txtArizaSure.Name = "txtArizaSure"
        Me.txtArizaSure.Properties.ReadOnly = True
        Me.txtArizaSure.Size = New System.Drawing.Size(135, 22)
        Me.txtArizaSure.TabIndex = 41
        '
        'LabelControl19
        '
        Me.LabelControl19.AllowHtmlString = True
        Me.LabelControl19.Location = New System.Drawing.Point(5, 149)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(22, 13)
        Me.LabelControl19.TabIndex = 40
        Me.LabelControl19.Text = "Süre"
        '
        'LabelControl18
        '
        Me.LabelControl18.Location = New System.Drawing.Point(5, 8)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(43, 13)
        Me.LabelControl18.TabIndex = 36
        Me.LabelControl18.Text = "Arıza Tipi"
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(5, 33)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(75, 13)
        Me.LabelControl17.TabIndex = 37
        Me.LabelControl17.Text = "Arıza Açıklaması"
        '
        'txtArizaAciklama
        '
        Me.txtArizaAciklama.Location = New System.Drawing.Point(90, 31)
        Me.txtArizaAciklama.MenuManager = Me.BarManager1
        Me.txtArizaAciklama.Name = "txtArizaAciklama"
        Me.txtArizaAciklama.Size = New System.Drawing.Size(315, 59)
        Me.txtArizaAciklama.TabIndex = 34
        '
        'txtAriza
        '
        Me.txtAriza.Location = New System.Drawing.Point(90, 5)
        Me.txtAriza.MenuManager = Me.BarManager1
        Me.txtAriza.Name = "txtAriza"
        Me.txtAriza.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Down)})
        Me.txtAriza.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ARTANID", "Arıza Kodu"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ARTANACIKLAMA", "Arıza Adı")})
        Me.txtAriza.Properties.NullText = ""
        Me.txtAriza.Size = New System.Drawing.Size(315, 22)
        Me.txtAriza.TabIndex = 33
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(5, 99)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(73, 13)
        Me.LabelControl16.TabIndex = 38
        Me.LabelControl16.Text = "Başlangıç Tarihi"
        '
        'btnArizaEkle
        '
        Me.btnArizaEkle.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnArizaEkle.Appearance.Options.UseFont = True
        Me.btnArizaEkle.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnArizaEkle.ImageOptions.Image = CType(resources.GetObject("btnArizaEkle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnArizaEkle.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnArizaEkle.Location = New System.Drawing.Point(2, 175)
        Me.btnArizaEkle.Name = "btnArizaEkle"
        Me.btnArizaEkle.Size = New System.Drawing.Size(406, 23)
        Me.btnArizaEkle.TabIndex = 35
        Me.btnArizaEkle.Text = "Arıza Ekle"
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(5, 125)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl15.TabIndex = 39
        Me.LabelControl15.Text = "Bitiş Tarihi"
        '
        'btnDurusBildir
        '
        Me.btnDurusBildir.Caption = "Duruş Bildir"
        Me.btnDurusBildir.Id = 2
        Me.btnDurusBildir.Name = "btnDurusBildir"
        '
        'btnArizaBildir
        '
        Me.btnArizaBildir.Caption = "Arıza Bildir"
        Me.btnArizaBildir.Id = 3
        Me.btnArizaBildir.Name = "btnArizaBildir"
        '
        'btnDurusSatırSil
        '
        Me.btnDurusSatırSil.Caption = "Satır Sil"
        Me.btnDurusSatırSil.Id = 4
        Me.btnDurusSatırSil.ImageOptions.Image = CType(resources.GetObject("btnDurusSatırSil.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDurusSatırSil.Name = "btnDurusSatırSil"
        '
        'txtOzkod3
        '
        Me.txtOzkod3.EnterMoveNextControl = True
        Me.txtOzkod3.Location = New System.Drawing.Point(312, 64)
        Me.txtOzkod3.Name = "txtOzkod3"
        Me.txtOzkod3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Zoom, "", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtOzkod3.Properties.MaxLength = 40
        Me.txtOzkod3.Size = New System.Drawing.Size(162, 22)
        Me.txtOzkod3.TabIndex = 13
        Me.txtOzkod3.Tag = "18"
        '
        'txtOzkod2
        '
        Me.txtOzkod2.EnterMoveNextControl = True
        Me.txtOzkod2.Location = New System.Drawing.Point(312, 38)
        Me.txtOzkod2.Name = "txtOzkod2"
        Me.txtOzkod2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Zoom, "", -1, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtOzkod2.Properties.MaxLength = 40
        Me.txtOzkod2.Size = New System.Drawing.Size(162, 22)
        Me.txtOzkod2.TabIndex = 12
        Me.txtOzkod2.Tag = "17"
        '
        'txtOzkod1
        '
        Me.txtOzkod1.EnterMoveNextControl = True
        Me.txtOzkod1.Location = New System.Drawing.Point(312, 12)
        Me.txtOzkod1.Name = "txtOzkod1"
        Me.txtOzkod1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Zoom, "", -1, True, True, False, EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtOzkod1.Properties.MaxLength = 40
        Me.txtOzkod1.Size = New System.Drawing.Size(162, 22)
        Me.txtOzkod1.TabIndex = 11
        Me.txtOzkod1.Tag = "16"
        '
        'txtAciklama1
        '
        Me.txtAciklama1.Location = New System.Drawing.Point(560, 12)
        Me.txtAciklama1.Name = "txtAciklama1"
        Me.txtAciklama1.Properties.MaxLength = 80
        Me.txtAciklama1.Size = New System.Drawing.Size(310, 22)
        Me.txtAciklama1.TabIndex = 3
        '
        'txtEvrakNo2
        '
        Me.txtEvrakNo2.Location = New System.Drawing.Point(75, 64)
        Me.txtEvrakNo2.Name = "txtEvrakNo2"
        Me.txtEvrakNo2.Properties.MaxLength = 40
        Me.txtEvrakNo2.Properties.ReadOnly = True
        Me.txtEvrakNo2.Size = New System.Drawing.Size(135, 22)
        Me.txtEvrakNo2.TabIndex = 2
        '
        'txtEvrakNo
        '
        Me.txtEvrakNo.Enabled = False
        Me.txtEvrakNo.Location = New System.Drawing.Point(75, 38)
        Me.txtEvrakNo.Name = "txtEvrakNo"
        Me.txtEvrakNo.Size = New System.Drawing.Size(135, 22)
        Me.txtEvrakNo.TabIndex = 1
        '
        'txtTarih
        '
        Me.txtTarih.EditValue = Nothing
        Me.txtTarih.Location = New System.Drawing.Point(75, 12)
        Me.txtTarih.Name = "txtTarih"
        Me.txtTarih.Properties.AutoHeight = False
        EditorButtonImageOptions8.Image = CType(resources.GetObject("EditorButtonImageOptions8.Image"), System.Drawing.Image)
        Me.txtTarih.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions8, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject29, SerializableAppearanceObject30, SerializableAppearanceObject31, SerializableAppearanceObject32, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtTarih.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtTarih.Size = New System.Drawing.Size(135, 20)
        Me.txtTarih.TabIndex = 0
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(231, 68)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl6.TabIndex = 0
        Me.LabelControl6.Text = "Özel Kod 3"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(496, 15)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl3.TabIndex = 0
        Me.LabelControl3.Text = "Açıklama 1"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(12, 68)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl8.TabIndex = 0
        Me.LabelControl8.Text = "B.İşlem No"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(231, 43)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl5.TabIndex = 0
        Me.LabelControl5.Text = "Özel Kod 2"
        '
        'LabelControl2
        '
        Me.LabelControl2.AllowHtmlString = True
        Me.LabelControl2.Location = New System.Drawing.Point(12, 43)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl2.TabIndex = 0
        Me.LabelControl2.Text = "İş Emri No"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(231, 16)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl4.TabIndex = 0
        Me.LabelControl4.Text = "Özel Kod 1"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 16)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Tarih"
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.LabelControl12)
        Me.XtraTabPage2.Controls.Add(Me.txtUrtEmrRefNo)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl11)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl7)
        Me.XtraTabPage2.Controls.Add(Me.txtFisTipNo)
        Me.XtraTabPage2.Controls.Add(Me.txtId)
        Me.XtraTabPage2.ImageOptions.Image = CType(resources.GetObject("XtraTabPage2.ImageOptions.Image"), System.Drawing.Image)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(1066, 101)
        Me.XtraTabPage2.Text = "Bağlantı Bilgileri"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Location = New System.Drawing.Point(212, 17)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(116, 13)
        Me.LabelControl12.TabIndex = 7
        Me.LabelControl12.Text = "Üretim Emri Kayıt No"
        '
        'txtUrtEmrRefNo
        '
        Me.txtUrtEmrRefNo.Enabled = False
        Me.txtUrtEmrRefNo.EnterMoveNextControl = True
        Me.txtUrtEmrRefNo.Location = New System.Drawing.Point(343, 14)
        Me.txtUrtEmrRefNo.Name = "txtUrtEmrRefNo"
        Me.txtUrtEmrRefNo.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtUrtEmrRefNo.Properties.Appearance.Options.UseBackColor = True
        Me.txtUrtEmrRefNo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtUrtEmrRefNo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtUrtEmrRefNo.Size = New System.Drawing.Size(100, 22)
        Me.txtUrtEmrRefNo.TabIndex = 6
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Location = New System.Drawing.Point(11, 43)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(52, 13)
        Me.LabelControl11.TabIndex = 5
        Me.LabelControl11.Text = "Fiş Tip No"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(11, 17)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl7.TabIndex = 5
        Me.LabelControl7.Text = "Kayıt No"
        '
        'txtFisTipNo
        '
        Me.txtFisTipNo.Enabled = False
        Me.txtFisTipNo.EnterMoveNextControl = True
        Me.txtFisTipNo.Location = New System.Drawing.Point(81, 40)
        Me.txtFisTipNo.Name = "txtFisTipNo"
        Me.txtFisTipNo.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtFisTipNo.Properties.Appearance.Options.UseBackColor = True
        Me.txtFisTipNo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtFisTipNo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtFisTipNo.Size = New System.Drawing.Size(100, 22)
        Me.txtFisTipNo.TabIndex = 4
        '
        'txtId
        '
        Me.txtId.Enabled = False
        Me.txtId.EnterMoveNextControl = True
        Me.txtId.Location = New System.Drawing.Point(81, 14)
        Me.txtId.Name = "txtId"
        Me.txtId.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtId.Properties.Appearance.Options.UseBackColor = True
        Me.txtId.Properties.Appearance.Options.UseTextOptions = True
        Me.txtId.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtId.Size = New System.Drawing.Size(100, 22)
        Me.txtId.TabIndex = 4
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridViewIsEmri
        Me.GridControl1.MenuManager = Me.BarManager1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secMiktar, Me.lkOperasyon, Me.secSure, Me.lkIstasyon, Me.secDate, Me.chkOperator})
        Me.GridControl1.Size = New System.Drawing.Size(1068, 588)
        Me.GridControl1.TabIndex = 6
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewIsEmri})
        '
        'GridViewIsEmri
        '
        Me.GridViewIsEmri.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn9, Me.GridColumn8, Me.GridColumn7, Me.GridColumn17, Me.GridColumn40, Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn15, Me.GridColumn28, Me.GridColumn5, Me.GridColumn6, Me.GridColumn10, Me.GridColumn11, Me.GridColumn12, Me.GridColumn13, Me.GridColumn14, Me.GridColumn29, Me.GridColumn16, Me.GridColumn42, Me.GridColumn43})
        Me.GridViewIsEmri.GridControl = Me.GridControl1
        Me.GridViewIsEmri.Name = "GridViewIsEmri"
        Me.GridViewIsEmri.OptionsView.ShowGroupPanel = False
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Operasyon Id"
        Me.GridColumn9.FieldName = "URTISHAROPRID"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.OptionsColumn.AllowEdit = False
        Me.GridColumn9.Width = 82
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Üst Reçete Kodu"
        Me.GridColumn8.FieldName = "URTISHARUSTRECKOD"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.AllowEdit = False
        Me.GridColumn8.Width = 144
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Reçete Kodu"
        Me.GridColumn7.FieldName = "URTISHARRECKOD"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.AllowEdit = False
        Me.GridColumn7.Width = 82
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "Operasyon Takip No"
        Me.GridColumn17.FieldName = "URTISHAROPRTAKIPNO"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.OptionsColumn.AllowEdit = False
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 2
        Me.GridColumn17.Width = 96
        '
        'GridColumn40
        '
        Me.GridColumn40.Caption = "İş Emri No"
        Me.GridColumn40.FieldName = "URTISHARISEMRNO"
        Me.GridColumn40.Name = "GridColumn40"
        Me.GridColumn40.Visible = True
        Me.GridColumn40.VisibleIndex = 4
        Me.GridColumn40.Width = 70
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Stok Kodu"
        Me.GridColumn1.FieldName = "URTISHARSTKKOD"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 96
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Stok Cinsi"
        Me.GridColumn2.FieldName = "URTISHARSTKCINS"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 96
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Birim"
        Me.GridColumn3.FieldName = "URTISHARSTKBRM"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 3
        Me.GridColumn3.Width = 96
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "İş Emri Miktarı"
        Me.GridColumn4.ColumnEdit = Me.secMiktar
        Me.GridColumn4.DisplayFormat.FormatString = "n2"
        Me.GridColumn4.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn4.FieldName = "URTISHARMIKTAR"
        Me.GridColumn4.GroupFormat.FormatString = "n2"
        Me.GridColumn4.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 5
        Me.GridColumn4.Width = 67
        '
        'secMiktar
        '
        Me.secMiktar.AutoHeight = False
        Me.secMiktar.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secMiktar.DisplayFormat.FormatString = "n2"
        Me.secMiktar.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.secMiktar.EditFormat.FormatString = "n2"
        Me.secMiktar.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.secMiktar.MaskSettings.Set("mask", "n2")
        Me.secMiktar.Name = "secMiktar"
        Me.secMiktar.UseMaskAsDisplayFormat = True
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "Kalan Miktar"
        Me.GridColumn15.ColumnEdit = Me.secMiktar
        Me.GridColumn15.DisplayFormat.FormatString = "n2"
        Me.GridColumn15.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn15.FieldName = "URTISHARKALMIKTAR"
        Me.GridColumn15.GroupFormat.FormatString = "n2"
        Me.GridColumn15.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.OptionsColumn.AllowEdit = False
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 6
        Me.GridColumn15.Width = 96
        '
        'GridColumn28
        '
        Me.GridColumn28.Caption = "Kapatılacak Miktar"
        Me.GridColumn28.ColumnEdit = Me.secMiktar
        Me.GridColumn28.DisplayFormat.FormatString = "n2"
        Me.GridColumn28.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn28.FieldName = "URTISHARKAPMIKTAR"
        Me.GridColumn28.GroupFormat.FormatString = "n2"
        Me.GridColumn28.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn28.Name = "GridColumn28"
        Me.GridColumn28.Visible = True
        Me.GridColumn28.VisibleIndex = 7
        Me.GridColumn28.Width = 96
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Açıklama"
        Me.GridColumn5.FieldName = "URTISHARACIKLAMA"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 8
        Me.GridColumn5.Width = 96
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Depo Kodu"
        Me.GridColumn6.FieldName = "URTISHARDEPOKOD"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 9
        Me.GridColumn6.Width = 96
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "İstasyon"
        Me.GridColumn10.ColumnEdit = Me.lkIstasyon
        Me.GridColumn10.FieldName = "URTISHARISTASYON"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 10
        Me.GridColumn10.Width = 81
        '
        'lkIstasyon
        '
        Me.lkIstasyon.AutoHeight = False
        Me.lkIstasyon.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lkIstasyon.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("MAKKOD", "Makine Kodu"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("MAKADI", "Makine Adı")})
        Me.lkIstasyon.Name = "lkIstasyon"
        Me.lkIstasyon.NullText = ""
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Operasyon"
        Me.GridColumn11.ColumnEdit = Me.lkOperasyon
        Me.GridColumn11.FieldName = "URTISHAROPERASYON"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.OptionsColumn.AllowEdit = False
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 12
        Me.GridColumn11.Width = 86
        '
        'lkOperasyon
        '
        Me.lkOperasyon.AutoHeight = False
        Me.lkOperasyon.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lkOperasyon.Name = "lkOperasyon"
        Me.lkOperasyon.NullText = ""
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Sonraki Operasyon"
        Me.GridColumn12.ColumnEdit = Me.lkOperasyon
        Me.GridColumn12.FieldName = "URTISHARSONRAKIOPR"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.OptionsColumn.AllowEdit = False
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 13
        Me.GridColumn12.Width = 81
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "Başlangıç Tarihi"
        Me.GridColumn13.ColumnEdit = Me.secDate
        Me.GridColumn13.FieldName = "URTISHARBASTAR"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 14
        Me.GridColumn13.Width = 89
        '
        'secDate
        '
        Me.secDate.AutoHeight = False
        Me.secDate.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secDate.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[True]
        Me.secDate.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secDate.DisplayFormat.FormatString = "g"
        Me.secDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.secDate.EditFormat.FormatString = "g"
        Me.secDate.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.secDate.MaskSettings.Set("mask", "g")
        Me.secDate.Name = "secDate"
        Me.secDate.UseMaskAsDisplayFormat = True
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Bitiş Tarihi"
        Me.GridColumn14.ColumnEdit = Me.secDate
        Me.GridColumn14.FieldName = "URTISHARBITTAR"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 15
        Me.GridColumn14.Width = 73
        '
        'GridColumn29
        '
        Me.GridColumn29.Caption = "Fazla Mesai"
        Me.GridColumn29.ColumnEdit = Me.secSure
        Me.GridColumn29.FieldName = "URTISHAREKSURE"
        Me.GridColumn29.Name = "GridColumn29"
        Me.GridColumn29.Visible = True
        Me.GridColumn29.VisibleIndex = 16
        Me.GridColumn29.Width = 68
        '
        'secSure
        '
        Me.secSure.AutoHeight = False
        Me.secSure.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.SimpleMaskManager))
        Me.secSure.MaskSettings.Set("mask", "999:00")
        Me.secSure.MaskSettings.Set("MaskManagerSignature", "ignoreMaskBlank=True")
        Me.secSure.Name = "secSure"
        Me.secSure.UseMaskAsDisplayFormat = True
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "Toplam Süre"
        Me.GridColumn16.ColumnEdit = Me.secSure
        Me.GridColumn16.FieldName = "URTISHARSURE"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.OptionsColumn.AllowEdit = False
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 17
        Me.GridColumn16.Width = 100
        '
        'GridColumn42
        '
        Me.GridColumn42.Caption = "Öge No"
        Me.GridColumn42.FieldName = "URTEMRHAROGENO"
        Me.GridColumn42.Name = "GridColumn42"
        '
        'GridColumn43
        '
        Me.GridColumn43.Caption = "Operatör"
        Me.GridColumn43.ColumnEdit = Me.chkOperator
        Me.GridColumn43.FieldName = "URTISHAROPERATORKOD"
        Me.GridColumn43.Name = "GridColumn43"
        Me.GridColumn43.Visible = True
        Me.GridColumn43.VisibleIndex = 11
        Me.GridColumn43.Width = 129
        '
        'chkOperator
        '
        Me.chkOperator.AutoHeight = False
        Me.chkOperator.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.chkOperator.IncrementalSearch = True
        Me.chkOperator.Name = "chkOperator"
        Me.chkOperator.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.PanelControl3)
        Me.PanelControl1.Controls.Add(Me.XtraTabControl1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 33)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1068, 715)
        Me.PanelControl1.TabIndex = 11
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.GridControl1)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(0, 127)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1068, 588)
        Me.PanelControl3.TabIndex = 7
        '
        'Bar2
        '
        Me.Bar2.BarName = "Custom 3"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.Bar2.FloatLocation = New System.Drawing.Point(148, 311)
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnDurusBildir), New DevExpress.XtraBars.LinkPersistInfo(Me.btnArizaBildir)})
        Me.Bar2.OptionsBar.DrawBorder = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.MultiLine = True
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "Custom 3"
        '
        'chkPartiTuketim
        '
        Me.chkPartiTuketim.Location = New System.Drawing.Point(490, 65)
        Me.chkPartiTuketim.MenuManager = Me.BarManager1
        Me.chkPartiTuketim.Name = "chkPartiTuketim"
        Me.chkPartiTuketim.Properties.Caption = "Parti Tüketimini Kapat"
        Me.chkPartiTuketim.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkPartiTuketim.Size = New System.Drawing.Size(132, 20)
        Me.chkPartiTuketim.TabIndex = 15
        '
        'FrmIsEmriKapama
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1479, 748)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.panelContainer1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IconOptions.Image = CType(resources.GetObject("FrmIsEmriKapama.IconOptions.Image"), System.Drawing.Image)
        Me.Name = "FrmIsEmriKapama"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "İş Emri Kapama"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraTabPage1.PerformLayout()
        CType(Me.chkStokTuketim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelContainer1.ResumeLayout(False)
        Me.dockDuruslar.ResumeLayout(False)
        Me.DockPanel2_Container.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewDuruslar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.PanelControl4.PerformLayout()
        CType(Me.txtDurSure.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDurBitTar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDurBitTar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDurBasTar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDurBasTar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDurusAciklama.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDurus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dockArizalar.ResumeLayout(False)
        Me.DockPanel1_Container.ResumeLayout(False)
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewArizalar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        Me.PanelControl5.PerformLayout()
        CType(Me.txtArizaBitTar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtArizaBitTar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtArizaBasTar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtArizaBasTar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtArizaSure.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtArizaAciklama.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAriza.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzkod3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzkod2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzkod1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAciklama1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEvrakNo2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEvrakNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTarih.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTarih.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        Me.XtraTabPage2.PerformLayout()
        CType(Me.txtUrtEmrRefNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFisTipNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewIsEmri, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secMiktar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lkIstasyon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lkOperasyon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secDate.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secSure, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOperator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.chkPartiTuketim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
