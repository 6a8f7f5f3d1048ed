' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Imports System.ComponentModel
Imports System.Globalization

Namespace ObredexCommon.Obredex

    ''' <summary>Değerleri SQL'e yazılacak kültürden bağımsız metne çevirir.</summary>
    Public Class Convert
        ''' <summary>Sayıyı noktalı, gruplamasız metne çevirir; boş değer "0" olur.</summary>
        Public Function DecimalToSting(deger As Object) As String
            ' Null, DBNull, and blank or whitespace-only input all give "0". Anything else goes
            ' through System.Convert.ToDecimal, so a non-numeric string throws here instead of
            ' returning "0". The invariant culture writes a point and no group separators, so
            ' 1234.5 becomes "1234.5" under any user culture.
            If deger Is Nothing OrElse IsDBNull(deger) OrElse deger.ToString.Trim = "" Then Return "0"
            Return System.Convert.ToDecimal(deger).ToString(CultureInfo.InvariantCulture)
        End Function
        ''' <summary>Tarihi SQL'e yazılacak "yyyyMMdd" metnine (saatli ise ISO "yyyy-MM-ddTHH:mm:ss") çevirir.</summary>
        Public Function DateToSting(deger As Object, Optional saatli As Boolean = False) As String
            ' Missing input becomes the fixed text "19000101". A Date value is used as it is, and
            ' any other value is parsed as text in the current culture, so the accepted text order
            ' follows the user's settings.
            If deger Is Nothing OrElse IsDBNull(deger) OrElse deger.ToString.Trim = "" Then Return "19000101"
            Dim Tarih As Date = If(TypeOf deger Is Date, CDate(deger), Date.Parse(deger.ToString, CultureInfo.CurrentCulture))
            ' The backslash makes T literal, and the invariant culture keeps the digits and
            ' separators fixed whatever the user culture is.
            Return Tarih.ToString(If(saatli, "yyyy-MM-dd\THH:mm:ss", "yyyyMMdd"), CultureInfo.InvariantCulture)
        End Function

        ''' <summary>
        ''' Blank input gives 0. A string is parsed in the current culture with NumberStyles.Any, so
        ''' group separators, currency symbols and parentheses are accepted. Any other type goes
        ''' straight to System.Convert.ToDecimal.
        ''' </summary>
        Public Function StringToDecimal(deger As Object) As Decimal
            If deger Is Nothing OrElse IsDBNull(deger) OrElse deger.ToString.Trim = "" Then Return 0D
            If TypeOf deger Is String Then Return Decimal.Parse(CStr(deger), NumberStyles.Any, CultureInfo.CurrentCulture)
            Return System.Convert.ToDecimal(deger)
        End Function

        Public Function StringToInteger(deger As Object) As Integer
            ' Math.Round without a mode rounds halves to the even neighbour, so 2.5 gives 2 and
            ' 3.5 gives 4. A value outside the Integer range throws in CInt.
            Return CInt(Math.Round(StringToDecimal(deger)))
        End Function

        ''' <summary>Enum üyelerini ID (sayı) ve NAME (Description) sütunlarıyla tabloya çevirir; aynı değer bir kez yazılır.</summary>
        Public Function EnumToDatatable(tip As Type) As DataTable
            Dim Tablo As New DataTable
            Tablo.Columns.Add("ID", GetType(Integer))
            Tablo.Columns.Add("NAME", GetType(String))
            ' GetNames also returns aliases that share a value. The Select check keeps only the
            ' first name returned for each value, so ID stays unique and the table can be bound by
            ' ID.
            For Each Ad In [Enum].GetNames(tip)
                Dim Deger = System.Convert.ToInt32([Enum].Parse(tip, Ad))
                If Tablo.Select("ID=" & Deger).Length = 0 Then Tablo.Rows.Add(Deger, Aciklama(tip, Ad))
            Next
            Return Tablo
        End Function

        Public Function EnumToDescriptionStr(deger As [Enum]) As String
            Return Aciklama(deger.GetType, deger.ToString)
        End Function

        Private Shared Function Aciklama(tip As Type, ad As String) As String
            ' The description comes from the DescriptionAttribute on the enum field. A member
            ' without one shows its own name.
            Dim Nitelik = CType(Attribute.GetCustomAttribute(tip.GetField(ad), GetType(DescriptionAttribute)), DescriptionAttribute)
            Return If(Nitelik Is Nothing, ad, Nitelik.Description)
        End Function

        Public Overloads Shared Function ToString(deger As Object, bicim As IFormatProvider) As String
            Return System.Convert.ToString(deger, bicim)
        End Function

        Public Shared Function ToDecimal(deger As Object, Optional bicim As IFormatProvider = Nothing) As Decimal
            ' A null provider falls back to the current culture, so the same text can read as a
            ' different number on machines with different settings.
            Return System.Convert.ToDecimal(deger, If(bicim, CultureInfo.CurrentCulture))
        End Function

        ''' <summary>
        ''' No provider is passed, so a string argument is read in the current culture.
        ''' </summary>
        Public Shared Function ToDouble(deger As Object) As Double
            Return System.Convert.ToDouble(deger)
        End Function
    End Class

End Namespace
