Imports System.Data.SqlClient
Imports ObredexCommon

''' <summary>
''' Programın başlangıcı: ayarları okur, bağlantıyı açar, Islemler'i doldurur ve ana menüyü açar.
''' Oturum açma servisi yoktur; kullanıcı ayarlardan gelir.
''' </summary>
Public Module Baslangic

    ''' <summary>
    ''' Session setup runs before any window. If it fails, its message is shown and Main returns, so
    ''' the message loop never starts.
    ''' </summary>
    Public Sub Main()
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)
        Try
            OturumAc()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "MivaNia", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        ' The menu form's constructor reads SirketName and KulAdi from Islemler for its title, so
        ' it is created only after OturumAc has filled them.
        Application.Run(New FrmAnaMenu)
    End Sub

    ''' <summary>Ayarlardaki sunucu, şirket ve kullanıcı ile Islemler'i doldurur.</summary>
    Public Sub OturumAc()
        Dim Ayar = My.Settings
        Dim Baglanti As New SqlConnection("Data Source=" & Ayar.Sunucu & ";Initial Catalog=" & Ayar.SirketName &
                                          ";User ID=" & Ayar.Kullanici & ";Password=" & Ayar.Sifre & ";Persist Security Info=True;Connect Timeout=15")
        ' Opening here makes a wrong server, database or login throw before any Islemler field is
        ' set. Connect Timeout=15 caps the wait at 15 seconds.
        Baglanti.Open()
        ' The opened connection is kept on Islemler.Command for later use and is not closed here.
        Islemler.Command = New SqlCommand With {.Connection = Baglanti}
        Islemler.SirketName = Ayar.SirketName
        Islemler.MasterName = Ayar.MasterName
        Islemler.KulKod = Ayar.KulKod
        Islemler.KulSevNo = Ayar.KulSevNo
        Islemler.ApplicationName = "MivaNia"
        Islemler.CalismaTarihi = Date.Today
        ' Path.Combine returns the setting itself when it is rooted. A relative setting such as
        ' "Layout" becomes a folder under the program's base directory.
        Islemler.LayoutPath = Klasor(Ayar.LayoutPath)
        Islemler.Path.DizaynPath = Klasor(Ayar.DizaynPath)
        ' Klasor creates only the BelgePath folder. The Recete\ and UretimEmri\ subfolders are
        ' appended afterwards and are not created here.
        Islemler.Path.UretimReceteDocumentPath = Klasor(Ayar.BelgePath) & "Recete\"
        Islemler.Path.UretimEmriDocumentPath = Klasor(Ayar.BelgePath) & "UretimEmri\"

        Dim Kullanicilar As New DataTable
        Dim Komut As New SqlCommand("select KULKOD, KULADI from " & Islemler.MasterName & "..TKULDETAY", Baglanti)
        Call New SqlDataAdapter(Komut).Fill(Kullanicilar)
        Islemler.DtKullanicilar = Kullanicilar
        ' Doubling single quotes keeps the code a literal in the DataTable filter. For example,
        ' O'K becomes 'O''K'.
        Dim Kullanici = Kullanicilar.Select("KULKOD = '" & Ayar.KulKod.Replace("'", "''") & "'")
        ' An unknown user code throws here, after the connection is open and most Islemler fields
        ' are already set.
        If Kullanici.Length = 0 Then Throw New Exception("Kullanıcı bulunamadı: " & Ayar.KulKod)
        Islemler.KulAdi = Kullanici(0)("KULADI").ToString
    End Sub

    ''' <summary>Göreli klasörü programın klasörüne bağlar, sonuna ayraç ekler ve klasörü oluşturur.</summary>
    Private Function Klasor(yol As String) As String
        Dim Tam = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, yol)
        IO.Directory.CreateDirectory(Tam)
        ' Trimming both separator kinds and adding one backslash gives "Layout", "Layout\" and
        ' "Layout/" the same single trailing "\".
        Return Tam.TrimEnd("\"c, "/"c) & "\"
    End Function

End Module
