' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Imports ObredexCommon

Namespace ObredexStokForms

    ''' <summary>Stok seçimi: STKKART tablosunu listeler, seçilen stok Result'a eklenir.</summary>
    Public Class FrmListStk
        Inherits ObredexForms.FrmSecimListesi

        Public Result As New List(Of IResult)

        Public Class IResult
            Public Property StkKod As String
            Public Property StkCinsi1 As String
            Public Property StkBirim As String
        End Class

        ''' <param name="formDialog">Seçim penceresi olarak açılır (her durumda böyledir).</param>
        Public Sub New(Optional formDialog As Boolean = True)
            MyBase.New("Stok Listesi", "SELECT STKKOD, STKCINSI, STKBIRIM FROM " & Islemler.SirketName & "..STKKART WITH(NOLOCK) ORDER BY STKKOD",
                       "STKKOD", "Stok Kodu", "STKCINSI", "Stok Adı", "STKBIRIM", "Birim")
        End Sub

        Protected Overrides Sub Secildi(satir As DataRow)
            Result.Add(New IResult With {.StkKod = satir("STKKOD").ToString.Trim, .StkCinsi1 = satir("STKCINSI").ToString.Trim, .StkBirim = satir("STKBIRIM").ToString.Trim})
        End Sub
    End Class

End Namespace
