' Works out the realized dates and status of each production-order Gantt node and prepares the
' chart columns from the results. GerceklesenGanttNodeTarihleriniHesapla walks the node tree
' depth-first. Each node takes the earliest start and latest end of its children and its own
' operation rows. A completed closing operation can override that roll-up through
' GerceklesenGanttNodeUstOperasyonKapanisiniUygula. Results are cached per node, and a set of
' in-progress ids stops cycles. The grafik routines later fill the bar-label and plan-bar columns
' of dtGerceklesenGantt from the rows these calculations have written, and the node helpers read
' single values back from the DevExpress Gantt control.
Partial Public Class FrmUretimEmri
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Pins a summary node to the real closing of its last completed operation, taken from
    ''' GerceklesenGanttSonTamamlanmisOperasyonuGetir. It returns False, changing nothing, when
    ''' there is no such row or the row has no GERCEKBITTAR. On True, nodeRow and sonuc are both
    ''' fully set and the caller returns at once without further roll-up.
    ''' </summary>
    Private Function GerceklesenGanttNodeUstOperasyonKapanisiniUygula(nodeRow As DataRow, operasyonlar As List(Of DataRow), sonuc As GerceklesenGanttNodeSonucu) As Boolean
        Dim sonKapanisRow As DataRow = GerceklesenGanttSonTamamlanmisOperasyonuGetir(operasyonlar)

        If sonKapanisRow Is Nothing Then
            Return False
        End If

        Dim ustOperasyonKapanis As Date? = GerceklesenGanttTarihGetir(sonKapanisRow, "GERCEKBITTAR")
        If Not ustOperasyonKapanis.HasValue Then
            Return False
        End If

        Dim ustOperasyonBaslangic As Date? = GerceklesenGanttTarihGetir(sonKapanisRow, "GERCEKBASTAR")
        ' A missing start, or one not before the closing, is replaced by one minute before the
        ' closing so the range keeps a positive length, e.g. closing 10:00 and start 10:00 give
        ' 09:59.
        If Not ustOperasyonBaslangic.HasValue OrElse ustOperasyonBaslangic.Value >= ustOperasyonKapanis.Value Then
            ustOperasyonBaslangic = ustOperasyonKapanis.Value.AddMinutes(-1)
        End If

        Dim gercekBaslangic As Date? = sonuc.GercekBaslangic
        ' The subtree's earliest real start (already merged into sonuc by the caller) is kept when
        ' it lies before the closing; otherwise the operation's own start is used. Either way the
        ' start ends up before the closing.
        If Not gercekBaslangic.HasValue OrElse gercekBaslangic.Value >= ustOperasyonKapanis.Value Then
            gercekBaslangic = ustOperasyonBaslangic.Value
        End If

        nodeRow("GERCEKBASTAR") = gercekBaslangic.Value
        nodeRow("GERCEKBITTAR") = ustOperasyonKapanis.Value
        nodeRow("BASTAR") = gercekBaslangic.Value
        nodeRow("BITTAR") = GerceklesenGanttGecerliBitis(gercekBaslangic.Value, ustOperasyonKapanis.Value)

        ' Copies the closing operation's identity and quantity fields so the summary node shows
        ' which operation closed it.
        Dim ustAlanlar() As String = {"OPRID", "OPRKOD", "OPRTAKIPNO", "PLANMIKTAR", "KAPANANMIKTAR", "KAPANMA"}
        For Each alan In ustAlanlar
            nodeRow(alan) = sonKapanisRow(alan)
        Next

        ' Start 08:00 and closing 10:30 give 150 minutes. The Max keeps the value from going
        ' negative.
        Dim gercekSuredakika As Double = Math.Max(0, (ustOperasyonKapanis.Value - gercekBaslangic.Value).TotalMinutes)
        nodeRow("GERCEKSUREDAKIKA") = gercekSuredakika
        nodeRow("GERCEKSURE") = GerceklesenGanttDakikaMetni(gercekSuredakika)

        ' The node row must hold a PLANBITTAR value, since it is converted directly.
        Dim planBitis As Date = Convert.ToDateTime(nodeRow("PLANBITTAR"))
        Dim sapmaDakika As Double = (ustOperasyonKapanis.Value - planBitis).TotalMinutes
        nodeRow("GECIKMEDAKIKA") = sapmaDakika
        nodeRow("SAPMA") = GerceklesenGanttSapmaMetni(sapmaDakika)
        ' A half-minute tolerance decides the status: +0.3 is on time, +45 is late, -120 is early.
        ' Early still gets the OZET_ZAMANINDA code.
        If sapmaDakika > 0.5 Then
            nodeRow("DURUM") = "Gecikmeli"
            nodeRow("DURUMKOD") = "OZET_GECIKTI"
        ElseIf sapmaDakika < -0.5 Then
            nodeRow("DURUM") = "Erken"
            nodeRow("DURUMKOD") = "OZET_ZAMANINDA"
        Else
            nodeRow("DURUM") = "Zamanında"
            nodeRow("DURUMKOD") = "OZET_ZAMANINDA"
        End If

        Dim ustAyrinti As String = sonKapanisRow("GOREVADI").ToString().Trim()
        Dim ustTakipNo As String = sonKapanisRow("OPRTAKIPNO").ToString().Trim()
        ' The tracking number is added in parentheses only when it is not blank.
        Dim ustTakipParca As String = If(ustTakipNo = "", "", " (" & ustTakipNo & ")")
        nodeRow("NEDEN") = "Gerçek başlangıç alt ağacın ilk hareketinden alındı. Üst operasyon " & ustAyrinti & ustTakipParca &
            " " & ustOperasyonKapanis.Value.ToString("dd.MM.yyyy HH:mm") &
            " tarihinde kapandı; ana bitiş bu kapanıştan alındı."

        ' These fields are what the parent rolls up: a completed node with an operation, its delay
        ' clamped at zero, and a source text only when the delay passes the tolerance.
        sonuc.Baslangic = gercekBaslangic.Value
        sonuc.Bitis = ustOperasyonKapanis.Value
        sonuc.GercekBaslangic = New Date?(gercekBaslangic.Value)
        sonuc.GercekBitis = New Date?(ustOperasyonKapanis.Value)
        sonuc.OperasyonVar = True
        sonuc.TumOperasyonlarTamamlandi = True
        sonuc.EnBuyukGecikmeDakika = Math.Max(0, sapmaDakika)
        sonuc.GecikmeKaynagi = If(sapmaDakika > 0.5, GerceklesenGanttGecikmeKaynagiMetni(sonKapanisRow), "")

        Return True
    End Function

    ''' <summary>
    ''' Recursive roll-up for one node. sonucCache holds finished results, and ziyaretEdilenler
    ''' holds the ids currently on the recursion stack. Each path that finishes a node removes it
    ''' from the stack set and caches it, so a shared child is computed and its row written only
    ''' once. The returned Baslangic/Bitis are what the parent aggregates.
    ''' </summary>
    Private Function GerceklesenGanttNodeTarihleriniHesapla(nodeId As Integer, _
                                                             nodeSatirlari As Dictionary(Of Integer, DataRow), _
                                                             altNodelar As Dictionary(Of Integer, List(Of Integer)), _
                                                             nodeOperasyonlari As Dictionary(Of Integer, List(Of DataRow)), _
                                                             ziyaretEdilenler As HashSet(Of Integer), _
                                                             sonucCache As Dictionary(Of Integer, GerceklesenGanttNodeSonucu)) As GerceklesenGanttNodeSonucu
        If sonucCache.ContainsKey(nodeId) Then
            Return sonucCache(nodeId)
        End If

        ' The node is already being computed higher up the stack, so this is a cycle. A fresh,
        ' uncached result is returned instead of recursing again.
        If ziyaretEdilenler.Contains(nodeId) Then
            Return New GerceklesenGanttNodeSonucu()
        End If

        ziyaretEdilenler.Add(nodeId)

        Dim nodeRow As DataRow = nodeSatirlari(nodeId)
        ' DURUMKOD is classified once, without regard to case. These flags choose the early exits
        ' below and the status branch at the end.
        Dim depodanTuketimNode As Boolean = String.Equals(nodeRow("DURUMKOD").ToString(), "DEPODAN_TUKETIM", StringComparison.OrdinalIgnoreCase)
        Dim ustKoduNode As Boolean = String.Equals(nodeRow("DURUMKOD").ToString(), "UST_KOD_DEPODAN_TUKETIM", StringComparison.OrdinalIgnoreCase)
        Dim geciktiTeminKaydi As Boolean = String.Equals(nodeRow("DURUMKOD").ToString(), "GECIKTI_TEMIN", StringComparison.OrdinalIgnoreCase)
        Dim zamanindaTeminKaydi As Boolean = String.Equals(nodeRow("DURUMKOD").ToString(), "TEMIN_ZAMANINDA", StringComparison.OrdinalIgnoreCase)
        Dim gecikliTeminKaydi As Boolean = String.Equals(nodeRow("DURUMKOD").ToString(), "TEMIN_GECIKTI", StringComparison.OrdinalIgnoreCase)
        Dim devamEdenTeminKaydi As Boolean = String.Equals(nodeRow("DURUMKOD").ToString(), "TEMIN_DEVAM", StringComparison.OrdinalIgnoreCase)
        Dim kismiTeminKaydi As Boolean = String.Equals(nodeRow("DURUMKOD").ToString(), "KISMI_TEMIN", StringComparison.OrdinalIgnoreCase)
        Dim ustOperasyonKaydi As Boolean = String.Equals(nodeRow("DURUMKOD").ToString(), "UST_OPERASYON_GECIKTI", StringComparison.OrdinalIgnoreCase) _
                OrElse String.Equals(nodeRow("DURUMKOD").ToString(), "UST_OPERASYON_ZAMANINDA", StringComparison.OrdinalIgnoreCase)

        Dim sonuc As New GerceklesenGanttNodeSonucu()
        ' The node's own real dates are merged into the result first; child and operation ranges
        ' are added to it later.
        GerceklesenGanttGercekTarihAraliginiBirlestir(sonuc, _
                                                      GerceklesenGanttTarihGetir(nodeRow, "GERCEKBASTAR"), _
                                                      GerceklesenGanttTarihGetir(nodeRow, "GERCEKBITTAR"))
        ' Warehouse-consumption nodes are leaves for this calculation: children and operations are
        ' not visited, plan BASTAR/BITTAR are returned as they are, and the delay is zeroed. The
        ' code is rewritten in upper case, since matching above ignored case.
        If depodanTuketimNode OrElse ustKoduNode Then
            If depodanTuketimNode Then
                nodeRow("DURUM") = "Depodan tüketilecek"
                nodeRow("DURUMKOD") = "DEPODAN_TUKETIM"
            Else
                nodeRow("DURUM") = "Üst kod depodan tüketilecek"
                nodeRow("DURUMKOD") = "UST_KOD_DEPODAN_TUKETIM"
            End If
            nodeRow("GECIKMEDAKIKA") = 0.0
            nodeRow("SAPMA") = ""
            sonuc.Baslangic = Convert.ToDateTime(nodeRow("BASTAR"))
            sonuc.Bitis = Convert.ToDateTime(nodeRow("BITTAR"))
            ziyaretEdilenler.Remove(nodeId)
            sonucCache(nodeId) = sonuc
            Return sonuc
        End If

        ' Upper-operation rows count as completed leaves. Their stored delay is clamped at zero,
        ' and GOREVADI becomes the source only when that delay is positive.
        If ustOperasyonKaydi Then
            sonuc.Baslangic = Convert.ToDateTime(nodeRow("BASTAR"))
            sonuc.Bitis = Convert.ToDateTime(nodeRow("BITTAR"))
            sonuc.OperasyonVar = True
            sonuc.TumOperasyonlarTamamlandi = True
            sonuc.EnBuyukGecikmeDakika = Math.Max(0, Convert.ToDouble(GerceklesenGanttDecimalGetir(nodeRow, "GECIKMEDAKIKA")))
            If sonuc.EnBuyukGecikmeDakika > 0 Then
                sonuc.GecikmeKaynagi = nodeRow("GOREVADI").ToString()
            End If
            ziyaretEdilenler.Remove(nodeId)
            sonucCache(nodeId) = sonuc
            Return sonuc
        End If

        ' baslangic collects the earliest start from children and operations. gercekBitis holds
        ' the latest operation end, while altBitis keeps the latest child end apart so it can
        ' shift the operations' plan first.
        Dim baslangic As Date? = Nothing
        Dim gercekBitis As Date? = Nothing
        Dim altBitis As Date? = Nothing
        Dim gecikmeKaynagiMetni As String = ""
        Dim altGecikmeKaynagiMetni As String = ""

        If altNodelar.ContainsKey(nodeId) Then
            For Each altNodeId In altNodelar(nodeId)
                Dim altSonuc As GerceklesenGanttNodeSonucu = GerceklesenGanttNodeTarihleriniHesapla(altNodeId, _
                                                                                                    nodeSatirlari, _
                                                                                                    altNodelar, _
                                                                                                    nodeOperasyonlari, _
                                                                                                    ziyaretEdilenler, _
                                                                                                    sonucCache)

                ' Date.MinValue from a child means it has no date, so it is ignored. Only a
                ' strictly earlier start or later end replaces the current one.
                If altSonuc.Baslangic > Date.MinValue AndAlso (Not baslangic.HasValue OrElse altSonuc.Baslangic < baslangic.Value) Then
                    baslangic = altSonuc.Baslangic
                End If

                If altSonuc.Bitis > Date.MinValue AndAlso (Not altBitis.HasValue OrElse altSonuc.Bitis > altBitis.Value) Then
                    altBitis = altSonuc.Bitis
                    altGecikmeKaynagiMetni = altSonuc.GecikmeKaynagi
                    ' When the latest-ending child gives no source text, its task name is used
                    ' instead.
                    If altGecikmeKaynagiMetni = "" Then
                        altGecikmeKaynagiMetni = nodeSatirlari(altNodeId)("GOREVADI").ToString()
                    End If
                End If

                sonuc.OperasyonVar = sonuc.OperasyonVar OrElse altSonuc.OperasyonVar
                sonuc.TumOperasyonlarTamamlandi = sonuc.TumOperasyonlarTamamlandi AndAlso altSonuc.TumOperasyonlarTamamlandi
                ' The largest child delay wins and brings its source with it; on a tie the earlier
                ' child keeps it.
                If altSonuc.EnBuyukGecikmeDakika > sonuc.EnBuyukGecikmeDakika Then
                    sonuc.EnBuyukGecikmeDakika = altSonuc.EnBuyukGecikmeDakika
                    sonuc.GecikmeKaynagi = altSonuc.GecikmeKaynagi
                End If

                GerceklesenGanttGercekTarihAraliginiBirlestir(sonuc, altSonuc.GercekBaslangic, altSonuc.GercekBitis)
            Next
        End If

        Dim operasyonlar As List(Of DataRow) = Nothing
        If nodeOperasyonlari.ContainsKey(nodeId) Then
            operasyonlar = nodeOperasyonlari(nodeId)
        End If

        ' Alt ağacın bitişi, operasyonların en erken plan başlangıcını aşıyorsa
        ' aradaki fark bekleyen operasyonların plan tarihlerine kaydırma olarak eklenir.
        Dim nodePlanBaslangic As Date? = Nothing
        If operasyonlar IsNot Nothing Then
            For Each pRow In operasyonlar
                If Not Convert.IsDBNull(pRow("PLANBASTAR")) Then
                    Dim pb As Date = Convert.ToDateTime(pRow("PLANBASTAR"))
                    If Not nodePlanBaslangic.HasValue OrElse pb < nodePlanBaslangic.Value Then
                        nodePlanBaslangic = pb
                    End If
                End If
            Next
        End If
        Dim nodeTeorikSuredakika As Double = 0
        ' Children ending at 14:00 with the earliest operation plan start at 12:00 give a
        ' 120-minute shift. Children ending before the plan start give 0.
        If altBitis.HasValue AndAlso nodePlanBaslangic.HasValue Then
            nodeTeorikSuredakika = Math.Max(0, (altBitis.Value - nodePlanBaslangic.Value).TotalMinutes)
        End If

        ' The list order matters: nodeTeorikSuredakika can only grow inside this loop, so a delay
        ' found on one operation shifts every operation after it.
        If operasyonlar IsNot Nothing Then
            For Each opRow In operasyonlar
                sonuc.OperasyonVar = True

                GerceklesenGanttGercekTarihAraliginiBirlestir(sonuc, _
                                                              GerceklesenGanttTarihGetir(opRow, "GERCEKBASTAR"), _
                                                              GerceklesenGanttTarihGetir(opRow, "GERCEKBITTAR"))

                Dim durumKodu As String = opRow("DURUMKOD").ToString()
                Dim operasyonBitis As Date = Convert.ToDateTime(opRow("BITTAR"))

                ' For finished codes that have a real end, that end replaces the planned BITTAR.
                If (durumKodu = "GECIKTI" OrElse durumKodu = "ZAMANINDA" OrElse durumKodu = "PLAN_DISI" _
                    OrElse durumKodu = "UST_OPERASYON_GECIKTI" OrElse durumKodu = "UST_OPERASYON_ZAMANINDA") _
                   AndAlso Not Convert.IsDBNull(opRow("GERCEKBITTAR")) Then
                    operasyonBitis = Convert.ToDateTime(opRow("GERCEKBITTAR"))
                End If

                ' True only for GECIKTI, ZAMANINDA, PLAN_DISI, UST_OPERASYON_GECIKTI and
                ' UST_OPERASYON_ZAMANINDA. Any other code, including BASLAMADI, makes
                ' TumOperasyonlarTamamlandi false.
                Dim operasyonTamamlandi As Boolean = Not (durumKodu <> "GECIKTI" AndAlso durumKodu <> "ZAMANINDA" _
                    AndAlso durumKodu <> "PLAN_DISI" AndAlso durumKodu <> "UST_OPERASYON_GECIKTI") _
                   OrElse durumKodu = "UST_OPERASYON_ZAMANINDA"
                sonuc.TumOperasyonlarTamamlandi = sonuc.TumOperasyonlarTamamlandi AndAlso operasyonTamamlandi

                ' Alt katmanların bitişine göre operasyon plan tarihini ileri kaydır.
                ' Tamamlanmış operasyonların tarihleri olduğu gibi kalır.
                ' Başlamamış, devam eden veya kısmi/gecikmiş kalanlar kaydırılan plana göre yeniden konumlanır.
                If Not Convert.IsDBNull(opRow("PLANBASTAR")) AndAlso _
                   Not Convert.IsDBNull(opRow("PLANBITTAR")) Then
                    Dim opPB As Date = Convert.ToDateTime(opRow("PLANBASTAR"))
                    Dim opPE As Date = Convert.ToDateTime(opRow("PLANBITTAR"))
                    ' With a 120-minute shift, a plan of 12:00–13:00 becomes 14:00–15:00.
                    Dim yeniBaslangic As Date = opPB.AddMinutes(nodeTeorikSuredakika)
                    Dim yeniBitis As Date = opPE.AddMinutes(nodeTeorikSuredakika)

                    ' A not-started operation is moved entirely onto the shifted plan. Finished
                    ' codes match no branch and keep their dates.
                    If durumKodu = "BASLAMADI" Then
                        opRow("BASTAR") = yeniBaslangic
                        opRow("BITTAR") = GerceklesenGanttGecerliBitis(yeniBaslangic, yeniBitis)
                        operasyonBitis = yeniBitis
                    ElseIf durumKodu = "DEVAM_EDIYOR" OrElse durumKodu = "KISMI_KAPANDI" _
                        OrElse durumKodu = "GECIKTI_BASLAMADI" OrElse durumKodu = "GECIKTI_DEVAM" _
                        OrElse durumKodu = "GECIKTI_KISMI" Then
                        ' Devam eden / kısmi / gecikmiş kalan operasyon: mevcut bitiş kaydırılan
                        ' plan bitişinden sonraysa korunur, değilse kaydırılan plan bitişine çekilir.
                        Dim mevcutBitis As Date = Convert.ToDateTime(opRow("BITTAR"))
                        ' With a shifted end of 15:00, a current end of 15:30 stays and 14:30
                        ' becomes 15:00. BASTAR is left unchanged.
                        If mevcutBitis < yeniBitis Then mevcutBitis = yeniBitis
                        opRow("BITTAR") = GerceklesenGanttGecerliBitis(Convert.ToDateTime(opRow("BASTAR")), mevcutBitis)
                        operasyonBitis = mevcutBitis
                    End If

                    ' An operation ending after its own plan end raises the shift for the ones
                    ' after it: plan end 13:00 with an end of 15:30 gives at least 150 minutes.
                    nodeTeorikSuredakika = Math.Max(nodeTeorikSuredakika, (operasyonBitis - opPE).TotalMinutes)
                End If

                ' BASTAR is read after any rewrite above, and an end before the start is clamped
                ' to the start.
                Dim operasyonBaslangic As Date = Convert.ToDateTime(opRow("BASTAR"))
                If operasyonBitis < operasyonBaslangic Then operasyonBitis = operasyonBaslangic

                If Not baslangic.HasValue OrElse operasyonBaslangic < baslangic.Value Then
                    baslangic = operasyonBaslangic
                End If

                ' The operation with the latest end supplies the source text used if the node
                ' turns out late.
                If Not gercekBitis.HasValue OrElse operasyonBitis > gercekBitis.Value Then
                    gercekBitis = operasyonBitis
                    gecikmeKaynagiMetni = GerceklesenGanttGecikmeKaynagiMetni(opRow)
                End If

                ' Each operation row must hold a numeric GECIKMEDAKIKA, since CDbl is applied
                ' directly.
                Dim opSapmaDakika As Double = CDbl(opRow("GECIKMEDAKIKA"))
                If opSapmaDakika > sonuc.EnBuyukGecikmeDakika Then
                    sonuc.EnBuyukGecikmeDakika = opSapmaDakika
                    sonuc.GecikmeKaynagi = GerceklesenGanttGecikmeKaynagiMetni(opRow)
                End If
            Next
        End If

        ' A completed closing operation overrides everything gathered so far: child ends and
        ' operation ends are then not used for this node.
        If GerceklesenGanttNodeUstOperasyonKapanisiniUygula(nodeRow, operasyonlar, sonuc) Then
            ziyaretEdilenler.Remove(nodeId)
            sonucCache(nodeId) = sonuc
            Return sonuc
        End If

        ' A child end replaces the operation end only when strictly later, and its source text
        ' comes with it.
        If altBitis.HasValue AndAlso (Not gercekBitis.HasValue OrElse altBitis.Value > gercekBitis.Value) Then
            gercekBitis = altBitis.Value
            gecikmeKaynagiMetni = altGecikmeKaynagiMetni
        End If

        ' With no children or operations giving dates, the row's own BASTAR/BITTAR are kept.
        If Not baslangic.HasValue Then
            baslangic = Convert.ToDateTime(nodeRow("BASTAR"))
        End If
        If Not gercekBitis.HasValue Then
            gercekBitis = Convert.ToDateTime(nodeRow("BITTAR"))
        End If

        Dim nodeBitis As Date = gercekBitis.Value
        If nodeBitis < baslangic.Value Then
            nodeBitis = baslangic.Value
        End If

        nodeRow("BASTAR") = baslangic.Value
        nodeRow("BITTAR") = GerceklesenGanttGecerliBitis(baslangic.Value, nodeBitis)

        Dim planBitis As Date = Convert.ToDateTime(nodeRow("PLANBITTAR"))
        Dim sapmaDakikaNode As Double
        ' Completed procurement records keep their stored delay. Late, ongoing or partial ones
        ' measure it with GerceklesenGanttSatinalmaDakikasi from the plan end to the node end. All
        ' other nodes use the plain minute difference.
        If zamanindaTeminKaydi OrElse gecikliTeminKaydi Then
            sapmaDakikaNode = CDbl(GerceklesenGanttDecimalGetir(nodeRow, "GECIKMEDAKIKA"))
        ElseIf geciktiTeminKaydi OrElse devamEdenTeminKaydi OrElse kismiTeminKaydi Then
            sapmaDakikaNode = GerceklesenGanttSatinalmaDakikasi(planBitis, nodeBitis)
        Else
            sapmaDakikaNode = (nodeBitis - planBitis).TotalMinutes
        End If
        ' The first matching branch wins, so procurement flags take priority over the generic
        ' late/on-time test.
        If zamanindaTeminKaydi Then
            nodeRow("DURUM") = If(sapmaDakikaNode < -0.5, "Erken / Temin", "Zamanında / Temin")
            nodeRow("DURUMKOD") = "TEMIN_ZAMANINDA"
            nodeRow("GECIKMEDAKIKA") = sapmaDakikaNode
            nodeRow("SAPMA") = GerceklesenGanttSapmaMetni(sapmaDakikaNode)
        ElseIf gecikliTeminKaydi Then
            nodeRow("DURUM") = "Gecikti / Temin"
            nodeRow("DURUMKOD") = "TEMIN_GECIKTI"
            nodeRow("GECIKMEDAKIKA") = sapmaDakikaNode
            nodeRow("SAPMA") = GerceklesenGanttSapmaMetni(sapmaDakikaNode)
            ' A procurement delay raises the node's largest delay only when greater, tagging the
            ' source with " / Temin".
            If sapmaDakikaNode > sonuc.EnBuyukGecikmeDakika Then
                sonuc.EnBuyukGecikmeDakika = sapmaDakikaNode
                sonuc.GecikmeKaynagi = nodeRow("GOREVADI").ToString() & " / Temin"
            End If
        ElseIf geciktiTeminKaydi Then
            nodeRow("DURUM") = "Gecikti / Temin"
            nodeRow("DURUMKOD") = "GECIKTI_TEMIN"
            nodeRow("GECIKMEDAKIKA") = sapmaDakikaNode
            nodeRow("SAPMA") = GerceklesenGanttSapmaMetni(sapmaDakikaNode)
            ' An existing NEDEN text is kept; the default text is written only when it is blank.
            If nodeRow("NEDEN").ToString().Trim() = "" Then
                nodeRow("NEDEN") = "Teorik temin tarihi geçti; tamamlanma kaydı bulunamadı."
            End If
            If sapmaDakikaNode > sonuc.EnBuyukGecikmeDakika Then
                sonuc.EnBuyukGecikmeDakika = sapmaDakikaNode
                sonuc.GecikmeKaynagi = nodeRow("GOREVADI").ToString() & " / Temin"
            End If
        ElseIf devamEdenTeminKaydi OrElse kismiTeminKaydi Then
            ' Devam eden veya kısmi alımda gecikme gösterilmez.
            nodeRow("DURUM") = If(kismiTeminKaydi, "Kısmi Temin", "Temin Devam")
            nodeRow("DURUMKOD") = If(kismiTeminKaydi, "KISMI_TEMIN", "TEMIN_DEVAM")
            nodeRow("GECIKMEDAKIKA") = 0.0
            nodeRow("SAPMA") = ""
        ElseIf sapmaDakikaNode > 0.5 Then
            nodeRow("DURUM") = "Gecikmeli"
            nodeRow("DURUMKOD") = "OZET_GECIKTI"
            nodeRow("GECIKMEDAKIKA") = sapmaDakikaNode
            nodeRow("SAPMA") = GerceklesenGanttSapmaMetni(sapmaDakikaNode)
            If sapmaDakikaNode > sonuc.EnBuyukGecikmeDakika Then sonuc.EnBuyukGecikmeDakika = sapmaDakikaNode
            If sonuc.GecikmeKaynagi = "" Then sonuc.GecikmeKaynagi = gecikmeKaynagiMetni
            If sonuc.GecikmeKaynagi <> "" Then
                nodeRow("NEDEN") = "Gecikme kaynağı: " & sonuc.GecikmeKaynagi
            Else
                nodeRow("NEDEN") = "Alt operasyonların güncel bitişi teorik planı aştı."
            End If
        ElseIf sonuc.OperasyonVar AndAlso sonuc.TumOperasyonlarTamamlandi Then
            nodeRow("DURUM") = "Zamanında"
            nodeRow("DURUMKOD") = "OZET_ZAMANINDA"
            nodeRow("GECIKMEDAKIKA") = sapmaDakikaNode
            nodeRow("SAPMA") = GerceklesenGanttSapmaMetni(sapmaDakikaNode)
        Else
            ' Gecikmemiş ama tümü tamamlanmamış node plan / devam olarak kalır.
            nodeRow("DURUM") = "Plan / Devam"
            nodeRow("DURUMKOD") = "OZET_PLAN"
        End If

        ' The merged real range is written back, and a duration only when the end is not before
        ' the start. Procurement records measure it with GerceklesenGanttSatinalmaDakikasi.
        If sonuc.GercekBaslangic.HasValue Then nodeRow("GERCEKBASTAR") = sonuc.GercekBaslangic.Value
        If sonuc.GercekBitis.HasValue Then nodeRow("GERCEKBITTAR") = sonuc.GercekBitis.Value
        If sonuc.GercekBaslangic.HasValue AndAlso sonuc.GercekBitis.HasValue AndAlso sonuc.GercekBitis.Value >= sonuc.GercekBaslangic.Value Then
            Dim gercekSuredakika As Double
            If zamanindaTeminKaydi OrElse gecikliTeminKaydi OrElse geciktiTeminKaydi OrElse devamEdenTeminKaydi OrElse kismiTeminKaydi Then
                gercekSuredakika = GerceklesenGanttSatinalmaDakikasi(sonuc.GercekBaslangic.Value, sonuc.GercekBitis.Value)
            Else
                gercekSuredakika = (sonuc.GercekBitis.Value - sonuc.GercekBaslangic.Value).TotalMinutes
            End If
            nodeRow("GERCEKSUREDAKIKA") = gercekSuredakika
            nodeRow("GERCEKSURE") = GerceklesenGanttDakikaMetni(gercekSuredakika)
        End If

        ' The parent receives BASTAR as written and the clamped nodeBitis, not the BITTAR value
        ' that went through GerceklesenGanttGecerliBitis.
        sonuc.Baslangic = Convert.ToDateTime(nodeRow("BASTAR"))
        sonuc.Bitis = nodeBitis

        ziyaretEdilenler.Remove(nodeId)
        sonucCache(nodeId) = sonuc
        Return sonuc
    End Function

    ''' <summary>
    ''' Sort comparison for operation rows. Rows with a plan start come before rows without one,
    ''' then by plan start ascending, then by GANTTID. Two rows planned at 09:00 with ids 7 and 4
    ''' order as 4, 7.
    ''' </summary>
    Private Function GerceklesenGanttOperasyonSatiriKarsilastir(x As DataRow, y As DataRow) As Integer
        Dim xPlanVar As Boolean = Not Convert.IsDBNull(x("PLANBASTAR"))
        Dim yPlanVar As Boolean = Not Convert.IsDBNull(y("PLANBASTAR"))

        If xPlanVar AndAlso Not yPlanVar Then Return -1
        If Not xPlanVar AndAlso yPlanVar Then Return 1

        If xPlanVar AndAlso yPlanVar Then
            Dim planSirasi As Integer = Date.Compare(Convert.ToDateTime(x("PLANBASTAR")), Convert.ToDateTime(y("PLANBASTAR")))
            If planSirasi <> 0 Then Return planSirasi
        End If

        Return Convert.ToInt32(x("GANTTID")).CompareTo(Convert.ToInt32(y("GANTTID")))
    End Function

    ''' <summary>
    ''' Builds "GOREVADI / KAYNAK: NEDEN", leaving out each trimmed part that is blank. A task name
    ''' with only a reason gives "Kesim: reason text".
    ''' </summary>
    Private Function GerceklesenGanttGecikmeKaynagiMetni(row As DataRow) As String
        Dim metin As String = row("GOREVADI").ToString()
        If row("KAYNAK").ToString().Trim() <> "" Then
            metin &= " / " & row("KAYNAK").ToString().Trim()
        End If
        If row("NEDEN").ToString().Trim() <> "" Then
            metin &= ": " & row("NEDEN").ToString().Trim()
        End If
        Return metin
    End Function

    ''' <summary>
    ''' Each row's bar label joins the non-blank task name, status and real duration with " | ". A
    ''' row with no duration shows "Kesim | Gecikmeli".
    ''' </summary>
    Private Sub GerceklesenGanttGrafikMetinleriniHazirla()
        For Each satir As DataRow In dtGerceklesenGantt.Rows
            Dim parcalar As New List(Of String)
            Dim gorevAdi As String = satir("GOREVADI").ToString().Trim()
            Dim durum As String = satir("DURUM").ToString().Trim()
            Dim gercekSure As String = satir("GERCEKSURE").ToString().Trim()

            If gorevAdi <> "" Then parcalar.Add(gorevAdi)
            If durum <> "" Then parcalar.Add(durum)
            If gercekSure <> "" Then parcalar.Add(gercekSure)

            satir("GANTTMETIN") = String.Join(" | ", parcalar)
        Next
    End Sub

    Private Sub GerceklesenGanttGrafikPlanTarihleriniHazirla()
        For Each satir As DataRow In dtGerceklesenGantt.Rows
            ' Rows skipped here keep whatever PLAN_GRAFIK values they already had.
            If Convert.IsDBNull(satir("PLANBASTAR")) OrElse Convert.IsDBNull(satir("PLANBITTAR")) Then Continue For

            Dim planBaslangic As Date = Convert.ToDateTime(satir("PLANBASTAR"))
            Dim planBitis As Date = Convert.ToDateTime(satir("PLANBITTAR"))
            ' 02.01.1900 ve öncesi boş plan tarihi sayılır; çizilmez.
            If planBaslangic <= New Date(1900, 1, 2) Then Continue For
            Dim grafikBitis As Date = planBitis

            ' A zero-length operation plan bar gets a length from PLANSUREDAKIKA, then
            ' GERCEKSUREDAKIKA, then BITTAR minus BASTAR. Values up to half a minute count as
            ' none, and the bar is at least 1 minute. Plan 09:00–09:00 with a real duration of 45
            ' gives 09:00–09:45.
            If satir("SATIRTIPI").ToString() = "OPERASYON" AndAlso planBitis <= planBaslangic Then
                Dim operasyonSuredakika As Double = CDbl(GerceklesenGanttDecimalGetir(satir, "PLANSUREDAKIKA"))
                If operasyonSuredakika <= 0.5 Then
                    operasyonSuredakika = CDbl(GerceklesenGanttDecimalGetir(satir, "GERCEKSUREDAKIKA"))
                End If

                If operasyonSuredakika <= 0.5 AndAlso Not Convert.IsDBNull(satir("BASTAR")) AndAlso Not Convert.IsDBNull(satir("BITTAR")) Then
                    operasyonSuredakika = Math.Max(0, (Convert.ToDateTime(satir("BITTAR")) - Convert.ToDateTime(satir("BASTAR"))).TotalMinutes)
                End If

                grafikBitis = planBaslangic.AddMinutes(Math.Max(1, operasyonSuredakika))
            End If

            satir("PLAN_GRAFIKBASTAR") = planBaslangic
            satir("PLAN_GRAFIKBITTAR") = grafikBitis
        Next
    End Sub

    ''' <summary>
    ''' Reads one field from a Gantt control node as trimmed text. A missing node, Nothing or DBNull
    ''' give an empty string.
    ''' </summary>
    Private Function GerceklesenGanttNodeDegeri(node As DevExpress.XtraGantt.GanttControlNode, alanAdi As String) As String
        If node Is Nothing Then Return ""

        Dim deger As Object = node.GetValue(alanAdi)
        If deger Is Nothing OrElse Convert.IsDBNull(deger) Then Return ""
        Return deger.ToString().Trim()
    End Function

    Private Function GerceklesenGanttNodeTarihMetni(node As DevExpress.XtraGantt.GanttControlNode, alanAdi As String) As String
        Dim deger As String = GerceklesenGanttNodeDegeri(node, alanAdi)
        Dim tarih As Date
        ' Date.TryParse uses the current culture. Unparsable text and dates on or before
        ' 1900-01-02 both give an empty string.
        If Not Date.TryParse(deger, tarih) OrElse tarih <= New Date(1900, 1, 2) Then Return ""
        Return tarih.ToString("dd.MM.yyyy HH:mm")
    End Function

End Class
