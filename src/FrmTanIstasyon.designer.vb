Partial Class FrmTanIstasyon
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTanIstasyon))
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ButtonImageOptions1 As DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions = New DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.lblAcik5 = New DevExpress.XtraEditors.LabelControl()
        Me.lblAcik4 = New DevExpress.XtraEditors.LabelControl()
        Me.lblAcik3 = New DevExpress.XtraEditors.LabelControl()
        Me.lblAcik2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblAcik1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAciklama5 = New DevExpress.XtraEditors.TextEdit()
        Me.txtAciklama4 = New DevExpress.XtraEditors.TextEdit()
        Me.txtAciklama3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtAciklama2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtAciklama1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtOzKod5 = New DevExpress.XtraEditors.TextEdit()
        Me.lblOzKod5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtOzKod4 = New DevExpress.XtraEditors.TextEdit()
        Me.lblOzKod4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtOzKod3 = New DevExpress.XtraEditors.TextEdit()
        Me.lblOzKod3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtOzKod2 = New DevExpress.XtraEditors.TextEdit()
        Me.lblOzKod2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtOzKod1 = New DevExpress.XtraEditors.TextEdit()
        Me.lblOzKod1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.txtmaktip = New DevExpress.XtraEditors.LookUpEdit()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.btnKaydet = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYeni = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSil = New DevExpress.XtraBars.BarButtonItem()
        Me.btnListe = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOnceki = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.btnSonraki = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.btnKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.btnSatirEkle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSatirSil = New DevExpress.XtraBars.BarButtonItem()
        Me.StandaloneBarDockControl1 = New DevExpress.XtraBars.StandaloneBarDockControl()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarButtonItem8 = New DevExpress.XtraBars.BarButtonItem()
        Me.txtdurumu = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.txtserino = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtmodel = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtmarka = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtmakineadi = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtcalisansayisi = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.txtmakinekodu = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtalimtar = New DevExpress.XtraEditors.DateEdit()
        Me.txtGenUrtMaliyeti = New DevExpress.XtraEditors.CalcEdit()
        Me.txtIscilikMaliyeti = New DevExpress.XtraEditors.CalcEdit()
        Me.txtsure = New DevExpress.XtraEditors.CalcEdit()
        Me.txtperiyod = New DevExpress.XtraEditors.CalcEdit()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.txtOperator = New DevExpress.XtraEditors.LookUpEdit()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secBtnSil = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.ListBoxControl1 = New DevExpress.XtraEditors.ListBoxControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.txtPcName = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.txtMesaiBitSaat = New DevExpress.XtraEditors.TextEdit()
        Me.txtMesaiBasSaat = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.GridControl3 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewMola = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secSureText = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secSure = New DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit()
        Me.secSaat = New DevExpress.XtraEditors.Repository.RepositoryItemTimeSpanEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.txtAciklama5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAciklama4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAciklama3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAciklama2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAciklama1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzKod5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzKod4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzKod3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzKod2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzKod1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmaktip.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdurumu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtserino.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmodel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmarka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmakineadi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcalisansayisi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmakinekodu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtalimtar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtalimtar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGenUrtMaliyeti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIscilikMaliyeti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtsure.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtperiyod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.txtOperator.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secBtnSil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.ListBoxControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.txtPcName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.txtMesaiBitSaat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMesaiBasSaat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl5.SuspendLayout()
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewMola, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secSureText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secSure, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secSaat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraTabControl1.Appearance.Options.UseBackColor = True
        Me.XtraTabControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.XtraTabControl1.BorderStylePage = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 33)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.XtraTabControl1.Size = New System.Drawing.Size(535, 752)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.lblAcik5)
        Me.XtraTabPage1.Controls.Add(Me.lblAcik4)
        Me.XtraTabPage1.Controls.Add(Me.lblAcik3)
        Me.XtraTabPage1.Controls.Add(Me.lblAcik2)
        Me.XtraTabPage1.Controls.Add(Me.lblAcik1)
        Me.XtraTabPage1.Controls.Add(Me.txtAciklama5)
        Me.XtraTabPage1.Controls.Add(Me.txtAciklama4)
        Me.XtraTabPage1.Controls.Add(Me.txtAciklama3)
        Me.XtraTabPage1.Controls.Add(Me.txtAciklama2)
        Me.XtraTabPage1.Controls.Add(Me.txtAciklama1)
        Me.XtraTabPage1.Controls.Add(Me.txtOzKod5)
        Me.XtraTabPage1.Controls.Add(Me.lblOzKod5)
        Me.XtraTabPage1.Controls.Add(Me.txtOzKod4)
        Me.XtraTabPage1.Controls.Add(Me.lblOzKod4)
        Me.XtraTabPage1.Controls.Add(Me.txtOzKod3)
        Me.XtraTabPage1.Controls.Add(Me.lblOzKod3)
        Me.XtraTabPage1.Controls.Add(Me.txtOzKod2)
        Me.XtraTabPage1.Controls.Add(Me.lblOzKod2)
        Me.XtraTabPage1.Controls.Add(Me.txtOzKod1)
        Me.XtraTabPage1.Controls.Add(Me.lblOzKod1)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl16)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl15)
        Me.XtraTabPage1.Controls.Add(Me.txtmaktip)
        Me.XtraTabPage1.Controls.Add(Me.txtdurumu)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl7)
        Me.XtraTabPage1.Controls.Add(Me.txtserino)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl6)
        Me.XtraTabPage1.Controls.Add(Me.txtmodel)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl5)
        Me.XtraTabPage1.Controls.Add(Me.txtmarka)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl4)
        Me.XtraTabPage1.Controls.Add(Me.txtmakineadi)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl2)
        Me.XtraTabPage1.Controls.Add(Me.txtcalisansayisi)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl9)
        Me.XtraTabPage1.Controls.Add(Me.txtmakinekodu)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl11)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl10)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl8)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl3)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl1)
        Me.XtraTabPage1.Controls.Add(Me.txtalimtar)
        Me.XtraTabPage1.Controls.Add(Me.txtGenUrtMaliyeti)
        Me.XtraTabPage1.Controls.Add(Me.txtIscilikMaliyeti)
        Me.XtraTabPage1.Controls.Add(Me.txtsure)
        Me.XtraTabPage1.Controls.Add(Me.txtperiyod)
        Me.XtraTabPage1.ImageOptions.Image = CType(resources.GetObject("XtraTabPage1.ImageOptions.Image"), System.Drawing.Image)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(533, 750)
        Me.XtraTabPage1.Text = "İstasyon Bilgileri"
        '
        'lblAcik5
        '
        Me.lblAcik5.Location = New System.Drawing.Point(19, 509)
        Me.lblAcik5.Name = "lblAcik5"
        Me.lblAcik5.Size = New System.Drawing.Size(50, 13)
        Me.lblAcik5.TabIndex = 55
        Me.lblAcik5.Text = "Açıklama 5"
        '
        'lblAcik4
        '
        Me.lblAcik4.Location = New System.Drawing.Point(19, 481)
        Me.lblAcik4.Name = "lblAcik4"
        Me.lblAcik4.Size = New System.Drawing.Size(50, 13)
        Me.lblAcik4.TabIndex = 54
        Me.lblAcik4.Text = "Açıklama 4"
        '
        'lblAcik3
        '
        Me.lblAcik3.Location = New System.Drawing.Point(19, 453)
        Me.lblAcik3.Name = "lblAcik3"
        Me.lblAcik3.Size = New System.Drawing.Size(50, 13)
        Me.lblAcik3.TabIndex = 53
        Me.lblAcik3.Text = "Açıklama 3"
        '
        'lblAcik2
        '
        Me.lblAcik2.Location = New System.Drawing.Point(19, 425)
        Me.lblAcik2.Name = "lblAcik2"
        Me.lblAcik2.Size = New System.Drawing.Size(50, 13)
        Me.lblAcik2.TabIndex = 52
        Me.lblAcik2.Text = "Açıklama 2"
        '
        'lblAcik1
        '
        Me.lblAcik1.Location = New System.Drawing.Point(19, 397)
        Me.lblAcik1.Name = "lblAcik1"
        Me.lblAcik1.Size = New System.Drawing.Size(50, 13)
        Me.lblAcik1.TabIndex = 51
        Me.lblAcik1.Text = "Açıklama 1"
        '
        'txtAciklama5
        '
        Me.txtAciklama5.EnterMoveNextControl = True
        Me.txtAciklama5.Location = New System.Drawing.Point(103, 505)
        Me.txtAciklama5.Name = "txtAciklama5"
        Me.txtAciklama5.Size = New System.Drawing.Size(423, 22)
        Me.txtAciklama5.TabIndex = 50
        '
        'txtAciklama4
        '
        Me.txtAciklama4.EnterMoveNextControl = True
        Me.txtAciklama4.Location = New System.Drawing.Point(103, 477)
        Me.txtAciklama4.Name = "txtAciklama4"
        Me.txtAciklama4.Size = New System.Drawing.Size(423, 22)
        Me.txtAciklama4.TabIndex = 48
        '
        'txtAciklama3
        '
        Me.txtAciklama3.EnterMoveNextControl = True
        Me.txtAciklama3.Location = New System.Drawing.Point(103, 449)
        Me.txtAciklama3.Name = "txtAciklama3"
        Me.txtAciklama3.Size = New System.Drawing.Size(423, 22)
        Me.txtAciklama3.TabIndex = 46
        '
        'txtAciklama2
        '
        Me.txtAciklama2.EnterMoveNextControl = True
        Me.txtAciklama2.Location = New System.Drawing.Point(103, 421)
        Me.txtAciklama2.Name = "txtAciklama2"
        Me.txtAciklama2.Size = New System.Drawing.Size(423, 22)
        Me.txtAciklama2.TabIndex = 44
        '
        'txtAciklama1
        '
        Me.txtAciklama1.EnterMoveNextControl = True
        Me.txtAciklama1.Location = New System.Drawing.Point(103, 393)
        Me.txtAciklama1.Name = "txtAciklama1"
        Me.txtAciklama1.Size = New System.Drawing.Size(423, 22)
        Me.txtAciklama1.TabIndex = 42
        '
        'txtOzKod5
        '
        Me.txtOzKod5.EnterMoveNextControl = True
        Me.txtOzKod5.Location = New System.Drawing.Point(103, 365)
        Me.txtOzKod5.Name = "txtOzKod5"
        Me.txtOzKod5.Size = New System.Drawing.Size(423, 22)
        Me.txtOzKod5.TabIndex = 40
        '
        'lblOzKod5
        '
        Me.lblOzKod5.Location = New System.Drawing.Point(19, 369)
        Me.lblOzKod5.Name = "lblOzKod5"
        Me.lblOzKod5.Size = New System.Drawing.Size(51, 13)
        Me.lblOzKod5.TabIndex = 39
        Me.lblOzKod5.Text = "Özel Kod 5"
        '
        'txtOzKod4
        '
        Me.txtOzKod4.EnterMoveNextControl = True
        Me.txtOzKod4.Location = New System.Drawing.Point(103, 337)
        Me.txtOzKod4.Name = "txtOzKod4"
        Me.txtOzKod4.Size = New System.Drawing.Size(423, 22)
        Me.txtOzKod4.TabIndex = 38
        '
        'lblOzKod4
        '
        Me.lblOzKod4.Location = New System.Drawing.Point(19, 341)
        Me.lblOzKod4.Name = "lblOzKod4"
        Me.lblOzKod4.Size = New System.Drawing.Size(51, 13)
        Me.lblOzKod4.TabIndex = 37
        Me.lblOzKod4.Text = "Özel Kod 4"
        '
        'txtOzKod3
        '
        Me.txtOzKod3.EnterMoveNextControl = True
        Me.txtOzKod3.Location = New System.Drawing.Point(103, 309)
        Me.txtOzKod3.Name = "txtOzKod3"
        Me.txtOzKod3.Size = New System.Drawing.Size(423, 22)
        Me.txtOzKod3.TabIndex = 36
        '
        'lblOzKod3
        '
        Me.lblOzKod3.Location = New System.Drawing.Point(19, 313)
        Me.lblOzKod3.Name = "lblOzKod3"
        Me.lblOzKod3.Size = New System.Drawing.Size(51, 13)
        Me.lblOzKod3.TabIndex = 35
        Me.lblOzKod3.Text = "Özel Kod 3"
        '
        'txtOzKod2
        '
        Me.txtOzKod2.EnterMoveNextControl = True
        Me.txtOzKod2.Location = New System.Drawing.Point(103, 281)
        Me.txtOzKod2.Name = "txtOzKod2"
        Me.txtOzKod2.Size = New System.Drawing.Size(423, 22)
        Me.txtOzKod2.TabIndex = 34
        '
        'lblOzKod2
        '
        Me.lblOzKod2.Location = New System.Drawing.Point(19, 285)
        Me.lblOzKod2.Name = "lblOzKod2"
        Me.lblOzKod2.Size = New System.Drawing.Size(51, 13)
        Me.lblOzKod2.TabIndex = 33
        Me.lblOzKod2.Text = "Özel Kod 2"
        '
        'txtOzKod1
        '
        Me.txtOzKod1.EnterMoveNextControl = True
        Me.txtOzKod1.Location = New System.Drawing.Point(103, 253)
        Me.txtOzKod1.Name = "txtOzKod1"
        Me.txtOzKod1.Size = New System.Drawing.Size(423, 22)
        Me.txtOzKod1.TabIndex = 32
        '
        'lblOzKod1
        '
        Me.lblOzKod1.Location = New System.Drawing.Point(19, 257)
        Me.lblOzKod1.Name = "lblOzKod1"
        Me.lblOzKod1.Size = New System.Drawing.Size(51, 13)
        Me.lblOzKod1.TabIndex = 31
        Me.lblOzKod1.Text = "Özel Kod 1"
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(252, 225)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(143, 13)
        Me.LabelControl16.TabIndex = 16
        Me.LabelControl16.Text = "Genel Üretim Maliyeti (TL / dk)"
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(252, 197)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(107, 13)
        Me.LabelControl15.TabIndex = 14
        Me.LabelControl15.Text = "İşçilik Maliyeti (TL / dk)"
        '
        'txtmaktip
        '
        Me.txtmaktip.EnterMoveNextControl = True
        Me.txtmaktip.Location = New System.Drawing.Point(103, 167)
        Me.txtmaktip.MenuManager = Me.BarManager1
        Me.txtmaktip.Name = "txtmaktip"
        Me.txtmaktip.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtmaktip.Properties.NullText = ""
        Me.txtmaktip.Size = New System.Drawing.Size(143, 22)
        Me.txtmaktip.TabIndex = 11
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1, Me.Bar2})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.DockControls.Add(Me.StandaloneBarDockControl1)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnKaydet, Me.btnYeni, Me.btnSil, Me.btnListe, Me.BarButtonItem8, Me.btnKapat, Me.btnOnceki, Me.btnSonraki, Me.btnSatirEkle, Me.btnSatirSil})
        Me.BarManager1.MaxItemId = 13
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKaydet, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYeni, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSil, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnListe, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnOnceki, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSonraki, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKapat, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'btnKaydet
        '
        Me.btnKaydet.Caption = "Kaydet"
        Me.btnKaydet.Id = 3
        Me.btnKaydet.ImageOptions.Image = CType(resources.GetObject("btnKaydet.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKaydet.ImageOptions.LargeImage = CType(resources.GetObject("btnKaydet.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnKaydet.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnKaydet.Name = "btnKaydet"
        '
        'btnYeni
        '
        Me.btnYeni.Caption = "Yeni"
        Me.btnYeni.Id = 4
        Me.btnYeni.ImageOptions.Image = CType(resources.GetObject("btnYeni.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYeni.ImageOptions.LargeImage = CType(resources.GetObject("btnYeni.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnYeni.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4)
        Me.btnYeni.Name = "btnYeni"
        '
        'btnSil
        '
        Me.btnSil.Caption = "Sil"
        Me.btnSil.Id = 5
        Me.btnSil.ImageOptions.Image = CType(resources.GetObject("btnSil.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSil.ImageOptions.LargeImage = CType(resources.GetObject("btnSil.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnSil.Name = "btnSil"
        '
        'btnListe
        '
        Me.btnListe.Caption = "İstasyon Listesi"
        Me.btnListe.Id = 6
        Me.btnListe.ImageOptions.Image = CType(resources.GetObject("btnListe.ImageOptions.Image"), System.Drawing.Image)
        Me.btnListe.ImageOptions.LargeImage = CType(resources.GetObject("btnListe.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnListe.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.btnListe.Name = "btnListe"
        '
        'btnOnceki
        '
        Me.btnOnceki.Caption = "Önceki"
        Me.btnOnceki.CaptionAlignment = DevExpress.XtraBars.BarItemCaptionAlignment.Bottom
        Me.btnOnceki.Id = 9
        Me.btnOnceki.ImageOptions.Image = CType(resources.GetObject("btnOnceki.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOnceki.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F11)
        Me.btnOnceki.Name = "btnOnceki"
        Me.btnOnceki.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnSonraki
        '
        Me.btnSonraki.Caption = "Sonraki"
        Me.btnSonraki.CaptionAlignment = DevExpress.XtraBars.BarItemCaptionAlignment.Left
        Me.btnSonraki.Id = 10
        Me.btnSonraki.ImageOptions.Image = CType(resources.GetObject("btnSonraki.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSonraki.ImageOptions.LargeImage = CType(resources.GetObject("btnSonraki.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnSonraki.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F12)
        Me.btnSonraki.Name = "btnSonraki"
        Me.btnSonraki.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnKapat
        '
        Me.btnKapat.Caption = "Kapat"
        Me.btnKapat.Id = 8
        Me.btnKapat.ImageOptions.Image = CType(resources.GetObject("btnKapat.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKapat.ImageOptions.LargeImage = CType(resources.GetObject("btnKapat.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnKapat.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.btnKapat.Name = "btnKapat"
        '
        'Bar2
        '
        Me.Bar2.BarName = "Custom 3"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.Bar2.FloatLocation = New System.Drawing.Point(666, 323)
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnSatirEkle), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSatirSil)})
        Me.Bar2.OptionsBar.DrawBorder = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.StandaloneBarDockControl = Me.StandaloneBarDockControl1
        Me.Bar2.Text = "Custom 3"
        '
        'btnSatirEkle
        '
        Me.btnSatirEkle.Caption = "Satır Ekle"
        Me.btnSatirEkle.Id = 11
        Me.btnSatirEkle.ImageOptions.Image = CType(resources.GetObject("btnSatirEkle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSatirEkle.Name = "btnSatirEkle"
        '
        'btnSatirSil
        '
        Me.btnSatirSil.Caption = "Satır Sil"
        Me.btnSatirSil.Id = 12
        Me.btnSatirSil.ImageOptions.Image = CType(resources.GetObject("btnSatirSil.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSatirSil.Name = "btnSatirSil"
        '
        'StandaloneBarDockControl1
        '
        Me.StandaloneBarDockControl1.CausesValidation = False
        Me.StandaloneBarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.StandaloneBarDockControl1.Location = New System.Drawing.Point(2, 22)
        Me.StandaloneBarDockControl1.Manager = Me.BarManager1
        Me.StandaloneBarDockControl1.Name = "StandaloneBarDockControl1"
        Me.StandaloneBarDockControl1.Size = New System.Drawing.Size(540, 23)
        Me.StandaloneBarDockControl1.Text = "StandaloneBarDockControl1"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1083, 33)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 785)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1083, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 33)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 752)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1083, 33)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 752)
        '
        'BarButtonItem8
        '
        Me.BarButtonItem8.Caption = "Kayıt Bilgisi"
        Me.BarButtonItem8.Id = 7
        Me.BarButtonItem8.ImageOptions.Image = CType(resources.GetObject("BarButtonItem8.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem8.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem8.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem8.Name = "BarButtonItem8"
        '
        'txtdurumu
        '
        Me.txtdurumu.EditValue = "Aktif"
        Me.txtdurumu.EnterMoveNextControl = True
        Me.txtdurumu.Location = New System.Drawing.Point(426, 11)
        Me.txtdurumu.Name = "txtdurumu"
        Me.txtdurumu.Properties.Appearance.BackColor = System.Drawing.Color.YellowGreen
        Me.txtdurumu.Properties.Appearance.BorderColor = System.Drawing.Color.MidnightBlue
        Me.txtdurumu.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtdurumu.Properties.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.txtdurumu.Properties.Appearance.Options.UseBackColor = True
        Me.txtdurumu.Properties.Appearance.Options.UseBorderColor = True
        Me.txtdurumu.Properties.Appearance.Options.UseFont = True
        Me.txtdurumu.Properties.Appearance.Options.UseForeColor = True
        Me.txtdurumu.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.MidnightBlue
        Me.txtdurumu.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtdurumu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtdurumu.Properties.DropDownRows = 2
        Me.txtdurumu.Properties.Items.AddRange(New Object() {"Aktif", "Pasif"})
        Me.txtdurumu.Properties.Sorted = True
        Me.txtdurumu.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtdurumu.Size = New System.Drawing.Size(100, 22)
        Me.txtdurumu.TabIndex = 10
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(19, 197)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl7.TabIndex = 0
        Me.LabelControl7.Text = "Alım Tarihi"
        '
        'txtserino
        '
        Me.txtserino.EnterMoveNextControl = True
        Me.txtserino.Location = New System.Drawing.Point(103, 115)
        Me.txtserino.Name = "txtserino"
        Me.txtserino.Size = New System.Drawing.Size(423, 22)
        Me.txtserino.TabIndex = 4
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(19, 118)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(34, 13)
        Me.LabelControl6.TabIndex = 0
        Me.LabelControl6.Text = "Seri No"
        '
        'txtmodel
        '
        Me.txtmodel.EnterMoveNextControl = True
        Me.txtmodel.Location = New System.Drawing.Point(103, 89)
        Me.txtmodel.Name = "txtmodel"
        Me.txtmodel.Size = New System.Drawing.Size(423, 22)
        Me.txtmodel.TabIndex = 3
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(19, 92)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(28, 13)
        Me.LabelControl5.TabIndex = 0
        Me.LabelControl5.Text = "Model"
        '
        'txtmarka
        '
        Me.txtmarka.EnterMoveNextControl = True
        Me.txtmarka.Location = New System.Drawing.Point(103, 63)
        Me.txtmarka.Name = "txtmarka"
        Me.txtmarka.Size = New System.Drawing.Size(423, 22)
        Me.txtmarka.TabIndex = 2
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(19, 66)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl4.TabIndex = 0
        Me.LabelControl4.Text = "Marka"
        '
        'txtmakineadi
        '
        Me.txtmakineadi.EnterMoveNextControl = True
        Me.txtmakineadi.Location = New System.Drawing.Point(103, 37)
        Me.txtmakineadi.Name = "txtmakineadi"
        Me.txtmakineadi.Size = New System.Drawing.Size(423, 22)
        Me.txtmakineadi.TabIndex = 1
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(19, 41)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl2.TabIndex = 0
        Me.LabelControl2.Text = "İstasyon Adı"
        '
        'txtcalisansayisi
        '
        Me.txtcalisansayisi.EnterMoveNextControl = True
        Me.txtcalisansayisi.Location = New System.Drawing.Point(103, 141)
        Me.txtcalisansayisi.Name = "txtcalisansayisi"
        Me.txtcalisansayisi.Properties.Mask.EditMask = "n0"
        Me.txtcalisansayisi.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtcalisansayisi.Properties.NullText = "0"
        Me.txtcalisansayisi.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtcalisansayisi.Size = New System.Drawing.Size(143, 22)
        Me.txtcalisansayisi.TabIndex = 5
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(252, 171)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(101, 13)
        Me.LabelControl9.TabIndex = 0
        Me.LabelControl9.Text = "Bakım Süresi (Dakika)"
        '
        'txtmakinekodu
        '
        Me.txtmakinekodu.EnterMoveNextControl = True
        Me.txtmakinekodu.Location = New System.Drawing.Point(103, 11)
        Me.txtmakinekodu.Name = "txtmakinekodu"
        Me.txtmakinekodu.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtmakinekodu.Size = New System.Drawing.Size(143, 22)
        Me.txtmakinekodu.TabIndex = 0
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(19, 144)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(64, 13)
        Me.LabelControl11.TabIndex = 0
        Me.LabelControl11.Text = "Çalışan Sayısı"
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(19, 171)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(61, 13)
        Me.LabelControl10.TabIndex = 0
        Me.LabelControl10.Text = "İstasyon Tipi"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(252, 144)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(114, 13)
        Me.LabelControl8.TabIndex = 0
        Me.LabelControl8.Text = "Bakım Periyodu (Dakika)"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(319, 15)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(82, 13)
        Me.LabelControl3.TabIndex = 0
        Me.LabelControl3.Text = "İstasyon Durumu"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(19, 15)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(69, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "İstasyon Kodu"
        '
        'txtalimtar
        '
        Me.txtalimtar.EditValue = Nothing
        Me.txtalimtar.EnterMoveNextControl = True
        Me.txtalimtar.Location = New System.Drawing.Point(103, 193)
        Me.txtalimtar.Name = "txtalimtar"
        EditorButtonImageOptions3.Image = CType(resources.GetObject("EditorButtonImageOptions3.Image"), System.Drawing.Image)
        Me.txtalimtar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtalimtar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtalimtar.Properties.MaskSettings.Set("mask", "")
        Me.txtalimtar.Size = New System.Drawing.Size(143, 22)
        Me.txtalimtar.TabIndex = 9
        '
        'txtGenUrtMaliyeti
        '
        Me.txtGenUrtMaliyeti.Location = New System.Drawing.Point(407, 221)
        Me.txtGenUrtMaliyeti.Name = "txtGenUrtMaliyeti"
        Me.txtGenUrtMaliyeti.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtGenUrtMaliyeti.Properties.Mask.BeepOnError = True
        Me.txtGenUrtMaliyeti.Properties.NullText = "0"
        Me.txtGenUrtMaliyeti.Size = New System.Drawing.Size(119, 22)
        Me.txtGenUrtMaliyeti.TabIndex = 17
        '
        'txtIscilikMaliyeti
        '
        Me.txtIscilikMaliyeti.Location = New System.Drawing.Point(407, 193)
        Me.txtIscilikMaliyeti.Name = "txtIscilikMaliyeti"
        Me.txtIscilikMaliyeti.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtIscilikMaliyeti.Properties.Mask.BeepOnError = True
        Me.txtIscilikMaliyeti.Properties.NullText = "0"
        Me.txtIscilikMaliyeti.Size = New System.Drawing.Size(119, 22)
        Me.txtIscilikMaliyeti.TabIndex = 15
        '
        'txtsure
        '
        Me.txtsure.Location = New System.Drawing.Point(407, 167)
        Me.txtsure.Name = "txtsure"
        Me.txtsure.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtsure.Properties.Mask.BeepOnError = True
        Me.txtsure.Properties.NullText = "0"
        Me.txtsure.Size = New System.Drawing.Size(119, 22)
        Me.txtsure.TabIndex = 7
        '
        'txtperiyod
        '
        Me.txtperiyod.Location = New System.Drawing.Point(407, 140)
        Me.txtperiyod.Name = "txtperiyod"
        Me.txtperiyod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtperiyod.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtperiyod.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtperiyod.Properties.MaskSettings.Set("mask", "n5")
        Me.txtperiyod.Properties.NullText = "0"
        Me.txtperiyod.Size = New System.Drawing.Size(119, 22)
        Me.txtperiyod.TabIndex = 6
        '
        'GroupControl2
        '
        Me.GroupControl2.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl2.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl2.Controls.Add(Me.SimpleButton1)
        Me.GroupControl2.Controls.Add(Me.txtOperator)
        Me.GroupControl2.Controls.Add(Me.GridControl2)
        ButtonImageOptions1.Image = CType(resources.GetObject("ButtonImageOptions1.Image"), System.Drawing.Image)
        Me.GroupControl2.CustomHeaderButtons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraEditors.ButtonsPanelControl.GroupBoxButton("Operatör Kartları", True, ButtonImageOptions1, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", -1, True, Nothing, True, False, True, Nothing, -1)})
        Me.GroupControl2.CustomHeaderButtonsLocation = DevExpress.Utils.GroupElementLocation.AfterText
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl2.Location = New System.Drawing.Point(535, 340)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(548, 241)
        Me.GroupControl2.TabIndex = 12
        Me.GroupControl2.Text = "Operatör Seçimi"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton1.ImageOptions.Image = CType(resources.GetObject("SimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton1.Location = New System.Drawing.Point(433, 28)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(108, 23)
        Me.SimpleButton1.TabIndex = 2
        Me.SimpleButton1.Text = "Listeye Ekle"
        '
        'txtOperator
        '
        Me.txtOperator.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtOperator.Location = New System.Drawing.Point(5, 28)
        Me.txtOperator.MenuManager = Me.BarManager1
        Me.txtOperator.Name = "txtOperator"
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        Me.txtOperator.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtOperator.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("OPRKOD", "Operatör Kodu"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("OPRADISOYADI", "Adı Soyadı"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("OPRDURUM", "Aktif / Pasif")})
        Me.txtOperator.Properties.NullText = "Operatör Seçiniz ..."
        Me.txtOperator.Size = New System.Drawing.Size(422, 22)
        Me.txtOperator.TabIndex = 1
        '
        'GridControl2
        '
        Me.GridControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl2.Location = New System.Drawing.Point(4, 55)
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.MenuManager = Me.BarManager1
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secBtnSil})
        Me.GridControl2.Size = New System.Drawing.Size(539, 181)
        Me.GridControl2.TabIndex = 0
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView2.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView2.ColumnPanelRowHeight = 40
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8})
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.LevelIndent = 0
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsView.ColumnAutoWidth = False
        Me.GridView2.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView2.OptionsView.RowAutoHeight = True
        Me.GridView2.OptionsView.ShowFooter = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.PreviewIndent = 0
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Aktif / Pasif"
        Me.GridColumn5.FieldName = "OPRDURUM"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "OPRDURUM", "{0}")})
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 0
        Me.GridColumn5.Width = 74
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Operatör Kodu"
        Me.GridColumn6.FieldName = "MAKOPROPRKOD"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 1
        Me.GridColumn6.Width = 91
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Operatör Adı Soyadı"
        Me.GridColumn7.FieldName = "OPRADISOYADI"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.AllowEdit = False
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 2
        Me.GridColumn7.Width = 164
        '
        'GridColumn8
        '
        Me.GridColumn8.ColumnEdit = Me.secBtnSil
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 3
        Me.GridColumn8.Width = 39
        '
        'secBtnSil
        '
        Me.secBtnSil.AutoHeight = False
        Me.secBtnSil.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.secBtnSil.Name = "secBtnSil"
        Me.secBtnSil.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'GroupControl3
        '
        Me.GroupControl3.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl3.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl3.Controls.Add(Me.ListBoxControl1)
        Me.GroupControl3.Controls.Add(Me.LabelControl12)
        Me.GroupControl3.Controls.Add(Me.PanelControl1)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl3.Location = New System.Drawing.Point(535, 581)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Padding = New System.Windows.Forms.Padding(3)
        Me.GroupControl3.Size = New System.Drawing.Size(548, 204)
        Me.GroupControl3.TabIndex = 13
        Me.GroupControl3.Text = "Cihaz Eşleştirme"
        '
        'ListBoxControl1
        '
        Me.ListBoxControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBoxControl1.IncrementalSearch = True
        Me.ListBoxControl1.Location = New System.Drawing.Point(5, 56)
        Me.ListBoxControl1.Name = "ListBoxControl1"
        Me.ListBoxControl1.Size = New System.Drawing.Size(538, 130)
        Me.ListBoxControl1.TabIndex = 0
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Calibri", 8.25!)
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl12.Location = New System.Drawing.Point(5, 186)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(191, 13)
        Me.LabelControl12.TabIndex = 2
        Me.LabelControl12.Text = "* Listeden Kaldırmak İçin Çift Tıklayınız ..."
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.SimpleButton2)
        Me.PanelControl1.Controls.Add(Me.txtPcName)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(5, 25)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Padding = New System.Windows.Forms.Padding(2)
        Me.PanelControl1.Size = New System.Drawing.Size(538, 31)
        Me.PanelControl1.TabIndex = 1
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Dock = System.Windows.Forms.DockStyle.Right
        Me.SimpleButton2.ImageOptions.Image = CType(resources.GetObject("SimpleButton2.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton2.Location = New System.Drawing.Point(428, 2)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(108, 27)
        Me.SimpleButton2.TabIndex = 1
        Me.SimpleButton2.Text = "Listeye Ekle"
        '
        'txtPcName
        '
        Me.txtPcName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPcName.Location = New System.Drawing.Point(5, 5)
        Me.txtPcName.MenuManager = Me.BarManager1
        Me.txtPcName.Name = "txtPcName"
        Me.txtPcName.Properties.NullValuePrompt = "Cihaz Adı Giriniz ..."
        Me.txtPcName.Size = New System.Drawing.Size(417, 22)
        Me.txtPcName.TabIndex = 0
        '
        'GroupControl4
        '
        Me.GroupControl4.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl4.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl4.Controls.Add(Me.txtMesaiBitSaat)
        Me.GroupControl4.Controls.Add(Me.txtMesaiBasSaat)
        Me.GroupControl4.Controls.Add(Me.GroupControl5)
        Me.GroupControl4.Controls.Add(Me.LabelControl14)
        Me.GroupControl4.Controls.Add(Me.LabelControl13)
        Me.GroupControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl4.Location = New System.Drawing.Point(535, 33)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(548, 307)
        Me.GroupControl4.TabIndex = 6
        Me.GroupControl4.Text = "Mesai Tanımı"
        '
        'txtMesaiBitSaat
        '
        Me.txtMesaiBitSaat.Location = New System.Drawing.Point(321, 26)
        Me.txtMesaiBitSaat.MenuManager = Me.BarManager1
        Me.txtMesaiBitSaat.Name = "txtMesaiBitSaat"
        Me.txtMesaiBitSaat.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.SimpleMaskManager))
        Me.txtMesaiBitSaat.Properties.MaskSettings.Set("mask", "90:00")
        Me.txtMesaiBitSaat.Size = New System.Drawing.Size(100, 22)
        Me.txtMesaiBitSaat.TabIndex = 8
        '
        'txtMesaiBasSaat
        '
        Me.txtMesaiBasSaat.Location = New System.Drawing.Point(114, 26)
        Me.txtMesaiBasSaat.MenuManager = Me.BarManager1
        Me.txtMesaiBasSaat.Name = "txtMesaiBasSaat"
        Me.txtMesaiBasSaat.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.SimpleMaskManager))
        Me.txtMesaiBasSaat.Properties.MaskSettings.Set("mask", "90:00")
        Me.txtMesaiBasSaat.Size = New System.Drawing.Size(100, 22)
        Me.txtMesaiBasSaat.TabIndex = 7
        '
        'GroupControl5
        '
        Me.GroupControl5.Controls.Add(Me.GridControl3)
        Me.GroupControl5.Controls.Add(Me.StandaloneBarDockControl1)
        Me.GroupControl5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupControl5.Location = New System.Drawing.Point(2, 54)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(544, 251)
        Me.GroupControl5.TabIndex = 4
        Me.GroupControl5.Text = "Mola Tanımları"
        '
        'GridControl3
        '
        Me.GridControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl3.Location = New System.Drawing.Point(2, 45)
        Me.GridControl3.MainView = Me.GridViewMola
        Me.GridControl3.MenuManager = Me.BarManager1
        Me.GridControl3.Name = "GridControl3"
        Me.GridControl3.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secSure, Me.secSaat, Me.secSureText})
        Me.GridControl3.Size = New System.Drawing.Size(540, 204)
        Me.GridControl3.TabIndex = 0
        Me.GridControl3.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewMola})
        '
        'GridViewMola
        '
        Me.GridViewMola.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn9, Me.GridColumn10, Me.GridColumn11})
        Me.GridViewMola.GridControl = Me.GridControl3
        Me.GridViewMola.Name = "GridViewMola"
        Me.GridViewMola.OptionsView.ShowGroupPanel = False
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Açıklama"
        Me.GridColumn9.FieldName = "MAKMOLAACIKLAMA"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 0
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Mola Başlangıç Saati"
        Me.GridColumn10.ColumnEdit = Me.secSureText
        Me.GridColumn10.FieldName = "MAKMOLABASSAAT"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 1
        '
        'secSureText
        '
        Me.secSureText.AutoHeight = False
        Me.secSureText.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.SimpleMaskManager))
        Me.secSureText.MaskSettings.Set("mask", "90:00")
        Me.secSureText.Name = "secSureText"
        Me.secSureText.UseMaskAsDisplayFormat = True
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Mola Bitiş Saati"
        Me.GridColumn11.ColumnEdit = Me.secSureText
        Me.GridColumn11.FieldName = "MAKMOLABITSAAT"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 2
        '
        'secSure
        '
        Me.secSure.AutoHeight = False
        Me.secSure.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secSure.DisplayFormat.FormatString = "t"
        Me.secSure.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.secSure.EditFormat.FormatString = "t"
        Me.secSure.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.secSure.MaskSettings.Set("mask", "t")
        Me.secSure.Name = "secSure"
        Me.secSure.UseMaskAsDisplayFormat = True
        '
        'secSaat
        '
        Me.secSaat.AutoHeight = False
        Me.secSaat.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secSaat.DisplayFormat.FormatString = "t"
        Me.secSaat.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.secSaat.EditFormat.FormatString = "t"
        Me.secSaat.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.secSaat.MaskSettings.Set("mask", "hh:mm")
        Me.secSaat.Name = "secSaat"
        Me.secSaat.UseMaskAsDisplayFormat = True
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(239, 30)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(76, 13)
        Me.LabelControl14.TabIndex = 3
        Me.LabelControl14.Text = "Mesai Bitiş Saati"
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(7, 30)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(101, 13)
        Me.LabelControl13.TabIndex = 2
        Me.LabelControl13.Text = "Mesai Başlangıç Saati"
        '
        'FrmTanIstasyon
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1083, 785)
        Me.Controls.Add(Me.GroupControl3)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GroupControl4)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IconOptions.Icon = CType(resources.GetObject("FrmTanIstasyon.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "FrmTanIstasyon"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "İstasyon Tanımlama"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraTabPage1.PerformLayout()
        CType(Me.txtAciklama5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAciklama4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAciklama3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAciklama2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAciklama1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzKod5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzKod4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzKod3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzKod2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzKod1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmaktip.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdurumu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtserino.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmodel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmarka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmakineadi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcalisansayisi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmakinekodu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtalimtar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtalimtar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGenUrtMaliyeti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIscilikMaliyeti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsure.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtperiyod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.txtOperator.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secBtnSil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.ListBoxControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.txtPcName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.GroupControl4.PerformLayout()
        CType(Me.txtMesaiBitSaat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMesaiBasSaat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl5.ResumeLayout(False)
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewMola, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secSureText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secSure, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secSaat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
