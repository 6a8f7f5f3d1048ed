' Binds the planned-versus-actual Gantt table dtGerceklesenGantt to GanttControlGerceklesen and
' writes the two summary labels from the same table. GerceklesenGanttBaglaVeAyarla runs the two
' preparation steps, sorts and binds the view, maps tree and chart fields, and lays out columns
' through the two column helpers. It then fits the timeline to the data and, only on the first
' call, sets the initial expansion. GerceklesenGanttOzetiniGuncelle counts rows by DURUMKOD and
' finds the latest top-level finishes to build HTML-style label text.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Drawing

Partial Public Class FrmUretimEmri
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub GerceklesenGanttBaglaVeAyarla()
        ' These run before the data source is set, so whatever they write into dtGerceklesenGantt
        ' is present when the control first reads it.
        GerceklesenGanttGrafikPlanTarihleriniHazirla()
        GerceklesenGanttGrafikMetinleriniHazirla()
        ' The sort decides sibling order in the tree: SIRALAMA first, with USTID and GANTTID as
        ' tie-breakers.
        dtGerceklesenGantt.DefaultView.Sort = "SIRALAMA ASC,USTID ASC,GANTTID ASC"
        GanttControlGerceklesen.DataSource = dtGerceklesenGantt.DefaultView
        GanttControlGerceklesen.KeyFieldName = "GANTTID"
        GanttControlGerceklesen.ParentFieldName = "USTID"
        ' Rows whose USTID equals 0 become top-level nodes. Every other row nests under the row
        ' whose GANTTID matches its USTID.
        GanttControlGerceklesen.RootValue = 0
        GanttControlGerceklesen.ChartMappings.TextFieldName = "GANTTMETIN"
        GanttControlGerceklesen.ChartMappings.StartDateFieldName = "BASTAR"
        GanttControlGerceklesen.ChartMappings.FinishDateFieldName = "BITTAR"
        GanttControlGerceklesen.ChartMappings.BaselineStartDateFieldName = "PLAN_GRAFIKBASTAR"
        GanttControlGerceklesen.ChartMappings.BaselineFinishDateFieldName = "PLAN_GRAFIKBITTAR"
        GanttControlGerceklesen.TreeListMappings.KeyFieldName = "GANTTID"
        GanttControlGerceklesen.TreeListMappings.ParentFieldName = "USTID"
        GanttControlGerceklesen.RefreshDataSource()
        GanttControlGerceklesen.OptionsView.AutoWidth = False
        For Each gantKolon As DevExpress.XtraTreeList.Columns.TreeListColumn In GanttControlGerceklesen.Columns
            gantKolon.Visible = False
        Next
        GerceklesenGanttKolonAyarla("GOREVADI", "Bileşen & Operasyon", 300, 0)
        GerceklesenGanttKolonAyarla("DURUM", "Durum", 120, 1)
        GerceklesenGanttKolonAyarla("KAYNAK", "İstasyon", 145, 2)
        GerceklesenGanttTarihKolonuAyarla("PLANBASTAR", "Teorik Başlangıç", 125, 3)
        GerceklesenGanttTarihKolonuAyarla("PLANBITTAR", "Teorik Bitiş", 125, 4)
        GerceklesenGanttTarihKolonuAyarla("GERCEKBASTAR", "Gerçek Başlangıç", 125, 5)
        GerceklesenGanttTarihKolonuAyarla("GERCEKBITTAR", "Gerçek Bitiş", 125, 6)
        GerceklesenGanttTarihKolonuAyarla("BITTAR", "Güncel / Tahmini Bitiş", 135, 7)
        GerceklesenGanttKolonAyarla("GERCEKSURE", "Gerçek Süre", 90, 8)
        GerceklesenGanttKolonAyarla("DURUSSURE", "Duruş", 80, 9)
        GerceklesenGanttKolonAyarla("SAPMA", "Sapma", 100, 10)
        GerceklesenGanttKolonAyarla("KAPANMA", "Kapanan / Plan", 110, 11)
        GerceklesenGanttKolonAyarla("NEDEN", "Gecikme Nedeni", 320, 12)
        ' Visible indexes are applied again in array order once all columns are visible. This
        ' keeps the final order tied to this array even if setting an index during the first pass
        ' moved other columns.
        Dim gorunurKolonlar As String() = {"GOREVADI", "DURUM", "KAYNAK", "PLANBASTAR", "PLANBITTAR", "GERCEKBASTAR", "GERCEKBITTAR", "BITTAR", "GERCEKSURE", "DURUSSURE", "SAPMA", "KAPANMA", "NEDEN"}
        Dim gorunIndex As Integer
        For gorunIndex = 0 To gorunurKolonlar.Length - 1
            Dim gorunKolon As DevExpress.XtraTreeList.Columns.TreeListColumn = GanttControlGerceklesen.Columns(gorunurKolonlar(gorunIndex))
            If gorunKolon IsNot Nothing Then gorunKolon.VisibleIndex = gorunIndex
        Next
        ' The splitter is set to 72% of the control width, clamped to 780–1380. For example, width
        ' 1000 gives 720, raised to 780; width 1500 gives 1080; width 2500 gives 1800, capped at
        ' 1380.
        GanttControlGerceklesen.SplitterPosition = Math.Min(1380, Math.Max(780, CInt(GanttControlGerceklesen.ClientSize.Width * 0.72)))

        ' Both actual and plan columns are scanned, so the visible range covers both the chart
        ' bars and the baseline bars.
        Dim enErkenTarih As DateTime? = Nothing
        Dim enGecBitis As DateTime? = Nothing
        Dim baslangicKolonlari As String() = {"BASTAR", "PLANBASTAR"}
        Dim bitisKolonlari As String() = {"BITTAR", "PLANBITTAR"}
        For Each sat As DataRow In dtGerceklesenGantt.Rows
            For Each kolon As String In baslangicKolonlari
                If Convert.IsDBNull(sat(kolon)) Then Continue For
                Dim t As Date = Convert.ToDateTime(sat(kolon))
                ' Dates on or before 2 Jan 1900 are ignored. They can therefore never pull the
                ' range back to that year.
                If t > New Date(1900, 1, 2) AndAlso (enErkenTarih Is Nothing OrElse t < enErkenTarih.Value) Then enErkenTarih = t
            Next
            For Each kolon As String In bitisKolonlari
                If Convert.IsDBNull(sat(kolon)) Then Continue For
                Dim t As Date = Convert.ToDateTime(sat(kolon))
                If t > New Date(1900, 1, 2) AndAlso (enGecBitis Is Nothing OrElse t > enGecBitis.Value) Then enGecBitis = t
            Next
        Next
        ' The range is only set when both ends were found and the control has a handle and a
        ' non-zero client area.
        If enErkenTarih IsNot Nothing AndAlso enGecBitis IsNot Nothing AndAlso GanttControlGerceklesen.IsHandleCreated AndAlso GanttControlGerceklesen.ClientSize.Width > 0 AndAlso GanttControlGerceklesen.ClientSize.Height > 0 Then
            Dim toplamAralik As TimeSpan = enGecBitis.Value - enErkenTarih.Value
            ' Each side gets 3% of the total span, but at least 720 minutes. A 10-day span (14400
            ' min) gives 432, raised to 720. A 60-day span (86400 min) gives 2592 minutes.
            Dim solPay As Double = Math.Max(720.0, toplamAralik.TotalMinutes * 0.03)
            Dim sagPay As Double = Math.Max(720.0, toplamAralik.TotalMinutes * 0.03)
            GanttControlGerceklesen.SetTimelineVisibleRange(enErkenTarih.Value.AddMinutes(-solPay), enGecBitis.Value.AddMinutes(sagPay))
        End If
        ' Only the first bind collapses the tree and opens the top-level nodes. The flag is then
        ' cleared, so later rebinds leave the user's expansion as it is.
        If GerceklesenGanttIlkGorunum Then
            GanttControlGerceklesen.CollapseAll()
            For Each gantProje As DevExpress.XtraGantt.GanttControlNode In GanttControlGerceklesen.Nodes
                gantProje.Expanded = True
            Next
            GerceklesenGanttIlkGorunum = False
        End If
    End Sub
    ''' <summary>
    ''' Exits quietly when the bound table has no such field, so callers can name optional fields.
    ''' </summary>
    Private Sub GerceklesenGanttKolonAyarla(ByVal alanAdi As String, ByVal baslik As String, ByVal genislik As Integer, ByVal gorunurIndex As Integer)
        If GanttControlGerceklesen.Columns(alanAdi) Is Nothing Then Exit Sub
        With GanttControlGerceklesen.Columns(alanAdi)
            .Visible = True
            .Caption = baslik
            .Width = genislik
            .VisibleIndex = gorunurIndex
        End With
    End Sub
    Private Sub GerceklesenGanttTarihKolonuAyarla(ByVal alanAdi As String, ByVal baslik As String, ByVal genislik As Integer, ByVal gorunurIndex As Integer)
        GerceklesenGanttKolonAyarla(alanAdi, baslik, genislik, gorunurIndex)
        ' Checked again because the shared helper returns without signalling when the column is
        ' missing.
        If GanttControlGerceklesen.Columns(alanAdi) Is Nothing Then Exit Sub
        GanttControlGerceklesen.Columns(alanAdi).Format.FormatType = DevExpress.Utils.FormatType.DateTime
        GanttControlGerceklesen.Columns(alanAdi).Format.FormatString = "dd.MM.yyyy HH:mm"
    End Sub
    Private Sub GerceklesenGanttOzetiniGuncelle()
        ' Completed-late codes are counted separately from open-late codes, so the label can show
        ' the open share of the total.
        Dim gecTamamlanan As Integer = dtGerceklesenGantt.Select("DURUMKOD='GECIKTI' OR DURUMKOD='TEMIN_GECIKTI' OR DURUMKOD='UST_OPERASYON_GECIKTI'").Length
        Dim gecAcik As Integer = dtGerceklesenGantt.Select("DURUMKOD='GECIKTI_BASLAMADI' OR DURUMKOD='GECIKTI_DEVAM' OR DURUMKOD='GECIKTI_KISMI' OR DURUMKOD='GECIKTI_TEMIN'").Length
        Dim gecikti As Integer = gecTamamlanan + gecAcik
        Dim zamanındaydi As Integer = dtGerceklesenGantt.Select("DURUMKOD='ZAMANINDA' OR DURUMKOD='TEMIN_ZAMANINDA' OR DURUMKOD='UST_OPERASYON_ZAMANINDA'").Length
        Dim plandisi As Integer = dtGerceklesenGantt.Select("DURUMKOD='PLAN_DISI'").Length
        ' GECIKTI_DEVAM and GECIKTI_KISMI appear in both the open-late count and this in-progress
        ' count. Such a row therefore adds to both "Geciken" and "Devam".
        Dim devam As Integer = dtGerceklesenGantt.Select("DURUMKOD='DEVAM_EDIYOR' OR DURUMKOD='KISMI_KAPANDI' OR DURUMKOD='PLAN_DISI_DEVAM' OR DURUMKOD='GECIKTI_DEVAM' OR DURUMKOD='GECIKTI_KISMI' OR DURUMKOD='TEMIN_DEVAM' OR DURUMKOD='KISMI_TEMIN'").Length

        Dim planBitis As DateTime? = Nothing
        Dim guncelBitis As DateTime? = Nothing
        ' Only top-level node rows (negative NODEPARENTID) are read. The latest planned finish and
        ' the latest current finish are taken across them.
        For Each projeSatiri As DataRow In dtGerceklesenGantt.Select("SATIRTIPI='NODE' AND NODEPARENTID<0")
            Dim projePlanBitis As DateTime = Convert.ToDateTime(projeSatiri("PLANBITTAR"))
            Dim projeGuncelBitis As DateTime = Convert.ToDateTime(projeSatiri("BITTAR"))
            If planBitis Is Nothing OrElse projePlanBitis > planBitis.Value Then planBitis = projePlanBitis
            If guncelBitis Is Nothing OrElse projeGuncelBitis > guncelBitis.Value Then guncelBitis = projeGuncelBitis
        Next
        ' This default text stays when no top-level node row exists.
        Dim takvimOzet As String = "<b>PLAN / GERÇEKLEŞEN</b>  Ana plan ve güncel bitiş henüz hesaplanmadı."
        If planBitis IsNot Nothing AndAlso guncelBitis IsNot Nothing Then
            Dim sapmaDakika As Double = (guncelBitis.Value - planBitis.Value).TotalMinutes
            ' The colour uses a half-minute dead band: red when late by more than 0.5 minutes,
            ' green when early by more than 0.5, grey otherwise.
            Dim renk As String = If(sapmaDakika > 0.5, "#C62828", If(sapmaDakika < -0.5, "#2E7D32", "#616161"))
            takvimOzet = "<b>PLAN / GERÇEKLEŞEN</b>  Planlanan bitiş <b>" & planBitis.Value.ToString("dd.MM.yyyy HH:mm") & "</b>   " & "Güncel bitiş <b>" & guncelBitis.Value.ToString("dd.MM.yyyy HH:mm") & "</b>   " & "<color=" & renk & "><b>" & GerceklesenGanttSapmaMetni(sapmaDakika) & "</b></color>"
        End If
        ' "Tamamlanan" adds completed-late, on-time and plan-dışı rows. The open-late and
        ' in-progress rows are not part of that total.
        lblGerceklesenGanttOzet.Text = "<b>YÖNETİCİ ÖZETİ</b>   Tamamlanan <b>" & CStr(gecTamamlanan + zamanındaydi + plandisi) & "</b>   " & "<color=#C62828>Geciken <b>" & CStr(gecikti) & "</b> (açık <b>" & CStr(gecAcik) & "</b>)</color>   " & "<color=#2E7D32>Zamanında <b>" & CStr(zamanındaydi) & "</b></color>   " & "<color=#EF6C00>Devam <b>" & CStr(devam) & "</b></color>   " & "Plan dışı <b>" & CStr(plandisi) & "</b>"
        lblGerceklesenGanttTakvim.Text = takvimOzet
    End Sub
End Class
