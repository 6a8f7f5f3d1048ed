<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class userIsEmriHarList
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewIsEmirleri = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secYazdirildi = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secIsTipNo = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOperasyonSiraNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lkOperasyon = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lkSonrakiOperasyon = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secDurum = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridColumn29 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckedComboBoxEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit()
        Me.GridColumn30 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lkOperator = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewIsEmirleri, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secYazdirildi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secIsTipNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lkOperasyon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lkSonrakiOperasyon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secDurum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckedComboBoxEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lkOperator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridViewIsEmirleri
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.lkOperasyon, Me.lkSonrakiOperasyon, Me.secYazdirildi, Me.secDurum, Me.secIsTipNo, Me.lkOperator, Me.RepositoryItemCheckedComboBoxEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(1115, 631)
        Me.GridControl1.TabIndex = 4
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewIsEmirleri})
        '
        'GridViewIsEmirleri
        '
        Me.GridViewIsEmirleri.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn26, Me.GridColumn27, Me.GridColumn20, Me.GridColumn19, Me.GridColumn18, Me.GridColumn28, Me.GridColumn21, Me.GridColumn23, Me.GridColumn17, Me.GridColumn22, Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn25, Me.colOperasyonSiraNo, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn10, Me.GridColumn16, Me.GridColumn11, Me.GridColumn12, Me.GridColumn13, Me.GridColumn14, Me.GridColumn15, Me.GridColumn24, Me.GridColumn29, Me.GridColumn30})
        Me.GridViewIsEmirleri.GridControl = Me.GridControl1
        Me.GridViewIsEmirleri.Name = "GridViewIsEmirleri"
        Me.GridViewIsEmirleri.OptionsSelection.MultiSelect = True
        Me.GridViewIsEmirleri.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.GridViewIsEmirleri.OptionsView.ShowGroupPanel = False
        '
        'GridColumn26
        '
        Me.GridColumn26.Caption = "Yazdırıldı Mı ?"
        Me.GridColumn26.ColumnEdit = Me.secYazdirildi
        Me.GridColumn26.FieldName = "URTISHARBASFLAG2"
        Me.GridColumn26.Name = "GridColumn26"
        Me.GridColumn26.Visible = True
        Me.GridColumn26.VisibleIndex = 1
        '
        'secYazdirildi
        '
        Me.secYazdirildi.AutoHeight = False
        Me.secYazdirildi.Name = "secYazdirildi"
        Me.secYazdirildi.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        '
        'GridColumn27
        '
        Me.GridColumn27.Caption = "Üretim Emri Öge No"
        Me.GridColumn27.FieldName = "URTEMRHAROGENO"
        Me.GridColumn27.Name = "GridColumn27"
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "Üretim Emri Id"
        Me.GridColumn20.FieldName = "URTEMRID"
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.Visible = True
        Me.GridColumn20.VisibleIndex = 3
        Me.GridColumn20.Width = 86
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "Üretim Emri No"
        Me.GridColumn19.FieldName = "URTEMRNO"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 4
        Me.GridColumn19.Width = 84
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "Üretim Emri Tarihi"
        Me.GridColumn18.DisplayFormat.FormatString = "d"
        Me.GridColumn18.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn18.FieldName = "URTEMRTAR"
        Me.GridColumn18.GroupFormat.FormatString = "d"
        Me.GridColumn18.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.Width = 136
        '
        'GridColumn28
        '
        Me.GridColumn28.Caption = "İş Emri Tipi"
        Me.GridColumn28.ColumnEdit = Me.secIsTipNo
        Me.GridColumn28.FieldName = "URTISTIPNO"
        Me.GridColumn28.Name = "GridColumn28"
        Me.GridColumn28.Visible = True
        Me.GridColumn28.VisibleIndex = 5
        '
        'secIsTipNo
        '
        Me.secIsTipNo.AutoHeight = False
        Me.secIsTipNo.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secIsTipNo.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("URTFTNO", "İş Emri Tip No", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("URTFTKOD", "İş Emri Tipi")})
        Me.secIsTipNo.Name = "secIsTipNo"
        Me.secIsTipNo.NullText = ""
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "İş Emri Id"
        Me.GridColumn21.FieldName = "URTISHARFISID"
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.Visible = True
        Me.GridColumn21.VisibleIndex = 6
        Me.GridColumn21.Width = 87
        '
        'GridColumn23
        '
        Me.GridColumn23.Caption = "İş Emri Tarihi"
        Me.GridColumn23.DisplayFormat.FormatString = "d"
        Me.GridColumn23.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn23.FieldName = "URTISTAR"
        Me.GridColumn23.GroupFormat.FormatString = "d"
        Me.GridColumn23.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.Visible = True
        Me.GridColumn23.VisibleIndex = 7
        Me.GridColumn23.Width = 87
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "Hareket Id"
        Me.GridColumn17.FieldName = "URTISHARID"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.Width = 86
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "Operasyon Id"
        Me.GridColumn22.FieldName = "URTISHAROPRID"
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.Visible = True
        Me.GridColumn22.VisibleIndex = 8
        Me.GridColumn22.Width = 43
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Reçete Kodu"
        Me.GridColumn1.FieldName = "URTISHARRECKOD"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 9
        Me.GridColumn1.Width = 28
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Üst Reçete Kodu"
        Me.GridColumn2.FieldName = "URTISHARUSTRECKOD"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 10
        Me.GridColumn2.Width = 28
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Operasyon Takip No"
        Me.GridColumn3.FieldName = "URTISHAROPRTAKIPNO"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 11
        Me.GridColumn3.Width = 28
        '
        'GridColumn25
        '
        Me.GridColumn25.Caption = "İş Emri No"
        Me.GridColumn25.FieldName = "URTISHARISEMRNO"
        Me.GridColumn25.Name = "GridColumn25"
        Me.GridColumn25.Visible = True
        Me.GridColumn25.VisibleIndex = 12
        Me.GridColumn25.Width = 41
        '
        'colOperasyonSiraNo
        '
        Me.colOperasyonSiraNo.Caption = "Operasyon Sıra No"
        Me.colOperasyonSiraNo.DisplayFormat.FormatString = "n0"
        Me.colOperasyonSiraNo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colOperasyonSiraNo.FieldName = "URTISHARSIRANO"
        Me.colOperasyonSiraNo.Name = "colOperasyonSiraNo"
        Me.colOperasyonSiraNo.OptionsColumn.AllowEdit = False
        Me.colOperasyonSiraNo.Visible = True
        Me.colOperasyonSiraNo.VisibleIndex = 13
        Me.colOperasyonSiraNo.Width = 90
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Stok Kodu"
        Me.GridColumn4.FieldName = "URTISHARSTKKOD"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 14
        Me.GridColumn4.Width = 28
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Stok Cinsi"
        Me.GridColumn5.FieldName = "URTISHARSTKCINS"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 15
        Me.GridColumn5.Width = 28
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Birim"
        Me.GridColumn6.FieldName = "URTISHARSTKBRM"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 16
        Me.GridColumn6.Width = 28
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Operasyon"
        Me.GridColumn7.ColumnEdit = Me.lkOperasyon
        Me.GridColumn7.FieldName = "URTISHAROPERASYON"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 17
        Me.GridColumn7.Width = 32
        '
        'lkOperasyon
        '
        Me.lkOperasyon.AutoHeight = False
        Me.lkOperasyon.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lkOperasyon.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("name", "Operasyon"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "Opr. Kod")})
        Me.lkOperasyon.Name = "lkOperasyon"
        Me.lkOperasyon.NullText = ""
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Sonraki Operasyon"
        Me.GridColumn8.ColumnEdit = Me.lkSonrakiOperasyon
        Me.GridColumn8.FieldName = "URTISHARSONRAKIOPR"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 18
        Me.GridColumn8.Width = 21
        '
        'lkSonrakiOperasyon
        '
        Me.lkSonrakiOperasyon.AutoHeight = False
        Me.lkSonrakiOperasyon.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lkSonrakiOperasyon.Name = "lkSonrakiOperasyon"
        Me.lkSonrakiOperasyon.NullText = ""
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Depo Kodu"
        Me.GridColumn9.FieldName = "URTISHARDEPOKOD"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 19
        Me.GridColumn9.Width = 65
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Miktar"
        Me.GridColumn10.DisplayFormat.FormatString = "n2"
        Me.GridColumn10.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn10.FieldName = "URTISHARMIKTAR"
        Me.GridColumn10.GroupFormat.FormatString = "n2"
        Me.GridColumn10.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 20
        Me.GridColumn10.Width = 20
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "Kalan Miktar"
        Me.GridColumn16.DisplayFormat.FormatString = "n2"
        Me.GridColumn16.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn16.FieldName = "URTISHARKALMIKTAR"
        Me.GridColumn16.GroupFormat.FormatString = "n2"
        Me.GridColumn16.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 21
        Me.GridColumn16.Width = 20
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Başlangıç Tarihi"
        Me.GridColumn11.DisplayFormat.FormatString = "g"
        Me.GridColumn11.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn11.FieldName = "URTISHARBASTAR"
        Me.GridColumn11.GroupFormat.FormatString = "g"
        Me.GridColumn11.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 24
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Bitiş Tarihi"
        Me.GridColumn12.DisplayFormat.FormatString = "g"
        Me.GridColumn12.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn12.FieldName = "URTISHARBITTAR"
        Me.GridColumn12.GroupFormat.FormatString = "g"
        Me.GridColumn12.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 25
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "Tamamlama Süresi"
        Me.GridColumn13.FieldName = "URTISHARSURE"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 26
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "İstasyon"
        Me.GridColumn14.FieldName = "URTISHARISTASYON"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 22
        Me.GridColumn14.Width = 20
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "Açıklama"
        Me.GridColumn15.FieldName = "URTISHARACIKLAMA"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 23
        Me.GridColumn15.Width = 175
        '
        'GridColumn24
        '
        Me.GridColumn24.Caption = "Durum"
        Me.GridColumn24.ColumnEdit = Me.secDurum
        Me.GridColumn24.FieldName = "DURUM"
        Me.GridColumn24.Name = "GridColumn24"
        Me.GridColumn24.Visible = True
        Me.GridColumn24.VisibleIndex = 2
        Me.GridColumn24.Width = 66
        '
        'secDurum
        '
        Me.secDurum.AutoHeight = False
        Me.secDurum.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secDurum.Name = "secDurum"
        Me.secDurum.NullText = ""
        '
        'GridColumn29
        '
        Me.GridColumn29.Caption = "Operatör"
        Me.GridColumn29.ColumnEdit = Me.RepositoryItemCheckedComboBoxEdit1
        Me.GridColumn29.FieldName = "URTISHAROPERATORKOD"
        Me.GridColumn29.Name = "GridColumn29"
        Me.GridColumn29.Visible = True
        Me.GridColumn29.VisibleIndex = 27
        '
        'RepositoryItemCheckedComboBoxEdit1
        '
        Me.RepositoryItemCheckedComboBoxEdit1.AutoHeight = False
        Me.RepositoryItemCheckedComboBoxEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCheckedComboBoxEdit1.Name = "RepositoryItemCheckedComboBoxEdit1"
        '
        'GridColumn30
        '
        Me.GridColumn30.Caption = "Son Yazdırma Tarihi"
        Me.GridColumn30.DisplayFormat.FormatString = "g"
        Me.GridColumn30.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn30.FieldName = "SONYAZTAR"
        Me.GridColumn30.GroupFormat.FormatString = "g"
        Me.GridColumn30.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn30.Name = "GridColumn30"
        Me.GridColumn30.Visible = True
        Me.GridColumn30.VisibleIndex = 28
        '
        'lkOperator
        '
        Me.lkOperator.AutoHeight = False
        Me.lkOperator.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lkOperator.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("MAKOPROPRKOD", "Operatör Kod", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("OPRADISOYADI", "Opr. Ad Soyad")})
        Me.lkOperator.Name = "lkOperator"
        Me.lkOperator.NullText = ""
        '
        'userIsEmriHarList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridControl1)
        Me.Name = "userIsEmriHarList"
        Me.Size = New System.Drawing.Size(1115, 631)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewIsEmirleri, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secYazdirildi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secIsTipNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lkOperasyon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lkSonrakiOperasyon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secDurum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckedComboBoxEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lkOperator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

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
    Friend WithEvents GridColumn20 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn19 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn18 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lkOperasyon As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents lkSonrakiOperasyon As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridColumn21 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn22 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn23 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn24 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn25 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOperasyonSiraNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn26 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secYazdirildi As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents GridColumn27 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secDurum As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridColumn28 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secIsTipNo As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents lkOperator As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Public WithEvents GridColumn29 As DevExpress.XtraGrid.Columns.GridColumn
    Public WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Public WithEvents GridViewIsEmirleri As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCheckedComboBoxEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
    Friend WithEvents GridColumn30 As DevExpress.XtraGrid.Columns.GridColumn
End Class
