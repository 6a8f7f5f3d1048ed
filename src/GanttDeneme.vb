Imports System.Data
Imports System.Data.SqlClient
Imports DevExpress.XtraGantt
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraTreeList
Imports ObredexCommon.Islemler

''' <summary>
''' Loads a production plan for one recipe code from SQL Server and shows it in a DevExpress
''' GanttControl as a task tree with dependency links. GanttYukle calls GanttVerisiniCek, which runs
''' a single recursive query on the shared Baglan connection. That query returns a DataTable with
''' one row per supply or operation step, each already carrying its start and end times, parent key
''' and predecessor key. GanttYukle then maps those columns onto the chart and tree, binds the
''' table, and turns any failure into a message box. While painting, CustomDrawTask colours each
''' task from its bound row's IsTedarikSatiri value or TaskName.
''' </summary>
Public Class GanttDeneme

    ''' <summary>
    ''' This single connection is shared by every query of the form and is opened and closed around
    ''' each call. Its connection string is taken from Command.Connection.
    ''' </summary>
    Dim Baglan As New SqlConnection(Command.Connection.ConnectionString)
    ''' <summary>
    ''' Because the load runs inside the constructor, the query executes, and any message box it
    ''' raises appears, before the form is first shown. GanttYukle catches every exception itself,
    ''' so a database failure here does not stop construction and the form still opens. A caller can
    ''' invoke GanttYukle again afterwards with another code, which clears and rebinds the same
    ''' control.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' This has to run after InitializeComponent, because GanttControl1 does not exist before
        ' it. The form always opens on this one recipe code.
        GanttYukle("01-031151")
    End Sub
    ''' <summary>
    ''' Runs the planning query for one recipe code and returns the rows, which may be an empty
    ''' table. Query and connection errors are not caught here; they reach the caller after the
    ''' connection is closed.
    ''' </summary>
    Private Function GanttVerisiniCek(receteKodu As String) As DataTable
        ' Fill creates the columns from the final SELECT, so their names are the query's aliases.
        ' ID is a ROW_NUMBER over SEVIYE, PARENTID, recipe row ID and step number, so a recipe row
        ' with three steps gets three consecutive IDs sharing one OriginalID. TaskGroup holds the
        ' lowest ID among the PARENTID row's steps. If recipe row 7 has PARENTID 3 and row 3's
        ' steps got IDs 12 and 13, row 7's steps carry TaskGroup 12 and nest under ID 12. A NULL
        ' or unmatched PARENTID leaves TaskGroup NULL.
        Dim dt As New DataTable

        ' Calls that use Baglan must not overlap, because this method closes the shared connection
        ' both before and after its own work and would close it under any other query still
        ' running on it. Once Open has succeeded, the Finally part is the only place the
        ' connection is closed again.
        Try
            ' Opening a connection that is already open throws InvalidOperationException. The
            ' shared connection is therefore closed first, in case an earlier call left it open.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            ' A failing Open, for example on an unreachable server or a rejected login, throws
            ' SqlException and leaves the connection Closed, so the Finally check skips Close.
            ' Opening here, rather than letting Fill open and close on its own, gives the
            ' connection state a single owner for the length of the call.
            Baglan.Open()

            ' The command keeps SqlCommand's default 30-second timeout, and all the work runs on
            ' the server in one round trip, including the recursive CTE, the window functions and
            ' the correlated subqueries. The text ends with OPTION (MAXRECURSION 0), which lifts
            ' SQL Server's default limit of 100 recursion levels, so recipe rows with very long
            ' semicolon lists are still expanded instead of failing. A query that outlasts the
            ' timeout raises SqlException, which ends in GanttYukle's message box.
            Dim cmd As New SqlCommand
            ' The query works in stages. SplitData reads TRECETEIZLE for the code and marks supply
            ' rows, those with URTRECSATIRTIP 1 and no operation text, giving them a duration from
            ' STKREZERV. OperasyonSplit peels off one semicolon-separated step per recursion level
            ' and chains each step's start to the previous step's end. ChildCompletion takes, for
            ' each PARENTID, the latest end of any step under it. FinalData numbers every step and
            ' delays each row's first step until its children finish. CorrectedDates and
            ' FinalCorrected move the later steps by the same delay, and the last SELECT adds
            ' display names and PredecessorId.
            cmd.Connection = Baglan
            ' The query turns each recipe row from TRECETEIZLE into one row per operation step,
            ' each with StartDate, EndDate and a PredecessorId the Gantt control can draw.
            cmd.CommandText = "-- ============================================================
-- GANTT ŞEMASI İÇİN OPERASYON VE SÜRELERİ AYIRMA SORGUSU
-- TRECETEIZLE Fonksiyonu için güncellenmiş versiyon
-- ============================================================
-- Bu sorgu operasyonları ve süreleri ayrı satırlara ayırıp
-- her operasyon için START DATE ve END DATE hesaplar
-- ============================================================
-- KULLANIM: @ReceteKodu parametresini güncelleyin
-- ÖRNEK: DECLARE @ReceteKodu NVARCHAR(50) = '01-031151'
-- ============================================================

DECLARE @ReceteKodu NVARCHAR(50) = @ReceteKoduParam
DECLARE @BaslangicTarihi DATETIME = GETDATE()   -- BURAYA BAŞLANGIÇ TARİHİNİ YAZIN

;WITH SplitData AS (
    -- TRECETEIZLE fonksiyonundan verileri çek
    SELECT 
        TBL.ID,
        TBL.SEVIYE,
        TBL.PARENTID,
        TBL.USTRECKOD,
        TBL.URTRECKOD,
        TBL.URTRECKEY,
        TBL.URTRECPARENT,
        TBL.URTRECSATIRTIP,
        TBL.URTRECSTKKOD,
        TBL.URTRECSTKCINS,
        TBL.URTRECSTKBRM,
        TBL.URTRECMIKTAR,
        TBL.URTRECISTASYON,
        TBL.URTRECOPR,           -- Operasyonlar 
        
        -- Tedarik satırları (SATIRTIP=1) için özel işlem
        CASE 
            WHEN TBL.URTRECSATIRTIP = 1 AND (TBL.URTRECOPR IS NULL OR TBL.URTRECOPR = '') THEN
                -- Tedarik süresi: gün * 24 * 60 = dakika
                CAST(ISNULL(REZ.STKREZGIRSIPTEMGUN, 0) * 24 * 60 AS NVARCHAR(50))
            ELSE 
                TBL.URTRECOPRSURE
        END AS URTRECOPRSURE,    -- Operasyon süreleri (dakika cinsinden)
        
        TBL.URTRECSETUPSURE,     -- Setup süreleri
        @BaslangicTarihi AS BaslangicTarihi,
        
        -- Tedarik bilgisi flag
        CASE 
            WHEN TBL.URTRECSATIRTIP = 1 AND (TBL.URTRECOPR IS NULL OR TBL.URTRECOPR = '') THEN 1
            ELSE 0
        END AS IsTedarikSatiri
        
    FROM TRECETEIZLE(@ReceteKodu) TBL
    
    -- Tedarik satırları için STKREZERV tablosundan tedarik süresi
    LEFT JOIN STKREZERV REZ WITH(NOLOCK)
        ON TBL.URTRECSTKKOD = REZ.STKREZSTKKOD
        AND TBL.URTRECSATIRTIP = 1
        AND (TBL.URTRECOPR IS NULL OR TBL.URTRECOPR = '')
),

-- Operasyon ve süreleri split eden recursive CTE
OperasyonSplit AS (
    -- İlk operasyon
    SELECT 
        SD.ID,
        SD.SEVIYE,
        SD.PARENTID,
        SD.USTRECKOD,
        SD.URTRECKOD,
        SD.URTRECKEY,
        SD.URTRECPARENT,
        SD.URTRECSATIRTIP,
        SD.URTRECSTKKOD,
        SD.URTRECSTKCINS,
        SD.URTRECSTKBRM,
        SD.URTRECMIKTAR,
        SD.URTRECISTASYON,
        SD.URTRECOPR,
        SD.URTRECOPRSURE,
        SD.URTRECSETUPSURE,
        SD.BaslangicTarihi,
        SD.IsTedarikSatiri,
        
        -- İlk operasyon (Tedarik satırları için 'TEDARİK' yaz)
        -- URTRECOPR boş ama süreler doluysa '0' olarak başlat
        CAST(
            CASE 
                WHEN SD.IsTedarikSatiri = 1 THEN 'TEDARİK'
                WHEN (SD.URTRECOPR IS NULL OR SD.URTRECOPR = '') AND 
                     (SD.URTRECOPRSURE IS NOT NULL AND SD.URTRECOPRSURE != '') THEN '0'
                WHEN CHARINDEX(';', SD.URTRECOPR) > 0 
                THEN LEFT(SD.URTRECOPR, CHARINDEX(';', SD.URTRECOPR) - 1)
                ELSE ISNULL(SD.URTRECOPR, '0')
            END 
        AS NVARCHAR(50)) AS OPERASYON,
        
        -- İlk istasyon (Tedarik satırları için '-' yaz)
        CAST(
            CASE 
                WHEN SD.IsTedarikSatiri = 1 THEN '-'
                WHEN CHARINDEX(';', ISNULL(SD.URTRECISTASYON, '')) > 0 
                THEN LEFT(SD.URTRECISTASYON, CHARINDEX(';', SD.URTRECISTASYON) - 1)
                ELSE ISNULL(SD.URTRECISTASYON, '-')
            END
        AS NVARCHAR(50)) AS ISTASYON,
        
        -- İlk operasyon süresi (LOCALE BAĞIMSIZ - sadece tam sayı kısmı)
        ISNULL(
            TRY_CAST(
                CASE 
                    -- Önce ; ile ayır
                    WHEN CHARINDEX(';', ISNULL(SD.URTRECOPRSURE, '')) > 0 THEN
                        -- Sonra virgül veya noktadan önceki kısmı al
                        CASE 
                            WHEN CHARINDEX(',', LEFT(SD.URTRECOPRSURE, CHARINDEX(';', SD.URTRECOPRSURE) - 1)) > 0
                            THEN LEFT(LEFT(SD.URTRECOPRSURE, CHARINDEX(';', SD.URTRECOPRSURE) - 1), CHARINDEX(',', LEFT(SD.URTRECOPRSURE, CHARINDEX(';', SD.URTRECOPRSURE) - 1)) - 1)
                            WHEN CHARINDEX('.', LEFT(SD.URTRECOPRSURE, CHARINDEX(';', SD.URTRECOPRSURE) - 1)) > 0
                            THEN LEFT(LEFT(SD.URTRECOPRSURE, CHARINDEX(';', SD.URTRECOPRSURE) - 1), CHARINDEX('.', LEFT(SD.URTRECOPRSURE, CHARINDEX(';', SD.URTRECOPRSURE) - 1)) - 1)
                            ELSE LTRIM(RTRIM(LEFT(SD.URTRECOPRSURE, CHARINDEX(';', SD.URTRECOPRSURE) - 1)))
                        END
                    ELSE
                        -- Tek değer varsa
                        CASE 
                            WHEN CHARINDEX(',', ISNULL(SD.URTRECOPRSURE, '0')) > 0
                            THEN LEFT(SD.URTRECOPRSURE, CHARINDEX(',', SD.URTRECOPRSURE) - 1)
                            WHEN CHARINDEX('.', ISNULL(SD.URTRECOPRSURE, '0')) > 0
                            THEN LEFT(SD.URTRECOPRSURE, CHARINDEX('.', SD.URTRECOPRSURE) - 1)
                            ELSE ISNULL(SD.URTRECOPRSURE, '0')
                        END
                END
            AS DECIMAL(18,2)), 
            0
        ) AS OPERASYONSURE,
        
        -- İlk setup süresi (LOCALE BAĞIMSIZ - sadece tam sayı kısmı)
        ISNULL(
            TRY_CAST(
                CASE 
                    WHEN CHARINDEX(';', ISNULL(SD.URTRECSETUPSURE, '')) > 0 THEN
                        CASE 
                            WHEN CHARINDEX(',', LEFT(SD.URTRECSETUPSURE, CHARINDEX(';', SD.URTRECSETUPSURE) - 1)) > 0
                            THEN LEFT(LEFT(SD.URTRECSETUPSURE, CHARINDEX(';', SD.URTRECSETUPSURE) - 1), CHARINDEX(',', LEFT(SD.URTRECSETUPSURE, CHARINDEX(';', SD.URTRECSETUPSURE) - 1)) - 1)
                            WHEN CHARINDEX('.', LEFT(SD.URTRECSETUPSURE, CHARINDEX(';', SD.URTRECSETUPSURE) - 1)) > 0
                            THEN LEFT(LEFT(SD.URTRECSETUPSURE, CHARINDEX(';', SD.URTRECSETUPSURE) - 1), CHARINDEX('.', LEFT(SD.URTRECSETUPSURE, CHARINDEX(';', SD.URTRECSETUPSURE) - 1)) - 1)
                            ELSE LTRIM(RTRIM(LEFT(SD.URTRECSETUPSURE, CHARINDEX(';', SD.URTRECSETUPSURE) - 1)))
                        END
                    ELSE
                        CASE 
                            WHEN CHARINDEX(',', ISNULL(SD.URTRECSETUPSURE, '0')) > 0
                            THEN LEFT(SD.URTRECSETUPSURE, CHARINDEX(',', SD.URTRECSETUPSURE) - 1)
                            WHEN CHARINDEX('.', ISNULL(SD.URTRECSETUPSURE, '0')) > 0
                            THEN LEFT(SD.URTRECSETUPSURE, CHARINDEX('.', SD.URTRECSETUPSURE) - 1)
                            ELSE ISNULL(SD.URTRECSETUPSURE, '0')
                        END
                END
            AS DECIMAL(18,2)), 
            0
        ) AS SETUPSURE,
        
        -- Toplam süre = OPERASYONSURE + SETUPSURE (zaten hesaplandı, tekrar hesaplamaya gerek yok)
        (
            -- OPERASYONSURE
            ISNULL(
                TRY_CAST(
                    CASE 
                        WHEN CHARINDEX(';', ISNULL(SD.URTRECOPRSURE, '')) > 0 THEN
                            CASE 
                                WHEN CHARINDEX(',', LEFT(SD.URTRECOPRSURE, CHARINDEX(';', SD.URTRECOPRSURE) - 1)) > 0
                                THEN LEFT(LEFT(SD.URTRECOPRSURE, CHARINDEX(';', SD.URTRECOPRSURE) - 1), CHARINDEX(',', LEFT(SD.URTRECOPRSURE, CHARINDEX(';', SD.URTRECOPRSURE) - 1)) - 1)
                                WHEN CHARINDEX('.', LEFT(SD.URTRECOPRSURE, CHARINDEX(';', SD.URTRECOPRSURE) - 1)) > 0
                                THEN LEFT(LEFT(SD.URTRECOPRSURE, CHARINDEX(';', SD.URTRECOPRSURE) - 1), CHARINDEX('.', LEFT(SD.URTRECOPRSURE, CHARINDEX(';', SD.URTRECOPRSURE) - 1)) - 1)
                                ELSE LTRIM(RTRIM(LEFT(SD.URTRECOPRSURE, CHARINDEX(';', SD.URTRECOPRSURE) - 1)))
                            END
                        ELSE
                            CASE 
                                WHEN CHARINDEX(',', ISNULL(SD.URTRECOPRSURE, '0')) > 0
                                THEN LEFT(SD.URTRECOPRSURE, CHARINDEX(',', SD.URTRECOPRSURE) - 1)
                                WHEN CHARINDEX('.', ISNULL(SD.URTRECOPRSURE, '0')) > 0
                                THEN LEFT(SD.URTRECOPRSURE, CHARINDEX('.', SD.URTRECOPRSURE) - 1)
                                ELSE ISNULL(SD.URTRECOPRSURE, '0')
                            END
                    END
                AS DECIMAL(18,2)), 
                0
            )
            +
            -- SETUPSURE
            ISNULL(
                TRY_CAST(
                    CASE 
                        WHEN CHARINDEX(';', ISNULL(SD.URTRECSETUPSURE, '')) > 0 THEN
                            CASE 
                                WHEN CHARINDEX(',', LEFT(SD.URTRECSETUPSURE, CHARINDEX(';', SD.URTRECSETUPSURE) - 1)) > 0
                                THEN LEFT(LEFT(SD.URTRECSETUPSURE, CHARINDEX(';', SD.URTRECSETUPSURE) - 1), CHARINDEX(',', LEFT(SD.URTRECSETUPSURE, CHARINDEX(';', SD.URTRECSETUPSURE) - 1)) - 1)
                                WHEN CHARINDEX('.', LEFT(SD.URTRECSETUPSURE, CHARINDEX(';', SD.URTRECSETUPSURE) - 1)) > 0
                                THEN LEFT(LEFT(SD.URTRECSETUPSURE, CHARINDEX(';', SD.URTRECSETUPSURE) - 1), CHARINDEX('.', LEFT(SD.URTRECSETUPSURE, CHARINDEX(';', SD.URTRECSETUPSURE) - 1)) - 1)
                                ELSE LTRIM(RTRIM(LEFT(SD.URTRECSETUPSURE, CHARINDEX(';', SD.URTRECSETUPSURE) - 1)))
                            END
                        ELSE
                            CASE 
                                WHEN CHARINDEX(',', ISNULL(SD.URTRECSETUPSURE, '0')) > 0
                                THEN LEFT(SD.URTRECSETUPSURE, CHARINDEX(',', SD.URTRECSETUPSURE) - 1)
                                WHEN CHARINDEX('.', ISNULL(SD.URTRECSETUPSURE, '0')) > 0
                                THEN LEFT(SD.URTRECSETUPSURE, CHARINDEX('.', SD.URTRECSETUPSURE) - 1)
                                ELSE ISNULL(SD.URTRECSETUPSURE, '0')
                            END
                    END
                AS DECIMAL(18,2)), 
                0
            )
        ) AS TOPLAMSURE,
        
        1 AS OperasyonSirasi,
        
        -- Kalan operasyon ve süreleri sakla
        CASE 
            WHEN (SD.URTRECOPR IS NULL OR SD.URTRECOPR = '') THEN ''  -- URTRECOPR boşsa kalan yok
            WHEN CHARINDEX(';', SD.URTRECOPR) > 0 
            THEN SUBSTRING(SD.URTRECOPR, CHARINDEX(';', SD.URTRECOPR) + 1, LEN(SD.URTRECOPR))
            ELSE ''
        END AS KalanOperasyonlar,
        
        CASE 
            WHEN CHARINDEX(';', SD.URTRECOPRSURE) > 0 
            THEN SUBSTRING(SD.URTRECOPRSURE, CHARINDEX(';', SD.URTRECOPRSURE) + 1, LEN(SD.URTRECOPRSURE))
            ELSE ''
        END AS KalanOperasyonSureleri,
        
        CASE 
            WHEN CHARINDEX(';', SD.URTRECSETUPSURE) > 0 
            THEN SUBSTRING(SD.URTRECSETUPSURE, CHARINDEX(';', SD.URTRECSETUPSURE) + 1, LEN(SD.URTRECSETUPSURE))
            ELSE ''
        END AS KalanSetupSureleri,
        
        -- Kalan istasyonları sakla
        CASE 
            WHEN CHARINDEX(';', ISNULL(SD.URTRECISTASYON, '')) > 0 
            THEN SUBSTRING(SD.URTRECISTASYON, CHARINDEX(';', SD.URTRECISTASYON) + 1, LEN(SD.URTRECISTASYON))
            ELSE ''
        END AS KalanIstasyonlar,
        
        
        -- Başlangıç tarihi (TEDARİK BAĞIMLILIĞI ile) - DÜZELTME: Aynı ID'deki tedariği bekle
        CASE
            -- Tedarik satırları: Normal başlangıç tarihinden başlar
            WHEN SD.IsTedarikSatiri = 1 THEN SD.BaslangicTarihi
            
            -- Operasyonlar: Aynı ID'deki (aynı stok için) tedarikin tamamlanmasını bekle
            ELSE 
                -- Aynı ID'deki tedarik satırının EndDate'ini bul
                ISNULL(
                    (SELECT MAX(EndDate) 
                     FROM (
                         -- Aynı stok kodu için tedarik satırının EndDate'ini hesapla
                         SELECT 
                             DATEADD(MINUTE, 
                                 CAST(
                                     ISNULL(
                                         TRY_CAST(
                                             CASE 
                                                 WHEN CHARINDEX(',', ISNULL(URTRECOPRSURE, '0')) > 0
                                                 THEN LEFT(URTRECOPRSURE, CHARINDEX(',', URTRECOPRSURE) - 1)
                                                 WHEN CHARINDEX('.', ISNULL(URTRECOPRSURE, '0')) > 0
                                                 THEN LEFT(URTRECOPRSURE, CHARINDEX('.', URTRECOPRSURE) - 1)
                                                 ELSE ISNULL(URTRECOPRSURE, '0')
                                             END
                                         AS INT), 
                                         0
                                     )
                                 AS INT),
                                 BaslangicTarihi
                             ) AS EndDate
                         FROM SplitData 
                         WHERE URTRECSTKKOD = SD.URTRECSTKKOD  -- ✅ DÜZELTME: Aynı stok kodu
                           AND IsTedarikSatiri = 1
                     ) AS TedariklerSubquery),
                    SD.BaslangicTarihi  -- Tedarik yoksa normal başlangıç tarihi
                )
        END AS StartDate,
        
        -- Bitiş süresi = Başlangıç + TOPLAMSURE (INTEGER PARSING)
        DATEADD(MINUTE, 
            CAST(
                -- OPERASYONSURE (integer kısmı)
                ISNULL(
                    TRY_CAST(
                        CASE 
                            WHEN CHARINDEX(';', ISNULL(SD.URTRECOPRSURE, '')) > 0 THEN
                                CASE 
                                    WHEN CHARINDEX(',', LEFT(SD.URTRECOPRSURE, CHARINDEX(';', SD.URTRECOPRSURE) - 1)) > 0
                                    THEN LEFT(LEFT(SD.URTRECOPRSURE, CHARINDEX(';', SD.URTRECOPRSURE) - 1), CHARINDEX(',', LEFT(SD.URTRECOPRSURE, CHARINDEX(';', SD.URTRECOPRSURE) - 1)) - 1)
                                    WHEN CHARINDEX('.', LEFT(SD.URTRECOPRSURE, CHARINDEX(';', SD.URTRECOPRSURE) - 1)) > 0
                                    THEN LEFT(LEFT(SD.URTRECOPRSURE, CHARINDEX(';', SD.URTRECOPRSURE) - 1), CHARINDEX('.', LEFT(SD.URTRECOPRSURE, CHARINDEX(';', SD.URTRECOPRSURE) - 1)) - 1)
                                    ELSE LTRIM(RTRIM(LEFT(SD.URTRECOPRSURE, CHARINDEX(';', SD.URTRECOPRSURE) - 1)))
                                END
                            ELSE
                                CASE 
                                    WHEN CHARINDEX(',', ISNULL(SD.URTRECOPRSURE, '0')) > 0
                                    THEN LEFT(SD.URTRECOPRSURE, CHARINDEX(',', SD.URTRECOPRSURE) - 1)
                                    WHEN CHARINDEX('.', ISNULL(SD.URTRECOPRSURE, '0')) > 0
                                    THEN LEFT(SD.URTRECOPRSURE, CHARINDEX('.', SD.URTRECOPRSURE) - 1)
                                    ELSE ISNULL(SD.URTRECOPRSURE, '0')
                                END
                        END
                    AS INT), 
                    0
                )
                +
                -- SETUPSURE (integer kısmı)
                ISNULL(
                    TRY_CAST(
                        CASE 
                            WHEN CHARINDEX(';', ISNULL(SD.URTRECSETUPSURE, '')) > 0 THEN
                                CASE 
                                    WHEN CHARINDEX(',', LEFT(SD.URTRECSETUPSURE, CHARINDEX(';', SD.URTRECSETUPSURE) - 1)) > 0
                                    THEN LEFT(LEFT(SD.URTRECSETUPSURE, CHARINDEX(';', SD.URTRECSETUPSURE) - 1), CHARINDEX(',', LEFT(SD.URTRECSETUPSURE, CHARINDEX(';', SD.URTRECSETUPSURE) - 1)) - 1)
                                    WHEN CHARINDEX('.', LEFT(SD.URTRECSETUPSURE, CHARINDEX(';', SD.URTRECSETUPSURE) - 1)) > 0
                                    THEN LEFT(LEFT(SD.URTRECSETUPSURE, CHARINDEX(';', SD.URTRECSETUPSURE) - 1), CHARINDEX('.', LEFT(SD.URTRECSETUPSURE, CHARINDEX(';', SD.URTRECSETUPSURE) - 1)) - 1)
                                    ELSE LTRIM(RTRIM(LEFT(SD.URTRECSETUPSURE, CHARINDEX(';', SD.URTRECSETUPSURE) - 1)))
                                END
                            ELSE
                                CASE 
                                    WHEN CHARINDEX(',', ISNULL(SD.URTRECSETUPSURE, '0')) > 0
                                    THEN LEFT(SD.URTRECSETUPSURE, CHARINDEX(',', SD.URTRECSETUPSURE) - 1)
                                    WHEN CHARINDEX('.', ISNULL(SD.URTRECSETUPSURE, '0')) > 0
                                    THEN LEFT(SD.URTRECSETUPSURE, CHARINDEX('.', SD.URTRECSETUPSURE) - 1)
                                    ELSE ISNULL(SD.URTRECSETUPSURE, '0')
                                END
                        END
                    AS INT), 
                    0
                )
            AS INT),
            -- EndDate base: Aynı StartDate mantığını kullan - DÜZELTME
            CASE
                WHEN SD.IsTedarikSatiri = 1 THEN SD.BaslangicTarihi
                ELSE 
                    ISNULL(
                        (SELECT MAX(EndDate) 
                         FROM (
                             SELECT 
                                 DATEADD(MINUTE, 
                                     CAST(
                                         ISNULL(
                                             TRY_CAST(
                                                 CASE 
                                                     WHEN CHARINDEX(',', ISNULL(URTRECOPRSURE, '0')) > 0
                                                     THEN LEFT(URTRECOPRSURE, CHARINDEX(',', URTRECOPRSURE) - 1)
                                                     WHEN CHARINDEX('.', ISNULL(URTRECOPRSURE, '0')) > 0
                                                     THEN LEFT(URTRECOPRSURE, CHARINDEX('.', URTRECOPRSURE) - 1)
                                                     ELSE ISNULL(URTRECOPRSURE, '0')
                                                 END
                                             AS INT), 
                                             0
                                         )
                                     AS INT),
                                     BaslangicTarihi
                                 ) AS EndDate
                             FROM SplitData 
                             WHERE URTRECSTKKOD = SD.URTRECSTKKOD  -- ✅ DÜZELTME: Aynı stok kodu
                               AND IsTedarikSatiri = 1
                         ) AS TedariklerSubquery2),
                        SD.BaslangicTarihi
                    )
            END
        ) AS EndDate
        
    FROM SplitData SD
    
    UNION ALL
    
    -- Sonraki operasyonlar
    SELECT 
        OS.ID,
        OS.SEVIYE,
        OS.PARENTID,
        OS.USTRECKOD,
        OS.URTRECKOD,
        OS.URTRECKEY,
        OS.URTRECPARENT,
        OS.URTRECSATIRTIP,
        OS.URTRECSTKKOD,
        OS.URTRECSTKCINS,
        OS.URTRECSTKBRM,
        OS.URTRECMIKTAR,
        OS.URTRECISTASYON,
        OS.URTRECOPR,
        OS.URTRECOPRSURE,
        OS.URTRECSETUPSURE,
        OS.BaslangicTarihi,
        OS.IsTedarikSatiri,
        
        -- Sonraki operasyonu al
        -- URTRECOPR boş ise OperasyonSirasi'nı kullan
        CAST(
            CASE 
                WHEN OS.KalanOperasyonlar = '' OR OS.KalanOperasyonlar IS NULL THEN 
                    CAST(OS.OperasyonSirasi AS NVARCHAR(50))  -- Sıra numarasını kullan
                WHEN CHARINDEX(';', OS.KalanOperasyonlar) > 0 
                THEN LEFT(OS.KalanOperasyonlar, CHARINDEX(';', OS.KalanOperasyonlar) - 1)
                ELSE OS.KalanOperasyonlar
            END
        AS NVARCHAR(50)) AS OPERASYON,
        
        -- Sonraki istasyonu al
        CAST(
            CASE 
                WHEN CHARINDEX(';', OS.KalanIstasyonlar) > 0 
                THEN LEFT(OS.KalanIstasyonlar, CHARINDEX(';', OS.KalanIstasyonlar) - 1)
                ELSE ISNULL(OS.KalanIstasyonlar, '-')
            END
        AS NVARCHAR(50)) AS ISTASYON,
        
        
        -- Sonraki operasyon süresini al (INTEGER PARSING - locale bağımsız)
        ISNULL(
            TRY_CAST(
                CASE 
                    WHEN CHARINDEX(';', ISNULL(OS.KalanOperasyonSureleri, '')) > 0 THEN
                        CASE 
                            WHEN CHARINDEX(',', LEFT(OS.KalanOperasyonSureleri, CHARINDEX(';', OS.KalanOperasyonSureleri) - 1)) > 0
                            THEN LEFT(LEFT(OS.KalanOperasyonSureleri, CHARINDEX(';', OS.KalanOperasyonSureleri) - 1), CHARINDEX(',', LEFT(OS.KalanOperasyonSureleri, CHARINDEX(';', OS.KalanOperasyonSureleri) - 1)) - 1)
                            WHEN CHARINDEX('.', LEFT(OS.KalanOperasyonSureleri, CHARINDEX(';', OS.KalanOperasyonSureleri) - 1)) > 0
                            THEN LEFT(LEFT(OS.KalanOperasyonSureleri, CHARINDEX(';', OS.KalanOperasyonSureleri) - 1), CHARINDEX('.', LEFT(OS.KalanOperasyonSureleri, CHARINDEX(';', OS.KalanOperasyonSureleri) - 1)) - 1)
                            ELSE LTRIM(RTRIM(LEFT(OS.KalanOperasyonSureleri, CHARINDEX(';', OS.KalanOperasyonSureleri) - 1)))
                        END
                    ELSE
                        CASE 
                            WHEN CHARINDEX(',', ISNULL(OS.KalanOperasyonSureleri, '0')) > 0
                            THEN LEFT(OS.KalanOperasyonSureleri, CHARINDEX(',', OS.KalanOperasyonSureleri) - 1)
                            WHEN CHARINDEX('.', ISNULL(OS.KalanOperasyonSureleri, '0')) > 0
                            THEN LEFT(OS.KalanOperasyonSureleri, CHARINDEX('.', OS.KalanOperasyonSureleri) - 1)
                            ELSE ISNULL(OS.KalanOperasyonSureleri, '0')
                        END
                END
            AS DECIMAL(18,2)), 
            0
        ) AS OPERASYONSURE,
        
        -- Sonraki setup süresini al (INTEGER PARSING - locale bağımsız)
        ISNULL(
            TRY_CAST(
                CASE 
                    WHEN CHARINDEX(';', ISNULL(OS.KalanSetupSureleri, '')) > 0 THEN
                        CASE 
                            WHEN CHARINDEX(',', LEFT(OS.KalanSetupSureleri, CHARINDEX(';', OS.KalanSetupSureleri) - 1)) > 0
                            THEN LEFT(LEFT(OS.KalanSetupSureleri, CHARINDEX(';', OS.KalanSetupSureleri) - 1), CHARINDEX(',', LEFT(OS.KalanSetupSureleri, CHARINDEX(';', OS.KalanSetupSureleri) - 1)) - 1)
                            WHEN CHARINDEX('.', LEFT(OS.KalanSetupSureleri, CHARINDEX(';', OS.KalanSetupSureleri) - 1)) > 0
                            THEN LEFT(LEFT(OS.KalanSetupSureleri, CHARINDEX(';', OS.KalanSetupSureleri) - 1), CHARINDEX('.', LEFT(OS.KalanSetupSureleri, CHARINDEX(';', OS.KalanSetupSureleri) - 1)) - 1)
                            ELSE LTRIM(RTRIM(LEFT(OS.KalanSetupSureleri, CHARINDEX(';', OS.KalanSetupSureleri) - 1)))
                        END
                    ELSE
                        CASE 
                            WHEN CHARINDEX(',', ISNULL(OS.KalanSetupSureleri, '0')) > 0
                            THEN LEFT(OS.KalanSetupSureleri, CHARINDEX(',', OS.KalanSetupSureleri) - 1)
                            WHEN CHARINDEX('.', ISNULL(OS.KalanSetupSureleri, '0')) > 0
                            THEN LEFT(OS.KalanSetupSureleri, CHARINDEX('.', OS.KalanSetupSureleri) - 1)
                            ELSE ISNULL(OS.KalanSetupSureleri, '0')
                        END
                END
            AS DECIMAL(18,2)), 
            0
        ) AS SETUPSURE,
        
        -- Toplam süre (aynı mantıkla)
        (
            ISNULL(
                TRY_CAST(
                    CASE 
                        WHEN CHARINDEX(';', ISNULL(OS.KalanOperasyonSureleri, '')) > 0 THEN
                            CASE 
                                WHEN CHARINDEX(',', LEFT(OS.KalanOperasyonSureleri, CHARINDEX(';', OS.KalanOperasyonSureleri) - 1)) > 0
                                THEN LEFT(LEFT(OS.KalanOperasyonSureleri, CHARINDEX(';', OS.KalanOperasyonSureleri) - 1), CHARINDEX(',', LEFT(OS.KalanOperasyonSureleri, CHARINDEX(';', OS.KalanOperasyonSureleri) - 1)) - 1)
                                WHEN CHARINDEX('.', LEFT(OS.KalanOperasyonSureleri, CHARINDEX(';', OS.KalanOperasyonSureleri) - 1)) > 0
                                THEN LEFT(LEFT(OS.KalanOperasyonSureleri, CHARINDEX(';', OS.KalanOperasyonSureleri) - 1), CHARINDEX('.', LEFT(OS.KalanOperasyonSureleri, CHARINDEX(';', OS.KalanOperasyonSureleri) - 1)) - 1)
                                ELSE LTRIM(RTRIM(LEFT(OS.KalanOperasyonSureleri, CHARINDEX(';', OS.KalanOperasyonSureleri) - 1)))
                            END
                        ELSE
                            CASE 
                                WHEN CHARINDEX(',', ISNULL(OS.KalanOperasyonSureleri, '0')) > 0
                                THEN LEFT(OS.KalanOperasyonSureleri, CHARINDEX(',', OS.KalanOperasyonSureleri) - 1)
                                WHEN CHARINDEX('.', ISNULL(OS.KalanOperasyonSureleri, '0')) > 0
                                THEN LEFT(OS.KalanOperasyonSureleri, CHARINDEX('.', OS.KalanOperasyonSureleri) - 1)
                                ELSE ISNULL(OS.KalanOperasyonSureleri, '0')
                            END
                    END
                AS DECIMAL(18,2)), 
                0
            )
            +
            ISNULL(
                TRY_CAST(
                    CASE 
                        WHEN CHARINDEX(';', ISNULL(OS.KalanSetupSureleri, '')) > 0 THEN
                            CASE 
                                WHEN CHARINDEX(',', LEFT(OS.KalanSetupSureleri, CHARINDEX(';', OS.KalanSetupSureleri) - 1)) > 0
                                THEN LEFT(LEFT(OS.KalanSetupSureleri, CHARINDEX(';', OS.KalanSetupSureleri) - 1), CHARINDEX(',', LEFT(OS.KalanSetupSureleri, CHARINDEX(';', OS.KalanSetupSureleri) - 1)) - 1)
                                WHEN CHARINDEX('.', LEFT(OS.KalanSetupSureleri, CHARINDEX(';', OS.KalanSetupSureleri) - 1)) > 0
                                THEN LEFT(LEFT(OS.KalanSetupSureleri, CHARINDEX(';', OS.KalanSetupSureleri) - 1), CHARINDEX('.', LEFT(OS.KalanSetupSureleri, CHARINDEX(';', OS.KalanSetupSureleri) - 1)) - 1)
                                ELSE LTRIM(RTRIM(LEFT(OS.KalanSetupSureleri, CHARINDEX(';', OS.KalanSetupSureleri) - 1)))
                            END
                        ELSE
                            CASE 
                                WHEN CHARINDEX(',', ISNULL(OS.KalanSetupSureleri, '0')) > 0
                                THEN LEFT(OS.KalanSetupSureleri, CHARINDEX(',', OS.KalanSetupSureleri) - 1)
                                WHEN CHARINDEX('.', ISNULL(OS.KalanSetupSureleri, '0')) > 0
                                THEN LEFT(OS.KalanSetupSureleri, CHARINDEX('.', OS.KalanSetupSureleri) - 1)
                                ELSE ISNULL(OS.KalanSetupSureleri, '0')
                            END
                    END
                AS DECIMAL(18,2)), 
                0
            )
        ) AS TOPLAMSURE,
        
        OS.OperasyonSirasi + 1,
        
        -- Kalan operasyon ve süreleri güncelle
        CASE 
            WHEN CHARINDEX(';', OS.KalanOperasyonlar) > 0 
            THEN SUBSTRING(OS.KalanOperasyonlar, CHARINDEX(';', OS.KalanOperasyonlar) + 1, LEN(OS.KalanOperasyonlar))
            ELSE ''
        END AS KalanOperasyonlar,
        
        CASE 
            WHEN CHARINDEX(';', OS.KalanOperasyonSureleri) > 0 
            THEN SUBSTRING(OS.KalanOperasyonSureleri, CHARINDEX(';', OS.KalanOperasyonSureleri) + 1, LEN(OS.KalanOperasyonSureleri))
            ELSE ''
        END AS KalanOperasyonSureleri,
        
        CASE 
            WHEN CHARINDEX(';', OS.KalanSetupSureleri) > 0 
            THEN SUBSTRING(OS.KalanSetupSureleri, CHARINDEX(';', OS.KalanSetupSureleri) + 1, LEN(OS.KalanSetupSureleri))
            ELSE ''
        END AS KalanSetupSureleri,
        
        -- Kalan istasyonları güncelle
        CASE 
            WHEN CHARINDEX(';', OS.KalanIstasyonlar) > 0 
            THEN SUBSTRING(OS.KalanIstasyonlar, CHARINDEX(';', OS.KalanIstasyonlar) + 1, LEN(OS.KalanIstasyonlar))
            ELSE ''
        END AS KalanIstasyonlar,
        
        -- Başlangıç = önceki bitiş tarihi
        OS.EndDate AS StartDate,
        
        -- Bitiş = başlangıç + toplam süre (INTEGER PARSING)
        DATEADD(MINUTE, 
            CAST(
                -- OPERASYONSURE
                ISNULL(
                    TRY_CAST(
                        CASE 
                            WHEN CHARINDEX(';', ISNULL(OS.KalanOperasyonSureleri, '')) > 0 THEN
                                CASE 
                                    WHEN CHARINDEX(',', LEFT(OS.KalanOperasyonSureleri, CHARINDEX(';', OS.KalanOperasyonSureleri) - 1)) > 0
                                    THEN LEFT(LEFT(OS.KalanOperasyonSureleri, CHARINDEX(';', OS.KalanOperasyonSureleri) - 1), CHARINDEX(',', LEFT(OS.KalanOperasyonSureleri, CHARINDEX(';', OS.KalanOperasyonSureleri) - 1)) - 1)
                                    WHEN CHARINDEX('.', LEFT(OS.KalanOperasyonSureleri, CHARINDEX(';', OS.KalanOperasyonSureleri) - 1)) > 0
                                    THEN LEFT(LEFT(OS.KalanOperasyonSureleri, CHARINDEX(';', OS.KalanOperasyonSureleri) - 1), CHARINDEX('.', LEFT(OS.KalanOperasyonSureleri, CHARINDEX(';', OS.KalanOperasyonSureleri) - 1)) - 1)
                                    ELSE LTRIM(RTRIM(LEFT(OS.KalanOperasyonSureleri, CHARINDEX(';', OS.KalanOperasyonSureleri) - 1)))
                                END
                            ELSE
                                CASE 
                                    WHEN CHARINDEX(',', ISNULL(OS.KalanOperasyonSureleri, '0')) > 0
                                    THEN LEFT(OS.KalanOperasyonSureleri, CHARINDEX(',', OS.KalanOperasyonSureleri) - 1)
                                    WHEN CHARINDEX('.', ISNULL(OS.KalanOperasyonSureleri, '0')) > 0
                                    THEN LEFT(OS.KalanOperasyonSureleri, CHARINDEX('.', OS.KalanOperasyonSureleri) - 1)
                                    ELSE ISNULL(OS.KalanOperasyonSureleri, '0')
                                END
                        END
                    AS INT), 
                    0
                )
                +
                -- SETUPSURE
                ISNULL(
                    TRY_CAST(
                        CASE 
                            WHEN CHARINDEX(';', ISNULL(OS.KalanSetupSureleri, '')) > 0 THEN
                                CASE 
                                    WHEN CHARINDEX(',', LEFT(OS.KalanSetupSureleri, CHARINDEX(';', OS.KalanSetupSureleri) - 1)) > 0
                                    THEN LEFT(LEFT(OS.KalanSetupSureleri, CHARINDEX(';', OS.KalanSetupSureleri) - 1), CHARINDEX(',', LEFT(OS.KalanSetupSureleri, CHARINDEX(';', OS.KalanSetupSureleri) - 1)) - 1)
                                    WHEN CHARINDEX('.', LEFT(OS.KalanSetupSureleri, CHARINDEX(';', OS.KalanSetupSureleri) - 1)) > 0
                                    THEN LEFT(LEFT(OS.KalanSetupSureleri, CHARINDEX(';', OS.KalanSetupSureleri) - 1), CHARINDEX('.', LEFT(OS.KalanSetupSureleri, CHARINDEX(';', OS.KalanSetupSureleri) - 1)) - 1)
                                    ELSE LTRIM(RTRIM(LEFT(OS.KalanSetupSureleri, CHARINDEX(';', OS.KalanSetupSureleri) - 1)))
                                END
                            ELSE
                                CASE 
                                    WHEN CHARINDEX(',', ISNULL(OS.KalanSetupSureleri, '0')) > 0
                                    THEN LEFT(OS.KalanSetupSureleri, CHARINDEX(',', OS.KalanSetupSureleri) - 1)
                                    WHEN CHARINDEX('.', ISNULL(OS.KalanSetupSureleri, '0')) > 0
                                    THEN LEFT(OS.KalanSetupSureleri, CHARINDEX('.', OS.KalanSetupSureleri) - 1)
                                    ELSE ISNULL(OS.KalanSetupSureleri, '0')
                                END
                        END
                    AS INT), 
                    0
                )
            AS INT),
            OS.EndDate
        ) AS EndDate
        
    FROM OperasyonSplit OS
    WHERE (OS.KalanOperasyonlar != '' AND OS.KalanOperasyonlar IS NOT NULL)
       OR (OS.KalanOperasyonSureleri != '' AND OS.KalanOperasyonSureleri IS NOT NULL)
       OR (OS.KalanSetupSureleri != '' AND OS.KalanSetupSureleri IS NOT NULL)
)

-- Her ID için tüm child'larının (alt kırılımların) MAX EndDate'ini hesapla
, ChildCompletion AS (
    SELECT 
        PARENTID,
        MAX(EndDate) AS ChildMaxEndDate
    FROM OperasyonSplit
    WHERE PARENTID IS NOT NULL
    GROUP BY PARENTID
)

-- Son sorgu: Gantt için gerekli formatta döndür (Hiyerarşik bağımlılık ile)
, FinalData AS (
SELECT 
    -- BENZERSIZ ID oluştur (ROW_NUMBER ile)
    ROW_NUMBER() OVER (ORDER BY OS.SEVIYE, OS.PARENTID, OS.ID, OS.OperasyonSirasi) AS ID,
    OS.ID AS OriginalID,  -- Orijinal ID'yi sakla
    OS.SEVIYE,
    OS.PARENTID,
    OS.USTRECKOD,
    OS.URTRECKOD,
    OS.URTRECKEY,
    OS.URTRECPARENT,
    OS.URTRECSATIRTIP,
    OS.URTRECSTKKOD,
    OS.URTRECSTKCINS,
    OS.URTRECSTKBRM,
    OS.URTRECMIKTAR,
    OS.URTRECISTASYON,
    -- Orijinal değerler (debug için)
    OS.URTRECOPR AS URTRECOPR_Original,
    OS.URTRECOPRSURE AS URTRECOPRSURE_Original,
    OS.URTRECSETUPSURE AS URTRECSETUPSURE_Original,
    -- Split edilmiş değerler
    OS.OperasyonSirasi,
    OS.OPERASYON,
    OS.ISTASYON,
    OS.OPERASYONSURE,
    OS.SETUPSURE,
    OS.TOPLAMSURE,
    -- YENI StartDate: Child'lar + Tedarikler tamamlanınca başla
    CASE
        WHEN OS.IsTedarikSatiri = 1 THEN OS.StartDate  -- Tedarikler değişmez
        WHEN OS.OperasyonSirasi = 1 THEN  -- İlk operasyon
            CASE
                WHEN CC.ChildMaxEndDate IS NOT NULL AND CC.ChildMaxEndDate > OS.StartDate 
                THEN CC.ChildMaxEndDate  -- Child'lar daha geç bitiyorsa onları bekle
                ELSE OS.StartDate  -- Yoksa tedarik bitişinden başla
            END
        ELSE OS.StartDate  -- Sonraki operasyonlar önceki operasyondan devam
    END AS StartDate,
    -- YENI EndDate: Yeni StartDate + TOPLAMSURE
    CASE
        WHEN OS.IsTedarikSatiri = 1 THEN OS.EndDate  -- Tedarikler değişmez
        WHEN OS.OperasyonSirasi = 1 THEN  -- İlk operasyon
            DATEADD(MINUTE, CAST(OS.TOPLAMSURE AS INT),
                CASE
                    WHEN CC.ChildMaxEndDate IS NOT NULL AND CC.ChildMaxEndDate > OS.StartDate 
                    THEN CC.ChildMaxEndDate
                    ELSE OS.StartDate
                END
            )
        ELSE OS.EndDate  -- Sonraki operasyonlar zaten doğru hesaplanmış
    END AS EndDate,
    -- ToplamDakika'yı yeniden hesapla
    CASE
        WHEN OS.IsTedarikSatiri = 1 THEN DATEDIFF(MINUTE, OS.StartDate, OS.EndDate)
        WHEN OS.OperasyonSirasi = 1 THEN CAST(OS.TOPLAMSURE AS INT)  -- İlk operasyon için TOPLAMSURE kullan
        ELSE DATEDIFF(MINUTE, OS.StartDate, OS.EndDate)
    END AS ToplamDakika,
    OS.IsTedarikSatiri,
    CASE 
        WHEN OS.IsTedarikSatiri = 1 THEN 'Tedarik'
        ELSE 'Operasyon'
    END AS OperasyonTipi,
    -- Bağlantı bilgisi: aynı PARENTID olanlar birbiriyle bağlantılı
    OS.PARENTID AS TaskGroup,
    -- Gantt için görev adı
    OS.URTRECSTKKOD + ' - ' + 
    CASE 
        WHEN OS.IsTedarikSatiri = 1 THEN 'TEDARİK (' + CAST(OS.TOPLAMSURE AS NVARCHAR) + ' dk)'
        ELSE 'Op.' + ISNULL(OP.URTROTAACIKLAMA,'SATINALMA') + '@' + ISNULL(mak.MAKADI,'-') + ' (' + CAST(OS.TOPLAMSURE AS NVARCHAR) + ' dk)'
    END AS TaskName,
    -- Görev detayı
    OS.URTRECSTKCINS + ' (' + CAST(OS.URTRECMIKTAR AS NVARCHAR) + ' ' + OS.URTRECSTKBRM + ')' AS TaskDetail,
    -- Child'ların max EndDate'ini sakla (PredecessorId için kullanılacak)
    CC.ChildMaxEndDate
FROM OperasyonSplit OS
LEFT JOIN TURTROTA OP ON(os.OPERASYON=OP.URTROTAKOD)
LEFT JOIN TMAKINE MAK ON(OS.ISTASYON=MAK.MAKKOD)
LEFT JOIN ChildCompletion CC ON OS.ID = CC.PARENTID
)
-- ============================================================
-- BU KODU 696. SATIRDAN SONRA EKLE (FinalData CTE'sinden sonra)
-- ============================================================

-- TARİH DÜZELTMESİ: Sonraki operasyonlar önceki operasyonun GÜNCEL EndDate'inden başlamalı
, CorrectedDates AS (
    SELECT 
        FD.*,
        -- Bir önceki satırın EndDate'ini al (aynı OriginalID için, tedarik ve operasyonlar sıralı)
        -- DÜZELTME: PARENTID kaldırıldı, sadece aynı stok satırı (OriginalID) için sıralama
        DATEADD(MINUTE,
            SUM(CAST(TOPLAMSURE AS INT)) OVER (
                PARTITION BY OriginalID  -- ✅ Sadece aynı stok satırı
                ORDER BY IsTedarikSatiri DESC, OperasyonSirasi  -- ✅ Önce tedarik (1), sonra operasyonlar (0)
                ROWS BETWEEN UNBOUNDED PRECEDING AND 1 PRECEDING
            ),
            FIRST_VALUE(StartDate) OVER (
                PARTITION BY OriginalID
                ORDER BY IsTedarikSatiri DESC, OperasyonSirasi
            )
        ) AS PrevOperationEndDate
    FROM FinalData FD
),

FinalCorrected AS (
    SELECT 
        ID, OriginalID, SEVIYE, PARENTID, USTRECKOD, URTRECKOD,
        URTRECKEY, URTRECPARENT, URTRECSATIRTIP, URTRECSTKKOD,
        URTRECSTKCINS, URTRECSTKBRM, URTRECMIKTAR, URTRECISTASYON,
        URTRECOPR_Original, URTRECOPRSURE_Original, URTRECSETUPSURE_Original,
        OperasyonSirasi, OPERASYON, ISTASYON, OPERASYONSURE, SETUPSURE, TOPLAMSURE,
        
        -- DÜZELTİLMİŞ StartDate - BASITLEŞTIRILDI
        CASE
            WHEN IsTedarikSatiri = 1 THEN StartDate  -- Tedarik: orijinal StartDate
            WHEN PrevOperationEndDate IS NOT NULL THEN PrevOperationEndDate  -- Operasyon: önceki bitiş
            ELSE StartDate  -- Fallback
        END AS StartDate,
        
        -- DÜZELTİLMİŞ EndDate - BASITLEŞTIRILDI
        CASE
            WHEN IsTedarikSatiri = 1 THEN EndDate  -- Tedarik: orijinal EndDate
            WHEN PrevOperationEndDate IS NOT NULL THEN DATEADD(MINUTE, CAST(TOPLAMSURE AS INT), PrevOperationEndDate)  -- Operasyon: önceki bitiş + süre
            ELSE EndDate  -- Fallback
        END AS EndDate,
        
        -- ToplamDakika yeniden hesapla
        CASE
            WHEN IsTedarikSatiri = 1 THEN ToplamDakika
            ELSE CAST(TOPLAMSURE AS INT)
        END AS ToplamDakika,
        
        IsTedarikSatiri, OperasyonTipi, TaskGroup, TaskName, TaskDetail, ChildMaxEndDate
    FROM CorrectedDates
)

-- ============================================================
-- SONRASINDA 698-746 SATIRLARI DEĞİŞTİR:
-- ============================================================
-- ÖNCE: FROM FinalData FD     → SONRA: FROM FinalCorrected FD
-- ÖNCE: FROM FinalData FD2    → SONRA: FROM FinalCorrected FD2  
-- ÖNCE: FROM FinalData FD3    → SONRA: FROM FinalCorrected FD3
-- ============================================================

-- Final: PredecessorId ekle (TÜM ALT AĞACI BUL)
SELECT 
    FD.ID, FD.OriginalID, FD.SEVIYE, FD.PARENTID, FD.USTRECKOD, FD.URTRECKOD,
    FD.URTRECKEY, FD.URTRECPARENT, FD.URTRECSATIRTIP, FD.URTRECSTKKOD,
    FD.URTRECSTKCINS, FD.URTRECSTKBRM, FD.URTRECMIKTAR, FD.URTRECISTASYON,
    FD.URTRECOPR_Original, FD.URTRECOPRSURE_Original, FD.URTRECSETUPSURE_Original,
    FD.OperasyonSirasi, ISNULL(OP.URTROTAACIKLAMA,'SATINALMA') AS OPERASYON, ISNULL(MAK.MAKADI,'-') AS ISTASYON, FD.OPERASYONSURE, FD.SETUPSURE,
    FD.TOPLAMSURE, FD.StartDate, FD.EndDate, FD.ToplamDakika, FD.IsTedarikSatiri,
    FD.OperasyonTipi, (SELECT MIN(P.ID) FROM FinalCorrected P WHERE P.OriginalID = FD.PARENTID) AS TaskGroup, FD.TaskName, FD.TaskDetail,
    -- Predecessor: StartDate'i tetikleyen satırı bul
    CASE
        -- 1) Tüm tedarikler (parent veya child) → Predecessor yok, hemen başlar
        WHEN FD.IsTedarikSatiri = 1 THEN NULL
        
        -- 3) İlk operasyon → Kendi tedarik veya child'ları bekle (hangisi daha geçse)
        WHEN FD.OperasyonSirasi = 1 AND FD.ChildMaxEndDate IS NOT NULL THEN
            -- Hem child var - kendi tedarik var mı kontrol et
            CASE
                -- Kendi tedariği yoksa, direkt child'ı predecessor yap
                WHEN NOT EXISTS (
                    SELECT 1
                    FROM FinalCorrected FD_Supply
                    WHERE FD_Supply.URTRECSTKKOD = FD.URTRECSTKKOD
                      AND FD_Supply.IsTedarikSatiri = 1
                      AND FD_Supply.ID < FD.ID
                ) THEN
                    (SELECT TOP 1 FD2.ID
                     FROM FinalCorrected FD2
                     WHERE FD2.PARENTID = FD.OriginalID
                     ORDER BY FD2.EndDate DESC, FD2.ID DESC
                    )
                -- Kendi tedariği varsa, child vs tedarik karşılaştır
                WHEN FD.ChildMaxEndDate >= (
                    SELECT MAX(FD_Supply.EndDate)
                    FROM FinalCorrected FD_Supply
                    WHERE FD_Supply.URTRECSTKKOD = FD.URTRECSTKKOD
                      AND FD_Supply.IsTedarikSatiri = 1
                      AND FD_Supply.ID < FD.ID
                ) THEN
                    -- Child daha geç bittiyse, child'ı predecessor yap
                    (SELECT TOP 1 FD2.ID
                     FROM FinalCorrected FD2
                     WHERE FD2.PARENTID = FD.OriginalID
                     ORDER BY FD2.EndDate DESC, FD2.ID DESC
                    )
                ELSE
                    -- Tedarik daha geç bittiyse, tedariği predecessor yap
                    (SELECT MAX(FD2.ID)
                     FROM FinalCorrected FD2
                     WHERE FD2.URTRECSTKKOD = FD.URTRECSTKKOD
                       AND FD2.IsTedarikSatiri = 1
                       AND FD2.ID < FD.ID
                    )
            END
        
        --4) İlk operasyon ama child yok → Aynı stok kodu için tedariği bekle
        WHEN FD.OperasyonSirasi = 1 AND FD.ChildMaxEndDate IS NULL THEN
            (SELECT MAX(FD2.ID)
             FROM FinalCorrected FD2   -- ✅ DEĞİŞTİ
             WHERE FD2.URTRECSTKKOD = FD.URTRECSTKKOD  -- ✅ Aynı stok kodu
               AND FD2.IsTedarikSatiri = 1
               AND FD2.ID < FD.ID
            )
        
        -- 5) Sonraki operasyonlar → Bir önceki operasyonu bekle
        ELSE 
            (SELECT TOP 1 FD3.ID
             FROM FinalCorrected FD3   -- ✅ DEĞİŞTİ
             WHERE FD3.OriginalID = FD.OriginalID
               AND FD3.PARENTID = FD.PARENTID
               AND FD3.OperasyonSirasi = FD.OperasyonSirasi - 1
            )
    END AS PredecessorId
FROM FinalCorrected FD   -- ✅ DEĞİŞTİ
LEFT JOIN TURTROTA OP ON(FD.OPERASYON=OP.URTROTAKOD)
LEFT JOIN TMAKINE MAK ON(FD.ISTASYON=MAK.MAKKOD)
ORDER BY 
    SEVIYE,
    PARENTID,
    OriginalID,
    IsTedarikSatiri DESC,  -- ✅ ÖNCE TEDARİK (1), SONRA OPERASYONLAR (0)
    OperasyonSirasi

OPTION (MAXRECURSION 0)

-- Final: PredecessorId ekle (TÜM ALT AĞACI BUL)







"
            ' The size 50 matches the @ReceteKodu NVARCHAR(50) declared in the query. A Nothing
            ' code is sent as DBNull, because SqlClient treats a parameter whose Value is Nothing
            ' as not supplied and fails the command.
            cmd.Parameters.Add("@ReceteKoduParam", SqlDbType.NVarChar, 50).Value = If(receteKodu, CObj(DBNull.Value))

            ' Fill leaves an already-open connection open. Closing is left to the Finally block.
            Using da As New SqlDataAdapter(cmd)
                ' A worked split, for a row with no supply and no children: URTRECOPR '10;20;30',
                ' URTRECOPRSURE '5;7,5;3' and URTRECSETUPSURE '1;0;2'. The anchor row takes step
                ' 10 with 5+1=6 minutes and keeps '20;30', '7,5;3' and '0;2' as remainders. The
                ' next level takes '7,5', cuts it at the comma to 7, adds setup 0 and lasts 7
                ' minutes. The last level takes 3+2=5 and leaves every remainder empty, which ends
                ' the recursion. Starting at T, the steps run T to T+6, T+6 to T+13 and T+13 to
                ' T+18. Fractions are dropped, and text that does not convert becomes 0.
                da.Fill(dt)
            End Using

        Finally
            ' This runs on both success and failure, so the shared connection is never left open
            ' after a call.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try

        ' Each row names at most one predecessor, and supply rows get none. A later step points to
        ' the row with the same OriginalID and PARENTID and the previous OperasyonSirasi; a NULL
        ' PARENTID never satisfies that equality in SQL, so those steps get none. A first step
        ' with children compares ChildMaxEndDate with the latest end of supply rows for its stock
        ' code numbered before it. If the children end at the same time or later, or no such
        ' supply exists, it points to the child with the latest EndDate, ties going to the higher
        ' ID. Otherwise it points to the highest-ID such supply row. Without children, only that
        ' supply applies, or none.
        Return dt
    End Function
    ''' <summary>
    ''' Loads and binds the plan for one recipe code, and can be called again for another code.
    ''' Every failure ends in a message box rather than an exception.
    ''' </summary>
    Public Sub GanttYukle(receteKodu As String)
        ' The query, the mapping and the binding all run in this one Try, in a fixed order.
        ' DataSource is cleared, the field names are set, and only then is the new table bound, so
        ' the control reads the new table with the new mappings already in place. A failure before
        ' the clearing leaves the previous chart, while a failure after it can leave the chart
        ' empty.
        Try
            ' Supply rows get their length from STKREZERV: STKREZGIRSIPTEMGUN days times 24 times
            ' 60, so 2 days become 2880 minutes, and no match gives 0. Their TaskName is the stock
            ' code followed by ' - TEDARİK (2880.00 dk)'. Operation TaskNames read 'Op.', the
            ' TURTROTA description or SATINALMA, '@', the TMAKINE name or '-', and then the
            ' minutes. A row with an empty URTRECOPR but filled durations is still split. Its
            ' first step is coded '0' and later ones take the previous step number as text, so
            ' '5;4' gives codes '0' and '1'.
            Dim ganttData = GanttVerisiniCek(receteKodu)
            ' On an empty result the method returns before DataSource is touched, so the chart
            ' keeps whatever it showed before.
            If ganttData.Rows.Count = 0 Then
                ' The query emits at least one row for every row TRECETEIZLE returns, because
                ' everything after it is a LEFT JOIN or a recursion that starts from each of those
                ' rows. Zero rows therefore means the function returned nothing for this code.
                MessageBox.Show("Veri bulunamadı!")
                ' GanttYukle is a Sub and raises nothing for this case, so callers such as the
                ' constructor cannot tell an empty result from a successful load; only the message
                ' box reports it.
                Return
            End If

            ' DataSource'u temizle
            GanttControl1.DataSource = Nothing

            ' Gantt kontroller haritalaması
            With GanttControl1
                ' These names and the designer's tree columns (URTRECSTKKOD, URTRECSTKCINS,
                ' OPERASYON, StartDate, EndDate) must match the query's column aliases. A renamed
                ' alias leaves its column or bar empty without raising an error.
                .ChartMappings.TextFieldName = "TaskName"
                ' A supply row starts at the query's start moment, the server's GETDATE() when the
                ' query runs, so each reload moves every bar. A first step starts at the end of
                ' the latest supply for the same stock code, or at that start moment when there is
                ' none. It is moved later to ChildMaxEndDate, the latest end among rows whose
                ' PARENTID is this row's ID, when that is later. With a 2880-minute supply and a
                ' child ending at T+3000, the first step starts at T+3000. Later steps start at
                ' the first step's start plus the minutes of every step before them.
                .ChartMappings.StartDateFieldName = "StartDate"
                ' EndDate is StartDate plus TOPLAMSURE in whole minutes on every row: supplies add
                ' their lead time plus any setup, and operations add their run plus setup time.
                ' Continuing the example, steps of 6, 7 and 5 minutes whose first step starts at
                ' T+3000 end at T+3006, T+3013 and T+3018. This holds because CorrectedDates sums
                ' the earlier steps' TOPLAMSURE within the same OriginalID and adds that sum to
                ' the first step's start. A step of zero minutes gets equal start and end times.
                .ChartMappings.FinishDateFieldName = "EndDate"
                ' PredecessorId holds at most one ID per row. A NULL value, as on supply rows,
                ' draws no dependency link.
                .ChartMappings.PredecessorsFieldName = "PredecessorId"

                ' The key must be the generated ID column, not OriginalID, which repeats for each
                ' step of a recipe row. PredecessorId values also refer to this ID.
                .TreeListMappings.KeyFieldName = "ID"
                ' TaskGroup is filled by the query with the generated ID of the PARENTID row's first step.
                .TreeListMappings.ParentFieldName = "TaskGroup"
            End With

            ' Veriyi set et
            GanttControl1.DataSource = ganttData

            ' Görünüm ayarları
            GanttControl1.OptionsView.ShowBaselines = False

            ' Düzenleme izni ver
            GanttControl1.OptionsCustomization.AllowModifyTasks = DevExpress.Utils.DefaultBoolean.True

        Catch ex As Exception
            ' SQL and binding errors, including a missing TRECETEIZLE function or a timeout,
            ' arrive here and are shown as text only.
            MessageBox.Show("Hata: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Colours supply tasks yellow and all other tasks dark blue. This runs for every task each
    ''' time the chart repaints, so it must stay cheap and must not throw.
    ''' </summary>
    Private Sub GanttControl1_CustomDrawTask(sender As Object, e As CustomDrawTaskEventArgs) Handles GanttControl1.CustomDrawTask
        ' row("TaskName") throws ArgumentException when that column is absent. The empty Catch
        ' turns that, or any other exception from the lookups, into the default appearance for
        ' that task, because the colours are only assigned after every lookup has succeeded.
        Try
            ' The record is a DataRowView because DataSource is a DataTable. Any other source
            ' makes the TryCast below return Nothing, and the default colours are used.
            Dim dataRecord = GanttControl1.GetDataRecordByNode(e.Node)
            ' A Nothing record skips all colouring, so that task keeps the control's default
            ' appearance.
            If dataRecord IsNot Nothing Then
                ' row.Row below is the underlying DataRow; its Table gives the column list used by
                ' the Contains check.
                Dim row = TryCast(dataRecord, DataRowView)
                ' The checks run from the column value to the task name, so a task turns yellow
                ' when either test marks it as supply.
                If row IsNot Nothing Then
                    ' IsTedarikSatiri kolonunu kontrol et
                    Dim isTedarik As Boolean = False

                    ' The Contains check keeps drawing from throwing if the column is ever left
                    ' out of the query. In that case the TaskName check below still applies.
                    If row.Row.Table.Columns.Contains("IsTedarikSatiri") Then
                        ' Reading by name returns the value as Object. From this query it is a
                        ' boxed Integer, 1 or 0, since the CASE that builds IsTedarikSatiri has no
                        ' NULL branch; the DBNull test only matters if the column's source
                        ' changes.
                        Dim value = row("IsTedarikSatiri")
                        ' The query returns 1 or 0 as an integer. The string comparison also
                        ' accepts a Boolean or a "true" text, so a change of column type keeps the
                        ' colouring.
                        If Not IsDBNull(value) AndAlso value IsNot Nothing Then
                            ' Integer, Boolean veya string kontrolü
                            If value.ToString() = "1" OrElse value.ToString().ToLower() = "true" Then
                                ' An Integer 0, a False Boolean or any other text leaves isTedarik
                                ' False, and the TaskName test below gets the last word.
                                isTedarik = True
                            End If
                        End If
                    End If

                    ' TaskName'deki TEDARİK kontrolü (yedek)
                    If Not isTedarik AndAlso row("TaskName").ToString().Contains("TEDARİK") Then
                        ' Supply TaskNames are built in the query as 'TEDARİK (' plus minutes.
                        ' String.Contains is an ordinal, case-sensitive match, so the dotted
                        ' capital İ must stay exactly as written on both sides.
                        isTedarik = True
                    End If

                    ' Only BackColor and ForeColor are changed. Everything else about the task
                    ' keeps the control's default drawing.
                    If isTedarik Then
                        ' SARI renk - TEDARİK
                        e.Appearance.BackColor = Color.Yellow
                        ' Both branches set ForeColor to Black, so only BackColor tells supply and
                        ' operation tasks apart.
                        e.Appearance.ForeColor = Color.Black
                    Else
                        ' NORMAL OPERASYON rengi
                        e.Appearance.BackColor = Color.DarkBlue
                        ' DarkBlue applies to every task that neither test marks as supply. This
                        ' covers the query's 'Op.' rows, unless their stock code, route
                        ' description or machine name happens to contain TEDARİK.
                        e.Appearance.ForeColor = Color.Black
                    End If
                End If
            End If
        Catch
            ' Hata durumunda default renk kullan
        End Try
    End Sub
End Class
