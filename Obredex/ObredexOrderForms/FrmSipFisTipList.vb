' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Imports System.Data.SqlClient
Imports ObredexCommon

Namespace ObredexOrderForms

    ''' <summary>Sipariş fiş tipi seçimi: SIPFISTIP'ten verilen yön ve tipteki fiş tiplerini listeler.</summary>
    Public Class FrmSipFisTipList
        Inherits ObredexForms.FrmSecimListesi

        Public Result As New List(Of IResult)

        Public Class IResult
            Public Property FisTipNo As Integer
            Public Property Aciklama As String
        End Class

        ''' <param name="gc">SIPHARGCFLAG yönü (2 satış).</param>
        Public Sub New(gc As Integer, tip As Integer)
            MyBase.New("Sipariş Fiş Tipleri", "SELECT SIPFTNO, SIPFTACIKLAMA FROM " & Islemler.SirketName & "..SIPFISTIP WITH(NOLOCK) WHERE SIPFTGCFLAG=@GC AND SIPFTTIP=@Tip ORDER BY SIPFTNO",
                       "SIPFTNO", "Fiş Tipi", "SIPFTACIKLAMA", "Açıklama")
            Parametreler.Add(New SqlParameter("@GC", gc))
            Parametreler.Add(New SqlParameter("@Tip", tip))
        End Sub

        Protected Overrides Sub Secildi(satir As DataRow)
            Result.Add(New IResult With {.FisTipNo = CInt(satir("SIPFTNO")), .Aciklama = satir("SIPFTACIKLAMA").ToString.Trim})
        End Sub
    End Class

End Namespace
