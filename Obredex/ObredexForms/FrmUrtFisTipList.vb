' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Imports System.Data.SqlClient
Imports ObredexCommon

Namespace ObredexForms

    ''' <summary>Üretim fiş tipi seçimi: ana veritabanının TURTGENFISTIP satırlarından verilen tiptekileri listeler.</summary>
    Public Class FrmUrtFisTipList
        Inherits FrmSecimListesi

        Public Result As New List(Of IResult)

        Public Class IResult
            Public Property FisTipNo As Integer
            Public Property Aciklama As String
        End Class

        ''' <param name="tip">URTGENFTTIP: 1 emir fişleri, 2 kapama fişleri.</param>
        Public Sub New(Optional tip As Integer = 1)
            MyBase.New("Fiş Tipi Listesi", "SELECT URTGENFTNO, URTGENFTACIKLAMA FROM " & Islemler.MasterName & "..TURTGENFISTIP WITH(NOLOCK) WHERE URTGENFTTIP=@Tip ORDER BY URTGENFTNO",
                       "URTGENFTNO", "Fiş Tipi", "URTGENFTACIKLAMA", "Açıklama")
            Parametreler.Add(New SqlParameter("@Tip", tip))
        End Sub

        Protected Overrides Sub Secildi(satir As DataRow)
            Result.Add(New IResult With {.FisTipNo = CInt(satir("URTGENFTNO")), .Aciklama = satir("URTGENFTACIKLAMA").ToString.Trim})
        End Sub
    End Class

End Namespace
