' Shows header records with their line records in a master-detail grid and opens a chosen header
' for editing. Liste loads both tables from the company database into one DataSet and links them
' with a relation, so each header row can expand to its lines. It then binds the header table to
' the grid. Liste runs when the form is first shown and again from the refresh button. The edit
' button and a grid double-click both read the focused header's ID and hand it to
' FrmSerbestRecete.Eski before showing that form.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views
Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexCommon.Islemler
Public Class FrmListSerbestRecete
    ''' <summary>
    ''' The form keeps its own connection built from the shared connection string, and Liste opens
    ''' and closes it on each call.
    ''' </summary>
    Dim Baglan As New SqlConnection(Command.Connection.ConnectionString)
    Dim Msg As New Obredex.Editors.Messages(ApplicationName)
    Private Sub FrmListSerbestRecete_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim ListeAyarMaster As New Obredex.Views.Grid(GridSRecFis)
            ListeAyarMaster.ListeAyar(40, True)

            Dim ListeAyarChild As New Obredex.Views.Grid(GridSRecHar)
            ListeAyarChild.ListeAyar(40, True)

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Public Sub Liste()
        Try
            ' The Catch also closes the connection, so a failed load does not leave it open; this
            ' check only guards against a connection that is still open.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()

            Baglan.Open()

            Dim komut As SqlCommand = New SqlCommand()
            Dim adtr As SqlDataAdapter
            Dim dst As DataSet

            komut.Connection = Baglan

            ' SirketName is used as the database name, so the query reads every header row of that
            ' company without taking locks.
            komut.CommandText = "select * from " & SirketName & "..TURTSRECFIS WITH(NOLOCK)"
            adtr = New SqlDataAdapter(komut)
            dst = New DataSet()
            adtr.Fill(dst, "RECFIS")

            komut.CommandText = "SELECT * FROM " & SirketName & "..TURTSRECHAR WITH(NOLOCK)"
            adtr = New SqlDataAdapter(komut)
            adtr.Fill(dst, "RECHAR")

            ' Tables(0) and Tables(1) follow the Fill order, so they are RECFIS and RECHAR.
            Dim recfisID As DataColumn = dst.Tables(0).Columns("URTSRECFISID")
            Dim recharfisID As DataColumn = dst.Tables(1).Columns("URTSRECHARFISID")
            ' False creates no constraints, so a line whose header ID has no match does not make
            ' Add throw.
            Dim recbilesen As DataRelation = New DataRelation("Bilesen", recfisID, recharfisID, False)
            dst.Relations.Add(recbilesen)

            GridControl1.DataSource = dst.Tables("RECFIS")
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch eX As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(eX)
        End Try
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FrmListSerbestRecete_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Try
            ' Liste reports its own errors, so this empty Catch only swallows anything it lets
            ' through.
            Liste()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            Liste()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Try
            ' A negative handle means no data row is focused, so there is nothing to open.
            If GridSRecFis.FocusedRowHandle < 0 Then Exit Sub
            ' The trimmed text is converted to Integer here; a non-numeric value throws and is
            ' shown through Msg.Hata.
            Dim SerbestUretimID As Integer = GridSRecFis.GetFocusedRowCellValue("URTSRECFISID").ToString.Trim
            Dim Frm As New FrmSerbestRecete
            Frm.Eski(SerbestUretimID)
            Frm.Show()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            If GridSRecFis.FocusedRowHandle < 0 Then Exit Sub
            Dim SerbestUretimID As Integer = GridSRecFis.GetFocusedRowCellValue("URTSRECFISID").ToString.Trim
            Dim Frm As New FrmSerbestRecete
            Frm.Eski(SerbestUretimID)
            Frm.Show()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
End Class
