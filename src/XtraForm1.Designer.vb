<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XtraForm1
    Inherits DevExpress.XtraEditors.XtraForm

    'XtraForm overrides dispose to clean up the component list.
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
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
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
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TreeList1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secStkKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secBirim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secMiktar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckedComboBoxEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secRecTip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secBilesenTipi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.TextEdit1)
        Me.PanelControl1.Controls.Add(Me.SimpleButton1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(909, 52)
        Me.PanelControl1.TabIndex = 0
        '
        'TextEdit1
        '
        Me.TextEdit1.EditValue = "DBR-3013RBC-V"
        Me.TextEdit1.Location = New System.Drawing.Point(12, 18)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Size = New System.Drawing.Size(204, 20)
        Me.TextEdit1.TabIndex = 1
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(235, 13)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(128, 29)
        Me.SimpleButton1.TabIndex = 0
        Me.SimpleButton1.Text = "SimpleButton1"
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
        Me.TreeList1.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.colUrunKodu, Me.colUrunCinsi, Me.colStkBrm, Me.TreeListColumn3, Me.TreeListColumn1, Me.TreeListColumn2, Me.colOperasyon, Me.TreeListColumn4, Me.TreeListColumn5, Me.TreeListColumn6, Me.TreeListColumn7, Me.TreeListColumn8, Me.TreeListColumn9, Me.TreeListColumn10, Me.TreeListColumn11, Me.TreeListColumn12, Me.TreeListColumn13, Me.TreeListColumn14, Me.TreeListColumn15, Me.TreeListColumn16, Me.TreeListColumn17})
        Me.TreeList1.CustomizationFormBounds = New System.Drawing.Rectangle(1361, 592, 252, 386)
        Me.TreeList1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeList1.IndicatorWidth = 40
        Me.TreeList1.Location = New System.Drawing.Point(0, 52)
        Me.TreeList1.Name = "TreeList1"
        Me.TreeList1.NewItemRowText = "Yeni Kayıt"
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
        Me.TreeList1.ParentFieldName = "RECKEY"
        Me.TreeList1.PreviewFieldName = "URTRECSTKCINS"
        Me.TreeList1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secStkKod, Me.secBirim, Me.secMiktar, Me.RepositoryItemCheckedComboBoxEdit1, Me.secRecTip, Me.secBilesenTipi})
        Me.TreeList1.Size = New System.Drawing.Size(909, 626)
        Me.TreeList1.TabIndex = 1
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
        Me.secStkKod.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.[Alt]), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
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
        Me.TreeListColumn1.FieldName = "URTRECMIKTAR2"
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
        Me.TreeListColumn2.FieldName = "URTRECMIKTAR3"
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
        'colOperasyon
        '
        Me.colOperasyon.Caption = "Operasyon"
        Me.colOperasyon.ColumnEdit = Me.RepositoryItemCheckedComboBoxEdit1
        Me.colOperasyon.FieldName = "URTRECOPR"
        Me.colOperasyon.Name = "colOperasyon"
        Me.colOperasyon.Visible = True
        Me.colOperasyon.VisibleIndex = 10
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
        Me.TreeListColumn4.VisibleIndex = 11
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
        Me.TreeListColumn5.VisibleIndex = 7
        '
        'TreeListColumn6
        '
        Me.TreeListColumn6.Caption = "Boy"
        Me.TreeListColumn6.FieldName = "URTRECBOY"
        Me.TreeListColumn6.Format.FormatString = "n3"
        Me.TreeListColumn6.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TreeListColumn6.Name = "TreeListColumn6"
        Me.TreeListColumn6.Visible = True
        Me.TreeListColumn6.VisibleIndex = 8
        '
        'TreeListColumn7
        '
        Me.TreeListColumn7.Caption = "Kalınlık"
        Me.TreeListColumn7.FieldName = "URTRECKALINLIK"
        Me.TreeListColumn7.Format.FormatString = "n3"
        Me.TreeListColumn7.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TreeListColumn7.Name = "TreeListColumn7"
        Me.TreeListColumn7.Visible = True
        Me.TreeListColumn7.VisibleIndex = 9
        '
        'TreeListColumn8
        '
        Me.TreeListColumn8.Caption = "Kalite"
        Me.TreeListColumn8.FieldName = "URTRECKALITE"
        Me.TreeListColumn8.Name = "TreeListColumn8"
        Me.TreeListColumn8.Visible = True
        Me.TreeListColumn8.VisibleIndex = 12
        '
        'TreeListColumn9
        '
        Me.TreeListColumn9.Caption = "Ürün Grubu"
        Me.TreeListColumn9.FieldName = "URTRECSTKGRUP"
        Me.TreeListColumn9.Name = "TreeListColumn9"
        Me.TreeListColumn9.Visible = True
        Me.TreeListColumn9.VisibleIndex = 13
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
        'XtraForm1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(909, 678)
        Me.Controls.Add(Me.TreeList1)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "XtraForm1"
        Me.Text = "XtraForm1"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TreeList1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secStkKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secBirim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secMiktar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckedComboBoxEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secRecTip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secBilesenTipi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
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
End Class
