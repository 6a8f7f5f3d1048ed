' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Imports DevExpress.XtraEditors
Imports ObredexCommon

Namespace ObredexSatinAlmaForms

    ''' <summary>
    ''' Satınalma talebi girişi: başlıkta açıklama, kaynak modül ve kaydı, talep eden; satırlar stok listesinden eklenir.
    ''' Kaydet her satıra başlığı yazıp talebi SATTALEP'e kaydeder.
    ''' </summary>
    Public Class FrmSatTalepGiris
        Inherits FrmSatTalepGirisTop

        Public txtAciklama As New TextEdit
        ''' <summary>Kaynak modül (Enums.Moduller değeri).</summary>
        Public txtKaynak As New TextEdit
        Public txtKaynakId As New TextEdit
        Public txtTalepEden As New TextEdit

        Public Sub New()
            Ust.Height = 70
            Dim Basliklar = {"Açıklama", "Talep Eden", "Kaynak", "Kaynak No"}
            Dim Editorler As Control() = {txtAciklama, txtTalepEden, txtKaynak, txtKaynakId}
            For i = 0 To Editorler.Length - 1
                Dim x = If(i Mod 2 = 0, 10, 440), y = 10 + (i \ 2) * 30
                Ust.Controls.Add(New Label With {.Text = Basliklar(i), .Location = New Point(x, y + 3), .AutoSize = True})
                Editorler(i).Location = New Point(x + 80, y) : Editorler(i).Width = 320
                Ust.Controls.Add(Editorler(i))
            Next
        End Sub

        ''' <summary>Boş talep açar; talep eden oturumdaki kullanıcıdır.</summary>
        Public Sub YeniSatinAlmaTalep()
            txtAciklama.Text = "" : txtKaynakId.Text = ""
            txtKaynak.EditValue = 0
            txtTalepEden.EditValue = Islemler.KulKod
            UserTopluTalep1.Yeni()
        End Sub

        Protected Overrides Sub BaslikYaz(talep As DataTable)
            Dim KaynakId As Integer
            Integer.TryParse(txtKaynakId.Text.Trim, KaynakId)
            For Each r As DataRow In talep.Rows
                If r.RowState = DataRowState.Deleted Then Continue For
                If r("TALACIKLAMA").ToString.Trim = "" Then r("TALACIKLAMA") = txtAciklama.Text.Trim
                r("TALKAYNAK") = If(txtKaynak.EditValue Is Nothing OrElse txtKaynak.EditValue.ToString = "", 0, CInt(txtKaynak.EditValue))
                r("TALKAYNAKID") = KaynakId
                r("TALTALEPEDEN") = If(txtTalepEden.EditValue, "").ToString.Trim
            Next
        End Sub
    End Class

End Namespace
