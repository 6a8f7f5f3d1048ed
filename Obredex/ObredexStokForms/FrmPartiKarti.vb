' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports ObredexCommon
Imports ObredexCommon.Obredex.Editors

Namespace ObredexStokForms

    ''' <summary>Parti kartı: yeni boş kart açar; Kaydet partiyi PARTIKART'a ekler ya da günceller.</summary>
    Public Class FrmPartiKarti
        Inherits XtraForm

        Public txtPartiKod As New TextEdit
        ''' <summary>
        ''' Its button opens the stock picker, and the chosen code fills this box.
        ''' </summary>
        Public WithEvents txtStkKod As New ButtonEdit
        Public txtAciklama As New TextEdit
        Public txtTarih As New DateEdit
        Public WithEvents btnKaydet As New SimpleButton
        Dim Msg As New Messages

        Public Sub New()
            Text = "Parti Kartı"
            ClientSize = New Size(440, 170)
            StartPosition = FormStartPosition.CenterParent
            ' Labels and editors are paired by index and stacked 30 pixels apart: row i sits at y
            ' = 10 + 30·i, so Tarih is at 100.
            Dim Basliklar = {"Parti Kodu", "Stok Kodu", "Açıklama", "Tarih"}
            Dim Editorler As Control() = {txtPartiKod, txtStkKod, txtAciklama, txtTarih}
            For i = 0 To Editorler.Length - 1
                Controls.Add(New Label With {.Text = Basliklar(i), .Location = New Point(10, 13 + i * 30), .AutoSize = True})
                Editorler(i).Location = New Point(110, 10 + i * 30) : Editorler(i).Width = 320
                Controls.Add(Editorler(i))
            Next
            ' Adds the button that raises the ButtonClick handled below.
            txtStkKod.Properties.Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton)
            btnKaydet.Text = "Kaydet" : btnKaydet.Location = New Point(340, 130) : btnKaydet.Width = 90
            Controls.Add(btnKaydet)
        End Sub

        ''' <summary>
        ''' Clears the form for a new parti, with the date starting at today.
        ''' </summary>
        Public Sub yeni()
            txtPartiKod.Text = "" : txtStkKod.Text = "" : txtAciklama.Text = ""
            txtTarih.EditValue = Date.Today
        End Sub

        Private Sub txtStkKod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtStkKod.ButtonClick
            Dim Liste As New FrmListStk(True)
            ' Takes the first picked stock; cancelling leaves the box unchanged.
            If Liste.ShowDialog(Me) = DialogResult.OK Then txtStkKod.Text = Liste.Result(0).StkKod
        End Sub

        Private Sub btnKaydet_Click(sender As Object, e As EventArgs) Handles btnKaydet.Click
            ' Both codes must be non-blank; Or evaluates both sides.
            If txtPartiKod.Text.Trim = "" Or txtStkKod.Text.Trim = "" Then
                Msg.Mesaj("Lütfen Parti Kodu ve Stok Kodu Giriniz ...", True)
                Exit Sub
            End If
            Try
                ' All four parameters are bound up front: the COUNT uses only @Kod, and the same
                ' command is then reused for the write.
                Dim Komut As New SqlCommand("SELECT COUNT(*) FROM " & Islemler.SirketName & "..PARTIKART WHERE PARKOD=@Kod", Islemler.Command.Connection)
                Komut.Parameters.AddWithValue("@Kod", txtPartiKod.Text.Trim)
                Komut.Parameters.AddWithValue("@StkKod", txtStkKod.Text.Trim)
                Komut.Parameters.AddWithValue("@Aciklama", txtAciklama.Text.Trim)
                ' An empty date editor saves today's date.
                Komut.Parameters.AddWithValue("@Tar", If(txtTarih.EditValue, Date.Today))
                ' If the parti code exists, its stock, description and date are updated and the
                ' code itself never changes; otherwise a new card is inserted.
                Komut.CommandText = If(CInt(Komut.ExecuteScalar) > 0,
                    "UPDATE " & Islemler.SirketName & "..PARTIKART SET PARSTKKOD=@StkKod, PARACIKLAMA=@Aciklama, PARTAR=@Tar WHERE PARKOD=@Kod",
                    "INSERT INTO " & Islemler.SirketName & "..PARTIKART (PARKOD, PARSTKKOD, PARACIKLAMA, PARTAR) VALUES (@Kod, @StkKod, @Aciklama, @Tar)")
                Komut.ExecuteNonQuery()
                Msg.Mesaj(Msg.Saved)
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub
    End Class

End Namespace
