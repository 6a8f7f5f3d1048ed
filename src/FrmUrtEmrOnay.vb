' Loads the TURTEMRFIS rows for every id passed to the constructor into one grid, and offers
' stock-card and stock-detail dialogs for the code typed in txtStkKod. The four action buttons
' follow that text box: they are enabled only while it holds a non-blank code.
Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex.Editors
Imports ObredexStokForms

Public Class FrmUrtEmrOnay
    Dim Msg As New Messages
    Dim Baglan As New SqlClient.SqlConnection(Command.Connection.ConnectionString)
    ''' <summary>
    ''' Each reader is loaded into this same table, so the grid shows the rows for all ids together.
    ''' </summary>
    Dim Dt As New DataTable
    Public Sub New(ByVal UrtEmrId As List(Of Integer))
        InitializeComponent()
        Try
            ' Open throws on an already open connection, so any open state is closed first.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Cmd As New SqlClient.SqlCommand
            Cmd.Connection = Baglan
            Dim DR As SqlClient.SqlDataReader = Nothing
            ' One query runs per id; an empty list leaves the grid bound to an empty table.
            For I As Integer = 0 To UrtEmrId.Count - 1
                Cmd.CommandText = "select * from TURTEMRFIS WHERE URTEMRID=@URTEMRID"
                Cmd.Parameters.Clear()
                Cmd.Parameters.AddWithValue("@URTEMRID", UrtEmrId(I).ToString)
                DR = Cmd.ExecuteReader
                If DR.HasRows Then
                    Dt.Load(DR)
                End If
                ' The reader must be closed before the next ExecuteReader on the same connection.
                DR.Close()
            Next
            GridControl1.DataSource = Dt
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            ' The connection is closed even after an error, and any rows already loaded stay in
            ' the grid.
            If Baglan.State <> ConnectionState.Closed Then Baglan.Close()
        End Try
    End Sub
    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles btnStkKart.Click
        Try
            Dim f As New FrmStkKart()
            f.Eski_stok(txtStkKod.Text.Trim)
            f.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles btnStkDetay.Click
        Try
            Dim f As New FrmDetayStk(txtStkKod.Text.Trim)
            f.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtStkKod_TextChanged(sender As Object, e As EventArgs) Handles txtStkKod.TextChanged
        Try
            Dim deg As Boolean = False
            ' Whitespace-only text counts as blank because of Trim.
            If txtStkKod.Text.Trim = "" Then
                deg = False
            Else
                deg = True
            End If
            btnOnay.Enabled = deg
            btnRed.Enabled = deg
            btnStkDetay.Enabled = deg
            btnStkKart.Enabled = deg
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
End Class
