' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Imports System.Data.SqlClient

Namespace ObredexCommon

    ''' <summary>
    ''' Oturum bilgileri: programın başlangıcı doldurur, ekranlar okur.
    ''' Modül olduğu için üyeleri ObredexCommon'u alan dosyalarda adıyla kullanılır.
    ''' </summary>
    Public Module Islemler
        ''' <summary>Açık bağlantısıyla ortak komut; ekranlar bağlantı bilgisini buradan alır.</summary>
        Public Command As SqlCommand
        ''' <summary>Şirket veritabanının adı (SirketName &amp; "..TABLO").</summary>
        Public SirketName As String = ""
        ''' <summary>Ana (master) veritabanının adı.</summary>
        Public MasterName As String = ""
        Public KulKod As String = ""
        Public KulAdi As String = ""
        Public KulSevNo As Integer
        Public ApplicationName As String = ""
        Public CalismaTarihi As Date = Date.Today
        ''' <summary>Izgara düzenlerinin saklandığı klasör.</summary>
        Public LayoutPath As String = ""
        ''' <summary>KULKOD, KULADI sütunlarıyla kullanıcılar.</summary>
        Public DtKullanicilar As New DataTable
        Public Path As New YolBilgisi
        Public HaneBoy As New HaneBoyBilgisi
        Public Ozellikler As New OzellikBilgisi
        Public Config As New List(Of ConfigBilgisi) From {New ConfigBilgisi}

        ''' <summary>Belge ve dizayn klasörleri (sonunda ayraçla).</summary>
        Public Class YolBilgisi
            Public DizaynPath As String = ""
            Public UretimReceteDocumentPath As String = ""
            Public UretimEmriDocumentPath As String = ""
        End Class

        ''' <summary>Sayı biçimleri (.NET biçim metni, ör. "n2").</summary>
        Public Class HaneBoyBilgisi
            Public Miktar As String = "n2"
            Public Fiyat As String = "n2"
        End Class

        ''' <summary>Şirketin stok fişlerine yazılan varsayılanları.</summary>
        Public Class OzellikBilgisi
            Public IsyeriKodu As Integer
            Public MasrafMerkezi As String = ""
        End Class

        ''' <summary>Açık modüller.</summary>
        Public Class ConfigBilgisi
            Public MdlParti As Boolean
        End Class
    End Module

End Namespace
