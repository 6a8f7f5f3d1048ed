<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmReceteList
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmReceteList))
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewReceteList = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colURTRECKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckedComboBoxEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit()
        Me.colURTRECACIKLAMA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECCALFLAG = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECMAMKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECMAMCINS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECMAMBRM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECMAMMIKTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECOZKOD1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECOZKOD2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECOZKOD3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECOZKOD4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECOZKOD5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECILKKULKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secKullanici = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colURTRECILKTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECSONKULKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECSONTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secRecete = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.btnYeniRecete = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.btnReceteListDisaVer = New DevExpress.XtraBars.BarButtonItem()
        Me.btnReecteKalemListDisaVer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewReceteKalemList = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECMIKTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckedComboBoxEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit()
        Me.secOperasyon = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.txtAra = New DevExpress.XtraEditors.ButtonEdit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewReceteList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckedComboBoxEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secKullanici, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secRecete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewReceteKalemList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckedComboBoxEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secOperasyon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel1.SuspendLayout()
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel2.SuspendLayout()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.txtAra.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(2, 22)
        Me.GridControl1.MainView = Me.GridViewReceteList
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secKullanici, Me.secRecete, Me.RepositoryItemCheckedComboBoxEdit2})
        Me.GridControl1.Size = New System.Drawing.Size(1334, 325)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewReceteList})
        '
        'GridViewReceteList
        '
        Me.GridViewReceteList.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridViewReceteList.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridViewReceteList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colURTRECKOD, Me.colURTRECACIKLAMA, Me.colURTRECCALFLAG, Me.colURTRECMAMKOD, Me.colURTRECMAMCINS, Me.colURTRECMAMBRM, Me.colURTRECMAMMIKTAR, Me.colURTRECOZKOD1, Me.colURTRECOZKOD2, Me.colURTRECOZKOD3, Me.colURTRECOZKOD4, Me.colURTRECOZKOD5, Me.colURTRECILKKULKOD, Me.colURTRECILKTAR, Me.colURTRECSONKULKOD, Me.colURTRECSONTAR, Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7})
        Me.GridViewReceteList.GridControl = Me.GridControl1
        Me.GridViewReceteList.Name = "GridViewReceteList"
        Me.GridViewReceteList.OptionsBehavior.Editable = False
        Me.GridViewReceteList.OptionsView.ColumnAutoWidth = False
        Me.GridViewReceteList.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewReceteList.OptionsView.ShowFooter = True
        Me.GridViewReceteList.OptionsView.ShowGroupPanel = False
        Me.GridViewReceteList.OptionsView.ShowIndicator = False
        '
        'colURTRECKOD
        '
        Me.colURTRECKOD.Caption = "Reçete Kodu"
        Me.colURTRECKOD.ColumnEdit = Me.RepositoryItemCheckedComboBoxEdit2
        Me.colURTRECKOD.FieldName = "URTRECKOD"
        Me.colURTRECKOD.Name = "colURTRECKOD"
        Me.colURTRECKOD.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "URTRECKOD", "{0}")})
        Me.colURTRECKOD.Visible = True
        Me.colURTRECKOD.VisibleIndex = 1
        '
        'RepositoryItemCheckedComboBoxEdit2
        '
        Me.RepositoryItemCheckedComboBoxEdit2.AutoHeight = False
        Me.RepositoryItemCheckedComboBoxEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCheckedComboBoxEdit2.Name = "RepositoryItemCheckedComboBoxEdit2"
        Me.RepositoryItemCheckedComboBoxEdit2.SeparatorChar = Global.Microsoft.VisualBasic.ChrW(59)
        '
        'colURTRECACIKLAMA
        '
        Me.colURTRECACIKLAMA.Caption = "Reçete Açıklaması"
        Me.colURTRECACIKLAMA.FieldName = "URTRECACIKLAMA"
        Me.colURTRECACIKLAMA.Name = "colURTRECACIKLAMA"
        Me.colURTRECACIKLAMA.Visible = True
        Me.colURTRECACIKLAMA.VisibleIndex = 2
        '
        'colURTRECCALFLAG
        '
        Me.colURTRECCALFLAG.Caption = "Durumu"
        Me.colURTRECCALFLAG.FieldName = "URTRECCALFLAG"
        Me.colURTRECCALFLAG.Name = "colURTRECCALFLAG"
        Me.colURTRECCALFLAG.Visible = True
        Me.colURTRECCALFLAG.VisibleIndex = 5
        '
        'colURTRECMAMKOD
        '
        Me.colURTRECMAMKOD.Caption = "Mamül Kodu"
        Me.colURTRECMAMKOD.FieldName = "URTRECMAMKOD"
        Me.colURTRECMAMKOD.Name = "colURTRECMAMKOD"
        Me.colURTRECMAMKOD.Visible = True
        Me.colURTRECMAMKOD.VisibleIndex = 6
        Me.colURTRECMAMKOD.Width = 77
        '
        'colURTRECMAMCINS
        '
        Me.colURTRECMAMCINS.Caption = "Mamül Cinsi"
        Me.colURTRECMAMCINS.FieldName = "URTRECMAMCINS"
        Me.colURTRECMAMCINS.Name = "colURTRECMAMCINS"
        Me.colURTRECMAMCINS.Visible = True
        Me.colURTRECMAMCINS.VisibleIndex = 7
        Me.colURTRECMAMCINS.Width = 187
        '
        'colURTRECMAMBRM
        '
        Me.colURTRECMAMBRM.Caption = "Birim"
        Me.colURTRECMAMBRM.FieldName = "URTRECMAMBRM"
        Me.colURTRECMAMBRM.Name = "colURTRECMAMBRM"
        Me.colURTRECMAMBRM.Visible = True
        Me.colURTRECMAMBRM.VisibleIndex = 8
        '
        'colURTRECMAMMIKTAR
        '
        Me.colURTRECMAMMIKTAR.Caption = "Miktar"
        Me.colURTRECMAMMIKTAR.DisplayFormat.FormatString = "n2"
        Me.colURTRECMAMMIKTAR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colURTRECMAMMIKTAR.FieldName = "URTRECMAMMIKTAR"
        Me.colURTRECMAMMIKTAR.Name = "colURTRECMAMMIKTAR"
        Me.colURTRECMAMMIKTAR.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "URTRECMAMMIKTAR", "{0:n2}")})
        Me.colURTRECMAMMIKTAR.Visible = True
        Me.colURTRECMAMMIKTAR.VisibleIndex = 9
        '
        'colURTRECOZKOD1
        '
        Me.colURTRECOZKOD1.Caption = "Özel Kod 1"
        Me.colURTRECOZKOD1.FieldName = "URTRECOZKOD1"
        Me.colURTRECOZKOD1.Name = "colURTRECOZKOD1"
        Me.colURTRECOZKOD1.Visible = True
        Me.colURTRECOZKOD1.VisibleIndex = 10
        '
        'colURTRECOZKOD2
        '
        Me.colURTRECOZKOD2.Caption = "Özel Kod 2"
        Me.colURTRECOZKOD2.FieldName = "URTRECOZKOD2"
        Me.colURTRECOZKOD2.Name = "colURTRECOZKOD2"
        Me.colURTRECOZKOD2.Visible = True
        Me.colURTRECOZKOD2.VisibleIndex = 11
        '
        'colURTRECOZKOD3
        '
        Me.colURTRECOZKOD3.Caption = "Özel Kod 3"
        Me.colURTRECOZKOD3.FieldName = "URTRECOZKOD3"
        Me.colURTRECOZKOD3.Name = "colURTRECOZKOD3"
        Me.colURTRECOZKOD3.Visible = True
        Me.colURTRECOZKOD3.VisibleIndex = 12
        '
        'colURTRECOZKOD4
        '
        Me.colURTRECOZKOD4.Caption = "Özel Kod 4"
        Me.colURTRECOZKOD4.FieldName = "URTRECOZKOD4"
        Me.colURTRECOZKOD4.Name = "colURTRECOZKOD4"
        Me.colURTRECOZKOD4.Visible = True
        Me.colURTRECOZKOD4.VisibleIndex = 13
        '
        'colURTRECOZKOD5
        '
        Me.colURTRECOZKOD5.Caption = "Özel Kod 5"
        Me.colURTRECOZKOD5.FieldName = "URTRECOZKOD5"
        Me.colURTRECOZKOD5.Name = "colURTRECOZKOD5"
        Me.colURTRECOZKOD5.Visible = True
        Me.colURTRECOZKOD5.VisibleIndex = 14
        '
        'colURTRECILKKULKOD
        '
        Me.colURTRECILKKULKOD.Caption = "Ekleyen"
        Me.colURTRECILKKULKOD.ColumnEdit = Me.secKullanici
        Me.colURTRECILKKULKOD.FieldName = "URTRECILKKULKOD"
        Me.colURTRECILKKULKOD.Name = "colURTRECILKKULKOD"
        Me.colURTRECILKKULKOD.Visible = True
        Me.colURTRECILKKULKOD.VisibleIndex = 15
        Me.colURTRECILKKULKOD.Width = 87
        '
        'secKullanici
        '
        Me.secKullanici.AutoHeight = False
        Me.secKullanici.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secKullanici.Name = "secKullanici"
        '
        'colURTRECILKTAR
        '
        Me.colURTRECILKTAR.Caption = "Ekleme Tarihi"
        Me.colURTRECILKTAR.FieldName = "URTRECILKTAR"
        Me.colURTRECILKTAR.Name = "colURTRECILKTAR"
        Me.colURTRECILKTAR.Visible = True
        Me.colURTRECILKTAR.VisibleIndex = 16
        '
        'colURTRECSONKULKOD
        '
        Me.colURTRECSONKULKOD.Caption = "Güncelleyen"
        Me.colURTRECSONKULKOD.ColumnEdit = Me.secKullanici
        Me.colURTRECSONKULKOD.FieldName = "URTRECSONKULKOD"
        Me.colURTRECSONKULKOD.Name = "colURTRECSONKULKOD"
        Me.colURTRECSONKULKOD.Visible = True
        Me.colURTRECSONKULKOD.VisibleIndex = 17
        '
        'colURTRECSONTAR
        '
        Me.colURTRECSONTAR.Caption = "Güncelleme Tarih"
        Me.colURTRECSONTAR.FieldName = "URTRECSONTAR"
        Me.colURTRECSONTAR.Name = "colURTRECSONTAR"
        Me.colURTRECSONTAR.Visible = True
        Me.colURTRECSONTAR.VisibleIndex = 18
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Revizyon Kodu"
        Me.GridColumn1.FieldName = "URTRECREVKOD"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 19
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Revizyon Tarihi"
        Me.GridColumn2.DisplayFormat.FormatString = "g"
        Me.GridColumn2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn2.FieldName = "URTRECREVTAR"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 20
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Reçete Açıklaması 2"
        Me.GridColumn3.FieldName = "URTRECACIKLAMA2"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 3
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Reçete Açıklaması 3"
        Me.GridColumn4.FieldName = "URTRECACIKLAMA3"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 4
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Reçete Tipi"
        Me.GridColumn5.ColumnEdit = Me.secRecete
        Me.GridColumn5.FieldName = "URTRECTIPI"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 0
        Me.GridColumn5.Width = 92
        '
        'secRecete
        '
        Me.secRecete.AutoHeight = False
        Me.secRecete.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secRecete.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("NAME", "NAME"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ID", "ID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.secRecete.Name = "secRecete"
        Me.secRecete.NullText = ""
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Depo Kodu"
        Me.GridColumn6.FieldName = "URTRECDEPOKOD"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 21
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Operasyon"
        Me.GridColumn7.ColumnEdit = Me.RepositoryItemCheckedComboBoxEdit2
        Me.GridColumn7.FieldName = "URTRECOPR"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 22
        '
        'GroupControl1
        '
        Me.GroupControl1.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl1.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl1.Controls.Add(Me.GridControl1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1338, 349)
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
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnYeniRecete, Me.BarButtonItem2, Me.btnReceteListDisaVer, Me.BarButtonItem4, Me.BarButtonItem5, Me.BarButtonItem6, Me.BarSubItem1, Me.btnReecteKalemListDisaVer})
        Me.BarManager1.MaxItemId = 8
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYeniRecete, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem2, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem6, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem5, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItem1, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem4, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'btnYeniRecete
        '
        Me.btnYeniRecete.Caption = "Yeni Reçete"
        Me.btnYeniRecete.Id = 0
        Me.btnYeniRecete.ImageOptions.Image = CType(resources.GetObject("btnYeniRecete.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYeniRecete.Name = "btnYeniRecete"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Düzenle"
        Me.BarButtonItem2.Id = 1
        Me.BarButtonItem2.ImageOptions.Image = CType(resources.GetObject("BarButtonItem2.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem2.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem2.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem2.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarButtonItem6
        '
        Me.BarButtonItem6.Caption = "Kopyala"
        Me.BarButtonItem6.Id = 5
        Me.BarButtonItem6.ImageOptions.Image = CType(resources.GetObject("BarButtonItem6.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem6.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem6.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem6.Name = "BarButtonItem6"
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "Yenile"
        Me.BarButtonItem5.Id = 4
        Me.BarButtonItem5.ImageOptions.Image = CType(resources.GetObject("BarButtonItem5.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem5.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem5.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem5.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.BarButtonItem5.Name = "BarButtonItem5"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Dışa Ver"
        Me.BarSubItem1.Id = 6
        Me.BarSubItem1.ImageOptions.Image = CType(resources.GetObject("BarSubItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnReceteListDisaVer, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnReecteKalemListDisaVer)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'btnReceteListDisaVer
        '
        Me.btnReceteListDisaVer.Caption = "Reçete Listesini Dışa Ver"
        Me.btnReceteListDisaVer.Id = 2
        Me.btnReceteListDisaVer.ImageOptions.Image = CType(resources.GetObject("btnReceteListDisaVer.ImageOptions.Image"), System.Drawing.Image)
        Me.btnReceteListDisaVer.ImageOptions.LargeImage = CType(resources.GetObject("btnReceteListDisaVer.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnReceteListDisaVer.Name = "btnReceteListDisaVer"
        '
        'btnReecteKalemListDisaVer
        '
        Me.btnReecteKalemListDisaVer.Caption = "Kalem Listesini Dışa Ver"
        Me.btnReecteKalemListDisaVer.Id = 7
        Me.btnReecteKalemListDisaVer.ImageOptions.Image = CType(resources.GetObject("btnReecteKalemListDisaVer.ImageOptions.Image"), System.Drawing.Image)
        Me.btnReecteKalemListDisaVer.Name = "btnReecteKalemListDisaVer"
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Kapat"
        Me.BarButtonItem4.Id = 3
        Me.BarButtonItem4.ImageOptions.Image = CType(resources.GetObject("BarButtonItem4.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem4.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem4.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem4.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1338, 33)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 725)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1338, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 33)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 692)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1338, 33)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 692)
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.GridControl2)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl2.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(1338, 277)
        Me.GroupControl2.TabIndex = 6
        Me.GroupControl2.Text = "Kalem Bilgileri"
        '
        'GridControl2
        '
        Me.GridControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl2.Location = New System.Drawing.Point(2, 22)
        Me.GridControl2.MainView = Me.GridViewReceteKalemList
        Me.GridControl2.MenuManager = Me.BarManager1
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secOperasyon, Me.RepositoryItemCheckedComboBoxEdit1})
        Me.GridControl2.Size = New System.Drawing.Size(1334, 253)
        Me.GridControl2.TabIndex = 0
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewReceteKalemList})
        '
        'GridViewReceteKalemList
        '
        Me.GridViewReceteKalemList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn8, Me.GridColumn9, Me.GridColumn10, Me.GridColumn11, Me.GridColumn12, Me.colURTRECMIKTAR, Me.GridColumn14, Me.GridColumn15})
        Me.GridViewReceteKalemList.GridControl = Me.GridControl2
        Me.GridViewReceteKalemList.Name = "GridViewReceteKalemList"
        Me.GridViewReceteKalemList.OptionsView.ShowGroupPanel = False
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Reçete Kodu"
        Me.GridColumn8.FieldName = "URTRECKOD"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 0
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Satır Tipi"
        Me.GridColumn9.FieldName = "URTRECSATIRTIP"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 1
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Stok Kodu"
        Me.GridColumn10.FieldName = "URTRECSTKKOD"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 2
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Stok Adı"
        Me.GridColumn11.FieldName = "URTRECSTKCINS"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 3
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Birim"
        Me.GridColumn12.FieldName = "URTRECSTKBRM"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 4
        '
        'colURTRECMIKTAR
        '
        Me.colURTRECMIKTAR.Caption = "Miktar"
        Me.colURTRECMIKTAR.FieldName = "URTRECMIKTAR"
        Me.colURTRECMIKTAR.Name = "colURTRECMIKTAR"
        Me.colURTRECMIKTAR.Visible = True
        Me.colURTRECMIKTAR.VisibleIndex = 5
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Açıklama"
        Me.GridColumn14.FieldName = "URTRECACIKLAMA"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 6
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "Operasyon"
        Me.GridColumn15.ColumnEdit = Me.RepositoryItemCheckedComboBoxEdit1
        Me.GridColumn15.FieldName = "URTRECOPR"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 7
        '
        'RepositoryItemCheckedComboBoxEdit1
        '
        Me.RepositoryItemCheckedComboBoxEdit1.AutoHeight = False
        Me.RepositoryItemCheckedComboBoxEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCheckedComboBoxEdit1.Name = "RepositoryItemCheckedComboBoxEdit1"
        Me.RepositoryItemCheckedComboBoxEdit1.SeparatorChar = Global.Microsoft.VisualBasic.ChrW(59)
        '
        'secOperasyon
        '
        Me.secOperasyon.AutoHeight = False
        Me.secOperasyon.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secOperasyon.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("URTROTAACIKLAMA", "Operasyon Adı"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("URTROTAKOD", "Operasyon Kodu")})
        Me.secOperasyon.Name = "secOperasyon"
        Me.secOperasyon.NullText = ""
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Horizontal = False
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 87)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.GroupControl1)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.GroupControl2)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1338, 638)
        Me.SplitContainerControl1.SplitterPosition = 349
        Me.SplitContainerControl1.TabIndex = 7
        '
        'GroupControl3
        '
        Me.GroupControl3.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl3.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl3.Controls.Add(Me.PanelControl1)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl3.GroupStyle = DevExpress.Utils.GroupStyle.Card
        Me.GroupControl3.Location = New System.Drawing.Point(0, 33)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(1338, 54)
        Me.GroupControl3.TabIndex = 12
        Me.GroupControl3.Text = "Filtre"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.txtAra)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 24)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1338, 30)
        Me.PanelControl1.TabIndex = 2
        '
        'txtAra
        '
        Me.txtAra.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAra.Location = New System.Drawing.Point(2, 2)
        Me.txtAra.Name = "txtAra"
        Me.txtAra.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtAra.Properties.AutoHeight = False
        Me.txtAra.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtAra.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Undo)})
        Me.txtAra.Size = New System.Drawing.Size(1334, 26)
        Me.txtAra.TabIndex = 0
        '
        'FrmReceteList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1338, 725)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Controls.Add(Me.GroupControl3)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IconOptions.Image = CType(resources.GetObject("FrmReceteList.IconOptions.Image"), System.Drawing.Image)
        Me.Name = "FrmReceteList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reçete Listesi"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewReceteList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckedComboBoxEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secKullanici, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secRecete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewReceteKalemList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckedComboBoxEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secOperasyon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.txtAra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewReceteList As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colURTRECKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECACIKLAMA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECCALFLAG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECMAMKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECMAMCINS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECMAMBRM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECMAMMIKTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECOZKOD1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECOZKOD2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECOZKOD3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECOZKOD4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECOZKOD5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECILKKULKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECILKTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECSONKULKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECSONTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents btnYeniRecete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnReceteListDisaVer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents secKullanici As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents BarButtonItem5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secRecete As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarButtonItem6 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewReceteKalemList As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECMIKTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secOperasyon As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnReecteKalemListDisaVer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Public WithEvents RepositoryItemCheckedComboBoxEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
    Friend WithEvents RepositoryItemCheckedComboBoxEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Public WithEvents txtAra As DevExpress.XtraEditors.ButtonEdit
End Class
