Partial Class FrmUretimEmri
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmUretimEmri))
        Dim EditorButtonImageOptions19 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions20 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions21 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject29 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject30 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions22 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject31 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject32 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject33 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject34 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions23 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject35 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject36 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject37 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject38 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions24 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject39 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject40 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject41 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject42 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions25 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject43 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject44 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject45 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject46 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        coURTEMRMRPSATINALMASIPMIKTAR.Name = "coURTEMRMRPSATINALMASIPMIKTAR"
        coURTEMRMRPSATINALMASIPMIKTAR.Visible = True
        coURTEMRMRPSATINALMASIPMIKTAR.VisibleIndex = 6
        coURTEMRMRPSATINALMASIPMIKTAR.Width = 130
        '
        'colURTEMRMRPSATISSIPMIKTAR
        '
        colURTEMRMRPSATISSIPMIKTAR.Caption = "Açılmış Satış Sipariş Miktarı"
        colURTEMRMRPSATISSIPMIKTAR.FieldName = "URTEMRMRPSATISSIPMIKTAR"
        colURTEMRMRPSATISSIPMIKTAR.Name = "colURTEMRMRPSATISSIPMIKTAR"
        colURTEMRMRPSATISSIPMIKTAR.Visible = True
        colURTEMRMRPSATISSIPMIKTAR.VisibleIndex = 10
        colURTEMRMRPSATISSIPMIKTAR.Width = 130
        '
        'colURTEMRMRPONAYLITALMIKTAR
        '
        colURTEMRMRPONAYLITALMIKTAR.Caption = "Açılmış Onaylı Satınalma Talep Miktarı"
        colURTEMRMRPONAYLITALMIKTAR.FieldName = "URTEMRMRPONAYLITALMIKTAR"
        colURTEMRMRPONAYLITALMIKTAR.Name = "colURTEMRMRPONAYLITALMIKTAR"
        colURTEMRMRPONAYLITALMIKTAR.Visible = True
        colURTEMRMRPONAYLITALMIKTAR.VisibleIndex = 8
        colURTEMRMRPONAYLITALMIKTAR.Width = 138
        '
        'colURTEMRMRPSANALBAKIYE
        '
        colURTEMRMRPSANALBAKIYE.Caption = "Net Bakiye"
        colURTEMRMRPSANALBAKIYE.DisplayFormat.FormatString = "n2"
        colURTEMRMRPSANALBAKIYE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colURTEMRMRPSANALBAKIYE.FieldName = "URTEMRMRPSANALBAKIYE"
        colURTEMRMRPSANALBAKIYE.GroupFormat.FormatString = "n2"
        colURTEMRMRPSANALBAKIYE.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colURTEMRMRPSANALBAKIYE.Name = "colURTEMRMRPSANALBAKIYE"
        colURTEMRMRPSANALBAKIYE.Visible = True
        colURTEMRMRPSANALBAKIYE.VisibleIndex = 11
        colURTEMRMRPSANALBAKIYE.Width = 130
        '
        'tabDepoTalepleri
        '
        Me.tabDepoTalepleri.Controls.Add(Me.GridControl3)
        Me.tabDepoTalepleri.Controls.Add(Me.PanelControl4)
        Me.tabDepoTalepleri.ImageOptions.Image = CType(resources.GetObject("tabDepoTalepleri.ImageOptions.Image"), System.Drawing.Image)
        Me.tabDepoTalepleri.Name = "tabDepoTalepleri"
        Me.tabDepoTalepleri.Size = New System.Drawing.Size(1389, 369)
        Me.tabDepoTalepleri.Text = "Depo Talepleri"
        '
        'GridControl3
        '
        Me.GridControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl3.Location = New System.Drawing.Point(0, 109)
        Me.GridControl3.MainView = Me.GridViewDepodanTuketilecekler
        Me.GridControl3.MenuManager = Me.BarManager1
        Me.GridControl3.Name = "GridControl3"
        Me.GridControl3.Size = New System.Drawing.Size(1389, 260)
        Me.GridControl3.TabIndex = 4
        Me.GridControl3.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewDepodanTuketilecekler})
        '
        'GridViewDepodanTuketilecekler
        '
        Me.GridViewDepodanTuketilecekler.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn11, Me.GridColumn12, Me.GridColumn20, Me.GridColumn13, Me.GridColumn14, Me.colSTKHARMIKTAR2, Me.GridColumn33, Me.GridColumn34})
        Me.GridViewDepodanTuketilecekler.GridControl = Me.GridControl3
        Me.GridViewDepodanTuketilecekler.Name = "GridViewDepodanTuketilecekler"
        Me.GridViewDepodanTuketilecekler.OptionsSelection.CheckBoxSelectorField = "STKHARGCFLAG"
        Me.GridViewDepodanTuketilecekler.OptionsSelection.MultiSelect = True
        Me.GridViewDepodanTuketilecekler.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.GridViewDepodanTuketilecekler.OptionsView.ShowGroupPanel = False
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Çıkış Depo Kodu"
        Me.GridColumn11.FieldName = "STKHARANADEPO"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 1
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Giriş Depo Kodu"
        Me.GridColumn12.FieldName = "STKHARKARDEPO"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 2
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "Takip No"
        Me.GridColumn20.FieldName = "STKHARACIKLAMA1"
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.Visible = True
        Me.GridColumn20.VisibleIndex = 3
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "Stok Kodu"
        Me.GridColumn13.FieldName = "STKHARSTKKOD"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 4
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Stok Cinsi"
        Me.GridColumn14.FieldName = "STKHARSTKCINS"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 5
        '
        'colSTKHARMIKTAR2
        '
        Me.colSTKHARMIKTAR2.Caption = "Miktar"
        Me.colSTKHARMIKTAR2.FieldName = "STKHARMIKTAR"
        Me.colSTKHARMIKTAR2.Name = "colSTKHARMIKTAR2"
        Me.colSTKHARMIKTAR2.Visible = True
        Me.colSTKHARMIKTAR2.VisibleIndex = 6
        '
        'GridColumn33
        '
        Me.GridColumn33.Caption = "Birim"
        Me.GridColumn33.FieldName = "STKHARSTKBRM"
        Me.GridColumn33.Name = "GridColumn33"
        Me.GridColumn33.Visible = True
        Me.GridColumn33.VisibleIndex = 7
        '
        'GridColumn34
        '
        Me.GridColumn34.Caption = "Açıklama"
        Me.GridColumn34.FieldName = "STKHARACIKLAMA"
        Me.GridColumn34.Name = "GridColumn34"
        Me.GridColumn34.Visible = True
        Me.GridColumn34.VisibleIndex = 8
        '
        'PanelControl4
        '
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.PanelControl5)
        Me.PanelControl4.Controls.Add(Me.GroupControl6)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl4.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(1389, 109)
        Me.PanelControl4.TabIndex = 3
        '
        'PanelControl5
        '
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.StandaloneBarDockControl1)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl5.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(1082, 109)
        Me.PanelControl5.TabIndex = 1017
        '
        'GroupControl6
        '
        Me.GroupControl6.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl6.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl6.Controls.Add(Me.lblStkFisOzkod1)
        Me.GroupControl6.Controls.Add(Me.txtDepTalOzkod1)
        Me.GroupControl6.Controls.Add(Me.txtDepTalOzkod2)
        Me.GroupControl6.Controls.Add(Me.txtDepTalOzkod3)
        Me.GroupControl6.Controls.Add(Me.lblStkFisOzkod2)
        Me.GroupControl6.Controls.Add(Me.lblStkFisOzkod3)
        Me.GroupControl6.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupControl6.Location = New System.Drawing.Point(1082, 0)
        Me.GroupControl6.Name = "GroupControl6"
        Me.GroupControl6.Size = New System.Drawing.Size(307, 109)
        Me.GroupControl6.TabIndex = 1016
        Me.GroupControl6.Text = "Depo Talep Özel Kodları"
        '
        'lblStkFisOzkod1
        '
        Me.lblStkFisOzkod1.Location = New System.Drawing.Point(9, 31)
        Me.lblStkFisOzkod1.Name = "lblStkFisOzkod1"
        Me.lblStkFisOzkod1.Size = New System.Drawing.Size(108, 13)
        Me.lblStkFisOzkod1.TabIndex = 0
        Me.lblStkFisOzkod1.Text = "Depo Talep Özel Kod 1"
        '
        'txtDepTalOzkod1
        '
        Me.txtDepTalOzkod1.EnterMoveNextControl = True
        Me.txtDepTalOzkod1.Location = New System.Drawing.Point(126, 28)
        Me.txtDepTalOzkod1.Name = "txtDepTalOzkod1"
        Me.txtDepTalOzkod1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions19, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), SerializableAppearanceObject19, SerializableAppearanceObject20, SerializableAppearanceObject21, SerializableAppearanceObject22, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtDepTalOzkod1.Size = New System.Drawing.Size(173, 22)
        Me.txtDepTalOzkod1.TabIndex = 2
        Me.txtDepTalOzkod1.Tag = "5"
        '
        'txtDepTalOzkod2
        '
        Me.txtDepTalOzkod2.EnterMoveNextControl = True
        Me.txtDepTalOzkod2.Location = New System.Drawing.Point(126, 54)
        Me.txtDepTalOzkod2.Name = "txtDepTalOzkod2"
        Me.txtDepTalOzkod2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions20, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), SerializableAppearanceObject23, SerializableAppearanceObject24, SerializableAppearanceObject25, SerializableAppearanceObject26, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtDepTalOzkod2.Size = New System.Drawing.Size(173, 22)
        Me.txtDepTalOzkod2.TabIndex = 2
        Me.txtDepTalOzkod2.Tag = "6"
        '
        'txtDepTalOzkod3
        '
        Me.txtDepTalOzkod3.EnterMoveNextControl = True
        Me.txtDepTalOzkod3.Location = New System.Drawing.Point(126, 80)
        Me.txtDepTalOzkod3.Name = "txtDepTalOzkod3"
        Me.txtDepTalOzkod3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions21, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), SerializableAppearanceObject27, SerializableAppearanceObject28, SerializableAppearanceObject29, SerializableAppearanceObject30, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtDepTalOzkod3.Size = New System.Drawing.Size(173, 22)
        Me.txtDepTalOzkod3.TabIndex = 2
        Me.txtDepTalOzkod3.Tag = "7"
        '
        'lblStkFisOzkod2
        '
        Me.lblStkFisOzkod2.Location = New System.Drawing.Point(9, 57)
        Me.lblStkFisOzkod2.Name = "lblStkFisOzkod2"
        Me.lblStkFisOzkod2.Size = New System.Drawing.Size(108, 13)
        Me.lblStkFisOzkod2.TabIndex = 0
        Me.lblStkFisOzkod2.Text = "Depo Talep Özel Kod 2"
        '
        'lblStkFisOzkod3
        '
        Me.lblStkFisOzkod3.Location = New System.Drawing.Point(9, 83)
        Me.lblStkFisOzkod3.Name = "lblStkFisOzkod3"
        Me.lblStkFisOzkod3.Size = New System.Drawing.Size(108, 13)
        Me.lblStkFisOzkod3.TabIndex = 0
        Me.lblStkFisOzkod3.Text = "Depo Talep Özel Kod 3"
        '
        'tabSatinalmaTalep
        '
        Me.tabSatinalmaTalep.Controls.Add(Me.UserTopluTalep1)
        Me.tabSatinalmaTalep.Controls.Add(Me.StandaloneBarDockControl5)
        Me.tabSatinalmaTalep.ImageOptions.Image = CType(resources.GetObject("tabSatinalmaTalep.ImageOptions.Image"), System.Drawing.Image)
        Me.tabSatinalmaTalep.Name = "tabSatinalmaTalep"
        Me.tabSatinalmaTalep.Size = New System.Drawing.Size(1389, 369)
        Me.tabSatinalmaTalep.Text = "Satınalma Talepleri"
        '
        'UserTopluTalep1
        '
        Me.UserTopluTalep1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserTopluTalep1.Location = New System.Drawing.Point(0, 23)
        Me.UserTopluTalep1.Name = "UserTopluTalep1"
        Me.UserTopluTalep1.Size = New System.Drawing.Size(1389, 346)
        Me.UserTopluTalep1.TabIndex = 1
        Me.UserTopluTalep1.VeriGiris = True
        '
        'tabIsEmri
        '
        Me.tabIsEmri.Controls.Add(Me.GridControl4)
        Me.tabIsEmri.Controls.Add(Me.PanelControl6)
        Me.tabIsEmri.ImageOptions.Image = CType(resources.GetObject("tabIsEmri.ImageOptions.Image"), System.Drawing.Image)
        Me.tabIsEmri.Name = "tabIsEmri"
        Me.tabIsEmri.Size = New System.Drawing.Size(1389, 369)
        Me.tabIsEmri.Text = "İş Emirleri"
        '
        'GridControl4
        '
        Me.GridControl4.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl4.Location = New System.Drawing.Point(0, 107)
        Me.GridControl4.MainView = Me.GridViewIsemri
        Me.GridControl4.Name = "GridControl4"
        Me.GridControl4.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secIstasyon, Me.secHane, Me.secOperasyon, Me.secEmirFisi, Me.RepositoryItemTimeEdit1, Me.RepositoryItemTextEdit1, Me.secSure})
        Me.GridControl4.Size = New System.Drawing.Size(1389, 262)
        Me.GridControl4.TabIndex = 1
        Me.GridControl4.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewIsemri, Me.GridView4})
        '
        'GridViewIsemri
        '
        Me.GridViewIsemri.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridViewIsemri.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridViewIsemri.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn18, Me.GridColumn8, Me.colOperasyonSiraNo, Me.GridColumn15, Me.GridColumn16, Me.GridColumn17, Me.colURTISHARMIKTAR, Me.GridColumn19, Me.GridColumn35, Me.GridColumn10, Me.GridColumn21, Me.GridColumn22, Me.GridColumn23, Me.GridColumn24, Me.GridColumn25, Me.GridColumn26, Me.GridColumn27, Me.GridColumn28, Me.GridColumn29, Me.GridColumn30, Me.GridColumn31, Me.GridColumn32, Me.colDepo, Me.GridColumn1, Me.GridColumn2})
        Me.GridViewIsemri.GridControl = Me.GridControl4
        Me.GridViewIsemri.IndicatorWidth = 45
        Me.GridViewIsemri.Name = "GridViewIsemri"
        Me.GridViewIsemri.OptionsSelection.CheckBoxSelectorField = "CHECKED"
        Me.GridViewIsemri.OptionsSelection.MultiSelect = True
        Me.GridViewIsemri.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.GridViewIsemri.OptionsView.ColumnAutoWidth = False
        Me.GridViewIsemri.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewIsemri.OptionsView.ShowAutoFilterRow = True
        Me.GridViewIsemri.OptionsView.ShowFooter = True
        Me.GridViewIsemri.OptionsView.ShowGroupPanel = False
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "Operasyon Id"
        Me.GridColumn18.FieldName = "URTISHAROPRID"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.OptionsColumn.AllowEdit = False
        '
        'GridColumn8
        '
        Me.GridColumn8.AppearanceHeader.BackColor = DevExpress.LookAndFeel.DXSkinColors.FillColors.Primary
        Me.GridColumn8.AppearanceHeader.Options.UseBackColor = True
        Me.GridColumn8.Caption = "İş Emri No"
        Me.GridColumn8.FieldName = "URTISHARISEMRNO"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.AllowEdit = False
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 1
        '
        'colOperasyonSiraNo
        '
        Me.colOperasyonSiraNo.AppearanceHeader.BackColor = DevExpress.LookAndFeel.DXSkinColors.FillColors.Primary
        Me.colOperasyonSiraNo.AppearanceHeader.Options.UseBackColor = True
        Me.colOperasyonSiraNo.Caption = "Operasyon Sıra No"
        Me.colOperasyonSiraNo.DisplayFormat.FormatString = "n0"
        Me.colOperasyonSiraNo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colOperasyonSiraNo.FieldName = "URTISHARSIRANO"
        Me.colOperasyonSiraNo.Name = "colOperasyonSiraNo"
        Me.colOperasyonSiraNo.Visible = True
        Me.colOperasyonSiraNo.VisibleIndex = 2
        Me.colOperasyonSiraNo.Width = 95
        '
        'GridColumn15
        '
        Me.GridColumn15.AppearanceHeader.BackColor = DevExpress.LookAndFeel.DXSkinColors.FillColors.Primary
        Me.GridColumn15.AppearanceHeader.Options.UseBackColor = True
        Me.GridColumn15.Caption = "Operasyon"
        Me.GridColumn15.ColumnEdit = Me.secOperasyon
        Me.GridColumn15.FieldName = "URTISHAROPERASYON"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 9
        Me.GridColumn15.Width = 85
        '
        'secOperasyon
        '
        Me.secOperasyon.AutoHeight = False
        Me.secOperasyon.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secOperasyon.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("URTROTAKOD", "Op. Kodu", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("URTROTAACIKLAMA", "Op. Açıklaması")})
        Me.secOperasyon.Name = "secOperasyon"
        Me.secOperasyon.NullText = ""
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "Sonraki Operasyon"
        Me.GridColumn16.FieldName = "URTOPRSONRAKIKOD"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.OptionsColumn.AllowEdit = False
        Me.GridColumn16.OptionsColumn.ShowInCustomizationForm = False
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "İhtiyaç Miktarı"
        Me.GridColumn17.ColumnEdit = Me.secHane
        Me.GridColumn17.FieldName = "URTOPRMIKTAR"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.OptionsColumn.AllowEdit = False
        Me.GridColumn17.OptionsColumn.ShowInCustomizationForm = False
        Me.GridColumn17.Width = 63
        '
        'secHane
        '
        Me.secHane.AutoHeight = False
        Me.secHane.DisplayFormat.FormatString = "n3"
        Me.secHane.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.secHane.EditFormat.FormatString = "n3"
        Me.secHane.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.secHane.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.secHane.MaskSettings.Set("mask", "n3")
        Me.secHane.Name = "secHane"
        Me.secHane.NullText = "0,000"
        '
        'colURTISHARMIKTAR
        '
        Me.colURTISHARMIKTAR.Caption = "İş Emri Miktarı"
        Me.colURTISHARMIKTAR.DisplayFormat.FormatString = "n2"
        Me.colURTISHARMIKTAR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colURTISHARMIKTAR.FieldName = "URTISHARMIKTAR"
        Me.colURTISHARMIKTAR.Name = "colURTISHARMIKTAR"
        Me.colURTISHARMIKTAR.OptionsColumn.AllowEdit = False
        Me.colURTISHARMIKTAR.Visible = True
        Me.colURTISHARMIKTAR.VisibleIndex = 12
        Me.colURTISHARMIKTAR.Width = 72
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "Hedef Bitiş Zamanı"
        Me.GridColumn19.FieldName = "URTISHARBITTAR"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.OptionsColumn.AllowEdit = False
        Me.GridColumn19.OptionsColumn.ShowInCustomizationForm = False
        Me.GridColumn19.Width = 87
        '
        'GridColumn35
        '
        Me.GridColumn35.Caption = "Hedef Süre (HHH:dd)"
        Me.GridColumn35.ColumnEdit = Me.secSure
        Me.GridColumn35.FieldName = "URTISHARSURE"
        Me.GridColumn35.Name = "GridColumn35"
        Me.GridColumn35.Visible = True
        Me.GridColumn35.VisibleIndex = 15
        '
        'secSure
        '
        Me.secSure.AutoHeight = False
        Me.secSure.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.SimpleMaskManager))
        Me.secSure.MaskSettings.Set("MaskManagerSignature", "ignoreMaskBlank=True")
        Me.secSure.MaskSettings.Set("mask", "999:00")
        Me.secSure.Name = "secSure"
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Ek Süre (Dakika)"
        Me.GridColumn10.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.GridColumn10.FieldName = "URTISEKHARSURE"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.OptionsColumn.ShowInCustomizationForm = False
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.RepositoryItemTextEdit1.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.RepositoryItemTextEdit1.MaskSettings.Set("mask", "n2")
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        Me.RepositoryItemTextEdit1.UseMaskAsDisplayFormat = True
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "Makine"
        Me.GridColumn21.ColumnEdit = Me.secIstasyon
        Me.GridColumn21.FieldName = "URTISHARISTASYON"
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.Visible = True
        Me.GridColumn21.VisibleIndex = 13
        Me.GridColumn21.Width = 103
        '
        'secIstasyon
        '
        Me.secIstasyon.AutoHeight = False
        Me.secIstasyon.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.secIstasyon.Name = "secIstasyon"
        '
        'GridColumn22
        '
        Me.GridColumn22.AppearanceHeader.BackColor = DevExpress.LookAndFeel.DXSkinColors.FillColors.Primary
        Me.GridColumn22.AppearanceHeader.Options.UseBackColor = True
        Me.GridColumn22.Caption = "Stok Kodu"
        Me.GridColumn22.FieldName = "URTISHARSTKKOD"
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.OptionsColumn.AllowEdit = False
        Me.GridColumn22.OptionsColumn.ReadOnly = True
        Me.GridColumn22.Visible = True
        Me.GridColumn22.VisibleIndex = 6
        Me.GridColumn22.Width = 146
        '
        'GridColumn23
        '
        Me.GridColumn23.AppearanceHeader.BackColor = DevExpress.LookAndFeel.DXSkinColors.FillColors.Primary
        Me.GridColumn23.AppearanceHeader.Options.UseBackColor = True
        Me.GridColumn23.Caption = "Stok Adı"
        Me.GridColumn23.FieldName = "URTISHARSTKCINS"
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.OptionsColumn.AllowEdit = False
        Me.GridColumn23.OptionsColumn.ReadOnly = True
        Me.GridColumn23.Visible = True
        Me.GridColumn23.VisibleIndex = 7
        Me.GridColumn23.Width = 239
        '
        'GridColumn24
        '
        Me.GridColumn24.Caption = "Reçete Kodu"
        Me.GridColumn24.FieldName = "URTOPRRECKOD"
        Me.GridColumn24.Name = "GridColumn24"
        Me.GridColumn24.OptionsColumn.AllowEdit = False
        Me.GridColumn24.OptionsColumn.ShowInCustomizationForm = False
        Me.GridColumn24.Width = 57
        '
        'GridColumn25
        '
        Me.GridColumn25.Caption = "Üst Reçete Kodu"
        Me.GridColumn25.FieldName = "URTOPRUSTRECKOD"
        Me.GridColumn25.Name = "GridColumn25"
        Me.GridColumn25.OptionsColumn.AllowEdit = False
        Me.GridColumn25.OptionsColumn.ShowInCustomizationForm = False
        Me.GridColumn25.Width = 68
        '
        'GridColumn26
        '
        Me.GridColumn26.Caption = "Açıklama"
        Me.GridColumn26.FieldName = "URTISHARACIKLAMA"
        Me.GridColumn26.Name = "GridColumn26"
        Me.GridColumn26.Visible = True
        Me.GridColumn26.VisibleIndex = 14
        Me.GridColumn26.Width = 198
        '
        'GridColumn27
        '
        Me.GridColumn27.Caption = "Tahmini Başlagıç Zamanı"
        Me.GridColumn27.FieldName = "URTISHARBASTAR"
        Me.GridColumn27.Name = "GridColumn27"
        Me.GridColumn27.OptionsColumn.AllowEdit = False
        Me.GridColumn27.OptionsColumn.ShowInCustomizationForm = False
        Me.GridColumn27.Width = 88
        '
        'GridColumn28
        '
        Me.GridColumn28.Caption = "Operasyon Kayıt No"
        Me.GridColumn28.FieldName = "URTOPRID"
        Me.GridColumn28.Name = "GridColumn28"
        Me.GridColumn28.OptionsColumn.AllowEdit = False
        Me.GridColumn28.OptionsColumn.ShowInCustomizationForm = False
        Me.GridColumn28.Width = 55
        '
        'GridColumn29
        '
        Me.GridColumn29.Caption = "Üretim Emir Kay. No"
        Me.GridColumn29.FieldName = "URTOPREMRID"
        Me.GridColumn29.Name = "GridColumn29"
        Me.GridColumn29.OptionsColumn.AllowEdit = False
        Me.GridColumn29.OptionsColumn.ShowInCustomizationForm = False
        Me.GridColumn29.Width = 49
        '
        'GridColumn30
        '
        Me.GridColumn30.AppearanceHeader.BackColor = DevExpress.LookAndFeel.DXSkinColors.FillColors.Primary
        Me.GridColumn30.AppearanceHeader.Options.UseBackColor = True
        Me.GridColumn30.Caption = "Birim"
        Me.GridColumn30.FieldName = "URTISHARSTKBRM"
        Me.GridColumn30.Name = "GridColumn30"
        Me.GridColumn30.OptionsColumn.AllowEdit = False
        Me.GridColumn30.OptionsColumn.ReadOnly = True
        Me.GridColumn30.Visible = True
        Me.GridColumn30.VisibleIndex = 8
        '
        'GridColumn31
        '
        Me.GridColumn31.AppearanceHeader.BackColor = DevExpress.LookAndFeel.DXSkinColors.FillColors.Primary
        Me.GridColumn31.AppearanceHeader.Options.UseBackColor = True
        Me.GridColumn31.Caption = "Reçete Kodu"
        Me.GridColumn31.FieldName = "URTISHARRECKOD"
        Me.GridColumn31.Name = "GridColumn31"
        Me.GridColumn31.OptionsColumn.AllowEdit = False
        Me.GridColumn31.OptionsColumn.ReadOnly = True
        Me.GridColumn31.Visible = True
        Me.GridColumn31.VisibleIndex = 4
        Me.GridColumn31.Width = 80
        '
        'GridColumn32
        '
        Me.GridColumn32.AppearanceHeader.BackColor = DevExpress.LookAndFeel.DXSkinColors.FillColors.Primary
        Me.GridColumn32.AppearanceHeader.Options.UseBackColor = True
        Me.GridColumn32.Caption = "Sonraki Operasyon"
        Me.GridColumn32.ColumnEdit = Me.secOperasyon
        Me.GridColumn32.FieldName = "URTISHARSONRAKIOPR"
        Me.GridColumn32.Name = "GridColumn32"
        Me.GridColumn32.Visible = True
        Me.GridColumn32.VisibleIndex = 10
        Me.GridColumn32.Width = 94
        '
        'colDepo
        '
        Me.colDepo.Caption = "Depo Kodu"
        Me.colDepo.FieldName = "URTISHARDEPOKOD"
        Me.colDepo.Name = "colDepo"
        Me.colDepo.OptionsColumn.AllowEdit = False
        Me.colDepo.Visible = True
        Me.colDepo.VisibleIndex = 11
        '
        'GridColumn1
        '
        Me.GridColumn1.AppearanceHeader.BackColor = DevExpress.LookAndFeel.DXSkinColors.FillColors.Primary
        Me.GridColumn1.AppearanceHeader.Options.UseBackColor = True
        Me.GridColumn1.Caption = "Üst Reçete Kodu"
        Me.GridColumn1.FieldName = "URTISHARUSTRECKOD"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 5
        Me.GridColumn1.Width = 89
        '
        'GridColumn2
        '
        Me.GridColumn2.AppearanceHeader.BackColor = DevExpress.LookAndFeel.DXSkinColors.FillColors.Primary
        Me.GridColumn2.AppearanceHeader.Options.UseBackColor = True
        Me.GridColumn2.Caption = "Operasyon Takip No"
        Me.GridColumn2.FieldName = "URTISHARTAKIPNO"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 3
        '
        'secEmirFisi
        '
        Me.secEmirFisi.AutoHeight = False
        Me.secEmirFisi.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.secEmirFisi.Name = "secEmirFisi"
        Me.secEmirFisi.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'RepositoryItemTimeEdit1
        '
        Me.RepositoryItemTimeEdit1.AutoHeight = False
        Me.RepositoryItemTimeEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemTimeEdit1.Name = "RepositoryItemTimeEdit1"
        '
        'GridView4
        '
        Me.GridView4.GridControl = Me.GridControl4
        Me.GridView4.Name = "GridView4"
        '
        'PanelControl6
        '
        Me.PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl6.Controls.Add(Me.PanelControl7)
        Me.PanelControl6.Controls.Add(Me.GroupControl8)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl6.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(1389, 107)
        Me.PanelControl6.TabIndex = 4
        '
        'PanelControl7
        '
        Me.PanelControl7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl7.Controls.Add(Me.GroupControl7)
        Me.PanelControl7.Controls.Add(Me.StandaloneBarDockControl3)
        Me.PanelControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl7.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Size = New System.Drawing.Size(1082, 107)
        Me.PanelControl7.TabIndex = 1017
        '
        'GroupControl7
        '
        Me.GroupControl7.Controls.Add(Me.LabelControl26)
        Me.GroupControl7.Controls.Add(Me.txtIsEmriFisTipi)
        Me.GroupControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl7.Location = New System.Drawing.Point(0, 24)
        Me.GroupControl7.Name = "GroupControl7"
        Me.GroupControl7.Size = New System.Drawing.Size(1082, 83)
        Me.GroupControl7.TabIndex = 2
        Me.GroupControl7.Text = "İş Emri Bilgileri"
        '
        'LabelControl26
        '
        Me.LabelControl26.Location = New System.Drawing.Point(10, 31)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl26.TabIndex = 1021
        Me.LabelControl26.Text = "İş Emir Tipi"
        Me.LabelControl26.Visible = False
        '
        'txtIsEmriFisTipi
        '
        Me.txtIsEmriFisTipi.EnterMoveNextControl = True
        Me.txtIsEmriFisTipi.Location = New System.Drawing.Point(131, 28)
        Me.txtIsEmriFisTipi.Name = "txtIsEmriFisTipi"
        Me.txtIsEmriFisTipi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtIsEmriFisTipi.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("URTFTNO", "Name3", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("URTFTKOD", "Lütfen Bekleyiniz ...", 40, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.txtIsEmriFisTipi.Properties.NullText = ""
        Me.txtIsEmriFisTipi.Properties.NullValuePrompt = "Fiş Tipi Seçiniz ..."
        Me.txtIsEmriFisTipi.Size = New System.Drawing.Size(163, 22)
        Me.txtIsEmriFisTipi.TabIndex = 1016
        Me.txtIsEmriFisTipi.Visible = False
        '
        'GroupControl8
        '
        Me.GroupControl8.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl8.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl8.Controls.Add(Me.txtIsEmriOzKod3)
        Me.GroupControl8.Controls.Add(Me.txtIsEmriOzKod2)
        Me.GroupControl8.Controls.Add(Me.txtIsEmriOzKod1)
        Me.GroupControl8.Controls.Add(Me.LabelControl23)
        Me.GroupControl8.Controls.Add(Me.LabelControl24)
        Me.GroupControl8.Controls.Add(Me.LabelControl25)
        Me.GroupControl8.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupControl8.Location = New System.Drawing.Point(1082, 0)
        Me.GroupControl8.Name = "GroupControl8"
        Me.GroupControl8.Size = New System.Drawing.Size(307, 107)
        Me.GroupControl8.TabIndex = 1016
        Me.GroupControl8.Text = "İş Emri Özel Kodları"
        '
        'txtIsEmriOzKod3
        '
        Me.txtIsEmriOzKod3.EnterMoveNextControl = True
        Me.txtIsEmriOzKod3.Location = New System.Drawing.Point(97, 80)
        Me.txtIsEmriOzKod3.Name = "txtIsEmriOzKod3"
        Me.txtIsEmriOzKod3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions22, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), SerializableAppearanceObject31, SerializableAppearanceObject32, SerializableAppearanceObject33, SerializableAppearanceObject34, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtIsEmriOzKod3.Properties.MaxLength = 40
        Me.txtIsEmriOzKod3.Size = New System.Drawing.Size(200, 22)
        Me.txtIsEmriOzKod3.TabIndex = 16
        Me.txtIsEmriOzKod3.Tag = "18"
        '
        'txtIsEmriOzKod2
        '
        Me.txtIsEmriOzKod2.EnterMoveNextControl = True
        Me.txtIsEmriOzKod2.Location = New System.Drawing.Point(97, 54)
        Me.txtIsEmriOzKod2.Name = "txtIsEmriOzKod2"
        Me.txtIsEmriOzKod2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions23, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), SerializableAppearanceObject35, SerializableAppearanceObject36, SerializableAppearanceObject37, SerializableAppearanceObject38, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtIsEmriOzKod2.Properties.MaxLength = 40
        Me.txtIsEmriOzKod2.Size = New System.Drawing.Size(200, 22)
        Me.txtIsEmriOzKod2.TabIndex = 15
        Me.txtIsEmriOzKod2.Tag = "17"
        '
        'txtIsEmriOzKod1
        '
        Me.txtIsEmriOzKod1.EnterMoveNextControl = True
        Me.txtIsEmriOzKod1.Location = New System.Drawing.Point(97, 28)
        Me.txtIsEmriOzKod1.Name = "txtIsEmriOzKod1"
        Me.txtIsEmriOzKod1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions24, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), SerializableAppearanceObject39, SerializableAppearanceObject40, SerializableAppearanceObject41, SerializableAppearanceObject42, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtIsEmriOzKod1.Properties.MaxLength = 40
        Me.txtIsEmriOzKod1.Size = New System.Drawing.Size(200, 22)
        Me.txtIsEmriOzKod1.TabIndex = 14
        Me.txtIsEmriOzKod1.Tag = "16"
        '
        'LabelControl23
        '
        Me.LabelControl23.Location = New System.Drawing.Point(9, 31)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(86, 13)
        Me.LabelControl23.TabIndex = 0
        Me.LabelControl23.Text = "İş Emri Özel Kod 1"
        '
        'LabelControl24
        '
        Me.LabelControl24.Location = New System.Drawing.Point(9, 57)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(86, 13)
        Me.LabelControl24.TabIndex = 0
        Me.LabelControl24.Text = "İş Emri Özel Kod 2"
        '
        'LabelControl25
        '
        Me.LabelControl25.Location = New System.Drawing.Point(9, 83)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(86, 13)
        Me.LabelControl25.TabIndex = 0
        Me.LabelControl25.Text = "İş Emri Özel Kod 3"
        '
        'tabDokuman
        '
        Me.tabDokuman.Controls.Add(Me.UserDocument1)
        Me.tabDokuman.ImageOptions.Image = CType(resources.GetObject("tabDokuman.ImageOptions.Image"), System.Drawing.Image)
        Me.tabDokuman.Name = "tabDokuman"
        Me.tabDokuman.Size = New System.Drawing.Size(1389, 369)
        Me.tabDokuman.Text = "Doküman"
        '
        'UserDocument1
        '
        Me.UserDocument1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserDocument1.Location = New System.Drawing.Point(0, 0)
        Me.UserDocument1.Name = "UserDocument1"
        Me.UserDocument1.Size = New System.Drawing.Size(1389, 369)
        Me.UserDocument1.TabIndex = 0
        '
        'GroupControl3
        '
        Me.GroupControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupControl3.Controls.Add(Me.LabelControl19)
        Me.GroupControl3.Controls.Add(Me.txtBagUrtEmrNo)
        Me.GroupControl3.Controls.Add(Me.txtAnaUretimTarihi)
        Me.GroupControl3.Controls.Add(Me.LabelControl27)
        Me.GroupControl3.Controls.Add(Me.LabelControl21)
        Me.GroupControl3.Controls.Add(Me.txtIsEmriRefNo)
        Me.GroupControl3.Controls.Add(Me.LabelControl22)
        Me.GroupControl3.Controls.Add(Me.txtDepTalFisRefNo)
        Me.GroupControl3.Controls.Add(Me.PanelControl3)
        Me.GroupControl3.Controls.Add(Me.LabelControl15)
        Me.GroupControl3.Controls.Add(Me.SeparatorControl1)
        Me.GroupControl3.Controls.Add(Me.GroupTuketimDepo)
        Me.GroupControl3.Controls.Add(Me.txtRefNo)
        Me.GroupControl3.Controls.Add(Me.LabelControl1)
        Me.GroupControl3.Controls.Add(Me.txtEmirTipi)
        Me.GroupControl3.Controls.Add(Me.txtTerminTarihi)
        Me.GroupControl3.Controls.Add(Me.txtStkKod)
        Me.GroupControl3.Controls.Add(Me.txtBirim)
        Me.GroupControl3.Controls.Add(Me.txtEvrakNo2)
        Me.GroupControl3.Controls.Add(Me.GroupControl2)
        Me.GroupControl3.Controls.Add(Me.txtRecKod)
        Me.GroupControl3.Controls.Add(Me.LabelControl17)
        Me.GroupControl3.Controls.Add(Me.LabelControl2)
        Me.GroupControl3.Controls.Add(Me.txtMamDepo)
        Me.GroupControl3.Controls.Add(Me.LabelControl14)
        Me.GroupControl3.Controls.Add(Me.txtRecMiktar)
        Me.GroupControl3.Controls.Add(Me.LabelControl3)
        Me.GroupControl3.Controls.Add(Me.txtStkCinsi)
        Me.GroupControl3.Controls.Add(Me.LabelControl8)
        Me.GroupControl3.Controls.Add(Me.txtRecAciklama)
        Me.GroupControl3.Controls.Add(Me.LabelControl9)
        Me.GroupControl3.Controls.Add(Me.txtAciklama)
        Me.GroupControl3.Controls.Add(Me.LabelControl13)
        Me.GroupControl3.Controls.Add(Me.LabelControl4)
        Me.GroupControl3.Controls.Add(Me.txtEvrakNo1)
        Me.GroupControl3.Controls.Add(Me.LabelControl10)
        Me.GroupControl3.Controls.Add(Me.txtTarih)
        Me.GroupControl3.Controls.Add(Me.LabelControl11)
        Me.GroupControl3.Controls.Add(Me.LabelControl18)
        Me.GroupControl3.Controls.Add(Me.LabelControl16)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl3.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.ShowCaption = False
        Me.GroupControl3.Size = New System.Drawing.Size(1391, 311)
        Me.GroupControl3.TabIndex = 0
        Me.GroupControl3.Text = "GroupControl3"
        '
        'LabelControl19
        '
        Me.LabelControl19.Location = New System.Drawing.Point(300, 90)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(132, 13)
        Me.LabelControl19.TabIndex = 1024
        Me.LabelControl19.Text = "Bağlı Olduğu Üretim Emri No"
        '
        'txtBagUrtEmrNo
        '
        Me.txtBagUrtEmrNo.EnterMoveNextControl = True
        Me.txtBagUrtEmrNo.Location = New System.Drawing.Point(438, 86)
        Me.txtBagUrtEmrNo.Name = "txtBagUrtEmrNo"
        Me.txtBagUrtEmrNo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions25, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), SerializableAppearanceObject43, SerializableAppearanceObject44, SerializableAppearanceObject45, SerializableAppearanceObject46, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtBagUrtEmrNo.Size = New System.Drawing.Size(155, 22)
        Me.txtBagUrtEmrNo.TabIndex = 1023
        '
        'txtAnaUretimTarihi
        '
        Me.txtAnaUretimTarihi.EditValue = Nothing
        Me.txtAnaUretimTarihi.EnterMoveNextControl = True
        Me.txtAnaUretimTarihi.Location = New System.Drawing.Point(133, 139)
        Me.txtAnaUretimTarihi.MenuManager = Me.BarManager1
        Me.txtAnaUretimTarihi.Name = "txtAnaUretimTarihi"
        Me.txtAnaUretimTarihi.Properties.AutoHeight = False
        Me.txtAnaUretimTarihi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.txtAnaUretimTarihi.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtAnaUretimTarihi.Size = New System.Drawing.Size(154, 20)
        Me.txtAnaUretimTarihi.TabIndex = 1022
        '
        'LabelControl27
        '
        Me.LabelControl27.Location = New System.Drawing.Point(10, 142)
    End Sub
End Class
