' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Imports System.Data.SqlClient

Namespace ObredexCommon.Obredex.Data.PrileZo.Manage

    ''' <summary>TTech üretim işlemlerinin aynısı (aynı kurucu ve üyeler).</summary>
    Public Class ManageUretim
        Inherits TTech.Manage.ManageUretim

        Public Sub New(komut As SqlCommand, masterName As String, kulKod As String, sirketName As String)
            MyBase.New(komut, masterName, kulKod, sirketName)
        End Sub
    End Class

    ''' <summary>TTech bildirim yazıcısının aynısı.</summary>
    Public Class ManageBildirim
        Inherits TTech.Manage.ManageBildirim

        Public Sub New(komut As SqlCommand, masterName As String, kulKod As String, kulAdi As String, sirketName As String)
            MyBase.New(komut, masterName, kulKod, kulAdi, sirketName)
        End Sub
    End Class

End Namespace
