<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmListSerbestRecete
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmListSerbestRecete))
        Me.GridSRecHar = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridSRecFis = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTSRECHARSATIRTIP = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTSRECHARSTKKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTSRECHARSTKCINS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTSRECHARSTKBRM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTSRECHARMIKTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTSRECHARMIKTAR2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTSRECHARMIKTAR3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTSRECHARMIKTAR4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTSRECHARMIKTAR5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTSRECHAREN = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTSRECHARBOY = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTSRECHARKALINLIK = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTSRECHARKALITE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTSRECHARRECKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTSRECHARRECMIKTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.btnYeniRecete = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        CType(Me.GridSRecHar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridSRecFis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridSRecHar
        '
        Me.GridSRecHar.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridSRecHar.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridSRecHar.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colURTSRECHARSATIRTIP, Me.colURTSRECHARSTKKOD, Me.colURTSRECHARSTKCINS, Me.colURTSRECHARSTKBRM, Me.colURTSRECHARMIKTAR, Me.colURTSRECHARMIKTAR2, Me.colURTSRECHARMIKTAR3, Me.colURTSRECHARMIKTAR4, Me.colURTSRECHARMIKTAR5, Me.colURTSRECHAREN, Me.colURTSRECHARBOY, Me.colURTSRECHARKALINLIK, Me.colURTSRECHARKALITE, Me.colURTSRECHARRECKOD, Me.colURTSRECHARRECMIKTAR})
        Me.GridSRecHar.CustomizationFormBounds = New System.Drawing.Rectangle(1677, 843, 259, 272)
        Me.GridSRecHar.GridControl = Me.GridControl1
        Me.GridSRecHar.Name = "GridSRecHar"
        Me.GridSRecHar.OptionsBehavior.Editable = False
        Me.GridSRecHar.OptionsView.ColumnAutoWidth = False
        Me.GridSRecHar.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridSRecHar.OptionsView.ShowGroupPanel = False
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        GridLevelNode1.LevelTemplate = Me.GridSRecHar
        GridLevelNode1.RelationName = "Bilesen"
        Me.GridControl1.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.GridControl1.Location = New System.Drawing.Point(2, 23)
        Me.GridControl1.MainView = Me.GridSRecFis
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(1683, 927)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridSRecFis, Me.GridSRecHar})
        '
        'GridSRecFis
        '
        Me.GridSRecFis.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridSRecFis.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridSRecFis.ColumnPanelRowHeight = 25
        Me.GridSRecFis.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn10, Me.GridColumn11, Me.GridColumn12, Me.GridColumn13, Me.GridColumn14, Me.GridColumn15, Me.GridColumn16, Me.GridColumn17})
        Me.GridSRecFis.GridControl = Me.GridControl1
        Me.GridSRecFis.Name = "GridSRecFis"
        Me.GridSRecFis.OptionsBehavior.Editable = False
        Me.GridSRecFis.OptionsView.ColumnAutoWidth = False
        Me.GridSRecFis.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridSRecFis.OptionsView.ShowGroupPanel = False
        Me.GridSRecFis.RowHeight = 25
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Kayıt No"
        Me.GridColumn1.FieldName = "URTSRECFISID"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 97
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Tarih"
        Me.GridColumn2.FieldName = "URTSRECFISTAR"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 97
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Evrak No"
        Me.GridColumn3.FieldName = "URTSRECFISEVRAKNO"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        Me.GridColumn3.Width = 120
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Sipariş No"
        Me.GridColumn4.FieldName = "URTSRECFISSIPNO"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        Me.GridColumn4.Width = 95
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Mamül Depo"
        Me.GridColumn5.FieldName = "URTSRECFISGIRISDEPO"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 4
        Me.GridColumn5.Width = 95
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Giriş Fiş Tipi"
        Me.GridColumn6.FieldName = "URTSRECFISGIRISFISTIP"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Width = 95
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Çıkış Depo"
        Me.GridColumn7.FieldName = "URTSRECFISCIKISDEPO"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 5
        Me.GridColumn7.Width = 95
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Çıkış Fiş Tipi"
        Me.GridColumn8.FieldName = "URTSRECFISCIKISFISTIP"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Width = 95
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Fiyat Tipi"
        Me.GridColumn9.FieldName = "URTSRECFISSTKFIYTIP"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Width = 95
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Açıklama"
        Me.GridColumn10.FieldName = "URTSRECFISACIKLAMA1"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 6
        Me.GridColumn10.Width = 95
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Açıklama 2"
        Me.GridColumn11.FieldName = "URTSRECFISACIKLAMA2"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 7
        Me.GridColumn11.Width = 95
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Açıklama 3"
        Me.GridColumn12.FieldName = "URTSRECFISACIKLAMA3"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 8
        Me.GridColumn12.Width = 95
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "Özel Kod 1"
        Me.GridColumn13.FieldName = "URTSRECFISOZKOD1"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 9
        Me.GridColumn13.Width = 95
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Özel Kod 2"
        Me.GridColumn14.FieldName = "URTSRECFISOZKOD2"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 10
        Me.GridColumn14.Width = 95
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "Özel Kod 3"
        Me.GridColumn15.FieldName = "URTSRECFISOZKOD3"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 11
        Me.GridColumn15.Width = 95
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "Stok Giriş Kay. No"
        Me.GridColumn16.FieldName = "URTSRECFISGIRREFNO"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 12
        Me.GridColumn16.Width = 95
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "Stok Çıkış Kay. No"
        Me.GridColumn17.FieldName = "URTSRECFISCIKREFNO"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 13
        Me.GridColumn17.Width = 111
        '
        'colURTSRECHARSATIRTIP
        '
        Me.colURTSRECHARSATIRTIP.Caption = "Satır Tipi"
        Me.colURTSRECHARSATIRTIP.FieldName = "URTSRECHARSATIRTIP"
        Me.colURTSRECHARSATIRTIP.Name = "colURTSRECHARSATIRTIP"
        Me.colURTSRECHARSATIRTIP.Visible = True
        Me.colURTSRECHARSATIRTIP.VisibleIndex = 0
        '
        'colURTSRECHARSTKKOD
        '
        Me.colURTSRECHARSTKKOD.Caption = "Bileşen Kodu"
        Me.colURTSRECHARSTKKOD.FieldName = "URTSRECHARSTKKOD"
        Me.colURTSRECHARSTKKOD.Name = "colURTSRECHARSTKKOD"
        Me.colURTSRECHARSTKKOD.Visible = True
        Me.colURTSRECHARSTKKOD.VisibleIndex = 1
        '
        'colURTSRECHARSTKCINS
        '
        Me.colURTSRECHARSTKCINS.Caption = "Bileşen Cinsi"
        Me.colURTSRECHARSTKCINS.FieldName = "URTSRECHARSTKCINS"
        Me.colURTSRECHARSTKCINS.Name = "colURTSRECHARSTKCINS"
        Me.colURTSRECHARSTKCINS.Visible = True
        Me.colURTSRECHARSTKCINS.VisibleIndex = 2
        '
        'colURTSRECHARSTKBRM
        '
        Me.colURTSRECHARSTKBRM.Caption = "Birim"
        Me.colURTSRECHARSTKBRM.FieldName = "URTSRECHARSTKBRM"
        Me.colURTSRECHARSTKBRM.Name = "colURTSRECHARSTKBRM"
        Me.colURTSRECHARSTKBRM.Visible = True
        Me.colURTSRECHARSTKBRM.VisibleIndex = 3
        '
        'colURTSRECHARMIKTAR
        '
        Me.colURTSRECHARMIKTAR.Caption = "Miktar"
        Me.colURTSRECHARMIKTAR.DisplayFormat.FormatString = "n3"
        Me.colURTSRECHARMIKTAR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colURTSRECHARMIKTAR.FieldName = "URTSRECHARMIKTAR"
        Me.colURTSRECHARMIKTAR.Name = "colURTSRECHARMIKTAR"
        Me.colURTSRECHARMIKTAR.Visible = True
        Me.colURTSRECHARMIKTAR.VisibleIndex = 4
        '
        'colURTSRECHARMIKTAR2
        '
        Me.colURTSRECHARMIKTAR2.Caption = "Miktar 2"
        Me.colURTSRECHARMIKTAR2.DisplayFormat.FormatString = "n3"
        Me.colURTSRECHARMIKTAR2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colURTSRECHARMIKTAR2.FieldName = "URTSRECHARMIKTAR2"
        Me.colURTSRECHARMIKTAR2.Name = "colURTSRECHARMIKTAR2"
        Me.colURTSRECHARMIKTAR2.Visible = True
        Me.colURTSRECHARMIKTAR2.VisibleIndex = 5
        '
        'colURTSRECHARMIKTAR3
        '
        Me.colURTSRECHARMIKTAR3.Caption = "Miktar 3"
        Me.colURTSRECHARMIKTAR3.DisplayFormat.FormatString = "n3"
        Me.colURTSRECHARMIKTAR3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colURTSRECHARMIKTAR3.FieldName = "URTSRECHARMIKTAR3"
        Me.colURTSRECHARMIKTAR3.Name = "colURTSRECHARMIKTAR3"
        Me.colURTSRECHARMIKTAR3.Visible = True
        Me.colURTSRECHARMIKTAR3.VisibleIndex = 6
        '
        'colURTSRECHARMIKTAR4
        '
        Me.colURTSRECHARMIKTAR4.Caption = "Miktar 4"
        Me.colURTSRECHARMIKTAR4.DisplayFormat.FormatString = "n3"
        Me.colURTSRECHARMIKTAR4.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colURTSRECHARMIKTAR4.FieldName = "URTSRECHARMIKTAR4"
        Me.colURTSRECHARMIKTAR4.Name = "colURTSRECHARMIKTAR4"
        Me.colURTSRECHARMIKTAR4.Visible = True
        Me.colURTSRECHARMIKTAR4.VisibleIndex = 7
        '
        'colURTSRECHARMIKTAR5
        '
        Me.colURTSRECHARMIKTAR5.Caption = "Miktar 5"
        Me.colURTSRECHARMIKTAR5.DisplayFormat.FormatString = "n3"
        Me.colURTSRECHARMIKTAR5.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colURTSRECHARMIKTAR5.FieldName = "URTSRECHARMIKTAR5"
        Me.colURTSRECHARMIKTAR5.Name = "colURTSRECHARMIKTAR5"
        Me.colURTSRECHARMIKTAR5.Visible = True
        Me.colURTSRECHARMIKTAR5.VisibleIndex = 8
        '
        'colURTSRECHAREN
        '
        Me.colURTSRECHAREN.Caption = "En"
        Me.colURTSRECHAREN.FieldName = "URTSRECHAREN"
        Me.colURTSRECHAREN.Name = "colURTSRECHAREN"
        Me.colURTSRECHAREN.Visible = True
        Me.colURTSRECHAREN.VisibleIndex = 9
        '
        'colURTSRECHARBOY
        '
        Me.colURTSRECHARBOY.Caption = "Boy"
        Me.colURTSRECHARBOY.FieldName = "URTSRECHARBOY"
        Me.colURTSRECHARBOY.Name = "colURTSRECHARBOY"
        Me.colURTSRECHARBOY.Visible = True
        Me.colURTSRECHARBOY.VisibleIndex = 10
        '
        'colURTSRECHARKALINLIK
        '
        Me.colURTSRECHARKALINLIK.Caption = "Kalınlık"
        Me.colURTSRECHARKALINLIK.FieldName = "URTSRECHARKALINLIK"
        Me.colURTSRECHARKALINLIK.Name = "colURTSRECHARKALINLIK"
        Me.colURTSRECHARKALINLIK.Visible = True
        Me.colURTSRECHARKALINLIK.VisibleIndex = 11
        '
        'colURTSRECHARKALITE
        '
        Me.colURTSRECHARKALITE.Caption = "Kalite"
        Me.colURTSRECHARKALITE.FieldName = "URTSRECHARKALITE"
        Me.colURTSRECHARKALITE.Name = "colURTSRECHARKALITE"
        Me.colURTSRECHARKALITE.Visible = True
        Me.colURTSRECHARKALITE.VisibleIndex = 12
        '
        'colURTSRECHARRECKOD
        '
        Me.colURTSRECHARRECKOD.Caption = "Reçete Kodu"
        Me.colURTSRECHARRECKOD.FieldName = "URTSRECHARRECKOD"
        Me.colURTSRECHARRECKOD.Name = "colURTSRECHARRECKOD"
        Me.colURTSRECHARRECKOD.Visible = True
        Me.colURTSRECHARRECKOD.VisibleIndex = 13
        '
        'colURTSRECHARRECMIKTAR
        '
        Me.colURTSRECHARRECMIKTAR.Caption = "Reçete Miktarı"
        Me.colURTSRECHARRECMIKTAR.FieldName = "URTSRECHARRECMIKTAR"
        Me.colURTSRECHARRECMIKTAR.Name = "colURTSRECHARRECMIKTAR"
        Me.colURTSRECHARRECMIKTAR.Visible = True
        Me.colURTSRECHARRECMIKTAR.VisibleIndex = 14
        '
        'GroupControl1
        '
        Me.GroupControl1.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl1.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl1.Controls.Add(Me.GridControl1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 24)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1687, 952)
        Me.GroupControl1.TabIndex = 1
        Me.GroupControl1.Text = "Liste"
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem1, Me.BarButtonItem2, Me.BarButtonItem3, Me.btnYeniRecete, Me.BarButtonItem5})
        Me.BarManager1.MaxItemId = 5
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYeniRecete, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem3, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem1, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem5, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem2, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.DrawSizeGrip = True
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'btnYeniRecete
        '
        Me.btnYeniRecete.Caption = "Yeni Serbest Reçete"
        Me.btnYeniRecete.Id = 3
        Me.btnYeniRecete.ImageOptions.Image = CType(resources.GetObject("btnYeniRecete.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYeniRecete.Name = "btnYeniRecete"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Düzenle"
        Me.BarButtonItem3.Id = 2
        Me.BarButtonItem3.ImageOptions.Image = CType(resources.GetObject("BarButtonItem3.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Yenile"
        Me.BarButtonItem1.Id = 0
        Me.BarButtonItem1.ImageOptions.Image = CType(resources.GetObject("BarButtonItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem1.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "Dışa Ver"
        Me.BarButtonItem5.Id = 4
        Me.BarButtonItem5.ImageOptions.Image = CType(resources.GetObject("BarButtonItem5.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem5.Name = "BarButtonItem5"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Kapat"
        Me.BarButtonItem2.Id = 1
        Me.BarButtonItem2.ImageOptions.Image = CType(resources.GetObject("BarButtonItem2.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem2.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1687, 24)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 976)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1687, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 24)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 952)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1687, 24)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 952)
        '
        'FrmListSerbestRecete
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1687, 976)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "FrmListSerbestRecete"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Serbest Reçete Listesi"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.GridSRecHar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridSRecFis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents GridSRecFis As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnYeniRecete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridSRecHar As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colURTSRECHARSATIRTIP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTSRECHARSTKKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTSRECHARSTKCINS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTSRECHARSTKBRM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTSRECHARMIKTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTSRECHARMIKTAR2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTSRECHARMIKTAR3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTSRECHARMIKTAR4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTSRECHARMIKTAR5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTSRECHAREN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTSRECHARBOY As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTSRECHARKALINLIK As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTSRECHARKALITE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTSRECHARRECKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTSRECHARRECMIKTAR As DevExpress.XtraGrid.Columns.GridColumn
End Class
