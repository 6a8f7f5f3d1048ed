<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class userUretimEmirList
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
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewUretimEmri = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colURTEMRID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTEMRTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTEMRTIP = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secEmirTipi = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colURTEMRNO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTEMRSIPTAKIPNO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTEMRACIKLAMA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTEMRRECKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTEMRMIKTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTEMROZKOD1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTEMROZKOD2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTEMROZKOD3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTEMRIPTALFLAG = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTEMRHAMDEPO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTEMRHAMKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTEMRMAMCINS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTEMRMAMBRM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secKullanici = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secUretimEmriDurum = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewBilesenler = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colURTEMRHARSTKKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTEMRHARSTKCINS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTEMRHARSTKBRM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTEMRHARMIKTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTEMRHARMIKTAR2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTEMRHARMIKTAR3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTEMRHAREN = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTEMRHARBOY = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTEMRHARKALINLIK = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTEMRHAROPERASYON = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTEMRHARACIKLAMA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTEMRHARKALITE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTEMRHARURUNGRUP = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTEMRHARUSTKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTEMRHARRECKEY = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTEMRHARRECPARENT = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel1.SuspendLayout()
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel2.SuspendLayout()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewUretimEmri, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secEmirTipi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secKullanici, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secUretimEmriDurum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewBilesenler, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Horizontal = False
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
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
        Me.SplitContainerControl1.Size = New System.Drawing.Size(988, 670)
        Me.SplitContainerControl1.SplitterPosition = 386
        Me.SplitContainerControl1.TabIndex = 1
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.GridControl1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(988, 386)
        Me.GroupControl1.TabIndex = 1
        Me.GroupControl1.Text = "Üretim Emir Fişi"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(2, 22)
        Me.GridControl1.MainView = Me.GridViewUretimEmri
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secEmirTipi, Me.secKullanici, Me.secUretimEmriDurum})
        Me.GridControl1.Size = New System.Drawing.Size(984, 362)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewUretimEmri})
        '
        'GridViewUretimEmri
        '
        Me.GridViewUretimEmri.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridViewUretimEmri.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridViewUretimEmri.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colURTEMRID, Me.colURTEMRTAR, Me.colURTEMRTIP, Me.colURTEMRNO, Me.colURTEMRSIPTAKIPNO, Me.colURTEMRACIKLAMA, Me.colURTEMRRECKOD, Me.colURTEMRMIKTAR, Me.colURTEMROZKOD1, Me.colURTEMROZKOD2, Me.colURTEMROZKOD3, Me.colURTEMRIPTALFLAG, Me.colURTEMRHAMDEPO, Me.colURTEMRHAMKOD, Me.colURTEMRMAMCINS, Me.colURTEMRMAMBRM, Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6})
        Me.GridViewUretimEmri.GridControl = Me.GridControl1
        Me.GridViewUretimEmri.Name = "GridViewUretimEmri"
        Me.GridViewUretimEmri.OptionsBehavior.Editable = False
        Me.GridViewUretimEmri.OptionsView.ColumnAutoWidth = False
        Me.GridViewUretimEmri.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewUretimEmri.OptionsView.ShowFooter = True
        Me.GridViewUretimEmri.OptionsView.ShowGroupPanel = False
        Me.GridViewUretimEmri.OptionsView.ShowIndicator = False
        '
        'colURTEMRID
        '
        Me.colURTEMRID.Caption = "Kayıt No"
        Me.colURTEMRID.FieldName = "URTEMRID"
        Me.colURTEMRID.Name = "colURTEMRID"
        Me.colURTEMRID.Visible = True
        Me.colURTEMRID.VisibleIndex = 0
        '
        'colURTEMRTAR
        '
        Me.colURTEMRTAR.Caption = "Emir Tarihi"
        Me.colURTEMRTAR.FieldName = "URTEMRTAR"
        Me.colURTEMRTAR.Name = "colURTEMRTAR"
        Me.colURTEMRTAR.Visible = True
        Me.colURTEMRTAR.VisibleIndex = 1
        '
        'colURTEMRTIP
        '
        Me.colURTEMRTIP.Caption = "Emir Tipi"
        Me.colURTEMRTIP.ColumnEdit = Me.secEmirTipi
        Me.colURTEMRTIP.FieldName = "URTEMRTIP"
        Me.colURTEMRTIP.Name = "colURTEMRTIP"
        Me.colURTEMRTIP.Visible = True
        Me.colURTEMRTIP.VisibleIndex = 2
        '
        'secEmirTipi
        '
        Me.secEmirTipi.AutoHeight = False
        Me.secEmirTipi.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secEmirTipi.Name = "secEmirTipi"
        '
        'colURTEMRNO
        '
        Me.colURTEMRNO.Caption = "Üretim Emri No"
        Me.colURTEMRNO.FieldName = "URTEMRNO"
        Me.colURTEMRNO.Name = "colURTEMRNO"
        Me.colURTEMRNO.Visible = True
        Me.colURTEMRNO.VisibleIndex = 3
        '
        'colURTEMRSIPTAKIPNO
        '
        Me.colURTEMRSIPTAKIPNO.Caption = "Sipariş Takip No"
        Me.colURTEMRSIPTAKIPNO.FieldName = "URTEMRSIPTAKIPNO"
        Me.colURTEMRSIPTAKIPNO.Name = "colURTEMRSIPTAKIPNO"
        Me.colURTEMRSIPTAKIPNO.Visible = True
        Me.colURTEMRSIPTAKIPNO.VisibleIndex = 4
        '
        'colURTEMRACIKLAMA
        '
        Me.colURTEMRACIKLAMA.Caption = "Reçete Açıklama"
        Me.colURTEMRACIKLAMA.FieldName = "URTEMRACIKLAMA"
        Me.colURTEMRACIKLAMA.Name = "colURTEMRACIKLAMA"
        Me.colURTEMRACIKLAMA.Visible = True
        Me.colURTEMRACIKLAMA.VisibleIndex = 5
        '
        'colURTEMRRECKOD
        '
        Me.colURTEMRRECKOD.Caption = "Reçete Kodu"
        Me.colURTEMRRECKOD.FieldName = "URTEMRRECKOD"
        Me.colURTEMRRECKOD.Name = "colURTEMRRECKOD"
        Me.colURTEMRRECKOD.Visible = True
        Me.colURTEMRRECKOD.VisibleIndex = 6
        '
        'colURTEMRMIKTAR
        '
        Me.colURTEMRMIKTAR.Caption = "Emir Miktarı"
        Me.colURTEMRMIKTAR.DisplayFormat.FormatString = "n2"
        Me.colURTEMRMIKTAR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colURTEMRMIKTAR.FieldName = "URTEMRMIKTAR"
        Me.colURTEMRMIKTAR.Name = "colURTEMRMIKTAR"
        Me.colURTEMRMIKTAR.Visible = True
        Me.colURTEMRMIKTAR.VisibleIndex = 7
        '
        'colURTEMROZKOD1
        '
        Me.colURTEMROZKOD1.Caption = "Özel Kod 1"
        Me.colURTEMROZKOD1.FieldName = "URTEMROZKOD1"
        Me.colURTEMROZKOD1.Name = "colURTEMROZKOD1"
        Me.colURTEMROZKOD1.Visible = True
        Me.colURTEMROZKOD1.VisibleIndex = 8
        '
        'colURTEMROZKOD2
        '
        Me.colURTEMROZKOD2.Caption = "Özel Kod 2"
        Me.colURTEMROZKOD2.FieldName = "URTEMROZKOD2"
        Me.colURTEMROZKOD2.Name = "colURTEMROZKOD2"
        Me.colURTEMROZKOD2.Visible = True
        Me.colURTEMROZKOD2.VisibleIndex = 9
        '
        'colURTEMROZKOD3
        '
        Me.colURTEMROZKOD3.Caption = "Özel Kod 3"
        Me.colURTEMROZKOD3.FieldName = "URTEMROZKOD3"
        Me.colURTEMROZKOD3.Name = "colURTEMROZKOD3"
        Me.colURTEMROZKOD3.Visible = True
        Me.colURTEMROZKOD3.VisibleIndex = 10
        '
        'colURTEMRIPTALFLAG
        '
        Me.colURTEMRIPTALFLAG.FieldName = "URTEMRIPTALFLAG"
        Me.colURTEMRIPTALFLAG.Name = "colURTEMRIPTALFLAG"
        Me.colURTEMRIPTALFLAG.OptionsColumn.ShowInCustomizationForm = False
        '
        'colURTEMRHAMDEPO
        '
        Me.colURTEMRHAMDEPO.Caption = "Mamül Depo"
        Me.colURTEMRHAMDEPO.FieldName = "URTEMRMAMDEPO"
        Me.colURTEMRHAMDEPO.Name = "colURTEMRHAMDEPO"
        Me.colURTEMRHAMDEPO.Visible = True
        Me.colURTEMRHAMDEPO.VisibleIndex = 11
        Me.colURTEMRHAMDEPO.Width = 82
        '
        'colURTEMRHAMKOD
        '
        Me.colURTEMRHAMKOD.Caption = "Mamül Kodu"
        Me.colURTEMRHAMKOD.FieldName = "URTEMRMAMKOD"
        Me.colURTEMRHAMKOD.Name = "colURTEMRHAMKOD"
        Me.colURTEMRHAMKOD.Visible = True
        Me.colURTEMRHAMKOD.VisibleIndex = 12
        Me.colURTEMRHAMKOD.Width = 126
        '
        'colURTEMRMAMCINS
        '
        Me.colURTEMRMAMCINS.Caption = "Mamül Cinsi"
        Me.colURTEMRMAMCINS.FieldName = "URTEMRMAMCINS"
        Me.colURTEMRMAMCINS.Name = "colURTEMRMAMCINS"
        Me.colURTEMRMAMCINS.Visible = True
        Me.colURTEMRMAMCINS.VisibleIndex = 13
        Me.colURTEMRMAMCINS.Width = 186
        '
        'colURTEMRMAMBRM
        '
        Me.colURTEMRMAMBRM.Caption = "Birim"
        Me.colURTEMRMAMBRM.FieldName = "URTEMRMAMBRM"
        Me.colURTEMRMAMBRM.Name = "colURTEMRMAMBRM"
        Me.colURTEMRMAMBRM.Visible = True
        Me.colURTEMRMAMBRM.VisibleIndex = 14
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Ekleyen"
        Me.GridColumn1.ColumnEdit = Me.secKullanici
        Me.GridColumn1.FieldName = "EKLEYEN"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 15
        '
        'secKullanici
        '
        Me.secKullanici.AutoHeight = False
        Me.secKullanici.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secKullanici.Name = "secKullanici"
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Ekleme Tarihi"
        Me.GridColumn2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn2.FieldName = "EKLEMETARIHI"
        Me.GridColumn2.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 16
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Güncelleyen"
        Me.GridColumn3.ColumnEdit = Me.secKullanici
        Me.GridColumn3.FieldName = "GUNCELLEYEN"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 17
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Güncelleme Tarihi"
        Me.GridColumn4.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn4.FieldName = "GUNCELLEMETARIHI"
        Me.GridColumn4.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 18
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Kalan Açık İş Emri Sayısı"
        Me.GridColumn5.DisplayFormat.FormatString = "n0"
        Me.GridColumn5.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn5.FieldName = "KALANISEMRISAYISI"
        Me.GridColumn5.GroupFormat.FormatString = "n0"
        Me.GridColumn5.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 19
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Üretim Emri Durum"
        Me.GridColumn6.ColumnEdit = Me.secUretimEmriDurum
        Me.GridColumn6.FieldName = "URETIMEMRIDURUM"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 20
        '
        'secUretimEmriDurum
        '
        Me.secUretimEmriDurum.AutoHeight = False
        Me.secUretimEmriDurum.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secUretimEmriDurum.Name = "secUretimEmriDurum"
        Me.secUretimEmriDurum.NullText = ""
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.GridControl2)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl2.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(988, 272)
        Me.GroupControl2.TabIndex = 1
        Me.GroupControl2.Text = "Üretim Emir Hareketleri"
        '
        'GridControl2
        '
        Me.GridControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl2.Location = New System.Drawing.Point(2, 22)
        Me.GridControl2.MainView = Me.GridViewBilesenler
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.Size = New System.Drawing.Size(984, 248)
        Me.GridControl2.TabIndex = 0
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewBilesenler})
        '
        'GridViewBilesenler
        '
        Me.GridViewBilesenler.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colURTEMRHARSTKKOD, Me.colURTEMRHARSTKCINS, Me.colURTEMRHARSTKBRM, Me.colURTEMRHARMIKTAR, Me.colURTEMRHARMIKTAR2, Me.colURTEMRHARMIKTAR3, Me.colURTEMRHAREN, Me.colURTEMRHARBOY, Me.colURTEMRHARKALINLIK, Me.colURTEMRHAROPERASYON, Me.colURTEMRHARACIKLAMA, Me.colURTEMRHARKALITE, Me.colURTEMRHARURUNGRUP, Me.colURTEMRHARUSTKOD, Me.colURTEMRHARRECKEY, Me.colURTEMRHARRECPARENT})
        Me.GridViewBilesenler.GridControl = Me.GridControl2
        Me.GridViewBilesenler.Name = "GridViewBilesenler"
        Me.GridViewBilesenler.OptionsBehavior.Editable = False
        Me.GridViewBilesenler.OptionsView.ShowGroupPanel = False
        '
        'colURTEMRHARSTKKOD
        '
        Me.colURTEMRHARSTKKOD.Caption = "Ürün Kodu"
        Me.colURTEMRHARSTKKOD.FieldName = "URTEMRHARSTKKOD"
        Me.colURTEMRHARSTKKOD.Name = "colURTEMRHARSTKKOD"
        Me.colURTEMRHARSTKKOD.Visible = True
        Me.colURTEMRHARSTKKOD.VisibleIndex = 0
        Me.colURTEMRHARSTKKOD.Width = 60
        '
        'colURTEMRHARSTKCINS
        '
        Me.colURTEMRHARSTKCINS.Caption = "Ürün Cinsi"
        Me.colURTEMRHARSTKCINS.FieldName = "URTEMRHARSTKCINS"
        Me.colURTEMRHARSTKCINS.Name = "colURTEMRHARSTKCINS"
        Me.colURTEMRHARSTKCINS.Visible = True
        Me.colURTEMRHARSTKCINS.VisibleIndex = 1
        Me.colURTEMRHARSTKCINS.Width = 60
        '
        'colURTEMRHARSTKBRM
        '
        Me.colURTEMRHARSTKBRM.Caption = "Birim"
        Me.colURTEMRHARSTKBRM.FieldName = "URTEMRHARSTKBRM"
        Me.colURTEMRHARSTKBRM.Name = "colURTEMRHARSTKBRM"
        Me.colURTEMRHARSTKBRM.Visible = True
        Me.colURTEMRHARSTKBRM.VisibleIndex = 2
        Me.colURTEMRHARSTKBRM.Width = 60
        '
        'colURTEMRHARMIKTAR
        '
        Me.colURTEMRHARMIKTAR.Caption = "Miktar"
        Me.colURTEMRHARMIKTAR.DisplayFormat.FormatString = "n3"
        Me.colURTEMRHARMIKTAR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colURTEMRHARMIKTAR.FieldName = "URTEMRHARMIKTAR"
        Me.colURTEMRHARMIKTAR.Name = "colURTEMRHARMIKTAR"
        Me.colURTEMRHARMIKTAR.Visible = True
        Me.colURTEMRHARMIKTAR.VisibleIndex = 3
        Me.colURTEMRHARMIKTAR.Width = 60
        '
        'colURTEMRHARMIKTAR2
        '
        Me.colURTEMRHARMIKTAR2.Caption = "Miktar 2"
        Me.colURTEMRHARMIKTAR2.DisplayFormat.FormatString = "n3"
        Me.colURTEMRHARMIKTAR2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colURTEMRHARMIKTAR2.FieldName = "URTEMRHARMIKTAR2"
        Me.colURTEMRHARMIKTAR2.Name = "colURTEMRHARMIKTAR2"
        Me.colURTEMRHARMIKTAR2.Visible = True
        Me.colURTEMRHARMIKTAR2.VisibleIndex = 4
        Me.colURTEMRHARMIKTAR2.Width = 60
        '
        'colURTEMRHARMIKTAR3
        '
        Me.colURTEMRHARMIKTAR3.Caption = "Miktar 3"
        Me.colURTEMRHARMIKTAR3.DisplayFormat.FormatString = "n3"
        Me.colURTEMRHARMIKTAR3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colURTEMRHARMIKTAR3.FieldName = "URTEMRHARMIKTAR3"
        Me.colURTEMRHARMIKTAR3.Name = "colURTEMRHARMIKTAR3"
        Me.colURTEMRHARMIKTAR3.Visible = True
        Me.colURTEMRHARMIKTAR3.VisibleIndex = 5
        Me.colURTEMRHARMIKTAR3.Width = 60
        '
        'colURTEMRHAREN
        '
        Me.colURTEMRHAREN.Caption = "En"
        Me.colURTEMRHAREN.DisplayFormat.FormatString = "n3"
        Me.colURTEMRHAREN.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colURTEMRHAREN.FieldName = "URTEMRHAREN"
        Me.colURTEMRHAREN.Name = "colURTEMRHAREN"
        Me.colURTEMRHAREN.Visible = True
        Me.colURTEMRHAREN.VisibleIndex = 6
        Me.colURTEMRHAREN.Width = 57
        '
        'colURTEMRHARBOY
        '
        Me.colURTEMRHARBOY.Caption = "Boy"
        Me.colURTEMRHARBOY.DisplayFormat.FormatString = "n3"
        Me.colURTEMRHARBOY.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colURTEMRHARBOY.FieldName = "URTEMRHARBOY"
        Me.colURTEMRHARBOY.Name = "colURTEMRHARBOY"
        Me.colURTEMRHARBOY.Visible = True
        Me.colURTEMRHARBOY.VisibleIndex = 7
        Me.colURTEMRHARBOY.Width = 60
        '
        'colURTEMRHARKALINLIK
        '
        Me.colURTEMRHARKALINLIK.Caption = "Kalınlık"
        Me.colURTEMRHARKALINLIK.DisplayFormat.FormatString = "n3"
        Me.colURTEMRHARKALINLIK.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colURTEMRHARKALINLIK.FieldName = "URTEMRHARKALINLIK"
        Me.colURTEMRHARKALINLIK.Name = "colURTEMRHARKALINLIK"
        Me.colURTEMRHARKALINLIK.Visible = True
        Me.colURTEMRHARKALINLIK.VisibleIndex = 8
        Me.colURTEMRHARKALINLIK.Width = 60
        '
        'colURTEMRHAROPERASYON
        '
        Me.colURTEMRHAROPERASYON.Caption = "Operasyon"
        Me.colURTEMRHAROPERASYON.FieldName = "URTEMRHAROPERASYON"
        Me.colURTEMRHAROPERASYON.Name = "colURTEMRHAROPERASYON"
        Me.colURTEMRHAROPERASYON.Visible = True
        Me.colURTEMRHAROPERASYON.VisibleIndex = 9
        Me.colURTEMRHAROPERASYON.Width = 60
        '
        'colURTEMRHARACIKLAMA
        '
        Me.colURTEMRHARACIKLAMA.Caption = "Açıklama"
        Me.colURTEMRHARACIKLAMA.FieldName = "URTEMRHARACIKLAMA"
        Me.colURTEMRHARACIKLAMA.Name = "colURTEMRHARACIKLAMA"
        Me.colURTEMRHARACIKLAMA.Visible = True
        Me.colURTEMRHARACIKLAMA.VisibleIndex = 10
        Me.colURTEMRHARACIKLAMA.Width = 60
        '
        'colURTEMRHARKALITE
        '
        Me.colURTEMRHARKALITE.Caption = "Kalite"
        Me.colURTEMRHARKALITE.FieldName = "URTEMRHARKALITE"
        Me.colURTEMRHARKALITE.Name = "colURTEMRHARKALITE"
        Me.colURTEMRHARKALITE.Visible = True
        Me.colURTEMRHARKALITE.VisibleIndex = 11
        Me.colURTEMRHARKALITE.Width = 60
        '
        'colURTEMRHARURUNGRUP
        '
        Me.colURTEMRHARURUNGRUP.Caption = "Ürün Grubu"
        Me.colURTEMRHARURUNGRUP.FieldName = "URTEMRHARURUNGRUP"
        Me.colURTEMRHARURUNGRUP.Name = "colURTEMRHARURUNGRUP"
        Me.colURTEMRHARURUNGRUP.Visible = True
        Me.colURTEMRHARURUNGRUP.VisibleIndex = 12
        Me.colURTEMRHARURUNGRUP.Width = 60
        '
        'colURTEMRHARUSTKOD
        '
        Me.colURTEMRHARUSTKOD.Caption = "Üst Kod"
        Me.colURTEMRHARUSTKOD.FieldName = "URTEMRHARUSTKOD"
        Me.colURTEMRHARUSTKOD.Name = "colURTEMRHARUSTKOD"
        Me.colURTEMRHARUSTKOD.Visible = True
        Me.colURTEMRHARUSTKOD.VisibleIndex = 13
        Me.colURTEMRHARUSTKOD.Width = 60
        '
        'colURTEMRHARRECKEY
        '
        Me.colURTEMRHARRECKEY.Caption = "Reçete Kodu"
        Me.colURTEMRHARRECKEY.FieldName = "URTEMRHARRECKEY"
        Me.colURTEMRHARRECKEY.Name = "colURTEMRHARRECKEY"
        Me.colURTEMRHARRECKEY.Visible = True
        Me.colURTEMRHARRECKEY.VisibleIndex = 14
        Me.colURTEMRHARRECKEY.Width = 60
        '
        'colURTEMRHARRECPARENT
        '
        Me.colURTEMRHARRECPARENT.Caption = "Parent ID"
        Me.colURTEMRHARRECPARENT.FieldName = "URTEMRHARRECPARENT"
        Me.colURTEMRHARRECPARENT.Name = "colURTEMRHARRECPARENT"
        Me.colURTEMRHARRECPARENT.Visible = True
        Me.colURTEMRHARRECPARENT.VisibleIndex = 15
        Me.colURTEMRHARRECPARENT.Width = 64
        '
        'userUretimEmirList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Name = "userUretimEmirList"
        Me.Size = New System.Drawing.Size(988, 670)
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewUretimEmri, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secEmirTipi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secKullanici, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secUretimEmriDurum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewBilesenler, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewUretimEmri As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colURTEMRID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTEMRTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTEMRTIP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secEmirTipi As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colURTEMRNO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTEMRSIPTAKIPNO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTEMRACIKLAMA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTEMRRECKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTEMRMIKTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTEMROZKOD1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTEMROZKOD2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTEMROZKOD3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTEMRIPTALFLAG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTEMRHAMDEPO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTEMRHAMKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTEMRMAMCINS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTEMRMAMBRM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewBilesenler As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colURTEMRHARSTKKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTEMRHARSTKCINS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTEMRHARSTKBRM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTEMRHARMIKTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTEMRHARMIKTAR2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTEMRHARMIKTAR3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTEMRHAREN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTEMRHARBOY As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTEMRHARKALINLIK As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTEMRHAROPERASYON As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTEMRHARACIKLAMA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTEMRHARKALITE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTEMRHARURUNGRUP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTEMRHARUSTKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTEMRHARRECKEY As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTEMRHARRECPARENT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secKullanici As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secUretimEmriDurum As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
End Class
