' Prepares the recipe form: it fills the lookup editors, then either loads a saved recipe into the
' controls or clears them for a new one. ListeleriHazirla binds the recipe tree to DtRecDet. It
' loads unit, machine type, station, operation and operation group lists from the company database
' and sets up grid editors and saved layouts. EskiRecete reads one header row into the controls
' and refills DtRecDet, the revision grid and the notes grid for that code; YeniRecete resets the
' controls and refills DtRecDet with columns only. Both reuse the shared connection Baglan, while
' OperasyonList and OperasyonGrupList open their own connections built from its connection string.
Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Enums
Imports ObredexCommon.Obredex.Views

Partial Public Class FrmRecete
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Uses three separate Try blocks, so a failure in one stage does not skip the others. The
    ''' first two blocks swallow errors silently; only the last one reports them through Msg.Hata.
    ''' </summary>
    Public Sub ListeleriHazirla()
        ' Binding comes first, so each later Rows.Clear and Fill of DtRecDet shows up in the tree
        ' without rebinding.
        treelistRecete.DataSource = DtRecDet
        Try


            ' SqlConnection.Open throws if the connection is already open, so any open state left
            ' by an earlier call is closed first.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()

            Baglan.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = Baglan

            ' Table names take the form SirketName..TABLE, so the query runs against the company
            ' database's default schema. Each trimmed unit code goes to both the header unit combo
            ' and the grid unit editor; neither list is cleared first.
            cmd.CommandText = "select STKBIRIMKOD from " & Islemler.SirketName & "..STKBIRIM ORDER  BY STKBIRIMKOD"
            Dim dt As New DataTable
            Dim adp As New SqlDataAdapter(cmd)
            adp.Fill(dt)
            For i As Integer = 0 To dt.Rows.Count - 1
                txtmambrm.Properties.Items.Add(dt.Rows(i)("STKBIRIMKOD").ToString.Trim)
                secBirim.Items.Add(dt.Rows(i)("STKBIRIMKOD").ToString.Trim)
            Next


            cmd.CommandText = "SELECT * FROM " & Islemler.SirketName & "..MAKTIP WITH(NOLOCK) order by MAKTIPID ASC"
            Dim adp6 As New SqlDataAdapter(cmd)
            Dim dt6 As New DataTable
            adp6.Fill(dt6)
            secmaktip.DataSource = dt6
            secmaktip.ValueMember = "MAKTIPID"
            secmaktip.DisplayMember = "MAKTIPACIKLAMA"


            ' Only machines with MAKDURUM 'Aktif' and MAKTIPI 1 are offered as stations.
            cmd.CommandText = "SELECT MAKKOD,MAKADI FROM " & Islemler.SirketName & "..TMAKINE WITH(NOLOCK) WHERE MAKDURUM='Aktif' AND MAKTIPI=1 ORDER BY MAKKOD ASC"
            Dim adp8 As New SqlDataAdapter(cmd)
            Dim dt8 As New DataTable
            adp8.Fill(dt8)
            secIstasyon.DataSource = dt8
            secIstasyon.ValueMember = "MAKKOD"
            secIstasyon.DisplayMember = "MAKADI"

            ' Baglan is closed before the two list methods run, because they open separate
            ' connections.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()

            OperasyonList()
            OperasyonGrupList()

            ' The ReceteType enum is turned into a table whose ID and NAME columns serve as value
            ' and text.
            txtReceteTip.Properties.DataSource = New ObredexCommon.Obredex.Convert().EnumToDatatable(GetType(ObredexCommon.Obredex.Enums.ReceteType))
            txtReceteTip.Properties.ValueMember = "ID"
            txtReceteTip.Properties.DisplayMember = "NAME"

        Catch ex As Exception

        End Try

        Try

            ' With ValidateOnEnterKey set, the stock code editor validates its value when Enter is
            ' pressed.
            secStkKod.ValidateOnEnterKey = True
            GridColumn3.ColumnEdit = secStkKod
            GridColumn7.ColumnEdit = RepositoryItemCheckedComboBoxEdit1
            GridColumn5.ColumnEdit = secMiktar
            GridColumn9.ColumnEdit = secBirim

            GridView2.OptionsBehavior.Editable = True

            ' The layout store is keyed by layout path and user code, and each view is registered
            ' under the form's name.
            Dim mySave As New SaveRestore(Islemler.LayoutPath, Islemler.KulKod)

            mySave.EventObject(GridView1, Me.Name)
            mySave.EventObject(GridView2, Me.Name)
            mySave.EventObject(GridViewOpr, Me.Name)
            mySave.EventObject(GridView4, Me.Name)
            mySave.EventObject(treelistRecete, Me.Name)
            mySave.EventObject(GridViewReceteNotlari, Me.Name)

            ' All column and find filters are cleared, so the views open showing every row.
            treelistRecete.OptionsDragAndDrop.DragNodesMode = DevExpress.XtraTreeList.DragNodesMode.Multiple
            treelistRecete.ClearColumnsFilter()
            treelistRecete.ClearFindFilter()
            GridView1.ClearColumnsFilter()
            GridView1.ClearFindFilter()
            GridView2.ClearFindFilter()
            GridView2.ClearColumnsFilter()
            GridViewOpr.ClearFindFilter()
            GridViewOpr.ClearColumnsFilter()
            GridView4.ClearFindFilter()
            GridView4.ClearColumnsFilter()


            ' The helper is applied with 100 to the operation grid and the tree and with 50 to the
            ' notes grid; only the operation grid also gets EditSettings.
            Dim xx As New ObredexCommon.Obredex.Views.Grid(GridViewOpr)
            xx.VeriListeAyar(100)
            xx.EditSettings()
            Dim xe As New ObredexCommon.Obredex.Views.Grid(treelistRecete)
            xe.VeriListeAyar(100)
            Dim xr As New ObredexCommon.Obredex.Views.Grid(GridViewReceteNotlari)
            xr.VeriListeAyar(50)


        Catch ex As Exception

        End Try

        Try

            ' The component type list is built in code: 1 is Malzeme and 2 is Reçete.
            Dim op As New DataTable
            op.Columns.Add("ID", GetType(Integer))
            op.Columns.Add("NAME", GetType(String))
            op.Rows.Add(1, "Malzeme")
            op.Rows.Add(2, "Reçete")
            secBilesenTipi.DataSource = op
            secBilesenTipi.ValueMember = "ID"
            secBilesenTipi.DisplayMember = "NAME"
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on its own connection so Baglan's state is left alone, and the Using block disposes it
    ''' even when Fill throws. GROUP BY collapses repeated code/name pairs into one entry.
    ''' </summary>
    Private Sub OperasyonGrupList()
        Try
            Using mycn As New SqlConnection(Baglan.ConnectionString)
            If mycn.State = ConnectionState.Open Then mycn.Close()
            mycn.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = mycn

            cmd.CommandText = "SELECT URTGRUPKOD id,URTGRUPADI name FROM " & Islemler.SirketName & "..TURTROTAGRUP WITH(NOLOCK) GROUP BY URTGRUPKOD,URTGRUPADI" & vbLf & "ORDER BY URTGRUPKOD"
            Dim adp6 As New SqlDataAdapter(cmd)
            Dim dt6 As New DataTable
            adp6.Fill(dt6)

            txtOperasyonGrup.Properties.DataSource = dt6
            txtOperasyonGrup.Properties.ValueMember = "id"
            txtOperasyonGrup.Properties.DisplayMember = "name"
            If mycn.State = ConnectionState.Open Then mycn.Close()
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' dt3 keeps the same instance: its rows are cleared and then refilled, so editors already
    ''' bound to it stay bound. Repeated calls do not stack duplicate rows or checked-combo items.
    ''' </summary>
    Public Sub OperasyonList()
        Try
            Using mycn As New SqlConnection(Baglan.ConnectionString)
            If mycn.State = ConnectionState.Open Then mycn.Close()
            mycn.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = mycn
            RepositoryItemCheckedComboBoxEdit1.Items.Clear()
            ' The query adds id and name aliases for the lookup editor on top of all table
            ' columns, and it sorts by the name alias.
            cmd.CommandText = "select *,URTROTAACIKLAMA as name,URTROTAKOD as id,URTROTAKISAKOD FROM " & Islemler.SirketName & "..TURTROTA WITH(NOLOCK) ORDER BY name"
            Dim adp6 As New SqlDataAdapter(cmd)
            dt3.Rows.Clear()
            adp6.Fill(dt3)

            txtoperasyon.Properties.DataSource = dt3
            txtoperasyon.Properties.DisplayMember = "name"
            txtoperasyon.Properties.ValueMember = "id"

            ' Each checked-combo item uses the operation code as its value and the trimmed
            ' description as its text.
            For Each MyRow As DataRow In dt3.Rows
                RepositoryItemCheckedComboBoxEdit1.Items.Add(MyRow("URTROTAKOD").ToString.Trim, MyRow("URTROTAACIKLAMA").ToString.Trim)
            Next MyRow
            If mycn.State = ConnectionState.Open Then mycn.Close()
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The quantity column uses the Miktar setting, and the time and cost columns use the Fiyat
    ''' setting. Any error here is ignored.
    ''' </summary>
    Private Sub FrmRecete_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.txtreckod.Focus()

            treelistRecete.OptionsBehavior.Editable = True

            HaneBoy.Column(Me.colURTRECMIKTAR, islemler.HaneBoy.Miktar)
            HaneBoy.Column(Me.colURTRECOPRSURE, islemler.HaneBoy.Fiyat)
            HaneBoy.Column(Me.colURTRECSETUPSURE, islemler.HaneBoy.Fiyat)
            HaneBoy.Column(Me.colURTRECFASONMALIYET, islemler.HaneBoy.Fiyat)
            HaneBoy.Column(Me.colURTRECOPRMALIYET, islemler.HaneBoy.Fiyat)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Loads a recipe by its code. A Nothing code is sent as an empty string. If no header row
    ''' matches, the reader is closed and the controls are left as they were.
    ''' </summary>
    Public Sub EskiRecete(ByVal RecKod As String)
        Try

            If Baglan.State = ConnectionState.Open Then Baglan.Close()

            Baglan.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = Baglan
            cmd.Parameters.AddWithValue("@RecKod", If(RecKod, ""))

            ' The creating and last-editing user names come from the master database. The codes
            ' are compared under TURKISH_CI_AS, so the collation matches across the two databases.
            cmd.CommandText = "select *," & vbLf &
"(SELECT TOP 1 KULADI FROM " & Islemler.MasterName & "..TKULDETAY WHERE KULKOD=URTRECILKKULKOD COLLATE TURKISH_CI_AS) ILKKUL," & vbLf &
"(SELECT TOP 1 KULADI FROM " & Islemler.MasterName & "..TKULDETAY WHERE KULKOD=URTRECSONKULKOD COLLATE TURKISH_CI_AS) SONKUL" & vbLf &
vbLf &
"from " & Islemler.SirketName & "..TURTRECKART WHERE URTRECKOD=@RecKod"
            Dim dr As SqlDataReader = cmd.ExecuteReader

            If dr.Read Then
                ' CBool, CDec and CDate raise an error on NULL values; this goes to the outer
                ' Catch and is shown through Msg.Hata.
                txtDurum.EditValue = CBool(dr("URTRECCALFLAG"))
                txtmambrm.SelectedItem = dr("URTRECMAMBRM")
                txtmamcins.Text = dr("URTRECMAMCINS").ToString.Trim
                txtmamkod.Text = dr("URTRECMAMKOD").ToString.Trim
                txtmiktar.EditValue = CDec(dr("URTRECMAMMIKTAR").ToString.Trim)
                txtoperasyon.EditValue = Nothing
                txtOzKod1.Text = dr("URTRECOZKOD1").ToString.Trim
                txtOzKod2.Text = dr("URTRECOZKOD2").ToString.Trim
                txtOzKod3.Text = dr("URTRECOZKOD3").ToString.Trim
                txtOzKod4.Text = dr("URTRECOZKOD4").ToString.Trim
                txtOzKod5.Text = dr("URTRECOZKOD5").ToString.Trim
                txtaciklama.Text = dr("URTRECACIKLAMA").ToString.Trim
                txtaciklama2.Text = dr("URTRECACIKLAMA2").ToString.Trim
                txtaciklama3.Text = dr("URTRECACIKLAMA3").ToString.Trim
                txtDepoKodu.Text = dr("URTRECDEPOKOD").ToString.Trim
                txtDepoKodu.Text = dr("URTRECDEPOKOD").ToString.Trim

                txtreckod.Text = dr("URTRECKOD").ToString.Trim
                txtReceteTip.EditValue = dr("URTRECTIPI").ToString.Trim

                txtRevizyonKodu.Text = dr("URTRECREVKOD").ToString.Trim
                ' A stored revision date whose year is 1900 is treated as no date, so the date
                ' editor is left empty.
                txtRevizyonTar.EditValue = If(CDate(dr("URTRECREVTAR").ToString).Year = 1900, Nothing, CDate(dr("URTRECREVTAR").ToString))

                txtSonKullanici.Text = dr("SONKUL").ToString & " - " & CDate(dr("URTRECSONTAR")).ToString("dd MMMM yyyy dddd HH:mm")
                txtIlkKullanici.Text = dr("ILKKUL").ToString & " - " & CDate(dr("URTRECILKTAR")).ToString("dd MMMM yyyy dddd HH:mm")


                ' The reader has to be closed before the same command and connection can run the
                ' next query.
                dr.Close()

                ' Extra columns ERECKEY and EPARENTKEY are set to -1 and URTRECOGE to an empty
                ' string. The rows are ordered by URTRECPARENT, so DtRecDet has the same shape as
                ' the empty table YeniRecete builds.
                cmd.CommandText = "select *,-1 AS ERECKEY,-1 EPARENTKEY,'' as URTRECOGE FROM " & Islemler.SirketName & "..TURTRECDETAY WITH(NOLOCK) WHERE URTRECKOD=@RecKod ORDER BY URTRECPARENT"
                Dim dtRe As New DataTable

                Dim adp As New SqlDataAdapter(cmd)
                ' Rows are cleared and refilled in the same DtRecDet instance, so the tree bound
                ' to it in ListeleriHazirla keeps its binding.
                DtRecDet.Rows.Clear()
                adp.Fill(DtRecDet)
                treelistRecete.Nodes.Clear()

                ' AcceptChanges marks the loaded rows Unchanged, so only edits made after loading
                ' appear as Added, Modified or Deleted.
                DtRecDet.AcceptChanges()

                ' The code of a loaded recipe is locked; YeniRecete unlocks it again.
                txtreckod.Properties.ReadOnly = True

                BtnGizle()

                ' adp wraps cmd, so each new CommandText changes what the next adp.Fill runs.
                ' @RevKod takes the code just loaded.
                cmd.Parameters.AddWithValue("@RevKod", txtreckod.Text.Trim)

                ' Rows with an empty revision code get 0. Otherwise rows are numbered 1, 2, 3 by
                ' revision date within the same revision code; for example, three rows with that
                ' code are numbered in date order.
                cmd.CommandText = "SELECT URTRECKOD,URTRECREVTAR," & vbLf &
"CASE WHEN URTRECREVKOD='' THEN 0 ELSE " & vbLf &
"ROW_NUMBER() OVER(PARTITION BY URTRECREVKOD  ORDER BY URTRECREVTAR)  END AS REVSIRANO " & vbLf &
"FROM " & Islemler.SirketName & "..TURTRECKART WITH(NOLOCK) " & vbLf &
"WHERE URTRECREVKOD=@RevKod"
                Dim dr10 As New DataTable
                adp.Fill(dr10)

                GridControl1.DataSource = dr10

                ' The notes are also filtered by @RevKod, which is the loaded recipe code.
                cmd.CommandText = "SELECT * FROM " & Islemler.SirketName & "..TURTRECNOT WITH(NOLOCK) WHERE URTRECKOD=@RevKod"
                Dim dtoperasyonlar As New DataTable
                adp.Fill(dtoperasyonlar)
                GridControl6.DataSource = dtoperasyonlar
                ' 0 To 10 is inclusive, so eleven blank note rows are added.
                For I = 0 To 10
                    GridViewReceteNotlari.AddNewRow()
                Next

                ' The revision list group is shown only when the revision query returned rows.
                If dr10.Rows.Count = 0 Then
                    grpRevList.Visible = False
                Else
                    grpRevList.Visible = True
                End If

                Bekle = False
                ' The attached documents are loaded from the recipe document path followed by the
                ' trimmed recipe code.
                UserDocument1.Getir(Islemler.Path.UretimReceteDocumentPath & txtreckod.Text.Trim)

                Me.txtreckod.Focus()

            Else
                dr.Close()
            End If

            If Baglan.State = ConnectionState.Open Then Baglan.Close()

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Resets every header control, sets the recipe type to Master and hides the revision group. It
    ''' then reloads the tables so a new recipe starts empty.
    ''' </summary>
    Public Sub YeniRecete()
        Try
            txtSonKullanici.Text = ""
            txtIlkKullanici.Text = ""
            Me.txtDurum.EditValue = True
            Me.txtmambrm.SelectedIndex = -1
            Me.txtmamcins.Text = ""
            Me.txtmamkod.Text = ""
            Me.txtmiktar.EditValue = 0
            Me.txtoperasyon.EditValue = Nothing
            Me.txtOzKod1.Text = ""
            Me.txtOzKod2.Text = ""
            Me.txtOzKod3.Text = ""
            Me.txtOzKod4.Text = ""
            Me.txtOzKod5.Text = ""
            Me.txtaciklama.Text = ""

            Me.txtDepoKodu.Text = ""
            Me.txtRevizyonKodu.Text = ""
            Me.txtaciklama2.Text = ""
            Me.txtaciklama3.Text = ""

            txtReceteTip.EditValue = ReceteType.Master

            Me.txtRevizyonTar.EditValue = Nothing
            Me.grpRevizyon.Visible = False

            Me.txtreckod.Text = ""
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = Baglan



            ' WHERE 1=0 returns no rows but does return the column schema. DtRecDet is emptied and
            ' then gets the same columns the EskiRecete query produces.
            cmd.CommandText = "select *,-1 AS ERECKEY,-1 EPARENTKEY,'' as URTRECOGE FROM " & Islemler.SirketName & "..TURTRECDETAY WITH(NOLOCK) WHERE 1=0"
            Dim adp As New SqlDataAdapter(cmd)
            DtRecDet.Rows.Clear()
            adp.Fill(DtRecDet)


            ' An empty notes table carrying the TURTRECNOT columns is bound, and then eleven blank
            ' rows are added, as EskiRecete does.
            cmd.CommandText = "SELECT * FROM " & Islemler.SirketName & "..TURTRECNOT WITH(NOLOCK) WHERE 1=0"
            Dim Not2 As New SqlDataAdapter(cmd)
            Dim URTRECNOT As New DataTable
            Not2.Fill(URTRECNOT)
            GridControl6.DataSource = URTRECNOT
            For I = 0 To 10
                GridViewReceteNotlari.AddNewRow()
            Next

            ' The recipe type editor offers only Master and Sub, each shown with its enum
            ' description.
            Dim dtb As New DataTable
            dtb.Columns.Add("id", GetType(Integer))
            dtb.Columns.Add("name", GetType(String))
            Dim enm = New ObredexCommon.Obredex.Convert
            dtb.Rows.Add(ReceteType.Master, enm.EnumToDescriptionStr(ReceteType.Master))
            dtb.Rows.Add(ReceteType.Sub, enm.EnumToDescriptionStr(ReceteType.Sub))
            secRecTip.DataSource = dtb
            secRecTip.ValueMember = "id"
            secRecTip.DisplayMember = "name"

            If Baglan.State = ConnectionState.Open Then Baglan.Close()

            Bekle = False

            XtraTabControl1.SelectedTabPage = XtraTabPage1

            ' The code is editable again for a new recipe, and the document control is reset with
            ' an empty path.
            txtreckod.Properties.ReadOnly = False

            BtnGizle()


            UserDocument1.Getir("")
            Me.txtreckod.Focus()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

End Class
