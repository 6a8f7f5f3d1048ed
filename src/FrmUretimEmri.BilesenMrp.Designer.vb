Partial Class FrmUretimEmri
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmUretimEmri))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.btnOtoGenislikIhtıyac.Caption = "Otomatik Genişlik"
        Me.btnOtoGenislikIhtıyac.Id = 17
        Me.btnOtoGenislikIhtıyac.ImageOptions.Image = CType(resources.GetObject("btnOtoGenislikIhtıyac.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOtoGenislikIhtıyac.ImageOptions.LargeImage = CType(resources.GetObject("btnOtoGenislikIhtıyac.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnOtoGenislikIhtıyac.Name = "btnOtoGenislikIhtıyac"
        Me.btnSutunSecimiIhtiyac.Caption = "Sütun Seçimi"
        Me.btnSutunSecimiIhtiyac.Id = 18
        Me.btnSutunSecimiIhtiyac.ImageOptions.Image = CType(resources.GetObject("btnSutunSecimiIhtiyac.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSutunSecimiIhtiyac.ImageOptions.LargeImage = CType(resources.GetObject("btnSutunSecimiIhtiyac.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnSutunSecimiIhtiyac.Name = "btnSutunSecimiIhtiyac"
        Me.btnDisaVer.Caption = "Dışa Ver"
        Me.btnDisaVer.Id = 20
        Me.btnDisaVer.ImageOptions.Image = CType(resources.GetObject("btnDisaVer.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDisaVer.Name = "btnDisaVer"
        Me.BarButtonItem3.Caption = "Depo Fişini Görüntüle"
        Me.BarButtonItem3.Id = 21
        Me.BarButtonItem3.ImageOptions.Image = CType(resources.GetObject("BarButtonItem3.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem3.Name = "BarButtonItem3"
        Me.BarButtonItem3.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.btnStkKarti.Caption = "Stok Kartı"
        Me.btnStkKarti.Id = 22
        Me.btnStkKarti.ImageOptions.Image = CType(resources.GetObject("btnStkKarti.ImageOptions.Image"), System.Drawing.Image)
        Me.btnStkKarti.Name = "btnStkKarti"
        Me.btnDetayBilgi.Caption = "Stok Detay Bilgi"
        Me.btnDetayBilgi.Id = 23
        Me.btnDetayBilgi.ImageOptions.Image = CType(resources.GetObject("btnDetayBilgi.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDetayBilgi.Name = "btnDetayBilgi"
        Me.btnOtoGenislik.Caption = "Otomatik Genişlik"
        Me.btnOtoGenislik.Id = 24
        Me.btnOtoGenislik.ImageOptions.Image = CType(resources.GetObject("btnOtoGenislik.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOtoGenislik.Name = "btnOtoGenislik"
        Me.btnDepTalFisGoruntule.Caption = "Depo Fişini Görüntüle"
        Me.btnDepTalFisGoruntule.Id = 25
        Me.btnDepTalFisGoruntule.ImageOptions.Image = CType(resources.GetObject("btnDepTalFisGoruntule.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDepTalFisGoruntule.Name = "btnDepTalFisGoruntule"
        Me.btnDepoTalepleriniYayinla.Caption = "Depo Taleplerini Yayınla"
        Me.btnDepoTalepleriniYayinla.Id = 27
        Me.btnDepoTalepleriniYayinla.ImageOptions.Image = CType(resources.GetObject("btnDepoTalepleriniYayinla.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDepoTalepleriniYayinla.Name = "btnDepoTalepleriniYayinla"
        Me.btnIsEmriYayinla.Caption = "İş Emirlerini Yayınla"
        Me.btnIsEmriYayinla.Id = 29
        Me.btnIsEmriYayinla.ImageOptions.Image = CType(resources.GetObject("btnIsEmriYayinla.ImageOptions.Image"), System.Drawing.Image)
        Me.btnIsEmriYayinla.Name = "btnIsEmriYayinla"
        Me.btnOperasyonEkle.Caption = "Yeni Operasyon Ekle"
        Me.btnOperasyonEkle.Id = 36
        Me.btnOperasyonEkle.ImageOptions.Image = CType(resources.GetObject("btnOperasyonEkle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOperasyonEkle.Name = "btnOperasyonEkle"
        Me.BarButtonItem2.Caption = "Yazdır"
        Me.BarButtonItem2.Id = 37
        Me.BarButtonItem2.Name = "BarButtonItem2"
        Me.btnOperasyonSil.Caption = "Operasyon Sil"
        Me.btnOperasyonSil.Id = 39
        Me.btnOperasyonSil.ImageOptions.Image = CType(resources.GetObject("btnOperasyonSil.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOperasyonSil.Name = "btnOperasyonSil"
        Me.btnTümünüGenisletGant.Caption = "Tümünü Genişlet"
        Me.btnTümünüGenisletGant.Id = 41
        Me.btnTümünüGenisletGant.ImageOptions.Image = CType(resources.GetObject("btnTümünüGenisletGant.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTümünüGenisletGant.Name = "btnTümünüGenisletGant"
        Me.btnTumunuDaraltGant.Caption = "Tümünü Daralt"
        Me.btnTumunuDaraltGant.Id = 42
        Me.btnTumunuDaraltGant.ImageOptions.Image = CType(resources.GetObject("btnTumunuDaraltGant.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTumunuDaraltGant.Name = "btnTumunuDaraltGant"
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.NullText = "Seçim Yapınız ..."
        '
        'BarManager2
        '
        Me.BarManager2.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar4, Me.Bar3, Me.Bar5, Me.Bar7})
        Me.BarManager2.DockControls.Add(Me.BarDockControl1)
        Me.BarManager2.DockControls.Add(Me.BarDockControl2)
        Me.BarManager2.DockControls.Add(Me.BarDockControl3)
        Me.BarManager2.DockControls.Add(Me.BarDockControl4)
        Me.BarManager2.Form = Me
        Me.BarManager2.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnCopy, Me.btnSatirEkle, Me.btnSatirSil, Me.btnBilesenBilgileri, Me.BarButtonItem14, Me.btnDisaVerBilesen, Me.BarButtonItem16, Me.btnOtoGenislikBilesen, Me.btnArayaSatirEkle, Me.btnTumunuGenislet, Me.btnTumunuDaralt, Me.btnSutunSecimiBilesen, Me.btnBilesenKarti, Me.BarSubItem1, Me.btnBilesenDetayBilgi, Me.BarButtonItem19, Me.btnRecete, Me.BarButtonItem22, Me.btnYukari, Me.btnAsagi})
        Me.BarManager2.MainMenu = Me.Bar3
        Me.BarManager2.MaxItemId = 31
        '
        'Bar4
        '
        Me.Bar4.BarName = "Tools"
        Me.Bar4.DockCol = 0
        Me.Bar4.DockRow = 0
        Me.Bar4.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.Bar4.FloatLocation = New System.Drawing.Point(711, 820)
        Me.Bar4.FloatSize = New System.Drawing.Size(113, 254)
        Me.Bar4.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnBilesenBilgileri, True), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnTumunuGenislet, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnTumunuDaralt, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnArayaSatirEkle, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSatirEkle, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSatirSil, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnOtoGenislikBilesen, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSutunSecimiBilesen, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDisaVerBilesen, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItem1, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar4.OptionsBar.AllowQuickCustomization = False
        Me.Bar4.OptionsBar.DrawBorder = False
        Me.Bar4.OptionsBar.DrawDragBorder = False
        Me.Bar4.OptionsBar.UseWholeRow = True
        Me.Bar4.StandaloneBarDockControl = Me.StandaloneBarDockControl2
        Me.Bar4.Text = "Tools"
        '
        'btnBilesenBilgileri
        '
        Me.btnBilesenBilgileri.Caption = "Bileşen Bilgileri "
        Me.btnBilesenBilgileri.Id = 6
        Me.btnBilesenBilgileri.ItemAppearance.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(148, Byte), Integer))
        Me.btnBilesenBilgileri.ItemAppearance.Normal.Font = New System.Drawing.Font("Calibri", 9.75!)
        Me.btnBilesenBilgileri.ItemAppearance.Normal.ForeColor = System.Drawing.Color.White
        Me.btnBilesenBilgileri.ItemAppearance.Normal.Options.UseBackColor = True
        Me.btnBilesenBilgileri.ItemAppearance.Normal.Options.UseFont = True
        Me.btnBilesenBilgileri.ItemAppearance.Normal.Options.UseForeColor = True
        Me.btnBilesenBilgileri.Name = "btnBilesenBilgileri"
        Me.btnBilesenBilgileri.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnTumunuGenislet
        '
        Me.btnTumunuGenislet.Caption = "Tümünü Genişlet"
        Me.btnTumunuGenislet.Id = 19
        Me.btnTumunuGenislet.ImageOptions.Image = CType(resources.GetObject("btnTumunuGenislet.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTumunuGenislet.ImageOptions.LargeImage = CType(resources.GetObject("btnTumunuGenislet.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnTumunuGenislet.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.G), System.Windows.Forms.Keys))
        Me.btnTumunuGenislet.Name = "btnTumunuGenislet"
        '
        'btnTumunuDaralt
        '
        Me.btnTumunuDaralt.Caption = "Tümünü Daralt"
        Me.btnTumunuDaralt.Id = 20
        Me.btnTumunuDaralt.ImageOptions.Image = CType(resources.GetObject("btnTumunuDaralt.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTumunuDaralt.ImageOptions.LargeImage = CType(resources.GetObject("btnTumunuDaralt.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnTumunuDaralt.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys))
        Me.btnTumunuDaralt.Name = "btnTumunuDaralt"
        '
        'btnArayaSatirEkle
        '
        Me.btnArayaSatirEkle.Caption = "Ana Satır Ekle"
        Me.btnArayaSatirEkle.Id = 16
        Me.btnArayaSatirEkle.ImageOptions.Image = CType(resources.GetObject("btnArayaSatirEkle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnArayaSatirEkle.ImageOptions.LargeImage = CType(resources.GetObject("btnArayaSatirEkle.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnArayaSatirEkle.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) Or System.Windows.Forms.Keys.Insert), System.Windows.Forms.Keys))
        Me.btnArayaSatirEkle.Name = "btnArayaSatirEkle"
        Me.btnArayaSatirEkle.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnSatirEkle
        '
        Me.btnSatirEkle.Caption = "Satır Ekle"
        Me.btnSatirEkle.Id = 4
        Me.btnSatirEkle.ImageOptions.Image = CType(resources.GetObject("btnSatirEkle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSatirEkle.ImageOptions.LargeImage = CType(resources.GetObject("btnSatirEkle.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnSatirEkle.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Insert), System.Windows.Forms.Keys))
        Me.btnSatirEkle.Name = "btnSatirEkle"
        '
        'btnSatirSil
        '
        Me.btnSatirSil.Caption = "Satır Sil"
        Me.btnSatirSil.Id = 5
        Me.btnSatirSil.ImageOptions.Image = CType(resources.GetObject("btnSatirSil.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSatirSil.ImageOptions.LargeImage = CType(resources.GetObject("btnSatirSil.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnSatirSil.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys))
        Me.btnSatirSil.Name = "btnSatirSil"
        '
        'btnOtoGenislikBilesen
        '
        Me.btnOtoGenislikBilesen.Caption = "Otomatik Genişlik"
        Me.btnOtoGenislikBilesen.Id = 15
        Me.btnOtoGenislikBilesen.ImageOptions.Image = CType(resources.GetObject("btnOtoGenislikBilesen.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOtoGenislikBilesen.ImageOptions.LargeImage = CType(resources.GetObject("btnOtoGenislikBilesen.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnOtoGenislikBilesen.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys))
        Me.btnOtoGenislikBilesen.Name = "btnOtoGenislikBilesen"
        '
        'btnSutunSecimiBilesen
        '
        Me.btnSutunSecimiBilesen.Caption = "Sütun Seçimi"
        Me.btnSutunSecimiBilesen.Id = 22
        Me.btnSutunSecimiBilesen.ImageOptions.Image = CType(resources.GetObject("btnSutunSecimiBilesen.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSutunSecimiBilesen.ImageOptions.LargeImage = CType(resources.GetObject("btnSutunSecimiBilesen.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnSutunSecimiBilesen.Name = "btnSutunSecimiBilesen"
        '
        'btnDisaVerBilesen
        '
        Me.btnDisaVerBilesen.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnDisaVerBilesen.Caption = "Dışa Ver"
        Me.btnDisaVerBilesen.Id = 8
        Me.btnDisaVerBilesen.ImageOptions.Image = CType(resources.GetObject("btnDisaVerBilesen.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDisaVerBilesen.ImageOptions.LargeImage = CType(resources.GetObject("btnDisaVerBilesen.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnDisaVerBilesen.Name = "btnDisaVerBilesen"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Bileşen"
        Me.BarSubItem1.Id = 24
        Me.BarSubItem1.ImageOptions.Image = CType(resources.GetObject("BarSubItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnBilesenKarti), New DevExpress.XtraBars.LinkPersistInfo(Me.btnBilesenDetayBilgi), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnRecete, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'btnBilesenKarti
        '
        Me.btnBilesenKarti.Caption = "Bileşen Kartı"
        Me.btnBilesenKarti.Id = 23
        Me.btnBilesenKarti.Name = "btnBilesenKarti"
        '
        'btnBilesenDetayBilgi
        '
        Me.btnBilesenDetayBilgi.Caption = "Bileşen Detay Bilgi"
        Me.btnBilesenDetayBilgi.Id = 25
        Me.btnBilesenDetayBilgi.Name = "btnBilesenDetayBilgi"
        '
        'btnRecete
        '
        Me.btnRecete.Caption = "Reçete Kartı"
        Me.btnRecete.Id = 27
        Me.btnRecete.Name = "btnRecete"
        '
        'Bar3
        '
        Me.Bar3.BarName = "Custom 3"
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.Bar3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnOtoGenislikIhtıyac, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSutunSecimiIhtiyac, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItem2, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDisaVerIhtıyac, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar3.OptionsBar.AllowQuickCustomization = False
        Me.Bar3.OptionsBar.DrawDragBorder = False
        Me.Bar3.OptionsBar.MultiLine = True
        Me.Bar3.OptionsBar.UseWholeRow = True
        Me.Bar3.Text = "Custom 3"
        '
        'Bar5
        '
        Me.Bar5.BarName = "Custom 4"
        Me.Bar5.DockCol = 0
        Me.Bar5.DockRow = 0
        Me.Bar5.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.Bar5.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDepoTalepleriniYayinla, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDepTalFisGoruntule, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDisaVer, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnStkKarti, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDetayBilgi, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnOtoGenislik, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar5.OptionsBar.DrawBorder = False
        Me.Bar5.OptionsBar.DrawDragBorder = False
        Me.Bar5.OptionsBar.UseWholeRow = True
        Me.Bar5.StandaloneBarDockControl = Me.StandaloneBarDockControl1
        Me.Bar5.Text = "Custom 4"
        '
        'Bar7
        '
        Me.Bar7.BarName = "Custom 5"
        Me.Bar7.DockCol = 0
        Me.Bar7.DockRow = 0
        Me.Bar7.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.Bar7.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnYukari), New DevExpress.XtraBars.LinkPersistInfo(Me.btnAsagi)})
        Me.Bar7.OptionsBar.DrawDragBorder = False
        Me.Bar7.OptionsBar.UseWholeRow = True
        Me.Bar7.StandaloneBarDockControl = Me.StandaloneBarDockControl4
        Me.Bar7.Text = "Custom 5"
        '
        'btnYukari
        '
        Me.btnYukari.Caption = "Yukarı"
        Me.btnYukari.Id = 29
        Me.btnYukari.ImageOptions.Image = CType(resources.GetObject("btnYukari.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYukari.Name = "btnYukari"
        '
        'btnAsagi
        '
        Me.btnAsagi.Caption = "Aşağı"
        Me.btnAsagi.Id = 30
        Me.btnAsagi.ImageOptions.Image = CType(resources.GetObject("btnAsagi.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAsagi.Name = "btnAsagi"
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Manager = Me.BarManager2
        Me.BarDockControl1.Size = New System.Drawing.Size(1393, 0)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 765)
        Me.BarDockControl2.Manager = Me.BarManager2
        Me.BarDockControl2.Size = New System.Drawing.Size(1393, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl3.Manager = Me.BarManager2
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 765)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(1393, 0)
        Me.BarDockControl4.Manager = Me.BarManager2
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 765)
        '
        'btnCopy
        '
        Me.btnCopy.Caption = "Revizyon"
        Me.btnCopy.Enabled = False
        Me.btnCopy.Id = 2
        Me.btnCopy.ImageOptions.Image = CType(resources.GetObject("btnCopy.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCopy.ImageOptions.LargeImage = CType(resources.GetObject("btnCopy.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnCopy.Name = "btnCopy"
        '
        'BarButtonItem14
        '
        Me.BarButtonItem14.Caption = "Kaydet && Yeni"
        Me.BarButtonItem14.Id = 7
        Me.BarButtonItem14.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys))
        Me.BarButtonItem14.Name = "BarButtonItem14"
        '
        'BarButtonItem16
        '
        Me.BarButtonItem16.Caption = "Sil"
        Me.BarButtonItem16.Id = 13
        Me.BarButtonItem16.Name = "BarButtonItem16"
        '
        'BarButtonItem19
        '
        Me.BarButtonItem19.Caption = "BarButtonItem19"
        Me.BarButtonItem19.Id = 26
        Me.BarButtonItem19.Name = "BarButtonItem19"
        '
        'BarButtonItem22
        '
        Me.BarButtonItem22.Caption = "BarButtonItem22"
        Me.BarButtonItem22.Id = 28
        Me.BarButtonItem22.Name = "BarButtonItem22"
        Me.BarButtonItem22.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 33)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tabFisBilgileri
        Me.XtraTabControl1.Size = New System.Drawing.Size(1393, 732)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabFisBilgileri, Me.XtraTabPage2, Me.XtraTabPage4, Me.tabGecmis, Me.tabGant, Me.tabGerceklesenGantt})
        '
        'tabFisBilgileri
        '
        Me.tabFisBilgileri.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.tabFisBilgileri.Appearance.Header.Options.UseFont = True
        Me.tabFisBilgileri.Controls.Add(Me.XtraTabControl2)
        Me.tabFisBilgileri.Controls.Add(Me.GroupControl3)
        Me.tabFisBilgileri.ImageOptions.Image = CType(resources.GetObject("tabFisBilgileri.ImageOptions.Image"), System.Drawing.Image)
        Me.tabFisBilgileri.Name = "tabFisBilgileri"
        Me.tabFisBilgileri.Size = New System.Drawing.Size(1391, 706)
        Me.tabFisBilgileri.Text = "Fiş Bilgileri"
        '
        'XtraTabControl2
        '
        Me.XtraTabControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.XtraTabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl2.Location = New System.Drawing.Point(0, 311)
        Me.XtraTabControl2.Name = "XtraTabControl2"
        Me.XtraTabControl2.SelectedTabPage = Me.XtraTabPage3
        Me.XtraTabControl2.Size = New System.Drawing.Size(1391, 395)
        Me.XtraTabControl2.TabIndex = 1009
        Me.XtraTabControl2.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage3, Me.tabMRP, Me.tabDepoTalepleri, Me.tabSatinalmaTalep, Me.tabIsEmri, Me.tabDokuman})
        '
        'XtraTabPage3
        '
        Me.XtraTabPage3.Appearance.Header.BackColor = DevExpress.LookAndFeel.DXSkinColors.FillColors.Primary
        Me.XtraTabPage3.Appearance.Header.Options.UseBackColor = True
        Me.XtraTabPage3.Controls.Add(Me.GroupControl1)
        Me.XtraTabPage3.ImageOptions.Image = CType(resources.GetObject("XtraTabPage3.ImageOptions.Image"), System.Drawing.Image)
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.Size = New System.Drawing.Size(1389, 369)
        Me.XtraTabPage3.Text = "Bileşen Listesi"
        '
        'GroupControl1
        '
        Me.GroupControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupControl1.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl1.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl1.Controls.Add(Me.TreeListUretimEmri)
        Me.GroupControl1.Controls.Add(Me.StandaloneBarDockControl2)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.ShowCaption = False
        Me.GroupControl1.Size = New System.Drawing.Size(1389, 369)
        Me.GroupControl1.TabIndex = 6
        Me.GroupControl1.Text = "Bileşenler"
        '
        'TreeListUretimEmri
        '
        Me.TreeListUretimEmri.Appearance.Caption.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.TreeListUretimEmri.Appearance.Caption.Options.UseFont = True
        Me.TreeListUretimEmri.Appearance.Caption.Options.UseTextOptions = True
        Me.TreeListUretimEmri.Appearance.Caption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.TreeListUretimEmri.Appearance.Caption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.TreeListUretimEmri.Appearance.HeaderPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.TreeListUretimEmri.Appearance.HeaderPanel.Options.UseFont = True
        Me.TreeListUretimEmri.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.TreeListUretimEmri.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TreeListUretimEmri.Appearance.OddRow.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TreeListUretimEmri.Appearance.OddRow.Options.UseBackColor = True
        Me.TreeListUretimEmri.CaptionHeight = 50
        Me.TreeListUretimEmri.ColumnPanelRowHeight = 35
        Me.TreeListUretimEmri.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.colUrunKodu, Me.colUrunCinsi, Me.colStkBrm, Me.colURTRECMIKTAR, Me.colURTRECMIKTAR2, Me.colURTRECMIKTAR3, Me.colOperasyon, Me.TreeListColumn4, Me.colURTRECEN, Me.colURTRECBOY, Me.colURTRECKALINLIK, Me.TreeListColumn8, Me.TreeListColumn9, Me.TreeListColumn11, Me.TreeListColumn12, Me.colURTRECDEPMIKTAR, Me.colURTRECHESMIKTAR, Me.colURTRECRECMIKTAR, Me.TreeListColumn22})
        Me.TreeListUretimEmri.CustomizationFormBounds = New System.Drawing.Rectangle(1284, 206, 252, 386)
        Me.TreeListUretimEmri.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeListUretimEmri.Location = New System.Drawing.Point(0, 26)
        Me.TreeListUretimEmri.Name = "TreeListUretimEmri"
        Me.TreeListUretimEmri.NewItemRowText = "Yeni Kayıt"
        Me.TreeListUretimEmri.OptionsBehavior.PopulateServiceColumns = True
        Me.TreeListUretimEmri.OptionsCustomization.AllowSort = False
        Me.TreeListUretimEmri.OptionsSelection.MultiSelect = True
        Me.TreeListUretimEmri.OptionsView.AutoWidth = False
        Me.TreeListUretimEmri.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.TreeListUretimEmri.OptionsView.EnableAppearanceOddRow = True
        Me.TreeListUretimEmri.OptionsView.FocusRectStyle = DevExpress.XtraTreeList.DrawFocusRectStyle.RowFullFocus
        Me.TreeListUretimEmri.OptionsView.RowImagesShowMode = DevExpress.XtraTreeList.RowImagesShowMode.InCell
        Me.TreeListUretimEmri.OptionsView.ShowAutoFilterRow = True
        Me.TreeListUretimEmri.OptionsView.ShowIndentAsRowStyle = True
        Me.TreeListUretimEmri.OptionsView.ShowSummaryFooter = True
        Me.TreeListUretimEmri.ParentFieldName = "PARENTID"
        Me.TreeListUretimEmri.PreviewFieldName = "URTRECSTKCINS"
        Me.TreeListUretimEmri.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secStkKod, Me.secBirim, Me.secMiktar, Me.RepositoryItemCheckedComboBoxEdit1, Me.secRecTip, Me.secBilesenTipi})
        Me.TreeListUretimEmri.Size = New System.Drawing.Size(1389, 343)
        Me.TreeListUretimEmri.TabIndex = 1
        '
        'colUrunKodu
        '
        Me.colUrunKodu.Caption = "Stok Kodu"
        Me.colUrunKodu.ColumnEdit = Me.secStkKod
        Me.colUrunKodu.FieldName = "URTRECSTKKOD"
        Me.colUrunKodu.Name = "colUrunKodu"
        Me.colUrunKodu.OptionsColumn.AllowSort = True
        Me.colUrunKodu.RowFooterSummary = DevExpress.XtraTreeList.SummaryItemType.Count
        Me.colUrunKodu.SummaryFooter = DevExpress.XtraTreeList.SummaryItemType.Count
        Me.colUrunKodu.Visible = True
        Me.colUrunKodu.VisibleIndex = 2
        Me.colUrunKodu.Width = 120
        '
        'secStkKod
        '
        Me.secStkKod.AutoHeight = False
        Me.secStkKod.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Minus, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.secStkKod.Name = "secStkKod"
        Me.secStkKod.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'colUrunCinsi
        '
        Me.colUrunCinsi.Caption = "Stok Adı"
        Me.colUrunCinsi.FieldName = "URTRECSTKCINS"
        Me.colUrunCinsi.Name = "colUrunCinsi"
        Me.colUrunCinsi.OptionsColumn.AllowEdit = False
        Me.colUrunCinsi.OptionsColumn.AllowSort = True
        Me.colUrunCinsi.Visible = True
        Me.colUrunCinsi.VisibleIndex = 3
        Me.colUrunCinsi.Width = 200
        '
        'colStkBrm
        '
        Me.colStkBrm.Caption = "Birim"
        Me.colStkBrm.ColumnEdit = Me.secBirim
        Me.colStkBrm.FieldName = "URTRECSTKBRM"
        Me.colStkBrm.Name = "colStkBrm"
        Me.colStkBrm.OptionsColumn.AllowEdit = False
        Me.colStkBrm.OptionsColumn.AllowSort = True
        Me.colStkBrm.Visible = True
        Me.colStkBrm.VisibleIndex = 4
        Me.colStkBrm.Width = 58
        '
        'secBirim
        '
        Me.secBirim.AutoHeight = False
        Me.secBirim.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secBirim.Name = "secBirim"
        '
        'colURTRECMIKTAR
        '
        Me.colURTRECMIKTAR.AppearanceCell.Options.UseTextOptions = True
        Me.colURTRECMIKTAR.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colURTRECMIKTAR.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colURTRECMIKTAR.AppearanceHeader.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Question
        Me.colURTRECMIKTAR.AppearanceHeader.Options.UseFont = True
        Me.colURTRECMIKTAR.AppearanceHeader.Options.UseForeColor = True
        Me.colURTRECMIKTAR.Caption = "İş Emri Miktarı"
        Me.colURTRECMIKTAR.ColumnEdit = Me.secMiktar
        Me.colURTRECMIKTAR.FieldName = "URTRECMIKTAR"
        Me.colURTRECMIKTAR.Format.FormatString = "n2"
        Me.colURTRECMIKTAR.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colURTRECMIKTAR.Name = "colURTRECMIKTAR"
        Me.colURTRECMIKTAR.OptionsColumn.AllowEdit = False
        Me.colURTRECMIKTAR.OptionsColumn.AllowSort = True
        Me.colURTRECMIKTAR.RowFooterSummary = DevExpress.XtraTreeList.SummaryItemType.Sum
        Me.colURTRECMIKTAR.SummaryFooter = DevExpress.XtraTreeList.SummaryItemType.Sum
        Me.colURTRECMIKTAR.SummaryFooterStrFormat = "{0:n2}"
        Me.colURTRECMIKTAR.Visible = True
        Me.colURTRECMIKTAR.VisibleIndex = 5
        Me.colURTRECMIKTAR.Width = 74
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
        'colURTRECMIKTAR2
        '
        Me.colURTRECMIKTAR2.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colURTRECMIKTAR2.AppearanceHeader.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Question
        Me.colURTRECMIKTAR2.AppearanceHeader.Options.UseFont = True
        Me.colURTRECMIKTAR2.AppearanceHeader.Options.UseForeColor = True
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
        Me.colURTRECMIKTAR2.VisibleIndex = 9
        '
        'colURTRECMIKTAR3
        '
        Me.colURTRECMIKTAR3.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colURTRECMIKTAR3.AppearanceHeader.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Question
        Me.colURTRECMIKTAR3.AppearanceHeader.Options.UseFont = True
        Me.colURTRECMIKTAR3.AppearanceHeader.Options.UseForeColor = True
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
        Me.colURTRECMIKTAR3.VisibleIndex = 10
        '
        'colOperasyon
        '
        Me.colOperasyon.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colOperasyon.AppearanceHeader.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Question
        Me.colOperasyon.AppearanceHeader.Options.UseFont = True
        Me.colOperasyon.AppearanceHeader.Options.UseForeColor = True
        Me.colOperasyon.Caption = "Operasyon"
        Me.colOperasyon.ColumnEdit = Me.RepositoryItemCheckedComboBoxEdit1
        Me.colOperasyon.FieldName = "URTRECOPR"
        Me.colOperasyon.Name = "colOperasyon"
        Me.colOperasyon.OptionsColumn.AllowEdit = False
        Me.colOperasyon.OptionsColumn.AllowSort = True
        Me.colOperasyon.Visible = True
        Me.colOperasyon.VisibleIndex = 11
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
        Me.TreeListColumn4.OptionsColumn.AllowEdit = False
        Me.TreeListColumn4.OptionsColumn.AllowSort = True
        Me.TreeListColumn4.Visible = True
        Me.TreeListColumn4.VisibleIndex = 16
        Me.TreeListColumn4.Width = 183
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
        Me.colURTRECEN.VisibleIndex = 13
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
        Me.colURTRECBOY.VisibleIndex = 14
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
        Me.colURTRECKALINLIK.VisibleIndex = 15
        '
        'TreeListColumn8
        '
        Me.TreeListColumn8.Caption = "Kalite"
        Me.TreeListColumn8.FieldName = "URTRECKALITE"
        Me.TreeListColumn8.Name = "TreeListColumn8"
        Me.TreeListColumn8.OptionsColumn.AllowEdit = False
        Me.TreeListColumn8.OptionsColumn.AllowSort = True
        Me.TreeListColumn8.Visible = True
        Me.TreeListColumn8.VisibleIndex = 17
        '
        'TreeListColumn9
        '
        Me.TreeListColumn9.Caption = "Ürün Grubu"
        Me.TreeListColumn9.FieldName = "URTRECSTKGRUP"
        Me.TreeListColumn9.Name = "TreeListColumn9"
        Me.TreeListColumn9.OptionsColumn.AllowEdit = False
        Me.TreeListColumn9.OptionsColumn.AllowSort = True
        Me.TreeListColumn9.Visible = True
        Me.TreeListColumn9.VisibleIndex = 18
        '
        'TreeListColumn11
        '
        Me.TreeListColumn11.Caption = "Üst Kod"
        Me.TreeListColumn11.FieldName = "URTEMRHARUSTKOD"
        Me.TreeListColumn11.Name = "TreeListColumn11"
        Me.TreeListColumn11.OptionsColumn.AllowEdit = False
        Me.TreeListColumn11.OptionsColumn.AllowSort = True
        Me.TreeListColumn11.Visible = True
        Me.TreeListColumn11.VisibleIndex = 12
        '
        'TreeListColumn12
        '
        Me.TreeListColumn12.Caption = "Bileşen Tipi"
        Me.TreeListColumn12.ColumnEdit = Me.secBilesenTipi
        Me.TreeListColumn12.FieldName = "URTRECSATIRTIP"
        Me.TreeListColumn12.Name = "TreeListColumn12"
        Me.TreeListColumn12.OptionsColumn.AllowEdit = False
        Me.TreeListColumn12.OptionsColumn.AllowSort = True
        Me.TreeListColumn12.Visible = True
        Me.TreeListColumn12.VisibleIndex = 1
        '
        'secBilesenTipi
        '
        Me.secBilesenTipi.AutoHeight = False
        Me.secBilesenTipi.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secBilesenTipi.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ID", "Name1"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("NAME", "Name2")})
        Me.secBilesenTipi.Name = "secBilesenTipi"
        Me.secBilesenTipi.NullText = ""
        '
        'colURTRECDEPMIKTAR
        '
        Me.colURTRECDEPMIKTAR.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colURTRECDEPMIKTAR.AppearanceHeader.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Question
        Me.colURTRECDEPMIKTAR.AppearanceHeader.Options.UseFont = True
        Me.colURTRECDEPMIKTAR.AppearanceHeader.Options.UseForeColor = True
        Me.colURTRECDEPMIKTAR.Caption = "Depodan Tüketilecek Miktar"
        Me.colURTRECDEPMIKTAR.FieldName = "URTRECDEPMIKTAR"
        Me.colURTRECDEPMIKTAR.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colURTRECDEPMIKTAR.Name = "colURTRECDEPMIKTAR"
        Me.colURTRECDEPMIKTAR.OptionsColumn.AllowEdit = False
        Me.colURTRECDEPMIKTAR.OptionsColumn.AllowSort = True
        Me.colURTRECDEPMIKTAR.Visible = True
        Me.colURTRECDEPMIKTAR.VisibleIndex = 6
        Me.colURTRECDEPMIKTAR.Width = 86
        '
        'colURTRECHESMIKTAR
        '
        Me.colURTRECHESMIKTAR.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colURTRECHESMIKTAR.AppearanceHeader.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Question
        Me.colURTRECHESMIKTAR.AppearanceHeader.Options.UseFont = True
        Me.colURTRECHESMIKTAR.AppearanceHeader.Options.UseForeColor = True
        Me.colURTRECHESMIKTAR.Caption = "Hesaplanan Miktar"
        Me.colURTRECHESMIKTAR.FieldName = "URTRECHESMIKTAR"
        Me.colURTRECHESMIKTAR.Format.FormatString = "n2"
        Me.colURTRECHESMIKTAR.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colURTRECHESMIKTAR.Name = "colURTRECHESMIKTAR"
        Me.colURTRECHESMIKTAR.OptionsColumn.AllowEdit = False
        Me.colURTRECHESMIKTAR.OptionsColumn.AllowSort = True
        Me.colURTRECHESMIKTAR.Visible = True
        Me.colURTRECHESMIKTAR.VisibleIndex = 8
        Me.colURTRECHESMIKTAR.Width = 69
        '
        'colURTRECRECMIKTAR
        '
        Me.colURTRECRECMIKTAR.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colURTRECRECMIKTAR.AppearanceHeader.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Question
        Me.colURTRECRECMIKTAR.AppearanceHeader.Options.UseFont = True
        Me.colURTRECRECMIKTAR.AppearanceHeader.Options.UseForeColor = True
        Me.colURTRECRECMIKTAR.Caption = "Reçete Miktarı"
        Me.colURTRECRECMIKTAR.FieldName = "URTRECRECMIKTAR"
        Me.colURTRECRECMIKTAR.Format.FormatString = "n2"
        Me.colURTRECRECMIKTAR.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colURTRECRECMIKTAR.Name = "colURTRECRECMIKTAR"
        Me.colURTRECRECMIKTAR.OptionsColumn.AllowEdit = False
        Me.colURTRECRECMIKTAR.OptionsColumn.AllowSort = True
        Me.colURTRECRECMIKTAR.Visible = True
        Me.colURTRECRECMIKTAR.VisibleIndex = 7
        '
        'TreeListColumn22
        '
        Me.TreeListColumn22.Caption = "Öge No."
        Me.TreeListColumn22.FieldName = "URTEMRHAROGENO"
        Me.TreeListColumn22.Name = "TreeListColumn22"
        Me.TreeListColumn22.OptionsColumn.AllowEdit = False
        Me.TreeListColumn22.OptionsColumn.AllowSort = True
        Me.TreeListColumn22.Visible = True
        Me.TreeListColumn22.VisibleIndex = 0
        '
        'secRecTip
        '
        Me.secRecTip.AutoHeight = False
        Me.secRecTip.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secRecTip.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "Name1"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("name", "Name2")})
        Me.secRecTip.Name = "secRecTip"
        Me.secRecTip.NullText = ""
        '
        'tabMRP
        '
        Me.tabMRP.Controls.Add(Me.GridControl1)
        Me.tabMRP.Controls.Add(Me.StandaloneBarDockControl6)
        Me.tabMRP.ImageOptions.Image = CType(resources.GetObject("tabMRP.ImageOptions.Image"), System.Drawing.Image)
        Me.tabMRP.Name = "tabMRP"
        Me.tabMRP.Size = New System.Drawing.Size(1389, 369)
        Me.tabMRP.Text = "MRP"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 30)
        Me.GridControl1.MainView = Me.GridViewMRP
        Me.GridControl1.MenuManager = Me.BarManager1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(1389, 339)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewMRP})
        '
        'GridViewMRP
        '
        Me.GridViewMRP.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.colURTEMRMRPRECMIKTAR, Me.colURTEMRMRPDEPBAKIYE, Me.colURTEMRMRPSTKSINYAL, Me.colURTEMRMRPDEPOTALEPMIKTAR, Me.colURTEMRMRPISEMRIMIKTAR, Me.coURTEMRMRPSATINALMASIPMIKTAR, Me.colURTEMRMRPSATISSIPMIKTAR, Me.colURTEMRMRPONAYLITALMIKTAR, Me.colURTEMRMRPSANALBAKIYE})
        Me.GridViewMRP.GridControl = Me.GridControl1
        Me.GridViewMRP.Name = "GridViewMRP"
        Me.GridViewMRP.OptionsView.ShowGroupPanel = False
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Stok Kodu"
        Me.GridColumn3.FieldName = "URTEMRMRPSTKKOD"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 0
        Me.GridColumn3.Width = 134
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Stok Cinsi"
        Me.GridColumn4.FieldName = "URTEMRMRPSTKCINS"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 1
        Me.GridColumn4.Width = 134
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Birim"
        Me.GridColumn5.FieldName = "URTEMRMRPSTKBRM"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 2
        Me.GridColumn5.Width = 134
        '
        'colURTEMRMRPRECMIKTAR
        '
        Me.colURTEMRMRPRECMIKTAR.Caption = "Reçete İhtiyaç Miktarı"
        Me.colURTEMRMRPRECMIKTAR.DisplayFormat.FormatString = "n2"
        Me.colURTEMRMRPRECMIKTAR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colURTEMRMRPRECMIKTAR.FieldName = "URTEMRMRPRECMIKTAR"
        Me.colURTEMRMRPRECMIKTAR.GroupFormat.FormatString = "n2"
        Me.colURTEMRMRPRECMIKTAR.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colURTEMRMRPRECMIKTAR.Name = "colURTEMRMRPRECMIKTAR"
        Me.colURTEMRMRPRECMIKTAR.Visible = True
        Me.colURTEMRMRPRECMIKTAR.VisibleIndex = 3
        Me.colURTEMRMRPRECMIKTAR.Width = 134
        '
        'colURTEMRMRPDEPBAKIYE
        '
        Me.colURTEMRMRPDEPBAKIYE.Caption = "Depodaki Stok Miktarı"
        Me.colURTEMRMRPDEPBAKIYE.DisplayFormat.FormatString = "n2"
        Me.colURTEMRMRPDEPBAKIYE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colURTEMRMRPDEPBAKIYE.FieldName = "URTEMRMRPDEPBAKIYE"
        Me.colURTEMRMRPDEPBAKIYE.GroupFormat.FormatString = "n2"
        Me.colURTEMRMRPDEPBAKIYE.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colURTEMRMRPDEPBAKIYE.Name = "colURTEMRMRPDEPBAKIYE"
        Me.colURTEMRMRPDEPBAKIYE.Visible = True
        Me.colURTEMRMRPDEPBAKIYE.VisibleIndex = 5
        Me.colURTEMRMRPDEPBAKIYE.Width = 134
        '
        'colURTEMRMRPSTKSINYAL
        '
        Me.colURTEMRMRPSTKSINYAL.Caption = "Sinyal Seviyesi"
        Me.colURTEMRMRPSTKSINYAL.DisplayFormat.FormatString = "n2"
        Me.colURTEMRMRPSTKSINYAL.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colURTEMRMRPSTKSINYAL.FieldName = "URTEMRMRPSTKSINYAL"
        Me.colURTEMRMRPSTKSINYAL.GroupFormat.FormatString = "n2"
        Me.colURTEMRMRPSTKSINYAL.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colURTEMRMRPSTKSINYAL.Name = "colURTEMRMRPSTKSINYAL"
        Me.colURTEMRMRPSTKSINYAL.Visible = True
        Me.colURTEMRMRPSTKSINYAL.VisibleIndex = 4
        Me.colURTEMRMRPSTKSINYAL.Width = 134
        '
        'colURTEMRMRPDEPOTALEPMIKTAR
        '
        Me.colURTEMRMRPDEPOTALEPMIKTAR.Caption = "Açılmış Depo Talep Miktarı"
        Me.colURTEMRMRPDEPOTALEPMIKTAR.DisplayFormat.FormatString = "n2"
        Me.colURTEMRMRPDEPOTALEPMIKTAR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colURTEMRMRPDEPOTALEPMIKTAR.FieldName = "URTEMRMRPDEPOTALEPMIKTAR"
        Me.colURTEMRMRPDEPOTALEPMIKTAR.GroupFormat.FormatString = "n2"
        Me.colURTEMRMRPDEPOTALEPMIKTAR.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colURTEMRMRPDEPOTALEPMIKTAR.Name = "colURTEMRMRPDEPOTALEPMIKTAR"
        Me.colURTEMRMRPDEPOTALEPMIKTAR.Visible = True
        Me.colURTEMRMRPDEPOTALEPMIKTAR.VisibleIndex = 9
        Me.colURTEMRMRPDEPOTALEPMIKTAR.Width = 150
        '
        'colURTEMRMRPISEMRIMIKTAR
        '
        Me.colURTEMRMRPISEMRIMIKTAR.Caption = "Açılmış İş Emri Miktarı"
        Me.colURTEMRMRPISEMRIMIKTAR.DisplayFormat.FormatString = "n2"
        Me.colURTEMRMRPISEMRIMIKTAR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colURTEMRMRPISEMRIMIKTAR.FieldName = "URTEMRMRPISEMRIMIKTAR"
        Me.colURTEMRMRPISEMRIMIKTAR.GroupFormat.FormatString = "n2"
        Me.colURTEMRMRPISEMRIMIKTAR.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colURTEMRMRPISEMRIMIKTAR.Name = "colURTEMRMRPISEMRIMIKTAR"
        Me.colURTEMRMRPISEMRIMIKTAR.Visible = True
        Me.colURTEMRMRPISEMRIMIKTAR.VisibleIndex = 7
        Me.colURTEMRMRPISEMRIMIKTAR.Width = 130
        '
        'coURTEMRMRPSATINALMASIPMIKTAR
        '
        Me.coURTEMRMRPSATINALMASIPMIKTAR.Caption = "Açılmış Satınalma Sipariş Miktarı"
        Me.coURTEMRMRPSATINALMASIPMIKTAR.DisplayFormat.FormatString = "n2"
        Me.coURTEMRMRPSATINALMASIPMIKTAR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.coURTEMRMRPSATINALMASIPMIKTAR.FieldName = "URTEMRMRPSATINALMASIPMIKTAR"
        Me.coURTEMRMRPSATINALMASIPMIKTAR.GroupFormat.FormatString = "n2"
        Me.coURTEMRMRPSATINALMASIPMIKTAR.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric

    End Sub

End Class
