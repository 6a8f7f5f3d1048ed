' Builds a DevExpress form with a work-order grid and two in-memory activity tables, stoppages in
' dtDuruslar and faults in dtArizalar, bound to GridControl2 and GridControl3, and fills its
' lookup controls from company-database tables. Both constructors build the activity table
' schemas; the one taking a Boolean also stores it in Duzeltme. DuzenlemeVerileriniYukle replaces
' the activity rows with supplied data and binds the first grid. The Load handler restores grid
' layouts, sets up the grids, runs four queries on the shared Baglan connection and then binds the
' activity grids.
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Linq
Imports ObredexCommon
Imports ObredexCommon.Obredex.Views
Imports ObredexCommon.Obredex.ObredexCommon


Partial Public Class FrmIsEmriKapama
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Created from Command.Connection.ConnectionString when the form is constructed; the Load
    ''' handler closes it if it is open and then reopens it.
    ''' </summary>
    Public Baglan As New SqlClient.SqlConnection(Command.Connection.ConnectionString)
    Public Msg As New Obredex.Editors.Messages(Islemler.ApplicationName)
    Dim con As New Obredex.Convert

    Public dtDuruslar As New DataTable
    Public dtArizalar As New DataTable
    Public yanbekle As Boolean = False
    Dim StokDt As New List(Of ObredexCommon.Obredex.Data.Eta.Models.ModelStokGrup.STKHAR)

    Dim Duzeltme As Boolean = False
    Dim URTISID As Integer = 0
    Dim URTISHARID As Integer = 0

    Public Sub New()

        ' Bu çağrı Windows Form Tasarımcısı için gereklidir.
        InitializeComponent()

        ' InitializeComponent() çağrısından sonra başlangıç işlemlerini ekleyin.
        ' Aktivite DataTable'larını oluştur
        AktiviteTablolariniHazirla()

    End Sub

    Public Sub New(_Duzeltme As Boolean)

        ' Bu çağrı Windows Form Tasarımcısı için gereklidir.
        InitializeComponent()

        ' InitializeComponent() çağrısından sonra başlangıç işlemlerini ekleyin.

        ' Aktivite DataTable'larını oluştur
        AktiviteTablolariniHazirla()

        ' Duzeltme stays False unless the form is created through this constructor.
        Duzeltme = _Duzeltme

    End Sub

    ''' <summary>
    ''' Each table gets its columns only while it has none, so repeated calls keep a single schema
    ''' and never throw on duplicate column names.
    ''' </summary>
    Private Sub AktiviteTablolariniHazirla()
        ' Idempotent: birden fazla cagrilabilir
        If dtDuruslar.Columns.Count = 0 Then
            dtDuruslar.Columns.Add("MAKAKTKOD", GetType(String))
            dtDuruslar.Columns.Add("MAKAKTOPRKOD", GetType(String))
            dtDuruslar.Columns.Add("MAKAKTOPRID", GetType(Integer))
            dtDuruslar.Columns.Add("MAKAKTISLKOD", GetType(String))
            dtDuruslar.Columns.Add("MAKAKTISLACIK", GetType(String))
            dtDuruslar.Columns.Add("MAKAKTNEDEN", GetType(String))
            dtDuruslar.Columns.Add("MAKAKTDURBASTAR", GetType(DateTime))
            dtDuruslar.Columns.Add("MAKAKTDURBITTAR", GetType(DateTime))
            dtDuruslar.Columns.Add("MAKAKTDURSURE", GetType(String))
            ' The default applies only to rows created on this table, so new stoppage rows get 3
            ' and new fault rows below get 2; merged rows keep the value they carry.
            dtDuruslar.Columns.Add("MAKAKTDURUM", GetType(Integer)).DefaultValue = 3
        End If
        If dtArizalar.Columns.Count = 0 Then
            dtArizalar.Columns.Add("MAKAKTKOD", GetType(String))
            dtArizalar.Columns.Add("MAKAKTOPRKOD", GetType(String))
            dtArizalar.Columns.Add("MAKAKTOPRID", GetType(Integer))
            dtArizalar.Columns.Add("MAKAKTISLKOD", GetType(String))
            dtArizalar.Columns.Add("MAKAKTISLACIK", GetType(String))
            dtArizalar.Columns.Add("MAKAKTNEDEN", GetType(String))
            dtArizalar.Columns.Add("MAKAKTARZBASTAR", GetType(DateTime))
            dtArizalar.Columns.Add("MAKAKTARZBITTAR", GetType(DateTime))
            dtArizalar.Columns.Add("MAKAKTARZSURE", GetType(String))
            dtArizalar.Columns.Add("MAKAKTDURUM", GetType(Integer)).DefaultValue = 2
        End If
    End Sub

    Public Sub DuzenlemeVerileriniYukle(isEmirleri As DataTable, duruslar As DataTable, arizalar As DataTable)
        AktiviteTablolariniHazirla()
        ' Clearing first makes the supplied rows replace the old ones; the tables have no primary
        ' key, so Merge would otherwise append.
        dtDuruslar.Clear()
        dtArizalar.Clear()
        ' MissingSchemaAction.Ignore drops any source columns outside the schema built above, so
        ' the grids always see the same column set.
        dtDuruslar.Merge(duruslar, False, MissingSchemaAction.Ignore)
        dtArizalar.Merge(arizalar, False, MissingSchemaAction.Ignore)
        ' The work-order table is bound as passed, not merged into a local table.
        GridControl1.DataSource = isEmirleri
        GridControl2.DataSource = dtDuruslar
        GridControl3.DataSource = dtArizalar
    End Sub

    Private Sub FrmIsEmriKapama_Load(sender As Object, e As EventArgs) Handles Me.Load

        Try
            ' Grid layouts are saved and restored per user and keyed by the form name.
            Dim Save As New Obredex.Editors.SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            Save.EventObject(Me.GridViewIsEmri, Me.Name)
            Save.EventObject(Me.GridViewArizalar, Me.Name)
            Save.EventObject(Me.GridViewDuruslar, Me.Name)

            Dim VeriGrid As New Obredex.Views.Grid(GridViewIsEmri)
            VeriGrid.VeriListeAyar(50)
            Dim DurusGrid As New Obredex.Views.Grid(GridViewDuruslar)
            DurusGrid.ListeAyar(50, False)
            Dim ArizaGrid As New Obredex.Views.Grid(GridViewArizalar)
            ArizaGrid.ListeAyar(50, False)

            ' Opening an already open SqlConnection throws, so an open connection is closed before
            ' Open.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Cmd As New SqlClient.SqlCommand
            Cmd.Connection = Baglan

            ' The company name is prefixed as the database part of a three-part table name; the id
            ' and name aliases are the value and display members set below.
            Cmd.CommandText = "select *,URTROTAACIKLAMA as name,URTROTAKOD as id FROM " & Islemler.SirketName & "..TURTROTA WITH(NOLOCK) ORDER BY URTROTAKOD"
            Dim oDA As New SqlClient.SqlDataAdapter(Cmd)
            Dim tblSiparis As New DataTable
            oDA.Fill(tblSiparis)
            lkOperasyon.DataSource = tblSiparis
            Me.lkOperasyon.ValueMember = "id"
            Me.lkOperasyon.DisplayMember = "name"

            ' Only machines with MAKDURUM 'Aktif' and MAKTIPI 1 are listed as stations.
            Cmd.CommandText = "select MAKKOD,MAKADI from " & Islemler.SirketName & "..TMAKINE WITH(NOLOCK) WHERE MAKDURUM='Aktif' AND MAKTIPI=1 ORDER BY MAKDURUM,MAKKOD"
            Dim dtIstasyon As New DataTable
            Dim daIstasyon As New SqlClient.SqlDataAdapter(Cmd)
            daIstasyon.Fill(dtIstasyon)
            lkIstasyon.DataSource = dtIstasyon
            Me.lkIstasyon.ValueMember = "MAKKOD"
            Me.lkIstasyon.DisplayMember = "MAKADI"

            Cmd.CommandText = "SELECT OPRKOD,OPRADISOYADI FROM " & Islemler.SirketName & "..TOPERATOR WITH(NOLOCK) WHERE OPRDURUM=1"
            Dim DtOperator As New DataTable
            Dim DaOperator As New SqlClient.SqlDataAdapter(Cmd)
            DaOperator.Fill(DtOperator)

            ' The LEFT JOIN keeps operator codes with no TOPERATOR row, whose name is then null;
            ' the GROUP BY leaves one row per code and name.
            Cmd.CommandText = "SELECT T1.MAKOPROPRKOD,T2.OPRADISOYADI FROM " & Islemler.SirketName & "..TMAKINEOPR T1 WITH(NOLOCK)
            LEFT JOIN " & Islemler.SirketName & "..TOPERATOR T2 WITH(NOLOCK) ON(T1.MAKOPROPRKOD=T2.OPRKOD)
            GROUP BY T2.OPRADISOYADI,T1.MAKOPROPRKOD"
            Dim dtMakOpr As New DataTable
            Dim daMakOpr As New SqlClient.SqlDataAdapter(Cmd)
            daMakOpr.Fill(dtMakOpr)
            Me.chkOperator.DataSource = dtMakOpr
            Me.chkOperator.DisplayMember = "OPRADISOYADI"
            Me.chkOperator.ValueMember = "MAKOPROPRKOD"

            ' Aktivite DataTable'larini hazirla
            AktiviteTablolariniHazirla()

            ' GridControl'leri aktivite DataTable'larina baglama
            GridControl2.DataSource = dtDuruslar
            GridControl3.DataSource = dtArizalar

        Catch ex As Exception
            ' Any failure skips the remaining steps, so the activity grids stay unbound here when
            ' a query fails.
            Msg.Hata(ex)
        End Try

    End Sub


End Class
