' Loads header records from TURTEMRFIS into the first grid, shows the TURTEMRHAR detail lines of
' whichever header row has focus in the second grid, and colours a status cell. Liste must be
' called to fill the first grid. Focus changes in that grid then drive the detail query. Both
' queries open their own short-lived SqlConnection from the connection string of Islemler.Command.
' The header query derives each row's status from the open quantities in related TURTISHAR lines.
Imports ObredexCommon
Imports ObredexCommon.Obredex
Imports ObredexCommon.Obredex.Enums

Public Class userUretimEmirList
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        Dim vg As New Obredex.Views.Grid(GridViewUretimEmri)
        vg.ListeAyar(45, True)
        Dim vgH As New Obredex.Views.Grid(GridViewBilesenler)
        vgH.ListeAyar(45, True)
        ' The user lookup maps KULKOD to KULADI, and the status lookup is a table built from the
        ' UretimEmriDurum enum with ID and NAME columns.
        secKullanici.DataSource = Islemler.DtKullanicilar
        secKullanici.ValueMember = "KULKOD"
        secKullanici.DisplayMember = "KULADI"
        secUretimEmriDurum.DataSource = con.EnumToDatatable(GetType(UretimEmriDurum))
        secUretimEmriDurum.ValueMember = "ID"
        secUretimEmriDurum.DisplayMember = "NAME"

    End Sub
    ''' <summary>
    ''' Only the constructor uses this field; Liste declares a local con that shadows it.
    ''' </summary>
    Dim con As New ObredexCommon.Obredex.Convert

    Public Sub Liste(RecKod As String)
        Dim con As SqlClient.SqlConnection = Nothing
        Try
            con = New SqlClient.SqlConnection(Islemler.Command.Connection.ConnectionString) : If con.State = ConnectionState.Open Then con.Close()
            con.Open()
            Dim CMD As New SqlClient.SqlCommand : CMD.Connection = con
            Dim WhereRecKod As String
            ' In VB a Nothing RecKod also equals "", so both list every header; any other value is
            ' passed as a parameter, not spliced into the SQL.
            If RecKod = "" Then
                WhereRecKod = ""
            Else
                WhereRecKod = " and T1.URTEMRRECKOD=@RecKod"
                CMD.Parameters.AddWithValue("@RecKod", RecKod)
            End If
            ' UretimIsEmri takes non-cancelled lines from type-1 slips and subtracts what
            ' non-cancelled type-2 slip lines with the same URTISHAROPRTAKIPNO total, keeping
            ' positive remainders. For example, 10 minus 4 gives 6 and the line is kept, while 10
            ' minus 10 gives 0 and it is dropped. AcikIsEmirleri counts the kept lines per header
            ' id. A header with no kept lines gets count 0 and URETIMEMRIDURUM '1'; otherwise it
            ' gets '0'. Database names come from Islemler and are concatenated into the text.
            CMD.CommandText = "
WITH UretimIsEmri AS (
         SELECT * FROM (
           SELECT
		   T5.URTISHARURTEMRID,
               T5.URTISHARSTKKOD,
               T5.URTISHAROPRTAKIPNO,
               T5.URTISHARMIKTAR
               - ISNULL((
                   SELECT SUM(TX1.URTISHARMIKTAR)
                   FROM " & Islemler.SirketName & "..TURTISHAR TX1 WITH(NOLOCK)
                   JOIN " & Islemler.SirketName & "..TURTISFIS TX2 WITH(NOLOCK) ON TX1.URTISHARFISID = TX2.URTISID
                   WHERE TX2.URTISTIPNO IN (SELECT URTGENFTNO FROM " & Islemler.MasterName & "..TURTGENFISTIP WHERE URTGENFTTIP='2') 
                   AND TX1.URTISHAROPRTAKIPNO = T5.URTISHAROPRTAKIPNO AND TX1.URTISHARIPTALFLAG=0  GROUP BY TX1.URTISHAROPRTAKIPNO
               ), 0) AS KalanIsEmriMiktari
           FROM " & Islemler.SirketName & "..TURTISHAR T5 WITH(NOLOCK)
           JOIN " & Islemler.SirketName & "..TURTISFIS T6 WITH(NOLOCK) ON(T5.URTISHARFISID = T6.URTISID) AND 
           T6.URTISTIPNO IN (SELECT URTGENFTNO FROM " & Islemler.MasterName & "..TURTGENFISTIP WHERE URTGENFTTIP='1') 
           WHERE T5.URTISHARIPTALFLAG=0	
           GROUP BY T5.URTISHAROPRTAKIPNO,T5.URTISHARSTKKOD,T5.URTISHARMIKTAR,T5.URTISHARISEMRNO,T5.URTISHARURTEMRID)SS WHERE SS.KalanIsEmriMiktari>0
), 
AcikIsEmirleri AS (
	SELECT 
		URTISHARURTEMRID,
		COUNT(*) AS AcikIsEmriSayisi
	FROM UretimIsEmri
	WHERE KalanIsEmriMiktari > 0
	GROUP BY URTISHARURTEMRID
)

            select 
            ISNULL(T2.SIRLOGILKKULKOD,'') AS EKLEYEN,
            ISNULL(T2.SIRLOGILKTAR,'') AS EKLEMETARIHI,
            ISNULL(T2.SIRLOGSONKULKOD,'') AS GUNCELLEYEN,
            ISNULL(T2.SIRLOGSONTAR,'') AS GUNCELLEMETARIHI,
            ISNULL(Acik.AcikIsEmriSayisi, 0) AS KALANISEMRISAYISI,
            CASE WHEN ISNULL(Acik.AcikIsEmriSayisi, 0)>0 THEN '0' WHEN ISNULL(Acik.AcikIsEmriSayisi, 0)=0 THEN '1' ELSE '0' END  AS URETIMEMRIDURUM,

            *,CASE WHEN T1.URTEMRIPTALFLAG=1 THEN 'Pasif' else 'Aktif' end URTEMRIPTALFLAG2
            FROM " & Islemler.SirketName & "..TURTEMRFIS T1 WITH(NOLOCK) 
            LEFT JOIN " & Islemler.SirketName & "..SIRKETLOG T2 WITH(NOLOCK) ON(SIRLOGKYTTIPI='3' AND SIRLOGKONU='2' AND T1.URTEMRID=T2.SIRLOGKYTREFNO AND T2.SIRLOGMODUL='7')
            LEFT JOIN AcikIsEmirleri Acik ON Acik.URTISHARURTEMRID = T1.URTEMRID
            where 1=1 " & WhereRecKod & "
            ORDER BY T1.URTEMRTAR ASC,T1.URTEMRID ASC"
            Dim Adp As New SqlClient.SqlDataAdapter(CMD) : Dim Dtbl As New DataTable : Adp.Fill(Dtbl)
            GridControl1.DataSource = Dtbl
            If con.State = ConnectionState.Open Then con.Close()
            ' With no header rows there is no focused row to load details, so the detail grid is
            ' emptied here.
            If Dtbl.Rows.Count = 0 Then GridControl2.DataSource = ""
            ' This table name has no database prefix, so it resolves in the connection's default
            ' database. The @RecKod parameter may still be attached but is not referenced.
            CMD.CommandText = "select * from TURTEMRTIP WITH(NOLOCK)"

            Dim DtblET As DataTable : DtblET = Obredex.Data.DataFill.Datatable(CMD)
            secEmirTipi.DataSource = DtblET
            secEmirTipi.ValueMember = "ID"
            secEmirTipi.DisplayMember = "ACIKLAMA"

        Catch ex As Exception
            UrtIslemler.Msg.Hata(ex)
        Finally
            If con IsNot Nothing Then con.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Loads the detail lines whose URTEMRHARFISID equals the focused header's trimmed URTEMRID.
    ''' </summary>
    Private Sub GridView1_FocusedRowObjectChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowObjectChangedEventArgs) Handles GridViewUretimEmri.FocusedRowObjectChanged

        Dim con As SqlClient.SqlConnection = Nothing
        Try
            ' A negative handle means there is no data row in focus. Exit Sub still runs Finally,
            ' where con is still Nothing.
            If GridViewUretimEmri.FocusedRowHandle < 0 Then GridControl2.DataSource = "" : Exit Sub
            con = New SqlClient.SqlConnection(Islemler.Command.Connection.ConnectionString) : If con.State = ConnectionState.Open Then con.Close()
            con.Open()


            Dim CMD As New SqlClient.SqlCommand : CMD.Connection = con

            CMD.CommandText = "select * FROM TURTEMRHAR WHERE URTEMRHARFISID=@FisId"
            CMD.Parameters.AddWithValue("@FisId", GridViewUretimEmri.GetFocusedRowCellValue("URTEMRID").ToString.Trim)
            Dim Adp As New SqlClient.SqlDataAdapter(CMD)
            Dim Dtbl As New DataTable : Adp.Fill(Dtbl)
            GridControl2.DataSource = Dtbl

            If con.State = ConnectionState.Open Then con.Close()

        Catch ex As Exception
            ' Failures here are not reported; the detail grid is simply emptied.
            GridControl2.DataSource = ""
        Finally
            If con IsNot Nothing Then con.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' The query's ISNULL(...,'') turns a null log date into 1900-01-01, so dates in year 1900 are
    ''' shown blank, as are nulls. Any conversion error is swallowed and leaves the default text.
    ''' </summary>
    Private Sub GridView1_CustomColumnDisplayText(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GridViewUretimEmri.CustomColumnDisplayText
        Try
            If e.Column.FieldName = "EKLEMETARIHI" Then
                e.DisplayText = If(IsDBNull(e.Value) Or e.Value Is Nothing, "", If(CDate(e.Value).Year = 1900, "", e.Value))
            ElseIf e.Column.FieldName = "GUNCELLEMETARIHI" Then
                e.DisplayText = If(IsDBNull(e.Value) Or e.Value Is Nothing, "", If(CDate(e.Value).Year = 1900, "", e.Value))
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridViewUretimEmri_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridViewUretimEmri.RowCellStyle
        Try
            ' The value is the '0' or '1' string from the query, so 1 (no open lines) is painted
            ' green with white text and 0 yellow with black.
            If e.Column.FieldName = "URETIMEMRIDURUM" And e.RowHandle >= 0 Then
                Dim kontrol = CInt(GridViewUretimEmri.GetRowCellValue(e.RowHandle, "URETIMEMRIDURUM").ToString)
                If kontrol = 1 Then
                    e.Appearance.BackColor = Drawing.Color.Green
                    e.Appearance.ForeColor = Drawing.Color.White
                ElseIf kontrol = 0 Then
                    e.Appearance.BackColor = Drawing.Color.Yellow
                    e.Appearance.ForeColor = Drawing.Color.Black
                End If
            End If
        Catch ex As Exception
            UrtIslemler.Msg.Hata(ex)
        End Try
    End Sub

End Class
