' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Imports System.Data.SqlClient
Imports ObredexCommon

Namespace ObredexForms

    ''' <summary>Dizayn seçimi: modülün DIZAYN satırlarını listeler; seçilen dizaynın dosyası Result'a eklenir.</summary>
    Public Class FrmListDizaynTip
        Inherits FrmSecimListesi

        Public Result As New List(Of IResult)
        ''' <summary>Yazdırılacak kaydın kodu.</summary>
        Public ReadOnly Kod As String

        Public Class IResult
            Public Property DizaynAdi As String
            ''' <summary>Dizayn klasöründeki dosyanın tam yolu.</summary>
            Public Property Dosya As String
        End Class

        ''' <param name="modul">Dizayn modülü (Enums.Design.Moduller).</param>
        Public Sub New(modul As Integer, kod As String, kod2 As String, kod3 As String)
            MyBase.New("Dizayn Listesi", "SELECT DIZADI, DIZDOSYA FROM " & Islemler.SirketName & "..DIZAYN WITH(NOLOCK) WHERE DIZMODUL=@Modul ORDER BY DIZADI",
                       "DIZADI", "Dizayn", "DIZDOSYA", "Dosya")
            Me.Kod = kod
            Parametreler.Add(New SqlParameter("@Modul", modul))
        End Sub

        Protected Overrides Sub Secildi(satir As DataRow)
            Result.Add(New IResult With {.DizaynAdi = satir("DIZADI").ToString.Trim, .Dosya = Islemler.Path.DizaynPath & satir("DIZDOSYA").ToString.Trim})
        End Sub
    End Class

End Namespace
