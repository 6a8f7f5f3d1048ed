<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmIsEmriHarList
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmIsEmriHarList))
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.btnListele = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOperasyonuGeriAl = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOprKapamaDuzenle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnIsEmriKapama = New DevExpress.XtraBars.BarButtonItem()
        Me.btnIsEmriYayindanKaldir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnIsEmriIptal = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSatinalmaTalebiOlustur = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.btnDisaVer = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTuketilecekDisaVer = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYazdir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTopluYazdir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOperasyonYazdir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnBarkodYazdir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.UserIsEmriHarList1 = New MivaNia.userIsEmriHarList()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewTuketilecekler = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colURTRECSTKKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECSTKCINS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRECETEMIKTARI = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECMIKTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURTRECSTKBRM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOPERASYONDEPOBAKIYE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOPERASYONDEPOBAKIYEMRP = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BarSubItem2 = New DevExpress.XtraBars.BarSubItem()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel1.SuspendLayout()
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel2.SuspendLayout()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewTuketilecekler, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar2})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnIsEmriKapama, Me.btnListele, Me.btnKapat, Me.btnYazdir, Me.btnDisaVer, Me.btnTopluYazdir, Me.btnIsEmriYayindanKaldir, Me.btnSatinalmaTalebiOlustur, Me.btnIsEmriIptal, Me.btnOperasyonYazdir, Me.btnOperasyonuGeriAl, Me.btnOprKapamaDuzenle, Me.BarSubItem1, Me.btnTuketilecekDisaVer, Me.btnBarkodYazdir, Me.BarSubItem2})
        Me.BarManager1.MainMenu = Me.Bar2
        Me.BarManager1.MaxItemId = 19
        '
        'Bar2
        '
        Me.Bar2.BarName = "Main menu"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnListele, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnOperasyonuGeriAl, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnOprKapamaDuzenle, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnIsEmriKapama, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnIsEmriYayindanKaldir, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnIsEmriIptal, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSatinalmaTalebiOlustur, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItem1, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItem2, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKapat, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar2.OptionsBar.DrawBorder = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.MultiLine = True
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "Main menu"
        '
        'btnListele
        '
        Me.btnListele.Caption = "Listele"
        Me.btnListele.Id = 3
        Me.btnListele.ImageOptions.Image = CType(resources.GetObject("btnListele.ImageOptions.Image"), System.Drawing.Image)
        Me.btnListele.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnListele.Name = "btnListele"
        '
        'btnOperasyonuGeriAl
        '
        Me.btnOperasyonuGeriAl.Caption = "Operasyonu Geri Al"
        Me.btnOperasyonuGeriAl.Id = 12
        Me.btnOperasyonuGeriAl.ImageOptions.Image = CType(resources.GetObject("btnOperasyonuGeriAl.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOperasyonuGeriAl.Name = "btnOperasyonuGeriAl"
        '
        'btnOprKapamaDuzenle
        '
        Me.btnOprKapamaDuzenle.Caption = "Operasyon Kapama Düzenle"
        Me.btnOprKapamaDuzenle.Id = 13
        Me.btnOprKapamaDuzenle.ImageOptions.Image = CType(resources.GetObject("btnOprKapamaDuzenle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOprKapamaDuzenle.Name = "btnOprKapamaDuzenle"
        Me.btnOprKapamaDuzenle.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnIsEmriKapama
        '
        Me.btnIsEmriKapama.Caption = "Operasyon Kapat"
        Me.btnIsEmriKapama.Id = 1
        Me.btnIsEmriKapama.ImageOptions.Image = CType(resources.GetObject("btnIsEmriKapama.ImageOptions.Image"), System.Drawing.Image)
        Me.btnIsEmriKapama.Name = "btnIsEmriKapama"
        '
        'btnIsEmriYayindanKaldir
        '
        Me.btnIsEmriYayindanKaldir.Caption = "Operasyon Yayından Kaldır"
        Me.btnIsEmriYayindanKaldir.Id = 8
        Me.btnIsEmriYayindanKaldir.ImageOptions.Image = CType(resources.GetObject("btnIsEmriYayindanKaldir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnIsEmriYayindanKaldir.Name = "btnIsEmriYayindanKaldir"
        '
        'btnIsEmriIptal
        '
        Me.btnIsEmriIptal.Caption = "Operasyon İptal"
        Me.btnIsEmriIptal.Id = 10
        Me.btnIsEmriIptal.ImageOptions.Image = CType(resources.GetObject("btnIsEmriIptal.ImageOptions.Image"), System.Drawing.Image)
        Me.btnIsEmriIptal.Name = "btnIsEmriIptal"
        '
        'btnSatinalmaTalebiOlustur
        '
        Me.btnSatinalmaTalebiOlustur.Caption = "Satınalma Talebi Oluştur"
        Me.btnSatinalmaTalebiOlustur.Id = 9
        Me.btnSatinalmaTalebiOlustur.ImageOptions.Image = CType(resources.GetObject("btnSatinalmaTalebiOlustur.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSatinalmaTalebiOlustur.Name = "btnSatinalmaTalebiOlustur"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.AllowDrawArrow = DevExpress.Utils.DefaultBoolean.[True]
        Me.BarSubItem1.Caption = "Dışa Ver"
        Me.BarSubItem1.Id = 14
        Me.BarSubItem1.ImageOptions.Image = CType(resources.GetObject("BarSubItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDisaVer, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnTuketilecekDisaVer)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'btnDisaVer
        '
        Me.btnDisaVer.Caption = "İş Emirlerini Dışa Ver"
        Me.btnDisaVer.Id = 6
        Me.btnDisaVer.ImageOptions.Image = CType(resources.GetObject("btnDisaVer.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDisaVer.Name = "btnDisaVer"
        '
        'btnTuketilecekDisaVer
        '
        Me.btnTuketilecekDisaVer.Caption = "Tüketilecek Stokları Dışa Ver"
        Me.btnTuketilecekDisaVer.Id = 15
        Me.btnTuketilecekDisaVer.ImageOptions.Image = CType(resources.GetObject("btnTuketilecekDisaVer.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTuketilecekDisaVer.Name = "btnTuketilecekDisaVer"
        '
        'btnYazdir
        '
        Me.btnYazdir.Caption = "Önizle && Yazdır"
        Me.btnYazdir.Id = 5
        Me.btnYazdir.ImageOptions.Image = CType(resources.GetObject("btnYazdir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYazdir.Name = "btnYazdir"
        '
        'btnTopluYazdir
        '
        Me.btnTopluYazdir.Caption = "Toplu Yazdır"
        Me.btnTopluYazdir.Id = 7
        Me.btnTopluYazdir.ImageOptions.Image = CType(resources.GetObject("btnTopluYazdir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTopluYazdir.Name = "btnTopluYazdir"
        '
        'btnOperasyonYazdir
        '
        Me.btnOperasyonYazdir.Caption = "Operasyon Filtrele-Yazdır"
        Me.btnOperasyonYazdir.Id = 11
        Me.btnOperasyonYazdir.ImageOptions.Image = CType(resources.GetObject("btnOperasyonYazdir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOperasyonYazdir.Name = "btnOperasyonYazdir"
        '
        'btnBarkodYazdir
        '
        Me.btnBarkodYazdir.Caption = "Barkod Yazdır"
        Me.btnBarkodYazdir.Id = 16
        Me.btnBarkodYazdir.ImageOptions.Image = CType(resources.GetObject("btnBarkodYazdir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBarkodYazdir.Name = "btnBarkodYazdir"
        '
        'btnKapat
        '
        Me.btnKapat.Caption = "Kapat"
        Me.btnKapat.Id = 4
        Me.btnKapat.ImageOptions.Image = CType(resources.GetObject("btnKapat.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKapat.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.btnKapat.Name = "btnKapat"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1521, 33)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 726)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1521, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 33)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 693)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1521, 33)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 693)
        '
        'UserIsEmriHarList1
        '
        Me.UserIsEmriHarList1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserIsEmriHarList1.Location = New System.Drawing.Point(2, 22)
        Me.UserIsEmriHarList1.Name = "UserIsEmriHarList1"
        Me.UserIsEmriHarList1.Size = New System.Drawing.Size(1517, 402)
        Me.UserIsEmriHarList1.TabIndex = 4
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Horizontal = False
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 33)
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
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1521, 693)
        Me.SplitContainerControl1.SplitterPosition = 426
        Me.SplitContainerControl1.TabIndex = 9
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.UserIsEmriHarList1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1521, 426)
        Me.GroupControl1.TabIndex = 5
        Me.GroupControl1.Text = "İş Emirleri"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.GridControl1)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl2.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(1521, 255)
        Me.GroupControl2.TabIndex = 1
        Me.GroupControl2.Text = "Tüketilecek Stoklar"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(2, 22)
        Me.GridControl1.MainView = Me.GridViewTuketilecekler
        Me.GridControl1.MenuManager = Me.BarManager1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(1517, 231)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewTuketilecekler})
        '
        'GridViewTuketilecekler
        '
        Me.GridViewTuketilecekler.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colURTRECSTKKOD, Me.colURTRECSTKCINS, Me.colRECETEMIKTARI, Me.colURTRECMIKTAR, Me.colURTRECSTKBRM, Me.colOPERASYONDEPOBAKIYE, Me.colOPERASYONDEPOBAKIYEMRP})
        Me.GridViewTuketilecekler.GridControl = Me.GridControl1
        Me.GridViewTuketilecekler.Name = "GridViewTuketilecekler"
        Me.GridViewTuketilecekler.OptionsView.ShowGroupPanel = False
        '
        'colURTRECSTKKOD
        '
        Me.colURTRECSTKKOD.Caption = "Stok Kodu"
        Me.colURTRECSTKKOD.FieldName = "URTRECSTKKOD"
        Me.colURTRECSTKKOD.Name = "colURTRECSTKKOD"
        Me.colURTRECSTKKOD.Visible = True
        Me.colURTRECSTKKOD.VisibleIndex = 0
        '
        'colURTRECSTKCINS
        '
        Me.colURTRECSTKCINS.Caption = "Stok Adı"
        Me.colURTRECSTKCINS.FieldName = "URTRECSTKCINS"
        Me.colURTRECSTKCINS.Name = "colURTRECSTKCINS"
        Me.colURTRECSTKCINS.Visible = True
        Me.colURTRECSTKCINS.VisibleIndex = 1
        '
        'colRECETEMIKTARI
        '
        Me.colRECETEMIKTARI.Caption = "Birim Miktar"
        Me.colRECETEMIKTARI.FieldName = "RECETEMIKTARI"
        Me.colRECETEMIKTARI.Name = "colRECETEMIKTARI"
        Me.colRECETEMIKTARI.Visible = True
        Me.colRECETEMIKTARI.VisibleIndex = 2
        '
        'colURTRECMIKTAR
        '
        Me.colURTRECMIKTAR.Caption = "Toplam İhtiyaç Miktarı"
        Me.colURTRECMIKTAR.FieldName = "URTRECMIKTAR"
        Me.colURTRECMIKTAR.Name = "colURTRECMIKTAR"
        Me.colURTRECMIKTAR.Visible = True
        Me.colURTRECMIKTAR.VisibleIndex = 3
        '
        'colURTRECSTKBRM
        '
        Me.colURTRECSTKBRM.Caption = "Birim"
        Me.colURTRECSTKBRM.FieldName = "URTRECSTKBRM"
        Me.colURTRECSTKBRM.Name = "colURTRECSTKBRM"
        Me.colURTRECSTKBRM.Visible = True
        Me.colURTRECSTKBRM.VisibleIndex = 4
        '
        'colOPERASYONDEPOBAKIYE
        '
        Me.colOPERASYONDEPOBAKIYE.Caption = "Operasyon Deposundaki Miktarı"
        Me.colOPERASYONDEPOBAKIYE.FieldName = "OPERASYONDEPOBAKIYE"
        Me.colOPERASYONDEPOBAKIYE.Name = "colOPERASYONDEPOBAKIYE"
        Me.colOPERASYONDEPOBAKIYE.Visible = True
        Me.colOPERASYONDEPOBAKIYE.VisibleIndex = 5
        '
        'colOPERASYONDEPOBAKIYEMRP
        '
        Me.colOPERASYONDEPOBAKIYEMRP.Caption = "MRP Depolarındaki Miktarı"
        Me.colOPERASYONDEPOBAKIYEMRP.FieldName = "OPERASYONDEPOBAKIYEMRP"
        Me.colOPERASYONDEPOBAKIYEMRP.Name = "colOPERASYONDEPOBAKIYEMRP"
        Me.colOPERASYONDEPOBAKIYEMRP.Visible = True
        Me.colOPERASYONDEPOBAKIYEMRP.VisibleIndex = 6
        '
        'BarSubItem2
        '
        Me.BarSubItem2.AllowDrawArrow = DevExpress.Utils.DefaultBoolean.[True]
        Me.BarSubItem2.Caption = "Yazdır"
        Me.BarSubItem2.Id = 18
        Me.BarSubItem2.ImageOptions.Image = CType(resources.GetObject("BarSubItem2.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItem2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYazdir, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnTopluYazdir, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnOperasyonYazdir, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnBarkodYazdir, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.BarSubItem2.Name = "BarSubItem2"
        '
        'FrmIsEmriHarList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1521, 726)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IconOptions.Image = CType(resources.GetObject("FrmIsEmriHarList.IconOptions.Image"), System.Drawing.Image)
        Me.Name = "FrmIsEmriHarList"
        Me.Text = "İş Emri Listesi"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewTuketilecekler, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents UserIsEmriHarList1 As userIsEmriHarList
    Friend WithEvents btnIsEmriKapama As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnListele As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnKapat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnYazdir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDisaVer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTopluYazdir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnIsEmriYayindanKaldir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSatinalmaTalebiOlustur As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewTuketilecekler As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colURTRECSTKKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECSTKCINS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRECETEMIKTARI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECMIKTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECSTKBRM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnIsEmriIptal As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnOperasyonYazdir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnBarkodYazdir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents colOPERASYONDEPOBAKIYE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnOperasyonuGeriAl As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnOprKapamaDuzenle As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents colOPERASYONDEPOBAKIYEMRP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnTuketilecekDisaVer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem2 As DevExpress.XtraBars.BarSubItem
End Class
