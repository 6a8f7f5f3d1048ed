''' <summary>
''' Lists TURTISHAR operation rows in a grid, each with a computed DURUM status code. IsEmriListesi
''' runs one SQL batch and binds its single result set to GridControl1. The batch stages remaining
''' quantities, stock balances, raw-material needs and print-log dates in temp tables, then derives
''' DURUM from them. The grid view's handlers blank year-1900 dates and color each DURUM cell by the
''' IsEmriDurum value it holds. The constructor binds secDurum to the same enum, and focus changes
''' in the grid are passed on to the host through FocusedRowObjectChanged.
''' </summary>
Public Class userIsEmriHarList
    ''' <summary>
    ''' Converter used only in the constructor, to turn IsEmriDurum into a bindable table.
    ''' </summary>
    Private con As New ObredexCommon.Obredex.Convert
    ''' <summary>
    ''' Integer codes that the SQL batch writes into DURUM as quoted text, e.g. '4' for Operasyonda.
    ''' GridViewIsEmirleri_RowCellStyle matches them back to pick colors, so these values and the
    ''' SQL CASE must stay in step.
    ''' </summary>
    Public Enum IsEmriDurum
        ''' <summary>
        ''' -1 is produced for any row whose URTISHARIPTALFLAG is 1, before every other DURUM rule
        ''' is tried.
        ''' </summary>
        <System.ComponentModel.Description("Operasyon İptal Edildi")> OperasyonIptalEdildi = -1
        ''' <summary>
        ''' 0 is the fallback of every DURUM branch when no stock or previous-operation rule
        ''' matches.
        ''' </summary>
        <System.ComponentModel.Description("Önceki Operasyonlarda")> OncekiOperasyonlarda = 0
        ''' <summary>
        ''' 1 is reached only after the operation-depot test for 4 has failed and a wider balance
        ''' test passes.
        ''' </summary>
        <System.ComponentModel.Description("Operasyona Alınabilir")> OperasyonaAlinabilir = 1
        ''' <summary>
        ''' 2 takes priority over every stock rule once KalanMiktar is 0 or below, e.g. 50 on type
        ''' '1' slips and 50 on type '2' slips.
        ''' </summary>
        <System.ComponentModel.Description("Operasyon Tamamlandı")> OperasyonTamamlandi = 2
        <System.ComponentModel.Description("Operasyon Kısmi Tamamlandı")> OperasyonKismiTamamlandi = 3
        ''' <summary>
        ''' 4 is decided from balances in the operation depot alone.
        ''' </summary>
        <System.ComponentModel.Description("Operasyonda")> Operasyonda = 4
        ''' <summary>
        ''' 5 needs both the operation-depot test and the wider balance test to fail; a NULL result
        ''' in either falls through to 0 instead.
        ''' </summary>
        <System.ComponentModel.Description("Malzeme Bekliyor")> MalzemeBekliyor = 5
        ''' <summary>
        ''' 6 comes from any SATTALEP row whose TALTAKIPNO equals the row's URTISHAROPRTAKIPNO, and
        ''' it overrides all stock-based codes.
        ''' </summary>
        <System.ComponentModel.Description("Satınalma Talebi Oluşturuldu")> SatinAlmaTalebiOlusturuldu = 6

    End Enum


    ''' <summary>
    ''' InitializeComponent has to run before secDurum is touched, because the control only exists
    ''' after it. An exception here is swallowed and leaves secDurum unbound.
    ''' </summary>
    Public Sub New()
        Try
            InitializeComponent()

            ' The table built from IsEmriDurum must expose ID and NAME columns, because the next
            ' two lines bind to them.
            secDurum.DataSource = con.EnumToDatatable(GetType(IsEmriDurum))
            secDurum.ValueMember = "ID"
            secDurum.DisplayMember = "NAME"
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Reloads the grid from the database. AkFlag value 1 keeps non-cancelled rows on slips whose
    ''' URTISTIPNO has URTGENFTTIP '1' and whose URTISHARISEMRNO still has remaining quantity. Value
    ''' 2 keeps rows on type '2' slips plus cancelled rows on type '1' slips. Any other value yields
    ''' an empty grid, because both branches compare CInt(AkFlag) with the text '1' or '2'. Rows are
    ''' sorted by URTISHARRECKOD, URTISHARUSTRECKOD, URTISHARSTKKOD and URTISHARISEMRNO, then by
    ''' sequence number, then by URTISHARID.
    ''' </summary>
    Public Sub IsEmriListesi(AkFlag As ObredexCommon.Obredex.Enums.Eta.AkFlag)
        Try
            ' Company tables are addressed as SirketName..table and TURTGENFISTIP as
            ' MasterName..table, so both database names are interpolated into the batch text. The
            ' Using block disposes the connection even when the query throws.
            Using cn As New SqlClient.SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)
                If cn.State = ConnectionState.Open Then cn.Close()
                cn.Open()
                ' The batch stages intermediate results in #IsEmri_ temp tables on this
                ' connection, indexes them for the later joins and drops them at the end. SELECT
                ' INTO returns no rows and SET NOCOUNT ON suppresses row-count messages, so the
                ' final SELECT is the only result set the adapter reads.
                Dim cm As New SqlClient.SqlCommand
                cm.Connection = cn
                ' KalanMiktar, per tracking number, operation and URTISHARISEMRNO, is the
                ' non-cancelled quantity on type '1' slips minus the matching quantity on type '2'
                ' slips, taking 0 when there is none. For example, 100 on type '1' and 30 on type
                ' '2' gives 70. BirimMiktar divides that quantity by the type '1' total of the
                ' URTISHARUSTRECKOD stock in the same URTISHARURTEMRID, with the divisor
                ' defaulting to 1 when missing. An URTISHARISEMRNO whose KalanMiktar values sum to
                ' exactly 0 is excluded under AkFlag 1. Stock balances add STKHARMIKTAR when
                ' STKHARGCFLAG is 1 and subtract it otherwise, so +50, +20 and −15 gives 55.
                cm.CommandText = $"SET NOCOUNT ON;

SELECT * INTO #IsEmri_KalanMiktarlar FROM (
SELECT
                       		T1.URTISHAROPRTAKIPNO,
            				T1.URTISHARISEMRNO,
                            KalanMiktar = (
                                SUM(T1.URTISHARMIKTAR)
                                - ISNULL((
                                    SELECT SUM(T4.URTISHARMIKTAR)
                                    FROM {ObredexCommon.Islemler.SirketName}..TURTISHAR T4 WITH(NOLOCK)
                                    JOIN {ObredexCommon.Islemler.SirketName}..TURTISFIS T5 WITH(NOLOCK)
                                    ON T4.URTISHARFISID = T5.URTISID
                                    WHERE T5.URTISTIPNO IN (
                                        SELECT URTGENFTNO
                                        FROM {ObredexCommon.Islemler.MasterName}..TURTGENFISTIP WITH(NOLOCK)
                                        WHERE URTGENFTTIP = '2'
                                    )
                                    AND T4.URTISHAROPRTAKIPNO = T1.URTISHAROPRTAKIPNO
                                    AND T4.URTISHAROPRID = T1.URTISHAROPRID
                                    AND T4.URTISHARISEMRNO=T1.URTISHARISEMRNO
                                ), 0)),
                              BirimMiktar=SUM(T1.URTISHARMIKTAR)/ISNULL((SELECT SUM(URTISHARMIKTAR) FROM {ObredexCommon.Islemler.SirketName}..TURTISHAR TX
            							JOIN {ObredexCommon.Islemler.SirketName}..TURTISFIS TY WITH(NOLOCK) ON (TX.URTISHARFISID = TY.URTISID)
            							WHERE URTISHARSTKKOD=T1.URTISHARUSTRECKOD AND TX.URTISHARURTEMRID=T1.URTISHARURTEMRID AND TY.URTISTIPNO IN (SELECT URTGENFTNO FROM {ObredexCommon.Islemler.MasterName}..TURTGENFISTIP WITH(NOLOCK) WHERE URTGENFTTIP = '1')),1)
                        FROM {ObredexCommon.Islemler.SirketName}..TURTISHAR T1 WITH(NOLOCK) 
            			LEFT JOIN {ObredexCommon.Islemler.SirketName}..TURTISFIS T2 WITH(NOLOCK) ON (T1.URTISHARFISID = T2.URTISID)
            			WHERE T2.URTISTIPNO IN (SELECT URTGENFTNO FROM {ObredexCommon.Islemler.MasterName}..TURTGENFISTIP WITH(NOLOCK) WHERE URTGENFTTIP = '1')  AND T1.URTISHARIPTALFLAG = 0 
                        GROUP BY T1.URTISHAROPRTAKIPNO,T1.URTISHAROPRID,T1.URTISHARISEMRNO,T1.URTISHARUSTRECKOD,T1.URTISHARURTEMRID
) AS CacheSource;

CREATE INDEX IX_Kalan_Takip ON #IsEmri_KalanMiktarlar (URTISHAROPRTAKIPNO);

SELECT * INTO #IsEmri_TamamiTamamlananTFKodlari FROM (SELECT * FROM (SELECT 
            	IO.URTISHARISEMRNO,
                SUM(IO.KalanMiktar) AS KalanMiktar
            	FROM #IsEmri_KalanMiktarlar IO 
            	GROUP BY URTISHARISEMRNO)SS WHERE SS.KalanMiktar=0) AS CompletedSource;

CREATE INDEX IX_Tamamlanan_IsEmri ON #IsEmri_TamamiTamamlananTFKodlari (URTISHARISEMRNO);

SELECT * INTO #IsEmri_StokBakiyeler FROM (
SELECT 
                            STKHARSTKKOD,
                            STKHARANADEPO,
                            BAKIYE = SUM(CASE WHEN STKHARGCFLAG = 1 THEN STKHARMIKTAR ELSE -STKHARMIKTAR END)
                        FROM {ObredexCommon.Islemler.SirketName}..STKHAR WITH(NOLOCK)
                        WHERE STKHAROZELFIS = 0
                        GROUP BY STKHARSTKKOD, STKHARANADEPO
) AS CacheSource;

CREATE INDEX IX_Stok_KodDepo ON #IsEmri_StokBakiyeler (STKHARSTKKOD, STKHARANADEPO);

SELECT * INTO #IsEmri_IsEmriOperasyonlar FROM (
SELECT
                            T1.*,
                            KM.KalanMiktar,
                            KM.BirimMiktar,
            		        T2.URTROTADEPO AS OPERASYONDEPOKODU,
                            LAG(T1.URTISHARID) OVER (
                                PARTITION BY T1.URTISHARRECKOD, T1.URTISHARUSTRECKOD, T1.URTISHARSTKKOD, T1.URTISHARISEMRNO
                                ORDER BY CASE WHEN ISNULL(T1.URTISHARSIRANO,0)<=0 THEN 2147483647 ELSE T1.URTISHARSIRANO END,T1.URTISHARID
                            ) as OncekiOperasyonID,
                            LAG(T1.URTISHARMIKTAR) OVER (
                                PARTITION BY T1.URTISHARRECKOD, T1.URTISHARUSTRECKOD, T1.URTISHARSTKKOD, T1.URTISHARISEMRNO
                                ORDER BY CASE WHEN ISNULL(T1.URTISHARSIRANO,0)<=0 THEN 2147483647 ELSE T1.URTISHARSIRANO END,T1.URTISHARID
                            ) as OncekiOperasyonMiktar,
                            LAG(KM.KalanMiktar) OVER (
                                PARTITION BY T1.URTISHARRECKOD, T1.URTISHARUSTRECKOD, T1.URTISHARSTKKOD, T1.URTISHARISEMRNO
                                ORDER BY CASE WHEN ISNULL(T1.URTISHARSIRANO,0)<=0 THEN 2147483647 ELSE T1.URTISHARSIRANO END,T1.URTISHARID
                            ) as OncekiOperasyonKalanMiktar
                        FROM {ObredexCommon.Islemler.SirketName}..TURTISHAR T1 WITH(NOLOCK)
                        LEFT JOIN #IsEmri_KalanMiktarlar KM ON KM.URTISHAROPRTAKIPNO = T1.URTISHAROPRTAKIPNO
            	        LEFT JOIN {ObredexCommon.Islemler.SirketName}..TURTROTA T2 WITH(NOLOCK) ON(T1.URTISHAROPERASYON=T2.URTROTAKOD)
) AS CacheSource;

;WITH TamamiTamamlananTFKodlari AS (SELECT * FROM (SELECT 
            	IO.URTISHARISEMRNO,
                SUM(IO.KalanMiktar) AS KalanMiktar
            	FROM #IsEmri_KalanMiktarlar IO 
            	GROUP BY URTISHARISEMRNO)SS WHERE SS.KalanMiktar=0)
SELECT IO.* INTO #IsEmri_ListeOperasyonlar FROM #IsEmri_IsEmriOperasyonlar IO WHERE EXISTS (SELECT 1 FROM {ObredexCommon.Islemler.SirketName}..TURTISFIS T3 WITH(NOLOCK) WHERE T3.URTISID=IO.URTISHARFISID AND ((
                    ('{CInt(AkFlag)}' = '1' AND 
                     T3.URTISTIPNO IN (SELECT URTGENFTNO FROM {ObredexCommon.Islemler.MasterName}..TURTGENFISTIP WITH(NOLOCK) WHERE URTGENFTTIP = '1') AND 
                     IO.URTISHARIPTALFLAG = 0 AND IO.URTISHARISEMRNO NOT IN (SELECT URTISHARISEMRNO FROM TamamiTamamlananTFKodlari))
                    OR
                    ('{CInt(AkFlag)}' = '2' AND 
                    ((T3.URTISTIPNO IN (SELECT URTGENFTNO FROM {ObredexCommon.Islemler.MasterName}..TURTGENFISTIP WITH(NOLOCK) WHERE URTGENFTTIP = '2')) OR
                    (T3.URTISTIPNO IN (SELECT URTGENFTNO FROM {ObredexCommon.Islemler.MasterName}..TURTGENFISTIP WITH(NOLOCK) WHERE URTGENFTTIP = '1') AND IO.URTISHARIPTALFLAG = 1))))));

CREATE INDEX IX_Liste_IdDepo ON #IsEmri_ListeOperasyonlar (URTISHARID, OPERASYONDEPOKODU);

CREATE INDEX IX_Liste_FisStok ON #IsEmri_ListeOperasyonlar (URTISHARURTEMRID, URTISHARSTKKOD);

;WITH HammaddeSatirlari AS (
SELECT
								R.URTEMRHARUSTKOD,
								R.URTEMRHARSTKKOD,
								R.URTEMRHARFISID,
								AltMiktar =
									ISNULL(R.URTEMRHARKARSILA, 0)
									+ ISNULL(R.URTEMRHARMIKTAR, 0),
								UstMiktar =
									ISNULL(UR.URTEMRHARKARSILA, 0)
									+ ISNULL(UR.URTEMRHARMIKTAR, 0)
							FROM {ObredexCommon.Islemler.SirketName}..TURTEMRHAR R WITH(NOLOCK)

							CROSS APPLY
							(
								VALUES
								(
									CASE
										WHEN CHARINDEX('.', REVERSE(R.URTEMRHAROGENO)) > 0
										THEN LEFT(
											R.URTEMRHAROGENO,
											LEN(R.URTEMRHAROGENO)
											- CHARINDEX('.', REVERSE(R.URTEMRHAROGENO))
										)
									END
								)
							) P(UstOgeNo)

							INNER JOIN {ObredexCommon.Islemler.SirketName}..TURTEMRHAR UR WITH(NOLOCK)
								ON UR.URTEMRHARFISID = R.URTEMRHARFISID
							   AND UR.URTEMRHARSTKKOD = R.URTEMRHARUSTKOD
							   AND
								(
									(
										P.UstOgeNo IS NOT NULL
										AND UR.URTEMRHAROGENO = P.UstOgeNo
									)
									OR
									(
										P.UstOgeNo IS NULL
										AND UR.URTEMRHARSTKKOD = UR.URTEMRHARUSTKOD
									)
								)

							WHERE R.URTEMRHARSTKKOD <> R.URTEMRHARUSTKOD
 AND EXISTS (SELECT 1 FROM #IsEmri_ListeOperasyonlar Relevant WHERE Relevant.URTISHARURTEMRID=R.URTEMRHARFISID AND Relevant.URTISHARSTKKOD=R.URTEMRHARUSTKOD)
)
SELECT * INTO #IsEmri_HammaddeMiktarlari FROM (
SELECT
								URTEMRHARUSTKOD,
								URTEMRHARSTKKOD,
								URTEMRHARFISID,
								GEREKENMIKTAR = SUM(AltMiktar),
								BIRIMMIKTAR =
									SUM(AltMiktar) / NULLIF(SUM(UstMiktar), 0)
							FROM HammaddeSatirlari
							GROUP BY
								URTEMRHARUSTKOD,
								URTEMRHARSTKKOD,
								URTEMRHARFISID
) AS CacheSource;

CREATE INDEX IX_Hammadde_FisUst ON #IsEmri_HammaddeMiktarlari (URTEMRHARFISID, URTEMRHARUSTKOD);

SELECT * INTO #IsEmri_StokUygunlukHammadde FROM (
SELECT
                URTISHARID,
                OPERASYONDEPOKODU,
                MIN(CAST(TumHammaddelerYeterli AS INT)) AS TumHammaddelerYeterli
            FROM (
            		   SELECT
                          URTISHARID,
            		      OPERASYONDEPOKODU,
                          HM.URTEMRHARSTKKOD,
                          CASE WHEN SUM(ISNULL(SB.BAKIYE,0)) + MAX(ISNULL(SB2.BAKIYE,0)) >= ISNULL(HM.BIRIMMIKTAR,0)*ISNULL(IO.KalanMiktar,0) THEN 1 ELSE 0 END AS TumHammaddelerYeterli
                          FROM #IsEmri_ListeOperasyonlar IO
            			  LEFT JOIN #IsEmri_HammaddeMiktarlari HM ON HM.URTEMRHARUSTKOD = IO.URTISHARSTKKOD AND  IO.URTISHARURTEMRID=HM.URTEMRHARFISID 
            			  LEFT JOIN #IsEmri_StokBakiyeler SB ON SB.STKHARSTKKOD = HM.URTEMRHARSTKKOD AND SB.STKHARANADEPO IN (SELECT URTEMRDEPDEPKOD FROM {ObredexCommon.Islemler.SirketName}..TURTEMRDEP TX WHERE TX.URTEMRDEPEMRID=hm.URTEMRHARFISID) AND (IO.OPERASYONDEPOKODU IS NULL OR SB.STKHARANADEPO <> IO.OPERASYONDEPOKODU)
                          LEFT JOIN #IsEmri_StokBakiyeler SB2 ON SB2.STKHARSTKKOD = HM.URTEMRHARSTKKOD AND SB2.STKHARANADEPO = IO.OPERASYONDEPOKODU
            			  GROUP BY IO.URTISHARID,IO.URTISHARSTKKOD, IO.OPERASYONDEPOKODU,IO.KalanMiktar,HM.BIRIMMIKTAR,HM.URTEMRHARSTKKOD) AS SubQuery GROUP BY URTISHARID, OPERASYONDEPOKODU
) AS CacheSource;

CREATE INDEX IX_Uygunluk ON #IsEmri_StokUygunlukHammadde (URTISHARID, OPERASYONDEPOKODU);

SELECT * INTO #IsEmri_StokUygunlukHammaddeOperasyonDepo FROM (
SELECT
            				URTISHARID,
            				OPERASYONDEPOKODU,
            				MIN(CASE WHEN SB2.BAKIYE >= HM.BIRIMMIKTAR THEN 1 ELSE 0 END) AS TumHammaddelerYeterliOpDepo
            			FROM #IsEmri_ListeOperasyonlar IO
            			LEFT JOIN #IsEmri_HammaddeMiktarlari HM ON HM.URTEMRHARUSTKOD = IO.URTISHARSTKKOD AND IO.URTISHARURTEMRID=HM.URTEMRHARFISID
            			LEFT JOIN #IsEmri_StokBakiyeler SB2 ON SB2.STKHARSTKKOD = HM.URTEMRHARSTKKOD AND SB2.STKHARANADEPO = IO.OPERASYONDEPOKODU
            			GROUP BY URTISHARID, OPERASYONDEPOKODU
) AS CacheSource;

CREATE INDEX IX_Uygunluk ON #IsEmri_StokUygunlukHammaddeOperasyonDepo (URTISHARID, OPERASYONDEPOKODU);

SELECT * INTO #IsEmri_StokUygunlukAnaStok FROM (
SELECT
            			 IO.URTISHARID,
            			 IO.URTISHARSTKKOD,
            			 IO.OPERASYONDEPOKODU,
            			 DepoBakiyesiOp = ISNULL(SUM(SB.BAKIYE), 0)
            			 FROM #IsEmri_ListeOperasyonlar IO
            			 LEFT JOIN #IsEmri_StokBakiyeler SB ON(SB.STKHARSTKKOD = IO.URTISHARSTKKOD AND SB.STKHARANADEPO = IO.OPERASYONDEPOKODU)
            			GROUP BY IO.URTISHARID, IO.URTISHARSTKKOD, IO.OPERASYONDEPOKODU
) AS CacheSource;

CREATE INDEX IX_Uygunluk ON #IsEmri_StokUygunlukAnaStok (URTISHARID, OPERASYONDEPOKODU);

SELECT * INTO #IsEmri_StokUygunlukAnaStokDiger FROM (
SELECT
                     IO.URTISHARID,
                     IO.URTISHARSTKKOD,
                     IO.OPERASYONDEPOKODU,
                     DepoBakiyesiDiger = ISNULL(SUM(SB.BAKIYE), 0)
                 FROM #IsEmri_ListeOperasyonlar IO
            	 LEFT JOIN #IsEmri_StokBakiyeler SB ON SB.STKHARSTKKOD = IO.URTISHARSTKKOD AND SB.STKHARANADEPO IN (SELECT URTEMRDEPDEPKOD FROM {ObredexCommon.Islemler.SirketName}..TURTEMRDEP TX WHERE TX.URTEMRDEPEMRID=IO.URTISHARURTEMRID)
                 LEFT JOIN #IsEmri_StokBakiyeler SB2 ON SB2.STKHARSTKKOD = IO.URTISHARSTKKOD AND SB2.STKHARANADEPO = IO.OPERASYONDEPOKODU
                 GROUP BY IO.URTISHARID, IO.URTISHARSTKKOD, IO.OPERASYONDEPOKODU
) AS CacheSource;

CREATE INDEX IX_Uygunluk ON #IsEmri_StokUygunlukAnaStokDiger (URTISHARID, OPERASYONDEPOKODU);

SELECT LOGID, LOGTAKIPNO, LOGTAR, LOGKONU INTO #IsEmri_YazdirmaLog FROM {ObredexCommon.Islemler.SirketName}..TURTLOG WITH(NOLOCK) WHERE LOGKONU=208;

CREATE INDEX IX_Log_TakipId ON #IsEmri_YazdirmaLog (LOGTAKIPNO, LOGID DESC) INCLUDE (LOGTAR, LOGKONU);

SELECT
                       ISNULL(T2.URTEMRID,'') AS URTEMRID,
                       ISNULL(T2.URTEMRNO,'') AS URTEMRNO,
                       ISNULL(T2.URTEMRTAR,'') AS URTEMRTAR,
                       T3.URTISTAR,
                       T3.URTISTIPNO,
                       CAST(IO.URTISHARBASFLAG AS bit) URTISHARBASFLAG2,
                       IO.URTISHARFISID,
                       IO.URTISHARID,
                       IO.URTISHAROPRID,
                       IO.URTISHARRECKOD,
                       IO.URTISHARUSTRECKOD,
                       IO.URTISHAROPRTAKIPNO,
                       IO.URTISHARISEMRNO,
                       ISNULL(IO.URTISHARSIRANO,0) AS URTISHARSIRANO,
                       IO.URTISHARSTKKOD,
                       IO.URTISHARSTKCINS,
                       IO.URTISHARSTKBRM,
                       IO.URTISHAROPERASYON,
                       IO.URTISHARSONRAKIOPR,
                       IO.URTISHARDEPOKOD,
                       IO.URTISHARMIKTAR,
                       IO.KalanMiktar as URTISHARKALMIKTAR,
                       IO.URTISHARBASTAR,
                       IO.URTISHARBITTAR,
                       IO.URTISHARSURE,
                       IO.URTISHARISTASYON,
                       IO.URTISHARACIKLAMA,
                       IO.URTISHAROPERATORKOD,
                 	   ISNULL((SELECT TOP 1 LOGTAR FROM #IsEmri_YazdirmaLog WHERE LOGTAKIPNO=IO.URTISHAROPRTAKIPNO AND LOGKONU=208 ORDER BY LOGID DESC),0) AS SONYAZTAR,
                       DURUM =
            			CASE
                                WHEN IO.URTISHARIPTALFLAG=1 THEN '{CInt(userIsEmriHarList.IsEmriDurum.OperasyonIptalEdildi)}'
            					WHEN IO.KalanMiktar <= 0 THEN '{CInt(userIsEmriHarList.IsEmriDurum.OperasyonTamamlandi)}'
            					WHEN T4.TALTAKIPNO IS NOT NULL THEN '{CInt(userIsEmriHarList.IsEmriDurum.SatinAlmaTalebiOlusturuldu)}'
            					WHEN IO.OncekiOperasyonID IS NULL THEN 
            						CASE 
            						WHEN SUOD.TumHammaddelerYeterliOpDepo = 1 THEN '{CInt(userIsEmriHarList.IsEmriDurum.Operasyonda)}' -- Operasyon Devam Ediyor.
            						WHEN SB.TumHammaddelerYeterli = 1 THEN '{CInt(userIsEmriHarList.IsEmriDurum.OperasyonaAlinabilir)}' -- Operasyona Alınabilir 
            						WHEN SB.TumHammaddelerYeterli = 0 AND SUOD.TumHammaddelerYeterliOpDepo = 0 THEN '{CInt(userIsEmriHarList.IsEmriDurum.MalzemeBekliyor)}' -- Malzeme Bekliyor 
            						ELSE '{CInt(userIsEmriHarList.IsEmriDurum.OncekiOperasyonlarda)}'--Onceki Operasyonlarda
            					END     
            				WHEN IO.OncekiOperasyonID IS NOT NULL THEN
            					CASE 
            						WHEN OS.DepoBakiyesiOp >= IO.BirimMiktar AND IO.OncekiOperasyonKalanMiktar < IO.OncekiOperasyonMiktar THEN '{CInt(userIsEmriHarList.IsEmriDurum.Operasyonda)}'  -- Operasyon Devam Ediyor
            						WHEN OSD.DepoBakiyesiDiger >= IO.BirimMiktar AND IO.OncekiOperasyonKalanMiktar < IO.OncekiOperasyonMiktar THEN '{CInt(userIsEmriHarList.IsEmriDurum.OperasyonaAlinabilir)}' -- Operasyona Alınabilir
            						WHEN OS.DepoBakiyesiOp<IO.BirimMiktar AND OSD.DepoBakiyesiDiger<IO.BirimMiktar AND IO.OncekiOperasyonKalanMiktar < IO.OncekiOperasyonMiktar THEN '{CInt(userIsEmriHarList.IsEmriDurum.MalzemeBekliyor)}'-- Malzeme Bekliyor 
            						ELSE '{CInt(userIsEmriHarList.IsEmriDurum.OncekiOperasyonlarda)}' END  

            				ELSE '{CInt(userIsEmriHarList.IsEmriDurum.OncekiOperasyonlarda)}'
            			END
                    FROM #IsEmri_ListeOperasyonlar IO
                    LEFT JOIN #IsEmri_StokUygunlukHammadde SB ON (SB.URTISHARID = IO.URTISHARID AND SB.OPERASYONDEPOKODU = IO.OPERASYONDEPOKODU)
            		LEFT JOIN #IsEmri_StokUygunlukHammaddeOperasyonDepo SUOD ON (SUOD.URTISHARID = IO.URTISHARID AND SUOD.OPERASYONDEPOKODU = IO.OPERASYONDEPOKODU)
            		LEFT JOIN #IsEmri_StokUygunlukAnaStok OS ON (OS.URTISHARID = IO.URTISHARID AND OS.OPERASYONDEPOKODU = IO.OPERASYONDEPOKODU)
            		LEFT JOIN #IsEmri_StokUygunlukAnaStokDiger OSD ON (OSD.URTISHARID = IO.URTISHARID   AND OSD.OPERASYONDEPOKODU = IO.OPERASYONDEPOKODU)        
            		LEFT JOIN {ObredexCommon.Islemler.SirketName}..TURTEMRFIS T2 WITH(NOLOCK) ON (IO.URTISHARURTEMRID = T2.URTEMRID)
                    LEFT JOIN {ObredexCommon.Islemler.SirketName}..TURTISFIS T3 WITH(NOLOCK) ON (IO.URTISHARFISID = T3.URTISID)
                    LEFT JOIN {ObredexCommon.Islemler.SirketName}..SATTALEP T4 WITH(NOLOCK) ON(IO.URTISHAROPRTAKIPNO=T4.TALTAKIPNO)
                        WHERE (
                    ('{CInt(AkFlag)}' = '1' AND 
                     T3.URTISTIPNO IN (SELECT URTGENFTNO FROM {ObredexCommon.Islemler.MasterName}..TURTGENFISTIP WITH(NOLOCK) WHERE URTGENFTTIP = '1') AND 
                     IO.URTISHARIPTALFLAG = 0 AND IO.URTISHARISEMRNO NOT IN (SELECT URTISHARISEMRNO FROM #IsEmri_TamamiTamamlananTFKodlari))
                    OR
                    ('{CInt(AkFlag)}' = '2' AND 
                    ((T3.URTISTIPNO IN (SELECT URTGENFTNO FROM {ObredexCommon.Islemler.MasterName}..TURTGENFISTIP WITH(NOLOCK) WHERE URTGENFTTIP = '2')) OR
                    (T3.URTISTIPNO IN (SELECT URTGENFTNO FROM {ObredexCommon.Islemler.MasterName}..TURTGENFISTIP WITH(NOLOCK) WHERE URTGENFTTIP = '1') AND IO.URTISHARIPTALFLAG = 1))))

                    ORDER BY
                    IO.URTISHARRECKOD,
                    IO.URTISHARUSTRECKOD,
                    IO.URTISHARSTKKOD,
                    IO.URTISHARISEMRNO,
                    CASE WHEN ISNULL(IO.URTISHARSIRANO,0)<=0 THEN 2147483647 ELSE IO.URTISHARSIRANO END,
                    IO.URTISHARID;

DROP TABLE #IsEmri_KalanMiktarlar;
DROP TABLE #IsEmri_TamamiTamamlananTFKodlari;
DROP TABLE #IsEmri_StokBakiyeler;
DROP TABLE #IsEmri_IsEmriOperasyonlar;
DROP TABLE #IsEmri_HammaddeMiktarlari;
DROP TABLE #IsEmri_StokUygunlukHammadde;
DROP TABLE #IsEmri_StokUygunlukHammaddeOperasyonDepo;
DROP TABLE #IsEmri_StokUygunlukAnaStok;
DROP TABLE #IsEmri_StokUygunlukAnaStokDiger;
DROP TABLE #IsEmri_ListeOperasyonlar;
DROP TABLE #IsEmri_YazdirmaLog;"

                ' In the final SELECT, DURUM is checked in order: URTISHARIPTALFLAG 1 gives -1,
                ' KalanMiktar at or below 0 gives 2, and a matching SATTALEP gives 6. A row with
                ' no previous operation gives 4 when every raw material has at least one
                ' BIRIMMIKTAR in the operation depot. It gives 1 when the operation-depot and
                ' URTISHARURTEMRID TURTEMRDEP balances together cover BIRIMMIKTAR times
                ' KalanMiktar for every material. It gives 5 when both checks fail and 0
                ' otherwise; an empty OPERASYONDEPOKODU leaves both checks NULL and so gives 0.
                Dim dt As New DataTable
                ' A row's previous operation is found with LAG within the same URTISHARRECKOD,
                ' URTISHARUSTRECKOD, URTISHARSTKKOD and URTISHARISEMRNO, ordered by sequence
                ' number with null or non-positive numbers sent last (2147483647 is
                ' Int32.MaxValue). Such a row gets a code other than 0 only while the previous
                ' operation's KalanMiktar is below its URTISHARMIKTAR. Example: the previous
                ' operation has 60 of 100 left and BirimMiktar is 2. Holding 5 of the row's own
                ' stock in the operation depot gives 4. Holding 0 there but 3 across the
                ' TURTEMRDEP depots gives 1. Holding less than 2 in both gives 5.
                Dim da As New SqlClient.SqlDataAdapter(cm)
                ' Raw-material needs pair each TURTEMRHAR child row with its parent: the parent
                ' URTEMRHAROGENO is the child's value with its last dot segment cut, so '1.2.3'
                ' looks up '1.2'. A child without a dot matches the row whose URTEMRHARSTKKOD
                ' equals its own URTEMRHARUSTKOD. BIRIMMIKTAR divides the children's
                ' URTEMRHARKARSILA plus URTEMRHARMIKTAR by the parents' same sum, so 20 against 10
                ' gives 2; it is NULL when the parents' sum is 0.
                da.Fill(dt)
                ' Assigning a new table replaces the previous rows, so each call fully refreshes
                ' the grid; the date and DURUM columns are then shaped by the view handlers below.
                Me.GridControl1.DataSource = dt
                ' Closed explicitly here even though leaving the Using block would dispose the
                ' connection anyway.
                If cn.State = ConnectionState.Open Then cn.Close()
            End Using
        Catch ex As Exception
            ' A failure while opening, running or reading the batch is passed to
            ' UrtIslemler.Msg.Hata, and the grid keeps its previous data because DataSource is
            ' assigned only after Fill succeeds.
            UrtIslemler.Msg.Hata(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Handles the three date columns: DBNull, Nothing and any date in year 1900 display as blank.
    ''' This also covers SONYAZTAR when no log row exists, because ISNULL(...,0) on a datetime
    ''' LOGTAR yields 1900-01-01. A value that CDate cannot convert throws, and the catch then
    ''' leaves the default display text.
    ''' </summary>
    Private Sub GridView1_CustomColumnDisplayText(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GridViewIsEmirleri.CustomColumnDisplayText
        Try
            If e.Column.FieldName = "URTISHARBASTAR" Then
                ' Any other year passes the value through, so it shows as the value's default
                ' string conversion.
                e.DisplayText = If(IsDBNull(e.Value) Or e.Value Is Nothing, "", If(CDate(e.Value).Year = 1900, "", e.Value))
            ElseIf e.Column.FieldName = "URTISHARBITTAR" Then
                e.DisplayText = If(IsDBNull(e.Value) Or e.Value Is Nothing, "", If(CDate(e.Value).Year = 1900, "", e.Value))
            ElseIf e.Column.FieldName = "SONYAZTAR" Then
                e.DisplayText = If(IsDBNull(e.Value) Or e.Value Is Nothing, "", If(CDate(e.Value).Year = 1900, "", e.Value))
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Only the DURUM cell of data rows is colored; negative row handles are skipped. The cell
    ''' holds the numeric text from the query, e.g. '5', which is compared with each IsEmriDurum
    ''' member to pick a background and foreground color. A value that matches no member keeps the
    ''' default appearance.
    ''' </summary>
    Private Sub GridViewIsEmirleri_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridViewIsEmirleri.RowCellStyle
        Try
            If e.Column.FieldName = "DURUM" And e.RowHandle >= 0 Then
                Dim aVal As String = GridViewIsEmirleri.GetRowCellValue(e.RowHandle, "DURUM").ToString
                If aVal = IsEmriDurum.OperasyonaAlinabilir Then
                    e.Appearance.BackColor = Color.Yellow
                    e.Appearance.ForeColor = Color.Black
                ElseIf aVal = IsEmriDurum.OperasyonTamamlandi Then
                    e.Appearance.BackColor = Color.Green
                    e.Appearance.ForeColor = Color.White
                ElseIf aVal = IsEmriDurum.OncekiOperasyonlarda Then
                    e.Appearance.BackColor = Color.Orange
                    e.Appearance.ForeColor = Color.Black
                ElseIf aVal = IsEmriDurum.Operasyonda Then
                    e.Appearance.BackColor = Color.Blue
                    e.Appearance.ForeColor = Color.Yellow
                ElseIf aVal = IsEmriDurum.OperasyonKismiTamamlandi Then
                    e.Appearance.BackColor = Color.LightGreen
                    e.Appearance.ForeColor = Color.Black
                ElseIf aVal = IsEmriDurum.MalzemeBekliyor Then
                    e.Appearance.BackColor = Color.LightPink
                    e.Appearance.ForeColor = Color.Black
                ElseIf aVal = IsEmriDurum.SatinAlmaTalebiOlusturuldu Then
                    e.Appearance.BackColor = Color.Purple
                    e.Appearance.ForeColor = Color.White
                ElseIf aVal = IsEmriDurum.OperasyonIptalEdildi Then
                    e.Appearance.BackColor = Color.Red
                    e.Appearance.ForeColor = Color.White
                End If
            End If
        Catch ex As Exception
            UrtIslemler.Msg.Hata(ex)
        End Try

    End Sub
    Private Sub GridViewIsEmirleri_SelectionChanged(sender As Object, e As DevExpress.Data.SelectionChangedEventArgs) Handles GridViewIsEmirleri.SelectionChanged
        Try
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Lets the host react to focus moves in GridViewIsEmirleri: sender is the grid view, and e is
    ''' the grid's FocusedRowObjectChangedEventArgs passed as EventArgs.
    ''' </summary>
    Public Event FocusedRowObjectChanged(sender As Object, e As EventArgs)


    Private Sub GridViewIsEmirleri_FocusedRowObjectChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowObjectChangedEventArgs) Handles GridViewIsEmirleri.FocusedRowObjectChanged
        RaiseEvent FocusedRowObjectChanged(sender, e)
    End Sub
End Class
