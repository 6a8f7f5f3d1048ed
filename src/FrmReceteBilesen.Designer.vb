<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmReceteBilesen
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmReceteBilesen))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewReceteBilesenList = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colURTRECKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECKEY = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECPARENT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECSATIRTIP = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECSTKKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECSTKCINS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECSTKBRM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECSTKGRUP = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECMIKTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECMIKTAR2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECMIKTAR3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECEN = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECBOY = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECKALINLIK = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECKALITE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECACIKLAMA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECOPR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.comboOperasyon = New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit()
        Me.colURTRECOPRSURE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECSETUPSURE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colExpr2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECACIKLAMA2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECACIKLAMA3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECTIPI = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECCALFLAG = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECDEPOKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECMAMKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECMAMCINS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECMAMBRM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECMAMMIKTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECOZKOD1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECOZKOD2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECOZKOD3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECOZKOD4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECOZKOD5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECREVKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECREVTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECILKKULKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECILKTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECSONKULKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECSONTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.TreeList1 = New DevExpress.XtraTreeList.TreeList()
        Me.colUrunKodu = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.secStkKod = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colUrunCinsi = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colStkBrm = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.secBirim = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.TreeListColumn3 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.secMiktar = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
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
        Me.TreeListColumn12 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn13 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn14 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn15 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn16 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn17 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn18 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn19 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn20 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn21 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.ımageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.StandaloneBarDockControl1 = New DevExpress.XtraBars.StandaloneBarDockControl()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.btnRecete = New DevExpress.XtraBars.BarButtonItem()
        Me.btnStok = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMamKart = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewReceteBilesenList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.comboOperasyon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.TreeList1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secStkKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secBirim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secMiktar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckedComboBoxEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secRecTip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secBilesenTipi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ımageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridViewReceteBilesenList
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBox1, Me.comboOperasyon})
        Me.GridControl1.Size = New System.Drawing.Size(1695, 725)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewReceteBilesenList})
        '
        'GridViewReceteBilesenList
        '
        Me.GridViewReceteBilesenList.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridViewReceteBilesenList.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridViewReceteBilesenList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colURTRECKOD, Me.colURTRECKEY, Me.colURTRECPARENT, Me.colURTRECSATIRTIP, Me.colURTRECSTKKOD, Me.colURTRECSTKCINS, Me.colURTRECSTKBRM, Me.colURTRECSTKGRUP, Me.colURTRECMIKTAR, Me.colURTRECMIKTAR2, Me.colURTRECMIKTAR3, Me.colURTRECEN, Me.colURTRECBOY, Me.colURTRECKALINLIK, Me.colURTRECKALITE, Me.colURTRECACIKLAMA, Me.colURTRECOPR, Me.colURTRECOPRSURE, Me.colURTRECSETUPSURE, Me.colExpr2, Me.colURTRECACIKLAMA2, Me.colURTRECACIKLAMA3, Me.colURTRECTIPI, Me.colURTRECCALFLAG, Me.colURTRECDEPOKOD, Me.colURTRECMAMKOD, Me.colURTRECMAMCINS, Me.colURTRECMAMBRM, Me.colURTRECMAMMIKTAR, Me.GridColumn5, Me.GridColumn4, Me.GridColumn3, Me.GridColumn2, Me.GridColumn1, Me.colURTRECOZKOD1, Me.colURTRECOZKOD2, Me.colURTRECOZKOD3, Me.colURTRECOZKOD4, Me.colURTRECOZKOD5, Me.colURTRECREVKOD, Me.colURTRECREVTAR, Me.colURTRECILKKULKOD, Me.colURTRECILKTAR, Me.colURTRECSONKULKOD, Me.colURTRECSONTAR})
        Me.GridViewReceteBilesenList.GridControl = Me.GridControl1
        Me.GridViewReceteBilesenList.Name = "GridViewReceteBilesenList"
        Me.GridViewReceteBilesenList.OptionsBehavior.ReadOnly = True
        Me.GridViewReceteBilesenList.OptionsView.ColumnAutoWidth = False
        Me.GridViewReceteBilesenList.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewReceteBilesenList.OptionsView.ShowAutoFilterRow = True
        Me.GridViewReceteBilesenList.OptionsView.ShowFooter = True
        Me.GridViewReceteBilesenList.OptionsView.ShowGroupPanel = False
        Me.GridViewReceteBilesenList.OptionsView.ShowIndicator = False
        '
        'colURTRECKOD
        '
        Me.colURTRECKOD.Caption = "Reçete Kodu"
        Me.colURTRECKOD.FieldName = "URTRECKOD"
        Me.colURTRECKOD.Name = "colURTRECKOD"
        Me.colURTRECKOD.Visible = True
        Me.colURTRECKOD.VisibleIndex = 2
        Me.colURTRECKOD.Width = 77
        '
        'colURTRECKEY
        '
        Me.colURTRECKEY.Caption = "Key"
        Me.colURTRECKEY.FieldName = "URTRECKEY"
        Me.colURTRECKEY.Name = "colURTRECKEY"
        Me.colURTRECKEY.Visible = True
        Me.colURTRECKEY.VisibleIndex = 0
        Me.colURTRECKEY.Width = 57
        '
        'colURTRECPARENT
        '
        Me.colURTRECPARENT.Caption = "Parent"
        Me.colURTRECPARENT.FieldName = "URTRECPARENT"
        Me.colURTRECPARENT.Name = "colURTRECPARENT"
        Me.colURTRECPARENT.Visible = True
        Me.colURTRECPARENT.VisibleIndex = 1
        Me.colURTRECPARENT.Width = 62
        '
        'colURTRECSATIRTIP
        '
        Me.colURTRECSATIRTIP.Caption = "Satır Tipi"
        Me.colURTRECSATIRTIP.FieldName = "URTRECSATIRTIP"
        Me.colURTRECSATIRTIP.Name = "colURTRECSATIRTIP"
        Me.colURTRECSATIRTIP.Visible = True
        Me.colURTRECSATIRTIP.VisibleIndex = 4
        '
        'colURTRECSTKKOD
        '
        Me.colURTRECSTKKOD.Caption = "Bileşen Kodu"
        Me.colURTRECSTKKOD.FieldName = "URTRECSTKKOD"
        Me.colURTRECSTKKOD.Name = "colURTRECSTKKOD"
        Me.colURTRECSTKKOD.Visible = True
        Me.colURTRECSTKKOD.VisibleIndex = 5
        Me.colURTRECSTKKOD.Width = 93
        '
        'colURTRECSTKCINS
        '
        Me.colURTRECSTKCINS.Caption = "Bileşen Cinsi"
        Me.colURTRECSTKCINS.FieldName = "URTRECSTKCINS"
        Me.colURTRECSTKCINS.Name = "colURTRECSTKCINS"
        Me.colURTRECSTKCINS.Visible = True
        Me.colURTRECSTKCINS.VisibleIndex = 6
        Me.colURTRECSTKCINS.Width = 360
        '
        'colURTRECSTKBRM
        '
        Me.colURTRECSTKBRM.Caption = "Birim"
        Me.colURTRECSTKBRM.FieldName = "URTRECSTKBRM"
        Me.colURTRECSTKBRM.Name = "colURTRECSTKBRM"
        Me.colURTRECSTKBRM.Visible = True
        Me.colURTRECSTKBRM.VisibleIndex = 7
        '
        'colURTRECSTKGRUP
        '
        Me.colURTRECSTKGRUP.Caption = "Ürün Grubu"
        Me.colURTRECSTKGRUP.FieldName = "URTRECSTKGRUP"
        Me.colURTRECSTKGRUP.Name = "colURTRECSTKGRUP"
        Me.colURTRECSTKGRUP.Visible = True
        Me.colURTRECSTKGRUP.VisibleIndex = 8
        '
        'colURTRECMIKTAR
        '
        Me.colURTRECMIKTAR.Caption = "Miktar"
        Me.colURTRECMIKTAR.DisplayFormat.FormatString = "N2"
        Me.colURTRECMIKTAR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colURTRECMIKTAR.FieldName = "URTRECMIKTAR"
        Me.colURTRECMIKTAR.Name = "colURTRECMIKTAR"
        Me.colURTRECMIKTAR.Visible = True
        Me.colURTRECMIKTAR.VisibleIndex = 9
        '
        'colURTRECMIKTAR2
        '
        Me.colURTRECMIKTAR2.Caption = "Miktar 2"
        Me.colURTRECMIKTAR2.DisplayFormat.FormatString = "N2"
        Me.colURTRECMIKTAR2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colURTRECMIKTAR2.FieldName = "URTRECMIKTAR2"
        Me.colURTRECMIKTAR2.Name = "colURTRECMIKTAR2"
        Me.colURTRECMIKTAR2.Visible = True
        Me.colURTRECMIKTAR2.VisibleIndex = 10
        '
        'colURTRECMIKTAR3
        '
        Me.colURTRECMIKTAR3.Caption = "Miktar 3"
        Me.colURTRECMIKTAR3.DisplayFormat.FormatString = "N2"
        Me.colURTRECMIKTAR3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colURTRECMIKTAR3.FieldName = "URTRECMIKTAR3"
        Me.colURTRECMIKTAR3.Name = "colURTRECMIKTAR3"
        Me.colURTRECMIKTAR3.Visible = True
        Me.colURTRECMIKTAR3.VisibleIndex = 11
        '
        'colURTRECEN
        '
        Me.colURTRECEN.Caption = "En"
        Me.colURTRECEN.DisplayFormat.FormatString = "N2"
        Me.colURTRECEN.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colURTRECEN.FieldName = "URTRECEN"
        Me.colURTRECEN.Name = "colURTRECEN"
        Me.colURTRECEN.Visible = True
        Me.colURTRECEN.VisibleIndex = 12
        '
        'colURTRECBOY
        '
        Me.colURTRECBOY.Caption = "Boy"
        Me.colURTRECBOY.DisplayFormat.FormatString = "N2"
        Me.colURTRECBOY.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colURTRECBOY.FieldName = "URTRECBOY"
        Me.colURTRECBOY.Name = "colURTRECBOY"
        Me.colURTRECBOY.Visible = True
        Me.colURTRECBOY.VisibleIndex = 13
        '
        'colURTRECKALINLIK
        '
        Me.colURTRECKALINLIK.Caption = "Kalınlık"
        Me.colURTRECKALINLIK.DisplayFormat.FormatString = "N2"
        Me.colURTRECKALINLIK.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colURTRECKALINLIK.FieldName = "URTRECKALINLIK"
        Me.colURTRECKALINLIK.Name = "colURTRECKALINLIK"
        Me.colURTRECKALINLIK.Visible = True
        Me.colURTRECKALINLIK.VisibleIndex = 14
        '
        'colURTRECKALITE
        '
        Me.colURTRECKALITE.Caption = "Kalite"
        Me.colURTRECKALITE.FieldName = "URTRECKALITE"
        Me.colURTRECKALITE.Name = "colURTRECKALITE"
        Me.colURTRECKALITE.Visible = True
        Me.colURTRECKALITE.VisibleIndex = 15
        '
        'colURTRECACIKLAMA
        '
        Me.colURTRECACIKLAMA.Caption = "Açıklama"
        Me.colURTRECACIKLAMA.FieldName = "URTRECACIKLAMA"
        Me.colURTRECACIKLAMA.Name = "colURTRECACIKLAMA"
        Me.colURTRECACIKLAMA.Visible = True
        Me.colURTRECACIKLAMA.VisibleIndex = 16
        '
        'colURTRECOPR
        '
        Me.colURTRECOPR.Caption = "Operasyon"
        Me.colURTRECOPR.ColumnEdit = Me.comboOperasyon
        Me.colURTRECOPR.FieldName = "URTRECOPR"
        Me.colURTRECOPR.Name = "colURTRECOPR"
        Me.colURTRECOPR.Visible = True
        Me.colURTRECOPR.VisibleIndex = 17
        '
        'comboOperasyon
        '
        Me.comboOperasyon.AutoHeight = False
        Me.comboOperasyon.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.comboOperasyon.Name = "comboOperasyon"
        Me.comboOperasyon.SeparatorChar = Global.Microsoft.VisualBasic.ChrW(59)
        '
        'colURTRECOPRSURE
        '
        Me.colURTRECOPRSURE.Caption = "Operasyon Süre"
        Me.colURTRECOPRSURE.DisplayFormat.FormatString = "N2"
        Me.colURTRECOPRSURE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colURTRECOPRSURE.FieldName = "URTRECOPRSURE"
        Me.colURTRECOPRSURE.Name = "colURTRECOPRSURE"
        Me.colURTRECOPRSURE.Visible = True
        Me.colURTRECOPRSURE.VisibleIndex = 18
        '
        'colURTRECSETUPSURE
        '
        Me.colURTRECSETUPSURE.Caption = "Setup Süresi"
        Me.colURTRECSETUPSURE.DisplayFormat.FormatString = "N2"
        Me.colURTRECSETUPSURE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colURTRECSETUPSURE.FieldName = "URTRECSETUPSURE"
        Me.colURTRECSETUPSURE.Name = "colURTRECSETUPSURE"
        Me.colURTRECSETUPSURE.Visible = True
        Me.colURTRECSETUPSURE.VisibleIndex = 19
        '
        'colExpr2
        '
        Me.colExpr2.Caption = "Reçete Açıklama"
        Me.colExpr2.FieldName = "RECACIK"
        Me.colExpr2.Name = "colExpr2"
        Me.colExpr2.Visible = True
        Me.colExpr2.VisibleIndex = 3
        '
        'colURTRECACIKLAMA2
        '
        Me.colURTRECACIKLAMA2.Caption = "Açıklama 2"
        Me.colURTRECACIKLAMA2.FieldName = "URTRECACIKLAMA2"
        Me.colURTRECACIKLAMA2.Name = "colURTRECACIKLAMA2"
        Me.colURTRECACIKLAMA2.Visible = True
        Me.colURTRECACIKLAMA2.VisibleIndex = 20
        '
        'colURTRECACIKLAMA3
        '
        Me.colURTRECACIKLAMA3.Caption = "Açıklama 3"
        Me.colURTRECACIKLAMA3.FieldName = "URTRECACIKLAMA3"
        Me.colURTRECACIKLAMA3.Name = "colURTRECACIKLAMA3"
        Me.colURTRECACIKLAMA3.Visible = True
        Me.colURTRECACIKLAMA3.VisibleIndex = 21
        '
        'colURTRECTIPI
        '
        Me.colURTRECTIPI.Caption = "Reçete tipi"
        Me.colURTRECTIPI.FieldName = "URTRECTIPI"
        Me.colURTRECTIPI.Name = "colURTRECTIPI"
        Me.colURTRECTIPI.Visible = True
        Me.colURTRECTIPI.VisibleIndex = 22
        '
        'colURTRECCALFLAG
        '
        Me.colURTRECCALFLAG.Caption = "Çalışma durumu"
        Me.colURTRECCALFLAG.FieldName = "URTRECCALFLAG"
        Me.colURTRECCALFLAG.Name = "colURTRECCALFLAG"
        Me.colURTRECCALFLAG.Visible = True
        Me.colURTRECCALFLAG.VisibleIndex = 23
        '
        'colURTRECDEPOKOD
        '
        Me.colURTRECDEPOKOD.Caption = "Depo Kodu"
        Me.colURTRECDEPOKOD.FieldName = "URTRECDEPOKOD"
        Me.colURTRECDEPOKOD.Name = "colURTRECDEPOKOD"
        Me.colURTRECDEPOKOD.Visible = True
        Me.colURTRECDEPOKOD.VisibleIndex = 24
        '
        'colURTRECMAMKOD
        '
        Me.colURTRECMAMKOD.Caption = "Mamül Kodu"
        Me.colURTRECMAMKOD.FieldName = "URTRECMAMKOD"
        Me.colURTRECMAMKOD.Name = "colURTRECMAMKOD"
        Me.colURTRECMAMKOD.Visible = True
        Me.colURTRECMAMKOD.VisibleIndex = 25
        '
        'colURTRECMAMCINS
        '
        Me.colURTRECMAMCINS.Caption = "Mamül Cinsi"
        Me.colURTRECMAMCINS.FieldName = "URTRECMAMCINS"
        Me.colURTRECMAMCINS.Name = "colURTRECMAMCINS"
        Me.colURTRECMAMCINS.Visible = True
        Me.colURTRECMAMCINS.VisibleIndex = 26
        Me.colURTRECMAMCINS.Width = 299
        '
        'colURTRECMAMBRM
        '
        Me.colURTRECMAMBRM.Caption = "Mamül Birimi"
        Me.colURTRECMAMBRM.FieldName = "URTRECMAMBRM"
        Me.colURTRECMAMBRM.Name = "colURTRECMAMBRM"
        Me.colURTRECMAMBRM.Visible = True
        Me.colURTRECMAMBRM.VisibleIndex = 27
        '
        'colURTRECMAMMIKTAR
        '
        Me.colURTRECMAMMIKTAR.Caption = "Mamül Miktarı"
        Me.colURTRECMAMMIKTAR.DisplayFormat.FormatString = "N2"
        Me.colURTRECMAMMIKTAR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colURTRECMAMMIKTAR.FieldName = "URTRECMAMMIKTAR"
        Me.colURTRECMAMMIKTAR.Name = "colURTRECMAMMIKTAR"
        Me.colURTRECMAMMIKTAR.Visible = True
        Me.colURTRECMAMMIKTAR.VisibleIndex = 28
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Özel Kod 1"
        Me.GridColumn5.FieldName = "STKOZKOD1"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 29
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Özel Kod 2"
        Me.GridColumn4.FieldName = "STKOZKOD2"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 30
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Özel Kod 3"
        Me.GridColumn3.FieldName = "STKOZKOD3"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 31
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Özel Kod 4"
        Me.GridColumn2.FieldName = "STKOZKOD4"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 32
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Özel Kod 5"
        Me.GridColumn1.FieldName = "STKOZKOD5"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 33
        '
        'colURTRECOZKOD1
        '
        Me.colURTRECOZKOD1.Caption = "Özel Kod 1"
        Me.colURTRECOZKOD1.FieldName = "URTRECOZKOD1"
        Me.colURTRECOZKOD1.Name = "colURTRECOZKOD1"
        Me.colURTRECOZKOD1.Visible = True
        Me.colURTRECOZKOD1.VisibleIndex = 34
        '
        'colURTRECOZKOD2
        '
        Me.colURTRECOZKOD2.Caption = "Özel Kod 2"
        Me.colURTRECOZKOD2.FieldName = "URTRECOZKOD2"
        Me.colURTRECOZKOD2.Name = "colURTRECOZKOD2"
        Me.colURTRECOZKOD2.Visible = True
        Me.colURTRECOZKOD2.VisibleIndex = 35
        '
        'colURTRECOZKOD3
        '
        Me.colURTRECOZKOD3.Caption = "Özel Kod 3"
        Me.colURTRECOZKOD3.FieldName = "URTRECOZKOD3"
        Me.colURTRECOZKOD3.Name = "colURTRECOZKOD3"
        Me.colURTRECOZKOD3.Visible = True
        Me.colURTRECOZKOD3.VisibleIndex = 36
        '
        'colURTRECOZKOD4
        '
        Me.colURTRECOZKOD4.Caption = "Özel Kod 4"
        Me.colURTRECOZKOD4.FieldName = "URTRECOZKOD4"
        Me.colURTRECOZKOD4.Name = "colURTRECOZKOD4"
        Me.colURTRECOZKOD4.Visible = True
        Me.colURTRECOZKOD4.VisibleIndex = 37
        '
        'colURTRECOZKOD5
        '
        Me.colURTRECOZKOD5.Caption = "Özel Kod 5"
        Me.colURTRECOZKOD5.FieldName = "URTRECOZKOD5"
        Me.colURTRECOZKOD5.Name = "colURTRECOZKOD5"
        Me.colURTRECOZKOD5.Visible = True
        Me.colURTRECOZKOD5.VisibleIndex = 38
        '
        'colURTRECREVKOD
        '
        Me.colURTRECREVKOD.Caption = "Revizyon Kodu"
        Me.colURTRECREVKOD.FieldName = "URTRECREVKOD"
        Me.colURTRECREVKOD.Name = "colURTRECREVKOD"
        Me.colURTRECREVKOD.Visible = True
        Me.colURTRECREVKOD.VisibleIndex = 39
        '
        'colURTRECREVTAR
        '
        Me.colURTRECREVTAR.Caption = "Revizyon Tarihi"
        Me.colURTRECREVTAR.DisplayFormat.FormatString = "d"
        Me.colURTRECREVTAR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colURTRECREVTAR.FieldName = "URTRECREVTAR"
        Me.colURTRECREVTAR.Name = "colURTRECREVTAR"
        Me.colURTRECREVTAR.Visible = True
        Me.colURTRECREVTAR.VisibleIndex = 40
        '
        'colURTRECILKKULKOD
        '
        Me.colURTRECILKKULKOD.Caption = "Recete Oluşturan"
        Me.colURTRECILKKULKOD.FieldName = "URTRECILKKULKOD"
        Me.colURTRECILKKULKOD.Name = "colURTRECILKKULKOD"
        Me.colURTRECILKKULKOD.Visible = True
        Me.colURTRECILKKULKOD.VisibleIndex = 41
        '
        'colURTRECILKTAR
        '
        Me.colURTRECILKTAR.Caption = "Oluşturma Tarihi"
        Me.colURTRECILKTAR.DisplayFormat.FormatString = "d"
        Me.colURTRECILKTAR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colURTRECILKTAR.FieldName = "URTRECILKTAR"
        Me.colURTRECILKTAR.Name = "colURTRECILKTAR"
        Me.colURTRECILKTAR.Visible = True
        Me.colURTRECILKTAR.VisibleIndex = 42
        '
        'colURTRECSONKULKOD
        '
        Me.colURTRECSONKULKOD.Caption = "Güncelleyen Kullanıcı"
        Me.colURTRECSONKULKOD.FieldName = "URTRECSONKULKOD"
        Me.colURTRECSONKULKOD.Name = "colURTRECSONKULKOD"
        Me.colURTRECSONKULKOD.Visible = True
        Me.colURTRECSONKULKOD.VisibleIndex = 43
        Me.colURTRECSONKULKOD.Width = 82
        '
        'colURTRECSONTAR
        '
        Me.colURTRECSONTAR.Caption = "Güncellenme Tarihi"
        Me.colURTRECSONTAR.DisplayFormat.FormatString = "d"
        Me.colURTRECSONTAR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colURTRECSONTAR.FieldName = "URTRECSONTAR"
        Me.colURTRECSONTAR.Name = "colURTRECSONTAR"
        Me.colURTRECSONTAR.Visible = True
        Me.colURTRECSONTAR.VisibleIndex = 44
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        '
        'GroupControl1
        '
        Me.GroupControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupControl1.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl1.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl1.Controls.Add(Me.XtraTabControl1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 33)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.ShowCaption = False
        Me.GroupControl1.Size = New System.Drawing.Size(1697, 751)
        Me.GroupControl1.TabIndex = 1
        Me.GroupControl1.Text = "Liste"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(1697, 751)
        Me.XtraTabControl1.TabIndex = 2
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.GridControl1)
        Me.XtraTabPage1.ImageOptions.Image = CType(resources.GetObject("XtraTabPage1.ImageOptions.Image"), System.Drawing.Image)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(1695, 725)
        Me.XtraTabPage1.Text = "Liste"
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.TreeList1)
        Me.XtraTabPage2.Controls.Add(Me.StandaloneBarDockControl1)
        Me.XtraTabPage2.ImageOptions.Image = CType(resources.GetObject("XtraTabPage2.ImageOptions.Image"), System.Drawing.Image)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(1695, 725)
        Me.XtraTabPage2.Text = "Ağaç Liste"
        '
        'TreeList1
        '
        Me.TreeList1.AllowDrop = True
        Me.TreeList1.Appearance.Caption.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.TreeList1.Appearance.Caption.Options.UseFont = True
        Me.TreeList1.Appearance.Caption.Options.UseTextOptions = True
        Me.TreeList1.Appearance.Caption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.TreeList1.Appearance.Caption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.TreeList1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.TreeList1.Appearance.HeaderPanel.Options.UseFont = True
        Me.TreeList1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.TreeList1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TreeList1.Appearance.OddRow.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TreeList1.Appearance.OddRow.Options.UseBackColor = True
        Me.TreeList1.Caption = "Setup Süresi"
        Me.TreeList1.CaptionHeight = 50
        Me.TreeList1.ColumnPanelRowHeight = 35
        Me.TreeList1.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.colUrunKodu, Me.colUrunCinsi, Me.colStkBrm, Me.TreeListColumn3, Me.TreeListColumn1, Me.TreeListColumn2, Me.colOperasyon, Me.TreeListColumn4, Me.TreeListColumn5, Me.TreeListColumn6, Me.TreeListColumn7, Me.TreeListColumn8, Me.TreeListColumn9, Me.TreeListColumn10, Me.TreeListColumn11, Me.TreeListColumn12, Me.TreeListColumn13, Me.TreeListColumn14, Me.TreeListColumn15, Me.TreeListColumn16, Me.TreeListColumn17, Me.TreeListColumn18, Me.TreeListColumn19, Me.TreeListColumn20, Me.TreeListColumn21})
        Me.TreeList1.CustomizationFormBounds = New System.Drawing.Rectangle(1361, 592, 252, 386)
        Me.TreeList1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeList1.ImageIndexFieldName = "URTRECTIPI"
        Me.TreeList1.IndicatorWidth = 40
        Me.TreeList1.KeyFieldName = "RKEY"
        Me.TreeList1.Location = New System.Drawing.Point(0, 29)
        Me.TreeList1.Name = "TreeList1"
        Me.TreeList1.NewItemRowText = "Yeni Kayıt"
        Me.TreeList1.OptionsBehavior.ReadOnly = True
        Me.TreeList1.OptionsDragAndDrop.DragNodesMode = DevExpress.XtraTreeList.DragNodesMode.Multiple
        Me.TreeList1.OptionsSelection.MultiSelect = True
        Me.TreeList1.OptionsView.AllowBandColumnsMultiRow = True
        Me.TreeList1.OptionsView.AutoWidth = False
        Me.TreeList1.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.TreeList1.OptionsView.EnableAppearanceOddRow = True
        Me.TreeList1.OptionsView.FocusRectStyle = DevExpress.XtraTreeList.DrawFocusRectStyle.RowFullFocus
        Me.TreeList1.OptionsView.RowImagesShowMode = DevExpress.XtraTreeList.RowImagesShowMode.InCell
        Me.TreeList1.OptionsView.ShowAutoFilterRow = True
        Me.TreeList1.OptionsView.ShowIndentAsRowStyle = True
        Me.TreeList1.ParentFieldName = "RPARENT"
        Me.TreeList1.PreviewFieldName = "URTRECSTKCINS"
        Me.TreeList1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secStkKod, Me.secBirim, Me.secMiktar, Me.RepositoryItemCheckedComboBoxEdit1, Me.secRecTip, Me.secBilesenTipi})
        Me.TreeList1.SelectImageList = Me.ımageCollection1
        Me.TreeList1.Size = New System.Drawing.Size(1695, 696)
        Me.TreeList1.TabIndex = 1
        '
        'colUrunKodu
        '
        Me.colUrunKodu.Caption = "Bileşen Kodu"
        Me.colUrunKodu.ColumnEdit = Me.secStkKod
        Me.colUrunKodu.FieldName = "URTRECSTKKOD"
        Me.colUrunKodu.Name = "colUrunKodu"
        Me.colUrunKodu.Visible = True
        Me.colUrunKodu.VisibleIndex = 3
        Me.colUrunKodu.Width = 117
        '
        'secStkKod
        '
        Me.secStkKod.AutoHeight = False
        Me.secStkKod.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.secStkKod.Name = "secStkKod"
        '
        'colUrunCinsi
        '
        Me.colUrunCinsi.Caption = "Bileşen Cinsi"
        Me.colUrunCinsi.FieldName = "URTRECSTKCINS"
        Me.colUrunCinsi.Name = "colUrunCinsi"
        Me.colUrunCinsi.Visible = True
        Me.colUrunCinsi.VisibleIndex = 4
        Me.colUrunCinsi.Width = 188
        '
        'colStkBrm
        '
        Me.colStkBrm.Caption = "Birim"
        Me.colStkBrm.ColumnEdit = Me.secBirim
        Me.colStkBrm.FieldName = "URTRECSTKBRM"
        Me.colStkBrm.Name = "colStkBrm"
        Me.colStkBrm.Visible = True
        Me.colStkBrm.VisibleIndex = 7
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
        Me.TreeListColumn3.FieldName = "URTRECMIKTAR"
        Me.TreeListColumn3.Format.FormatString = "n2"
        Me.TreeListColumn3.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TreeListColumn3.Name = "TreeListColumn3"
        Me.TreeListColumn3.RowFooterSummary = DevExpress.XtraTreeList.SummaryItemType.Sum
        Me.TreeListColumn3.SummaryFooter = DevExpress.XtraTreeList.SummaryItemType.Sum
        Me.TreeListColumn3.Visible = True
        Me.TreeListColumn3.VisibleIndex = 8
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
        Me.TreeListColumn1.FieldName = "URTRECMIKTAR2"
        Me.TreeListColumn1.Format.FormatString = "n3"
        Me.TreeListColumn1.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TreeListColumn1.Name = "TreeListColumn1"
        Me.TreeListColumn1.RowFooterSummary = DevExpress.XtraTreeList.SummaryItemType.Sum
        Me.TreeListColumn1.RowFooterSummaryStrFormat = "{0:n3}"
        Me.TreeListColumn1.SummaryFooter = DevExpress.XtraTreeList.SummaryItemType.Sum
        Me.TreeListColumn1.SummaryFooterStrFormat = "{0:n3}"
        Me.TreeListColumn1.Visible = True
        Me.TreeListColumn1.VisibleIndex = 9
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
        Me.TreeListColumn2.Visible = True
        Me.TreeListColumn2.VisibleIndex = 10
        '
        'colOperasyon
        '
        Me.colOperasyon.Caption = "Operasyon"
        Me.colOperasyon.ColumnEdit = Me.RepositoryItemCheckedComboBoxEdit1
        Me.colOperasyon.FieldName = "URTRECOPR"
        Me.colOperasyon.Name = "colOperasyon"
        Me.colOperasyon.Visible = True
        Me.colOperasyon.VisibleIndex = 14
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
        Me.TreeListColumn4.VisibleIndex = 15
        Me.TreeListColumn4.Width = 183
        '
        'TreeListColumn5
        '
        Me.TreeListColumn5.Caption = "En"
        Me.TreeListColumn5.FieldName = "URTRECEN"
        Me.TreeListColumn5.Format.FormatString = "n3"
        Me.TreeListColumn5.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TreeListColumn5.Name = "TreeListColumn5"
        Me.TreeListColumn5.Visible = True
        Me.TreeListColumn5.VisibleIndex = 11
        '
        'TreeListColumn6
        '
        Me.TreeListColumn6.Caption = "Boy"
        Me.TreeListColumn6.FieldName = "URTRECBOY"
        Me.TreeListColumn6.Format.FormatString = "n3"
        Me.TreeListColumn6.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TreeListColumn6.Name = "TreeListColumn6"
        Me.TreeListColumn6.Visible = True
        Me.TreeListColumn6.VisibleIndex = 12
        '
        'TreeListColumn7
        '
        Me.TreeListColumn7.Caption = "Kalınlık"
        Me.TreeListColumn7.FieldName = "URTRECKALINLIK"
        Me.TreeListColumn7.Format.FormatString = "n3"
        Me.TreeListColumn7.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TreeListColumn7.Name = "TreeListColumn7"
        Me.TreeListColumn7.Visible = True
        Me.TreeListColumn7.VisibleIndex = 13
        '
        'TreeListColumn8
        '
        Me.TreeListColumn8.Caption = "Kalite"
        Me.TreeListColumn8.FieldName = "URTRECKALITE"
        Me.TreeListColumn8.Name = "TreeListColumn8"
        Me.TreeListColumn8.Visible = True
        Me.TreeListColumn8.VisibleIndex = 16
        '
        'TreeListColumn9
        '
        Me.TreeListColumn9.Caption = "Ürün Grubu"
        Me.TreeListColumn9.FieldName = "URTRECSTKGRUP"
        Me.TreeListColumn9.Name = "TreeListColumn9"
        Me.TreeListColumn9.Visible = True
        Me.TreeListColumn9.VisibleIndex = 17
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
        Me.TreeListColumn11.VisibleIndex = 2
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
        'TreeListColumn18
        '
        Me.TreeListColumn18.Caption = "Reçete Kodu"
        Me.TreeListColumn18.FieldName = "URTRECKOD"
        Me.TreeListColumn18.Name = "TreeListColumn18"
        Me.TreeListColumn18.Visible = True
        Me.TreeListColumn18.VisibleIndex = 0
        '
        'TreeListColumn19
        '
        Me.TreeListColumn19.Caption = "Reçete Açıklaması"
        Me.TreeListColumn19.FieldName = "URTRECACIKLAMA"
        Me.TreeListColumn19.Name = "TreeListColumn19"
        Me.TreeListColumn19.Visible = True
        Me.TreeListColumn19.VisibleIndex = 1
        '
        'TreeListColumn20
        '
        Me.TreeListColumn20.Caption = "Mamül Kodu"
        Me.TreeListColumn20.FieldName = "URTRECMAMKOD"
        Me.TreeListColumn20.Name = "TreeListColumn20"
        Me.TreeListColumn20.Visible = True
        Me.TreeListColumn20.VisibleIndex = 5
        '
        'TreeListColumn21
        '
        Me.TreeListColumn21.Caption = "Mamül Cinsi"
        Me.TreeListColumn21.FieldName = "URTRECMAMCINS"
        Me.TreeListColumn21.Name = "TreeListColumn21"
        Me.TreeListColumn21.Visible = True
        Me.TreeListColumn21.VisibleIndex = 6
        '
        'ımageCollection1
        '
        Me.ımageCollection1.ImageStream = CType(resources.GetObject("ımageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ımageCollection1.Images.SetKeyName(0, "treeview_16x16.png")
        Me.ımageCollection1.Images.SetKeyName(1, "Product16.png")
        Me.ımageCollection1.Images.SetKeyName(2, "YariMamul16.png")
        '
        'StandaloneBarDockControl1
        '
        Me.StandaloneBarDockControl1.CausesValidation = False
        Me.StandaloneBarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.StandaloneBarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.StandaloneBarDockControl1.Manager = Me.BarManager1
        Me.StandaloneBarDockControl1.Name = "StandaloneBarDockControl1"
        Me.StandaloneBarDockControl1.Size = New System.Drawing.Size(1695, 29)
        Me.StandaloneBarDockControl1.Text = "StandaloneBarDockControl1"
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1, Me.Bar2})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.DockControls.Add(Me.StandaloneBarDockControl1)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem1, Me.BarButtonItem2, Me.BarButtonItem3, Me.btnRecete, Me.BarButtonItem4, Me.BarButtonItem5, Me.BarButtonItem6, Me.BarButtonItem7, Me.btnStok, Me.BarSubItem1, Me.btnMamKart})
        Me.BarManager1.MaxItemId = 11
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.FloatLocation = New System.Drawing.Point(517, 133)
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem1, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem3, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItem1, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem2, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Yenile"
        Me.BarButtonItem1.Id = 0
        Me.BarButtonItem1.ImageOptions.Image = CType(resources.GetObject("BarButtonItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem1.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Dışa Ver"
        Me.BarButtonItem3.Id = 2
        Me.BarButtonItem3.ImageOptions.Image = CType(resources.GetObject("BarButtonItem3.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem3.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem3.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Detay"
        Me.BarSubItem1.Id = 9
        Me.BarSubItem1.ImageOptions.Image = CType(resources.GetObject("BarSubItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnRecete, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnStok), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMamKart)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'btnRecete
        '
        Me.btnRecete.Caption = "Reçete Kartı"
        Me.btnRecete.Id = 3
        Me.btnRecete.ImageOptions.Image = CType(resources.GetObject("btnRecete.ImageOptions.Image"), System.Drawing.Image)
        Me.btnRecete.Name = "btnRecete"
        '
        'btnStok
        '
        Me.btnStok.Caption = "Bileşen Kartı"
        Me.btnStok.Id = 8
        Me.btnStok.Name = "btnStok"
        '
        'btnMamKart
        '
        Me.btnMamKart.Caption = "Mamül Kartı"
        Me.btnMamKart.Id = 10
        Me.btnMamKart.Name = "btnMamKart"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Kapat"
        Me.BarButtonItem2.Id = 1
        Me.BarButtonItem2.ImageOptions.Image = CType(resources.GetObject("BarButtonItem2.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem2.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem2.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem2.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'Bar2
        '
        Me.Bar2.BarName = "Custom 3"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.Bar2.FloatLocation = New System.Drawing.Point(413, 221)
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem4, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem5, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem6, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem7, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.StandaloneBarDockControl = Me.StandaloneBarDockControl1
        Me.Bar2.Text = "Custom 3"
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Tümünü Aç"
        Me.BarButtonItem4.Id = 4
        Me.BarButtonItem4.ImageOptions.Image = CType(resources.GetObject("BarButtonItem4.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem4.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem4.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "Tümünü Kapat"
        Me.BarButtonItem5.Id = 5
        Me.BarButtonItem5.ImageOptions.Image = CType(resources.GetObject("BarButtonItem5.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem5.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem5.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem5.Name = "BarButtonItem5"
        '
        'BarButtonItem6
        '
        Me.BarButtonItem6.Caption = "Otomatik Genişlik"
        Me.BarButtonItem6.Id = 6
        Me.BarButtonItem6.ImageOptions.Image = CType(resources.GetObject("BarButtonItem6.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem6.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem6.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem6.Name = "BarButtonItem6"
        '
        'BarButtonItem7
        '
        Me.BarButtonItem7.Caption = "Sütun Seçimi"
        Me.BarButtonItem7.Id = 7
        Me.BarButtonItem7.ImageOptions.Image = CType(resources.GetObject("BarButtonItem7.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem7.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem7.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem7.Name = "BarButtonItem7"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1697, 33)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 784)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1697, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 33)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 751)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1697, 33)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 751)
        '
        'FrmReceteBilesen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1697, 784)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "FrmReceteBilesen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Genel Reçete Bileşen Listesi"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewReceteBilesenList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.comboOperasyon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.TreeList1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secStkKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secBirim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secMiktar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckedComboBoxEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secRecTip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secBilesenTipi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ımageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents ETATFON2023DataSet13BindingSource As BindingSource
    Friend WithEvents GridViewReceteBilesenList As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colURTRECKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECKEY As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECPARENT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECSATIRTIP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECSTKKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECSTKCINS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECSTKBRM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECSTKGRUP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECMIKTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECMIKTAR2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECMIKTAR3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECEN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECBOY As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECKALINLIK As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECKALITE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECACIKLAMA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECOPR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECOPRSURE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECSETUPSURE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colExpr2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECACIKLAMA2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECACIKLAMA3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECTIPI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECCALFLAG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECDEPOKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECMAMKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECMAMCINS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECMAMBRM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECMAMMIKTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECOZKOD1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECOZKOD2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECOZKOD3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECOZKOD4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECOZKOD5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECREVKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECREVTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECILKKULKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECILKTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECSONKULKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECSONTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnRecete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TreeList1 As DevExpress.XtraTreeList.TreeList
    Friend WithEvents colUrunKodu As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents secStkKod As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents colUrunCinsi As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colStkBrm As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents secBirim As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents TreeListColumn3 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents secMiktar As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents TreeListColumn1 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn2 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colOperasyon As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents RepositoryItemCheckedComboBoxEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
    Friend WithEvents TreeListColumn4 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn5 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn6 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn7 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn8 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn9 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn10 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents secRecTip As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents TreeListColumn11 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents secBilesenTipi As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents TreeListColumn12 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn13 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn14 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn15 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn16 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn17 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn18 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn19 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents ımageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents StandaloneBarDockControl1 As DevExpress.XtraBars.StandaloneBarDockControl
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem6 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem7 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnStok As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents TreeListColumn20 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn21 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMamKart As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents comboOperasyon As DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
End Class
