' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexCommon.Obredex.Enums

Namespace ObredexForms

    ''' <summary>Özel kod seçimi: OZELKOD tablosundan modülün ve alan numarasının kodlarını listeler.</summary>
    Public Class FrmListOzkod
        Inherits FrmSecimListesi

        Public Result As New List(Of IResult)

        Public Class IResult
            Public Property OzKod As String
            Public Property Aciklama As String
        End Class

        ''' <param name="alanNo">Özel kod alanının numarası (1, 2, 3 ...).</param>
        Public Sub New(alanNo As Integer, modul As Moduller)
            MyBase.New("Özel Kod Listesi", "SELECT OZKKOD, OZKACIKLAMA FROM " & Islemler.SirketName & "..OZELKOD WITH(NOLOCK) WHERE OZKMODUL=@Modul AND OZKNO=@No ORDER BY OZKKOD",
                       "OZKKOD", "Özel Kod", "OZKACIKLAMA", "Açıklama")
            Parametreler.Add(New SqlParameter("@Modul", CInt(modul)))
            Parametreler.Add(New SqlParameter("@No", alanNo))
        End Sub

        Protected Overrides Sub Secildi(satir As DataRow)
            Result.Add(New IResult With {.OzKod = satir("OZKKOD").ToString.Trim, .Aciklama = satir("OZKACIKLAMA").ToString.Trim})
        End Sub
    End Class

End Namespace
