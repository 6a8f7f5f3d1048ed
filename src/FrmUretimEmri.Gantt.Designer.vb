Partial Class FrmUretimEmri
    Inherits DevExpress.XtraEditors.XtraForm

    '''<summary>
    '''Required method for Designer support - do not modify
    '''the contents of this method with the code editor.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmUretimEmri))
        GridColumn36.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        GridColumn36.Name = "GridColumn36"
        GridColumn36.Visible = True
        GridColumn36.VisibleIndex = 0
        GridColumn37.Caption = "Konu"
        GridColumn37.ColumnEdit = secLogKonu
        GridColumn37.FieldName = "LOGKONU"
        GridColumn37.Name = "GridColumn37"
        GridColumn37.Visible = True
        GridColumn37.VisibleIndex = 1
        secLogKonu.AutoHeight = False
        secLogKonu.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        secLogKonu.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ID", "Log Enum", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("NAME", "Log Konu")})
        secLogKonu.Name = "secLogKonu"
        secLogKonu.NullText = ""
        GridColumn38.Caption = "Kod"
        GridColumn38.FieldName = "LOGKYTKOD"
        GridColumn38.Name = "GridColumn38"
        GridColumn38.Visible = True
        GridColumn38.VisibleIndex = 2
        GridColumn39.Caption = "İşlem Yapan"
        GridColumn39.ColumnEdit = secKullanici
        GridColumn39.FieldName = "LOGKULKOD"
        GridColumn39.Name = "GridColumn39"
        GridColumn39.Visible = True
        GridColumn39.VisibleIndex = 3
        secKullanici.AutoHeight = False
        secKullanici.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        secKullanici.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("KULKOD", "Kullanıcı Kodu", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("KULADI", "Kullanıcı Adı")})
        secKullanici.Name = "secKullanici"
        secKullanici.NullText = ""
        GridColumn41.Caption = "Takip No"
        GridColumn41.FieldName = "LOGTAKIPNO"
        GridColumn41.Name = "GridColumn41"
        GridColumn41.Visible = True
        GridColumn41.VisibleIndex = 5
        GridColumn40.Caption = "Açıklama 1"
        GridColumn40.FieldName = "LOGACIK1"
        GridColumn40.Name = "GridColumn40"
        GridColumn40.Visible = True
        GridColumn40.VisibleIndex = 4
        GridColumn42.Caption = "Açıklama 2"
        GridColumn42.FieldName = "LOGACIK2"
        GridColumn42.Name = "GridColumn42"
        GridColumn42.Visible = True
        GridColumn42.VisibleIndex = 6
        GridColumn43.Caption = "Açıklama 3"
        GridColumn43.FieldName = "LOGACIK3"
        GridColumn43.Name = "GridColumn43"
        GridColumn43.Visible = True
        GridColumn43.VisibleIndex = 7
        GridColumn44.Caption = "Açıklama 4"
        GridColumn44.FieldName = "LOGACIK4"
        GridColumn44.Name = "GridColumn44"
        GridColumn44.Visible = True
        GridColumn44.VisibleIndex = 8
        GridColumn45.Caption = "Açıklama 5"
        GridColumn45.FieldName = "LOGACIK5"
        GridColumn45.Name = "GridColumn45"
        GridColumn45.Visible = True
        GridColumn45.VisibleIndex = 9
        tabGant.Controls.Add(GanttControl1)
        tabGant.Controls.Add(StandaloneBarDockControl8)
        tabGant.ImageOptions.Image = CType(resources.GetObject("tabGant.ImageOptions.Image"), System.Drawing.Image)
        tabGant.Name = "tabGant"
        tabGant.Size = New System.Drawing.Size(1391, 706)
        tabGant.Text = "Gantlar"
        '
        'GanttControl1
        '
        GanttControl1.Dock = System.Windows.Forms.DockStyle.Fill
        GanttControl1.Location = New System.Drawing.Point(0, 24)
        GanttControl1.MenuManager = BarManager1
        GanttControl1.Name = "GanttControl1"
        GanttControl1.OptionsBehavior.ReadOnly = True
        GanttControl1.Size = New System.Drawing.Size(1391, 682)
        GanttControl1.TabIndex = 0
        '
        'tabGerceklesenGantt
        '
        tabGerceklesenGantt.Controls.Add(GanttControlGerceklesen)
        tabGerceklesenGantt.Controls.Add(pnlGerceklesenGantt)
        tabGerceklesenGantt.ImageOptions.Image = CType(resources.GetObject("tabGerceklesenGantt.ImageOptions.Image"), System.Drawing.Image)
        tabGerceklesenGantt.Name = "tabGerceklesenGantt"
        tabGerceklesenGantt.Size = New System.Drawing.Size(1391, 706)
        tabGerceklesenGantt.Text = "Plan / Gerçekleşen"
        '
        'GanttControlGerceklesen
        '
        GanttControlGerceklesen.Appearance.HeaderPanel.BackColor = Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(245, Byte), Integer))
        GanttControlGerceklesen.Appearance.HeaderPanel.Font = New Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        GanttControlGerceklesen.Appearance.HeaderPanel.Options.UseBackColor = True
        GanttControlGerceklesen.Appearance.HeaderPanel.Options.UseFont = True
        GanttControlGerceklesen.Appearance.Milestone.BaselineColor = Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(210, Byte), Integer))
        GanttControlGerceklesen.Appearance.Row.Options.UseFont = True
        GanttControlGerceklesen.Appearance.SummaryTask.BaselineColor = Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(210, Byte), Integer))
        GanttControlGerceklesen.Appearance.Task.BaselineColor = Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(210, Byte), Integer))
        GanttControlGerceklesen.Dock = System.Windows.Forms.DockStyle.Fill
        GanttControlGerceklesen.Location = New System.Drawing.Point(0, 78)
        GanttControlGerceklesen.MenuManager = BarManager1
        GanttControlGerceklesen.Name = "GanttControlGerceklesen"
        GanttControlGerceklesen.OptionsBehavior.ReadOnly = True
        GanttControlGerceklesen.OptionsCustomization.AllowModifyTasks = DevExpress.Utils.DefaultBoolean.[False]
        GanttControlGerceklesen.OptionsView.ShowBaselines = True
        GanttControlGerceklesen.OptionsView.ShowHorzLines = True
        GanttControlGerceklesen.RowHeight = 26
        GanttControlGerceklesen.Size = New System.Drawing.Size(1391, 628)
        GanttControlGerceklesen.TabIndex = 0
        '
        'pnlGerceklesenGantt
        '
        pnlGerceklesenGantt.Appearance.BackColor = Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(249, Byte), Integer))
        pnlGerceklesenGantt.Appearance.Options.UseBackColor = True
        pnlGerceklesenGantt.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        pnlGerceklesenGantt.Controls.Add(lblGerceklesenGanttOzet)
        pnlGerceklesenGantt.Controls.Add(lblGerceklesenGanttTakvim)
        pnlGerceklesenGantt.Controls.Add(lblGerceklesenGanttRenkler)
        pnlGerceklesenGantt.Controls.Add(btnGerceklesenGanttDaralt)
        pnlGerceklesenGantt.Controls.Add(btnGerceklesenGanttGenislet)
        pnlGerceklesenGantt.Controls.Add(btnGerceklesenGanttYenile)
        pnlGerceklesenGantt.Dock = System.Windows.Forms.DockStyle.Top
        pnlGerceklesenGantt.Location = New System.Drawing.Point(0, 0)
        pnlGerceklesenGantt.Name = "pnlGerceklesenGantt"
        pnlGerceklesenGantt.Size = New System.Drawing.Size(1391, 78)
        pnlGerceklesenGantt.TabIndex = 1
        '
        'lblGerceklesenGanttOzet
        '
        lblGerceklesenGanttOzet.AllowHtmlString = True
        lblGerceklesenGanttOzet.Appearance.BackColor = Color.White
        lblGerceklesenGanttOzet.Appearance.Font = New Font("Tahoma", 9.0!)
        lblGerceklesenGanttOzet.Appearance.Options.UseBackColor = True
        lblGerceklesenGanttOzet.Appearance.Options.UseFont = True
        lblGerceklesenGanttOzet.Appearance.Options.UseTextOptions = True
        lblGerceklesenGanttOzet.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        lblGerceklesenGanttOzet.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        lblGerceklesenGanttOzet.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        lblGerceklesenGanttOzet.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        lblGerceklesenGanttOzet.Dock = System.Windows.Forms.DockStyle.Fill
        lblGerceklesenGanttOzet.Location = New System.Drawing.Point(176, 2)
        lblGerceklesenGanttOzet.Name = "lblGerceklesenGanttOzet"
        lblGerceklesenGanttOzet.Padding = New System.Windows.Forms.Padding(12, 0, 8, 0)
        lblGerceklesenGanttOzet.Size = New System.Drawing.Size(1213, 28)
        lblGerceklesenGanttOzet.TabIndex = 2
        lblGerceklesenGanttOzet.Text = "<b>YÖNETİCİ ÖZETİ</b>  Gerçekleşen operasyon verileri bekleniyor."
        '
        'lblGerceklesenGanttTakvim
        '
        lblGerceklesenGanttTakvim.AllowHtmlString = True
        lblGerceklesenGanttTakvim.Appearance.BackColor = Color.White
        lblGerceklesenGanttTakvim.Appearance.Options.UseBackColor = True
        lblGerceklesenGanttTakvim.Appearance.Options.UseTextOptions = True
        lblGerceklesenGanttTakvim.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        lblGerceklesenGanttTakvim.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        lblGerceklesenGanttTakvim.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        lblGerceklesenGanttTakvim.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        lblGerceklesenGanttTakvim.Dock = System.Windows.Forms.DockStyle.Bottom
        lblGerceklesenGanttTakvim.Location = New System.Drawing.Point(176, 30)
        lblGerceklesenGanttTakvim.Name = "lblGerceklesenGanttTakvim"
        lblGerceklesenGanttTakvim.Padding = New System.Windows.Forms.Padding(12, 0, 8, 0)
        lblGerceklesenGanttTakvim.Size = New System.Drawing.Size(1213, 23)
        lblGerceklesenGanttTakvim.TabIndex = 3
        '
        'lblGerceklesenGanttRenkler
        '
        lblGerceklesenGanttRenkler.AllowHtmlString = True
        lblGerceklesenGanttRenkler.Appearance.BackColor = Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(247, Byte), Integer))
        lblGerceklesenGanttRenkler.Appearance.Options.UseBackColor = True
        lblGerceklesenGanttRenkler.Appearance.Options.UseTextOptions = True
        lblGerceklesenGanttRenkler.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        lblGerceklesenGanttRenkler.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        lblGerceklesenGanttRenkler.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        lblGerceklesenGanttRenkler.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        lblGerceklesenGanttRenkler.Dock = System.Windows.Forms.DockStyle.Bottom
        lblGerceklesenGanttRenkler.Location = New System.Drawing.Point(176, 53)
        lblGerceklesenGanttRenkler.Name = "lblGerceklesenGanttRenkler"
        lblGerceklesenGanttRenkler.Padding = New System.Windows.Forms.Padding(12, 0, 8, 0)
        lblGerceklesenGanttRenkler.Size = New System.Drawing.Size(1213, 23)
        lblGerceklesenGanttRenkler.TabIndex = 1
        lblGerceklesenGanttRenkler.Text = "<b>Çizelge</b>  <color=#1976D2>━</color> Teorik plan   ■ Gerçekleşen:  <color=#C62" &
    "828>■ Geciken</color>   <color=#2E7D32>■ Zamanında / erken</color>   <color=#EF6C00" &
    ">■ Devam</color>"
        '
        'btnGerceklesenGanttDaralt
        '
        btnGerceklesenGanttDaralt.AllowFocus = False
        btnGerceklesenGanttDaralt.Dock = System.Windows.Forms.DockStyle.Left
        btnGerceklesenGanttDaralt.ImageOptions.Image = CType(resources.GetObject("btnGerceklesenGanttDaralt.ImageOptions.Image"), System.Drawing.Image)
        btnGerceklesenGanttDaralt.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        btnGerceklesenGanttDaralt.Location = New System.Drawing.Point(132, 2)
        btnGerceklesenGanttDaralt.Name = "btnGerceklesenGanttDaralt"
        btnGerceklesenGanttDaralt.Size = New System.Drawing.Size(44, 74)
        btnGerceklesenGanttDaralt.TabIndex = 2
        btnGerceklesenGanttDaralt.ToolTip = "Tüm bileşenleri daralt"
        '
        'btnGerceklesenGanttGenislet
        '
        btnGerceklesenGanttGenislet.AllowFocus = False
        btnGerceklesenGanttGenislet.Dock = System.Windows.Forms.DockStyle.Left
        btnGerceklesenGanttGenislet.ImageOptions.Image = CType(resources.GetObject("btnGerceklesenGanttGenislet.ImageOptions.Image"), System.Drawing.Image)
        btnGerceklesenGanttGenislet.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        btnGerceklesenGanttGenislet.Location = New System.Drawing.Point(88, 2)
        btnGerceklesenGanttGenislet.Name = "btnGerceklesenGanttGenislet"
        btnGerceklesenGanttGenislet.Size = New System.Drawing.Size(44, 74)
        btnGerceklesenGanttGenislet.TabIndex = 1
        btnGerceklesenGanttGenislet.ToolTip = "Tüm bileşenleri genişlet"
        '
        'btnGerceklesenGanttYenile
        '
        btnGerceklesenGanttYenile.AllowFocus = False
        btnGerceklesenGanttYenile.Appearance.Font = New Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        btnGerceklesenGanttYenile.Appearance.Options.UseFont = True
        btnGerceklesenGanttYenile.Dock = System.Windows.Forms.DockStyle.Left
        btnGerceklesenGanttYenile.ImageOptions.Image = CType(resources.GetObject("btnGerceklesenGanttYenile.ImageOptions.Image"), System.Drawing.Image)
        btnGerceklesenGanttYenile.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        btnGerceklesenGanttYenile.Location = New System.Drawing.Point(2, 2)
        btnGerceklesenGanttYenile.Name = "btnGerceklesenGanttYenile"
        btnGerceklesenGanttYenile.Size = New System.Drawing.Size(86, 74)
        btnGerceklesenGanttYenile.TabIndex = 0
        btnGerceklesenGanttYenile.Text = "Yenile"
        '
        'Bar2
        '
        Bar2.BarName = "Tools"
        Bar2.DockCol = 0
        Bar2.DockRow = 0
        Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Bar2.FloatLocation = New System.Drawing.Point(202, 386)
        Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, btnKaydetYeni, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, btnKapat, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, btnKaydet, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Bar2.OptionsBar.AllowQuickCustomization = False
        Bar2.OptionsBar.DrawDragBorder = False
        Bar2.OptionsBar.UseWholeRow = True
        Bar2.Text = "Tools"
        '
        'Bar6
        '
        Bar6.BarName = "Custom 3"
        Bar6.DockCol = 0
        Bar6.DockRow = 0
        Bar6.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Bar6.OptionsBar.AllowQuickCustomization = False
        Bar6.OptionsBar.DrawBorder = False
        Bar6.OptionsBar.DrawDragBorder = False
        Bar6.OptionsBar.MultiLine = True
        Bar6.OptionsBar.UseWholeRow = True
        Bar6.StandaloneBarDockControl = StandaloneBarDockControl3
        Bar6.Text = "Custom 3"
        '
        'BarManager3
        '
        BarManager3.Bars.AddRange(New DevExpress.XtraBars.Bar() {Bar9, Bar10})
        BarManager3.DockControls.Add(BarDockControl5)
        BarManager3.DockControls.Add(BarDockControl6)
        BarManager3.DockControls.Add(BarDockControl7)
        BarManager3.DockControls.Add(BarDockControl8)
        BarManager3.Form = Me
        BarManager3.Items.AddRange(New DevExpress.XtraBars.BarItem() {btnMrpDisaVer})
        BarManager3.MainMenu = Bar9
        BarManager3.MaxItemId = 1
        '
        'Bar9
        '
        Bar9.BarName = "Custom 2"
        Bar9.DockCol = 0
        Bar9.DockRow = 0
        Bar9.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Bar9.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, btnIsEmriYayinla, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, btnOperasyonEkle, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, btnOperasyonSil, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Bar9.OptionsBar.DrawBorder = False
        Bar9.OptionsBar.DrawDragBorder = False
        Bar9.OptionsBar.MultiLine = True
        Bar9.OptionsBar.UseWholeRow = True
        Bar9.StandaloneBarDockControl = StandaloneBarDockControl3
        Bar9.Text = "Custom 2"
        '
        'Bar10
        '
        Bar10.BarName = "Custom 3"
        Bar10.DockCol = 0
        Bar10.DockRow = 0
        Bar10.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Bar10.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, btnMrpDisaVer, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Bar10.OptionsBar.DrawBorder = False
        Bar10.OptionsBar.DrawDragBorder = False
        Bar10.StandaloneBarDockControl = StandaloneBarDockControl6
        Bar10.Text = "Custom 3"
        '
        'btnMrpDisaVer
        '
        btnMrpDisaVer.Caption = "Dışa Ver"
        btnMrpDisaVer.Id = 0
        btnMrpDisaVer.ImageOptions.Image = Global.MivaNia.My.Resources.Resources.exportfile_16x16
        btnMrpDisaVer.Name = "btnMrpDisaVer"
        '
        'BarDockControl5
        '
        BarDockControl5.CausesValidation = False
        BarDockControl5.Dock = System.Windows.Forms.DockStyle.Top
        BarDockControl5.Location = New System.Drawing.Point(0, 0)
        BarDockControl5.Manager = BarManager3
        BarDockControl5.Size = New System.Drawing.Size(1393, 0)
        '
        'BarDockControl6
        '
        BarDockControl6.CausesValidation = False
        BarDockControl6.Dock = System.Windows.Forms.DockStyle.Bottom
        BarDockControl6.Location = New System.Drawing.Point(0, 765)
        BarDockControl6.Manager = BarManager3
        BarDockControl6.Size = New System.Drawing.Size(1393, 0)
        '
        'BarDockControl7
        '
        BarDockControl7.CausesValidation = False
        BarDockControl7.Dock = System.Windows.Forms.DockStyle.Left
        BarDockControl7.Location = New System.Drawing.Point(0, 0)
        BarDockControl7.Manager = BarManager3
        BarDockControl7.Size = New System.Drawing.Size(0, 765)
        '
        'BarDockControl8
        '
        BarDockControl8.CausesValidation = False
        BarDockControl8.Dock = System.Windows.Forms.DockStyle.Right
        BarDockControl8.Location = New System.Drawing.Point(1393, 0)
        BarDockControl8.Manager = BarManager3
        BarDockControl8.Size = New System.Drawing.Size(0, 765)
        '
        'BarManager4
        '
        BarManager4.Bars.AddRange(New DevExpress.XtraBars.Bar() {Bar12})
        BarManager4.DockControls.Add(BarDockControl9)
        BarManager4.DockControls.Add(BarDockControl10)
        BarManager4.DockControls.Add(BarDockControl11)
        BarManager4.DockControls.Add(BarDockControl12)
        BarManager4.Form = Me
        BarManager4.Items.AddRange(New DevExpress.XtraBars.BarItem() {btnYenile})
        BarManager4.MainMenu = Bar12
        BarManager4.MaxItemId = 1
        '
        'Bar12
        '
        Bar12.BarName = "Main menu"
        Bar12.DockCol = 0
        Bar12.DockRow = 0
        Bar12.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Bar12.FloatLocation = New System.Drawing.Point(162, 205)
        Bar12.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, btnYenile, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Bar12.OptionsBar.DrawBorder = False
        Bar12.OptionsBar.DrawDragBorder = False
        Bar12.OptionsBar.MultiLine = True
        Bar12.OptionsBar.UseWholeRow = True
        Bar12.StandaloneBarDockControl = StandaloneBarDockControl7
        Bar12.Text = "Main menu"
        '
        'btnYenile
        '
        btnYenile.Caption = "Yenile"
        btnYenile.Id = 0
        btnYenile.ImageOptions.Image = CType(resources.GetObject("btnYenile.ImageOptions.Image"), System.Drawing.Image)
        btnYenile.Name = "btnYenile"
        '
        'BarDockControl9
        '
        BarDockControl9.CausesValidation = False
        BarDockControl9.Dock = System.Windows.Forms.DockStyle.Top
        BarDockControl9.Location = New System.Drawing.Point(0, 0)
        BarDockControl9.Manager = BarManager4
        BarDockControl9.Size = New System.Drawing.Size(1393, 0)
        '
        'BarDockControl10
        '
        BarDockControl10.CausesValidation = False
        BarDockControl10.Dock = System.Windows.Forms.DockStyle.Bottom
        BarDockControl10.Location = New System.Drawing.Point(0, 765)
        BarDockControl10.Manager = BarManager4
        BarDockControl10.Size = New System.Drawing.Size(1393, 0)
        '
        'BarDockControl11
        '
        BarDockControl11.CausesValidation = False
        BarDockControl11.Dock = System.Windows.Forms.DockStyle.Left
        BarDockControl11.Location = New System.Drawing.Point(0, 0)
        BarDockControl11.Manager = BarManager4
        BarDockControl11.Size = New System.Drawing.Size(0, 765)
        '
        'BarDockControl12
        '
        BarDockControl12.CausesValidation = False
        BarDockControl12.Dock = System.Windows.Forms.DockStyle.Right
        BarDockControl12.Location = New System.Drawing.Point(1393, 0)
        BarDockControl12.Manager = BarManager4
        BarDockControl12.Size = New System.Drawing.Size(0, 765)
        '
        'BarManager5
        '
        BarManager5.Bars.AddRange(New DevExpress.XtraBars.Bar() {Bar13})
        BarManager5.DockControls.Add(BarDockControl13)
        BarManager5.DockControls.Add(BarDockControl14)
        BarManager5.DockControls.Add(BarDockControl15)
        BarManager5.DockControls.Add(BarDockControl16)
        BarManager5.Form = Me
        BarManager5.Items.AddRange(New DevExpress.XtraBars.BarItem() {btnGanttGetir})
        BarManager5.MainMenu = Bar13
        BarManager5.MaxItemId = 1
        '
        'Bar13
        '
        Bar13.BarName = "Main menu"
        Bar13.DockCol = 0
        Bar13.DockRow = 0
        Bar13.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Bar13.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, btnTümünüGenisletGant, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, btnTumunuDaraltGant, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Bar13.OptionsBar.AllowQuickCustomization = False
        Bar13.OptionsBar.DrawBorder = False
        Bar13.OptionsBar.DrawDragBorder = False
        Bar13.OptionsBar.MultiLine = True
        Bar13.OptionsBar.UseWholeRow = True
        Bar13.StandaloneBarDockControl = StandaloneBarDockControl8
        Bar13.Text = "Main menu"
        '
        'BarDockControl13
        '
        BarDockControl13.CausesValidation = False
        BarDockControl13.Dock = System.Windows.Forms.DockStyle.Top
        BarDockControl13.Location = New System.Drawing.Point(0, 0)
        BarDockControl13.Manager = BarManager5
        BarDockControl13.Size = New System.Drawing.Size(1393, 0)
        '
        'BarDockControl14
        '
        BarDockControl14.CausesValidation = False
        BarDockControl14.Dock = System.Windows.Forms.DockStyle.Bottom
        BarDockControl14.Location = New System.Drawing.Point(0, 765)
        BarDockControl14.Manager = BarManager5
        BarDockControl14.Size = New System.Drawing.Size(1393, 0)
        '
        'BarDockControl15
        '
        BarDockControl15.CausesValidation = False
        BarDockControl15.Dock = System.Windows.Forms.DockStyle.Left
        BarDockControl15.Location = New System.Drawing.Point(0, 0)
        BarDockControl15.Manager = BarManager5
        BarDockControl15.Size = New System.Drawing.Size(0, 765)
        '
        'BarDockControl16
        '
        BarDockControl16.CausesValidation = False
        BarDockControl16.Dock = System.Windows.Forms.DockStyle.Right
        BarDockControl16.Location = New System.Drawing.Point(1393, 0)
        BarDockControl16.Manager = BarManager5
        BarDockControl16.Size = New System.Drawing.Size(0, 765)
        '
        'btnGanttGetir
        '
        btnGanttGetir.Caption = "Hesapla"
        btnGanttGetir.Id = 0
        btnGanttGetir.ImageOptions.Image = CType(resources.GetObject("btnGanttGetir.ImageOptions.Image"), System.Drawing.Image)
        btnGanttGetir.Name = "btnGanttGetir"
        '
        'FrmUretimEmri
        '
        AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        ClientSize = New System.Drawing.Size(1393, 765)
        Controls.Add(XtraTabControl1)
        Controls.Add(barDockControlLeft)
        Controls.Add(barDockControlRight)
        Controls.Add(barDockControlBottom)
        Controls.Add(barDockControlTop)
        Controls.Add(BarDockControl3)
        Controls.Add(BarDockControl4)
        Controls.Add(BarDockControl2)
        Controls.Add(BarDockControl1)
        Controls.Add(BarDockControl7)
        Controls.Add(BarDockControl8)
        Controls.Add(BarDockControl6)
        Controls.Add(BarDockControl5)
        Controls.Add(BarDockControl11)
        Controls.Add(BarDockControl12)
        Controls.Add(BarDockControl10)
        Controls.Add(BarDockControl9)
        Controls.Add(BarDockControl15)
        Controls.Add(BarDockControl16)
        Controls.Add(BarDockControl14)
        Controls.Add(BarDockControl13)
        IconOptions.Image = CType(resources.GetObject("FrmUretimEmri.IconOptions.Image"), System.Drawing.Image)
        Name = "FrmUretimEmri"
        StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Text = "Üretim Emri"
        CType(GridControlSeriNo, ComponentModel.ISupportInitialize).EndInit()
        CType(GridViewSeriNo, ComponentModel.ISupportInitialize).EndInit()
        CType(panelSeriNo, ComponentModel.ISupportInitialize).EndInit()
        panelSeriNo.ResumeLayout(False)
        panelSeriNo.PerformLayout()
        CType(BarManager1, ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemCheckedComboBoxEdit2, ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemLookUpEdit1, ComponentModel.ISupportInitialize).EndInit()
        CType(BarManager2, ComponentModel.ISupportInitialize).EndInit()
        CType(XtraTabControl1, ComponentModel.ISupportInitialize).EndInit()
        XtraTabControl1.ResumeLayout(False)
        tabFisBilgileri.ResumeLayout(False)
        CType(XtraTabControl2, ComponentModel.ISupportInitialize).EndInit()
        XtraTabControl2.ResumeLayout(False)
        XtraTabPage3.ResumeLayout(False)
        CType(GroupControl1, ComponentModel.ISupportInitialize).EndInit()
        GroupControl1.ResumeLayout(False)
        CType(TreeListUretimEmri, ComponentModel.ISupportInitialize).EndInit()
        CType(secStkKod, ComponentModel.ISupportInitialize).EndInit()
        CType(secBirim, ComponentModel.ISupportInitialize).EndInit()
        CType(secMiktar, ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemCheckedComboBoxEdit1, ComponentModel.ISupportInitialize).EndInit()
        CType(secBilesenTipi, ComponentModel.ISupportInitialize).EndInit()
        CType(secRecTip, ComponentModel.ISupportInitialize).EndInit()
        tabMRP.ResumeLayout(False)
        CType(GridControl1, ComponentModel.ISupportInitialize).EndInit()
        CType(GridViewMRP, ComponentModel.ISupportInitialize).EndInit()
        tabDepoTalepleri.ResumeLayout(False)
        CType(GridControl3, ComponentModel.ISupportInitialize).EndInit()
        CType(GridViewDepodanTuketilecekler, ComponentModel.ISupportInitialize).EndInit()
        CType(PanelControl4, ComponentModel.ISupportInitialize).EndInit()
        PanelControl4.ResumeLayout(False)
        CType(PanelControl5, ComponentModel.ISupportInitialize).EndInit()
        PanelControl5.ResumeLayout(False)
        CType(GroupControl6, ComponentModel.ISupportInitialize).EndInit()
        GroupControl6.ResumeLayout(False)
        GroupControl6.PerformLayout()
        CType(txtDepTalOzkod1.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtDepTalOzkod2.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtDepTalOzkod3.Properties, ComponentModel.ISupportInitialize).EndInit()
        tabSatinalmaTalep.ResumeLayout(False)
        tabIsEmri.ResumeLayout(False)
        CType(GridControl4, ComponentModel.ISupportInitialize).EndInit()
        CType(GridViewIsemri, ComponentModel.ISupportInitialize).EndInit()
        CType(secOperasyon, ComponentModel.ISupportInitialize).EndInit()
        CType(secHane, ComponentModel.ISupportInitialize).EndInit()
        CType(secSure, ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemTextEdit1, ComponentModel.ISupportInitialize).EndInit()
        CType(secIstasyon, ComponentModel.ISupportInitialize).EndInit()
        CType(secEmirFisi, ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemTimeEdit1, ComponentModel.ISupportInitialize).EndInit()
        CType(GridView4, ComponentModel.ISupportInitialize).EndInit()
        CType(PanelControl6, ComponentModel.ISupportInitialize).EndInit()
        PanelControl6.ResumeLayout(False)
        CType(PanelControl7, ComponentModel.ISupportInitialize).EndInit()
        PanelControl7.ResumeLayout(False)
        CType(GroupControl7, ComponentModel.ISupportInitialize).EndInit()
        GroupControl7.ResumeLayout(False)
        GroupControl7.PerformLayout()
        CType(txtIsEmriFisTipi.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(GroupControl8, ComponentModel.ISupportInitialize).EndInit()
        GroupControl8.ResumeLayout(False)
        GroupControl8.PerformLayout()
        CType(txtIsEmriOzKod3.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtIsEmriOzKod2.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtIsEmriOzKod1.Properties, ComponentModel.ISupportInitialize).EndInit()
        tabDokuman.ResumeLayout(False)
        CType(GroupControl3, ComponentModel.ISupportInitialize).EndInit()
        GroupControl3.ResumeLayout(False)
        GroupControl3.PerformLayout()
        CType(txtBagUrtEmrNo.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtAnaUretimTarihi.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtAnaUretimTarihi.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtIsEmriRefNo.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtDepTalFisRefNo.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(PanelControl3, ComponentModel.ISupportInitialize).EndInit()
        PanelControl3.ResumeLayout(False)
        PanelControl3.PerformLayout()
        CType(txtMiktar.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(SeparatorControl1, ComponentModel.ISupportInitialize).EndInit()
        CType(GroupTuketimDepo, ComponentModel.ISupportInitialize).EndInit()
        GroupTuketimDepo.ResumeLayout(False)
        CType(GridControl2, ComponentModel.ISupportInitialize).EndInit()
        CType(GridViewTuketimDepolar, ComponentModel.ISupportInitialize).EndInit()
        CType(secDepoSil, ComponentModel.ISupportInitialize).EndInit()
        CType(PanelControl2, ComponentModel.ISupportInitialize).EndInit()
        PanelControl2.ResumeLayout(False)
        CType(txtDepoSecim.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(PanelControl1, ComponentModel.ISupportInitialize).EndInit()
        PanelControl1.ResumeLayout(False)
        CType(chkKarsila.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(SeparatorControl2, ComponentModel.ISupportInitialize).EndInit()
        CType(txtRefNo.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtEmirTipi.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtTerminTarihi.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtTerminTarihi.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtStkKod.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtBirim.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtEvrakNo2.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(GroupControl2, ComponentModel.ISupportInitialize).EndInit()
        GroupControl2.ResumeLayout(False)
        GroupControl2.PerformLayout()
        CType(txtOzKod1.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtOzKod2.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtOzKod3.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtRecKod.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtMamDepo.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtRecMiktar.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtStkCinsi.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtRecAciklama.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtAciklama.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtEvrakNo1.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtTarih.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtTarih.Properties, ComponentModel.ISupportInitialize).EndInit()
        XtraTabPage2.ResumeLayout(False)
        XtraTabPage4.ResumeLayout(False)
        tabGecmis.ResumeLayout(False)
        CType(GridControl5, ComponentModel.ISupportInitialize).EndInit()
        CType(GridViewLog, ComponentModel.ISupportInitialize).EndInit()
        CType(secLogKonu, ComponentModel.ISupportInitialize).EndInit()
        CType(secKullanici, ComponentModel.ISupportInitialize).EndInit()
        tabGant.ResumeLayout(False)
        CType(GanttControl1, ComponentModel.ISupportInitialize).EndInit()
        tabGerceklesenGantt.ResumeLayout(False)
        CType(GanttControlGerceklesen, ComponentModel.ISupportInitialize).EndInit()
        CType(pnlGerceklesenGantt, ComponentModel.ISupportInitialize).EndInit()
        pnlGerceklesenGantt.ResumeLayout(False)
        CType(BarManager3, ComponentModel.ISupportInitialize).EndInit()
        CType(BarManager4, ComponentModel.ISupportInitialize).EndInit()
        CType(BarManager5, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()

    End Sub

End Class
