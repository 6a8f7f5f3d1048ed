' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon
Imports ObredexCommon.Obredex.Editors

Namespace ObredexStokForms

    ''' <summary>Toplu stok kartı: verilen kodları listeler; Kaydet STKKART'ta olmayanların kartını açar.</summary>
    Public Class FrmTopluStokKarti
        Inherits XtraForm

        Public GridControl1 As New GridControl
        Public GridView1 As New GridView
        Public WithEvents btnKaydet As New SimpleButton
        ''' <summary>
        ''' The list passed in is both the grid's source and what Kaydet reads, so edits made in the
        ''' grid reach Kaydet through the same objects.
        ''' </summary>
        Dim Liste As List(Of StokKartInfo)
        Dim Msg As New Messages

        ''' <summary>
        ''' Kalinlik, En and Boy are shown and editable, but Kaydet writes only Kod, Cinsi and
        ''' Birim.
        ''' </summary>
        Public Class StokKartInfo
            Public Property Kod As String
            Public Property Cinsi As String
            Public Property Kalinlik As Decimal
            Public Property En As Decimal
            Public Property Boy As Decimal
            Public Property Birim As String
        End Class

        Public Sub New(liste As List(Of StokKartInfo))
            Me.Liste = liste
            Text = "Toplu Stok Kartı"
            Size = New Size(760, 480)
            StartPosition = FormStartPosition.CenterParent
            ObredexForms.FrmSecimListesi.Izgara(GridControl1, GridView1, "Kod", "Stok Kodu", "Cinsi", "Stok Adı", "Birim", "Birim",
                                                "Kalinlik", "Kalınlık", "En", "En", "Boy", "Boy")
            GridView1.OptionsBehavior.Editable = True
            btnKaydet.Text = "Kaydet" : btnKaydet.Dock = DockStyle.Right
            Dim Alt As New Panel With {.Dock = DockStyle.Bottom, .Height = 36, .Padding = New Padding(4)}
            Alt.Controls.Add(btnKaydet)
            Controls.Add(GridControl1)
            Controls.Add(Alt)
            GridControl1.DataSource = liste
        End Sub

        Private Sub btnKaydet_Click(sender As Object, e As EventArgs) Handles btnKaydet.Click
            ' Commits the open cell edit into its list item before the loop reads it.
            GridView1.CloseEditor()
            Dim Eklenen As Integer
            Try
                ' One command serves every item; its text and parameters are reset for each item.
                Dim Komut As New SqlCommand("", Islemler.Command.Connection)
                For Each Stok In Liste
                    ' Items whose code is Nothing or blank are skipped.
                    If If(Stok.Kod, "").Trim = "" Then Continue For
                    Komut.Parameters.Clear()
                    Komut.Parameters.AddWithValue("@Kod", Stok.Kod.Trim)
                    Komut.Parameters.AddWithValue("@Cinsi", If(Stok.Cinsi, "").Trim)
                    Komut.Parameters.AddWithValue("@Birim", If(Stok.Birim, "").Trim)
                    Komut.CommandText = "SELECT COUNT(*) FROM " & Islemler.SirketName & "..STKKART WHERE STKKOD=@Kod"
                    ' Codes already in STKKART are left as they are, not updated.
                    If CInt(Komut.ExecuteScalar) > 0 Then Continue For
                    Komut.CommandText = "INSERT INTO " & Islemler.SirketName & "..STKKART (STKKOD, STKCINSI, STKBIRIM) VALUES (@Kod, @Cinsi, @Birim)"
                    Komut.ExecuteNonQuery()
                    ' Counts only inserts: four items, one blank and one already existing, report
                    ' 2.
                    Eklenen += 1
                Next
                Msg.Mesaj(Eklenen & " Stok Kartı Açıldı ...")
            Catch ex As Exception
                ' There is no transaction, so if an insert fails partway, cards already added stay
                ' in STKKART and the count message is not shown.
                Msg.Hata(ex)
            End Try
        End Sub
    End Class

End Namespace
