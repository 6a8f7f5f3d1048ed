' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Imports System.Data.SqlClient

Namespace ObredexCommon.Obredex.Satinalma

    ''' <summary>Satınalma işlemini yapan kullanıcı.</summary>
    Public Class ISatinAlma
        Public Property KulKod As String
        Public Property KulAdi As String

        Public Sub New(kulKod As String, kulAdi As String)
            Me.KulKod = kulKod
            Me.KulAdi = kulAdi
        End Sub
    End Class

    ''' <summary>Satınalma işlemlerinin bağlamı (komut, veritabanları, kullanıcı).</summary>
    Public Class ManegeSatinalma
        Public Property Komut As SqlCommand
        Public Property MasterName As String
        Public Property KulKod As String
        Public Property Kullanici As ISatinAlma
        Public Property SirketName As String

        Public Sub New(komut As SqlCommand, masterName As String, kulKod As String, kullanici As ISatinAlma, sirketName As String)
            Me.Komut = komut
            Me.MasterName = masterName
            Me.KulKod = kulKod
            Me.Kullanici = kullanici
            Me.SirketName = sirketName
        End Sub
    End Class

End Namespace
