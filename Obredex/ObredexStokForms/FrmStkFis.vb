' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon
Imports ObredexCommon.Obredex.Data

Namespace ObredexStokForms

    ''' <summary>Stok fişi: EskiStkFis fişin başlığını (STKFIS) ve satırlarını (STKHAR) gösterir.</summary>
    Public Class FrmStkFis
        Inherits DevExpress.XtraEditors.XtraForm

        ''' <summary>
        ''' Header label that EskiStkFis fills with the fiş summary on two lines.
        ''' </summary>
        Public lblBaslik As New Label With {.Dock = DockStyle.Top, .Height = 40}
        Public GridControl1 As New GridControl
        Public GridView1 As New GridView

        Public Sub New()
            Text = "Stok Fişi"
            Size = New Size(760, 480)
            StartPosition = FormStartPosition.CenterParent
            ' Seven STKHAR fields, each paired with its caption.
            ObredexForms.FrmSecimListesi.Izgara(GridControl1, GridView1, "STKHARSIRANO", "Sıra", "STKHARSTKKOD", "Stok Kodu", "STKHARSTKCINS", "Stok Adı",
                                                "STKHARSTKBRM", "Birim", "STKHARMIKTAR", "Miktar", "STKHARANADEPO", "Depo", "STKHARACIKLAMA", "Açıklama")
            Controls.Add(GridControl1)
            Controls.Add(lblBaslik)
        End Sub

        Public Sub EskiStkFis(refNo As Integer)
            Dim Komut As New SqlCommand("SELECT * FROM " & Islemler.SirketName & "..STKFIS WITH(NOLOCK) WHERE STKFISREFNO=@RefNo", Islemler.Command.Connection)
            Komut.Parameters.AddWithValue("@RefNo", refNo)
            Dim Fis = DataFill.Datatable(Komut)
            ' A missing fiş throws to the caller before anything on the form changes.
            If Fis.Rows.Count = 0 Then Throw New Exception("Stok Fişi Bulunamadı ...")
            Dim r = Fis.Rows(0)
            ' For ref 15 the first line starts "Fiş No : 15   Tarih : ", and the second line holds
            ' STKFISACIKLAMA1.
            lblBaslik.Text = "Fiş No : " & refNo & "   Tarih : " & CDate(r("STKFISTAR")).ToShortDateString & "   Fiş Tipi : " & r("STKFISTIPI").ToString &
                "   Evrak No : " & r("STKFISEVRAKNO2").ToString.Trim & vbCrLf & r("STKFISACIKLAMA1").ToString.Trim
            ' Lines are shown in their sequence number order.
            Komut.CommandText = "SELECT * FROM " & Islemler.SirketName & "..STKHAR WITH(NOLOCK) WHERE STKHARREFNO=@RefNo ORDER BY STKHARSIRANO"
            GridControl1.DataSource = DataFill.Datatable(Komut)
        End Sub
    End Class

End Namespace
