' Writes actual production and purchasing data into the realized-Gantt table held in the form
' field dtGerceklesenGantt. Purchase rows are matched to purchase NODE rows by normalized stock
' code, and actual operations are matched to OPERASYON rows by stock code, parent stock code and
' operation name. Operations left without a match are appended as new "Plan dışı" rows under a
' component node. Stoppage minutes and reason texts are first gathered per OPRID by
' GerceklesenGanttDurusNedenleriniHazirla and then passed to both operation passes. The matching
' pass must run before the unplanned pass, because it fills the kullanilanOperasyonlar set and the
' operasyonNodeEslesmeleri map that the unplanned pass reads; rows already marked with a
' depot-consumption DURUMKOD are skipped by every pass.
Imports DevExpress.XtraEditors

Partial Public Class FrmUretimEmri
    Inherits XtraForm



    ''' <summary>
    ''' When gorevAdiniGuncelle is set, removes at most one known suffix (the first match in array
    ''' order) and appends the parent-depot suffix, so a repeated call does not stack suffixes. For
    ''' example, "Gövde (Miktar: 0)" becomes "Gövde (Üst kod depodan tüketilecek)", and calling
    ''' again leaves it unchanged.
    ''' </summary>
    Private Sub GerceklesenGanttUstKodDepodanTuketimSatiriniIsaretle(row As DataRow, gorevAdiniGuncelle As Boolean)
        If gorevAdiniGuncelle Then
            Dim gorevAdi = row("GOREVADI").ToString()
            Dim takilar() As String = {" (Miktar: 0)", " (Depodan tüketilecek)", " (Üst kod depodan tüketilecek)"}

            For Each takı In takilar
                If gorevAdi.EndsWith(takı, StringComparison.OrdinalIgnoreCase) Then
                    gorevAdi = gorevAdi.Substring(0, gorevAdi.Length - takı.Length)
                    Exit For
                End If
            Next

            row("GOREVADI") = gorevAdi + " (Üst kod depodan tüketilecek)"
        End If

        ' Collapses the bar to zero length at the planned start; when PLANBASTAR is DBNull, BASTAR
        ' and BITTAR keep their previous values.
        If Not Convert.IsDBNull(row("PLANBASTAR")) Then
            Dim depodanPlanliTarih = Convert.ToDateTime(row("PLANBASTAR"))
            row("BASTAR") = depodanPlanliTarih
            row("BITTAR") = depodanPlanliTarih
        End If

        row("KAYNAK") = "Depodan tüketilecek"
        row("DURUM") = "Üst kod depodan tüketilecek"
        ' This code is one of the two values GerceklesenGanttDepodanTuketimDurumuMu recognizes, so
        ' the later matching passes leave this row alone.
        row("DURUMKOD") = "UST_KOD_DEPODAN_TUKETIM"
        row("NEDEN") = "Üst bileşen depodan karşılandığı için bu alt bileşene ihtiyaç yok."
        row("GECIKMEDAKIKA") = 0.0
        row("SAPMA") = ""
        row("KAPANMA") = ""
    End Sub


    ''' <summary>
    ''' Returns False for Nothing or for a table without a DURUMKOD column, so callers can pass rows
    ''' from any table; the comparison ignores case.
    ''' </summary>
    Private Function GerceklesenGanttDepodanTuketimDurumuMu(row As DataRow) As Boolean
        If row Is Nothing OrElse Not row.Table.Columns.Contains("DURUMKOD") Then Return False
        Dim durumKodu = row("DURUMKOD").ToString()
        Return String.Equals(durumKodu, "DEPODAN_TUKETIM", StringComparison.OrdinalIgnoreCase) _
            OrElse String.Equals(durumKodu, "UST_KOD_DEPODAN_TUKETIM", StringComparison.OrdinalIgnoreCase)
    End Function


    Private Sub GerceklesenGanttSatinalmalariniUygula(dtSatinalma As DataTable)
        ' A Nothing or empty purchase table leaves the Gantt table untouched.
        If dtSatinalma Is Nothing OrElse dtSatinalma.Rows.Count = 0 Then Return

        ' Keyed by normalized stock code; when two purchase rows share a code, the later row
        ' overwrites the earlier one. Blank codes are never stored.
        Dim satinalmaByStok As New Dictionary(Of String, DataRow)()
        For Each satinalmaRow As DataRow In dtSatinalma.Rows
            Dim anahtar = GerceklesenGanttMetinNormalize(satinalmaRow("STKKOD"))
            If anahtar <> "" Then satinalmaByStok(anahtar) = satinalmaRow
        Next

        Dim culture = System.Globalization.CultureInfo.GetCultureInfo("tr-TR")
        ' Only purchase NODE rows are considered, visited in GANTTID order.
        Dim nodeSatirlari = dtGerceklesenGantt.Select("SATIRTIPI='NODE' AND ORJINALDURUM='SATINALMA'", "GANTTID ASC")
        For Each ganttRow As DataRow In nodeSatirlari
            If GerceklesenGanttDepodanTuketimDurumuMu(ganttRow) Then Continue For

            Dim stokKodu = GerceklesenGanttMetinNormalize(ganttRow("STKKOD"))
            If stokKodu = "" OrElse Not satinalmaByStok.ContainsKey(stokKodu) Then Continue For

            Dim satinalmaRow = satinalmaByStok(stokKodu)
            Dim talepMiktar = GerceklesenGanttDecimalGetir(satinalmaRow, "TALEPMIKTAR")
            Dim teslimMiktar = GerceklesenGanttDecimalGetir(satinalmaRow, "TESLIMMIKTAR")
            Dim gercekBaslangic = GerceklesenGanttTarihGetir(satinalmaRow, "GERCEKBASTAR")
            Dim gercekBitis = GerceklesenGanttTarihGetir(satinalmaRow, "GERCEKBITTAR")
            Dim takipNo = satinalmaRow("TAKIPNO").ToString().Trim()
            Dim siparisVar = GerceklesenGanttDecimalGetir(satinalmaRow, "SIPARISVAR") > 0
            ' Complete only with an actual end date, a positive request and delivery within 0.0001
            ' of the request. For example, request 10 with 9.99995 delivered counts as complete,
            ' while a request of 0 can never be complete.
            Dim tamamTeslim = gercekBitis.HasValue AndAlso talepMiktar > 0 AndAlso teslimMiktar >= talepMiktar - 0.0001D

            ganttRow("PLANMIKTAR") = talepMiktar
            ganttRow("KAPANANMIKTAR") = teslimMiktar
            ganttRow("KAPANMA") = teslimMiktar.ToString("N2", culture) & " / " & talepMiktar.ToString("N2", culture)
            ganttRow("OPRTAKIPNO") = takipNo
            ganttRow("KAYNAK") = "Temin"

            ' An actual start without full delivery stretches the bar from the start to now, and
            ' the purchase minutes up to now are clamped at zero.
            If gercekBaslangic.HasValue Then
                ganttRow("GERCEKBASTAR") = gercekBaslangic.Value
                ganttRow("BASTAR") = gercekBaslangic.Value

                If Not tamamTeslim Then
                    Dim simdi = DateTime.Now
                    ganttRow("BITTAR") = GerceklesenGanttGecerliBitis(gercekBaslangic.Value, simdi)
                    Dim teminSuresi = Math.Max(0.0, GerceklesenGanttSatinalmaDakikasi(gercekBaslangic.Value, simdi))
                    ganttRow("GERCEKSUREDAKIKA") = teminSuresi
                    ganttRow("GERCEKSURE") = GerceklesenGanttDakikaMetni(teminSuresi)
                End If
            End If

            Dim takipEki = If(takipNo = "", "", takipNo & ": ")
            Dim kapanma = teslimMiktar.ToString("N2", culture) & " / " & talepMiktar.ToString("N2", culture)

            If tamamTeslim Then
                ' PLANBASTAR and PLANBITTAR are converted without a DBNull check, so completed
                ' purchase nodes need both planned dates filled.
                Dim teorikBaslangic = Convert.ToDateTime(ganttRow("PLANBASTAR"))
                Dim teorikBitis = Convert.ToDateTime(ganttRow("PLANBITTAR"))
                Dim tempinBaslangici = If(gercekBaslangic.HasValue, gercekBaslangic.Value, teorikBaslangic)
                Dim teslimSapmasi = GerceklesenGanttSatinalmaTeslimSapmasiDakika(teorikBitis, gercekBitis.Value)

                ganttRow("GERCEKBITTAR") = gercekBitis.Value
                ganttRow("BASTAR") = tempinBaslangici
                ganttRow("BITTAR") = GerceklesenGanttGecerliBitis(tempinBaslangici, gercekBitis.Value)
                ganttRow("GECIKMEDAKIKA") = teslimSapmasi
                ganttRow("SAPMA") = GerceklesenGanttSapmaMetni(teslimSapmasi)

                If gercekBaslangic.HasValue Then
                    Dim toplamSure = Math.Max(0.0, GerceklesenGanttSatinalmaDakikasi(gercekBaslangic.Value, gercekBitis.Value))
                    ganttRow("GERCEKSUREDAKIKA") = toplamSure
                    ganttRow("GERCEKSURE") = GerceklesenGanttDakikaMetni(toplamSure)
                End If

                ' Deviations within ±0.5 minute count as on time. A value below -0.5 shows "Erken"
                ' but keeps the TEMIN_ZAMANINDA code, so early and on-time rows share one code.
                If teslimSapmasi > 0.5 Then
                    ganttRow("DURUM") = "Gecikti / Temin"
                    ganttRow("DURUMKOD") = "TEMIN_GECIKTI"
                Else
                    ganttRow("DURUM") = If(teslimSapmasi < -0.5, "Erken / Temin", "Zamanında / Temin")
                    ganttRow("DURUMKOD") = "TEMIN_ZAMANINDA"
                End If

                ganttRow("NEDEN") = takipEki & kapanma & " teslim edildi. Son teslim: " & gercekBitis.Value.ToString("dd.MM.yyyy") & "."
            ElseIf teslimMiktar > 0 Then
                ganttRow("DURUM") = "Kısmi Temin"
                ganttRow("DURUMKOD") = "KISMI_TEMIN"
                ganttRow("NEDEN") = takipEki & kapanma & " teslim edildi."
            ElseIf takipNo <> "" Then
                ganttRow("DURUM") = "Temin Devam"
                ganttRow("DURUMKOD") = "TEMIN_DEVAM"
                ' The wording depends on whether SIPARISVAR is positive, that is, whether an order
                ' exists or only a request.
                ganttRow("NEDEN") = If(siparisVar, takipNo & " takip numaralı satınalma siparişi açık.", takipNo & " takip numaralı satınalma talebi yayınlandı; sipariş veya teslim bekleniyor.")
            End If
        Next
    End Sub


    ''' <summary>
    ''' Adds each stoppage's minutes into the caller's dictionary, so that dictionary must be
    ''' non-null, and any existing totals for an OPRID keep growing. The function also returns one
    ''' joined reason text per OPRID.
    ''' </summary>
    Private Function GerceklesenGanttDurusNedenleriniHazirla(dtDuruslar As DataTable, ByRef durusDakikalari As Dictionary(Of Integer, Double)) As Dictionary(Of Integer, String)
        ' Bir operasyona birden fazla duruş kaydı düşebileceği için neden listesini operasyon kimliğine göre topluyoruz.
        Dim durusNedenListesi As New Dictionary(Of Integer, List(Of String))

        For Each drDurus As DataRow In dtDuruslar.Rows
            ' OPRID, DURUSBAS and DURUSBIT are converted directly, so a DBNull in any of them
            ' throws and stops the whole preparation.
            Dim oprid = Convert.ToInt32(drDurus("OPRID"))
            Dim durusBas = Convert.ToDateTime(drDurus("DURUSBAS"))
            Dim durusBit = Convert.ToDateTime(drDurus("DURUSBIT"))
            ' A stoppage that ends before it starts counts as zero minutes rather than reducing
            ' the total.
            Dim durusDakika = Math.Max(0.0, (durusBit - durusBas).TotalMinutes)
            Dim neden = drDurus("NEDEN").ToString().Trim()

            If neden = "" Then neden = "Duruş kodu " & drDurus("NEDENKODU").ToString().Trim()

            If Not durusDakikalari.ContainsKey(oprid) Then durusDakikalari.Add(oprid, 0.0)
            durusDakikalari(oprid) += durusDakika

            If Not durusNedenListesi.ContainsKey(oprid) Then durusNedenListesi.Add(oprid, New List(Of String))

            Dim nedenSatiri = neden & " (" & GerceklesenGanttDakikaMetni(durusDakika) & ")"
            ' Identical reason-and-duration lines are listed once, but their minutes were still
            ' both added to the total above.
            If Not durusNedenListesi(oprid).Contains(nedenSatiri) Then
                durusNedenListesi(oprid).Add(nedenSatiri)
            End If
        Next

        Dim durusSonucListesi As New Dictionary(Of Integer, String)

        For Each keyValue In durusNedenListesi
            Dim alanText = String.Join("; ", keyValue.Value)
            ' Long texts are cut to 597 characters plus "...", so a stored text never exceeds 600
            ' characters.
            If alanText.Length > 600 Then alanText = alanText.Substring(0, 597) & "..."
            durusSonucListesi.Add(keyValue.Key, alanText)
        Next

        Return durusSonucListesi
    End Function


    ''' <summary>
    ''' Produces comparison keys. Nothing and DBNull become "", non-breaking spaces become spaces,
    ''' and the text is trimmed, uppercased with Turkish rules and reduced to single spaces. For
    ''' example, " kilit  kapak " becomes "KİLİT KAPAK".
    ''' </summary>
    Private Function GerceklesenGanttMetinNormalize(deger As Object) As String
        If deger Is Nothing OrElse Convert.IsDBNull(deger) Then Return ""

        Dim metin = deger.ToString().
            Replace(ChrW(160), " "c).
            Trim().
            ToUpper(New System.Globalization.CultureInfo("tr-TR"))

        ' Replacing double spaces once can leave doubles behind when there were three or more, so
        ' the loop repeats until none remain.
        Do While metin.Contains("  ")
            metin = metin.Replace("  ", " ")
        Loop

        Return metin
    End Function


    ''' <summary>
    ''' Composite key of stock code, parent stock code and operation name, each normalized, so
    ''' differences in case and spacing still match.
    ''' </summary>
    Private Function GerceklesenGanttOperasyonAnahtari(stokKodu As Object, ustStokKodu As Object, operasyonAdi As Object) As String
        Return GerceklesenGanttMetinNormalize(stokKodu) & "|" & GerceklesenGanttMetinNormalize(ustStokKodu) & "|" & GerceklesenGanttMetinNormalize(operasyonAdi)
    End Function


    Private Function GerceklesenGanttBilesenAnahtari(stokKodu As Object, ustStokKodu As Object) As String
        Return GerceklesenGanttMetinNormalize(stokKodu) & "|" & GerceklesenGanttMetinNormalize(ustStokKodu)
    End Function


    ''' <summary>
    ''' Each key gets a queue in dtOperasyon row order, and Gantt operation rows are visited by
    ''' USTID and then GANTTID. Repeated operations with the same key therefore pair up in order:
    ''' the first Gantt "KESİM" row takes the first actual "KESİM", and the second takes the second.
    ''' </summary>
    Private Sub GerceklesenGanttOperasyonlariniEslestir(dtOperasyon As DataTable, durusNedenleri As Dictionary(Of Integer, String), durusDakikalari As Dictionary(Of Integer, Double), kullanilanOperasyonlar As HashSet(Of Integer), operasyonNodeEslesmeleri As Dictionary(Of Integer, Integer))
        ' Teorik operasyonlar sıralı okunarak gerçekleşenlerle eşleştirilir; böylece aynı adlı operasyonlarda kayma olmaz.
        Dim operasyonKuyruklari As New Dictionary(Of String, Queue(Of DataRow))

        For Each operasyonRow As DataRow In dtOperasyon.Rows
            Dim anahtar = GerceklesenGanttOperasyonAnahtari(operasyonRow("STKKOD"), operasyonRow("USTSTKKOD"), operasyonRow("OPRADI"))
            If Not operasyonKuyruklari.ContainsKey(anahtar) Then operasyonKuyruklari.Add(anahtar, New Queue(Of DataRow))
            operasyonKuyruklari(anahtar).Enqueue(operasyonRow)
        Next

        Dim ganttOperasyonlari = dtGerceklesenGantt.Select("SATIRTIPI='OPERASYON'", "USTID ASC,GANTTID ASC")

        For Each ganttRow As DataRow In ganttOperasyonlari
            If GerceklesenGanttDepodanTuketimDurumuMu(ganttRow) Then Continue For

            ' The Gantt GOREVADI is compared with the actual OPRADI, so a task name with an added
            ' suffix will not match.
            Dim anahtar = GerceklesenGanttOperasyonAnahtari(ganttRow("STKKOD"), ganttRow("USTSTKKOD"), ganttRow("GOREVADI"))

            If Not operasyonKuyruklari.ContainsKey(anahtar) Then Continue For

            Dim bulunanOperasyon As DataRow = Nothing
            Dim oprid As Integer

            ' Candidates whose OPRID is already used are dequeued and discarded, so one actual
            ' operation never fills two Gantt rows.
            Do While operasyonKuyruklari(anahtar).Count > 0 AndAlso bulunanOperasyon Is Nothing
                Dim aday = operasyonKuyruklari(anahtar).Dequeue()
                Dim adayOprid = Convert.ToInt32(aday("OPRID"))
                If Not kullanilanOperasyonlar.Contains(adayOprid) Then bulunanOperasyon = aday
            Loop

            ' When the queue is exhausted, the Gantt row keeps its planned values.
            If bulunanOperasyon Is Nothing Then Continue For

            oprid = Convert.ToInt32(bulunanOperasyon("OPRID"))

            Dim durusNedeni = If(durusNedenleri.ContainsKey(oprid), durusNedenleri(oprid), "")
            Dim durusDakika = If(durusDakikalari.ContainsKey(oprid), durusDakikalari(oprid), 0.0)

            GerceklesenGanttOperasyonunuUygula(ganttRow, bulunanOperasyon, durusNedeni, durusDakika)

            kullanilanOperasyonlar.Add(oprid)
            ' Records the node (USTID) of each matched operation for
            ' GerceklesenGanttPlanDisiOperasyonlariEkle.
            operasyonNodeEslesmeleri(oprid) = Convert.ToInt32(ganttRow("USTID"))
        Next
    End Sub


    Private Sub GerceklesenGanttOperasyonunuUygula(ganttRow As DataRow, operasyonRow As DataRow, durusNedeni As String, durusDakika As Double)
        ' Planned dates are converted without a DBNull check, so every matched Gantt operation row
        ' needs both of them.
        Dim teorikBaslangic = Convert.ToDateTime(ganttRow("PLANBASTAR"))
        Dim teorikBitis = Convert.ToDateTime(ganttRow("PLANBITTAR"))
        Dim gercekBaslangic = GerceklesenGanttTarihGetir(operasyonRow, "GERCEKBASTAR")
        Dim gercekBitis = GerceklesenGanttTarihGetir(operasyonRow, "GERCEKBITTAR")
        Dim planMiktar = GerceklesenGanttDecimalGetir(operasyonRow, "PLANMIKTAR")
        Dim kapananMiktar = GerceklesenGanttDecimalGetir(operasyonRow, "KAPANANMIKTAR")
        ' Kapanan miktar plandan en fazla 0.0001 eksikse kapanış kabul edilir;
        ' bu, küçük ondalık farkları nedeniyle "Kısmi Kapandı"ya düşmeyi önler.
        Dim operasyonKapandi = gercekBitis.HasValue AndAlso (planMiktar <= 0 OrElse kapananMiktar >= planMiktar - 0.0001D)

        ganttRow("OPRID") = Convert.ToInt32(operasyonRow("OPRID"))
        ganttRow("OPRKOD") = operasyonRow("OPRKOD").ToString()
        ganttRow("OPRTAKIPNO") = operasyonRow("OPRTAKIPNO").ToString()
        ganttRow("PLANMIKTAR") = planMiktar
        ganttRow("KAPANANMIKTAR") = kapananMiktar
        ganttRow("KAPANMA") = kapananMiktar.ToString("N2", System.Globalization.CultureInfo.GetCultureInfo("tr-TR")) & " / " & planMiktar.ToString("N2", System.Globalization.CultureInfo.GetCultureInfo("tr-TR"))
        ganttRow("DURUSDAKIKA") = durusDakika
        ganttRow("DURUSSURE") = If(durusDakika > 0, GerceklesenGanttDakikaMetni(durusDakika), "")

        ' KAYNAK is replaced only by a non-blank station name; otherwise the planned resource
        ' stays.
        If operasyonRow("ISTASYONADI").ToString().Trim() <> "" Then
            ganttRow("KAYNAK") = operasyonRow("ISTASYONADI").ToString().Trim()
        End If

        If gercekBaslangic.HasValue Then ganttRow("GERCEKBASTAR") = gercekBaslangic.Value
        If gercekBitis.HasValue Then ganttRow("GERCEKBITTAR") = gercekBitis.Value

        If gercekBaslangic.HasValue AndAlso gercekBitis.HasValue Then
            Dim gercekSure = Math.Max(0.0, (gercekBitis.Value - gercekBaslangic.Value).TotalMinutes)
            ganttRow("GERCEKSUREDAKIKA") = gercekSure
            ganttRow("GERCEKSURE") = GerceklesenGanttDakikaMetni(gercekSure)
        End If

        ' For a closed operation, the deviation is the actual end minus the planned end. For
        ' example, finishing at 10:45 against a 10:00 plan gives 45 minutes, which is over 0.5, so
        ' the row is "Gecikti"; without a recorded stoppage it also gets a placeholder reason.
        If operasyonKapandi Then
            Dim sapma = (gercekBitis.Value - teorikBitis).TotalMinutes
            ganttRow("GECIKMEDAKIKA") = sapma
            ganttRow("BASTAR") = If(gercekBaslangic.HasValue, gercekBaslangic.Value, teorikBaslangic)
            ganttRow("BITTAR") = GerceklesenGanttGecerliBitis(Convert.ToDateTime(ganttRow("BASTAR")), gercekBitis.Value)

            If sapma > 0.5 Then
                ganttRow("DURUM") = "Gecikti"
                ganttRow("DURUMKOD") = "GECIKTI"
                ganttRow("SAPMA") = GerceklesenGanttSapmaMetni(sapma)

                If durusNedeni = "" Then
                    durusNedeni = "Kayıtlı duruş nedeni bulunamadı."
                End If
            Else
                ' Early and on-time rows both use the ZAMANINDA code; only the DURUM text tells
                ' them apart.
                ganttRow("DURUM") = If(sapma < -0.5, "Erken", "Zamanında")
                ganttRow("DURUMKOD") = "ZAMANINDA"
                ganttRow("SAPMA") = GerceklesenGanttSapmaMetni(sapma)
            End If
        ElseIf kapananMiktar > 0 AndAlso gercekBitis.HasValue Then
            Dim devamBaslangic = If(gercekBaslangic.HasValue, gercekBaslangic.Value, teorikBaslangic)

            ganttRow("BASTAR") = devamBaslangic
            ganttRow("BITTAR") = GerceklesenGanttGecerliBitis(devamBaslangic, DateTime.Now)
            ganttRow("DURUM") = "Kısmi Kapandı"
            ganttRow("DURUMKOD") = "KISMI_KAPANDI"
            Dim sapma = (DateTime.Now - teorikBitis).TotalMinutes
            If sapma > 0.5 Then
                ganttRow("GECIKMEDAKIKA") = sapma
                ganttRow("SAPMA") = GerceklesenGanttSapmaMetni(sapma)
            End If
        ElseIf gercekBaslangic.HasValue Then
            ganttRow("BASTAR") = gercekBaslangic.Value
            ganttRow("BITTAR") = GerceklesenGanttGecerliBitis(gercekBaslangic.Value, DateTime.Now)
            ganttRow("DURUM") = "Devam Ediyor"
            ganttRow("DURUMKOD") = "DEVAM_EDIYOR"
            Dim sapma = (DateTime.Now - teorikBitis).TotalMinutes
            If sapma > 0.5 Then
                ganttRow("GECIKMEDAKIKA") = sapma
                ganttRow("SAPMA") = GerceklesenGanttSapmaMetni(sapma)
            End If
        End If

        ' NEDEN is always overwritten, even with an empty string when there is no stoppage and the
        ' operation is not late.
        ganttRow("NEDEN") = durusNedeni
    End Sub

    ''' <summary>
    ''' Adds Gantt rows for actual operations that no planned row took, placing each one under a
    ''' component node.
    ''' </summary>
    Private Sub GerceklesenGanttPlanDisiOperasyonlariEkle(dtOperasyon As DataTable, durusNedenleri As Dictionary(Of Integer, String), durusDakikalari As Dictionary(Of Integer, Double), kullanilanOperasyonlar As HashSet(Of Integer), operasyonNodeEslesmeleri As Dictionary(Of Integer, Integer))
        Dim operasyonSozlugu As New Dictionary(Of Integer, DataRow)

        For Each operasyonRow As DataRow In dtOperasyon.Rows
            operasyonSozlugu(Convert.ToInt32(operasyonRow("OPRID"))) = operasyonRow
        Next

        ' Collects candidate node GANTTIDs per stock/parent key in GANTTID order, leaving out
        ' depot-consumption nodes.
        Dim nodeAdayListesi As New Dictionary(Of String, List(Of Integer))
        Dim nodeSatirlari = dtGerceklesenGantt.Select("SATIRTIPI='NODE'", "GANTTID ASC")

        For Each nodeSatiri In nodeSatirlari
            If GerceklesenGanttDepodanTuketimDurumuMu(nodeSatiri) Then Continue For

            Dim anahtar = GerceklesenGanttBilesenAnahtari(nodeSatiri("STKKOD"), nodeSatiri("USTSTKKOD"))
            If Not nodeAdayListesi.ContainsKey(anahtar) Then nodeAdayListesi.Add(anahtar, New List(Of Integer))
            nodeAdayListesi(anahtar).Add(Convert.ToInt32(nodeSatiri("GANTTID")))
        Next

        For Each operasyonRow As DataRow In dtOperasyon.Rows
            Dim oprid = Convert.ToInt32(operasyonRow("OPRID"))
            If kullanilanOperasyonlar.Contains(oprid) Then Continue For

            Dim gercekBaslangic = GerceklesenGanttTarihGetir(operasyonRow, "GERCEKBASTAR")
            Dim gercekBitis = GerceklesenGanttTarihGetir(operasyonRow, "GERCEKBITTAR")
            Dim kapananMiktar = GerceklesenGanttDecimalGetir(operasyonRow, "KAPANANMIKTAR")

            ' Operations with no start, no end and no closed quantity never ran, so they get no
            ' row.
            If Not gercekBaslangic.HasValue AndAlso Not gercekBitis.HasValue AndAlso kapananMiktar <= 0 Then Continue For

            Dim bilesenAnahtari = GerceklesenGanttBilesenAnahtari(operasyonRow("STKKOD"), operasyonRow("USTSTKKOD"))
            Dim nodeId = GerceklesenGanttPlanDisiNodeBul(oprid, bilesenAnahtari, operasyonSozlugu, operasyonNodeEslesmeleri, nodeAdayListesi)

            ' A negative id from GerceklesenGanttPlanDisiNodeBul means no node was found, and the
            ' operation is skipped.
            If nodeId < 0 Then Continue For

            Dim nodeRow = GerceklesenGanttNodeSatiriGetir(nodeId)
            ' Checked again because the node returned may itself be marked for depot consumption.
            If nodeRow Is Nothing OrElse GerceklesenGanttDepodanTuketimDurumuMu(nodeRow) Then Continue For

            ' The start falls back from the actual start, to one minute before the actual end, to
            ' now; the end falls back from the actual end to now.
            Dim planDisiBaslangic = If(gercekBaslangic.HasValue, gercekBaslangic.Value, If(gercekBitis.HasValue, gercekBitis.Value.AddMinutes(-1), DateTime.Now))
            Dim planDisiBitis = If(gercekBitis.HasValue, gercekBitis.Value, DateTime.Now)
            planDisiBitis = GerceklesenGanttGecerliBitis(planDisiBaslangic, planDisiBitis)

            Dim planMiktar = GerceklesenGanttDecimalGetir(operasyonRow, "PLANMIKTAR")
            ' Plan dışı satırlar için parent operasyonda kullanılan yaklaşık kapanış kuralı uygulanır.
            Dim operasyonKapandi = gercekBitis.HasValue AndAlso (planMiktar <= 0 OrElse kapananMiktar >= planMiktar - 0.0001D)
            ' Uses the same per-OPRID stoppage data as matched operations, with zero minutes and
            ' an empty reason when nothing is recorded.
            Dim durusDakika = If(durusDakikalari.ContainsKey(oprid), durusDakikalari(oprid), 0.0)
            Dim durusNedeni = If(durusNedenleri.ContainsKey(oprid), durusNedenleri(oprid), "")
            Dim yeniRow = dtGerceklesenGantt.NewRow()

            ' The id is derived from OPRID with a fixed offset; for example, OPRID 1234 gives
            ' GANTTID 200001234.
            yeniRow("GANTTID") = 200000000 + oprid
            yeniRow("USTID") = nodeId
            yeniRow("GOREVADI") = operasyonRow("OPRADI").ToString() + " (Plan dışı)"
            yeniRow("BASTAR") = planDisiBaslangic
            yeniRow("BITTAR") = planDisiBitis
            If gercekBaslangic.HasValue Then yeniRow("GERCEKBASTAR") = gercekBaslangic.Value
            If gercekBitis.HasValue Then yeniRow("GERCEKBITTAR") = gercekBitis.Value
            yeniRow("KAYNAK") = operasyonRow("ISTASYONADI").ToString()
            yeniRow("DURUM") = If(operasyonKapandi, "Plan Dışı - Tamamlandı", "Plan Dışı - Devam")
            yeniRow("DURUMKOD") = If(operasyonKapandi, "PLAN_DISI", "PLAN_DISI_DEVAM")
            yeniRow("NEDEN") = durusNedeni
            yeniRow("OPRID") = oprid
            yeniRow("OPRKOD") = operasyonRow("OPRKOD").ToString()
            yeniRow("OPRTAKIPNO") = operasyonRow("OPRTAKIPNO").ToString()
            yeniRow("STKKOD") = operasyonRow("STKKOD").ToString()
            yeniRow("USTSTKKOD") = operasyonRow("USTSTKKOD").ToString()
            yeniRow("PLANMIKTAR") = planMiktar
            yeniRow("KAPANANMIKTAR") = kapananMiktar
            yeniRow("KAPANMA") = kapananMiktar.ToString("N2", System.Globalization.CultureInfo.GetCultureInfo("tr-TR")) & " / " & planMiktar.ToString("N2", System.Globalization.CultureInfo.GetCultureInfo("tr-TR"))
            yeniRow("DURUSDAKIKA") = durusDakika
            yeniRow("DURUSSURE") = If(durusDakika > 0, GerceklesenGanttDakikaMetni(durusDakika), "")
            yeniRow("SIRALAMA") = 999
            yeniRow("ORJINALDURUM") = "PLAN_DISI"
            yeniRow("SATIRTIPI") = "OPERASYON"
            yeniRow("NODEPARENTID") = nodeId

            If gercekBaslangic.HasValue AndAlso gercekBitis.HasValue Then
                Dim planDisiSure = Math.Max(0.0, (gercekBitis.Value - gercekBaslangic.Value).TotalMinutes)
                yeniRow("GERCEKSUREDAKIKA") = planDisiSure
                yeniRow("GERCEKSURE") = GerceklesenGanttDakikaMetni(planDisiSure)
            Else
                yeniRow("GERCEKSUREDAKIKA") = 0.0
            End If

            ' Lateness is measured against the parent node's PLANBITTAR, since the operation has
            ' no plan of its own. Here any positive difference counts, with no 0.5-minute
            ' tolerance, and without an actual end or a node plan date the delay stays zero.
            yeniRow("GECIKMEDAKIKA") = 0.0

            If gercekBitis.HasValue AndAlso Not Convert.IsDBNull(nodeRow("PLANBITTAR")) Then
                Dim planDisiSapma = (gercekBitis.Value - Convert.ToDateTime(nodeRow("PLANBITTAR"))).TotalMinutes
                If planDisiSapma > 0 Then
                    yeniRow("GECIKMEDAKIKA") = planDisiSapma
                    yeniRow("SAPMA") = GerceklesenGanttSapmaMetni(planDisiSapma)

                    ' The placeholder is set only when the operation is late and no stoppage
                    ' reason exists.
                    If durusNedeni = "" Then yeniRow("NEDEN") = "Teorik planda bulunmayan operasyon."
                End If
            End If

            dtGerceklesenGantt.Rows.Add(yeniRow)
            ' The new mapping goes into the same dictionary that is passed to
            ' GerceklesenGanttPlanDisiNodeBul for the operations processed after this one.
            operasyonNodeEslesmeleri(oprid) = nodeId
        Next
    End Sub


End Class
