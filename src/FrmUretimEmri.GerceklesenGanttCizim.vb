' Event handlers for the actual-progress Gantt control on the production order form. They colour
' task bars and task-list cells by a status code, draw the plan and actual bars stacked in one
' row, choose the label to the right of each bar, and build the tooltip. CustomDrawTask and
' NodeCellStyle share one rule: a row with a real finish date is re-classified as late or on time
' from its delay minutes, and the resulting codes map to the same palette, so list and chart
' agree. Text and tooltip fields are read through the GerceklesenGanttNodeDegeri and
' GerceklesenGanttNodeTarihMetni helpers. Each handler swallows exceptions, so a failure keeps
' whatever appearance or text was already set.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraBars.Docking

Partial Public Class FrmUretimEmri
    Inherits XtraForm

    Private Sub GanttControlGerceklesen_CustomDrawTask(ByVal sender As Object, ByVal e As DevExpress.XtraGantt.CustomDrawTaskEventArgs) Handles GanttControlGerceklesen.CustomDrawTask
        Try
            ' A missing field becomes an empty string, so a row without SATIRTIPI never matches
            ' "NODE" or "OPERASYON" below.
            Dim nodeSatirTipi As String = If(e.Node.GetValue("SATIRTIPI") Is Nothing, "", e.Node.GetValue("SATIRTIPI").ToString())
            Dim nodeParentId As Integer = -1
            ' A missing NODEPARENTID defaults to -1 and skips the hide rule; a non-numeric value
            ' makes TryParse yield 0, which counts as having a parent.
            Integer.TryParse(If(e.Node.GetValue("NODEPARENTID") Is Nothing, "-1", e.Node.GetValue("NODEPARENTID").ToString()), nodeParentId)
            Dim nodeDurumKod As String = If(e.Node.GetValue("DURUMKOD") Is Nothing, "", e.Node.GetValue("DURUMKOD").ToString())

            ' Child "NODE" rows are hidden unless their code is a supply, depot-consumption or
            ' parent-operation status. Setting Handled without drawing anything suppresses the
            ' default bar.
            If nodeSatirTipi = "NODE" AndAlso nodeParentId >= 0 AndAlso nodeDurumKod <> "DEPODAN_TUKETIM" AndAlso nodeDurumKod <> "UST_KOD_DEPODAN_TUKETIM" AndAlso nodeDurumKod <> "GECIKTI_TEMIN" AndAlso nodeDurumKod <> "TEMIN_ZAMANINDA" AndAlso nodeDurumKod <> "TEMIN_GECIKTI" AndAlso nodeDurumKod <> "TEMIN_DEVAM" AndAlso nodeDurumKod <> "KISMI_TEMIN" AndAlso nodeDurumKod <> "UST_OPERASYON_GECIKTI" AndAlso nodeDurumKod <> "UST_OPERASYON_ZAMANINDA" Then
                e.Handled = True
                Return
            End If

            ' Renk limiti: görev zamanında kaldıysa, geciktiyse veya devam ediyorsa pastel zeminle net durumu göster.
            Dim durumKod As String = nodeDurumKod
            Dim gerceksonBitis As Object = e.Node.GetValue("GERCEKBITTAR")
            ' A finish date on or before 1900-01-02 is treated as no real finish, the same as null
            ' or DBNull.
            Dim gerceklesenVar As Boolean = gerceksonBitis IsNot Nothing AndAlso Not Convert.IsDBNull(gerceksonBitis) AndAlso Convert.ToDateTime(gerceksonBitis) > New DateTime(1900, 1, 2)
            ' Off-plan and depot-consumption codes keep their own colour even after finishing;
            ' every other finished row is reduced to late or on time.
            If gerceklesenVar _
                AndAlso durumKod <> "PLAN_DISI" _
                AndAlso durumKod <> "PLAN_DISI_DEVAM" _
                AndAlso durumKod <> "DEPODAN_TUKETIM" _
                AndAlso durumKod <> "UST_KOD_DEPODAN_TUKETIM" Then
                Dim gecikmeDk As Double = 0
                Dim gecikmeValue As Object = e.Node.GetValue("GECIKMEDAKIKA")
                If gecikmeValue IsNot Nothing AndAlso Not Convert.IsDBNull(gecikmeValue) Then gecikmeDk = Convert.ToDouble(gecikmeValue)
                ' The half-minute threshold absorbs rounding. A delay of 0.4 gives "ZAMANINDA", 3
                ' gives "GECIKTI", and a null delay stays 0, giving "ZAMANINDA".
                durumKod = If(gecikmeDk > 0.5, "GECIKTI", "ZAMANINDA")
            End If

            ' Codes not listed here leave the appearance untouched. The operation branch below
            ' falls back to the neutral not-started colours when BackColor is still empty.
            Select Case durumKod
                Case "GECIKTI", "OZET_GECIKTI", "GECIKTI_BASLAMADI", "GECIKTI_DEVAM", "GECIKTI_KISMI", "GECIKTI_TEMIN", "TEMIN_GECIKTI", "UST_OPERASYON_GECIKTI"
                    e.Appearance.BackColor = Color.FromArgb(229, 115, 115)
                    e.Appearance.BackColor2 = Color.FromArgb(229, 115, 115)
                    e.Appearance.BorderColor = Color.FromArgb(198, 40, 40)
                    e.Appearance.ProgressColor = Color.FromArgb(198, 40, 40)
                    e.Appearance.ForeColor = Color.FromArgb(127, 0, 0)
                Case "ZAMANINDA", "OZET_ZAMANINDA", "TEMIN_ZAMANINDA", "UST_OPERASYON_ZAMANINDA"
                    e.Appearance.BackColor = Color.FromArgb(102, 187, 106)
                    e.Appearance.BackColor2 = Color.FromArgb(102, 187, 106)
                    e.Appearance.BorderColor = Color.FromArgb(46, 125, 50)
                    e.Appearance.ProgressColor = Color.FromArgb(46, 125, 50)
                    e.Appearance.ForeColor = Color.FromArgb(27, 94, 32)
                ' Depot consumption uses the on-time palette even though it skips the finish-date
                ' re-classification above.
                Case "DEPODAN_TUKETIM", "UST_KOD_DEPODAN_TUKETIM"
                    e.Appearance.BackColor = Color.FromArgb(102, 187, 106)
                    e.Appearance.BackColor2 = Color.FromArgb(102, 187, 106)
                    e.Appearance.BorderColor = Color.FromArgb(46, 125, 50)
                    e.Appearance.ProgressColor = Color.FromArgb(46, 125, 50)
                    e.Appearance.ForeColor = Color.FromArgb(27, 94, 32)
                Case "DEVAM_EDIYOR", "KISMI_KAPANDI", "PLAN_DISI", "PLAN_DISI_DEVAM", "TEMIN_DEVAM", "KISMI_TEMIN"
                    e.Appearance.BackColor = Color.FromArgb(255, 167, 38)
                    e.Appearance.BackColor2 = Color.FromArgb(255, 167, 38)
                    e.Appearance.BorderColor = Color.FromArgb(239, 108, 0)
                    e.Appearance.ProgressColor = Color.FromArgb(239, 108, 0)
                    e.Appearance.ForeColor = Color.FromArgb(93, 42, 0)
                Case "BASLAMADI", "PLAN", "OZET_PLAN"
                    e.Appearance.BackColor = Color.FromArgb(176, 190, 197)
                    e.Appearance.BackColor2 = Color.FromArgb(176, 190, 197)
                    e.Appearance.BorderColor = Color.FromArgb(96, 125, 139)
                    e.Appearance.ProgressColor = Color.FromArgb(96, 125, 139)
                    e.Appearance.ForeColor = Color.FromArgb(38, 50, 56)
            End Select

            ' The baseline colour is set for every row, including rows that fall back to default
            ' drawing.
            e.Appearance.BaselineColor = Color.FromArgb(25, 118, 210)
            ' Custom geometry is only needed when the row has both baseline dates. Otherwise the
            ' control draws the bar with the colours set above.
            If e.Info IsNot Nothing AndAlso e.Info.BaselineStartDate.HasValue AndAlso e.Info.BaselineFinishDate.HasValue Then
                Dim visibleBaselineBounds = e.Info.BaselineBounds
                Dim visibleShapeBounds = e.Info.ShapeBounds
                ' Very short bars are widened to 8 px around their centre so they stay visible.
                ' For example, width 2 at X=100 becomes X=97, width 8.
                If visibleBaselineBounds.Width < 8 Then
                    visibleBaselineBounds.X = visibleBaselineBounds.X - (8 - visibleBaselineBounds.Width) / 2.0F
                    visibleBaselineBounds.Width = 8.0F
                End If
                If visibleShapeBounds.Width < 8 Then
                    visibleShapeBounds.X = visibleShapeBounds.X - (8 - visibleShapeBounds.Width) / 2.0F
                    visibleShapeBounds.Width = 8.0F
                End If
                Dim hasVisibleDifferentProductionPlan As Boolean = False
                ' Only operation rows check whether the plan and actual ranges are both real
                ' intervals. Such rows are drawn stacked even when the control reports no baseline
                ' duration.
                If nodeSatirTipi = "OPERASYON" Then
                    Dim planBaslangic = e.Node.GetValue("PLAN_GRAFIKBASTAR")
                    Dim planBitis = e.Node.GetValue("PLAN_GRAFIKBITTAR")
                    Dim realBaslangic = e.Node.GetValue("BASTAR")
                    Dim realBitis = e.Node.GetValue("BITTAR")
                    If planBaslangic IsNot Nothing AndAlso planBitis IsNot Nothing AndAlso realBaslangic IsNot Nothing AndAlso realBitis IsNot Nothing _
                        AndAlso Not Convert.IsDBNull(planBaslangic) AndAlso Not Convert.IsDBNull(planBitis) AndAlso Not Convert.IsDBNull(realBaslangic) AndAlso Not Convert.IsDBNull(realBitis) Then
                        ' Both ranges must have positive length; an equal start and end on either
                        ' side leaves the flag False.
                        hasVisibleDifferentProductionPlan = Convert.ToDateTime(planBitis) > Convert.ToDateTime(planBaslangic) AndAlso Convert.ToDateTime(realBitis) > Convert.ToDateTime(realBaslangic)
                    End If
                End If

                ' Both the task and its baseline must be longer than half a minute to count as
                ' visible.
                Dim baseLineVisible As Boolean = (e.Duration.HasValue AndAlso e.Duration.Value.TotalMinutes > 0.5 AndAlso e.Info.BaselineDuration.HasValue AndAlso e.Info.BaselineDuration.Value.TotalMinutes > 0.5)
                If hasVisibleDifferentProductionPlan OrElse baseLineVisible Then
                    Dim planBarHeight As Single = 16.0F
                    ' The 16 px block is centred vertically in the row: a 7 px plan strip on top,
                    ' a 2 px gap, then a 7 px actual strip. With a 24 px row starting at 0, the
                    ' plan strip spans 4–11 and the actual strip spans 13–20.
                    Dim planBarY As Single = e.Info.RowBounds.Top + (e.Info.RowBounds.Height - planBarHeight) / 2.0F
                    visibleBaselineBounds.Y = planBarY
                    visibleBaselineBounds.Height = 7.0F
                    visibleShapeBounds.Y = planBarY + 7.0F + 2.0F
                    visibleShapeBounds.Height = 7.0F
                    ' The plan strip gets its own fixed fill and border, independent of the status
                    ' palette.
                    e.Cache.FillRectangle(Color.FromArgb(144, 202, 249), visibleBaselineBounds)
                    e.Cache.DrawRectangle(visibleBaselineBounds.X, visibleBaselineBounds.Y, visibleBaselineBounds.Width, visibleBaselineBounds.Height, Color.FromArgb(25, 118, 210), 1)
                    If nodeSatirTipi = "OPERASYON" Then
                        ' Operation rows are drawn as a flat strip in the status colours without a
                        ' progress fill. The empty-colour fallbacks cover codes that matched no
                        ' case above.
                        Dim kapanmisGercekZemin As Color = e.Appearance.BackColor
                        Dim kapanmisGercekBorder As Color = e.Appearance.BorderColor
                        If kapanmisGercekZemin.IsEmpty Then kapanmisGercekZemin = Color.FromArgb(176, 190, 197)
                        If kapanmisGercekBorder.IsEmpty Then kapanmisGercekBorder = Color.FromArgb(96, 125, 139)
                        e.Cache.FillRectangle(kapanmisGercekZemin, visibleShapeBounds)
                        e.Cache.DrawRectangle(visibleShapeBounds.X, visibleShapeBounds.Y, visibleShapeBounds.Width, visibleShapeBounds.Height, kapanmisGercekBorder, 1)
                    Else
                        ' Other rows use the control's shape drawing, so progress is still shown
                        ' inside the shortened strip.
                        e.DrawShape(visibleShapeBounds, e.Progress)
                    End If
                    ' Once the bar is drawn by hand and Handled is set, the default rendering is
                    ' skipped. Texts and link points must therefore be drawn here, or they would
                    ' disappear.
                    e.DrawLeftText()
                    e.DrawInsideText()
                    e.DrawRightText()
                    e.DrawLeftLinkPoint()
                    e.DrawRightLinkPoint()
                    e.Handled = True
                Else
                    ' When the plan is not shown separately, only the widened baseline is drawn.
                    ' Handled stays False, so the control still draws the task bar normally.
                    e.DrawBaseline(visibleBaselineBounds)
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>Görev listesi hücrelerini durum ve gecikmeye göre CustomDrawTask'ın renkleriyle boyar.</summary>
    Private Sub GanttControlGerceklesen_NodeCellStyle(sender As Object, e As DevExpress.XtraTreeList.GetCustomNodeCellStyleEventArgs) Handles GanttControlGerceklesen.NodeCellStyle
        Try
            ' The If operator replaces only Nothing; a DBNull value turns into an empty string
            ' through ToString, so it matches no case.
            Dim durumKod As String = If(e.Node.GetValue("DURUMKOD"), "").ToString()
            Dim gercekBitis As Object = e.Node.GetValue("GERCEKBITTAR")
            ' Same re-classification rule as CustomDrawTask. Here a null or DBNull delay also
            ' gives "ZAMANINDA".
            If gercekBitis IsNot Nothing AndAlso Not Convert.IsDBNull(gercekBitis) AndAlso Convert.ToDateTime(gercekBitis) > New DateTime(1900, 1, 2) _
                AndAlso Not {"PLAN_DISI", "PLAN_DISI_DEVAM", "DEPODAN_TUKETIM", "UST_KOD_DEPODAN_TUKETIM"}.Contains(durumKod) Then
                Dim gecikme As Object = e.Node.GetValue("GECIKMEDAKIKA")
                durumKod = If(gecikme IsNot Nothing AndAlso Not Convert.IsDBNull(gecikme) AndAlso Convert.ToDouble(gecikme) > 0.5, "GECIKTI", "ZAMANINDA")
            End If
            Select Case durumKod
                Case "GECIKTI", "OZET_GECIKTI", "GECIKTI_BASLAMADI", "GECIKTI_DEVAM", "GECIKTI_KISMI", "GECIKTI_TEMIN", "TEMIN_GECIKTI", "UST_OPERASYON_GECIKTI"
                    e.Appearance.BackColor = Color.FromArgb(229, 115, 115)
                    e.Appearance.ForeColor = Color.FromArgb(127, 0, 0)
                ' Depot consumption shares the on-time colours, as it does on the bars.
                Case "ZAMANINDA", "OZET_ZAMANINDA", "TEMIN_ZAMANINDA", "UST_OPERASYON_ZAMANINDA", "DEPODAN_TUKETIM", "UST_KOD_DEPODAN_TUKETIM"
                    e.Appearance.BackColor = Color.FromArgb(102, 187, 106)
                    e.Appearance.ForeColor = Color.FromArgb(27, 94, 32)
                Case "DEVAM_EDIYOR", "KISMI_KAPANDI", "PLAN_DISI", "PLAN_DISI_DEVAM", "TEMIN_DEVAM", "KISMI_TEMIN"
                    e.Appearance.BackColor = Color.FromArgb(255, 167, 38)
                    e.Appearance.ForeColor = Color.FromArgb(93, 42, 0)
                Case "BASLAMADI", "PLAN", "OZET_PLAN"
                    e.Appearance.BackColor = Color.FromArgb(176, 190, 197)
                    e.Appearance.ForeColor = Color.FromArgb(38, 50, 56)
            End Select
        Catch
        End Try
    End Sub

    Private Sub GanttControlGerceklesen_CustomTaskDisplayText(ByVal sender As Object, ByVal e As DevExpress.XtraGantt.CustomTaskDisplayTextEventArgs) Handles GanttControlGerceklesen.CustomTaskDisplayText
        Try
            ' All three texts are cleared first, so only the right-hand text is ever shown and
            ' returning early leaves the bar unlabelled.
            e.LeftText = ""
            e.InsideText = ""
            e.RightText = ""

            ' This uses the raw DURUMKOD without the finish-date re-classification, so the label
            ' can differ from the bar colour for finished rows.
            Dim durumKod As String = GerceklesenGanttNodeDegeri(e.Node, "DURUMKOD")
            Dim gerceksonSure As String = GerceklesenGanttNodeDegeri(e.Node, "GERCEKSURE")
            Dim sapmaDegeri As String = GerceklesenGanttNodeDegeri(e.Node, "SAPMA")

            ' Depot-consumption rows get no label at all.
            If durumKod = "DEPODAN_TUKETIM" OrElse durumKod = "UST_KOD_DEPODAN_TUKETIM" Then
                Return
            End If

            Dim kararMetni As String = ""
            ' Codes not listed here, such as "ZAMANINDA" or "BASLAMADI", leave the verdict empty,
            ' so the real duration is shown instead.
            Select Case durumKod
                Case "GECIKTI", "OZET_GECIKTI", "GECIKTI_BASLAMADI", "GECIKTI_DEVAM", "GECIKTI_KISMI", "UST_OPERASYON_GECIKTI"
                    kararMetni = "Gecikti"
                Case "GECIKTI_TEMIN", "TEMIN_GECIKTI"
                    kararMetni = "Geciken temin"
                Case "DEVAM_EDIYOR", "KISMI_KAPANDI"
                    kararMetni = "Devam"
                Case "TEMIN_DEVAM", "KISMI_TEMIN"
                    kararMetni = "Temin devam"
                Case "PLAN_DISI", "PLAN_DISI_DEVAM"
                    kararMetni = "Plan dışı"
            End Select

            ' A verdict takes priority over the duration. The duration is only shown when there is
            ' no verdict.
            If gerceksonSure <> "" AndAlso kararMetni = "" Then e.RightText = gerceksonSure
            If kararMetni <> "" Then
                ' A deviation is appended after a middle dot. For example, "GECIKTI" with SAPMA
                ' "15 dk" gives "Gecikti · 15 dk".
                If sapmaDegeri <> "" Then kararMetni &= " · " & sapmaDegeri
                e.RightText = kararMetni
            End If
        Catch
        End Try
    End Sub

    Private Sub GanttControlGerceklesen_TaskToolTipShowing(ByVal sender As Object, ByVal e As DevExpress.XtraGantt.GanttTaskToolTipShowingEventArgs) Handles GanttControlGerceklesen.TaskToolTipShowing
        Try
            ' Tooltip lines are collected in display order, and each field is added only when it
            ' is non-empty.
            Dim detayParcalari As New List(Of String)()
            Dim gorevAdi As String = GerceklesenGanttNodeDegeri(e.Node, "GOREVADI")
            Dim durumMetni As String = GerceklesenGanttNodeDegeri(e.Node, "DURUM")
            Dim kaynakMetni As String = GerceklesenGanttNodeDegeri(e.Node, "KAYNAK")
            Dim gerceksonSure As String = GerceklesenGanttNodeDegeri(e.Node, "GERCEKSURE")
            Dim sapmaDegeri As String = GerceklesenGanttNodeDegeri(e.Node, "SAPMA")
            Dim durusSuresi As String = GerceklesenGanttNodeDegeri(e.Node, "DURUSSURE")
            Dim kapanmaOrani As String = GerceklesenGanttNodeDegeri(e.Node, "KAPANMA")
            Dim nedenMetni As String = GerceklesenGanttNodeDegeri(e.Node, "NEDEN")
            If gorevAdi <> "" Then detayParcalari.Add(gorevAdi)
            If durumMetni <> "" Then detayParcalari.Add("Durum: " & durumMetni)
            If kaynakMetni <> "" Then detayParcalari.Add("İstasyon: " & kaynakMetni)
            Dim planBas As String = GerceklesenGanttNodeTarihMetni(e.Node, "PLANBASTAR")
            Dim planBit As String = GerceklesenGanttNodeTarihMetni(e.Node, "PLANBITTAR")
            ' The pair is shown when either end is present, so a missing start leaves an empty
            ' slot before the dash.
            If planBas <> "" OrElse planBit <> "" Then detayParcalari.Add("Teorik: " & planBas & " - " & planBit)
            Dim gercBas As String = GerceklesenGanttNodeTarihMetni(e.Node, "GERCEKBASTAR")
            Dim gercBit As String = GerceklesenGanttNodeTarihMetni(e.Node, "GERCEKBITTAR")
            ' Actual dates follow the same rule as the theoretical pair. GERCEKBITTAR is read as
            ' text here, so the 1900 sentinel used for colouring is not applied.
            If gercBas <> "" OrElse gercBit <> "" Then detayParcalari.Add("Gerçek: " & gercBas & " - " & gercBit)
            If gerceksonSure <> "" Then detayParcalari.Add("Gerçek süre: " & gerceksonSure)
            If sapmaDegeri <> "" Then detayParcalari.Add("Sapma: " & sapmaDegeri)
            If durusSuresi <> "" Then detayParcalari.Add("Duruş: " & durusSuresi)
            If kapanmaOrani <> "" Then detayParcalari.Add("Kapanan / Plan: " & kapanmaOrani)
            If nedenMetni <> "" Then detayParcalari.Add("Açıklama: " & nedenMetni)

            ' Lines are joined with CR/LF. When every field is empty, the tooltip text is an empty
            ' string.
            e.Text = String.Join(vbCrLf, detayParcalari)
        Catch
        End Try
    End Sub

End Class
