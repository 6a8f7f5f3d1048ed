<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RrpIsEmriBarkod
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Report Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Report Designer
    'It can be modified using the Report Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim QrGen As DevExpress.XtraPrinting.BarCode.QRCodeGenerator = New DevExpress.XtraPrinting.BarCode.QRCodeGenerator()
        Dim Wm1 As DevExpress.XtraReports.UI.XRWatermark = New DevExpress.XtraReports.UI.XRWatermark()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.xrKarekod = New DevExpress.XtraReports.UI.XRBarCode()
        Me.lblIsEmriNo = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblStokKod = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblStokAdi = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'TopMargin
        '
        Me.TopMargin.Dpi = 254.0!
        Me.TopMargin.HeightF = 10.0!
        Me.TopMargin.Name = "TopMargin"
        '
        'BottomMargin
        '
        Me.BottomMargin.Dpi = 254.0!
        Me.BottomMargin.HeightF = 10.0!
        Me.BottomMargin.Name = "BottomMargin"
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel1, Me.xrKarekod, Me.lblIsEmriNo, Me.lblStokKod, Me.lblStokAdi})
        Me.Detail.Dpi = 254.0!
        Me.Detail.HeightF = 279.0!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        Me.Detail.PageBreak = DevExpress.XtraReports.UI.PageBreak.AfterBandExceptLastEntry
        '
        'xrKarekod
        '
        Me.xrKarekod.Alignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.xrKarekod.AutoModule = True
        Me.xrKarekod.Dpi = 254.0!
        Me.xrKarekod.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[URTISHARISEMRNO]")})
        Me.xrKarekod.LocationFloat = New DevExpress.Utils.PointFloat(19.99994!, 25.0!)
        Me.xrKarekod.Name = "xrKarekod"
        Me.xrKarekod.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.xrKarekod.ShowText = False
        Me.xrKarekod.SizeF = New System.Drawing.SizeF(210.0!, 210.0!)
        QrGen.CompactionMode = DevExpress.XtraPrinting.BarCode.QRCodeCompactionMode.Byte
        QrGen.ErrorCorrectionLevel = DevExpress.XtraPrinting.BarCode.QRCodeErrorCorrectionLevel.M
        Me.xrKarekod.Symbology = QrGen
        '
        'lblIsEmriNo
        '
        Me.lblIsEmriNo.CanGrow = False
        Me.lblIsEmriNo.Dpi = 254.0!
        Me.lblIsEmriNo.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[URTISHARISEMRNO]")})
        Me.lblIsEmriNo.Font = New DevExpress.Drawing.DXFont("Arial", 14.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.lblIsEmriNo.LocationFloat = New DevExpress.Utils.PointFloat(230.0001!, 227.0!)
        Me.lblIsEmriNo.Multiline = True
        Me.lblIsEmriNo.Name = "lblIsEmriNo"
        Me.lblIsEmriNo.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.lblIsEmriNo.SizeF = New System.Drawing.SizeF(349.9999!, 52.00002!)
        Me.lblIsEmriNo.StylePriority.UseFont = False
        Me.lblIsEmriNo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.lblIsEmriNo.TextFitMode = DevExpress.XtraReports.UI.TextFitMode.ShrinkOnly
        '
        'lblStokKod
        '
        Me.lblStokKod.CanGrow = False
        Me.lblStokKod.Dpi = 254.0!
        Me.lblStokKod.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[URTISHARSTKKOD]")})
        Me.lblStokKod.Font = New DevExpress.Drawing.DXFont("Arial", 14.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.lblStokKod.LocationFloat = New DevExpress.Utils.PointFloat(230.0!, 0.0!)
        Me.lblStokKod.Name = "lblStokKod"
        Me.lblStokKod.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.lblStokKod.SizeF = New System.Drawing.SizeF(350.0!, 49.14035!)
        Me.lblStokKod.StylePriority.UseFont = False
        Me.lblStokKod.StylePriority.UseTextAlignment = False
        Me.lblStokKod.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.lblStokKod.TextFitMode = DevExpress.XtraReports.UI.TextFitMode.ShrinkOnly
        '
        'lblStokAdi
        '
        Me.lblStokAdi.CanGrow = False
        Me.lblStokAdi.Dpi = 254.0!
        Me.lblStokAdi.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[URTISHARSTKCINS]")})
        Me.lblStokAdi.Font = New DevExpress.Drawing.DXFont("Arial", 9.0!)
        Me.lblStokAdi.LocationFloat = New DevExpress.Utils.PointFloat(230.0!, 49.14035!)
        Me.lblStokAdi.Multiline = True
        Me.lblStokAdi.Name = "lblStokAdi"
        Me.lblStokAdi.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.lblStokAdi.SizeF = New System.Drawing.SizeF(350.0!, 139.8596!)
        Me.lblStokAdi.StylePriority.UseFont = False
        Me.lblStokAdi.StylePriority.UseTextAlignment = False
        Me.lblStokAdi.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.lblStokAdi.TextFitMode = DevExpress.XtraReports.UI.TextFitMode.ShrinkOnly
        '
        'XrLabel1
        '
        Me.XrLabel1.CanGrow = False
        Me.XrLabel1.Dpi = 254.0!
        Me.XrLabel1.Font = New DevExpress.Drawing.DXFont("Arial", 14.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(229.9999!, 189.0!)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.XrLabel1.SizeF = New System.Drawing.SizeF(350.0!, 38.0!)
        Me.XrLabel1.StylePriority.UseFont = False
        Me.XrLabel1.StylePriority.UseTextAlignment = False
        Me.XrLabel1.Text = "İş Emri No"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrLabel1.TextFitMode = DevExpress.XtraReports.UI.TextFitMode.ShrinkOnly
        '
        'RrpIsEmriBarkod
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.TopMargin, Me.BottomMargin, Me.Detail})
        Me.Dpi = 254.0!
        Me.Font = New DevExpress.Drawing.DXFont("Arial", 8.0!)
        Me.Margins = New DevExpress.Drawing.DXMargins(10.0!, 10.0!, 10.0!, 10.0!)
        Me.PageHeight = 300
        Me.PageWidth = 600
        Me.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.Custom
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.RequestParameters = False
        Me.SnapGridSize = 25.0!
        Me.Version = "23.2"
        Wm1.Id = "Watermark1"
        Me.Watermarks.AddRange(New DevExpress.XtraPrinting.Drawing.Watermark() {Wm1})
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents xrKarekod As DevExpress.XtraReports.UI.XRBarCode
    Friend WithEvents lblIsEmriNo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblStokKod As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblStokAdi As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
End Class
