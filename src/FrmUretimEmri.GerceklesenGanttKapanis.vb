' Post-processes dtGerceklesenGantt, a table that mixes NODE rows and OPERASYON rows. NODE rows
' link to each other through GANTTID and NODEPARENTID, and each operation points to its node
' through USTID. One pass finds nodes whose last planned operation is finished and closes the
' still-open operations and purchase nodes beneath them with that operation's actual end date.
' Another pass marks rows that are past their plan end as delayed as of now. A third builds the
' node tree and starts a per-node date calculation from each root. The remaining helpers read
' dates safely, count weekday minutes and format minute values as text.
Imports ObredexCommon
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Math
Imports ObredexComponents.GridKolonBirlestirme
Imports ObredexSatinAlmaForms
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.Utils.DragDrop
Imports DevExpress.XtraPivotGrid
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.TextBox
Imports ObredexComponents
Imports DevExpress.XtraGantt.Services
Imports System.Data.Common
Imports DevExpress.XtraGantt
Imports System.Security.Permissions
Imports ObredexStokForms
Imports ObredexSatinAlmaForms.frmSatinAlma
Imports DevExpress.CodeParser
Imports ObredexPreview
Imports DevExpress.XtraReports.UI
Imports ObredexForms
Imports ObredexOrderForms.ISG
Imports DevExpress.CodeParser.CodeStyle.Formatting.Rules
Imports DevExpress.XtraEditors.Mask.Design
Imports System.Reflection.MethodBase

Partial Public Class FrmUretimEmri
    Inherits XtraForm

    ''' <summary>
    ''' Builds three indexes in a single pass: node rows by GANTTID, child ids per parent, and
    ''' operation rows per USTID. For each node whose chosen last operation is complete, every open
    ''' operation of that node and its descendants, and every open purchase node among the
    ''' descendants, takes its actual dates from that completed operation.
    ''' </summary>
    Private Sub GerceklesenGanttUstOperasyonKapanislariniUygula()
        Dim nodeSatirlari As New Dictionary(Of Integer, DataRow)
        Dim altNodelar As New Dictionary(Of Integer, List(Of Integer))
        Dim operasyonlarByUstNode As New Dictionary(Of Integer, List(Of DataRow))

        For Each satir As DataRow In dtGerceklesenGantt.Rows
            If satir("SATIRTIPI").ToString() = "NODE" Then
                Dim nodeId As Integer = Convert.ToInt32(satir("GANTTID"))
                Dim parentNodeId As Integer = Convert.ToInt32(satir("NODEPARENTID"))
                nodeSatirlari(nodeId) = satir

                ' A negative parent id or a self-parent marks a root. Unlike
                ' GerceklesenGanttTarihleriniYansit, the parent does not need to exist as a row to
                ' be registered here.
                If parentNodeId >= 0 AndAlso parentNodeId <> nodeId Then
                    If Not altNodelar.ContainsKey(parentNodeId) Then altNodelar.Add(parentNodeId, New List(Of Integer))
                    altNodelar(parentNodeId).Add(nodeId)
                End If
            ElseIf satir("SATIRTIPI").ToString() = "OPERASYON" Then
                Dim ustId As Integer = Convert.ToInt32(satir("USTID"))
                If Not operasyonlarByUstNode.ContainsKey(ustId) Then operasyonlarByUstNode.Add(ustId, New List(Of DataRow))
                operasyonlarByUstNode(ustId).Add(satir)
            End If
        Next

        ' GerceklesenGanttOperasyonSatiriKarsilastir fixes the order of each list.
        ' GerceklesenGanttSonTamamlanmisOperasyonuGetir relies on that order when it takes the
        ' last element.
        For Each islem In operasyonlarByUstNode
            islem.Value.Sort(AddressOf GerceklesenGanttOperasyonSatiriKarsilastir)
        Next

        Dim tamamlanmaNodeDurumlari As New Dictionary(Of Integer, DataRow)

        ' Only ids that own at least one operation can become completion sources, and only if the
        ' chosen operation is itself complete.
        For Each nodeOperasyonlari In operasyonlarByUstNode
            Dim sonOperasyon As DataRow = GerceklesenGanttSonTamamlanmisOperasyonuGetir(nodeOperasyonlari.Value)

            If sonOperasyon IsNot Nothing Then
                tamamlanmaNodeDurumlari(nodeOperasyonlari.Key) = sonOperasyon
            End If
        Next

        ' Deepest nodes come first. For example, node 5 at depth 2 runs before its ancestor node 1
        ' at depth 0. Operations under node 5 therefore take node 5's own end date. When node 1
        ' runs later, those rows already carry UST_OPERASYON_* codes and an end date, so they
        ' count as complete and are not overwritten.
        Dim tamamlanmaNodeIdleri As List(Of Integer) = tamamlanmaNodeDurumlari.Keys.
            OrderByDescending(Function(nodeId) GerceklesenGanttNodeDerinligi(nodeId, nodeSatirlari)).
            ToList()

        For Each tamamlananNodeId As Integer In tamamlanmaNodeIdleri
            Dim ustOperasyonSatiri As DataRow = tamamlanmaNodeDurumlari(tamamlananNodeId)
            Dim devirAdaylari As List(Of Integer) = GerceklesenGanttAltNodeIdleriniGetir(tamamlananNodeId, altNodelar)
            ' The completing node is put first so its own remaining open operations are closed
            ' before its descendants, which follow in breadth-first order.
            devirAdaylari.Insert(0, tamamlananNodeId)

            For Each hedefNodeId As Integer In devirAdaylari
                If operasyonlarByUstNode.ContainsKey(hedefNodeId) Then
                    For Each operasyonSatiri As DataRow In operasyonlarByUstNode(hedefNodeId)
                        If GerceklesenGanttOperasyonAcikMi(operasyonSatiri) Then
                            GerceklesenGanttKapanisiUstOperasyondanDevral(operasyonSatiri, ustOperasyonSatiri)
                        End If
                    Next
                End If

                ' Purchase nodes are only taken from the descendants, never from the completing
                ' node itself.
                If hedefNodeId <> tamamlananNodeId AndAlso nodeSatirlari.ContainsKey(hedefNodeId) Then
                    Dim nodeSatiri As DataRow = nodeSatirlari(hedefNodeId)

                    If GerceklesenGanttAcikTeminNodeMu(nodeSatiri) Then
                        GerceklesenGanttKapanisiUstOperasyondanDevral(nodeSatiri, ustOperasyonSatiri)
                    End If
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Picks the last operation that has a PLANBITTAR and whose ORJINALDURUM is not PLAN_DISI. If
    ''' none qualifies, it falls back to the last operation overall. Example: A (planned, done), B
    ''' (planned, open), C (PLAN_DISI, done) gives B. B is open, so the result is Nothing, even
    ''' though A and C are finished.
    ''' </summary>
    Private Function GerceklesenGanttSonTamamlanmisOperasyonuGetir(operasyonlar As List(Of DataRow)) As DataRow
        If operasyonlar Is Nothing OrElse operasyonlar.Count = 0 Then Return Nothing

        Dim planliOperasyonlar As List(Of DataRow) = operasyonlar.
            Where(Function(row) Not Convert.IsDBNull(row("PLANBITTAR")) AndAlso
                  Not String.Equals(row("ORJINALDURUM").ToString(), "PLAN_DISI", StringComparison.OrdinalIgnoreCase)).
            ToList()

        Dim hedefOperasyon As DataRow = If(planliOperasyonlar.Count > 0,
                                           planliOperasyonlar(planliOperasyonlar.Count - 1),
                                           operasyonlar(operasyonlar.Count - 1))

        If Not GerceklesenGanttOperasyonTamamlandiMi(hedefOperasyon) Then Return Nothing

        Return hedefOperasyon
    End Function

    ''' <summary>
    ''' A row counts as complete only with both a valid actual end and one of the five closed status
    ''' codes. A row that has GERCEKBITTAR but a status such as DEVAM_EDIYOR still counts as open.
    ''' </summary>
    Private Function GerceklesenGanttOperasyonTamamlandiMi(row As DataRow) As Boolean
        If row Is Nothing Then Return False

        Dim gercekBitiste As DateTime? = GerceklesenGanttTarihGetir(row, "GERCEKBITTAR")
        If Not gercekBitiste.HasValue Then Return False

        Dim durumKodu As String = row("DURUMKOD").ToString()
        Return durumKodu = "GECIKTI" OrElse
               durumKodu = "ZAMANINDA" OrElse
               durumKodu = "PLAN_DISI" OrElse
               durumKodu = "UST_OPERASYON_GECIKTI" OrElse
               durumKodu = "UST_OPERASYON_ZAMANINDA"
    End Function

    ''' <summary>
    ''' Open means an OPERASYON row that is not in the warehouse-consumption state and is not
    ''' complete by the rule above.
    ''' </summary>
    Private Function GerceklesenGanttOperasyonAcikMi(row As DataRow) As Boolean
        If row Is Nothing OrElse row("SATIRTIPI").ToString() <> "OPERASYON" Then Return False
        If GerceklesenGanttDepodanTuketimDurumuMu(row) Then Return False

        Return Not GerceklesenGanttOperasyonTamamlandiMi(row)
    End Function

    ''' <summary>
    ''' An open purchase node is a NODE row whose ORJINALDURUM is SATINALMA and that is not in the
    ''' warehouse-consumption state. Its status must not already be one of the parent-closed codes
    ''' or TEMIN_ZAMANINDA / TEMIN_GECIKTI.
    ''' </summary>
    Private Function GerceklesenGanttAcikTeminNodeMu(row As DataRow) As Boolean
        If row Is Nothing OrElse row("SATIRTIPI").ToString() <> "NODE" Then Return False
        If Not String.Equals(row("ORJINALDURUM").ToString(), "SATINALMA", StringComparison.OrdinalIgnoreCase) Then Return False
        If GerceklesenGanttDepodanTuketimDurumuMu(row) Then Return False

        Dim durumKodu As String = row("DURUMKOD").ToString()
        Dim ustOperasyonTamamlandimi As Boolean = durumKodu = "UST_OPERASYON_GECIKTI" OrElse
                                                  durumKodu = "UST_OPERASYON_ZAMANINDA"

        Return Not ustOperasyonTamamlandimi _
            AndAlso Not (durumKodu = "TEMIN_ZAMANINDA" OrElse durumKodu = "TEMIN_GECIKTI")
    End Function

    ''' <summary>
    ''' Counts parent hops up to a root. Example: chain 7 → 3 → 1, where node 1 has parent -1, gives
    ''' 2. The walk stops at a negative parent, a self-parent, a parent that is not in the table, or
    ''' a revisited id, so a cycle in the parent links ends instead of looping forever.
    ''' </summary>
    Private Function GerceklesenGanttNodeDerinligi(nodeId As Integer, nodeSatirlari As Dictionary(Of Integer, DataRow)) As Integer
        Dim derinlik As Integer = 0
        Dim aktifNodeId As Integer = nodeId
        Dim ziyaretEdilenNodeler As New HashSet(Of Integer)

        ' HashSet.Add returns False for an id already seen, which ends the walk.
        While nodeSatirlari.ContainsKey(aktifNodeId) AndAlso ziyaretEdilenNodeler.Add(aktifNodeId)
            Dim parentNodeId As Integer = Convert.ToInt32(nodeSatirlari(aktifNodeId)("NODEPARENTID"))
            If parentNodeId < 0 OrElse parentNodeId = aktifNodeId OrElse Not nodeSatirlari.ContainsKey(parentNodeId) Then Exit While

            derinlik += 1
            aktifNodeId = parentNodeId
        End While

        Return derinlik
    End Function

    ''' <summary>
    ''' Breadth-first collection of every descendant id, not including the start node. Example: 1 →
    ''' {2, 3} and 2 → {4} gives [2, 3, 4]. The visited set drops duplicate child entries and
    ''' prevents endless loops on cycles.
    ''' </summary>
    Private Function GerceklesenGanttAltNodeIdleriniGetir(nodeId As Integer, altNodelar As Dictionary(Of Integer, List(Of Integer))) As List(Of Integer)
        Dim toplananIdler As New List(Of Integer)
        Dim sira As New Queue(Of Integer)
        Dim ziyaretEdilenNodeler As New HashSet(Of Integer) From {nodeId}
        sira.Enqueue(nodeId)

        While sira.Count > 0
            Dim aktifNodeId As Integer = sira.Dequeue()
            If Not altNodelar.ContainsKey(aktifNodeId) Then Continue While

            For Each altNodeId As Integer In altNodelar(aktifNodeId)
                If Not ziyaretEdilenNodeler.Add(altNodeId) Then Continue For
                toplananIdler.Add(altNodeId)
                sira.Enqueue(altNodeId)
            Next
        End While

        Return toplananIdler
    End Function

    ''' <summary>
    ''' Closes an open row with the completing operation's actual end and recomputes its start,
    ''' delay, status, reason and duration. If the source has no valid GERCEKBITTAR, the row is left
    ''' untouched.
    ''' </summary>
    Private Sub GerceklesenGanttKapanisiUstOperasyondanDevral(row As DataRow, ustOperasyon As DataRow)
        Dim ustGercekBitis As DateTime? = GerceklesenGanttTarihGetir(ustOperasyon, "GERCEKBITTAR")
        If Not ustGercekBitis.HasValue Then Return

        Dim ustGercekBaslangic As DateTime? = GerceklesenGanttTarihGetir(ustOperasyon, "GERCEKBASTAR")
        ' A missing start, or one that is not before the end, is replaced by one minute before the
        ' end. This keeps the fallback start strictly earlier than the end.
        If Not ustGercekBaslangic.HasValue OrElse ustGercekBaslangic.Value >= ustGercekBitis.Value Then
            ustGercekBaslangic = ustGercekBitis.Value.AddMinutes(-1)
        End If

        Dim mevcutGercekBaslangic As DateTime? = GerceklesenGanttTarihGetir(row, "GERCEKBASTAR")
        ' Keeps the row's own start if it began before the source finished. Otherwise it uses the
        ' source start. Example: source ends at 12:00. An own start of 10:00 stays 10:00, while an
        ' own start of 13:00 is replaced by the source start.
        Dim yeniGercekBaslangic As DateTime = If(mevcutGercekBaslangic.HasValue AndAlso mevcutGercekBaslangic.Value < ustGercekBitis.Value,
                                                 mevcutGercekBaslangic.Value,
                                                 ustGercekBaslangic.Value)
        Dim yeniGercekBitis As DateTime = ustGercekBitis.Value

        row("GERCEKBASTAR") = yeniGercekBaslangic
        row("GERCEKBITTAR") = yeniGercekBitis
        row("BASTAR") = yeniGercekBaslangic
        ' BITTAR passes through GerceklesenGanttGecerliBitis, so the displayed bar is always at
        ' least one minute long.
        row("BITTAR") = GerceklesenGanttGecerliBitis(yeniGercekBaslangic, yeniGercekBitis)

        Dim gecikmeDakika As Double = 0
        ' The delay is measured in calendar minutes against PLANBITTAR. Without a plan date it
        ' stays 0, and the row falls into the on-time branch.
        If Not Convert.IsDBNull(row("PLANBITTAR")) Then
            gecikmeDakika = (yeniGercekBitis - Convert.ToDateTime(row("PLANBITTAR"))).TotalMinutes
        End If

        row("GECIKMEDAKIKA") = gecikmeDakika
        row("SAPMA") = GerceklesenGanttSapmaMetni(gecikmeDakika)

        ' Anything within ±0.5 minutes counts as on time. The early and on-time cases share the
        ' code UST_OPERASYON_ZAMANINDA and differ only in the DURUM text.
        If gecikmeDakika > 0.5 Then
            row("DURUM") = "Üst operasyonla tamamlandı / Gecikti"
            row("DURUMKOD") = "UST_OPERASYON_GECIKTI"
        ElseIf gecikmeDakika < -0.5 Then
            row("DURUM") = "Üst operasyonla tamamlandı / Erken"
            row("DURUMKOD") = "UST_OPERASYON_ZAMANINDA"
        Else
            row("DURUM") = "Üst operasyonla tamamlandı"
            row("DURUMKOD") = "UST_OPERASYON_ZAMANINDA"
        End If

        Dim ustOperasyonAdi As String = ustOperasyon("GOREVADI").ToString().Trim()
        Dim ustOperasyonTakipNo As String = ustOperasyon("OPRTAKIPNO").ToString().Trim()
        ' The tracking number is added in parentheses only when it is non-empty.
        Dim ustOperasyonEtiket As String = If(ustOperasyonTakipNo = "", "", " (" & ustOperasyonTakipNo & ")")

        ' Any existing NEDEN text is replaced, not appended to.
        row("NEDEN") = "Ayrı kapanış kaydı bulunamadı. Üst operasyon " & ustOperasyonAdi & ustOperasyonEtiket &
                      " " & yeniGercekBitis.ToString("dd.MM.yyyy HH:mm") &
                      " tarihinde kapandığı için bitiş bu tarihten devralındı."

        ' The duration is shown through GerceklesenGanttDakikaMetni. For example, 90 minutes
        ' becomes "01:30".
        Dim gercekSureDakika As Double = Math.Max(0, (yeniGercekBitis - yeniGercekBaslangic).TotalMinutes)
        row("GERCEKSUREDAKIKA") = gercekSureDakika
        row("GERCEKSURE") = GerceklesenGanttDakikaMetni(gercekSureDakika)
    End Sub

    ''' <summary>
    ''' Chooses a node for an unplanned operation. Among the mapped operations whose component key
    ''' (STKKOD, USTSTKKOD) matches, it takes the node of the one whose id is numerically closest.
    ''' Example: oprId 105, with 100 → node 8 and 108 → node 9, gives differences 5 and 3, so node
    ''' 9. On a tie, the first one seen wins because the comparison is strict. The fallback is the
    ''' first node listed for the key, and then -1.
    ''' </summary>
    Private Function GerceklesenGanttPlanDisiNodeBul(oprId As Integer, bilesenAnahtari As String,
                                                     operasyonlarById As Dictionary(Of Integer, DataRow),
                                                     operasyonNodeEslesmeleri As Dictionary(Of Integer, Integer),
                                                     bilesenNodelari As Dictionary(Of String, List(Of Integer))) As Integer
        Dim enYakinNodeId As Integer = -1
        Dim enYakinFark As Long = Long.MaxValue

        For Each esleme In operasyonNodeEslesmeleri
            If Not operasyonlarById.ContainsKey(esleme.Key) Then Continue For

            Dim planliOperasyon As DataRow = operasyonlarById(esleme.Key)
            Dim planliOperasyonBilesenAnahtari As String = GerceklesenGanttBilesenAnahtari(
                planliOperasyon("STKKOD"), planliOperasyon("USTSTKKOD"))

            If planliOperasyonBilesenAnahtari <> bilesenAnahtari Then Continue For

            ' The subtraction is done in Long, so extreme Integer ids cannot overflow.
            Dim fark As Long = Math.Abs(CLng(oprId) - CLng(esleme.Key))
            If fark < enYakinFark Then
                enYakinFark = fark
                enYakinNodeId = esleme.Value
            End If
        Next

        If enYakinNodeId >= 0 Then Return enYakinNodeId
        If bilesenNodelari.ContainsKey(bilesenAnahtari) AndAlso bilesenNodelari(bilesenAnahtari).Count > 0 Then
            Return bilesenNodelari(bilesenAnahtari)(0)
        End If

        Return -1
    End Function

    ''' <summary>
    ''' Runs a DataTable.Select filter and returns the first matching node row, or Nothing if there
    ''' is none. The id is written with invariant culture so the filter text stays culture-neutral.
    ''' </summary>
    Private Function GerceklesenGanttNodeSatiriGetir(nodeId As Integer) As DataRow
        Dim bulunanSatirlar As DataRow() = dtGerceklesenGantt.Select("SATIRTIPI='NODE' AND GANTTID=" & nodeId.ToString(Globalization.CultureInfo.InvariantCulture))
        If bulunanSatirlar.Length > 0 Then Return bulunanSatirlar(0)
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns Nothing for a null row, a missing column, DBNull, text that does not parse as a
    ''' date, or any date on or before 2 Jan 1900. This means placeholder minimum dates behave like
    ''' an absent date. Parsing goes through ToString and the current culture.
    ''' </summary>
    Private Function GerceklesenGanttTarihGetir(row As DataRow, kolon As String) As DateTime?
        If row Is Nothing OrElse Not row.Table.Columns.Contains(kolon) OrElse Convert.IsDBNull(row(kolon)) Then Return Nothing

        Dim tarihDeger As DateTime
        If DateTime.TryParse(row(kolon).ToString(), tarihDeger) AndAlso tarihDeger > New DateTime(1900, 1, 2) Then
            Return tarihDeger
        End If

        Return Nothing
    End Function

    ''' <summary>
    ''' Returns 0 for a null row, a missing column, DBNull, or text that does not parse, because
    ''' TryParse leaves the result at 0 on failure.
    ''' </summary>
    Private Function GerceklesenGanttDecimalGetir(row As DataRow, kolon As String) As Decimal
        If row Is Nothing OrElse Not row.Table.Columns.Contains(kolon) OrElse Convert.IsDBNull(row(kolon)) Then Return 0

        Dim sonuc As Decimal
        Decimal.TryParse(row(kolon).ToString(), sonuc)
        Return sonuc
    End Function

    ''' <summary>
    ''' Guarantees an end strictly after the start. An equal or earlier end becomes start + 1
    ''' minute.
    ''' </summary>
    Private Function GerceklesenGanttGecerliBitis(baslangic As DateTime, bitis As DateTime) As DateTime
        If bitis <= baslangic Then Return baslangic.AddMinutes(1)
        Return bitis
    End Function

    ''' <summary>
    ''' Counts the minutes between two moments while skipping Saturdays and Sundays. It walks the
    ''' span in pieces cut at midnight, and reversed arguments give a negative result. Example:
    ''' Friday 22:00 to Monday 02:00 gives 120 minutes on Friday plus 120 on Monday, for 240 in
    ''' total.
    ''' </summary>
    Private Function GerceklesenGanttSatinalmaDakikasi(baslangic As DateTime, bitis As DateTime) As Double
        If bitis = baslangic Then Return 0
        If bitis < baslangic Then Return -GerceklesenGanttSatinalmaDakikasi(bitis, baslangic)

        Dim toplamDakika As Double = 0
        Dim imlecTarihi As DateTime = baslangic

        While imlecTarihi < bitis
            Dim gunBitisi As DateTime = imlecTarihi.Date.AddDays(1)
            Dim parcaBitisi As DateTime = If(gunBitisi < bitis, gunBitisi, bitis)

            If imlecTarihi.DayOfWeek <> DayOfWeek.Saturday AndAlso imlecTarihi.DayOfWeek <> DayOfWeek.Sunday Then
                toplamDakika += (parcaBitisi - imlecTarihi).TotalMinutes
            End If

            imlecTarihi = parcaBitisi
        End While

        Return toplamDakika
    End Function

    ''' <summary>
    ''' Positive when the actual delivery is later than planned, counted in weekday minutes only.
    ''' </summary>
    Private Function GerceklesenGanttSatinalmaTeslimSapmasiDakika(planBitis As DateTime, gercekBitis As DateTime) As Double
        Return GerceklesenGanttSatinalmaDakikasi(planBitis, gercekBitis)
    End Function

    ''' <summary>
    ''' The sign is dropped and the value is rounded away from zero, then split into days, hours and
    ''' minutes. Example: 1530.5 rounds to 1531, which is 1 day with 91 minutes left over, giving
    ''' "1g 01:31". Values under a day show only "HH:mm".
    ''' </summary>
    Private Function GerceklesenGanttDakikaMetni(dakika As Double) As String
        Dim toplamDakika As Long = CLng(Math.Round(Math.Abs(dakika), MidpointRounding.AwayFromZero))
        Dim gunSayisi As Long = toplamDakika \ 1440
        Dim saat As Long = (toplamDakika Mod 1440) \ 60
        Dim dakikaDegeri As Long = toplamDakika Mod 60

        If gunSayisi > 0 Then
            Return gunSayisi & "g " & saat.ToString("00") & ":" & dakikaDegeri.ToString("00")
        End If

        Return saat.ToString("00") & ":" & dakikaDegeri.ToString("00")
    End Function

    ''' <summary>
    ''' Uses the same ±0.5 minute band as the status logic. The direction is expressed by the word
    ''' "gecikme" or "erken", since the number itself is unsigned.
    ''' </summary>
    Private Function GerceklesenGanttSapmaMetni(gecikmeDakika As Double) As String
        If gecikmeDakika > 0.5 Then Return GerceklesenGanttDakikaMetni(gecikmeDakika) & " gecikme"
        If gecikmeDakika < -0.5 Then Return GerceklesenGanttDakikaMetni(gecikmeDakika) & " erken"
        Return "Zamanında"
    End Function

    ''' <summary>
    ''' Marks rows whose plan end has passed, measured against the current time. Operations change
    ''' status only from BASLAMADI, DEVAM_EDIYOR or KISMI_KAPANDI. Purchase nodes change only from
    ''' PLAN, OZET_PLAN, TEMIN_DEVAM or KISMI_TEMIN. Rows already closed, including those set to
    ''' UST_OPERASYON_* by the closure pass, keep their status.
    ''' </summary>
    Private Sub GerceklesenGanttAcikGecikmeleriniIsaretle()
        Dim simdikiTarih As DateTime = DateTime.Now

        For Each satir As DataRow In dtGerceklesenGantt.Rows
            If Convert.IsDBNull(satir("PLANBITTAR")) Then Continue For

            Dim planBitis As DateTime = Convert.ToDateTime(satir("PLANBITTAR"))
            ' Placeholder plan dates on or before 2 Jan 1900 are skipped, as are plan ends still
            ' in the future.
            If planBitis <= New DateTime(1900, 1, 2) OrElse simdikiTarih <= planBitis Then Continue For

            Dim satirTipi As String = satir("SATIRTIPI").ToString()
            Dim durumKodu As String = satir("DURUMKOD").ToString()
            Dim satinAlmaNodeMi As Boolean = satirTipi = "NODE" AndAlso String.Equals(satir("ORJINALDURUM").ToString(), "SATINALMA", StringComparison.OrdinalIgnoreCase)
            ' Purchase nodes count weekday minutes only. Example: plan end Friday 23:00 and now
            ' Monday 01:00 gives 60 + 60 = 120 minutes. For any other row the calendar difference
            ' would be 1560.
            Dim gecikmeDakika As Double = If(satinAlmaNodeMi,
                                             GerceklesenGanttSatinalmaDakikasi(planBitis, simdikiTarih),
                                             (simdikiTarih - planBitis).TotalMinutes)

            ' A purchase node that is overdue only across a weekend ends up at 0 and is skipped.
            ' Example: plan Saturday 10:00, now Sunday 18:00.
            If gecikmeDakika <= 0.5 Then Continue For

            If satirTipi = "OPERASYON" Then
                Dim yeniDurum As String = ""
                Dim yeniDurumKodu As String = ""
                Dim yeniNeden As String = ""

                Select Case durumKodu
                    Case "BASLAMADI"
                        yeniDurum = "Gecikti / Başlamadı"
                        yeniDurumKodu = "GECIKTI_BASLAMADI"
                        yeniNeden = "Teorik bitiş tarihi geçti; operasyon henüz başlamadı."
                    Case "DEVAM_EDIYOR"
                        yeniDurum = "Gecikti / Devam"
                        yeniDurumKodu = "GECIKTI_DEVAM"
                        yeniNeden = "Operasyon tamamlanmadı ve teorik bitiş tarihi geçti."
                    Case "KISMI_KAPANDI"
                        yeniDurum = "Gecikti / Kısmi"
                        yeniDurumKodu = "GECIKTI_KISMI"
                        yeniNeden = "Operasyon kısmen kapandı; kalan miktarın teorik bitiş tarihi geçti."
                End Select

                If yeniDurumKodu <> "" Then
                    ' BITTAR is stretched to now, so the bar reaches the present. BASTAR is
                    ' expected to hold a date at this point.
                    Dim gercekBaslangic As DateTime = Convert.ToDateTime(satir("BASTAR"))
                    satir("BITTAR") = GerceklesenGanttGecerliBitis(gercekBaslangic, simdikiTarih)
                    satir("DURUM") = yeniDurum
                    satir("DURUMKOD") = yeniDurumKodu
                    satir("GECIKMEDAKIKA") = gecikmeDakika
                    satir("SAPMA") = GerceklesenGanttSapmaMetni(gecikmeDakika)
                    ' An existing NEDEN is kept, and the default reason only fills an empty one.
                    If satir("NEDEN").ToString().Trim() = "" Then satir("NEDEN") = yeniNeden
                End If

                ' Operation rows never reach the purchase-node branch below.
                Continue For
            End If

            If satinAlmaNodeMi AndAlso
               (durumKodu = "PLAN" OrElse durumKodu = "OZET_PLAN" OrElse durumKodu = "TEMIN_DEVAM" OrElse durumKodu = "KISMI_TEMIN") Then
                Dim gercekBaslangic As DateTime = Convert.ToDateTime(satir("BASTAR"))
                satir("BITTAR") = GerceklesenGanttGecerliBitis(gercekBaslangic, simdikiTarih)
                satir("DURUM") = "Gecikti / Temin"
                satir("DURUMKOD") = "GECIKTI_TEMIN"
                satir("GECIKMEDAKIKA") = gecikmeDakika
                satir("SAPMA") = GerceklesenGanttSapmaMetni(gecikmeDakika)

                ' The fixed sentence is added only once. The case-insensitive search stops it from
                ' being appended again on a repeat run.
                Dim neden As String = satir("NEDEN").ToString().Trim()
                If neden = "" Then
                    satir("NEDEN") = "Teorik temin tarihi geçti; teslim miktarı henüz tamamlanmadı."
                ElseIf neden.IndexOf("Teorik temin tarihi geçti; teslim miktarı henüz tamamlanmadı.", StringComparison.OrdinalIgnoreCase) < 0 Then
                    satir("NEDEN") = neden & " Teorik temin tarihi geçti; teslim miktarı henüz tamamlanmadı."
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds the node and operation indexes, then runs GerceklesenGanttNodeTarihleriniHesapla
    ''' starting from each root. All calls share ziyaretEdilen and sonuclar.
    ''' </summary>
    Private Sub GerceklesenGanttTarihleriniYansit()
        Dim nodeSatirlari As New Dictionary(Of Integer, DataRow)
        Dim altNodelar As New Dictionary(Of Integer, List(Of Integer))
        Dim operasyonlarByUstNode As New Dictionary(Of Integer, List(Of DataRow))

        For Each satir As DataRow In dtGerceklesenGantt.Rows
            If satir("SATIRTIPI").ToString() = "NODE" Then
                Dim nodeId As Integer = Convert.ToInt32(satir("GANTTID"))
                nodeSatirlari(nodeId) = satir
            ElseIf satir("SATIRTIPI").ToString() = "OPERASYON" Then
                Dim ustId As Integer = Convert.ToInt32(satir("USTID"))
                If Not operasyonlarByUstNode.ContainsKey(ustId) Then operasyonlarByUstNode.Add(ustId, New List(Of DataRow))
                operasyonlarByUstNode(ustId).Add(satir)
            End If
        Next

        For Each nodeSatiri In nodeSatirlari
            Dim nodeId As Integer = nodeSatiri.Key
            Dim parentNodeId As Integer = Convert.ToInt32(nodeSatiri.Value("NODEPARENTID"))

            ' A child link is recorded only when the parent row exists. A node whose parent is
            ' missing is therefore treated as a root in the loop below.
            If parentNodeId >= 0 AndAlso parentNodeId <> nodeId AndAlso nodeSatirlari.ContainsKey(parentNodeId) Then
                If Not altNodelar.ContainsKey(parentNodeId) Then altNodelar.Add(parentNodeId, New List(Of Integer))
                altNodelar(parentNodeId).Add(nodeId)
            End If
        Next

        For Each islem In operasyonlarByUstNode
            islem.Value.Sort(AddressOf GerceklesenGanttOperasyonSatiriKarsilastir)
        Next

        Dim sonuclar As New Dictionary(Of Integer, GerceklesenGanttNodeSonucu)
        Dim ziyaretEdilen As New HashSet(Of Integer)

        ' Roots are visited in ascending id order: nodes with a negative parent or a parent that
        ' does not exist. A self-parented node fails this test, because its parent is itself, so
        ' it is skipped here.
        For Each nodeSatiri In nodeSatirlari.OrderBy(Function(x) x.Key)
            Dim parentNodeId As Integer = Convert.ToInt32(nodeSatiri.Value("NODEPARENTID"))
            If parentNodeId >= 0 AndAlso nodeSatirlari.ContainsKey(parentNodeId) Then Continue For

            GerceklesenGanttNodeTarihleriniHesapla(nodeSatiri.Key, nodeSatirlari, altNodelar, operasyonlarByUstNode, ziyaretEdilen, sonuclar)
        Next

        ' A second pass catches any node that has no entry in sonuclar after the root pass, such
        ' as a self-parented node or nodes caught in a parent cycle.
        For Each nodeId As Integer In nodeSatirlari.Keys
            If Not sonuclar.ContainsKey(nodeId) Then
                GerceklesenGanttNodeTarihleriniHesapla(nodeId, nodeSatirlari, altNodelar, operasyonlarByUstNode, ziyaretEdilen, sonuclar)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Widens the range held in sonuc by keeping the earliest start and the latest end, while
    ''' Nothing inputs leave the fields unchanged. Example: 09:00–11:00 merged with 08:30–10:00
    ''' gives 08:30–11:00.
    ''' </summary>
    Private Sub GerceklesenGanttGercekTarihAraliginiBirlestir(sonuc As GerceklesenGanttNodeSonucu, gercekBaslangic As DateTime?, gercekBitis As DateTime?)
        If gercekBaslangic.HasValue AndAlso (Not sonuc.GercekBaslangic.HasValue OrElse gercekBaslangic.Value < sonuc.GercekBaslangic.Value) Then
            sonuc.GercekBaslangic = gercekBaslangic.Value
        End If

        If gercekBitis.HasValue AndAlso (Not sonuc.GercekBitis.HasValue OrElse gercekBitis.Value > sonuc.GercekBitis.Value) Then
            sonuc.GercekBitis = gercekBitis.Value
        End If
    End Sub

End Class
