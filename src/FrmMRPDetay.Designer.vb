<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMRPDetay
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMRPDetay))
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage()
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
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secOperasyon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secHane, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secMRPTip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemHypertextLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ColorScheme = DevExpress.XtraBars.Ribbon.RibbonControlColorScheme.Blue
        '
        '
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarButtonItem1, Me.BarButtonItem2})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 3
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(1489, 132)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Kaydet"
        Me.BarButtonItem1.Id = 1
        Me.BarButtonItem1.ImageOptions.Image = CType(resources.GetObject("BarButtonItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem1)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem2, True)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "İşlemler"
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 696)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1489, 24)
        '
        'RibbonPage2
        '
        Me.RibbonPage2.Name = "RibbonPage2"
        Me.RibbonPage2.Text = "RibbonPage2"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(2, 23)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemHypertextLabel1, Me.secOperasyon, Me.secHane, Me.secMRPTip})
        Me.GridControl1.Size = New System.Drawing.Size(1485, 539)
        Me.GridControl1.TabIndex = 2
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
        Me.GridView1.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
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
        Me.colURTOPRKOD.Visible = True
        Me.colURTOPRKOD.VisibleIndex = 0
        Me.colURTOPRKOD.Width = 87
        '
        'secOperasyon
        '
        Me.secOperasyon.AutoHeight = False
        Me.secOperasyon.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secOperasyon.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("OPRKOD", "Name15", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("OPRCINS", "Name16")})
        Me.secOperasyon.Name = "secOperasyon"
        Me.secOperasyon.NullText = ""
        Me.secOperasyon.SuppressMouseEventOnOuterMouseClick = True
        '
        'colURTOPRSONRAKIKOD
        '
        Me.colURTOPRSONRAKIKOD.Caption = "Sonraki Kod"
        Me.colURTOPRSONRAKIKOD.FieldName = "URTOPRSONRAKIKOD"
        Me.colURTOPRSONRAKIKOD.Name = "colURTOPRSONRAKIKOD"
        Me.colURTOPRSONRAKIKOD.Visible = True
        Me.colURTOPRSONRAKIKOD.VisibleIndex = 1
        Me.colURTOPRSONRAKIKOD.Width = 90
        '
        'colURTOPRSTKKOD
        '
        Me.colURTOPRSTKKOD.Caption = "Ürün Kodu"
        Me.colURTOPRSTKKOD.FieldName = "URTOPRSTKKOD"
        Me.colURTOPRSTKKOD.Name = "colURTOPRSTKKOD"
        Me.colURTOPRSTKKOD.Visible = True
        Me.colURTOPRSTKKOD.VisibleIndex = 3
        Me.colURTOPRSTKKOD.Width = 112
        '
        'colURTOPRSTKCINS
        '
        Me.colURTOPRSTKCINS.Caption = "Ürün Cinsi"
        Me.colURTOPRSTKCINS.FieldName = "URTOPRSTKCINS"
        Me.colURTOPRSTKCINS.Name = "colURTOPRSTKCINS"
        Me.colURTOPRSTKCINS.Visible = True
        Me.colURTOPRSTKCINS.VisibleIndex = 4
        Me.colURTOPRSTKCINS.Width = 251
        '
        'colURTOPRRECKOD
        '
        Me.colURTOPRRECKOD.Caption = "Reçete Kodu"
        Me.colURTOPRRECKOD.FieldName = "URTOPRRECKOD"
        Me.colURTOPRRECKOD.Name = "colURTOPRRECKOD"
        Me.colURTOPRRECKOD.Visible = True
        Me.colURTOPRRECKOD.VisibleIndex = 2
        Me.colURTOPRRECKOD.Width = 94
        '
        'colURTOPRUSTRECKOD
        '
        Me.colURTOPRUSTRECKOD.Caption = "Üst Reçete Kodu"
        Me.colURTOPRUSTRECKOD.FieldName = "URTOPRUSTRECKOD"
        Me.colURTOPRUSTRECKOD.Name = "colURTOPRUSTRECKOD"
        Me.colURTOPRUSTRECKOD.Visible = True
        Me.colURTOPRUSTRECKOD.VisibleIndex = 5
        Me.colURTOPRUSTRECKOD.Width = 77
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
        Me.colURTOPRMIKTAR.VisibleIndex = 6
        Me.colURTOPRMIKTAR.Width = 88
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
        Me.GridColumn1.VisibleIndex = 7
        Me.GridColumn1.Width = 81
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Üretilen Miktar"
        Me.GridColumn2.DisplayFormat.FormatString = "n3"
        Me.GridColumn2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 8
        Me.GridColumn2.Width = 80
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Depo Bakiye"
        Me.GridColumn3.DisplayFormat.FormatString = "n3"
        Me.GridColumn3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 9
        Me.GridColumn3.Width = 84
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Emir Tarihi"
        Me.GridColumn4.FieldName = "URTEMRTAR"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 10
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
        Me.GridColumn6.VisibleIndex = 12
        Me.GridColumn6.Width = 83
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Tip"
        Me.GridColumn7.ColumnEdit = Me.secMRPTip
        Me.GridColumn7.FieldName = "URTMRPTIPI"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 13
        Me.GridColumn7.Width = 90
        '
        'secMRPTip
        '
        Me.secMRPTip.AutoHeight = False
        Me.secMRPTip.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secMRPTip.Name = "secMRPTip"
        '
        'RepositoryItemHypertextLabel1
        '
        Me.RepositoryItemHypertextLabel1.Name = "RepositoryItemHypertextLabel1"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.GridControl1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 132)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1489, 564)
        Me.GroupControl1.TabIndex = 3
        Me.GroupControl1.Text = "Detay"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Çıkış"
        Me.BarButtonItem2.Id = 2
        Me.BarButtonItem2.ImageOptions.Image = CType(resources.GetObject("BarButtonItem2.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem2.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem2.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'FrmMRPDetay
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1489, 720)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Name = "FrmMRPDetay"
        Me.Ribbon = Me.RibbonControl1
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.StatusBar = Me.RibbonStatusBar1
        Me.Text = "FrmMRPDetay"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secOperasyon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secHane, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secMRPTip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemHypertextLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents RibbonPage2 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colURTOPRID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTOPREMRID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTOPRKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secOperasyon As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colURTOPRSONRAKIKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTOPRSTKKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTOPRSTKCINS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTOPRRECKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTOPRUSTRECKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTOPRMIKTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secHane As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents colURTOPRMIKTAR2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTOPRMIKTAR3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secMRPTip As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemHypertextLabel1 As DevExpress.XtraEditors.Repository.RepositoryItemHypertextLabel
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
End Class
