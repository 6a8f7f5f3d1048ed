' Builds the "realized" Gantt table for one production order by comparing its saved theoretical
' plan with what actually happened. GerceklesenGanttGetir reads five result sets with one shared
' command: plan rows, the order's item tree, purchase requests, operation records and stop/restart
' intervals. It then copies the plan into a fresh dtGerceklesenGantt and applies actual results to
' that shared table in a fixed sequence of steps. Each step reads what the earlier ones wrote, so
' they must keep their order: plan copy, stock-consumption marking down the tree, purchasing,
' operation matching, delays, dates, binding and summary.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.Drawing
Imports ObredexCommon

Partial Public Class FrmUretimEmri
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Creates the empty schema every later step writes into; other code reaches these columns by
    ''' name string, so a renamed column here stops those lookups from finding it.
    ''' </summary>
    Private Function YeniGerceklesenGanttDataTable() As DataTable
        Dim dt As New DataTable

        dt.Columns.Add("GANTTID", GetType(Integer))
        dt.Columns.Add("USTID", GetType(Integer))
        dt.Columns.Add("GOREVADI", GetType(String))

        ' GANTTMETIN defaults to an empty string, so rows that never set it hold "" instead of
        ' DBNull.
        Dim colGANTTMETIN As DataColumn = dt.Columns.Add("GANTTMETIN", GetType(String))
        colGANTTMETIN.DefaultValue = ""

        dt.Columns.Add("BASTAR", GetType(Date))
        dt.Columns.Add("BITTAR", GetType(Date))
        dt.Columns.Add("PLANBASTAR", GetType(Date))
        dt.Columns.Add("PLANBITTAR", GetType(Date))
        dt.Columns.Add("PLAN_GRAFIKBASTAR", GetType(Date))
        dt.Columns.Add("PLAN_GRAFIKBITTAR", GetType(Date))
        dt.Columns.Add("PLANSUREDAKIKA", GetType(Double))
        dt.Columns.Add("GERCEKBASTAR", GetType(Date))
        dt.Columns.Add("GERCEKBITTAR", GetType(Date))
        dt.Columns.Add("GERCEKSURE", GetType(String))
        dt.Columns.Add("DURUSSURE", GetType(String))
        dt.Columns.Add("SAPMA", GetType(String))
        dt.Columns.Add("KAYNAK", GetType(String))
        dt.Columns.Add("DURUM", GetType(String))
        dt.Columns.Add("DURUMKOD", GetType(String))
        dt.Columns.Add("NEDEN", GetType(String))
        dt.Columns.Add("OPRID", GetType(Integer))
        dt.Columns.Add("OPRKOD", GetType(String))
        dt.Columns.Add("OPRTAKIPNO", GetType(String))
        dt.Columns.Add("STKKOD", GetType(String))
        dt.Columns.Add("USTSTKKOD", GetType(String))
        dt.Columns.Add("PLANMIKTAR", GetType(Decimal))
        dt.Columns.Add("KAPANANMIKTAR", GetType(Decimal))
        dt.Columns.Add("KAPANMA", GetType(String))
        dt.Columns.Add("GECIKMEDAKIKA", GetType(Double))
        dt.Columns.Add("GERCEKSUREDAKIKA", GetType(Double))
        dt.Columns.Add("DURUSDAKIKA", GetType(Double))
        dt.Columns.Add("SIRALAMA", GetType(Integer))
        dt.Columns.Add("ORJINALDURUM", GetType(String))
        ' SATIRTIPI is set to "OPERASYON" or "NODE" when the plan is copied; later steps select
        ' rows by this value.
        dt.Columns.Add("SATIRTIPI", GetType(String))
        ' -1 is used as the "no parent node" value, both for operations and for root nodes.
        dt.Columns.Add("NODEPARENTID", GetType(Integer))

        Return dt
    End Function

    Private Function GerceklesenGanttSqlGetir(komut As SqlClient.SqlCommand, sql As String, refNo As Integer) As DataTable
        komut.Parameters.Clear()
        komut.CommandText = sql
        komut.Parameters.AddWithValue("@EMRID", refNo)

        Dim dt As New DataTable
        Using da As New SqlClient.SqlDataAdapter(komut)
            da.Fill(dt)
        End Using

        Return dt
    End Function

    ''' <summary>
    ''' Entry point. It loads the plan and actuals for order refNo and rebuilds dtGerceklesenGantt
    ''' from scratch. The command must already have a usable connection, because every query goes
    ''' through GerceklesenGanttSqlGetir.
    ''' </summary>
    Private Sub GerceklesenGanttGetir(refNo As Integer, komut As SqlClient.SqlCommand)
        ' A different order than the one recorded in GerceklesenGanttSonRefNo sets the first-view
        ' flag; this method does not update GerceklesenGanttSonRefNo itself.
        If GerceklesenGanttSonRefNo <> refNo Then
            GerceklesenGanttIlkGorunum = True
        End If

        ' Database names are spliced into three-part table names because they vary at runtime,
        ' while the order id stays a bound parameter.
        Dim sirket = ObredexCommon.Islemler.SirketName
        Dim master = ObredexCommon.Islemler.MasterName
        ' These constants are concatenated into the SQL text as integer literals. Two of them
        ' share the value 1 but are compared against different columns.
        Const ACIKLAMATIPI_SATINALMA As Integer = 1
        Const ACIKLAMATIPI_SATIS As Integer = 2
        Const ACIKLAMATIPI_SATINALMABIL As Integer = 1
        Const TAKIPKAYNAK_URETIMEMIR As Integer = 7

        ' NULLs are replaced so the copy step can convert every field without DBNull checks;
        ' missing dates become '19000101'. Tasks whose trimmed name starts with "DOLULUK -" are
        ' excluded. The ORDER BY fixes the row order of the copied table.
        Dim dtPlan As DataTable = GerceklesenGanttSqlGetir(komut, "
            SELECT
                ISNULL(GANTTID,0) AS GANTTID,
                ISNULL(USTID,0) AS USTID,
                ISNULL(GOREVADI,'') AS GOREVADI,
                ISNULL(BASTAR,'19000101') AS BASTAR,
                ISNULL(BITTAR,'19000101') AS BITTAR,
                ISNULL(SURE,0) AS SURE,
                ISNULL(KAYNAK,'') AS KAYNAK,
                ISNULL(DURUM,'') AS DURUM,
                ISNULL(SIRALAMA,0) AS SIRALAMA
            FROM " & sirket & "..TURTEMRGANTT WITH(NOLOCK)
            WHERE URTEMRGANTTEMRID=@EMRID
              AND LTRIM(ISNULL(GOREVADI,'')) NOT LIKE N'DOLULUK -%'
            ORDER BY SIRALAMA,USTID,GANTTID", refNo)

        ' Without a saved plan there is nothing to compare against, so the grid is cleared, a
        ' message is shown and none of the remaining queries run.
        If dtPlan.Rows.Count = 0 Then
            GerceklesenGanttTemizle()
            lblGerceklesenGanttOzet.Text = "<b>YÖNETİCİ ÖZETİ</b>  Önce teorik Gantt hesaplanıp üretim emri kaydedilmelidir."
            If lblGerceklesenGanttTakvim IsNot Nothing Then lblGerceklesenGanttTakvim.Text = ""
            Exit Sub
        End If

        ' Item tree of the order: NODEID comes from URTEMRHARRECPARENT and NODEPARENTID from
        ' URTEMRHARRECKEY. The two quantity columns feed the check for whether a node is consumed
        ' entirely from stock.
        Dim dtNode As DataTable = GerceklesenGanttSqlGetir(komut, "
            SELECT
                URTEMRHARRECPARENT AS NODEID,
                URTEMRHARRECKEY AS NODEPARENTID,
                ISNULL(URTEMRHARSTKKOD,'') AS STKKOD,
                ISNULL(URTEMRHARUSTKOD,'') AS USTSTKKOD,
                ISNULL(URTEMRHARMIKTAR,0) AS ISEMRI_MIKTARI,
                ISNULL(URTEMRHARKARSILA,0) AS DEPODAN_TUKETILECEK_MIKTAR
            FROM " & sirket & "..TURTEMRHAR WITH(NOLOCK)
            WHERE URTEMRHARFISID=@EMRID
            ORDER BY URTEMRHARRECPARENT", refNo)

        ' Purchase requests raised from this order, resolved per stock code. Request dates at or
        ' before '19000102' become NULL. Each request's tracking number is taken from SATTAKIP
        ' when present, otherwise from the request itself. Order lines are matched on either
        ' tracking number plus the stock code, and flag-1 delivered and flag-2 quantities are
        ' summed per request. A request counts as finished only when one sum reaches the requested
        ' quantity within 0.0001. Per stock code, delivery is capped at the request quantity, and
        ' a finish date is reported only if every request has one.
        Dim sqlAcikAlisTalepleri As String = "
            WITH Talepler AS (
                SELECT DISTINCT
                    T.TALID,
                    ISNULL(T.TALTAKIPNO,'') AS TALTAKIPNO,
                    ISNULL(T.TALSTKKOD,'') AS STKKOD,
                    ISNULL(T.TALMIKTAR,0) AS TALEPMIKTAR,
                    CASE
                        WHEN T.TALTAR>'19000102' THEN T.TALTAR
                    END AS TALEPTARIHI
                FROM " & sirket & "..SATTALEP T WITH(NOLOCK)
                WHERE T.TALKAYNAKID=@EMRID
                  AND T.TALKAYNAK=" & TAKIPKAYNAK_URETIMEMIR & "
            ),
            Takipler AS (
                SELECT DISTINCT
                    T.TALID,
                    T.STKKOD,
                    T.TALEPMIKTAR,
                    T.TALTAKIPNO,
                    T.TALEPTARIHI,
                    COALESCE(
                        NULLIF(LTRIM(RTRIM(K.SIPHARTAKIPNO)),''),
                        NULLIF(LTRIM(RTRIM(T.TALTAKIPNO)),'')
                    ) AS SIPHARTAKIPNO
                FROM Talepler T
                LEFT JOIN " & sirket & "..SATTAKIP K WITH(NOLOCK)
                  ON K.TALID=T.TALID
                 AND K.TALTAKIPNO=T.TALTAKIPNO
            ),
            TalepSiparisleri AS (
                SELECT
                    T.TALID,
                    T.STKKOD,
                    MAX(T.TALEPMIKTAR) AS TALEPMIKTAR,
                    MAX(ISNULL(T.TALTAKIPNO,'')) AS TALEPTAKIPNO,
                    MAX(ISNULL(T.SIPHARTAKIPNO,'')) AS SIPARISTAKIPNO,
                    MIN(T.TALEPTARIHI) AS TALEPTARIHI,
                    MAX(CASE WHEN S.SIPHARTAKIPNO IS NULL THEN 0 ELSE 1 END) AS SIPARISVAR,
                    SUM(CASE
                            WHEN S.SIPHARAKFLAG=" & ACIKLAMATIPI_SATINALMA & "
                            THEN ISNULL(S.SIPHARTESMIKTAR,0)
                            ELSE 0
                        END) AS ACIKTESLIMMIKTAR,
                    SUM(CASE
                            WHEN S.SIPHARAKFLAG=" & ACIKLAMATIPI_SATIS & "
                            THEN ISNULL(S.SIPHARMIKTAR,0)
                            ELSE 0
                        END) AS KAPALIMIKTAR,
                    MIN(CASE
                            WHEN S.SIPHARAKFLAG=" & ACIKLAMATIPI_SATINALMA & "
                             AND S.SIPHARTAR>'19000102'
                            THEN S.SIPHARTAR
                        END) AS ILKSIPARISTARIHI,
                    MAX(CASE
                            WHEN S.SIPHARAKFLAG=" & ACIKLAMATIPI_SATINALMA & "
                             AND S.SIPHARTESSONTAR>'19000102'
                            THEN S.SIPHARTESSONTAR
                        END) AS SONTESLIMTARIHI,
                    MAX(CASE
                            WHEN S.SIPHARAKFLAG=" & ACIKLAMATIPI_SATIS & "
                             AND S.SIPHARTAR>'19000102'
                            THEN S.SIPHARTAR
                        END) AS SONKAPAMATARIHI
                FROM Takipler T
                LEFT JOIN " & sirket & "..SIPHAR S WITH(NOLOCK)
                  ON (
                        S.SIPHARTAKIPNO=T.SIPHARTAKIPNO
                        OR S.SIPHARTAKIPNO=T.TALTAKIPNO
                     )
                 AND S.SIPHARSTKKOD=T.STKKOD
                 AND S.SIPHARGCFLAG=" & ACIKLAMATIPI_SATINALMABIL & "
                GROUP BY T.TALID,T.STKKOD
            ),
            TalepSonuclari AS (
                SELECT
                    TALID,
                    STKKOD,
                    TALEPMIKTAR,
                    COALESCE(
                        NULLIF(TALEPTAKIPNO,''),
                        NULLIF(SIPARISTAKIPNO,''),
                        ''
                    ) AS TAKIPNO,
                    SIPARISVAR,
                    COALESCE(TALEPTARIHI,ILKSIPARISTARIHI) AS GERCEKBASTAR,
                    CASE
                        WHEN ACIKTESLIMMIKTAR>=KAPALIMIKTAR THEN ACIKTESLIMMIKTAR
                        ELSE KAPALIMIKTAR
                    END AS HAMTESLIMMIKTAR,
                    CASE
                        WHEN ACIKTESLIMMIKTAR>=TALEPMIKTAR-0.0001
                         AND SONTESLIMTARIHI IS NOT NULL
                        THEN SONTESLIMTARIHI
                        WHEN KAPALIMIKTAR>=TALEPMIKTAR-0.0001
                         AND SONKAPAMATARIHI IS NOT NULL
                        THEN SONKAPAMATARIHI
                    END AS GERCEKBITTAR
                FROM TalepSiparisleri
            ),
            StokSonuclari AS (
                SELECT
                    STKKOD,
                    SUM(TALEPMIKTAR) AS TALEPMIKTAR,
                    SUM(CASE
                            WHEN HAMTESLIMMIKTAR>TALEPMIKTAR THEN TALEPMIKTAR
                            ELSE HAMTESLIMMIKTAR
                        END) AS TESLIMMIKTAR,
                    MIN(GERCEKBASTAR) AS GERCEKBASTAR,
                    MAX(GERCEKBITTAR) AS SON_TAMAMLANMA_TARIHI,
                    SUM(CASE WHEN GERCEKBITTAR IS NULL THEN 1 ELSE 0 END) AS EKSIK_TARIH_SAYISI,
                    MAX(TAKIPNO) AS TAKIPNO,
                    MAX(SIPARISVAR) AS SIPARISVAR
                FROM TalepSonuclari
                GROUP BY STKKOD
            )
            SELECT
                STKKOD,
                TALEPMIKTAR,
                TESLIMMIKTAR,
                GERCEKBASTAR,
                CASE
                    WHEN TESLIMMIKTAR>=TALEPMIKTAR-0.0001
                     AND EKSIK_TARIH_SAYISI=0
                    THEN SON_TAMAMLANMA_TARIHI
                END AS GERCEKBITTAR,
                TAKIPNO,
                SIPARISVAR
            FROM StokSonuclari
            ORDER BY STKKOD"
        ' Worked case for one request of 10: flag-1 delivered 6 and flag-2 quantity 10 give a raw
        ' delivery of 10. Because 6 < 9.9999 but 10 >= 9.9999, its finish is the latest flag-2
        ' date, if one exists.
        Dim dtSatinalma As DataTable = GerceklesenGanttSqlGetir(komut, sqlAcikAlisTalepleri, refNo)

        ' One row per non-cancelled operation of the order; the cancel flag is compared as text
        ' against '1', 'True' and 'true'. Actual start prefers the earliest "Operasyon Başladı"
        ' event and falls back to the earliest closing-line start. Actual finish prefers the
        ' latest "Operasyon Tamamlandı" event, then the latest closing-line end, then the slip's
        ' last date. Planned quantity uses the summed type-1 slip lines, else the operation's own
        ' quantity.
        Dim dtRows As DataTable = GerceklesenGanttSqlGetir(komut, "
            WITH Olaylar AS (
                SELECT
                    MAKAKTOPRID,
                    MIN(CASE WHEN MAKAKTISLACIK=N'Operasyon Başladı' AND MAKAKTTAR>'19000102' THEN MAKAKTTAR END) AS GERCEKBASTAR,
                    MAX(CASE WHEN MAKAKTISLACIK=N'Operasyon Tamamlandı' AND MAKAKTTAR>'19000102' THEN MAKAKTTAR END) AS GERCEKBITTAR
                FROM " & sirket & "..TMAKINEAKT WITH(NOLOCK)
                GROUP BY MAKAKTOPRID
            ),
            AcikMiktarlar AS (
                SELECT H.URTISHAROPRID, SUM(H.URTISHARMIKTAR) AS PLANMIKTAR
                FROM " & sirket & "..TURTISHAR H WITH(NOLOCK)
                JOIN " & sirket & "..TURTISFIS F WITH(NOLOCK) ON F.URTISID=H.URTISHARFISID
                WHERE F.URTISTIPNO IN (
                    SELECT URTGENFTNO FROM " & master & "..TURTGENFISTIP WITH(NOLOCK)
                    WHERE URTGENFTTIP=" & ACIKLAMATIPI_SATINALMA & "
                )
                AND ISNULL(H.URTISHARIPTALFLAG,0)=0
                GROUP BY H.URTISHAROPRID
            ),
            KapaliMiktarlar AS (
                SELECT
                    H.URTISHAROPRID,
                    SUM(H.URTISHARMIKTAR) AS KAPANANMIKTAR,
                    MIN(CASE WHEN H.URTISHARBASTAR>'19000102' THEN H.URTISHARBASTAR END) AS KAPALIBASTAR,
                    MAX(CASE WHEN H.URTISHARBITTAR>'19000102' THEN H.URTISHARBITTAR END) AS KAPALIBITTAR,
                    MAX(F.URTISSONTAR) AS KAPAMAKAYITTARIHI
                FROM " & sirket & "..TURTISHAR H WITH(NOLOCK)
                JOIN " & sirket & "..TURTISFIS F WITH(NOLOCK) ON F.URTISID=H.URTISHARFISID
                WHERE F.URTISTIPNO IN (
                    SELECT URTGENFTNO FROM " & master & "..TURTGENFISTIP WITH(NOLOCK)
                    WHERE URTGENFTTIP=" & ACIKLAMATIPI_SATIS & "
                )
                AND ISNULL(H.URTISHARIPTALFLAG,0)=0
                GROUP BY H.URTISHAROPRID
            )
            SELECT
                P.URTEMRISOPRID AS OPRID,
                ISNULL(P.URTEMRISOPRTAKIPNO,'') AS OPRTAKIPNO,
                ISNULL(P.URTEMRISOPRISEMRNO,'') AS ISEMRINO,
                ISNULL(P.URTEMRISOPRBILKOD,'') AS STKKOD,
                ISNULL(P.URTEMRISOPRBILCINS,'') AS STKCINS,
                ISNULL(P.URTEMRISOPRUSTRECKOD,'') AS USTSTKKOD,
                ISNULL(P.URTEMRISOPROPERASYON,'') AS OPRKOD,
                ISNULL(R.URTROTAACIKLAMA,ISNULL(P.URTEMRISOPROPERASYON,'')) AS OPRADI,
                ISNULL(P.URTEMRISOPRISTASYON,'') AS ISTASYON,
                ISNULL(M.MAKADI,ISNULL(P.URTEMRISOPRISTASYON,'')) AS ISTASYONADI,
                ISNULL(A.PLANMIKTAR,P.URTEMRISOPRMIKTAR) AS PLANMIKTAR,
                ISNULL(K.KAPANANMIKTAR,0) AS KAPANANMIKTAR,
                COALESCE(O.GERCEKBASTAR,K.KAPALIBASTAR) AS GERCEKBASTAR,
                COALESCE(O.GERCEKBITTAR,K.KAPALIBITTAR,K.KAPAMAKAYITTARIHI) AS GERCEKBITTAR
            FROM " & sirket & "..TURTEMRISOPR P WITH(NOLOCK)
            LEFT JOIN " & sirket & "..TURTROTA R WITH(NOLOCK) ON R.URTROTAKOD=P.URTEMRISOPROPERASYON
            LEFT JOIN " & sirket & "..TMAKINE M WITH(NOLOCK) ON M.MAKKOD=P.URTEMRISOPRISTASYON AND MAKTIPI=1
            LEFT JOIN Olaylar O ON O.MAKAKTOPRID=P.URTEMRISOPRID
            LEFT JOIN AcikMiktarlar A ON A.URTISHAROPRID=P.URTEMRISOPRID
            LEFT JOIN KapaliMiktarlar K ON K.URTISHAROPRID=P.URTEMRISOPRID
            WHERE P.URTEMRISOPREMRID=@EMRID
              AND ISNULL(P.URTEMRISOPRIPTALFLAG,'0') NOT IN ('1','True','true')
            ORDER BY P.URTEMRISOPRID", refNo)

        ' Each operation's activity events are ordered by date, with MAKKATID as tie-breaker. A
        ' "Operasyon Durdu" event becomes a stop interval only when the very next event is
        ' "Operasyon Tekrar Başladı"; a stop followed by anything else, or by nothing, is dropped.
        ' Example: stopped 10:00 and restarted 10:25 yields DURUSBAS 10:00 and DURUSBIT 10:25, a
        ' 25-minute interval.
        Dim dtBreaks As DataTable = GerceklesenGanttSqlGetir(komut, "
            WITH OlaySirasi AS (
                SELECT
                    MAKAKTOPRID,
                    MAKAKTTAR,
                    MAKAKTISLKOD,
                    MAKAKTISLACIK,
                    ISNULL(MAKAKTNEDEN,'') AS MAKAKTNEDEN,
                    LEAD(MAKAKTTAR) OVER (
                        PARTITION BY MAKAKTOPRID ORDER BY MAKAKTTAR,MAKKATID
                    ) AS SONRAKITAR,
                    LEAD(MAKAKTISLACIK) OVER (
                        PARTITION BY MAKAKTOPRID ORDER BY MAKAKTTAR,MAKKATID
                    ) AS SONRAKIISLEM
                FROM " & sirket & "..TMAKINEAKT WITH(NOLOCK)
                WHERE MAKAKTOPRID IN (
                    SELECT URTEMRISOPRID FROM " & sirket & "..TURTEMRISOPR WITH(NOLOCK)
                    WHERE URTEMRISOPREMRID=@EMRID
                )
                AND MAKAKTTAR>'19000102'
            )
            SELECT
                MAKAKTOPRID AS OPRID,
                MAKAKTTAR AS DURUSBAS,
                SONRAKITAR AS DURUSBIT,
                MAKAKTISLKOD AS NEDENKODU,
                MAKAKTNEDEN AS NEDEN
            FROM OlaySirasi
            WHERE MAKAKTISLACIK=N'Operasyon Durdu'
              AND SONRAKIISLEM=N'Operasyon Tekrar Başladı'
              AND SONRAKITAR IS NOT NULL
            ORDER BY MAKAKTOPRID,MAKAKTTAR", refNo)

        ' Built before the plan copy because the copy uses this set to avoid marking purchased
        ' items as consumed from stock.
        Dim satinalmaStoklari As HashSet(Of String) = GerceklesenGanttSatinalmaStoklariniHazirla(dtSatinalma)

        ' Replaces any table from a previous load; every following step writes into this new
        ' instance.
        dtGerceklesenGantt = YeniGerceklesenGanttDataTable()

        ' Plan rows must exist before the consumption marking can walk the tree, and both run
        ' before purchase results are applied.
        GerceklesenGanttPlaniniKopyala(dtPlan, dtNode, satinalmaStoklari)
        GerceklesenGanttUstKodDepodanTuketimleriniUygula()
        GerceklesenGanttSatinalmalariniUygula(dtSatinalma)

        ' Empty dictionary handed to the stop-reason step together with dtBreaks; it and the
        ' returned reasons are both passed to the two operation steps.
        Dim breakTotals As New Dictionary(Of Integer, Double)()
        Dim breakReasons As Dictionary(Of Integer, String) = GerceklesenGanttDurusNedenleriniHazirla(dtBreaks, breakTotals)

        ' The same set and map are shared by the matching step and the off-plan step that follows
        ' it.
        Dim colMatchedOperationIds As New HashSet(Of Integer)()
        Dim operationNodeMap As New Dictionary(Of Integer, Integer)()

        GerceklesenGanttOperasyonlariniEslestir(dtRows, breakReasons, breakTotals, colMatchedOperationIds, operationNodeMap)
        GerceklesenGanttPlanDisiOperasyonlariEkle(dtRows, breakReasons, breakTotals, colMatchedOperationIds, operationNodeMap)
        ' These steps run after all operation rows exist, so the binding and the summary see the
        ' finished table.
        GerceklesenGanttUstOperasyonKapanislariniUygula()
        GerceklesenGanttAcikGecikmeleriniIsaretle()
        GerceklesenGanttTarihleriniYansit()
        GerceklesenGanttBaglaVeAyarla()

        GerceklesenGanttOzetiniGuncelle()
    End Sub

    ''' <summary>
    ''' Copies each plan row into dtGerceklesenGantt with plan dates in all three date pairs and a
    ''' default status. Stock codes and parent links come from the item tree. Non-operation rows
    ''' with no own quantity, a positive stock-consumption quantity and no purchase request are
    ''' relabeled as consumed from stock.
    ''' </summary>
    Private Sub GerceklesenGanttPlaniniKopyala(dtPlan As DataTable, dtNode As DataTable, satinalmaStoklari As HashSet(Of String))
        Dim planNodeMap As New Dictionary(Of Integer, DataRow)()

        ' Indexes tree rows by NODEID; for duplicate ids the first row wins.
        For Each row As DataRow In dtNode.Rows
            Dim nodeId As Integer = Convert.ToInt32(row("NODEID"))
            If Not planNodeMap.ContainsKey(nodeId) Then
                planNodeMap.Add(nodeId, row)
            End If
        Next

        For Each rowPlan As DataRow In dtPlan.Rows
            Dim rowNew As DataRow = dtGerceklesenGantt.NewRow()
            Dim ganttId As Integer = Convert.ToInt32(rowPlan("GANTTID"))
            Dim ustId As Integer = Convert.ToInt32(rowPlan("USTID"))
            ' Status is trimmed and upper-cased under Turkish culture before it is compared with
            ' "OPERASYON" and "FASON".
            Dim durum As String = rowPlan("DURUM").ToString().Trim().ToUpper(New System.Globalization.CultureInfo("tr-TR"))
            Dim isOperation As Boolean = (durum = "OPERASYON" OrElse durum = "FASON")
            ' These never hit DBNull, because the query already substituted '19000101' for missing
            ' dates.
            Dim planStart As Date = Convert.ToDateTime(rowPlan("BASTAR"))
            Dim planFinish As Date = Convert.ToDateTime(rowPlan("BITTAR"))
            Dim planDuration As Double = 0

            ' Negative durations are clamped to 0.
            If Not Convert.IsDBNull(rowPlan("SURE")) Then
                planDuration = Math.Max(0, Convert.ToDouble(rowPlan("SURE")))
            End If

            rowNew("GANTTID") = ganttId
            rowNew("USTID") = ustId
            rowNew("GOREVADI") = rowPlan("GOREVADI").ToString()
            rowNew("BASTAR") = planStart
            rowNew("BITTAR") = planFinish
            rowNew("PLANBASTAR") = planStart
            rowNew("PLANBITTAR") = planFinish
            rowNew("PLAN_GRAFIKBASTAR") = planStart
            rowNew("PLAN_GRAFIKBITTAR") = planFinish
            rowNew("PLANSUREDAKIKA") = planDuration
            rowNew("KAYNAK") = rowPlan("KAYNAK").ToString()
            ' Starting statuses only; operations begin as not started and other rows as plan, and
            ' later steps overwrite them from actual data.
            rowNew("DURUM") = If(isOperation, "Başlamadı", "Plan")
            rowNew("DURUMKOD") = If(isOperation, "BASLAMADI", "PLAN")
            rowNew("GECIKMEDAKIKA") = 0.0
            rowNew("GERCEKSUREDAKIKA") = 0.0
            rowNew("DURUSDAKIKA") = 0.0
            rowNew("SIRALAMA") = Convert.ToInt32(rowPlan("SIRALAMA"))
            ' Keeps the upper-cased plan status after DURUM has been rewritten.
            rowNew("ORJINALDURUM") = durum
            rowNew("SATIRTIPI") = If(isOperation, "OPERASYON", "NODE")
            rowNew("NODEPARENTID") = -1

            ' Operations find their tree row through their parent Gantt id, and other rows through
            ' their own id. This relies on tree NODEID values equalling Gantt ids; for example, an
            ' operation with USTID 12 takes the stock codes of node 12.
            Dim nodeKey As Integer = If(isOperation, ustId, ganttId)
            Dim depodanTuketilecek As Boolean = False

            If planNodeMap.ContainsKey(nodeKey) Then
                Dim nodeRow As DataRow = planNodeMap(nodeKey)
                Dim nodeParentId As Integer = Convert.ToInt32(nodeRow("NODEPARENTID"))
                rowNew("STKKOD") = nodeRow("STKKOD").ToString()
                rowNew("USTSTKKOD") = nodeRow("USTSTKKOD").ToString()

                If Not isOperation Then
                    ' A node listed as its own parent is stored as a root (-1). Only non-operation
                    ' rows get a parent link and the stock-consumption check.
                    rowNew("NODEPARENTID") = If(nodeParentId = nodeKey, -1, nodeParentId)
                    depodanTuketilecek = GerceklesenGanttTamamiDepodanTuketilecekMi(nodeRow, satinalmaStoklari)
                End If
            End If

            ' An existing " (Miktar: 0)" or " (Depodan tüketilecek)" suffix is stripped first so
            ' the new suffix is not doubled; "X (Miktar: 0)" becomes "X (Depodan tüketilecek)".
            If depodanTuketilecek Then
                Dim sonGorevAdi As String = rowNew("GOREVADI").ToString()

                If sonGorevAdi.EndsWith(" (Miktar: 0)", StringComparison.OrdinalIgnoreCase) Then
                    sonGorevAdi = sonGorevAdi.Substring(0, sonGorevAdi.Length - " (Miktar: 0)".Length)
                ElseIf sonGorevAdi.EndsWith(" (Depodan tüketilecek)", StringComparison.OrdinalIgnoreCase) Then
                    sonGorevAdi = sonGorevAdi.Substring(0, sonGorevAdi.Length - " (Depodan tüketilecek)".Length)
                End If

                rowNew("GOREVADI") = sonGorevAdi & " (Depodan tüketilecek)"
                rowNew("KAYNAK") = "Depodan tüketilecek"
                rowNew("DURUM") = "Depodan tüketilecek"
                rowNew("DURUMKOD") = "DEPODAN_TUKETIM"
            End If

            dtGerceklesenGantt.Rows.Add(rowNew)
        Next
    End Sub

    ''' <summary>
    ''' Returns the stock codes that have a positive requested quantity, compared
    ''' case-insensitively. A Nothing table gives an empty set, and blank codes are skipped.
    ''' </summary>
    Private Function GerceklesenGanttSatinalmaStoklariniHazirla(dtSatinalma As DataTable) As HashSet(Of String)
        Dim stoklar As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        If dtSatinalma Is Nothing Then Return stoklar

        For Each rowSatinalma As DataRow In dtSatinalma.Rows
            If GerceklesenGanttDecimalGetir(rowSatinalma, "TALEPMIKTAR") <= 0 Then Continue For
            Dim stokKod As String = GerceklesenGanttMetinNormalize(rowSatinalma("STKKOD"))
            If stokKod <> "" Then stoklar.Add(stokKod)
        Next

        Return stoklar
    End Function

    ''' <summary>
    ''' True only when the work-order quantity is 0 or less, the stock-consumption quantity is
    ''' positive, and the stock code has no purchase request. Example: 0 and 5 with an unpurchased
    ''' code gives True; a work-order quantity of 2 gives False.
    ''' </summary>
    Private Function GerceklesenGanttTamamiDepodanTuketilecekMi(nodeRow As DataRow, satinalmaStoklari As HashSet(Of String)) As Boolean
        Dim isEmriMiktari As Decimal = GerceklesenGanttDecimalGetir(nodeRow, "ISEMRI_MIKTARI")
        Dim depodanTuketilecekMiktar As Decimal = GerceklesenGanttDecimalGetir(nodeRow, "DEPODAN_TUKETILECEK_MIKTAR")

        If isEmriMiktari > 0 OrElse depodanTuketilecekMiktar <= 0 Then Return False

        Dim stokKod As String = GerceklesenGanttMetinNormalize(nodeRow("STKKOD"))
        Dim satinalmaKaydiVar As Boolean = satinalmaStoklari IsNot Nothing AndAlso stokKod <> "" AndAlso satinalmaStoklari.Contains(stokKod)

        Return Not satinalmaKaydiVar
    End Function

    ''' <summary>
    ''' Spreads the stock-consumption mark from marked nodes to all their descendant nodes
    ''' (breadth-first), then to every operation that sits under any node reached.
    ''' </summary>
    Private Sub GerceklesenGanttUstKodDepodanTuketimleriniUygula()
        Dim nodeRows As New Dictionary(Of Integer, DataRow)()
        Dim childrenKod As New Dictionary(Of Integer, List(Of Integer))()
        Dim kuyruk As New Queue(Of Integer)()

        ' Nodes are read in GANTTID order to build the id lookup and the parent-to-children lists.
        ' Roots (-1) and self-parented nodes get no parent entry. Nodes already marked seed the
        ' queue.
        Dim nodeSatirlari() As DataRow = dtGerceklesenGantt.Select("SATIRTIPI='NODE'", "GANTTID ASC")
        For rowIndex As Integer = 0 To nodeSatirlari.Length - 1
            Dim rowItem As DataRow = nodeSatirlari(rowIndex)
            Dim gantId As Integer = Convert.ToInt32(rowItem("GANTTID"))
            Dim parentId As Integer = Convert.ToInt32(rowItem("NODEPARENTID"))

            nodeRows(gantId) = rowItem

            If parentId >= 0 AndAlso parentId <> gantId Then
                If Not childrenKod.ContainsKey(parentId) Then
                    childrenKod.Add(parentId, New List(Of Integer))
                End If
                childrenKod(parentId).Add(gantId)
            End If

            If String.Equals(rowItem("DURUMKOD").ToString(), "DEPODAN_TUKETIM", StringComparison.OrdinalIgnoreCase) Then
                kuyruk.Enqueue(gantId)
            End If
        Next

        ' Visited set: each node is expanded once, which also stops the walk from looping on a
        ' cycle in the parent links.
        Dim islenenKodlar As New HashSet(Of Integer)()

        Do While kuyruk.Count > 0
            Dim ustKodId As Integer = kuyruk.Dequeue()
            ' A node is recorded as processed before the children check, so a marked leaf node
            ' still counts when operations are marked below.
            If Not islenenKodlar.Add(ustKodId) Then Continue Do
            If Not childrenKod.ContainsKey(ustKodId) Then Continue Do

            ' Every child is enqueued whether it was already marked or not, so the whole subtree
            ' under a seed is reached. Child ids without a node row are skipped.
            For Each altKodId As Integer In childrenKod(ustKodId)
                If Not nodeRows.ContainsKey(altKodId) Then Continue For

                Dim altKodRow As DataRow = nodeRows(altKodId)
                If Not String.Equals(altKodRow("DURUMKOD").ToString(), "DEPODAN_TUKETIM", StringComparison.OrdinalIgnoreCase) Then
                    ' Nodes are marked with True and operations with False below; the marking
                    ' method receives that flag.
                    GerceklesenGanttUstKodDepodanTuketimSatiriniIsaretle(altKodRow, True)
                End If

                kuyruk.Enqueue(altKodId)
            Next
        Loop

        ' Operations are marked when their USTID is any node reached by the walk, whether a seed
        ' or a descendant.
        Dim operationRows() As DataRow = dtGerceklesenGantt.Select("SATIRTIPI='OPERASYON'")
        For operationIndex As Integer = 0 To operationRows.Length - 1
            Dim operationRow As DataRow = operationRows(operationIndex)
            Dim operationUstId As Integer = Convert.ToInt32(operationRow("USTID"))

            If islenenKodlar.Contains(operationUstId) Then
                GerceklesenGanttUstKodDepodanTuketimSatiriniIsaretle(operationRow, False)
            End If
        Next
    End Sub

End Class
