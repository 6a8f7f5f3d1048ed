' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon
Imports ObredexCommon.Obredex.Data
Imports ObredexCommon.Obredex.Editors

Namespace ObredexStokForms

    ''' <summary>Stok detayı: stoğun depo bakiyeleri (DEPSTKKART) ve hareketleri (STKHAR).</summary>
    Public Class FrmDetayStk
        Inherits DevExpress.XtraEditors.XtraForm

        Public GridControlBakiye As New GridControl
        Public GridViewBakiye As New GridView
        Public GridControlHareket As New GridControl
        Public GridViewHareket As New GridView
        Dim StkKod As String
        Dim Msg As New Messages

        Public Sub New(stkKod As String)
            Me.StkKod = If(stkKod, "").Trim
            Text = "Stok Detayı - " & Me.StkKod
            Size = New Size(760, 520)
            StartPosition = FormStartPosition.CenterParent
            ObredexForms.FrmSecimListesi.Izgara(GridControlBakiye, GridViewBakiye, "DEPSTKDEPOKOD", "Depo Kodu", "DEPADI", "Depo Adı", "DEPSTKBAKIYE", "Bakiye")
            ObredexForms.FrmSecimListesi.Izgara(GridControlHareket, GridViewHareket, "STKFISTAR", "Tarih", "STKHARREFNO", "Fiş No", "STKHARANADEPO", "Depo",
                                                "STKHARGCFLAG", "G/Ç", "STKHARMIKTAR", "Miktar", "STKHARACIKLAMA", "Açıklama")
            ' The balance grid sits in a 160-pixel panel docked at the top, and the movement grid
            ' is added directly to the form.
            Dim Ust As New Panel With {.Dock = DockStyle.Top, .Height = 160}
            Ust.Controls.Add(GridControlBakiye)
            Controls.Add(GridControlHareket)
            Controls.Add(Ust)
        End Sub

        ''' <summary>
        ''' Both queries run when the form loads rather than in the constructor, so creating the
        ''' form does not touch the database.
        ''' </summary>
        Private Sub FrmDetayStk_Load(sender As Object, e As EventArgs) Handles Me.Load
            Try
                ' LEFT JOIN keeps balances whose depo code has no DEPO row; for those the depo
                ' name comes back null.
                Dim Komut As New SqlCommand("SELECT T1.DEPSTKDEPOKOD, T2.DEPADI, T1.DEPSTKBAKIYE FROM " & Islemler.SirketName & "..DEPSTKKART T1 WITH(NOLOCK) LEFT JOIN " &
                                            Islemler.SirketName & "..DEPO T2 WITH(NOLOCK) ON T1.DEPSTKDEPOKOD=T2.DEPKOD WHERE T1.DEPSTKSTKKOD=@Kod ORDER BY T1.DEPSTKDEPOKOD", Islemler.Command.Connection)
                ' The parameter stays on the command and is reused by the movement query.
                Komut.Parameters.AddWithValue("@Kod", StkKod)
                GridControlBakiye.DataSource = DataFill.Datatable(Komut)
                ' Movements are ordered by fiş date and then ref no; lines with no matching STKFIS
                ' row have a null date, and SQL Server sorts those first.
                Komut.CommandText = "SELECT T2.STKFISTAR, T1.STKHARREFNO, T1.STKHARANADEPO, T1.STKHARGCFLAG, T1.STKHARMIKTAR, T1.STKHARACIKLAMA FROM " & Islemler.SirketName &
                    "..STKHAR T1 WITH(NOLOCK) LEFT JOIN " & Islemler.SirketName & "..STKFIS T2 WITH(NOLOCK) ON T1.STKHARREFNO=T2.STKFISREFNO WHERE T1.STKHARSTKKOD=@Kod ORDER BY T2.STKFISTAR, T1.STKHARREFNO"
                GridControlHareket.DataSource = DataFill.Datatable(Komut)
            Catch ex As Exception
                ' Either query can fail here; if the second one fails, the balance grid has
                ' already been filled.
                Msg.Hata(ex)
            End Try
        End Sub
    End Class

End Namespace
