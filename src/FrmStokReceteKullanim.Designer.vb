<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmStokReceteKullanim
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmStokReceteKullanim))
        Dim ButtonImageOptions1 As DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions = New DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions()
        Me.grpStok = New DevExpress.XtraEditors.GroupControl()
        Me.lblStokKod = New DevExpress.XtraEditors.LabelControl()
        Me.lblStokAdi = New DevExpress.XtraEditors.LabelControl()
        Me.txtStokKod = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtStokAdi = New DevExpress.XtraEditors.TextEdit()
        Me.btnAra = New DevExpress.XtraEditors.SimpleButton()
        Me.chkAktif = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSadeceMamul = New DevExpress.XtraEditors.CheckEdit()
        Me.lblOzet = New DevExpress.XtraEditors.LabelControl()
        Me.splitKullanim = New DevExpress.XtraEditors.SplitContainerControl()
        Me.grpReceteler = New DevExpress.XtraEditors.GroupControl()
        Me.GridControlReceteler = New DevExpress.XtraGrid.GridControl()
        Me.GridViewReceteler = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colRecKod = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRecAciklama = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRecTip = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMamulKod = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMamulAdi = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colKullanimTip = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDurum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colStokGrupKod = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colKategori1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colKategori2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colKategori3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colKategori4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colKategori5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colKategori6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colKategori7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colKategori8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colKategori9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colKategori10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grpKullanim = New DevExpress.XtraEditors.GroupControl()
        Me.TreeListKullanim = New DevExpress.XtraTreeList.TreeList()
        Me.colOge = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colBilesenTipi = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.secBilesenTipi = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colStokKod = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colStokAdi = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colBirim = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colMiktar = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colOperasyon = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.secOperasyon = New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit()
        Me.colUstKod = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colEslesen = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.dockAraclar = New DevExpress.XtraBars.StandaloneBarDockControl()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barKullanim = New DevExpress.XtraBars.Bar()
        Me.btnTumunuAc = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTumunuKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDisaVer = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        CType(Me.grpStok, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpStok.SuspendLayout()
        CType(Me.txtStokKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStokAdi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAktif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSadeceMamul.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.splitKullanim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.splitKullanim.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.splitKullanim.Panel1.SuspendLayout()
        CType(Me.splitKullanim.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.splitKullanim.Panel2.SuspendLayout()
        Me.splitKullanim.SuspendLayout()
        CType(Me.grpReceteler, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpReceteler.SuspendLayout()
        CType(Me.GridControlReceteler, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewReceteler, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpKullanim, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpKullanim.SuspendLayout()
        CType(Me.TreeListKullanim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secBilesenTipi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secOperasyon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpStok
        '
        Me.grpStok.CaptionImageOptions.Image = CType(resources.GetObject("grpStok.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.grpStok.Controls.Add(Me.lblStokKod)
        Me.grpStok.Controls.Add(Me.lblStokAdi)
        Me.grpStok.Controls.Add(Me.txtStokKod)
        Me.grpStok.Controls.Add(Me.txtStokAdi)
        Me.grpStok.Controls.Add(Me.btnAra)
        Me.grpStok.Controls.Add(Me.chkAktif)
        Me.grpStok.Controls.Add(Me.chkSadeceMamul)
        Me.grpStok.Controls.Add(Me.lblOzet)
        Me.grpStok.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpStok.Location = New System.Drawing.Point(0, 0)
        Me.grpStok.Name = "grpStok"
        Me.grpStok.Size = New System.Drawing.Size(1400, 120)
        Me.grpStok.TabIndex = 4
        Me.grpStok.Text = "Stok Arama"
        '
        'lblStokKod
        '
        Me.lblStokKod.Location = New System.Drawing.Point(14, 37)
        Me.lblStokKod.Name = "lblStokKod"
        Me.lblStokKod.Size = New System.Drawing.Size(48, 13)
        Me.lblStokKod.TabIndex = 0
        Me.lblStokKod.Text = "Stok Kodu"
        '
        'lblStokAdi
        '
        Me.lblStokAdi.Location = New System.Drawing.Point(298, 37)
        Me.lblStokAdi.Name = "lblStokAdi"
        Me.lblStokAdi.Size = New System.Drawing.Size(39, 13)
        Me.lblStokAdi.TabIndex = 1
        Me.lblStokAdi.Text = "Stok Adı"
        '
        'txtStokKod
        '
        Me.txtStokKod.Location = New System.Drawing.Point(88, 34)
        Me.txtStokKod.Name = "txtStokKod"
        Me.txtStokKod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)})
        Me.txtStokKod.Properties.MaxLength = 40
        Me.txtStokKod.Size = New System.Drawing.Size(190, 22)
        Me.txtStokKod.TabIndex = 0
        '
        'txtStokAdi
        '
        Me.txtStokAdi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStokAdi.Location = New System.Drawing.Point(365, 34)
        Me.txtStokAdi.Name = "txtStokAdi"
        Me.txtStokAdi.Properties.ReadOnly = True
        Me.txtStokAdi.Size = New System.Drawing.Size(858, 22)
        Me.txtStokAdi.TabIndex = 2
        Me.txtStokAdi.TabStop = False
        '
        'btnAra
        '
        Me.btnAra.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAra.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(65, Byte), Integer))
        Me.btnAra.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnAra.Appearance.Options.UseBackColor = True
        Me.btnAra.Appearance.Options.UseForeColor = True
        Me.btnAra.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAra.Location = New System.Drawing.Point(1240, 30)
        Me.btnAra.Name = "btnAra"
        Me.btnAra.Size = New System.Drawing.Size(140, 28)
        Me.btnAra.TabIndex = 1
        Me.btnAra.Text = "Ara"
        '
        'chkAktif
        '
        Me.chkAktif.EditValue = True
        Me.chkAktif.Location = New System.Drawing.Point(14, 67)
        Me.chkAktif.Name = "chkAktif"
        Me.chkAktif.Properties.Caption = "Yalnızca aktif reçeteler"
        Me.chkAktif.Size = New System.Drawing.Size(190, 20)
        Me.chkAktif.TabIndex = 2
        '
        'chkSadeceMamul
        '
        Me.chkSadeceMamul.Location = New System.Drawing.Point(219, 67)
        Me.chkSadeceMamul.Name = "chkSadeceMamul"
        Me.chkSadeceMamul.Properties.Caption = "Sadece mamul reçeteleri"
        Me.chkSadeceMamul.Size = New System.Drawing.Size(195, 20)
        Me.chkSadeceMamul.TabIndex = 3
        '
        'lblOzet
        '
        Me.lblOzet.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblOzet.Appearance.Options.UseFont = True
        Me.lblOzet.Location = New System.Drawing.Point(14, 98)
        Me.lblOzet.Name = "lblOzet"
        Me.lblOzet.Size = New System.Drawing.Size(232, 13)
        Me.lblOzet.TabIndex = 5
        Me.lblOzet.Text = "Stok kodunu girip Ara düğmesine basınız."
        '
        'splitKullanim
        '
        Me.splitKullanim.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splitKullanim.Horizontal = False
        Me.splitKullanim.Location = New System.Drawing.Point(0, 120)
        Me.splitKullanim.Name = "splitKullanim"
        '
        'splitKullanim.Panel1
        '
        Me.splitKullanim.Panel1.Controls.Add(Me.grpReceteler)
        '
        'splitKullanim.Panel2
        '
        Me.splitKullanim.Panel2.Controls.Add(Me.grpKullanim)
        Me.splitKullanim.Size = New System.Drawing.Size(1400, 593)
        Me.splitKullanim.SplitterPosition = 233
        Me.splitKullanim.TabIndex = 3
        '
        'grpReceteler
        '
        Me.grpReceteler.CaptionImageOptions.Image = CType(resources.GetObject("grpReceteler.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.grpReceteler.Controls.Add(Me.GridControlReceteler)
        ButtonImageOptions1.Image = CType(resources.GetObject("ButtonImageOptions1.Image"), System.Drawing.Image)
        Me.grpReceteler.CustomHeaderButtons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraEditors.ButtonsPanelControl.GroupBoxButton("Dışa Ver", True, ButtonImageOptions1, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", -1, True, Nothing, True, False, True, Nothing, -1)})
        Me.grpReceteler.CustomHeaderButtonsLocation = DevExpress.Utils.GroupElementLocation.AfterText
        Me.grpReceteler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpReceteler.Location = New System.Drawing.Point(0, 0)
        Me.grpReceteler.Name = "grpReceteler"
        Me.grpReceteler.Size = New System.Drawing.Size(1400, 233)
        Me.grpReceteler.TabIndex = 0
        Me.grpReceteler.Text = "Stoğun Kullanıldığı Reçeteler"
        '
        'GridControlReceteler
        '
        Me.GridControlReceteler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControlReceteler.Location = New System.Drawing.Point(2, 22)
        Me.GridControlReceteler.MainView = Me.GridViewReceteler
        Me.GridControlReceteler.Name = "GridControlReceteler"
        Me.GridControlReceteler.Size = New System.Drawing.Size(1396, 209)
        Me.GridControlReceteler.TabIndex = 0
        Me.GridControlReceteler.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewReceteler})
        '
        'GridViewReceteler
        '
        Me.GridViewReceteler.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colRecKod, Me.colRecAciklama, Me.colRecTip, Me.colMamulKod, Me.colMamulAdi, Me.colKullanimTip, Me.colDurum, Me.colStokGrupKod, Me.colKategori1, Me.colKategori2, Me.colKategori3, Me.colKategori4, Me.colKategori5, Me.colKategori6, Me.colKategori7, Me.colKategori8, Me.colKategori9, Me.colKategori10})
        Me.GridViewReceteler.GridControl = Me.GridControlReceteler
        Me.GridViewReceteler.Name = "GridViewReceteler"
        Me.GridViewReceteler.OptionsBehavior.Editable = False
        Me.GridViewReceteler.OptionsView.ColumnAutoWidth = False
        Me.GridViewReceteler.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewReceteler.OptionsView.ShowAutoFilterRow = True
        Me.GridViewReceteler.OptionsView.ShowGroupPanel = False
        '
        'colRecKod
        '
        Me.colRecKod.Caption = "Reçete Kodu"
        Me.colRecKod.FieldName = "URTRECKOD"
        Me.colRecKod.Name = "colRecKod"
        Me.colRecKod.OptionsColumn.AllowEdit = False
        Me.colRecKod.Visible = True
        Me.colRecKod.VisibleIndex = 0
        Me.colRecKod.Width = 130
        '
        'colRecAciklama
        '
        Me.colRecAciklama.Caption = "Reçete Açıklaması"
        Me.colRecAciklama.FieldName = "URTRECACIKLAMA"
        Me.colRecAciklama.Name = "colRecAciklama"
        Me.colRecAciklama.OptionsColumn.AllowEdit = False
        Me.colRecAciklama.Visible = True
        Me.colRecAciklama.VisibleIndex = 1
        Me.colRecAciklama.Width = 300
        '
        'colRecTip
        '
        Me.colRecTip.Caption = "Reçete Tipi"
        Me.colRecTip.FieldName = "ReceteTipi"
        Me.colRecTip.Name = "colRecTip"
        Me.colRecTip.OptionsColumn.AllowEdit = False
        Me.colRecTip.Visible = True
        Me.colRecTip.VisibleIndex = 2
        Me.colRecTip.Width = 145
        '
        'colMamulKod
        '
        Me.colMamulKod.Caption = "Mamul Kodu"
        Me.colMamulKod.FieldName = "URTRECMAMKOD"
        Me.colMamulKod.Name = "colMamulKod"
        Me.colMamulKod.OptionsColumn.AllowEdit = False
        Me.colMamulKod.Visible = True
        Me.colMamulKod.VisibleIndex = 3
        Me.colMamulKod.Width = 130
        '
        'colMamulAdi
        '
        Me.colMamulAdi.Caption = "Mamul Adı"
        Me.colMamulAdi.FieldName = "URTRECMAMCINS"
        Me.colMamulAdi.Name = "colMamulAdi"
        Me.colMamulAdi.OptionsColumn.AllowEdit = False
        Me.colMamulAdi.Visible = True
        Me.colMamulAdi.VisibleIndex = 4
        Me.colMamulAdi.Width = 300
        '
        'colKullanimTip
        '
        Me.colKullanimTip.Caption = "Kullanım"
        Me.colKullanimTip.FieldName = "KullanimTipi"
        Me.colKullanimTip.Name = "colKullanimTip"
        Me.colKullanimTip.OptionsColumn.AllowEdit = False
        Me.colKullanimTip.Visible = True
        Me.colKullanimTip.VisibleIndex = 5
        Me.colKullanimTip.Width = 160
        '
        'colDurum
        '
        Me.colDurum.Caption = "Durum"
        Me.colDurum.FieldName = "Durum"
        Me.colDurum.Name = "colDurum"
        Me.colDurum.OptionsColumn.AllowEdit = False
        Me.colDurum.Visible = True
        Me.colDurum.VisibleIndex = 6
        Me.colDurum.Width = 80
        '
        'colStokGrupKod
        '
        Me.colStokGrupKod.Caption = "Stok Grup Kodu"
        Me.colStokGrupKod.FieldName = "STKGRUPKOD"
        Me.colStokGrupKod.Name = "colStokGrupKod"
        Me.colStokGrupKod.OptionsColumn.AllowEdit = False
        Me.colStokGrupKod.Visible = True
        Me.colStokGrupKod.VisibleIndex = 7
        Me.colStokGrupKod.Width = 130
        '
        'colKategori1
        '
        Me.colKategori1.Caption = "Kategori 1"
        Me.colKategori1.FieldName = "KATEGORI1"
        Me.colKategori1.Name = "colKategori1"
        Me.colKategori1.OptionsColumn.AllowEdit = False
        Me.colKategori1.Visible = True
        Me.colKategori1.VisibleIndex = 8
        Me.colKategori1.Width = 170
        '
        'colKategori2
        '
        Me.colKategori2.Caption = "Kategori 2"
        Me.colKategori2.FieldName = "KATEGORI2"
        Me.colKategori2.Name = "colKategori2"
        Me.colKategori2.OptionsColumn.AllowEdit = False
        Me.colKategori2.Visible = True
        Me.colKategori2.VisibleIndex = 9
        Me.colKategori2.Width = 170
        '
        'colKategori3
        '
        Me.colKategori3.Caption = "Kategori 3"
        Me.colKategori3.FieldName = "KATEGORI3"
        Me.colKategori3.Name = "colKategori3"
        Me.colKategori3.OptionsColumn.AllowEdit = False
        Me.colKategori3.Visible = True
        Me.colKategori3.VisibleIndex = 10
        Me.colKategori3.Width = 170
        '
        'colKategori4
        '
        Me.colKategori4.Caption = "Kategori 4"
        Me.colKategori4.FieldName = "KATEGORI4"
        Me.colKategori4.Name = "colKategori4"
        Me.colKategori4.OptionsColumn.AllowEdit = False
        Me.colKategori4.Visible = True
        Me.colKategori4.VisibleIndex = 11
        Me.colKategori4.Width = 170
        '
        'colKategori5
        '
        Me.colKategori5.Caption = "Kategori 5"
        Me.colKategori5.FieldName = "KATEGORI5"
        Me.colKategori5.Name = "colKategori5"
        Me.colKategori5.OptionsColumn.AllowEdit = False
        Me.colKategori5.Visible = True
        Me.colKategori5.VisibleIndex = 12
        Me.colKategori5.Width = 170
        '
        'colKategori6
        '
        Me.colKategori6.Caption = "Kategori 6"
        Me.colKategori6.FieldName = "KATEGORI6"
        Me.colKategori6.Name = "colKategori6"
        Me.colKategori6.OptionsColumn.AllowEdit = False
        Me.colKategori6.Visible = True
        Me.colKategori6.VisibleIndex = 13
        Me.colKategori6.Width = 170
        '
        'colKategori7
        '
        Me.colKategori7.Caption = "Kategori 7"
        Me.colKategori7.FieldName = "KATEGORI7"
        Me.colKategori7.Name = "colKategori7"
        Me.colKategori7.OptionsColumn.AllowEdit = False
        Me.colKategori7.Visible = True
        Me.colKategori7.VisibleIndex = 14
        Me.colKategori7.Width = 170
        '
        'colKategori8
        '
        Me.colKategori8.Caption = "Kategori 8"
        Me.colKategori8.FieldName = "KATEGORI8"
        Me.colKategori8.Name = "colKategori8"
        Me.colKategori8.OptionsColumn.AllowEdit = False
        Me.colKategori8.Visible = True
        Me.colKategori8.VisibleIndex = 15
        Me.colKategori8.Width = 170
        '
        'colKategori9
        '
        Me.colKategori9.Caption = "Kategori 9"
        Me.colKategori9.FieldName = "KATEGORI9"
        Me.colKategori9.Name = "colKategori9"
        Me.colKategori9.OptionsColumn.AllowEdit = False
        Me.colKategori9.Visible = True
        Me.colKategori9.VisibleIndex = 16
        Me.colKategori9.Width = 170
        '
        'colKategori10
        '
        Me.colKategori10.Caption = "Kategori 10"
        Me.colKategori10.FieldName = "KATEGORI10"
        Me.colKategori10.Name = "colKategori10"
        Me.colKategori10.OptionsColumn.AllowEdit = False
        Me.colKategori10.Visible = True
        Me.colKategori10.VisibleIndex = 17
        Me.colKategori10.Width = 170
        '
        'grpKullanim
        '
        Me.grpKullanim.CaptionImageOptions.Image = CType(resources.GetObject("grpKullanim.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.grpKullanim.Controls.Add(Me.TreeListKullanim)
        Me.grpKullanim.Controls.Add(Me.dockAraclar)
        Me.grpKullanim.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpKullanim.Location = New System.Drawing.Point(0, 0)
        Me.grpKullanim.Name = "grpKullanim"
        Me.grpKullanim.Size = New System.Drawing.Size(1400, 348)
        Me.grpKullanim.TabIndex = 0
        Me.grpKullanim.Text = "Seçili Reçetede Kullanım Kırılımı"
        '
        'TreeListKullanim
        '
        Me.TreeListKullanim.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.TreeListKullanim.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.TreeListKullanim.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TreeListKullanim.Appearance.OddRow.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TreeListKullanim.Appearance.OddRow.Options.UseBackColor = True
        Me.TreeListKullanim.ColumnPanelRowHeight = 35
        Me.TreeListKullanim.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.colOge, Me.colBilesenTipi, Me.colStokKod, Me.colStokAdi, Me.colBirim, Me.colMiktar, Me.colOperasyon, Me.colUstKod, Me.colEslesen})
        Me.TreeListKullanim.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeListKullanim.Location = New System.Drawing.Point(2, 48)
        Me.TreeListKullanim.Name = "TreeListKullanim"
        Me.TreeListKullanim.OptionsBehavior.AutoPopulateColumns = False
        Me.TreeListKullanim.OptionsBehavior.Editable = False
        Me.TreeListKullanim.OptionsBehavior.PopulateServiceColumns = True
        Me.TreeListKullanim.OptionsCustomization.AllowSort = False
        Me.TreeListKullanim.OptionsSelection.MultiSelect = True
        Me.TreeListKullanim.OptionsView.AutoWidth = False
        Me.TreeListKullanim.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.TreeListKullanim.OptionsView.EnableAppearanceOddRow = True
        Me.TreeListKullanim.OptionsView.FocusRectStyle = DevExpress.XtraTreeList.DrawFocusRectStyle.RowFullFocus
        Me.TreeListKullanim.OptionsView.RowImagesShowMode = DevExpress.XtraTreeList.RowImagesShowMode.InCell
        Me.TreeListKullanim.OptionsView.ShowAutoFilterRow = True
        Me.TreeListKullanim.OptionsView.ShowIndentAsRowStyle = True
        Me.TreeListKullanim.OptionsView.ShowSummaryFooter = True
        Me.TreeListKullanim.ParentFieldName = "PARENTID"
        Me.TreeListKullanim.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secBilesenTipi, Me.secOperasyon})
        Me.TreeListKullanim.Size = New System.Drawing.Size(1396, 298)
        Me.TreeListKullanim.TabIndex = 0
        '
        'colOge
        '
        Me.colOge.Caption = "Öğe No."
        Me.colOge.FieldName = "ID"
        Me.colOge.Name = "colOge"
        Me.colOge.OptionsColumn.AllowEdit = False
        Me.colOge.Visible = True
        Me.colOge.VisibleIndex = 0
        Me.colOge.Width = 100
        '
        'colBilesenTipi
        '
        Me.colBilesenTipi.Caption = "Bileşen Tipi"
        Me.colBilesenTipi.ColumnEdit = Me.secBilesenTipi
        Me.colBilesenTipi.FieldName = "URTRECSATIRTIP"
        Me.colBilesenTipi.Name = "colBilesenTipi"
        Me.colBilesenTipi.OptionsColumn.AllowEdit = False
        Me.colBilesenTipi.Visible = True
        Me.colBilesenTipi.VisibleIndex = 1
        Me.colBilesenTipi.Width = 100
        '
        'secBilesenTipi
        '
        Me.secBilesenTipi.AutoHeight = False
        Me.secBilesenTipi.DisplayMember = "NAME"
        Me.secBilesenTipi.Name = "secBilesenTipi"
        Me.secBilesenTipi.NullText = ""
        Me.secBilesenTipi.ValueMember = "ID"
        '
        'colStokKod
        '
        Me.colStokKod.Caption = "Stok Kodu"
        Me.colStokKod.FieldName = "URTRECSTKKOD"
        Me.colStokKod.Name = "colStokKod"
        Me.colStokKod.OptionsColumn.AllowEdit = False
        Me.colStokKod.Visible = True
        Me.colStokKod.VisibleIndex = 2
        Me.colStokKod.Width = 130
        '
        'colStokAdi
        '
        Me.colStokAdi.Caption = "Stok Adı"
        Me.colStokAdi.FieldName = "URTRECSTKCINS"
        Me.colStokAdi.Name = "colStokAdi"
        Me.colStokAdi.OptionsColumn.AllowEdit = False
        Me.colStokAdi.Visible = True
        Me.colStokAdi.VisibleIndex = 3
        Me.colStokAdi.Width = 330
        '
        'colBirim
        '
        Me.colBirim.Caption = "Birim"
        Me.colBirim.FieldName = "URTRECSTKBRM"
        Me.colBirim.Name = "colBirim"
        Me.colBirim.OptionsColumn.AllowEdit = False
        Me.colBirim.Visible = True
        Me.colBirim.VisibleIndex = 4
        Me.colBirim.Width = 65
        '
        'colMiktar
        '
        Me.colMiktar.Caption = "Satır Miktarı"
        Me.colMiktar.FieldName = "URTRECMIKTAR"
        Me.colMiktar.Name = "colMiktar"
        Me.colMiktar.OptionsColumn.AllowEdit = False
        Me.colMiktar.Visible = True
        Me.colMiktar.VisibleIndex = 5
        Me.colMiktar.Width = 110
        '
        'colOperasyon
        '
        Me.colOperasyon.Caption = "Operasyon"
        Me.colOperasyon.ColumnEdit = Me.secOperasyon
        Me.colOperasyon.FieldName = "URTRECOPR"
        Me.colOperasyon.Name = "colOperasyon"
        Me.colOperasyon.OptionsColumn.AllowEdit = False
        Me.colOperasyon.Visible = True
        Me.colOperasyon.VisibleIndex = 6
        Me.colOperasyon.Width = 170
        '
        'secOperasyon
        '
        Me.secOperasyon.AutoHeight = False
        Me.secOperasyon.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.secOperasyon.IncrementalSearch = True
        Me.secOperasyon.ItemAutoHeight = True
        Me.secOperasyon.Name = "secOperasyon"
        Me.secOperasyon.ReadOnly = True
        Me.secOperasyon.SelectAllItemCaption = "(Tümünü Seç)"
        Me.secOperasyon.SeparatorChar = Global.Microsoft.VisualBasic.ChrW(59)
        '
        'colUstKod
        '
        Me.colUstKod.Caption = "Üst Kod"
        Me.colUstKod.FieldName = "UstKod"
        Me.colUstKod.Name = "colUstKod"
        Me.colUstKod.OptionsColumn.AllowEdit = False
        Me.colUstKod.Visible = True
        Me.colUstKod.VisibleIndex = 7
        Me.colUstKod.Width = 130
        '
        'colEslesen
        '
        Me.colEslesen.Caption = "Eslesen"
        Me.colEslesen.FieldName = "Eslesen"
        Me.colEslesen.Name = "colEslesen"
        Me.colEslesen.OptionsColumn.AllowEdit = False
        '
        'dockAraclar
        '
        Me.dockAraclar.CausesValidation = False
        Me.dockAraclar.Dock = System.Windows.Forms.DockStyle.Top
        Me.dockAraclar.Location = New System.Drawing.Point(2, 22)
        Me.dockAraclar.Manager = Me.BarManager1
        Me.dockAraclar.Name = "dockAraclar"
        Me.dockAraclar.Size = New System.Drawing.Size(1396, 26)
        '
        'BarManager1
        '
        Me.BarManager1.AllowCustomization = False
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.barKullanim})
        Me.BarManager1.DockControls.Add(Me.dockAraclar)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnTumunuAc, Me.btnTumunuKapat, Me.btnDisaVer})
        Me.BarManager1.MaxItemId = 3
        '
        'barKullanim
        '
        Me.barKullanim.BarName = "Kullanım İşlemleri"
        Me.barKullanim.DockCol = 0
        Me.barKullanim.DockRow = 0
        Me.barKullanim.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.barKullanim.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnTumunuAc, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnTumunuKapat, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDisaVer, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.barKullanim.OptionsBar.AllowQuickCustomization = False
        Me.barKullanim.OptionsBar.DrawBorder = False
        Me.barKullanim.OptionsBar.DrawDragBorder = False
        Me.barKullanim.OptionsBar.UseWholeRow = True
        Me.barKullanim.StandaloneBarDockControl = Me.dockAraclar
        Me.barKullanim.Text = "Kullanım İşlemleri"
        '
        'btnTumunuAc
        '
        Me.btnTumunuAc.Caption = "Tümünü Aç"
        Me.btnTumunuAc.Enabled = False
        Me.btnTumunuAc.Id = 0
        Me.btnTumunuAc.ImageOptions.Image = CType(resources.GetObject("btnTumunuAc.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTumunuAc.Name = "btnTumunuAc"
        '
        'btnTumunuKapat
        '
        Me.btnTumunuKapat.Caption = "Tümünü Kapat"
        Me.btnTumunuKapat.Enabled = False
        Me.btnTumunuKapat.Id = 1
        Me.btnTumunuKapat.ImageOptions.Image = CType(resources.GetObject("btnTumunuKapat.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTumunuKapat.Name = "btnTumunuKapat"
        '
        'btnDisaVer
        '
        Me.btnDisaVer.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnDisaVer.Caption = "Dışa Ver"
        Me.btnDisaVer.Enabled = False
        Me.btnDisaVer.Id = 2
        Me.btnDisaVer.ImageOptions.Image = CType(resources.GetObject("btnDisaVer.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDisaVer.Name = "btnDisaVer"
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 713)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1400, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 713)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1400, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 713)
        '
        'FrmStokReceteKullanim
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1400, 713)
        Me.Controls.Add(Me.splitKullanim)
        Me.Controls.Add(Me.grpStok)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.IconOptions.Image = CType(resources.GetObject("FrmStokReceteKullanim.IconOptions.Image"), System.Drawing.Image)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(1050, 650)
        Me.Name = "FrmStokReceteKullanim"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stok Reçete Kullanımı"
        CType(Me.grpStok, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpStok.ResumeLayout(False)
        Me.grpStok.PerformLayout()
        CType(Me.txtStokKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStokAdi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAktif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSadeceMamul.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.splitKullanim.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splitKullanim.Panel1.ResumeLayout(False)
        CType(Me.splitKullanim.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splitKullanim.Panel2.ResumeLayout(False)
        CType(Me.splitKullanim, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splitKullanim.ResumeLayout(False)
        CType(Me.grpReceteler, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpReceteler.ResumeLayout(False)
        CType(Me.GridControlReceteler, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewReceteler, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpKullanim, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpKullanim.ResumeLayout(False)
        CType(Me.TreeListKullanim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secBilesenTipi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secOperasyon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grpStok As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblStokKod As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblStokAdi As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtStokKod As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtStokAdi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnAra As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkAktif As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSadeceMamul As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents splitKullanim As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents grpReceteler As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GridControlReceteler As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewReceteler As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grpKullanim As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TreeListKullanim As DevExpress.XtraTreeList.TreeList
    Friend WithEvents secBilesenTipi As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents secOperasyon As DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barKullanim As DevExpress.XtraBars.Bar
    Friend WithEvents dockAraclar As DevExpress.XtraBars.StandaloneBarDockControl
    Friend WithEvents btnTumunuAc As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTumunuKapat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDisaVer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents colRecKod As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRecAciklama As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRecTip As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMamulKod As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMamulAdi As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colKullanimTip As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDurum As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colStokGrupKod As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colKategori1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colKategori2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colKategori3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colKategori4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colKategori5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colKategori6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colKategori7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colKategori8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colKategori9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colKategori10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOge As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colBilesenTipi As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colStokKod As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colStokAdi As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colBirim As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colMiktar As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colOperasyon As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colUstKod As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colEslesen As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents lblOzet As DevExpress.XtraEditors.LabelControl
End Class
