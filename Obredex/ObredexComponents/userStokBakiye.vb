' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon
Imports ObredexCommon.Obredex.Data
Imports ObredexCommon.Obredex.Editors

Namespace ObredexComponents

    ''' <summary>Stoğun depo bakiyeleri (DEPSTKKART): Getir stok kodunun bakiyelerini gösterir, boş kod listeyi temizler.</summary>
    Public Class userStokBakiye
        Inherits UserControl

        Public GridControl1 As New GridControl
        Public GridView1 As New GridView
        Dim Msg As New Messages

        Public Sub New()
            ' The three field names match the columns selected in Getir, each paired with its
            ' caption.
            ObredexForms.FrmSecimListesi.Izgara(GridControl1, GridView1, "DEPSTKDEPOKOD", "Depo Kodu", "DEPADI", "Depo Adı", "DEPSTKBAKIYE", "Bakiye")
            Controls.Add(GridControl1)
        End Sub

        Public Sub Getir(stkKod As Object)
            ' Nothing, DBNull and blank codes all clear the grid without querying.
            Dim Kod = If(stkKod Is Nothing OrElse stkKod Is DBNull.Value, "", stkKod.ToString.Trim)
            If Kod = "" Then
                GridControl1.DataSource = Nothing
                Exit Sub
            End If
            Try
                ' The LEFT JOIN keeps balances whose depot has no DEPO row, leaving DEPADI empty.
                ' WITH(NOLOCK) reads without waiting on locks, so uncommitted changes can appear.
                Dim Komut As New SqlCommand("SELECT T1.DEPSTKDEPOKOD, T2.DEPADI, T1.DEPSTKBAKIYE FROM " & Islemler.SirketName & "..DEPSTKKART T1 WITH(NOLOCK) LEFT JOIN " &
                                            Islemler.SirketName & "..DEPO T2 WITH(NOLOCK) ON T1.DEPSTKDEPOKOD=T2.DEPKOD WHERE T1.DEPSTKSTKKOD=@Kod ORDER BY T1.DEPSTKDEPOKOD", Islemler.Command.Connection)
                Komut.Parameters.AddWithValue("@Kod", Kod)
                GridControl1.DataSource = DataFill.Datatable(Komut)
            Catch ex As Exception
                ' On an error the grid keeps whatever data source it had before the call.
                Msg.Hata(ex)
            End Try
        End Sub
    End Class

End Namespace
