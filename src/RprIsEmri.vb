Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraReports.UI

''' <summary>
''' The work-order sheet of one operation: the caller fills the parameters and binds the operation's components;
''' the material list (RprMalzemeListesi) comes in as XrSubreport1 and the drawing as XrPdfContent1.
''' </summary>
Public Class RprIsEmri
    Inherits XtraReport

    ''' <summary>
    ''' Printed once for each record of the data source the caller binds; the six labels added in
    ''' New sit in this band.
    ''' </summary>
    Friend WithEvents Detail As New DetailBand With {.Name = "Detail", .HeightF = 25}
    Friend WithEvents ReportFooter As New ReportFooterBand With {.Name = "ReportFooter"}
    Friend WithEvents XrSubreport1 As New XRSubreport With {.Name = "XrSubreport1"}
    Friend WithEvents XrPdfContent1 As New XRPdfContent With {.Name = "XrPdfContent1"}
    ''' <summary>
    ''' Each field holds the same Parameter object that New registers in the report's Parameters
    ''' under that name, so setting a field's Value sets the report parameter.
    ''' </summary>
    Public StkKod, StkCinsi, IsEmriRefNo, Aciklama, operasyon, sonrakiOpr, IsEmriTarihi, OperasyontakipNo, IsEmriNo,
        stkmiktar, Miktar, stkbirim, EvrakNo As Parameter

    Public Sub New()
        ' Each name becomes a label lbl<name> whose Text is evaluated from the expression [name]
        ' in BeforePrint, e.g. URTRECMIKTAR gives lblURTRECMIKTAR showing [URTRECMIKTAR]; the
        ' bound rows need columns with these names.
        For Each Alan In {"URTRECSTKKOD", "URTRECSTKCINS", "RECETEMIKTARI", "URTRECMIKTAR", "URTRECSTKBRM", "RAFKODU"}
            Dim Etiket As New XRLabel With {.Name = "lbl" & Alan}
            Etiket.ExpressionBindings.Add(New ExpressionBinding("BeforePrint", "Text", "[" & Alan & "]"))
            Detail.Controls.Add(Etiket)
        Next
        ' Controls in the report footer print once, after the last Detail band.
        ReportFooter.Controls.AddRange({XrSubreport1, XrPdfContent1})
        Bands.AddRange({Detail, ReportFooter})
        StkKod = Parametre("StkKod", "Stok Kodu") : StkCinsi = Parametre("StkCinsi", "Stok Cinsi")
        IsEmriRefNo = Parametre("IsEmriRefNo", "İş Emri Ref. No") : Aciklama = Parametre("Aciklama", "Açıklama")
        operasyon = Parametre("operasyon", "Operasyon") : sonrakiOpr = Parametre("sonrakiOpr", "Sonraki Operasyon")
        IsEmriTarihi = Parametre("IsEmriTarihi", "İş Emri Tarihi") : OperasyontakipNo = Parametre("OperasyontakipNo", "Operasyon Takip No")
        IsEmriNo = Parametre("IsEmriNo", "İş Emri No") : stkmiktar = Parametre("stkmiktar", "Kalan Miktar")
        Miktar = Parametre("Miktar", "Miktar") : stkbirim = Parametre("stkbirim", "Birim") : EvrakNo = Parametre("EvrakNo", "Üretim Emri / Reçete")
        ' The preview does not prompt for parameter values; those the caller has set are used as
        ' they stand.
        RequestParameters = False
    End Sub

    Private Function Parametre(ad As String, aciklama As String) As Parameter
        Dim p As New Parameter With {.Name = ad, .Description = aciklama}
        Parameters.Add(p)
        Return p
    End Function

End Class
