' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

Namespace ObredexCommon.Obredex.Editors

    ''' <summary>
    ''' Ekranların mesaj kutuları: hata, bilgi ve soru. Başlık uygulamanın adıdır.
    ''' </summary>
    Public Class Messages
        Dim Baslik As String

        Public Sub New()
            Me.New(Islemler.ApplicationName)
        End Sub

        Public Sub New(applicationName As String)
            Baslik = If(applicationName, "")
        End Sub

        Public ReadOnly Property AskSave As String = "Ekrandaki Bilgiyi Kayıt Etmek İstediğinizden Emin misiniz ..."
        Public ReadOnly Property AskDelete As String = "Ekrandaki Bilgiyi Silmek İstediğinizden Emin misiniz ..."
        Public ReadOnly Property AskAdd As String = "Ekrandaki Bilgiyi Eklemek İstediğinizden Emin misiniz ..."
        Public ReadOnly Property AskNew As String = "Yeni Kayıt Açmak İstediğinizden Emin misiniz ..."
        Public ReadOnly Property Saved As String = "Kayıt İşlemi Başarıyla Tamamlandı ..."
        Public ReadOnly Property Deleted As String = "Kayıt Başarıyla Silindi ..."

        ''' <summary>Hatanın metnini gösterir. SQL hatalarında sunucunun ilk mesajı gösterilir.</summary>
        Public Sub Hata(ex As Exception)
            Dim Sql = TryCast(ex, SqlException)
            Hata(If(Sql IsNot Nothing AndAlso Sql.Errors.Count > 0, Sql.Errors(0).Message, ex.Message))
        End Sub

        Public Sub Hata(metin As String)
            XtraMessageBox.Show(metin, Baslik, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Sub

        ''' <summary>Bilgi verir; uyari True ise uyarı simgesiyle.</summary>
        Public Sub Mesaj(metin As String, Optional uyari As Boolean = False)
            XtraMessageBox.Show(metin, Baslik, MessageBoxButtons.OK, If(uyari, MessageBoxIcon.Warning, MessageBoxIcon.Information))
        End Sub

        ''' <summary>Evet/Hayır sorar; Evet için DialogResult.OK döner. uyari True ise uyarı simgesiyle.</summary>
        Public Function Sor(metin As String, Optional uyari As Boolean = False) As DialogResult
            Dim Cevap = XtraMessageBox.Show(metin, Baslik, MessageBoxButtons.YesNo, If(uyari, MessageBoxIcon.Warning, MessageBoxIcon.Question))
            Return If(Cevap = DialogResult.Yes, DialogResult.OK, DialogResult.Cancel)
        End Function
    End Class

End Namespace
