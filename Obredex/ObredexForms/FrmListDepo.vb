' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Imports ObredexCommon

Namespace ObredexForms

    ''' <summary>Depo seçimi: DEPO tablosunu listeler, seçilen depo Result'a eklenir.</summary>
    Public Class FrmListDepo
        Inherits FrmSecimListesi

        Public Result As New List(Of IResult)

        Public Class IResult
            Public Property DepKod As String
            Public Property DepAdi As String
        End Class

        ''' <param name="formDialog">Seçim penceresi olarak açılır (her durumda böyledir).</param>
        Public Sub New(Optional formDialog As Boolean = True)
            MyBase.New("Depo Listesi", "SELECT DEPKOD, DEPADI FROM " & Islemler.SirketName & "..DEPO WITH(NOLOCK) ORDER BY DEPKOD",
                       "DEPKOD", "Depo Kodu", "DEPADI", "Depo Adı")
        End Sub

        Protected Overrides Sub Secildi(satir As DataRow)
            Result.Add(New IResult With {.DepKod = satir("DEPKOD").ToString.Trim, .DepAdi = satir("DEPADI").ToString.Trim})
        End Sub
    End Class

End Namespace
