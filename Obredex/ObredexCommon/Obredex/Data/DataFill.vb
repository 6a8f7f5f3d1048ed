' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Imports System.Data.SqlClient

Namespace ObredexCommon.Obredex.Data

    Public NotInheritable Class DataFill
        ''' <summary>Komutun metnini çalıştırır, sonucu tablo olarak döner.</summary>
        Public Shared Function Datatable(komut As SqlCommand) As DataTable
            Dim Tablo As New DataTable
            Using Adaptor As New SqlDataAdapter(komut)
                Adaptor.Fill(Tablo)
            End Using
            Return Tablo
        End Function
    End Class

End Namespace
