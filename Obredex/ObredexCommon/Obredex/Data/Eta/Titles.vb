' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Imports System.Data.SqlClient
Imports ObredexCommon.Obredex.Enums

Namespace ObredexCommon.Obredex.Data.Eta

    ''' <summary>
    ''' Bir modülün 5 özel kod ve 5 özel açıklama alanının şirkette tanımlı başlıkları
    ''' (TSAHABASLIK). Tanımsız başlık için alanın varsayılan adı döner.
    ''' </summary>
    Public Class Titles
        Dim Komut As SqlCommand
        Dim Modul As Moduller

        ''' <summary>
        ''' These numbers are what the query compares with SAHBASTIP.
        ''' </summary>
        Public Enum Type
            OzelKod = 1
            ozelAciklama = 2
        End Enum

        Public Class IResult
            Public Property Saha1 As String
            Public Property Saha2 As String
            Public Property Saha3 As String
            Public Property Saha4 As String
            Public Property Saha5 As String
        End Class

        Public Sub New(komut As SqlCommand, modul As Moduller)
            Me.Komut = komut
            Me.Modul = modul
        End Sub

        Public Function Islem(tip As Type) As IResult
            Dim Sorgu As New SqlCommand("SELECT TOP 1 * FROM " & Islemler.SirketName & "..TSAHABASLIK WITH(NOLOCK) WHERE SAHBASMODUL=@MODUL AND SAHBASTIP=@TIP", Komut.Connection, Komut.Transaction)
            Sorgu.Parameters.AddWithValue("@MODUL", CInt(Modul))
            Sorgu.Parameters.AddWithValue("@TIP", CInt(tip))
            Dim Tablo As New DataTable
            ' SqlDataAdapter.Fill opens and closes the connection itself if it was closed.
            Call New SqlDataAdapter(Sorgu).Fill(Tablo)
            ' The trailing space makes the fallback read "Özel Kod 3" or "Açıklama 3". Every value
            ' other than OzelKod gets the "Açıklama " prefix.
            Dim Ad = If(tip = Type.OzelKod, "Özel Kod ", "Açıklama ")
            ' Reads SAHBASSAHA1 to SAHBASSAHA5 from the single row found. If there is no row, or
            ' the column is blank, the default name is used: for example, a blank SAHBASSAHA2 for
            ' OzelKod gives "Özel Kod 2".
            Dim Saha = Function(i As Integer) As String
                           Dim Deger = If(Tablo.Rows.Count = 0, "", Tablo.Rows(0)("SAHBASSAHA" & i).ToString.Trim)
                           Return If(Deger = "", Ad & i, Deger)
                       End Function
            Return New IResult With {.Saha1 = Saha(1), .Saha2 = Saha(2), .Saha3 = Saha(3), .Saha4 = Saha(4), .Saha5 = Saha(5)}
        End Function
    End Class

End Namespace
