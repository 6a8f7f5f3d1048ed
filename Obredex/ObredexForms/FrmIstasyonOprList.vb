' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Imports System.Data.SqlClient
Imports ObredexCommon

Namespace ObredexForms

    ''' <summary>İstasyon seçimi: operasyon kodu verilirse yalnız o operasyonun istasyonları (TURTROTAIST), boşsa bütün istasyonlar.</summary>
    Public Class FrmIstasyonOprList
        Inherits FrmSecimListesi

        Public IResult As New List(Of Istasyon)

        Public Class Istasyon
            Public Property MakKod As String
            Public Property MakAdi As String
        End Class

        Public Sub New(operasyonKodu As String)
            MyBase.New("İstasyon Listesi", "SELECT MAKKOD, MAKADI FROM " & Islemler.SirketName & "..TMAKINE WITH(NOLOCK)" &
                       If(If(operasyonKodu, "").Trim = "", "", " WHERE MAKKOD IN (SELECT URTROTAISTKOD FROM " & Islemler.SirketName & "..TURTROTAIST WITH(NOLOCK) WHERE URTROTAROTAKOD=@Opr)") &
                       " ORDER BY MAKKOD", "MAKKOD", "İstasyon Kodu", "MAKADI", "İstasyon Adı")
            If If(operasyonKodu, "").Trim <> "" Then Parametreler.Add(New SqlParameter("@Opr", operasyonKodu.Trim))
        End Sub

        Protected Overrides Sub Secildi(satir As DataRow)
            IResult.Add(New Istasyon With {.MakKod = satir("MAKKOD").ToString.Trim, .MakAdi = satir("MAKADI").ToString.Trim})
        End Sub
    End Class

End Namespace
