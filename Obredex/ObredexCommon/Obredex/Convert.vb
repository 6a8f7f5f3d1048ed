' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Imports System.Globalization

Namespace ObredexCommon.Obredex

    ''' <summary>Değerleri SQL'e yazılacak kültürden bağımsız metne çevirir.</summary>
    Public Class Convert
        ''' <summary>Sayıyı noktalı, gruplamasız metne çevirir; boş değer "0" olur.</summary>
        Public Function DecimalToSting(deger As Object) As String
            If deger Is Nothing OrElse IsDBNull(deger) OrElse deger.ToString.Trim = "" Then Return "0"
            Return System.Convert.ToDecimal(deger).ToString(CultureInfo.InvariantCulture)
        End Function
    End Class

End Namespace
