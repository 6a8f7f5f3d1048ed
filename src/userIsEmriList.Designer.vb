<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class userIsEmriList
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
        Me.GridViewIsEmriList = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colURTISID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTISTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTISNO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTISACIKLAMA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTISOZKOD1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTISOZKOD2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTISOZKOD3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTISILKKULKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secKullanici = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colURTISSONKULKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTISILKTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTISSONTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewIsEmriList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secKullanici, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridViewIsEmriList
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secKullanici})
        Me.GridControl1.Size = New System.Drawing.Size(1233, 537)
        Me.GridControl1.TabIndex = 1
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewIsEmriList})
        '
        'GridViewIsEmriList
        '
        Me.GridViewIsEmriList.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridViewIsEmriList.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridViewIsEmriList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colURTISID, Me.colURTISTAR, Me.colURTISNO, Me.colURTISACIKLAMA, Me.colURTISOZKOD1, Me.colURTISOZKOD2, Me.colURTISOZKOD3, Me.colURTISILKKULKOD, Me.colURTISSONKULKOD, Me.colURTISILKTAR, Me.colURTISSONTAR, Me.GridColumn1})
        Me.GridViewIsEmriList.GridControl = Me.GridControl1
        Me.GridViewIsEmriList.IndicatorWidth = 40
        Me.GridViewIsEmriList.Name = "GridViewIsEmriList"
        Me.GridViewIsEmriList.OptionsBehavior.Editable = False
        Me.GridViewIsEmriList.OptionsView.ColumnAutoWidth = False
        Me.GridViewIsEmriList.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewIsEmriList.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewIsEmriList.OptionsView.ShowAutoFilterRow = True
        Me.GridViewIsEmriList.OptionsView.ShowFooter = True
        Me.GridViewIsEmriList.OptionsView.ShowGroupPanel = False
        '
        'colURTISID
        '
        Me.colURTISID.Caption = "Kayıt No"
        Me.colURTISID.FieldName = "URTISID"
        Me.colURTISID.Name = "colURTISID"
        Me.colURTISID.Visible = True
        Me.colURTISID.VisibleIndex = 0
        '
        'colURTISTAR
        '
        Me.colURTISTAR.Caption = "İş Emri Tarihi"
        Me.colURTISTAR.FieldName = "URTISTAR"
        Me.colURTISTAR.Name = "colURTISTAR"
        Me.colURTISTAR.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "URTISTAR", "{0}")})
        Me.colURTISTAR.Visible = True
        Me.colURTISTAR.VisibleIndex = 1
        Me.colURTISTAR.Width = 92
        '
        'colURTISNO
        '
        Me.colURTISNO.Caption = "İş Emri No"
        Me.colURTISNO.FieldName = "URTISNO"
        Me.colURTISNO.Name = "colURTISNO"
        Me.colURTISNO.Visible = True
        Me.colURTISNO.VisibleIndex = 2
        Me.colURTISNO.Width = 91
        '
        'colURTISACIKLAMA
        '
        Me.colURTISACIKLAMA.Caption = "Açıklama"
        Me.colURTISACIKLAMA.FieldName = "URTISACIKLAMA"
        Me.colURTISACIKLAMA.Name = "colURTISACIKLAMA"
        Me.colURTISACIKLAMA.Visible = True
        Me.colURTISACIKLAMA.VisibleIndex = 4
        Me.colURTISACIKLAMA.Width = 252
        '
        'colURTISOZKOD1
        '
        Me.colURTISOZKOD1.Caption = "Özel Kod 1"
        Me.colURTISOZKOD1.FieldName = "URTISOZKOD1"
        Me.colURTISOZKOD1.Name = "colURTISOZKOD1"
        Me.colURTISOZKOD1.Visible = True
        Me.colURTISOZKOD1.VisibleIndex = 5
        '
        'colURTISOZKOD2
        '
        Me.colURTISOZKOD2.Caption = "Özel Kod 2"
        Me.colURTISOZKOD2.FieldName = "URTISOZKOD2"
        Me.colURTISOZKOD2.Name = "colURTISOZKOD2"
        Me.colURTISOZKOD2.Visible = True
        Me.colURTISOZKOD2.VisibleIndex = 6
        '
        'colURTISOZKOD3
        '
        Me.colURTISOZKOD3.Caption = "Özel Kod 3"
        Me.colURTISOZKOD3.FieldName = "URTISOZKOD3"
        Me.colURTISOZKOD3.Name = "colURTISOZKOD3"
        Me.colURTISOZKOD3.Visible = True
        Me.colURTISOZKOD3.VisibleIndex = 7
        '
        'colURTISILKKULKOD
        '
        Me.colURTISILKKULKOD.AppearanceHeader.BackColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.DisabledText
        Me.colURTISILKKULKOD.AppearanceHeader.Options.UseBackColor = True
        Me.colURTISILKKULKOD.Caption = "Ekleyen"
        Me.colURTISILKKULKOD.ColumnEdit = Me.secKullanici
        Me.colURTISILKKULKOD.FieldName = "URTISILKKULKOD"
        Me.colURTISILKKULKOD.Name = "colURTISILKKULKOD"
        Me.colURTISILKKULKOD.Visible = True
        Me.colURTISILKKULKOD.VisibleIndex = 8
        '
        'secKullanici
        '
        Me.secKullanici.AutoHeight = False
        Me.secKullanici.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secKullanici.Name = "secKullanici"
        '
        'colURTISSONKULKOD
        '
        Me.colURTISSONKULKOD.AppearanceHeader.BackColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.DisabledText
        Me.colURTISSONKULKOD.AppearanceHeader.Options.UseBackColor = True
        Me.colURTISSONKULKOD.Caption = "Güncelleyen"
        Me.colURTISSONKULKOD.ColumnEdit = Me.secKullanici
        Me.colURTISSONKULKOD.FieldName = "URTISSONKULKOD"
        Me.colURTISSONKULKOD.Name = "colURTISSONKULKOD"
        Me.colURTISSONKULKOD.Visible = True
        Me.colURTISSONKULKOD.VisibleIndex = 9
        '
        'colURTISILKTAR
        '
        Me.colURTISILKTAR.AppearanceHeader.BackColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.DisabledText
        Me.colURTISILKTAR.AppearanceHeader.Options.UseBackColor = True
        Me.colURTISILKTAR.Caption = "Ekleme Tarihi"
        Me.colURTISILKTAR.FieldName = "URTISILKTAR"
        Me.colURTISILKTAR.Name = "colURTISILKTAR"
        Me.colURTISILKTAR.Visible = True
        Me.colURTISILKTAR.VisibleIndex = 10
        '
        'colURTISSONTAR
        '
        Me.colURTISSONTAR.AppearanceHeader.BackColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.DisabledText
        Me.colURTISSONTAR.AppearanceHeader.Options.UseBackColor = True
        Me.colURTISSONTAR.Caption = "Güncelleme Tarihi"
        Me.colURTISSONTAR.FieldName = "URTISSONTAR"
        Me.colURTISSONTAR.Name = "colURTISSONTAR"
        Me.colURTISSONTAR.Visible = True
        Me.colURTISSONTAR.VisibleIndex = 11
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Fiş Tipi"
        Me.GridColumn1.FieldName = "URTISTIPNO"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 3
        '
        'userIsEmriList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridControl1)
        Me.Name = "userIsEmriList"
        Me.Size = New System.Drawing.Size(1233, 537)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewIsEmriList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secKullanici, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents colURTISID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTISTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTISNO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTISACIKLAMA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTISOZKOD1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTISOZKOD2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTISOZKOD3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTISILKKULKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTISSONKULKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTISILKTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTISSONTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Public WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Public WithEvents GridViewIsEmriList As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents secKullanici As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit

End Class
