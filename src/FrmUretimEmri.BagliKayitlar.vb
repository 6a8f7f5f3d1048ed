' Loads the records linked to one production order, given as RefNo, into this form's grids and its
' Gantt chart. Each loader reuses the SqlCommand handed in by the caller, replaces its
' CommandText, fills a DataTable through a SqlDataAdapter and binds the result to one control. The
' queries rename the order-side columns to the column names of the related target tables, and
' three of them add a computed 0/1 column that tells whether a matching target row already exists.
' The command carries whatever connection the caller attached to it. The Gantt loader also keeps
' its table in dtGanttData and sets up the chart's mappings, columns, splitter and visible time
' range.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Linq
Imports DevExpress.XtraGantt
Imports DevExpress.XtraGantt.Gantt
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes
Imports ObredexCommon
Imports ObredexSatinAlmaForms


Partial Public Class FrmUretimEmri
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Loads the order's operation rows into GridControl4, then refreshes UserIsEmriList1 for the
    ''' same order. CHECKED is 1 when at least one TURTISHAR row matches the operation on all six
    ''' keys: operation id, order id, tracking number, recipe code, parent recipe code and component
    ''' code.
    ''' </summary>
    Public Sub IsEmirleriniGetir(ByVal RefNo As Integer, komut As SqlCommand)
        Try
            ' The shared command may still hold parameters from an earlier call. This query puts
            ' RefNo into the text and uses no parameters, so they are cleared.
            komut.Parameters.Clear()
            ' The windowed MIN in ORDER BY keeps rows with the same recipe, parent, component,
            ' kind and unit together. It orders those groups by their lowest operation id, then
            ' orders rows within a group by sequence number and id. For example, rows with id 5
            ' (component A, sequence 2), id 7 (component B) and id 9 (component A, sequence 1)
            ' come out as 9, 5, 7.
            komut.CommandText = "SELECT 
                (SELECT 
                    CASE 
                        WHEN COUNT(*) > 0 THEN 1 
                        ELSE 0 
                    END 
                 FROM " & Islemler.SirketName & "..TURTISHAR T2 
                 WHERE T1.URTEMRISOPRID = T2.URTISHAROPRID 
                   AND T1.URTEMRISOPREMRID = T2.URTISHARURTEMRID 
                   AND T1.URTEMRISOPRTAKIPNO = T2.URTISHAROPRTAKIPNO 
                   AND T1.URTEMRISOPRRECKOD = T2.URTISHARRECKOD 
                   AND T1.URTEMRISOPRUSTRECKOD = T2.URTISHARUSTRECKOD 
                   AND T1.URTEMRISOPRBILKOD = T2.URTISHARSTKKOD
                ) AS CHECKED,
                T1.URTEMRISOPRID AS URTISHAROPRID,
                T1.URTEMRISOPRRECKOD AS URTISHARRECKOD,
                T1.URTEMRISOPRUSTRECKOD AS URTISHARUSTRECKOD,
                T1.URTEMRISOPRTAKIPNO AS URTISHARTAKIPNO,
                T1.URTEMRISOPRISEMRNO AS URTISHARISEMRNO,
                T1.URTEMRISOPRSIRANO AS URTISHARSIRANO,
                T1.URTEMRISOPRBILKOD AS URTISHARSTKKOD,
                T1.URTEMRISOPRBILCINS AS URTISHARSTKCINS,
                T1.URTEMRISOPRBILBRM AS URTISHARSTKBRM,
                T1.URTEMRISOPROPERASYON AS URTISHAROPERASYON,
                T1.URTEMRISOPRSONOPERASYON AS URTISHARSONRAKIOPR,
                T1.URTEMRISOPRDEPOKOD AS URTISHARDEPOKOD,
                T1.URTEMRISOPRMIKTAR AS URTISHARMIKTAR,
                T1.URTEMRISOPRBASTAR AS URTISHARBASTAR,
                T1.URTEMRISOPRBITTAR AS URTISHARBITTAR,
                T1.URTEMRISOPRSURE AS URTISHARSURE,
                T1.URTEMRISOPREKSURE AS URTISHAREKSURE,
                T1.URTEMRISOPRISTASYON AS URTISHARISTASYON,
                T1.URTEMRISOPRACIKLAMA AS URTISHARACIKLAMA
                FROM " & Islemler.SirketName & "..TURTEMRISOPR T1
                --LEFT JOIN " & Islemler.SirketName & "..TURTISHAR T2 ON(T1.URTEMRISOPRID=T2.URTISHAROPRID AND T1.URTEMRISOPREMRID=T2.URTISHARURTEMRID AND T1.URTEMRISOPRTAKIPNO=T2.URTISHAROPRTAKIPNO AND T1.URTEMRISOPRRECKOD=T2.URTISHARRECKOD AND T1.URTEMRISOPRUSTRECKOD=T2.URTISHARUSTRECKOD AND T1.URTEMRISOPRBILKOD=T2.URTISHARSTKKOD)
                WHERE T1.URTEMRISOPREMRID=" & RefNo & " 
                ORDER BY MIN(T1.URTEMRISOPRID) OVER (PARTITION BY T1.URTEMRISOPRRECKOD,T1.URTEMRISOPRUSTRECKOD,T1.URTEMRISOPRBILKOD,T1.URTEMRISOPRBILCINS,T1.URTEMRISOPRBILBRM),
                   T1.URTEMRISOPRSIRANO , T1.URTEMRISOPRID"

            Dim da As New SqlDataAdapter(komut)
            Dim dt As New DataTable()
            da.Fill(dt)

            GridControl4.DataSource = dt
            ' This runs only after the grid is bound. If the fill throws, the list is left as it
            ' was.
            UserIsEmriList1.Liste(RefNo, False)

        Catch ex As Exception
            ' Unlike the other loaders, a failure here reaches the caller. The others clear their
            ' grid and show the error message.
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Loads the purchase requests recorded against the order into UserTopluTalep1's grid, aliased
    ''' to SATTALEP column names. CHECKED is 1 when the LEFT JOIN finds a SATTALEP row whose source
    ''' is 7, whose source id is this order, and whose request id, request number and stock code all
    ''' match.
    ''' </summary>
    Public Sub SatinalmaTalepleriniGetir(ByVal RefNo As Integer, komut As SqlCommand)
        Try
            ' Because this is a LEFT JOIN, every order-side request is returned, even one with no
            ' SATTALEP match. If several SATTALEP rows match the same request, that request
            ' appears once for each match.
            komut.CommandText = "SELECT 
                CASE
                    WHEN T2.TALID IS NOT NULL THEN 1
                    ELSE 0
                END AS  CHECKED,
                T1.URTEMRTALTAKIPNO AS TALTAKIPNO,
                T1.URTEMRTALTALID AS TALID,
                T1.URTEMRTALTALNO AS TALNO,
                T1.URTEMRTALTAR AS TALTAR,
                T1.URTEMRTALEPTAR AS TALTALEPTAR,
                T1.URTEMRTALSATONTAR AS TALSATONTAR,
                T1.URTEMRTALTALEPEDEN AS TALTALEPEDEN,
                T1.URTEMRTALBIRIMAMIRI AS TALBIRIMAMIRI,
                T1.URTEMRTALKODTIP AS TALKODTIP,
                T1.URTEMRTALSTKKOD AS TALSTKKOD,
                T1.URTEMRTALSTKCINS AS TALSTKCINS,
                T1.URTEMRTALSTKBRM AS TALSTKBRM,
                T1.URTEMRTALMIKTAR AS TALMIKTAR,
                T1.URTEMRTALFIYAT AS TALFIYAT,
                T1.URTEMRTALDOVKOD AS TALDOVTUR,
                T1.URTEMRTALDEPOKOD AS TALDEPO,
                T1.URTEMRTALCARKOD AS TALCARKOD,
                T1.URTEMRTALCARUNVAN AS TALCARUNVAN,
                T1.URTEMRTALACIKLAMA AS TALACIKLAMA,
                T1.URTEMRTALACIKLAMA1 AS TALACIKLAMA1,
                T1.URTEMRTALACIKLAMA2 AS TALACIKLAMA2,
                T1.URTEMRTALACIKLAMA3 AS TALACIKLAMA3,
                T1.URTEMRTALKAYNAK AS TALKAYNAK,
                T1.URTEMRTALKAYNAKREFNO AS TALKAYNAKID,
                T1.URTEMRTALTEDTIP AS TALONCARTIP,
                T1.URTEMRTALTEDKOD AS TALONCARKOD,
                T1.URTEMRTALTEDUNVAN AS TALONCARUNVAN,
                T1.URTEMRTALOZKOD1 AS TALOZKOD1,
                T1.URTEMRTALOZKOD2 AS TALOZKOD2,
                T1.URTEMRTALOZKOD3 AS TALOZKOD3,
                T1.URTEMRTALDEPARTMAN AS TALDEPARTMAN
                FROM " & Islemler.SirketName & "..TURTEMRSATTALEP T1
                LEFT JOIN " & Islemler.SirketName & "..SATTALEP T2 ON(T1.URTEMRTALEMRID=T2.TALKAYNAKID AND T1.URTEMRTALTALID=T2.TALID AND T1.URTEMRTALTALNO=T2.TALNO AND T1.URTEMRTALSTKKOD=T2.TALSTKKOD AND T2.TALKAYNAK='" & 7 & "'  )
                WHERE T1.URTEMRTALEMRID=" & RefNo & " ORDER BY T1.URTEMRTALSTKKOD,T1.URTEMRTALID"

            Dim da As New SqlDataAdapter(komut)
            Dim dt As New DataTable()
            da.Fill(dt)
            UserTopluTalep1.GridControl1.DataSource = dt

        Catch ex As Exception
            UserTopluTalep1.GridControl1.DataSource = Nothing
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the order's material lines from TURTEMRIHT into GridControl3, shaped as stock-movement
    ''' columns. The recipe code goes into STKHARACIKLAMA and the tracking number into
    ''' STKHARACIKLAMA1.
    ''' </summary>
    Public Sub DepoTalepleriniGetir(ByVal RefNo As Integer, komut As SqlCommand)
        Try
            ' STKHARGCFLAG is 1 when a TDEPTALHAR line exists with this order as its source
            ' reference, the same stock code, the same quantity, and a description that contains
            ' the recipe code anywhere. A NULL recipe code makes the LIKE pattern NULL, so such a
            ' line gets 0.
            komut.CommandText = "SELECT 
                T1.URTEMRIHTSTKKOD AS STKHARSTKKOD,
                T1.URTEMRIHTSTKCINS AS STKHARSTKCINS,
                T1.URTEMRIHTSTKBRM AS STKHARSTKBRM,
                T1.URTEMRIHTMIKTAR AS STKHARMIKTAR,
                T1.URTEMRIHTANADEPO AS STKHARANADEPO,
                T1.URTEMRIHTKARDEPO AS STKHARKARDEPO,
                T1.URTEMRIHTRECKOD AS STKHARACIKLAMA,
                T1.URTEMRIHTTAKIPNO AS STKHARACIKLAMA1,
                 CASE 
                    WHEN EXISTS (
                        SELECT 1
                        FROM " & Islemler.SirketName & "..TDEPTALHAR T2
                        WHERE T2.TALHARKAYNAKREF = T1.URTEMRIHTEMRID
                          AND T2.TALHARSTKKOD = T1.URTEMRIHTSTKKOD
                          AND T2.TALHARSTKMIKTAR=T1.URTEMRIHTMIKTAR
                          AND T2.TALHARACIKLAMA LIKE '%'+T1.URTEMRIHTRECKOD+'%'
                    )
                    THEN 1
                    ELSE 0
                END AS STKHARGCFLAG
                FROM " & Islemler.SirketName & "..TURTEMRIHT T1
                WHERE 
                T1.URTEMRIHTEMRID = " & RefNo & "
	            ORDER BY URTEMRIHTID"
            Dim da As New SqlDataAdapter(komut)
            Dim dt As New DataTable()
            da.Fill(dt)
            GridControl3.DataSource = dt
        Catch ex As Exception
            GridControl3.DataSource = Nothing
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Binds every TURTEMRMRP column for the order to GridControl1. RefNo is written as a quoted
    ''' literal, so SQL Server converts it when comparing it with URTEMRMRPEMRID.
    ''' </summary>
    Public Sub MrpGetir(ByVal RefNo As Integer, komut As SqlCommand)
        Try
            komut.CommandText = "SELECT * FROM " & Islemler.SirketName & "..TURTEMRMRP WHERE URTEMRMRPEMRID='" & RefNo & "'"
            Dim da As New SqlDataAdapter(komut)
            Dim dt As New DataTable()
            da.Fill(dt)
            GridControl1.DataSource = dt
        Catch ex As Exception
            GridControl1.DataSource = Nothing
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the order's Gantt tasks, binds them to GanttControl1 as a parent/child tree, and lays
    ''' out the columns, splitter and timeline. Tasks are linked through GANTTID and USTID.
    ''' </summary>
    Public Sub GanttGetir(ByVal RefNo As Integer, komut As SqlCommand)
        Try
            ' ISNULL keeps DBNull out of the table. Missing IDs become 0, and missing dates become
            ' 1900-01-01. These placeholder start dates are skipped when the timeline start is
            ' computed, unless every task has one.
            komut.CommandText = "SELECT 
            ISNULL(GANTTID,'0') AS GANTTID,
            ISNULL(USTID,'0') AS USTID,
            ISNULL(GOREVADI,'') AS GOREVADI,
            ISNULL(BASTAR,'1900-01-01') AS BASTAR,
            ISNULL(BITTAR,'1900-01-01') AS BITTAR,
            ISNULL(SURE,'0') AS SURE,
            ISNULL(KAYNAK,'') AS KAYNAK,
            ISNULL(YUZDE,'0') AS YUZDE,
            ISNULL(DURUM,'') AS DURUM,
            ISNULL(SIRALAMA,'0') AS SIRALAMA
            FROM " & Islemler.SirketName & "..TURTEMRGANTT
            WHERE URTEMRGANTTEMRID=@URTEMRGANTTEMRID
            ORDER BY SIRALAMA,USTID,GANTTID"
            ' After clearing, @URTEMRGANTTEMRID is the command's only parameter, even when this
            ' method runs again on the same command. The value is sent as text and converted by
            ' the server.
            komut.Parameters.Clear()
            komut.Parameters.AddWithValue("@URTEMRGANTTEMRID", RefNo.ToString())
            ' The adapter adds rows to the table returned by YeniGanttDataTable, matching result
            ' columns to that table's columns by name.
            Dim dt As DataTable = YeniGanttDataTable()
            Dim da As New SqlDataAdapter(komut)
            da.Fill(dt)
            ' The bound table is kept in dtGanttData, and the timeline range below is computed
            ' from it.
            dtGanttData = dt
            ' The view sort repeats the SQL ORDER BY, so the DataView keeps rows in that order
            ' when the table changes later.
            dtGanttData.DefaultView.Sort = "SIRALAMA ASC, USTID ASC, GANTTID ASC"
            GanttControl1.DataSource = dtGanttData.DefaultView
            GanttControl1.KeyFieldName = "GANTTID"
            GanttControl1.ParentFieldName = "USTID"
            ' RootValue 0 matches the ISNULL default for USTID, so tasks with no parent show as
            ' top-level nodes.
            GanttControl1.RootValue = 0
            GanttControl1.ChartMappings.TextFieldName = "GOREVADI"
            GanttControl1.ChartMappings.StartDateFieldName = "BASTAR"
            GanttControl1.ChartMappings.FinishDateFieldName = "BITTAR"
            GanttControl1.TreeListMappings.KeyFieldName = "GANTTID"
            GanttControl1.TreeListMappings.ParentFieldName = "USTID"
            ' Removing the handler before adding it keeps exactly one CustomDrawTask subscription
            ' across repeated loads. RemoveHandler does nothing when no handler is attached.
            RemoveHandler GanttControl1.CustomDrawTask, AddressOf GanttControl1_CustomDrawTask
            AddHandler GanttControl1.CustomDrawTask, AddressOf GanttControl1_CustomDrawTask
            GanttControl1.RefreshDataSource()
            ' Each column step is guarded, so a column the control did not create is skipped
            ' instead of throwing.
            If GanttControl1.Columns("GANTTID") IsNot Nothing Then GanttControl1.Columns("GANTTID").Visible = False
            If GanttControl1.Columns("USTID") IsNot Nothing Then GanttControl1.Columns("USTID").Visible = False
            If GanttControl1.Columns("SURE") IsNot Nothing Then GanttControl1.Columns("SURE").Visible = False
            If GanttControl1.Columns("KAYNAK") IsNot Nothing Then GanttControl1.Columns("KAYNAK").Visible = False
            If GanttControl1.Columns("YUZDE") IsNot Nothing Then GanttControl1.Columns("YUZDE").Visible = False
            If GanttControl1.Columns("DURUM") IsNot Nothing Then GanttControl1.Columns("DURUM").Visible = False
            If GanttControl1.Columns("SIRALAMA") IsNot Nothing Then GanttControl1.Columns("SIRALAMA").Visible = False
            If GanttControl1.Columns("GOREVADI") IsNot Nothing Then GanttControl1.Columns("GOREVADI").Caption = "Bileşen & Operasyon"
            If GanttControl1.Columns("BASTAR") IsNot Nothing Then
                GanttControl1.Columns("BASTAR").Caption = "Başlangıç Tarihi"
                GanttControl1.Columns("BASTAR").Format.FormatType = DevExpress.Utils.FormatType.DateTime
                GanttControl1.Columns("BASTAR").Format.FormatString = "dd.MM.yyyy HH:mm:ss"
            End If
            If GanttControl1.Columns("BITTAR") IsNot Nothing Then
                GanttControl1.Columns("BITTAR").Caption = "Bitiş Tarihi"
                GanttControl1.Columns("BITTAR").Format.FormatType = DevExpress.Utils.FormatType.DateTime
                GanttControl1.Columns("BITTAR").Format.FormatString = "dd.MM.yyyy HH:mm:ss"
            End If

            GanttControl1.OptionsView.AutoWidth = False '// Genişliği sabit tut
            GanttControl1.BestFitVisibleOnly = True     '// Sadece görünenlere göre
            ' Best fit runs first, and then fixed widths override it: GOREVADI keeps its fitted
            ' width but is never narrower than 320, and both date columns are set to 115.
            GanttControl1.BestFitColumns(False)

            If GanttControl1.Columns("GOREVADI") IsNot Nothing Then GanttControl1.Columns("GOREVADI").Width = Math.Max(GanttControl1.Columns("GOREVADI").Width, 320)
            If GanttControl1.Columns("BASTAR") IsNot Nothing Then GanttControl1.Columns("BASTAR").Width = 115
            If GanttControl1.Columns("BITTAR") IsNot Nothing Then GanttControl1.Columns("BITTAR").Width = 115

            ' The splitter is placed just past the three visible columns plus a 15-pixel margin.
            ' For example, a GOREVADI fitted at 280 is widened to 320, so the splitter lands at
            ' 320 + 115 + 115 + 15 = 565.
            GanttControl1.SplitterPosition = 0
            If GanttControl1.Columns("GOREVADI") IsNot Nothing Then GanttControl1.SplitterPosition += GanttControl1.Columns("GOREVADI").Width
            If GanttControl1.Columns("BASTAR") IsNot Nothing Then GanttControl1.SplitterPosition += GanttControl1.Columns("BASTAR").Width
            If GanttControl1.Columns("BITTAR") IsNot Nothing Then GanttControl1.SplitterPosition += GanttControl1.Columns("BITTAR").Width
            GanttControl1.SplitterPosition += 15

            If dtGanttData IsNot Nothing AndAlso dtGanttData.Rows.Count > 0 Then
                ' The timeline runs from the earliest real start to the latest finish over all
                ' rows in the table.
                Dim minObj As Object = dtGanttData.Compute("MIN(BASTAR)", "BASTAR > #01/01/1900#")
                If IsDBNull(minObj) Then minObj = dtGanttData.Compute("MIN(BASTAR)", "")
                Dim minDate As Date = CDate(minObj)
                ' The latest finish is taken over all rows, including placeholder ones. If this
                ' value or the start value cannot be converted, the catch below unbinds the chart.
                Dim maxDate As Date = CDate(dtGanttData.Compute("MAX(BITTAR)", ""))
                GanttControl1.SetTimelineVisibleRange(minDate, maxDate)
            End If

            ' Expanding all nodes after binding makes every nested task visible on first display.
            GanttControl1.ExpandAll()
        Catch ex As Exception
            GanttControl1.DataSource = Nothing
            Msg.Hata(ex)
        End Try
    End Sub

End Class
