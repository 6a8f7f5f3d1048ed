' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Namespace ObredexCommon

    ''' <summary>Operasyon seçimi: TURTROTA tablosunu listeler, seçilen operasyon Result'a eklenir.</summary>
    Public Class FrmListOperasyon
        Inherits ObredexForms.FrmSecimListesi

        Public Result As New List(Of IResult)

        Public Class IResult
            Public Property URTROTAKOD As String
            Public Property URTROTAACIKLAMA As String
        End Class

        Public Sub New()
            MyBase.New("Operasyon Listesi", "SELECT URTROTAKOD, URTROTAACIKLAMA, URTROTAISLCINS, URTROTADEPO FROM " & Islemler.SirketName & "..TURTROTA WITH(NOLOCK) ORDER BY URTROTAKOD",
                       "URTROTAKOD", "Operasyon Kodu", "URTROTAACIKLAMA", "Operasyon Adı", "URTROTAISLCINS", "İşlem Cinsi", "URTROTADEPO", "Depo")
        End Sub

        Protected Overrides Sub Secildi(satir As DataRow)
            Result.Add(New IResult With {.URTROTAKOD = satir("URTROTAKOD").ToString.Trim, .URTROTAACIKLAMA = satir("URTROTAACIKLAMA").ToString.Trim})
        End Sub
    End Class

End Namespace
