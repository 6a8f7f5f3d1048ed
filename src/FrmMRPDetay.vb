' Form holding a grid, with a toolbar button that closes the form.
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports ObredexCommon
Public Class FrmMRPDetay

    Private Sub GridControl1_Click(sender As Object, e As EventArgs) Handles GridControl1.Click

    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            ' Closing runs inside Try, so any exception it raises is caught and discarded rather
            ' than reaching the toolbar click.
            Me.Close()
        Catch ex As Exception

        End Try

    End Sub
End Class
