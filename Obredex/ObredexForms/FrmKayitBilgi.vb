' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexCommon.Obredex.Enums

Namespace ObredexForms

    ''' <summary>Kayıt bilgisi: kaydın SIRKETLOG satırları (ilk ve son kaydeden, tarihleri).</summary>
    Public Class FrmKayitBilgi
        Inherits FrmSecimListesi

        ''' <summary>
        ''' The parameters are added here, after the base constructor, and the base Load handler
        ''' uses them when it runs the query.
        ''' </summary>
        Public Sub New(modul As Moduller, refNo As String, aciklama As String)
            MyBase.New("Kayıt Bilgisi", "SELECT SIRLOGKONU, SIRLOGKYTTIPI, SIRLOGILKKULKOD, SIRLOGILKTAR, SIRLOGSONKULKOD, SIRLOGSONTAR FROM " & Islemler.SirketName &
                       "..SIRKETLOG WITH(NOLOCK) WHERE SIRLOGMODUL=@Modul AND SIRLOGKYTREFNO=@RefNo ORDER BY SIRLOGILKTAR",
                       "SIRLOGKONU", "Konu", "SIRLOGKYTTIPI", "Kayıt Tipi", "SIRLOGILKKULKOD", "Ekleyen", "SIRLOGILKTAR", "Ekleme Tarihi",
                       "SIRLOGSONKULKOD", "Güncelleyen", "SIRLOGSONTAR", "Güncelleme Tarihi")
            Dim No As Integer
            ' Null or non-numeric text leaves No at 0, so the query looks for reference 0. " 42 "
            ' gives 42.
            Integer.TryParse(If(refNo, "").Trim, No)
            ' The enum is sent as its integer value so it can be compared with SIRLOGMODUL.
            Parametreler.Add(New SqlParameter("@Modul", CInt(modul)))
            Parametreler.Add(New SqlParameter("@RefNo", No))
            btnSec.Visible = False
        End Sub

        ''' <summary>
        ''' Double-click and Enter still reach the base selection step. That step closes the form
        ''' with OK, but nothing is recorded because this method is empty.
        ''' </summary>
        Protected Overrides Sub Secildi(satir As DataRow)
        End Sub
    End Class

End Namespace
