' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon
Imports ObredexCommon.Obredex.Data
Imports ObredexCommon.Obredex.Editors

Namespace ObredexStokForms

    ''' <summary>
    ''' Depo talep fişi: Eski fişi TDEPTALFIS/TDEPTALHAR'dan okur; satırlar düzenlenebilir,
    ''' Kaydet başlığı günceller ve satırları yeniden yazar.
    ''' </summary>
    Public Class FrmDepoTalep
        Inherits XtraForm

        Public txtEvrakNo As New TextEdit
        Public txtTarih As New DateEdit
        Public txtAciklama As New TextEdit
        Public GridControl1 As New GridControl
        Public GridView1 As New GridView
        Public WithEvents btnKaydet As New SimpleButton
        ''' <summary>
        ''' Id of the loaded fiş; it stays 0 until Eski succeeds, and Kaydet does nothing while it
        ''' is 0.
        ''' </summary>
        Dim FisId As Integer
        ''' <summary>
        ''' The fiş's TDEPTALHAR rows, bound to the grid and read back by Kaydet.
        ''' </summary>
        Dim Satirlar As DataTable
        Dim Msg As New Messages

        Public Sub New()
            Text = "Depo Talep Fişi"
            Size = New Size(900, 520)
            StartPosition = FormStartPosition.CenterParent
            ' Field and caption pairs; TALHARFISID is not listed, and its value comes from FisId.
            ObredexForms.FrmSecimListesi.Izgara(GridControl1, GridView1, "TALHARSTKKOD", "Stok Kodu", "TALHARSTKCINS", "Stok Adı", "TALHARSTKBRM", "Birim",
                                                "TALHARSTKMIKTAR", "Miktar", "TALHARTALTAR", "Talep Tarihi", "TALHARDEPO", "Depo", "TALHARONDEPO", "Çıkış Depo",
                                                "TALHARTAKIPNO", "Takip No", "TALHARACIKLAMA", "Açıklama")
            GridView1.OptionsBehavior.Editable = True
            Dim Ust As New Panel With {.Dock = DockStyle.Top, .Height = 40}
            Ust.Controls.Add(New Label With {.Text = "Evrak No", .Location = New Point(10, 13), .AutoSize = True})
            ' The evrak no is shown only; Kaydet never writes it back.
            txtEvrakNo.Location = New Point(75, 10) : txtEvrakNo.Width = 120 : txtEvrakNo.Properties.ReadOnly = True
            Ust.Controls.Add(New Label With {.Text = "Tarih", .Location = New Point(210, 13), .AutoSize = True})
            txtTarih.Location = New Point(250, 10) : txtTarih.Width = 110
            Ust.Controls.Add(New Label With {.Text = "Açıklama (Özel Kod 1)", .Location = New Point(375, 13), .AutoSize = True})
            txtAciklama.Location = New Point(510, 10) : txtAciklama.Width = 250
            btnKaydet.Text = "Kaydet" : btnKaydet.Location = New Point(780, 8) : btnKaydet.Width = 90
            Ust.Controls.AddRange(New Control() {txtEvrakNo, txtTarih, txtAciklama, btnKaydet})
            Controls.Add(GridControl1)
            Controls.Add(Ust)
        End Sub

        Public Sub Eski(refNo As Integer)
            ' One command with its @Id parameter is reused, first for the header and then for the
            ' lines.
            Dim Komut As New SqlCommand("SELECT * FROM " & Islemler.SirketName & "..TDEPTALFIS WITH(NOLOCK) WHERE TALFISID=@Id", Islemler.Command.Connection)
            Komut.Parameters.AddWithValue("@Id", refNo)
            Dim Fis = DataFill.Datatable(Komut)
            ' A missing fiş throws before any field is set, so the form and FisId keep their
            ' previous state.
            If Fis.Rows.Count = 0 Then Throw New Exception("Depo Talep Fişi Bulunamadı ...")
            FisId = refNo
            txtEvrakNo.Text = Fis.Rows(0)("TALFISEVRNO").ToString.Trim
            txtTarih.EditValue = Fis.Rows(0)("TALFISTAR")
            txtAciklama.Text = Fis.Rows(0)("TALFISOZKOD1").ToString.Trim
            Komut.CommandText = "SELECT * FROM " & Islemler.SirketName & "..TDEPTALHAR WITH(NOLOCK) WHERE TALHARFISID=@Id"
            Satirlar = DataFill.Datatable(Komut)
            ' New grid rows get 0 in every column that is neither string nor date.
            For Each Sutun As DataColumn In Satirlar.Columns
                If Sutun.DataType IsNot GetType(String) AndAlso Sutun.DataType IsNot GetType(Date) Then Sutun.DefaultValue = 0
            Next
            ' New rows are tied to this fiş, and Kaydet sets the same value again for every row.
            Satirlar.Columns("TALHARFISID").DefaultValue = FisId
            GridControl1.DataSource = Satirlar
        End Sub

        Private Sub btnKaydet_Click(sender As Object, e As EventArgs) Handles btnKaydet.Click
            If FisId = 0 Then Exit Sub
            ' Pushes the open cell edit into Satirlar before saving.
            GridView1.CloseEditor()
            Dim Baglan As New SqlConnection(Islemler.Command.Connection.ConnectionString)
            Try
                Baglan.Open()
                Dim Tra = Baglan.BeginTransaction
                ' The header update, line delete and line inserts share one transaction, so if any
                ' step throws, Commit is skipped and the catch reports the error.
                Dim Komut As New SqlCommand("UPDATE " & Islemler.SirketName & "..TDEPTALFIS SET TALFISTAR=@Tar, TALFISOZKOD1=@Aciklama WHERE TALFISID=@Id", Baglan, Tra)
                ' An empty date editor saves today's date.
                Komut.Parameters.AddWithValue("@Tar", If(txtTarih.EditValue, Date.Today))
                Komut.Parameters.AddWithValue("@Aciklama", txtAciklama.Text.Trim)
                Komut.Parameters.AddWithValue("@Id", FisId)
                Komut.ExecuteNonQuery()
                ' All existing lines of the fiş are removed and rewritten from the grid, so rows
                ' deleted in the grid are simply not inserted again.
                Komut.CommandText = "DELETE FROM " & Islemler.SirketName & "..TDEPTALHAR WHERE TALHARFISID=@Id"
                Komut.ExecuteNonQuery()
                ' Every column read by SELECT * in Eski goes into the insert.
                Dim Alanlar = Satirlar.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName).ToList
                Komut.CommandText = "INSERT INTO " & Islemler.SirketName & "..TDEPTALHAR (" & String.Join(", ", Alanlar) & ") VALUES (" & String.Join(", ", Alanlar.Select(Function(a) "@" & a)) & ")"
                For Each r As DataRow In Satirlar.Rows
                    ' Deleted rows and rows without a stock code are dropped; for example, five
                    ' rows with one deleted and one blank code give three inserts.
                    If r.RowState = DataRowState.Deleted OrElse r("TALHARSTKKOD").ToString.Trim = "" Then Continue For
                    Komut.Parameters.Clear()
                    For Each a In Alanlar
                        ' The fiş id always comes from FisId, not from the row.
                        Komut.Parameters.AddWithValue("@" & a, If(a = "TALHARFISID", FisId, r(a)))
                    Next
                    Komut.ExecuteNonQuery()
                Next
                Tra.Commit()
                Msg.Mesaj(Msg.Saved)
            Catch ex As Exception
                Msg.Hata(ex)
            Finally
                ' Runs on success and failure alike; closing a SqlConnection also rolls back a
                ' transaction that was not committed.
                Baglan.Close()
            End Try
        End Sub
    End Class

End Namespace
