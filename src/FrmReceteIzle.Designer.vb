<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmReceteIzle
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmReceteIzle))
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barBilesenler = New DevExpress.XtraBars.Bar()
        Me.btnTumunuAc = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTumunuKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDisaVer = New DevExpress.XtraBars.BarButtonItem()
        Me.dockBilesenAraclar = New DevExpress.XtraBars.StandaloneBarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.grpRecete = New DevExpress.XtraEditors.GroupControl()
        Me.btnHesapla = New DevExpress.XtraEditors.SimpleButton()
        Me.txtStkCinsi = New DevExpress.XtraEditors.TextEdit()
        Me.lblRecMiktar = New DevExpress.XtraEditors.LabelControl()
        Me.txtRecMiktar = New DevExpress.XtraEditors.SpinEdit()
        Me.lblStkKod = New DevExpress.XtraEditors.LabelControl()
        Me.lblStkCinsi = New DevExpress.XtraEditors.LabelControl()
        Me.lblMiktar = New DevExpress.XtraEditors.LabelControl()
        Me.lblRecAciklama = New DevExpress.XtraEditors.LabelControl()
        Me.txtStkKod = New DevExpress.XtraEditors.TextEdit()
        Me.txtBirim = New DevExpress.XtraEditors.TextEdit()
        Me.txtRecKod = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtMiktar = New DevExpress.XtraEditors.SpinEdit()
        Me.txtRecAciklama = New DevExpress.XtraEditors.TextEdit()
        Me.lblBirim = New DevExpress.XtraEditors.LabelControl()
        Me.lblRecKod = New DevExpress.XtraEditors.LabelControl()
        Me.grpBilesenler = New DevExpress.XtraEditors.GroupControl()
        Me.TreeListBilesenler = New DevExpress.XtraTreeList.TreeList()
        Me.colURTEMRHAROGENO = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colURTRECSATIRTIP = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.secBilesenTipi = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colURTRECSTKKOD = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colURTRECSTKCINS = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colURTRECSTKBRM = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colURTRECRECMIKTAR = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colURTRECMIKTAR2 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colURTRECMIKTAR3 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colURTRECOPR = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.secOperasyon = New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit()
        Me.colURTEMRHARUSTKOD = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colURTRECEN = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colURTRECBOY = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colURTRECKALINLIK = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colURTRECACIKLAMA = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colURTRECKALITE = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colURTRECSTKGRUP = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpRecete, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpRecete.SuspendLayout()
        CType(Me.txtStkCinsi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRecMiktar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStkKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBirim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRecKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMiktar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRecAciklama.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBilesenler, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBilesenler.SuspendLayout()
        CType(Me.TreeListBilesenler, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secBilesenTipi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secOperasyon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.AllowCustomization = False
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.barBilesenler})
        Me.BarManager1.DockControls.Add(Me.dockBilesenAraclar)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnTumunuAc, Me.btnTumunuKapat, Me.btnDisaVer})
        Me.BarManager1.MaxItemId = 3
        '
        'barBilesenler
        '
        Me.barBilesenler.BarName = "Bileşen İşlemleri"
        Me.barBilesenler.DockCol = 0
        Me.barBilesenler.DockRow = 0
        Me.barBilesenler.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.barBilesenler.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnTumunuAc, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnTumunuKapat, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDisaVer, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu)})
        Me.barBilesenler.OptionsBar.AllowQuickCustomization = False
        Me.barBilesenler.OptionsBar.DrawBorder = False
        Me.barBilesenler.OptionsBar.DrawDragBorder = False
        Me.barBilesenler.OptionsBar.UseWholeRow = True
        Me.barBilesenler.StandaloneBarDockControl = Me.dockBilesenAraclar
        Me.barBilesenler.Text = "Bileşen İşlemleri"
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
        'dockBilesenAraclar
        '
        Me.dockBilesenAraclar.CausesValidation = False
        Me.dockBilesenAraclar.Dock = System.Windows.Forms.DockStyle.Top
        Me.dockBilesenAraclar.Location = New System.Drawing.Point(4, 24)
        Me.dockBilesenAraclar.Manager = Me.BarManager1
        Me.dockBilesenAraclar.Name = "dockBilesenAraclar"
        Me.dockBilesenAraclar.Size = New System.Drawing.Size(1392, 26)
        Me.dockBilesenAraclar.Text = "Bileşen İşlemleri"
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 720)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1400, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 720)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1400, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 720)
        '
        'grpRecete
        '
        Me.grpRecete.CaptionImageOptions.Image = CType(resources.GetObject("grpRecete.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.grpRecete.Controls.Add(Me.btnHesapla)
        Me.grpRecete.Controls.Add(Me.txtStkCinsi)
        Me.grpRecete.Controls.Add(Me.lblRecMiktar)
        Me.grpRecete.Controls.Add(Me.txtRecMiktar)
        Me.grpRecete.Controls.Add(Me.lblStkKod)
        Me.grpRecete.Controls.Add(Me.lblStkCinsi)
        Me.grpRecete.Controls.Add(Me.lblMiktar)
        Me.grpRecete.Controls.Add(Me.lblRecAciklama)
        Me.grpRecete.Controls.Add(Me.txtStkKod)
        Me.grpRecete.Controls.Add(Me.txtBirim)
        Me.grpRecete.Controls.Add(Me.txtRecKod)
        Me.grpRecete.Controls.Add(Me.txtMiktar)
        Me.grpRecete.Controls.Add(Me.txtRecAciklama)
        Me.grpRecete.Controls.Add(Me.lblBirim)
        Me.grpRecete.Controls.Add(Me.lblRecKod)
        Me.grpRecete.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpRecete.Location = New System.Drawing.Point(0, 0)
        Me.grpRecete.Name = "grpRecete"
        Me.grpRecete.Padding = New System.Windows.Forms.Padding(8)
        Me.grpRecete.Size = New System.Drawing.Size(1400, 136)
        Me.grpRecete.TabIndex = 1
        Me.grpRecete.Text = "Reçete Bilgileri"
        '
        'btnHesapla
        '
        Me.btnHesapla.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(65, Byte), Integer))
        Me.btnHesapla.Appearance.BorderColor = System.Drawing.Color.Black
        Me.btnHesapla.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnHesapla.Appearance.Options.UseBackColor = True
        Me.btnHesapla.Appearance.Options.UseBorderColor = True
        Me.btnHesapla.Appearance.Options.UseFont = True
        Me.btnHesapla.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHesapla.ImageOptions.Image = CType(resources.GetObject("btnHesapla.ImageOptions.Image"), System.Drawing.Image)
        Me.btnHesapla.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnHesapla.Location = New System.Drawing.Point(887, 100)
        Me.btnHesapla.Margin = New System.Windows.Forms.Padding(2)
        Me.btnHesapla.Name = "btnHesapla"
        Me.btnHesapla.Size = New System.Drawing.Size(128, 27)
        Me.btnHesapla.TabIndex = 1009
        Me.btnHesapla.Text = "Hesapla"
        '
        'txtStkCinsi
        '
        Me.txtStkCinsi.Location = New System.Drawing.Point(137, 104)
        Me.txtStkCinsi.Name = "txtStkCinsi"
        Me.txtStkCinsi.Properties.ReadOnly = True
        Me.txtStkCinsi.Size = New System.Drawing.Size(460, 22)
        Me.txtStkCinsi.TabIndex = 0
        Me.txtStkCinsi.TabStop = False
        '
        'lblRecMiktar
        '
        Me.lblRecMiktar.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRecMiktar.Location = New System.Drawing.Point(306, 29)
        Me.lblRecMiktar.Name = "lblRecMiktar"
        Me.lblRecMiktar.Size = New System.Drawing.Size(120, 18)
        Me.lblRecMiktar.TabIndex = 1
        Me.lblRecMiktar.Text = "Reçete Katsayı"
        '
        'txtRecMiktar
        '
        Me.txtRecMiktar.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtRecMiktar.Location = New System.Drawing.Point(443, 26)
        Me.txtRecMiktar.Name = "txtRecMiktar"
        Me.txtRecMiktar.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.txtRecMiktar.Properties.Appearance.Options.UseBackColor = True
        Me.txtRecMiktar.Properties.Mask.EditMask = "n5"
        Me.txtRecMiktar.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtRecMiktar.Properties.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.txtRecMiktar.Properties.ReadOnly = True
        Me.txtRecMiktar.Size = New System.Drawing.Size(154, 22)
        Me.txtRecMiktar.TabIndex = 2
        Me.txtRecMiktar.TabStop = False
        '
        'lblStkKod
        '
        Me.lblStkKod.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblStkKod.Location = New System.Drawing.Point(14, 81)
        Me.lblStkKod.Name = "lblStkKod"
        Me.lblStkKod.Size = New System.Drawing.Size(110, 18)
        Me.lblStkKod.TabIndex = 3
        Me.lblStkKod.Text = "Mamul Kodu"
        '
        'lblStkCinsi
        '
        Me.lblStkCinsi.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblStkCinsi.Location = New System.Drawing.Point(14, 107)
        Me.lblStkCinsi.Name = "lblStkCinsi"
        Me.lblStkCinsi.Size = New System.Drawing.Size(120, 18)
        Me.lblStkCinsi.TabIndex = 4
        Me.lblStkCinsi.Text = "Mamul Açıklaması"
        '
        'lblMiktar
        '
        Me.lblMiktar.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblMiktar.Location = New System.Drawing.Point(620, 107)
        Me.lblMiktar.Name = "lblMiktar"
        Me.lblMiktar.Size = New System.Drawing.Size(100, 18)
        Me.lblMiktar.TabIndex = 5
        Me.lblMiktar.Text = "Emir Miktarı"
        '
        'lblRecAciklama
        '
        Me.lblRecAciklama.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRecAciklama.Location = New System.Drawing.Point(14, 55)
        Me.lblRecAciklama.Name = "lblRecAciklama"
        Me.lblRecAciklama.Size = New System.Drawing.Size(120, 18)
        Me.lblRecAciklama.TabIndex = 6
        Me.lblRecAciklama.Text = "Reçete Açıklaması"
        '
        'txtStkKod
        '
        Me.txtStkKod.Location = New System.Drawing.Point(137, 78)
        Me.txtStkKod.Name = "txtStkKod"
        Me.txtStkKod.Properties.ReadOnly = True
        Me.txtStkKod.Size = New System.Drawing.Size(154, 22)
        Me.txtStkKod.TabIndex = 7
        Me.txtStkKod.TabStop = False
        '
        'txtBirim
        '
        Me.txtBirim.Location = New System.Drawing.Point(443, 78)
        Me.txtBirim.Name = "txtBirim"
        Me.txtBirim.Properties.ReadOnly = True
        Me.txtBirim.Size = New System.Drawing.Size(154, 22)
        Me.txtBirim.TabIndex = 8
        Me.txtBirim.TabStop = False
        '
        'txtRecKod
        '
        Me.txtRecKod.Location = New System.Drawing.Point(137, 26)
        Me.txtRecKod.Name = "txtRecKod"
        Me.txtRecKod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.txtRecKod.Properties.MaxLength = 40
        Me.txtRecKod.Size = New System.Drawing.Size(154, 22)
        Me.txtRecKod.TabIndex = 0
        '
        'txtMiktar
        '
        Me.txtMiktar.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtMiktar.Location = New System.Drawing.Point(724, 104)
        Me.txtMiktar.Name = "txtMiktar"
        Me.txtMiktar.Properties.Mask.EditMask = "n5"
        Me.txtMiktar.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtMiktar.Properties.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.txtMiktar.Size = New System.Drawing.Size(144, 22)
        Me.txtMiktar.TabIndex = 1
        '
        'txtRecAciklama
        '
        Me.txtRecAciklama.Location = New System.Drawing.Point(137, 52)
        Me.txtRecAciklama.Name = "txtRecAciklama"
        Me.txtRecAciklama.Properties.ReadOnly = True
        Me.txtRecAciklama.Size = New System.Drawing.Size(460, 22)
        Me.txtRecAciklama.TabIndex = 9
        Me.txtRecAciklama.TabStop = False
        '
        'lblBirim
        '
        Me.lblBirim.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblBirim.Location = New System.Drawing.Point(306, 81)
        Me.lblBirim.Name = "lblBirim"
        Me.lblBirim.Size = New System.Drawing.Size(110, 18)
        Me.lblBirim.TabIndex = 10
        Me.lblBirim.Text = "Birim"
        '
        'lblRecKod
        '
        Me.lblRecKod.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRecKod.Location = New System.Drawing.Point(14, 29)
        Me.lblRecKod.Name = "lblRecKod"
        Me.lblRecKod.Size = New System.Drawing.Size(110, 18)
        Me.lblRecKod.TabIndex = 11
        Me.lblRecKod.Text = "Reçete Kodu"
        '
        'grpBilesenler
        '
        Me.grpBilesenler.CaptionImageOptions.Image = CType(resources.GetObject("grpBilesenler.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.grpBilesenler.Controls.Add(Me.TreeListBilesenler)
        Me.grpBilesenler.Controls.Add(Me.dockBilesenAraclar)
        Me.grpBilesenler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpBilesenler.Location = New System.Drawing.Point(0, 136)
        Me.grpBilesenler.Name = "grpBilesenler"
        Me.grpBilesenler.Padding = New System.Windows.Forms.Padding(2)
        Me.grpBilesenler.Size = New System.Drawing.Size(1400, 584)
        Me.grpBilesenler.TabIndex = 0
        Me.grpBilesenler.Text = "Bileşen Listesi"
        '
        'TreeListBilesenler
        '
        Me.TreeListBilesenler.Appearance.Caption.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.TreeListBilesenler.Appearance.Caption.Options.UseFont = True
        Me.TreeListBilesenler.Appearance.Caption.Options.UseTextOptions = True
        Me.TreeListBilesenler.Appearance.Caption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.TreeListBilesenler.Appearance.Caption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.TreeListBilesenler.Appearance.HeaderPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.TreeListBilesenler.Appearance.HeaderPanel.Options.UseFont = True
        Me.TreeListBilesenler.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.TreeListBilesenler.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TreeListBilesenler.Appearance.OddRow.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TreeListBilesenler.Appearance.OddRow.Options.UseBackColor = True
        Me.TreeListBilesenler.CaptionHeight = 50
        Me.TreeListBilesenler.ColumnPanelRowHeight = 35
        Me.TreeListBilesenler.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.colURTEMRHAROGENO, Me.colURTRECSATIRTIP, Me.colURTRECSTKKOD, Me.colURTRECSTKCINS, Me.colURTRECSTKBRM, Me.colURTRECRECMIKTAR, Me.colURTRECMIKTAR2, Me.colURTRECMIKTAR3, Me.colURTRECOPR, Me.colURTEMRHARUSTKOD, Me.colURTRECEN, Me.colURTRECBOY, Me.colURTRECKALINLIK, Me.colURTRECACIKLAMA, Me.colURTRECKALITE, Me.colURTRECSTKGRUP})
        Me.TreeListBilesenler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeListBilesenler.Location = New System.Drawing.Point(4, 50)
        Me.TreeListBilesenler.Name = "TreeListBilesenler"
        Me.TreeListBilesenler.NewItemRowText = "Yeni Kayıt"
        Me.TreeListBilesenler.OptionsBehavior.AutoPopulateColumns = False
        Me.TreeListBilesenler.OptionsBehavior.Editable = False
        Me.TreeListBilesenler.OptionsBehavior.PopulateServiceColumns = True
        Me.TreeListBilesenler.OptionsCustomization.AllowSort = False
        Me.TreeListBilesenler.OptionsSelection.MultiSelect = True
        Me.TreeListBilesenler.OptionsView.AutoWidth = False
        Me.TreeListBilesenler.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.True
        Me.TreeListBilesenler.OptionsView.EnableAppearanceOddRow = True
        Me.TreeListBilesenler.OptionsView.FocusRectStyle = DevExpress.XtraTreeList.DrawFocusRectStyle.RowFullFocus
        Me.TreeListBilesenler.OptionsView.RowImagesShowMode = DevExpress.XtraTreeList.RowImagesShowMode.InCell
        Me.TreeListBilesenler.OptionsView.ShowAutoFilterRow = True
        Me.TreeListBilesenler.OptionsView.ShowIndentAsRowStyle = True
        Me.TreeListBilesenler.OptionsView.ShowSummaryFooter = True
        Me.TreeListBilesenler.ParentFieldName = "PARENTID"
        Me.TreeListBilesenler.PreviewFieldName = "URTRECSTKCINS"
        Me.TreeListBilesenler.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secBilesenTipi, Me.secOperasyon})
        Me.TreeListBilesenler.Size = New System.Drawing.Size(1392, 530)
        Me.TreeListBilesenler.TabIndex = 3
        '
        'colURTEMRHAROGENO
        '
        Me.colURTEMRHAROGENO.Caption = "Öge No."
        Me.colURTEMRHAROGENO.FieldName = "URTEMRHAROGENO"
        Me.colURTEMRHAROGENO.Name = "colURTEMRHAROGENO"
        Me.colURTEMRHAROGENO.OptionsColumn.AllowEdit = False
        Me.colURTEMRHAROGENO.OptionsColumn.AllowSort = True
        Me.colURTEMRHAROGENO.Visible = True
        Me.colURTEMRHAROGENO.VisibleIndex = 0
        '
        'colURTRECSATIRTIP
        '
        Me.colURTRECSATIRTIP.Caption = "Bileşen Tipi"
        Me.colURTRECSATIRTIP.ColumnEdit = Me.secBilesenTipi
        Me.colURTRECSATIRTIP.FieldName = "URTRECSATIRTIP"
        Me.colURTRECSATIRTIP.Name = "colURTRECSATIRTIP"
        Me.colURTRECSATIRTIP.OptionsColumn.AllowEdit = False
        Me.colURTRECSATIRTIP.OptionsColumn.AllowSort = True
        Me.colURTRECSATIRTIP.Visible = True
        Me.colURTRECSATIRTIP.VisibleIndex = 1
        '
        'secBilesenTipi
        '
        Me.secBilesenTipi.AutoHeight = False
        Me.secBilesenTipi.DisplayMember = "NAME"
        Me.secBilesenTipi.Name = "secBilesenTipi"
        Me.secBilesenTipi.NullText = ""
        Me.secBilesenTipi.ValueMember = "ID"
        '
        'colURTRECSTKKOD
        '
        Me.colURTRECSTKKOD.Caption = "Stok Kodu"
        Me.colURTRECSTKKOD.FieldName = "URTRECSTKKOD"
        Me.colURTRECSTKKOD.Name = "colURTRECSTKKOD"
        Me.colURTRECSTKKOD.OptionsColumn.AllowEdit = False
        Me.colURTRECSTKKOD.OptionsColumn.AllowSort = True
        Me.colURTRECSTKKOD.RowFooterSummary = DevExpress.XtraTreeList.SummaryItemType.Count
        Me.colURTRECSTKKOD.SummaryFooter = DevExpress.XtraTreeList.SummaryItemType.Count
        Me.colURTRECSTKKOD.Visible = True
        Me.colURTRECSTKKOD.VisibleIndex = 2
        Me.colURTRECSTKKOD.Width = 120
        '
        'colURTRECSTKCINS
        '
        Me.colURTRECSTKCINS.Caption = "Stok Adı"
        Me.colURTRECSTKCINS.FieldName = "URTRECSTKCINS"
        Me.colURTRECSTKCINS.Name = "colURTRECSTKCINS"
        Me.colURTRECSTKCINS.OptionsColumn.AllowEdit = False
        Me.colURTRECSTKCINS.OptionsColumn.AllowSort = True
        Me.colURTRECSTKCINS.Visible = True
        Me.colURTRECSTKCINS.VisibleIndex = 3
        Me.colURTRECSTKCINS.Width = 200
        '
        'colURTRECSTKBRM
        '
        Me.colURTRECSTKBRM.Caption = "Birim"
        Me.colURTRECSTKBRM.FieldName = "URTRECSTKBRM"
        Me.colURTRECSTKBRM.Name = "colURTRECSTKBRM"
        Me.colURTRECSTKBRM.OptionsColumn.AllowEdit = False
        Me.colURTRECSTKBRM.OptionsColumn.AllowSort = True
        Me.colURTRECSTKBRM.Visible = True
        Me.colURTRECSTKBRM.VisibleIndex = 4
        Me.colURTRECSTKBRM.Width = 58
        '
        'colURTRECRECMIKTAR
        '
        Me.colURTRECRECMIKTAR.Caption = "Reçete Miktarı"
        Me.colURTRECRECMIKTAR.FieldName = "URTRECRECMIKTAR"
        Me.colURTRECRECMIKTAR.Format.FormatString = "n2"
        Me.colURTRECRECMIKTAR.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colURTRECRECMIKTAR.Name = "colURTRECRECMIKTAR"
        Me.colURTRECRECMIKTAR.OptionsColumn.AllowEdit = False
        Me.colURTRECRECMIKTAR.OptionsColumn.AllowSort = True
        Me.colURTRECRECMIKTAR.Visible = True
        Me.colURTRECRECMIKTAR.VisibleIndex = 5
        '
        'colURTRECMIKTAR2
        '
        Me.colURTRECMIKTAR2.Caption = "Miktar 2"
        Me.colURTRECMIKTAR2.FieldName = "URTRECMIKTAR2"
        Me.colURTRECMIKTAR2.Format.FormatString = "n3"
        Me.colURTRECMIKTAR2.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colURTRECMIKTAR2.Name = "colURTRECMIKTAR2"
        Me.colURTRECMIKTAR2.OptionsColumn.AllowEdit = False
        Me.colURTRECMIKTAR2.OptionsColumn.AllowSort = True
        Me.colURTRECMIKTAR2.RowFooterSummary = DevExpress.XtraTreeList.SummaryItemType.Sum
        Me.colURTRECMIKTAR2.RowFooterSummaryStrFormat = "{0:n3}"
        Me.colURTRECMIKTAR2.SummaryFooter = DevExpress.XtraTreeList.SummaryItemType.Sum
        Me.colURTRECMIKTAR2.SummaryFooterStrFormat = "{0:n3}"
        Me.colURTRECMIKTAR2.Visible = True
        Me.colURTRECMIKTAR2.VisibleIndex = 6
        '
        'colURTRECMIKTAR3
        '
        Me.colURTRECMIKTAR3.Caption = "Miktar 3"
        Me.colURTRECMIKTAR3.FieldName = "URTRECMIKTAR3"
        Me.colURTRECMIKTAR3.Format.FormatString = "n3"
        Me.colURTRECMIKTAR3.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colURTRECMIKTAR3.Name = "colURTRECMIKTAR3"
        Me.colURTRECMIKTAR3.OptionsColumn.AllowEdit = False
        Me.colURTRECMIKTAR3.OptionsColumn.AllowSort = True
        Me.colURTRECMIKTAR3.RowFooterSummary = DevExpress.XtraTreeList.SummaryItemType.Sum
        Me.colURTRECMIKTAR3.RowFooterSummaryStrFormat = "{0:n3}"
        Me.colURTRECMIKTAR3.SummaryFooter = DevExpress.XtraTreeList.SummaryItemType.Sum
        Me.colURTRECMIKTAR3.SummaryFooterStrFormat = "{0:n3}"
        Me.colURTRECMIKTAR3.Visible = True
        Me.colURTRECMIKTAR3.VisibleIndex = 7
        '
        'colURTRECOPR
        '
        Me.colURTRECOPR.Caption = "Operasyon"
        Me.colURTRECOPR.ColumnEdit = Me.secOperasyon
        Me.colURTRECOPR.FieldName = "URTRECOPR"
        Me.colURTRECOPR.Name = "colURTRECOPR"
        Me.colURTRECOPR.OptionsColumn.AllowEdit = False
        Me.colURTRECOPR.OptionsColumn.AllowSort = True
        Me.colURTRECOPR.Visible = True
        Me.colURTRECOPR.VisibleIndex = 8
        Me.colURTRECOPR.Width = 143
        '
        'secOperasyon
        '
        Me.secOperasyon.AutoHeight = False
        Me.secOperasyon.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secOperasyon.IncrementalSearch = True
        Me.secOperasyon.ItemAutoHeight = True
        Me.secOperasyon.Name = "secOperasyon"
        Me.secOperasyon.ReadOnly = True
        Me.secOperasyon.SelectAllItemCaption = "(Tümünü Seç)"
        Me.secOperasyon.SeparatorChar = ";"c
        '
        'colURTEMRHARUSTKOD
        '
        Me.colURTEMRHARUSTKOD.Caption = "Üst Kod"
        Me.colURTEMRHARUSTKOD.FieldName = "URTEMRHARUSTKOD"
        Me.colURTEMRHARUSTKOD.Name = "colURTEMRHARUSTKOD"
        Me.colURTEMRHARUSTKOD.OptionsColumn.AllowEdit = False
        Me.colURTEMRHARUSTKOD.OptionsColumn.AllowSort = True
        Me.colURTEMRHARUSTKOD.Visible = True
        Me.colURTEMRHARUSTKOD.VisibleIndex = 9
        '
        'colURTRECEN
        '
        Me.colURTRECEN.Caption = "En"
        Me.colURTRECEN.FieldName = "URTRECEN"
        Me.colURTRECEN.Format.FormatString = "n3"
        Me.colURTRECEN.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colURTRECEN.Name = "colURTRECEN"
        Me.colURTRECEN.OptionsColumn.AllowEdit = False
        Me.colURTRECEN.OptionsColumn.AllowSort = True
        Me.colURTRECEN.Visible = True
        Me.colURTRECEN.VisibleIndex = 10
        '
        'colURTRECBOY
        '
        Me.colURTRECBOY.Caption = "Boy"
        Me.colURTRECBOY.FieldName = "URTRECBOY"
        Me.colURTRECBOY.Format.FormatString = "n3"
        Me.colURTRECBOY.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colURTRECBOY.Name = "colURTRECBOY"
        Me.colURTRECBOY.OptionsColumn.AllowEdit = False
        Me.colURTRECBOY.OptionsColumn.AllowSort = True
        Me.colURTRECBOY.Visible = True
        Me.colURTRECBOY.VisibleIndex = 11
        '
        'colURTRECKALINLIK
        '
        Me.colURTRECKALINLIK.Caption = "Kalınlık"
        Me.colURTRECKALINLIK.FieldName = "URTRECKALINLIK"
        Me.colURTRECKALINLIK.Format.FormatString = "n3"
        Me.colURTRECKALINLIK.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colURTRECKALINLIK.Name = "colURTRECKALINLIK"
        Me.colURTRECKALINLIK.OptionsColumn.AllowEdit = False
        Me.colURTRECKALINLIK.OptionsColumn.AllowSort = True
        Me.colURTRECKALINLIK.Visible = True
        Me.colURTRECKALINLIK.VisibleIndex = 12
        '
        'colURTRECACIKLAMA
        '
        Me.colURTRECACIKLAMA.Caption = "Açıklama"
        Me.colURTRECACIKLAMA.FieldName = "URTRECACIKLAMA"
        Me.colURTRECACIKLAMA.Name = "colURTRECACIKLAMA"
        Me.colURTRECACIKLAMA.OptionsColumn.AllowEdit = False
        Me.colURTRECACIKLAMA.OptionsColumn.AllowSort = True
        Me.colURTRECACIKLAMA.Visible = True
        Me.colURTRECACIKLAMA.VisibleIndex = 13
        Me.colURTRECACIKLAMA.Width = 183
        '
        'colURTRECKALITE
        '
        Me.colURTRECKALITE.Caption = "Kalite"
        Me.colURTRECKALITE.FieldName = "URTRECKALITE"
        Me.colURTRECKALITE.Name = "colURTRECKALITE"
        Me.colURTRECKALITE.OptionsColumn.AllowEdit = False
        Me.colURTRECKALITE.OptionsColumn.AllowSort = True
        Me.colURTRECKALITE.Visible = True
        Me.colURTRECKALITE.VisibleIndex = 14
        '
        'colURTRECSTKGRUP
        '
        Me.colURTRECSTKGRUP.Caption = "Ürün Grubu"
        Me.colURTRECSTKGRUP.FieldName = "URTRECSTKGRUP"
        Me.colURTRECSTKGRUP.Name = "colURTRECSTKGRUP"
        Me.colURTRECSTKGRUP.OptionsColumn.AllowEdit = False
        Me.colURTRECSTKGRUP.OptionsColumn.AllowSort = True
        Me.colURTRECSTKGRUP.Visible = True
        Me.colURTRECSTKGRUP.VisibleIndex = 15
        '
        'FrmReceteIzle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1400, 720)
        Me.Controls.Add(Me.grpBilesenler)
        Me.Controls.Add(Me.grpRecete)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.IconOptions.Image = CType(resources.GetObject("FrmReceteIzle.IconOptions.Image"), System.Drawing.Image)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(1040, 540)
        Me.Name = "FrmReceteIzle"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reçete İzleme"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpRecete, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpRecete.ResumeLayout(False)
        CType(Me.txtStkCinsi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRecMiktar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStkKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBirim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRecKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMiktar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRecAciklama.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBilesenler, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBilesenler.ResumeLayout(False)
        CType(Me.TreeListBilesenler, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secBilesenTipi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secOperasyon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grpRecete As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblRecKod As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRecMiktar As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRecAciklama As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblStkKod As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBirim As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblStkCinsi As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMiktar As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRecKod As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtRecAciklama As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtStkKod As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtStkCinsi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBirim As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtRecMiktar As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtMiktar As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents grpBilesenler As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TreeListBilesenler As DevExpress.XtraTreeList.TreeList
    Friend WithEvents secBilesenTipi As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents secOperasyon As DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
    Friend WithEvents colURTEMRHAROGENO As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colURTRECSATIRTIP As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colURTRECSTKKOD As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colURTRECSTKCINS As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colURTRECSTKBRM As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colURTRECRECMIKTAR As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colURTRECMIKTAR2 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colURTRECMIKTAR3 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colURTRECOPR As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colURTEMRHARUSTKOD As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colURTRECEN As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colURTRECBOY As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colURTRECKALINLIK As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colURTRECACIKLAMA As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colURTRECKALITE As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colURTRECSTKGRUP As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barBilesenler As DevExpress.XtraBars.Bar
    Friend WithEvents dockBilesenAraclar As DevExpress.XtraBars.StandaloneBarDockControl
    Friend WithEvents btnTumunuAc As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTumunuKapat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDisaVer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents btnHesapla As DevExpress.XtraEditors.SimpleButton
End Class
