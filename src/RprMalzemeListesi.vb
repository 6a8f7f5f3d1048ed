Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraReports.UI

''' <summary>The material list of one operation, printed as the subreport of RprIsEmri: the components bound by the caller.</summary>
Public Class RprMalzemeListesi
    Inherits XtraReport

    Friend WithEvents Detail As New DetailBand With {.Name = "Detail", .HeightF = 25}
    ''' <summary>
    ''' Same names as RprIsEmri's parameters but without IsEmriRefNo and OperasyontakipNo; Parametre
    ''' registers each in Parameters under its own name.
    ''' </summary>
    Public StkKod, StkCinsi, Aciklama, operasyon, sonrakiOpr, IsEmriTarihi, IsEmriNo, stkmiktar, Miktar, stkbirim, EvrakNo As Parameter

    Public Sub New()
        ' The rows bound here need a SIRA column, which RprIsEmri's detail does not print;
        ' RECETEMIKTARI, printed there, is not printed here.
        For Each Alan In {"SIRA", "RAFKODU", "URTRECSTKKOD", "URTRECSTKCINS", "URTRECMIKTAR", "URTRECSTKBRM"}
            Dim Etiket As New XRLabel With {.Name = "lbl" & Alan}
            Etiket.ExpressionBindings.Add(New ExpressionBinding("BeforePrint", "Text", "[" & Alan & "]"))
            Detail.Controls.Add(Etiket)
        Next
        ' Only a Detail band: there is no footer, so nothing prints after the last row.
        Bands.Add(Detail)
        StkKod = Parametre("StkKod", "Stok Kodu") : StkCinsi = Parametre("StkCinsi", "Stok Cinsi")
        Aciklama = Parametre("Aciklama", "Açıklama") : operasyon = Parametre("operasyon", "Operasyon")
        sonrakiOpr = Parametre("sonrakiOpr", "Sonraki Operasyon") : IsEmriTarihi = Parametre("IsEmriTarihi", "İş Emri Tarihi")
        IsEmriNo = Parametre("IsEmriNo", "İş Emri No") : stkmiktar = Parametre("stkmiktar", "Kalan Miktar")
        Miktar = Parametre("Miktar", "Miktar") : stkbirim = Parametre("stkbirim", "Birim") : EvrakNo = Parametre("EvrakNo", "Üretim Emri / Reçete")
        ' No prompt for parameter values when this report is previewed; the values already set are
        ' used.
        RequestParameters = False
    End Sub

    Private Function Parametre(ad As String, aciklama As String) As Parameter
        Dim p As New Parameter With {.Name = ad, .Description = aciklama}
        Parameters.Add(p)
        Return p
    End Function

End Class
