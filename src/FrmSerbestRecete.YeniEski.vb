' Fills the form's lookup editors once in the constructor, then either clears the form for a new
' entry (Yeni) or loads a saved one by its id (Eski). The header comes from TURTSRECFIS, the grid
' rows from TURTSREC and the tree from TURTSRECHAR. All three methods share the Baglan connection
' and open and close it around their own queries. Both Yeni and Eski bind the grid to a fresh
' DataTable before adding blank rows, and both leave Bekle set to False.
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon
Imports ObredexCommon.Obredex
Imports ObredexCommon.Obredex.Data.Eta.Repository
Imports ObredexCommon.Obredex.Editors

Partial Public Class FrmSerbestRecete
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Every method closes this connection if it is already open before reopening it, so a
    ''' connection left open by an earlier error does not make Open throw.
    ''' </summary>
    Dim Baglan As New SqlClient.SqlConnection(Islemler.Command.Connection.ConnectionString)
    Dim Msg As New Obredex.Editors.Messages(Islemler.ApplicationName)
    Dim Bekle As Boolean = False
    Dim YanBekle As Boolean = False

    Public Sub New()
        InitializeComponent()
        If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Baglan.Open()

        Dim cmd As New SqlClient.SqlCommand

        cmd.Connection = Baglan


        '01-CIKIS DEPO
        cmd.CommandText = "select DEPKOD,DEPKOD + '-' + DEPADI as DEPADI from DEPO ORDER BY DEPKOD"
        ' The adapter keeps this same command object as its select command, so the later Fill
        ' calls run whatever CommandText has been set just before them.
        Dim da As New SqlClient.SqlDataAdapter(cmd)
        Dim dt As New DataTable
        da.Fill(dt)


        ' Both depot lookups share one DataTable, so they always list the same depots.
        txtCikisDepo.Properties.DataSource = dt
        txtMamDepo.Properties.DataSource = dt

        txtCikisDepo.Properties.ValueMember = "DEPKOD"
        txtCikisDepo.Properties.DisplayMember = "DEPADI"

        txtMamDepo.Properties.ValueMember = "DEPKOD"
        txtMamDepo.Properties.DisplayMember = "DEPADI"

        '02-GİR FİŞ TİP
        cmd.CommandText = "select  STKFTNO,CAST(STKFTNO AS varchar) + ' - ' + STKFTKOD as STKFTKOD from STKFISTIP," & Islemler.MasterName & "..STKGENFISTIP " & vbCrLf &
            "WHERE STKFISTIP.STKFTNO=STKGENFISTIP.STKGENFTNO AND STKGENFTTIP=1 AND STKGENFTOZELFIS=0 AND  STKGENFTDEPO=0" & vbCrLf &
            "ORDER BY STKFTNO"
        ' Entry slip types (STKGENFTTIP=1) are joined with STKGENFISTIP in the database named by
        ' Islemler.MasterName; the shown text reads like "5 - CODE" for STKFTNO 5.
        Dim dt1 As New DataTable
        da.Fill(dt1)
        txtMamFisTip.Properties.DataSource = dt1
        txtMamFisTip.Properties.ValueMember = "STKFTNO"
        txtMamFisTip.Properties.DisplayMember = "STKFTKOD"
        '03-CIK FİS TİP
        cmd.CommandText = "select  STKFTNO,CAST(STKFTNO AS varchar) + ' - ' + STKFTKOD as STKFTKOD from STKFISTIP," & Islemler.MasterName & "..STKGENFISTIP " & vbCrLf &
            "WHERE STKFISTIP.STKFTNO=STKGENFISTIP.STKGENFTNO AND STKGENFTTIP=2 AND STKGENFTOZELFIS=0 AND  STKGENFTDEPO=0" & vbCrLf &
            "ORDER BY STKFTNO"
        ' Same query as above but for exit slip types (STKGENFTTIP=2).
        Dim dt2 As New DataTable
        da.Fill(dt2)
        txtcikisFisTip.Properties.DataSource = dt2
        txtcikisFisTip.Properties.ValueMember = "STKFTNO"
        txtcikisFisTip.Properties.DisplayMember = "STKFTKOD"

        ' The unit editor is built from cmd while the connection is still open and then becomes
        ' the editor for GridColumn18.
        Dim S As New ObredexCommon.Obredex.Data.Eta.Repository.StkBirimGrid(cmd)
        Me.secBirim = S
        Me.GridColumn18.ColumnEdit = DirectCast(Me.secBirim, DevExpress.XtraEditors.Repository.RepositoryItem)

        If Baglan.State = ConnectionState.Open Then Baglan.Close()
    End Sub

    ''' <summary>
    ''' Clears every header field, sets the date to now, gives the grid an empty detail table and
    ''' empties the tree.
    ''' </summary>
    Sub Yeni()
        Try
            txtAciklama1.Text = ""
            txtAciklama2.Text = ""
            txtAciklama3.Text = ""
            txtCikisDepo.EditValue = Nothing
            txtcikisFisTip.EditValue = Nothing
            txtEvrakNo.Text = ""
            txtId.Text = ""
            txtMamDepo.Text = ""
            txtMamFisTip.EditValue = Nothing
            txtOzKod1.Text = ""
            txtOzkod2.Text = ""
            txtOzkod3.Text = ""
            txtSiparisNo.Text = ""
            txtStkCikId.Text = ""
            txtStkFiyTip.EditValue = Nothing
            txtStkGirId.Text = ""
            txtTarih.EditValue = Now
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = Baglan
            ' WHERE 1=0 returns no rows but still supplies TURTSREC's column schema, so the grid
            ' gets an empty table with the right columns.
            cmd.CommandText = "select * from TURTSREC WITH(NOLOCK) WHERE 1=0"
            Dim da As New SqlClient.SqlDataAdapter(cmd)
            Dim dt As New DataTable
            da.Fill(dt)
            GridControl3.DataSource = dt
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Dim I As Integer = 0
            Do
                GridView3.AddNewRow()
                I = I + 1
            Loop While I <= 20
            GridView3.Focus()
            GridView3.FocusedRowHandle = 0
            treelistSerbestRecete.Nodes.Clear()
            txtTarih.Focus()
            Bekle = False
        Catch ex As Exception
            ' Closes the connection here because this Try has no Finally.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Loads the header for RefNo into the fields, then the TURTSREC rows into the grid and the
    ''' TURTSRECHAR rows into the tree; if no header row exists, the form is left unchanged.
    ''' </summary>
    Sub Eski(RefNo As Integer)
        Try
            Dim I As Integer

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = Baglan
            ' This parameter is added once and reused by all three queries below.
            cmd.Parameters.AddWithValue("@RefNo", RefNo)
            cmd.CommandText = "select top 1 * FROM TURTSRECFIS WITH(NOLOCK) WHERE URTSRECFISID=@RefNo"
            Dim dre As SqlClient.SqlDataReader = cmd.ExecuteReader
            If dre.Read Then
                txtAciklama1.Text = dre("URTSRECFISACIKLAMA1").ToString.Trim
                txtAciklama2.Text = dre("URTSRECFISACIKLAMA2").ToString.Trim
                txtAciklama3.Text = dre("URTSRECFISACIKLAMA3").ToString.Trim
                txtEvrakNo.Text = dre("URTSRECFISEVRAKNO").ToString.Trim
                txtSiparisNo.Text = dre("URTSRECFISSIPNO").ToString.Trim
                txtOzKod1.Text = dre("URTSRECFISOZKOD1").ToString.Trim
                txtOzkod2.Text = dre("URTSRECFISOZKOD2").ToString.Trim
                txtOzkod3.Text = dre("URTSRECFISOZKOD3").ToString.Trim
                txtCikisDepo.EditValue = dre("URTSRECFISCIKISDEPO").ToString

                txtMamDepo.EditValue = dre("URTSRECFISGIRISDEPO").ToString
                ' A NULL or non-numeric value becomes a string that CInt cannot convert, so the
                ' exception jumps to the Catch and the rest of the load is skipped.
                txtcikisFisTip.EditValue = CInt(dre("URTSRECFISCIKISFISTIP").ToString.Trim)
                txtMamFisTip.EditValue = CInt(dre("URTSRECFISGIRISFISTIP").ToString.Trim)
                txtStkFiyTip.EditValue = dre("URTSRECFISSTKFIYTIP").ToString.Trim
                txtStkCikId.Text = CStr(CInt(dre("URTSRECFISCIKREFNO").ToString.Trim))
                txtStkGirId.Text = CStr(CInt(dre("URTSRECFISGIRREFNO").ToString.Trim))
                txtTarih.EditValue = CDate(dre("URTSRECFISTAR").ToString.Trim)
                txtId.Text = RefNo.ToString

                ' The reader must be closed before the adapter runs another query on the same
                ' connection.
                dre.Close()
                cmd.CommandText = "select * from TURTSREC WITH(NOLOCK) WHERE URTSRECFISID=@RefNo"
                Dim da As New SqlClient.SqlDataAdapter(cmd)
                Dim dt As New DataTable
                da.Fill(dt)
                GridControl3.DataSource = dt

                cmd.CommandText = "select * from TURTSRECHAR WITH(NOLOCK) WHERE URTSRECHARFISID=@RefNo"
                Dim dt2 As New DataTable
                da.Fill(dt2)
                treelistSerbestRecete.DataSource = dt2
                Bekle = False

                I = 0
                Do
                    GridView3.AddNewRow()
                    I = I + 1
                Loop While I <= 50
                Bekle = False
            Else
                dre.Close()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            ' Runs on success, on error and on a missing record, so the connection is always
            ' closed.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Sub
End Class
