' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon
Imports ObredexCommon.Obredex.Data

Namespace ObredexOrderForms

    ''' <summary>Sipariş: Eski siparişin başlığını (SIPFIS) ve kalemlerini (SIPHAR) gösterir.</summary>
    Public Class FrmSiparis
        Inherits DevExpress.XtraEditors.XtraForm

        ''' <summary>
        ''' Shows the order number and, when the header row exists, the customer code and name.
        ''' </summary>
        Public lblBaslik As New Label With {.Dock = DockStyle.Top, .Height = 30}
        Public GridControl1 As New GridControl
        Public GridView1 As New GridView

        Public Sub New()
            Text = "Sipariş"
            Size = New Size(800, 480)
            StartPosition = FormStartPosition.CenterParent
            ' The field names match the SIPHAR columns that Eski loads. Other columns returned by
            ' SELECT * get no grid column.
            ObredexForms.FrmSecimListesi.Izgara(GridControl1, GridView1, "SIPHARTAKIPNO", "Takip No", "SIPHARTAR", "Tarih", "SIPHARSTKKOD", "Stok Kodu",
                                                "SIPHARMIKTAR", "Miktar", "SIPHARTESMIKTAR", "Teslim Miktarı", "SIPHARTESSONTAR", "Teslim Tarihi", "SIPHARACIKLAMA1", "Açıklama")
            Controls.Add(GridControl1)
            ' Added after the grid so the label docks at the top and the grid fills the area below
            ' it.
            Controls.Add(lblBaslik)
        End Sub

        ''' <summary>
        ''' Fills the form for an existing order. It runs its queries on the program's connection.
        ''' </summary>
        Public Sub Eski(refNo As Integer)
            Dim Komut As New SqlCommand("SELECT * FROM " & Islemler.SirketName & "..SIPFIS WITH(NOLOCK) WHERE SIPFISREFNO=@RefNo", Islemler.Command.Connection)
            Komut.Parameters.AddWithValue("@RefNo", refNo)
            Dim Fis = DataFill.Datatable(Komut)
            ' With no SIPFIS row only the number is shown, for example "Sipariş No : 15".
            lblBaslik.Text = "Sipariş No : " & refNo & If(Fis.Rows.Count = 0, "", "   Cari : " & Fis.Rows(0)("SIPFISCARKOD").ToString.Trim & " - " & Fis.Rows(0)("SIPFISCARUNVAN").ToString.Trim)
            ' Reuses the same command and @RefNo parameter; only the SQL text changes.
            Komut.CommandText = "SELECT * FROM " & Islemler.SirketName & "..SIPHAR WITH(NOLOCK) WHERE SIPHARREFNO=@RefNo ORDER BY SIPHARTAKIPNO"
            GridControl1.DataSource = DataFill.Datatable(Komut)
        End Sub
    End Class

End Namespace
