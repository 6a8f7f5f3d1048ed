Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports ObredexForms
''' <summary>
''' Toolbar handlers for two grids. GridView2 gets add, delete and column fitting. GridView1 gets
''' the same, plus the column chooser and an export dialog.
''' </summary>
Public Class userSeriNo

    Private Sub BarButtonItem29_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem29.ItemClick
        Try
            ' AddNewRow starts a new row in the grid, and any exception it raises is caught and
            ' dropped without a message.
            Me.GridView2.AddNewRow()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BarButtonItem30_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem30.ItemClick
        Try
            ' Only the focused row is removed, so the user must select a row before pressing this
            ' button.
            Me.GridView2.DeleteRow(Me.GridView2.FocusedRowHandle)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BarButtonItem33_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem33.ItemClick
        Try
            Me.GridView2.BestFitColumns()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem24_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem24.ItemClick
        Try
            Me.GridView1.AddNewRow()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BarButtonItem25_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem25.ItemClick
        Try
            ' This is the same delete as for GridView2, acting on GridView1's focused row.
            Me.GridView1.DeleteRow(Me.GridView1.FocusedRowHandle)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BarButtonItem27_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem27.ItemClick
        Try
            Me.GridView1.BestFitColumns()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem28_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem28.ItemClick
        Try
            ' Opens the grid's column customization window, from which hidden columns can be
            ' dragged back.
            Me.GridView1.ShowCustomization()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem22_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem22.ItemClick
        Try
            ' The export dialog receives GridView1 and a title built from the group caption
            ' followed by " Listesi".
            Dim Frm As New FrmExport(Me.GridView1, Me.GroupControl2.Text & " Listesi")
            Frm.ShowDialog()
        Catch ex As Exception
            ' Unlike the other handlers, this one reports failures through the shared error
            ' message helper instead of ignoring them.
            UrtIslemler.Msg.Hata(ex)
        End Try
    End Sub
End Class
