' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Imports System.Data.SqlClient

Namespace ObredexCommon.Obredex.Data.Eta.Repository

    ''' <summary>Şirketin depoları (DEPKOD, DEPADI): depo seçicilerine DataSource olarak verilir.</summary>
    Public Class Depo
        Inherits DataTable

        Public Sub New(komut As SqlCommand)
            Dim Sorgu As New SqlCommand("SELECT DEPKOD, DEPADI FROM " & Islemler.SirketName & "..DEPO WITH(NOLOCK) ORDER BY DEPKOD", komut.Connection, komut.Transaction)
            Using Adaptor As New SqlDataAdapter(Sorgu)
                Adaptor.Fill(Me)
            End Using
        End Sub
    End Class

End Namespace
