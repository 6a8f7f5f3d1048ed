' Lists production-order operations joined with their order headers in a DevExpress grid, together
' with each operation's summed TURTISHAR quantity, and lets the user assign an MRP type to the
' selected rows. The constructor fills two lookup sources: operation codes read from TURTROTA and
' a fixed MRP-type table. Load calls Liste to fill the grid. The MRP buttons write the chosen type
' to every selected operation and then call Liste again. All database steps share one connection,
' which each method closes if it is open, then opens, and closes again when done.
Imports System.Data.SqlClient
Imports DevExpress.XtraBars
Imports ObredexCommon.Islemler
Imports ObredexForms

Public Class FrmUretimEmriOperasyon

    ''' <summary>
    ''' These values are stored as integers in URTMRPTIPI. The value 0 is not a member and appears
    ''' only in the lookup, as the waiting state.
    ''' </summary>
    Public Enum MRPType
        Fason = 1
        IsEmri = 2
        Satinalma = 3
    End Enum

    Dim FormDialog As Boolean = False
    ''' <summary>
    ''' One connection shared by the constructor, Liste and the MRP handler, opened and closed
    ''' around each database step.
    ''' </summary>
    Dim Baglan As New SqlConnection(Command.Connection.ConnectionString)
    Dim Msg As New ObredexCommon.Obredex.Editors.Messages

    Public Sub New()
        InitializeComponent()

        ' SqlConnection.Open throws if the connection is already open, so it is closed first.
        If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Baglan.Open()
        Try

        Dim com As New SqlCommand

        com.Connection = Baglan
        com.CommandText = "select URTROTAKOD OPRKOD,
URTROTAACIKLAMA OPRCINS from TURTROTA WITH(NOLOCK)"

        Dim da As New SqlDataAdapter(com)
        Dim dt As New DataTable
        da.Fill(dt)

        ' The lookup stores OPRKOD and shows OPRCINS.
        secOperasyon.DataSource = dt
        secOperasyon.ValueMember = "OPRKOD"
        secOperasyon.DisplayMember = "OPRCINS"

        Finally
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try

        ' Built in memory rather than queried, so its ids match MRPType. Row 0 covers operations
        ' whose type is still 0.
        Dim mrpTipTable As New DataTable
        mrpTipTable.Columns.Add("id", GetType(Integer))
        mrpTipTable.Columns.Add("name", GetType(String))

        mrpTipTable.Rows.Add(0, "Bekliyor")
        mrpTipTable.Rows.Add(MRPType.Fason, "Fason MRP")
        mrpTipTable.Rows.Add(MRPType.IsEmri, "İş Emri MRP")
        mrpTipTable.Rows.Add(MRPType.Satinalma, "Satınalma MRP")

        secMRPTip.DataSource = mrpTipTable
        secMRPTip.ValueMember = "id"
        secMRPTip.DisplayMember = "name"
    End Sub

    Private Sub FrmUretimEmriOperasyon_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            Liste()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    Sub Liste()
        Try

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim com As New SqlCommand

            com.Connection = Baglan
            ' The subquery totals TURTISHAR quantities per operation, and ISNULL turns operations
            ' with no rows into 0. The comma join with its WHERE acts as an inner join, so
            ' operations without a matching TURTEMRFIS row are not listed.
            com.CommandText = "select ISNULL((select SUM(URTISHARMIKTAR) from TURTISHAR WITH(NOLOCK) WHERE URTISHAROPRID=URTOPRID),0) AS ISMIKTAR,
                                * FROM TURTEMROPR  WITH(NOLOCK),TURTEMRFIS WITH(NOLOCK)WHERE TURTEMRFIS.URTEMRID=URTOPREMRID"

            Dim da As New SqlDataAdapter(com)
            Dim dt As New DataTable
            da.Fill(dt)

            ' Each call binds a newly filled table, replacing the previous rows.
            GridControl1.DataSource = dt

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            GridView1.SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            For i = 0 To GridView1.DataRowCount - 1
                GridView1.UnselectRow(i)
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As Object, e As ItemClickEventArgs)
        Try
            Dim seciliOperasyonListesi As New List(Of Integer)
            For i As Integer = 0 To GridView1.DataRowCount - 1
                If GridView1.IsRowSelected(i) = True Then
                    seciliOperasyonListesi.Add(CType(GridView1.GetRowCellValue(i, "URTOPRID").ToString.Trim, Integer))
                End If
            Next
            Dim FrmUretimEmri As New FrmIsEmri(seciliOperasyonListesi)
            FrmUretimEmri.ShowDialog()

        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    Private Sub BarButtonItem6_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        Try
            Me.Close()
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' One handler serves three buttons. BarButtonItem8 maps to Fason, btnSatinalma to Satinalma,
    ''' and any other item, here btnIsEmri, to IsEmri.
    ''' </summary>
    Private Sub BarButtonItem8_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem8.ItemClick, btnIsEmri.ItemClick, btnSatinalma.ItemClick
        Try

            Dim secilenTip As MRPType = If(e.Item.Name = BarButtonItem8.Name, MRPType.Fason, If(e.Item.Name = btnSatinalma.Name, MRPType.Satinalma, MRPType.IsEmri))

            ' The prompt text comes from the clicked item's Tag, so each of the three buttons
            ' needs a Tag. A missing Tag raises an exception that ends up in Msg.Hata.
            If Msg.Sor(e.Item.Tag.ToString & " MRP Göndermek İstediğinizden Emin misiniz ...", False) <> DialogResult.OK Then
                Exit Sub
            End If

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim com As New SqlCommand
            com.Connection = Baglan

            ' Each selected row gets its own UPDATE through the same command. Parameters are
            ' cleared on every pass so @tip and @id are not added twice. Values are sent as
            ' strings: IsEmri, for example, is sent as "2".
            For i As Integer = 0 To GridView1.DataRowCount - 1
                If GridView1.IsRowSelected(i) = True Then
                    Dim operasyonId As Integer = CType(GridView1.GetRowCellValue(i, "URTOPRID").ToString, Integer)
                    com.CommandText = "update TURTEMROPR SET URTMRPTIPI=@tip WHERE URTOPRID=@id"
                    com.Parameters.Clear()
                    com.Parameters.AddWithValue("@tip", CStr(CType(secilenTip, Integer)))
                    com.Parameters.AddWithValue("@id", CStr(operasyonId))
                    com.ExecuteNonQuery()
                End If
            Next

            If Baglan.State = ConnectionState.Open Then Baglan.Close()


            ' Reloading makes the new URTMRPTIPI values visible in the grid.
            Liste()

        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    Private Sub BarButtonItem10_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem10.ItemClick
        Try
            Liste()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BarButtonItem3_ItemClick_1(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Try
            ' A negative handle means no data row is focused, so nothing is opened.
            If GridView1.FocusedRowHandle >= 0 Then
                ' URTEMRID comes from the joined TURTEMRFIS columns, so the whole order is opened
                ' rather than just the operation.
                Dim ID As Integer = CType(GridView1.GetFocusedRowCellValue("URTEMRID").ToString, Integer)
                Dim FrmEski As New FrmUretimEmri
                FrmEski.Eski(ID)
                FrmEski.ShowDialog()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    Private Sub BarButtonItem7_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem7.ItemClick
        Try
            ' The export form receives the grid view and the form caption.
            Dim FrmEx As New FrmExport(GridView1, Me.Text)
            FrmEx.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
End Class
