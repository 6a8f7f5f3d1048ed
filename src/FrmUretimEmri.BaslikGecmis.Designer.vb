Partial Class FrmUretimEmri
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmUretimEmri))
        Dim EditorButtonImageOptions9 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject37 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject38 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject39 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject40 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions10 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject41 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject42 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject43 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject44 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions15 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject53 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject54 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject55 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject56 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions16 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject57 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject58 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject59 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject60 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions17 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject61 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject62 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject63 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject64 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions18 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject65 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject66 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject67 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject68 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions19 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject69 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject70 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject71 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject72 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions20 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject73 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject74 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject75 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject76 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions21 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject77 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject78 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject79 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject80 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        '
        'LabelControl27
        '
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(82, 13)
        Me.LabelControl27.TabIndex = 1021
        Me.LabelControl27.Text = "Ana Üretim Tarihi"
        '
        'LabelControl21
        '
        Me.LabelControl21.Location = New System.Drawing.Point(300, 64)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(75, 13)
        Me.LabelControl21.TabIndex = 1019
        Me.LabelControl21.Text = "İş Emri Kayıt No"
        '
        'txtIsEmriRefNo
        '
        Me.txtIsEmriRefNo.EditValue = ""
        Me.txtIsEmriRefNo.Location = New System.Drawing.Point(439, 61)
        Me.txtIsEmriRefNo.Name = "txtIsEmriRefNo"
        Me.txtIsEmriRefNo.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtIsEmriRefNo.Properties.Appearance.Options.UseBackColor = True
        Me.txtIsEmriRefNo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIsEmriRefNo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtIsEmriRefNo.Properties.AutoHeight = False
        EditorButtonImageOptions9.Image = CType(resources.GetObject("EditorButtonImageOptions9.Image"), System.Drawing.Image)
        Me.txtIsEmriRefNo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, True, False, EditorButtonImageOptions9, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject37, SerializableAppearanceObject38, SerializableAppearanceObject39, SerializableAppearanceObject40, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtIsEmriRefNo.Properties.ReadOnly = True
        Me.txtIsEmriRefNo.Size = New System.Drawing.Size(154, 20)
        Me.txtIsEmriRefNo.TabIndex = 1020
        '
        'LabelControl22
        '
        Me.LabelControl22.Location = New System.Drawing.Point(300, 38)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(115, 13)
        Me.LabelControl22.TabIndex = 1017
        Me.LabelControl22.Text = "Depo Talep Fişi Kayıt No"
        '
        'txtDepTalFisRefNo
        '
        Me.txtDepTalFisRefNo.EditValue = ""
        Me.txtDepTalFisRefNo.Location = New System.Drawing.Point(439, 35)
        Me.txtDepTalFisRefNo.Name = "txtDepTalFisRefNo"
        Me.txtDepTalFisRefNo.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtDepTalFisRefNo.Properties.Appearance.Options.UseBackColor = True
        Me.txtDepTalFisRefNo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDepTalFisRefNo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDepTalFisRefNo.Properties.AutoHeight = False
        EditorButtonImageOptions10.Image = CType(resources.GetObject("EditorButtonImageOptions10.Image"), System.Drawing.Image)
        Me.txtDepTalFisRefNo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, True, False, EditorButtonImageOptions10, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject41, SerializableAppearanceObject42, SerializableAppearanceObject43, SerializableAppearanceObject44, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtDepTalFisRefNo.Properties.ReadOnly = True
        Me.txtDepTalFisRefNo.Size = New System.Drawing.Size(154, 20)
        Me.txtDepTalFisRefNo.TabIndex = 1018
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.btnHesapla)
        Me.PanelControl3.Controls.Add(Me.LabelControl12)
        Me.PanelControl3.Controls.Add(Me.txtMiktar)
        Me.PanelControl3.Location = New System.Drawing.Point(610, 257)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(392, 37)
        Me.PanelControl3.TabIndex = 1013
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
        Me.btnHesapla.Location = New System.Drawing.Point(260, 5)
        Me.btnHesapla.Margin = New System.Windows.Forms.Padding(2)
        Me.btnHesapla.Name = "btnHesapla"
        Me.btnHesapla.Size = New System.Drawing.Size(128, 27)
        Me.btnHesapla.TabIndex = 1008
        Me.btnHesapla.Text = "Hesapla"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Century Schoolbook", 10.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Location = New System.Drawing.Point(7, 9)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(95, 17)
        Me.LabelControl12.TabIndex = 0
        Me.LabelControl12.Text = "Emir Miktarı"
        '
        'txtMiktar
        '
        Me.txtMiktar.EnterMoveNextControl = True
        Me.txtMiktar.Location = New System.Drawing.Point(110, 5)
        Me.txtMiktar.Name = "txtMiktar"
        Me.txtMiktar.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.txtMiktar.Properties.Appearance.Options.UseFont = True
        Me.txtMiktar.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMiktar.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtMiktar.Properties.AutoHeight = False
        Me.txtMiktar.Properties.DisplayFormat.FormatString = "n2"
        Me.txtMiktar.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtMiktar.Properties.EditFormat.FormatString = "n2"
        Me.txtMiktar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtMiktar.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtMiktar.Properties.MaskSettings.Set("mask", "n2")
        Me.txtMiktar.Properties.NullText = "0,00"
        Me.txtMiktar.Properties.UseMaskAsDisplayFormat = True
        Me.txtMiktar.Size = New System.Drawing.Size(144, 27)
        Me.txtMiktar.TabIndex = 0
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(300, 12)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(40, 13)
        Me.LabelControl15.TabIndex = 0
        Me.LabelControl15.Text = "Kayıt No"
        '
        'SeparatorControl1
        '
        Me.SeparatorControl1.LineOrientation = System.Windows.Forms.Orientation.Vertical
        Me.SeparatorControl1.Location = New System.Drawing.Point(599, 8)
        Me.SeparatorControl1.Name = "SeparatorControl1"
        Me.SeparatorControl1.Padding = New System.Windows.Forms.Padding(0)
        Me.SeparatorControl1.Size = New System.Drawing.Size(5, 283)
        Me.SeparatorControl1.TabIndex = 1012
        '
        'GroupTuketimDepo
        '
        Me.GroupTuketimDepo.Controls.Add(Me.GridControl2)
        Me.GroupTuketimDepo.Controls.Add(Me.StandaloneBarDockControl4)
        Me.GroupTuketimDepo.Controls.Add(Me.PanelControl2)
        Me.GroupTuketimDepo.Controls.Add(Me.PanelControl1)
        Me.GroupTuketimDepo.Location = New System.Drawing.Point(610, 8)
        Me.GroupTuketimDepo.Name = "GroupTuketimDepo"
        Me.GroupTuketimDepo.Size = New System.Drawing.Size(391, 242)
        Me.GroupTuketimDepo.TabIndex = 11
        Me.GroupTuketimDepo.Text = "Tüketim Depoları"
        '
        'GridControl2
        '
        Me.GridControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl2.Enabled = False
        Me.GridControl2.Location = New System.Drawing.Point(2, 106)
        Me.GridControl2.MainView = Me.GridViewTuketimDepolar
        Me.GridControl2.MenuManager = Me.BarManager1
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secDepoSil})
        Me.GridControl2.Size = New System.Drawing.Size(387, 134)
        Me.GridControl2.TabIndex = 0
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewTuketimDepolar})
        '
        'GridViewTuketimDepolar
        '
        Me.GridViewTuketimDepolar.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.GridViewTuketimDepolar.Appearance.EvenRow.BorderColor = System.Drawing.Color.White
        Me.GridViewTuketimDepolar.Appearance.EvenRow.ForeColor = System.Drawing.Color.White
        Me.GridViewTuketimDepolar.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridViewTuketimDepolar.Appearance.EvenRow.Options.UseBorderColor = True
        Me.GridViewTuketimDepolar.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridViewTuketimDepolar.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn6, Me.GridColumn7, Me.GridColumn9})
        Me.GridViewTuketimDepolar.GridControl = Me.GridControl2
        Me.GridViewTuketimDepolar.Name = "GridViewTuketimDepolar"
        Me.GridViewTuketimDepolar.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewTuketimDepolar.OptionsView.ShowColumnHeaders = False
        Me.GridViewTuketimDepolar.OptionsView.ShowGroupPanel = False
        Me.GridViewTuketimDepolar.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridViewTuketimDepolar.OptionsView.ShowIndicator = False
        Me.GridViewTuketimDepolar.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Depo Adı"
        Me.GridColumn6.FieldName = "DEPADI"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 1
        Me.GridColumn6.Width = 249
        '
        'GridColumn7
        '
        Me.GridColumn7.ColumnEdit = Me.secDepoSil
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 2
        Me.GridColumn7.Width = 74
        '
        'secDepoSil
        '
        Me.secDepoSil.AutoHeight = False
        Me.secDepoSil.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.secDepoSil.Name = "secDepoSil"
        Me.secDepoSil.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Depo Kodu"
        Me.GridColumn9.FieldName = "DEPKOD"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.OptionsColumn.AllowEdit = False
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 0
        Me.GridColumn9.Width = 66
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.txtDepoSecim)
        Me.PanelControl2.Controls.Add(Me.SimpleButton2)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Enabled = False
        Me.PanelControl2.Location = New System.Drawing.Point(2, 54)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Padding = New System.Windows.Forms.Padding(1)
        Me.PanelControl2.Size = New System.Drawing.Size(387, 29)
        Me.PanelControl2.TabIndex = 1012
        '
        'txtDepoSecim
        '
        Me.txtDepoSecim.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDepoSecim.Location = New System.Drawing.Point(1, 1)
        Me.txtDepoSecim.MenuManager = Me.BarManager1
        Me.txtDepoSecim.Name = "txtDepoSecim"
        Me.txtDepoSecim.Properties.AutoHeight = False
        Me.txtDepoSecim.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.txtDepoSecim.Properties.NullText = "Depo Seçiniz ..."
        Me.txtDepoSecim.Size = New System.Drawing.Size(333, 27)
        Me.txtDepoSecim.TabIndex = 0
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton2.Dock = System.Windows.Forms.DockStyle.Right
        Me.SimpleButton2.ImageOptions.Image = CType(resources.GetObject("SimpleButton2.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton2.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.SimpleButton2.Location = New System.Drawing.Point(334, 1)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(52, 27)
        Me.SimpleButton2.TabIndex = 1011
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.chkKarsila)
        Me.PanelControl1.Controls.Add(Me.SeparatorControl2)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(2, 22)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Padding = New System.Windows.Forms.Padding(3)
        Me.PanelControl1.Size = New System.Drawing.Size(387, 32)
        Me.PanelControl1.TabIndex = 0
        '
        'chkKarsila
        '
        Me.chkKarsila.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkKarsila.EnterMoveNextControl = True
        Me.chkKarsila.Location = New System.Drawing.Point(3, 3)
        Me.chkKarsila.MenuManager = Me.BarManager1
        Me.chkKarsila.Name = "chkKarsila"
        Me.chkKarsila.Properties.AutoHeight = False
        Me.chkKarsila.Properties.Caption = "Depodan Tüket"
        Me.chkKarsila.Properties.ContentAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.chkKarsila.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkKarsila.Size = New System.Drawing.Size(97, 25)
        Me.chkKarsila.TabIndex = 0
        '
        'SeparatorControl2
        '
        Me.SeparatorControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SeparatorControl2.Location = New System.Drawing.Point(3, 28)
        Me.SeparatorControl2.Name = "SeparatorControl2"
        Me.SeparatorControl2.Padding = New System.Windows.Forms.Padding(0)
        Me.SeparatorControl2.Size = New System.Drawing.Size(381, 1)
        Me.SeparatorControl2.TabIndex = 1
        '
        'txtRefNo
        '
        Me.txtRefNo.EditValue = ""
        Me.txtRefNo.EnterMoveNextControl = True
        Me.txtRefNo.Location = New System.Drawing.Point(439, 8)
        Me.txtRefNo.Name = "txtRefNo"
        Me.txtRefNo.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtRefNo.Properties.Appearance.Options.UseBackColor = True
        Me.txtRefNo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtRefNo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtRefNo.Properties.ReadOnly = True
        Me.txtRefNo.Size = New System.Drawing.Size(154, 22)
        Me.txtRefNo.TabIndex = 2
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(10, 12)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(83, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Üretim Emri Tarihi"
        '
        'txtEmirTipi
        '
        Me.txtEmirTipi.EnterMoveNextControl = True
        Me.txtEmirTipi.Location = New System.Drawing.Point(133, 35)
        Me.txtEmirTipi.MenuManager = Me.BarManager1
        Me.txtEmirTipi.Name = "txtEmirTipi"
        Me.txtEmirTipi.Properties.AutoHeight = False
        Me.txtEmirTipi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.txtEmirTipi.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ID", "Name1", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ACIKLAMA", "Lütfen Seçim Yapınız ...")})
        Me.txtEmirTipi.Properties.NullText = ""
        Me.txtEmirTipi.Properties.PopupSizeable = False
        Me.txtEmirTipi.Size = New System.Drawing.Size(154, 20)
        Me.txtEmirTipi.TabIndex = 1
        '
        'txtTerminTarihi
        '
        Me.txtTerminTarihi.EditValue = Nothing
        Me.txtTerminTarihi.EnterMoveNextControl = True
        Me.txtTerminTarihi.Location = New System.Drawing.Point(133, 113)
        Me.txtTerminTarihi.MenuManager = Me.BarManager1
        Me.txtTerminTarihi.Name = "txtTerminTarihi"
        Me.txtTerminTarihi.Properties.AutoHeight = False
        Me.txtTerminTarihi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtTerminTarihi.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.txtTerminTarihi.Size = New System.Drawing.Size(154, 20)
        Me.txtTerminTarihi.TabIndex = 5
        '
        'txtStkKod
        '
        Me.txtStkKod.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtStkKod.Enabled = False
        Me.txtStkKod.EnterMoveNextControl = True
        Me.txtStkKod.Location = New System.Drawing.Point(133, 244)
        Me.txtStkKod.Name = "txtStkKod"
        Me.txtStkKod.Size = New System.Drawing.Size(154, 22)
        Me.txtStkKod.TabIndex = 9
        Me.txtStkKod.ToolTip = "Mamül Bilgileri İçin Çift Tıklayınız ..."
        '
        'txtBirim
        '
        Me.txtBirim.Enabled = False
        Me.txtBirim.EnterMoveNextControl = True
        Me.txtBirim.Location = New System.Drawing.Point(438, 244)
        Me.txtBirim.MenuManager = Me.BarManager1
        Me.txtBirim.Name = "txtBirim"
        Me.txtBirim.Properties.AutoHeight = False
        Me.txtBirim.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.txtBirim.Size = New System.Drawing.Size(155, 20)
        Me.txtBirim.TabIndex = 1005
        '
        'txtEvrakNo2
        '
        Me.txtEvrakNo2.EnterMoveNextControl = True
        Me.txtEvrakNo2.Location = New System.Drawing.Point(133, 87)
        Me.txtEvrakNo2.Name = "txtEvrakNo2"
        Me.txtEvrakNo2.Properties.AutoHeight = False
        Me.txtEvrakNo2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions15, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject53, SerializableAppearanceObject54, SerializableAppearanceObject55, SerializableAppearanceObject56, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtEvrakNo2.Size = New System.Drawing.Size(154, 20)
        Me.txtEvrakNo2.TabIndex = 3
        '
        'GroupControl2
        '
        Me.GroupControl2.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl2.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl2.Controls.Add(Me.LabelControl5)
        Me.GroupControl2.Controls.Add(Me.txtOzKod1)
        Me.GroupControl2.Controls.Add(Me.txtOzKod2)
        Me.GroupControl2.Controls.Add(Me.txtOzKod3)
        Me.GroupControl2.Controls.Add(Me.LabelControl6)
        Me.GroupControl2.Controls.Add(Me.LabelControl7)
        Me.GroupControl2.Location = New System.Drawing.Point(1007, 8)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(283, 108)
        Me.GroupControl2.TabIndex = 12
        Me.GroupControl2.Text = "Özel Kodlar"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(9, 30)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl5.TabIndex = 0
        Me.LabelControl5.Text = "Özel Kod 1"
        '
        'txtOzKod1
        '
        Me.txtOzKod1.EnterMoveNextControl = True
        Me.txtOzKod1.Location = New System.Drawing.Point(100, 27)
        Me.txtOzKod1.Name = "txtOzKod1"
        Me.txtOzKod1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions16, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject57, SerializableAppearanceObject58, SerializableAppearanceObject59, SerializableAppearanceObject60, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtOzKod1.Size = New System.Drawing.Size(176, 22)
        Me.txtOzKod1.TabIndex = 0
        Me.txtOzKod1.Tag = "1"
        '
        'txtOzKod2
        '
        Me.txtOzKod2.EnterMoveNextControl = True
        Me.txtOzKod2.Location = New System.Drawing.Point(100, 53)
        Me.txtOzKod2.Name = "txtOzKod2"
        Me.txtOzKod2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions17, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject61, SerializableAppearanceObject62, SerializableAppearanceObject63, SerializableAppearanceObject64, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtOzKod2.Size = New System.Drawing.Size(176, 22)
        Me.txtOzKod2.TabIndex = 1
        Me.txtOzKod2.Tag = "2"
        '
        'txtOzKod3
        '
        Me.txtOzKod3.EnterMoveNextControl = True
        Me.txtOzKod3.Location = New System.Drawing.Point(100, 79)
        Me.txtOzKod3.Name = "txtOzKod3"
        Me.txtOzKod3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions18, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject65, SerializableAppearanceObject66, SerializableAppearanceObject67, SerializableAppearanceObject68, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtOzKod3.Size = New System.Drawing.Size(176, 22)
        Me.txtOzKod3.TabIndex = 2
        Me.txtOzKod3.Tag = "3"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(9, 56)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl6.TabIndex = 0
        Me.LabelControl6.Text = "Özel Kod 2"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(9, 82)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl7.TabIndex = 0
        Me.LabelControl7.Text = "Özel Kod 3"
        '
        'txtRecKod
        '
        Me.txtRecKod.EnterMoveNextControl = True
        Me.txtRecKod.Location = New System.Drawing.Point(133, 192)
        Me.txtRecKod.Name = "txtRecKod"
        Me.txtRecKod.Properties.AutoHeight = False
        Me.txtRecKod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions19, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject69, SerializableAppearanceObject70, SerializableAppearanceObject71, SerializableAppearanceObject72, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions20, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject73, SerializableAppearanceObject74, SerializableAppearanceObject75, SerializableAppearanceObject76, "Seçili Reçete Kartı Bilgileri ...", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtRecKod.Size = New System.Drawing.Size(154, 20)
        Me.txtRecKod.TabIndex = 7
        '
        'LabelControl17
        '
        Me.LabelControl17.AllowHtmlString = True
        Me.LabelControl17.Location = New System.Drawing.Point(299, 116)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(94, 13)
        Me.LabelControl17.TabIndex = 5
        Me.LabelControl17.Text = "<b>Mamül</b> <b><color=""Green""" & _
            ">Giriş</color></b> Depo"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(11, 64)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl2.TabIndex = 0
        Me.LabelControl2.Text = "Üretim Emri No"
        '
        'txtMamDepo
        '
        Me.txtMamDepo.EnterMoveNextControl = True
        Me.txtMamDepo.Location = New System.Drawing.Point(438, 112)
        Me.txtMamDepo.Name = "txtMamDepo"
        Me.txtMamDepo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions21, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject77, SerializableAppearanceObject78, SerializableAppearanceObject79, SerializableAppearanceObject80, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtMamDepo.Size = New System.Drawing.Size(155, 22)
        Me.txtMamDepo.TabIndex = 4
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(10, 38)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(73, 13)
        Me.LabelControl14.TabIndex = 0
        Me.LabelControl14.Text = "Üretim Emir Tipi"
        '
        'txtRecMiktar
        '
        Me.txtRecMiktar.Enabled = False
        Me.txtRecMiktar.EnterMoveNextControl = True
        Me.txtRecMiktar.Location = New System.Drawing.Point(438, 192)
        Me.txtRecMiktar.Name = "txtRecMiktar"
        Me.txtRecMiktar.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtRecMiktar.Properties.Appearance.Options.UseBackColor = True
        Me.txtRecMiktar.Properties.Appearance.Options.UseTextOptions = True
        Me.txtRecMiktar.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtRecMiktar.Properties.AutoHeight = False
        Me.txtRecMiktar.Properties.DisplayFormat.FormatString = "n2"
        Me.txtRecMiktar.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtRecMiktar.Properties.EditFormat.FormatString = "n2"
        Me.txtRecMiktar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtRecMiktar.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtRecMiktar.Properties.MaskSettings.Set("mask", "n2")
        Me.txtRecMiktar.Properties.NullText = "0,00"
        Me.txtRecMiktar.Properties.UseMaskAsDisplayFormat = True
        Me.txtRecMiktar.Size = New System.Drawing.Size(157, 20)
        Me.txtRecMiktar.TabIndex = 2
        Me.txtRecMiktar.Visible = False
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(10, 169)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl3.TabIndex = 0
        Me.LabelControl3.Text = "Açıklama"
        '
        'txtStkCinsi
        '
        Me.txtStkCinsi.Enabled = False
        Me.txtStkCinsi.EnterMoveNextControl = True
        Me.txtStkCinsi.Location = New System.Drawing.Point(133, 270)
        Me.txtStkCinsi.Name = "txtStkCinsi"
        Me.txtStkCinsi.Properties.AutoHeight = False
        Me.txtStkCinsi.Size = New System.Drawing.Size(462, 20)
        Me.txtStkCinsi.TabIndex = 10
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(10, 90)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(75, 13)
        Me.LabelControl8.TabIndex = 0
        Me.LabelControl8.Text = "Sipariş Takip No"
        '
        'txtRecAciklama
        '
        Me.txtRecAciklama.Enabled = False
        Me.txtRecAciklama.EnterMoveNextControl = True
        Me.txtRecAciklama.Location = New System.Drawing.Point(133, 218)
        Me.txtRecAciklama.Name = "txtRecAciklama"
        Me.txtRecAciklama.Properties.AutoHeight = False
        Me.txtRecAciklama.Size = New System.Drawing.Size(462, 20)
        Me.txtRecAciklama.TabIndex = 8
        '
        'LabelControl9
        '
        Me.LabelControl9.AllowHtmlString = True
        Me.LabelControl9.Location = New System.Drawing.Point(10, 193)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(67, 13)
        Me.LabelControl9.TabIndex = 0
        Me.LabelControl9.Text = "<b>Reçete</b> Kodu"
        '
        'txtAciklama
        '
        Me.txtAciklama.EnterMoveNextControl = True
        Me.txtAciklama.Location = New System.Drawing.Point(133, 166)
        Me.txtAciklama.Name = "txtAciklama"
        Me.txtAciklama.Properties.AutoHeight = False
        Me.txtAciklama.Size = New System.Drawing.Size(461, 20)
        Me.txtAciklama.TabIndex = 6
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(300, 195)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(72, 13)
        Me.LabelControl13.TabIndex = 0
        Me.LabelControl13.Text = "Reçete Katsayı"
        Me.LabelControl13.Visible = False
        '
        'LabelControl4
        '
        Me.LabelControl4.AllowHtmlString = True
        Me.LabelControl4.Location = New System.Drawing.Point(9, 245)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(65, 13)
        Me.LabelControl4.TabIndex = 0
        Me.LabelControl4.Text = "<b>Mamül</b> Kodu"
        '
        'txtEvrakNo1
        '
        Me.txtEvrakNo1.EnterMoveNextControl = True
        Me.txtEvrakNo1.Location = New System.Drawing.Point(133, 61)
        Me.txtEvrakNo1.Name = "txtEvrakNo1"
        Me.txtEvrakNo1.Properties.AutoHeight = False
        Me.txtEvrakNo1.Size = New System.Drawing.Size(154, 20)
        Me.txtEvrakNo1.TabIndex = 2
        '
        'LabelControl10
        '
        Me.LabelControl10.AllowHtmlString = True
        Me.LabelControl10.Location = New System.Drawing.Point(9, 219)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(91, 13)
        Me.LabelControl10.TabIndex = 0
        Me.LabelControl10.Text = "<b>Reçete</b> Açıklaması"
        '
        'txtTarih
        '
        Me.txtTarih.EditValue = Nothing
        Me.txtTarih.EnterMoveNextControl = True
        Me.txtTarih.Location = New System.Drawing.Point(133, 9)
        Me.txtTarih.Name = "txtTarih"
        Me.txtTarih.Properties.AutoHeight = False
        Me.txtTarih.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtTarih.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.txtTarih.Size = New System.Drawing.Size(154, 20)
        Me.txtTarih.TabIndex = 0
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(299, 247)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(22, 13)
        Me.LabelControl11.TabIndex = 0
        Me.LabelControl11.Text = "Birim"
        '
        'LabelControl18
        '
        Me.LabelControl18.Location = New System.Drawing.Point(10, 116)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(61, 13)
        Me.LabelControl18.TabIndex = 0
        Me.LabelControl18.Text = "Termin Tarihi"
        '
        'LabelControl16
        '
        Me.LabelControl16.AllowHtmlString = True
        Me.LabelControl16.Location = New System.Drawing.Point(9, 271)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(89, 13)
        Me.LabelControl16.TabIndex = 0
        Me.LabelControl16.Text = "<b>Mamül</b> Açıklaması"
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.XtraTabPage2.Appearance.Header.Options.UseFont = True
        Me.XtraTabPage2.Controls.Add(Me.UserIsEmriList1)
        Me.XtraTabPage2.ImageOptions.Image = CType(resources.GetObject("XtraTabPage2.ImageOptions.Image"), System.Drawing.Image)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.PageVisible = False
        Me.XtraTabPage2.Size = New System.Drawing.Size(1391, 706)
        Me.XtraTabPage2.Text = "İş Emirleri"
        '
        'UserIsEmriList1
        '
        Me.UserIsEmriList1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserIsEmriList1.Location = New System.Drawing.Point(0, 0)
        Me.UserIsEmriList1.Margin = New System.Windows.Forms.Padding(6)
        Me.UserIsEmriList1.Name = "UserIsEmriList1"
        Me.UserIsEmriList1.Size = New System.Drawing.Size(1391, 706)
        Me.UserIsEmriList1.TabIndex = 0
        '
        'XtraTabPage4
        '
        Me.XtraTabPage4.Controls.Add(Me.GridControlSeriNo)
        Me.XtraTabPage4.Controls.Add(Me.panelSeriNo)
        Me.XtraTabPage4.ImageOptions.Image = CType(resources.GetObject("XtraTabPage4.ImageOptions.Image"), System.Drawing.Image)
        Me.XtraTabPage4.Name = "XtraTabPage4"
        Me.XtraTabPage4.Size = New System.Drawing.Size(1391, 706)
        Me.XtraTabPage4.Text = "Seri No"
        '
        'tabGecmis
        '
        Me.tabGecmis.Controls.Add(Me.GridControl5)
        Me.tabGecmis.Controls.Add(Me.StandaloneBarDockControl7)
        Me.tabGecmis.ImageOptions.Image = CType(resources.GetObject("tabGecmis.ImageOptions.Image"), System.Drawing.Image)
        Me.tabGecmis.Name = "tabGecmis"
        Me.tabGecmis.Size = New System.Drawing.Size(1391, 706)
        Me.tabGecmis.Text = "Üretim Emri Geçmişi"
        '
        'GridControl5
        '
        Me.GridControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl5.Location = New System.Drawing.Point(0, 23)
        Me.GridControl5.MainView = Me.GridViewLog
        Me.GridControl5.MenuManager = Me.BarManager1
        Me.GridControl5.Name = "GridControl5"
        Me.GridControl5.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secLogKonu, Me.secKullanici})
        Me.GridControl5.Size = New System.Drawing.Size(1391, 683)
        Me.GridControl5.TabIndex = 0
        Me.GridControl5.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewLog})
        '
        'GridViewLog
        '
        Me.GridViewLog.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn36, Me.GridColumn37, Me.GridColumn38, Me.GridColumn39, Me.GridColumn41, Me.GridColumn40, Me.GridColumn42, Me.GridColumn43, Me.GridColumn44, Me.GridColumn45})
        Me.GridViewLog.GridControl = Me.GridControl5
        Me.GridViewLog.Name = "GridViewLog"
        Me.GridViewLog.OptionsView.ShowGroupPanel = False
        '
        'GridColumn36
        '
        Me.GridColumn36.Caption = "Tarih"
        Me.GridColumn36.DisplayFormat.FormatString = "g"
        Me.GridColumn36.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn36.FieldName = "LOGTAR"
        Me.GridColumn36.GroupFormat.FormatString = "g"
    End Sub

End Class
