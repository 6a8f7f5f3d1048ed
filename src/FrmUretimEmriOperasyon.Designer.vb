<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmUretimEmriOperasyon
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmUretimEmriOperasyon))
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colURTOPRID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTOPREMRID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTOPRKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secOperasyon = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colURTOPRSONRAKIKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTOPRSTKKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTOPRSTKCINS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTOPRRECKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTOPRUSTRECKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTOPRMIKTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secHane = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colURTOPRMIKTAR2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTOPRMIKTAR3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secMRPTip = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemHypertextLabel1 = New DevExpress.XtraEditors.Repository.RepositoryItemHypertextLabel()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem8 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnIsEmri = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSatinalma = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem10 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secOperasyon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secHane, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secMRPTip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemHypertextLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 24)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemHypertextLabel1, Me.secOperasyon, Me.secHane, Me.secMRPTip})
        Me.GridControl1.Size = New System.Drawing.Size(1522, 512)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colURTOPRID, Me.colURTOPREMRID, Me.colURTOPRKOD, Me.colURTOPRSONRAKIKOD, Me.colURTOPRSTKKOD, Me.colURTOPRSTKCINS, Me.colURTOPRRECKOD, Me.colURTOPRUSTRECKOD, Me.colURTOPRMIKTAR, Me.colURTOPRMIKTAR2, Me.colURTOPRMIKTAR3, Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7})
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsSelection.CheckBoxSelectorColumnWidth = 35
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        '
        'colURTOPRID
        '
        Me.colURTOPRID.FieldName = "URTOPRID"
        Me.colURTOPRID.Name = "colURTOPRID"
        '
        'colURTOPREMRID
        '
        Me.colURTOPREMRID.FieldName = "URTOPREMRID"
        Me.colURTOPREMRID.Name = "colURTOPREMRID"
        '
        'colURTOPRKOD
        '
        Me.colURTOPRKOD.Caption = "Operasyon"
        Me.colURTOPRKOD.ColumnEdit = Me.secOperasyon
        Me.colURTOPRKOD.FieldName = "URTOPRKOD"
        Me.colURTOPRKOD.Name = "colURTOPRKOD"
        Me.colURTOPRKOD.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "URTOPRKOD", "{0}")})
        Me.colURTOPRKOD.Visible = True
        Me.colURTOPRKOD.VisibleIndex = 1
        Me.colURTOPRKOD.Width = 107
        '
        'secOperasyon
        '
        Me.secOperasyon.AutoHeight = False
        Me.secOperasyon.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secOperasyon.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("OPRKOD", "Name15", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("OPRCINS", "Name16")})
        Me.secOperasyon.Name = "secOperasyon"
        Me.secOperasyon.NullText = ""
        Me.secOperasyon.SuppressMouseEventOnOuterMouseClick = True
        '
        'colURTOPRSONRAKIKOD
        '
        Me.colURTOPRSONRAKIKOD.Caption = "Sonraki Kod"
        Me.colURTOPRSONRAKIKOD.ColumnEdit = Me.secOperasyon
        Me.colURTOPRSONRAKIKOD.FieldName = "URTOPRSONRAKIKOD"
        Me.colURTOPRSONRAKIKOD.Name = "colURTOPRSONRAKIKOD"
        Me.colURTOPRSONRAKIKOD.Visible = True
        Me.colURTOPRSONRAKIKOD.VisibleIndex = 2
        Me.colURTOPRSONRAKIKOD.Width = 107
        '
        'colURTOPRSTKKOD
        '
        Me.colURTOPRSTKKOD.Caption = "Ürün Kodu"
        Me.colURTOPRSTKKOD.FieldName = "URTOPRSTKKOD"
        Me.colURTOPRSTKKOD.Name = "colURTOPRSTKKOD"
        Me.colURTOPRSTKKOD.Visible = True
        Me.colURTOPRSTKKOD.VisibleIndex = 4
        Me.colURTOPRSTKKOD.Width = 107
        '
        'colURTOPRSTKCINS
        '
        Me.colURTOPRSTKCINS.Caption = "Ürün Cinsi"
        Me.colURTOPRSTKCINS.FieldName = "URTOPRSTKCINS"
        Me.colURTOPRSTKCINS.Name = "colURTOPRSTKCINS"
        Me.colURTOPRSTKCINS.Visible = True
        Me.colURTOPRSTKCINS.VisibleIndex = 5
        Me.colURTOPRSTKCINS.Width = 107
        '
        'colURTOPRRECKOD
        '
        Me.colURTOPRRECKOD.Caption = "Reçete Kodu"
        Me.colURTOPRRECKOD.FieldName = "URTOPRRECKOD"
        Me.colURTOPRRECKOD.Name = "colURTOPRRECKOD"
        Me.colURTOPRRECKOD.Visible = True
        Me.colURTOPRRECKOD.VisibleIndex = 3
        Me.colURTOPRRECKOD.Width = 107
        '
        'colURTOPRUSTRECKOD
        '
        Me.colURTOPRUSTRECKOD.Caption = "Üst Reçete Kodu"
        Me.colURTOPRUSTRECKOD.FieldName = "URTOPRUSTRECKOD"
        Me.colURTOPRUSTRECKOD.Name = "colURTOPRUSTRECKOD"
        Me.colURTOPRUSTRECKOD.Visible = True
        Me.colURTOPRUSTRECKOD.VisibleIndex = 6
        Me.colURTOPRUSTRECKOD.Width = 68
        '
        'colURTOPRMIKTAR
        '
        Me.colURTOPRMIKTAR.Caption = "Üretim Emir Miktarı"
        Me.colURTOPRMIKTAR.ColumnEdit = Me.secHane
        Me.colURTOPRMIKTAR.DisplayFormat.FormatString = "n3"
        Me.colURTOPRMIKTAR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colURTOPRMIKTAR.FieldName = "URTOPRMIKTAR"
        Me.colURTOPRMIKTAR.Name = "colURTOPRMIKTAR"
        Me.colURTOPRMIKTAR.Visible = True
        Me.colURTOPRMIKTAR.VisibleIndex = 7
        Me.colURTOPRMIKTAR.Width = 79
        '
        'secHane
        '
        Me.secHane.AutoHeight = False
        Me.secHane.DisplayFormat.FormatString = "n3"
        Me.secHane.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.secHane.EditFormat.FormatString = "n3"
        Me.secHane.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.secHane.Name = "secHane"
        '
        'colURTOPRMIKTAR2
        '
        Me.colURTOPRMIKTAR2.Caption = "Miktar 2"
        Me.colURTOPRMIKTAR2.FieldName = "URTOPRMIKTAR2"
        Me.colURTOPRMIKTAR2.Name = "colURTOPRMIKTAR2"
        Me.colURTOPRMIKTAR2.Width = 103
        '
        'colURTOPRMIKTAR3
        '
        Me.colURTOPRMIKTAR3.Caption = "Miktar 3"
        Me.colURTOPRMIKTAR3.FieldName = "URTOPRMIKTAR3"
        Me.colURTOPRMIKTAR3.Name = "colURTOPRMIKTAR3"
        Me.colURTOPRMIKTAR3.Width = 106
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "İş Emri Miktarı"
        Me.GridColumn1.DisplayFormat.FormatString = "n3"
        Me.GridColumn1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn1.FieldName = "ISMIKTAR"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 8
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Üretilen Miktar"
        Me.GridColumn2.DisplayFormat.FormatString = "n3"
        Me.GridColumn2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 9
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Depo Bakiye"
        Me.GridColumn3.DisplayFormat.FormatString = "n3"
        Me.GridColumn3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 10
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Emir Tarihi"
        Me.GridColumn4.FieldName = "URTEMRTAR"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 12
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Emir No"
        Me.GridColumn5.FieldName = "URTEMRNO"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 11
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Termin Tarihi"
        Me.GridColumn6.FieldName = "URTEMRTERMINTAR"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 13
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Tip"
        Me.GridColumn7.ColumnEdit = Me.secMRPTip
        Me.GridColumn7.FieldName = "URTMRPTIPI"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 14
        Me.GridColumn7.Width = 154
        '
        'secMRPTip
        '
        Me.secMRPTip.AutoHeight = False
        Me.secMRPTip.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secMRPTip.Name = "secMRPTip"
        Me.secMRPTip.NullText = "Bekliyor"
        '
        'RepositoryItemHypertextLabel1
        '
        Me.RepositoryItemHypertextLabel1.Name = "RepositoryItemHypertextLabel1"
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem1, Me.BarButtonItem2, Me.btnIsEmri, Me.BarButtonItem4, Me.BarButtonItem5, Me.BarButtonItem6, Me.BarButtonItem7, Me.BarButtonItem8, Me.btnSatinalma, Me.BarButtonItem10, Me.BarButtonItem3})
        Me.BarManager1.MaxItemId = 12
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem3, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem8), New DevExpress.XtraBars.LinkPersistInfo(Me.btnIsEmri, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSatinalma), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem10), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem7), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem6)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Üretim Emri"
        Me.BarButtonItem3.Id = 11
        Me.BarButtonItem3.ImageOptions.Image = CType(resources.GetObject("BarButtonItem3.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem3.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem3.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Tümünü Seç"
        Me.BarButtonItem1.Id = 0
        Me.BarButtonItem1.ImageOptions.Image = CType(resources.GetObject("BarButtonItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Tümünü Kaldır"
        Me.BarButtonItem2.Id = 1
        Me.BarButtonItem2.ImageOptions.Image = CType(resources.GetObject("BarButtonItem2.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem2.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem2.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarButtonItem8
        '
        Me.BarButtonItem8.Caption = "Fason MRP"
        Me.BarButtonItem8.Id = 8
        Me.BarButtonItem8.Name = "BarButtonItem8"
        Me.BarButtonItem8.Tag = "Fason"
        '
        'btnIsEmri
        '
        Me.btnIsEmri.Caption = "İş Emri MRP"
        Me.btnIsEmri.Description = "İş Emri MRP"
        Me.btnIsEmri.Id = 2
        Me.btnIsEmri.Name = "btnIsEmri"
        Me.btnIsEmri.Tag = "İş Emri"
        '
        'btnSatinalma
        '
        Me.btnSatinalma.Caption = "Satınalma MRP"
        Me.btnSatinalma.Description = "Satınalma MRP"
        Me.btnSatinalma.Id = 9
        Me.btnSatinalma.Name = "btnSatinalma"
        Me.btnSatinalma.Tag = "Satınalma"
        '
        'BarButtonItem10
        '
        Me.BarButtonItem10.Caption = "Yenile"
        Me.BarButtonItem10.Id = 10
        Me.BarButtonItem10.ImageOptions.Image = CType(resources.GetObject("BarButtonItem10.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem10.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem10.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem10.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.BarButtonItem10.Name = "BarButtonItem10"
        '
        'BarButtonItem7
        '
        Me.BarButtonItem7.Caption = "Dışa Ver"
        Me.BarButtonItem7.Id = 7
        Me.BarButtonItem7.ImageOptions.Image = CType(resources.GetObject("BarButtonItem7.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem7.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem7.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem7.Name = "BarButtonItem7"
        '
        'BarButtonItem6
        '
        Me.BarButtonItem6.Caption = "Kapat"
        Me.BarButtonItem6.Id = 6
        Me.BarButtonItem6.ImageOptions.Image = CType(resources.GetObject("BarButtonItem6.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem6.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem6.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem6.Name = "BarButtonItem6"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1522, 24)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 536)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1522, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 24)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 512)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1522, 24)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 512)
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Talep Oluştur"
        Me.BarButtonItem4.Id = 3
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "Sipariş Oluştur"
        Me.BarButtonItem5.Id = 5
        Me.BarButtonItem5.Name = "BarButtonItem5"
        '
        'FrmUretimEmriOperasyon
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1522, 536)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IconOptions.Image = CType(resources.GetObject("FrmUretimEmriOperasyon.IconOptions.Image"), System.Drawing.Image)
        Me.Name = "FrmUretimEmriOperasyon"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Üretim Emri Operasyon Listesi"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secOperasyon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secHane, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secMRPTip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemHypertextLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colURTOPRID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTOPREMRID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTOPRKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTOPRSONRAKIKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTOPRSTKKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTOPRSTKCINS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTOPRRECKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTOPRUSTRECKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTOPRMIKTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTOPRMIKTAR2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTOPRMIKTAR3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secOperasyon As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemHypertextLabel1 As DevExpress.XtraEditors.Repository.RepositoryItemHypertextLabel
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnIsEmri As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents secHane As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents BarButtonItem6 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem7 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem8 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnSatinalma As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem10 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secMRPTip As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
End Class
