' Plans when production operations can run on each machine and records the results as rows for a
' Gantt chart. GetMachineFreeSlot seeds MachineSchedule the first time it sees a machine, using
' one busy interval built from the work still open on that machine (GetPendingWorkMinutes). It
' then moves a candidate start forward until the job's span overlaps no stored interval.
' AddWorkingTime turns a number of minutes into an end time by skipping non-working hours, breaks
' and weekends, and it caches each machine's shift and breaks in MachineWorkingHoursCache and
' MachineBreaksCache. Every helper reuses the caller's open SqlCommand: it sets CommandText, adds
' its own parameter and removes that parameter afterwards. The remaining handlers lock published
' request and operation rows in the grids, and load or reset the actual-operations Gantt.
Imports System.Data.SqlClient
Imports ObredexCommon
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGantt
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes

Partial Public Class FrmUretimEmri
    Inherits DevExpress.XtraEditors.XtraForm

    ' Kilitli satırların ID'lerini saklayacak liste

    ' Makine mesai saatleri için önbellek

    ' Gantt chart için DataTable


    ' HİBRİT GÖNÜLLÜ BAĞ - Takvim (Schedule) Kontrolü için Değişkenler
    ' Makine bazlı çalışma takvimini tutar: Key=MakineKodu, Value=Listede dolu zaman dilimleri(Job Intervals)

    ' ---- GERÇEKLEŞEN GANTT (Gerçekleşen İşlemler sekmesi) ----
    ' İlk görünüm: henüz YENİLE'ye basılmadan GerceklesenGanttYukle çağrılmasın, görsel boş kalsın.

    Private Function GetPendingWorkMinutes(makine As String, komut As SqlCommand, Optional CurrentEmrID As Integer = 0) As Double
        ' Returns the open workload on a machine in minutes. Each open line's duration is scaled
        ' by the fraction of its quantity still remaining, and the results are added up. Any
        ' exception returns 0, so that machine looks empty.
        Try
            Dim haricFiltre As String = ""
            ' Leaves out the lines of the order being planned, so they do not count as load
            ' already on the machine. CurrentEmrID is an Integer, so only digits are added to the
            ' SQL text.
            If CurrentEmrID > 0 Then haricFiltre = " AND T5.URTISHARFISID <> " & CStr(CurrentEmrID)
            ' For each uncancelled line on this station, on slips whose type has URTGENFTTIP '1',
            ' the query takes the line quantity minus the summed quantity of uncancelled lines
            ' with the same URTISHAROPRTAKIPNO on slips of type '2'. Only rows where that
            ' remainder is above zero come back. SirketName and MasterName act as database
            ' prefixes in the db..table form.
            komut.CommandText = "SELECT SS.URTISHARSURE, SS.KalanIsEmriMiktari, SS.URTISHARMIKTAR FROM( " & vbCrLf &
                "                SELECT " & vbCrLf &
                "            " & vbTab & vbTab & "T5.URTISHAROPERASYON," & vbCrLf &
                "                    T5.URTISHARSURE," & vbCrLf &
                "                    T5.URTISHARMIKTAR," & vbCrLf &
                "                    T5.URTISHARMIKTAR " & vbCrLf &
                "                    - ISNULL(( " & vbCrLf &
                "                        Select SUM(TX1.URTISHARMIKTAR)" & vbCrLf &
                "                        FROM " & Islemler.SirketName & "..TURTISHAR TX1 WITH(NOLOCK) " & vbCrLf &
                "                        Join " & Islemler.SirketName & "..TURTISFIS TX2 WITH(NOLOCK) ON TX1.URTISHARFISID = TX2.URTISID " & vbCrLf &
                "                        WHERE TX2.URTISTIPNO IN (SELECT URTGENFTNO FROM " & Islemler.MasterName & "..TURTGENFISTIP WHERE URTGENFTTIP='2') " & vbCrLf &
                "                        And TX1.URTISHAROPRTAKIPNO = T5.URTISHAROPRTAKIPNO And TX1.URTISHARIPTALFLAG=0  GROUP BY TX1.URTISHAROPRTAKIPNO " & vbCrLf &
                "                    ), 0) AS KalanIsEmriMiktari " & vbCrLf &
                "                FROM " & Islemler.SirketName & "..TURTISHAR T5 WITH(NOLOCK) " & vbCrLf &
                "                LEFT JOIN " & Islemler.SirketName & "..TURTISFIS T6 WITH(NOLOCK) ON(T5.URTISHARFISID = T6.URTISID) " & vbCrLf &
                "                WHERE T5.URTISHARIPTALFLAG = 0 And T6.URTISTIPNO IN (SELECT URTGENFTNO FROM " & Islemler.MasterName & "..TURTGENFISTIP WHERE URTGENFTTIP='1') " & vbCrLf &
                "            " & vbTab & "And T5.URTISHARISTASYON=@Makine" & haricFiltre & vbCrLf &
                "                GROUP BY T5.URTISHAROPRTAKIPNO, T5.URTISHARSTKKOD, T5.URTISHARMIKTAR, T5.URTISHARISEMRNO, T5.URTISHAROPERASYON, T5.URTISHARSURE)SS WHERE SS.KalanIsEmriMiktari>0"
            Dim adapter As New SqlDataAdapter(komut)
            Dim tablo As New DataTable()
            ' The parameter is added after the adapter is built, which works because the adapter
            ' holds this same command object. A Nothing machine is sent as an empty string.
            komut.Parameters.AddWithValue("@Makine", If(makine, ""))
            Try
                adapter.Fill(tablo)
            Finally
                ' The parameter is removed in Finally, even if Fill fails. Otherwise the next
                ' helper's AddWithValue("@Makine") on this shared command would add a second
                ' parameter with the same name.
                komut.Parameters.RemoveAt("@Makine")
            End Try
            Dim toplam As Double = 0
            For Each satir As DataRow In tablo.Rows
                Dim sureMetni As String = satir("URTISHARSURE").ToString()
                ' A null remaining quantity becomes 0, so that line adds no minutes.
                Dim kalanMiktar As Decimal = If(satir("KalanIsEmriMiktari") IsNot DBNull.Value, CDec(satir("KalanIsEmriMiktari")), 0D)
                Dim emirMiktari As Decimal = If(satir("URTISHARMIKTAR") IsNot DBNull.Value, CDec(satir("URTISHARMIKTAR")), 1D)
                ' A null or zero order quantity becomes 1, which avoids dividing by zero; the
                ' ratio then equals the remaining quantity itself.
                If emirMiktari = 0D Then emirMiktari = 1D
                ' The duration text is read as hours:minutes, and anything after a second colon is
                ' ignored. Text without a colon counts as 0 minutes. A part that is not numeric
                ' makes CDbl throw, and the outer Catch then returns 0 for the whole machine.
                Dim parcalar As String() = sureMetni.Split(":"c)
                Dim dakika As Double = 0
                If Not (parcalar.Length < 2) Then dakika = CDbl(parcalar(0)) * 60 + CDbl(parcalar(1))
                ' Example: "02:30" is 150 minutes. With an order quantity of 100 and 40 remaining,
                ' this line adds 150 × 0.4 = 60 minutes.
                toplam += dakika * (Convert.ToDouble(kalanMiktar) / Convert.ToDouble(emirMiktari))
            Next
            Return toplam
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Returns the latest operation finish date stored for the station. The database falls back to
    ''' its own GETDATE() when the station has no rows. An empty station, a result that is not a
    ''' date, or any exception gives _CalculationTime.
    ''' </summary>
    Private Function GetIstasyonMusaitlik(Istasyon As String, komut As SqlCommand) As DateTime
        Try
            If String.IsNullOrEmpty(Istasyon) Then Return _CalculationTime
            komut.CommandText = "SELECT ISNULL(MAX(URTEMRISOPRBITTAR), GETDATE()) FROM " & Islemler.SirketName & "..TURTEMRISOPR WHERE URTEMRISOPRISTASYON=@Istasyon"
            komut.Parameters.AddWithValue("@Istasyon", Istasyon)
            Dim sonuc As Object
            Try
                sonuc = komut.ExecuteScalar()
            Finally
                komut.Parameters.RemoveAt("@Istasyon")
            End Try
            If sonuc IsNot Nothing AndAlso IsDate(sonuc) Then Return CDate(sonuc)
        Catch ex As Exception
        End Try
        Return _CalculationTime
    End Function

    ''' <summary>
    ''' Adds one task row to dtGanttData, with YUZDE always 0. If the table has not been created
    ''' nothing happens. Any exception while filling the row, such as a column the table lacks, is
    ''' swallowed, and the row is not added.
    ''' </summary>
    Private Sub GanttSatirEkle(ID As Integer, UstID As Integer, GorevAdi As String, Baslangic As DateTime, Bitis As DateTime, Sure As Double, Kaynak As String, Optional Siralama As Integer = 0, Optional Durum As String = "")
        Try
            If dtGanttData IsNot Nothing Then
                Dim satir As DataRow = dtGanttData.NewRow()
                satir("GANTTID") = ID
                satir("USTID") = UstID
                satir("GOREVADI") = GorevAdi
                satir("BASTAR") = Baslangic
                satir("BITTAR") = Bitis
                satir("SURE") = Sure
                satir("KAYNAK") = Kaynak
                satir("YUZDE") = 0
                satir("DURUM") = Durum
                satir("SIRALAMA") = Siralama
                dtGanttData.Rows.Add(satir)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Colours each Gantt bar by its DURUM value. Any value not listed, including empty, keeps the
    ''' control's default appearance.
    ''' </summary>
    Private Sub GanttControl1_CustomDrawTask(sender As Object, e As DevExpress.XtraGantt.CustomDrawTaskEventArgs)
        Try
            Dim durum As String = If(e.Node.GetValue("DURUM") IsNot Nothing, e.Node.GetValue("DURUM").ToString(), "")
            Select Case durum
                Case "SATINALMA"
                    e.Appearance.BackColor = Color.Gold
                    e.Appearance.ForeColor = Color.Black
                Case "FASON"
                    e.Appearance.BackColor = Color.DarkOrange
                    e.Appearance.ForeColor = Color.Black
                Case "OPERASYON"
                    e.Appearance.BackColor = Color.Blue
                    e.Appearance.ForeColor = Color.Black
                Case "DOLULUK"
                    e.Appearance.BackColor = Color.DarkCyan
                    e.Appearance.ForeColor = Color.Black
                Case "ROOT"
                    e.Appearance.BackColor = Color.OrangeRed
                    e.Appearance.ForeColor = Color.Black
            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Adds working minutes to a start time and returns the calendar end time. Only shift hours on
    ''' Monday to Friday count, and time inside merged break intervals is skipped. If the
    ''' calculation throws, it falls back to plain clock addition.
    ''' </summary>
    Private Function AddWorkingTime(Baslangic As DateTime, DakikaEkle As Double, Makine As String, komut As SqlCommand) As DateTime
        Try
            Dim simdiki As DateTime = Baslangic
            Dim kalanDakika As Double = DakikaEkle
            If kalanDakika <= 0 Then Return Baslangic

            ' These defaults (08:00 to 18:30) are used when the machine has no TMAKINEMESAI row or
            ' its values fail TimeSpan.TryParse.
            Dim mesaiBaslangic As New TimeSpan(8, 0, 0)
            Dim mesaiBitis As New TimeSpan(18, 30, 0)
            Dim molalar As New List(Of (Start As TimeSpan, Finish As TimeSpan))()
            Dim birlesikMolalar As New List(Of (Start As TimeSpan, Finish As TimeSpan))()

            Try
                ' The shift is read from the database once per machine. After that, the cached
                ' pair is used.
                If MachineWorkingHoursCache.ContainsKey(Makine) Then
                    Dim saatler As Tuple(Of TimeSpan, TimeSpan) = MachineWorkingHoursCache(Makine)
                    mesaiBaslangic = saatler.Item1
                    mesaiBitis = saatler.Item2
                Else
                    komut.CommandText = "SELECT TOP 1 MAKMESBASSAAT, MAKMESBITSAAT FROM " & Islemler.SirketName & "..TMAKINEMESAI WHERE MAKMESMAKKOD=@Makine"
                    Dim mesaiTablo As New DataTable()
                    Using adapter As New SqlDataAdapter(komut)
                        komut.Parameters.AddWithValue("@Makine", If(Makine, ""))
                        Try
                            adapter.Fill(mesaiTablo)
                        Finally
                            komut.Parameters.RemoveAt("@Makine")
                        End Try
                        If mesaiTablo.Rows.Count > 0 Then
                            Dim okunanSaat As TimeSpan
                            If TimeSpan.TryParse(mesaiTablo.Rows(0)("MAKMESBASSAAT").ToString(), okunanSaat) Then mesaiBaslangic = okunanSaat
                            If TimeSpan.TryParse(mesaiTablo.Rows(0)("MAKMESBITSAAT").ToString(), okunanSaat) Then mesaiBitis = okunanSaat
                        End If
                    End Using
                    ' The pair is cached even when no row was found, so a machine without a shift
                    ' row is not queried again and keeps the defaults.
                    MachineWorkingHoursCache.Add(Makine, Tuple.Create(mesaiBaslangic, mesaiBitis))
                End If

                If MachineBreaksCache.ContainsKey(Makine) Then
                    molalar = MachineBreaksCache(Makine)
                Else
                    Dim yeniMolalar As New List(Of (Start As TimeSpan, Finish As TimeSpan))()
                    komut.CommandText = "SELECT MAKMOLABASSAAT, MAKMOLABITSAAT FROM " & Islemler.SirketName & "..TMAKINEMOLA WHERE MAKMOLAMAKKOD=@Makine"
                    Dim molaTablo As New DataTable()
                    Using adapter As New SqlDataAdapter(komut)
                        komut.Parameters.AddWithValue("@Makine", If(Makine, ""))
                        Try
                            adapter.Fill(molaTablo)
                        Finally
                            komut.Parameters.RemoveAt("@Makine")
                        End Try
                        For Each molaSatir As DataRow In molaTablo.Rows
                            Dim molaBas, molaBit As TimeSpan
                            If TimeSpan.TryParse(molaSatir("MAKMOLABASSAAT").ToString(), molaBas) AndAlso TimeSpan.TryParse(molaSatir("MAKMOLABITSAAT").ToString(), molaBit) Then yeniMolalar.Add((molaBas, molaBit))
                        Next
                    End Using
                    ' An empty break list is cached as well, so the query runs only once per
                    ' machine.
                    MachineBreaksCache.Add(Makine, yeniMolalar)
                    molalar = yeniMolalar
                End If

                ' Sorts the breaks by start and merges any that overlap or touch. Example:
                ' 10:00–10:30 and 10:15–10:45 become 10:00–10:45, while 12:00–13:00 stays
                ' separate. The loops below depend on the merged intervals not overlapping.
                If molalar.Count > 0 Then
                    Dim sirali As List(Of (Start As TimeSpan, Finish As TimeSpan)) = molalar.OrderBy(Function(x) x.Start).ToList()
                    Dim aktif As (Start As TimeSpan, Finish As TimeSpan) = sirali(0)
                    For i As Integer = 1 To sirali.Count - 1
                        Dim sonraki As (Start As TimeSpan, Finish As TimeSpan) = sirali(i)
                        If aktif.Finish >= sonraki.Start Then
                            Dim yeniBitis As TimeSpan = If(aktif.Finish > sonraki.Finish, aktif.Finish, sonraki.Finish)
                            aktif = (aktif.Start, yeniBitis)
                        Else
                            birlesikMolalar.Add(aktif)
                            aktif = sonraki
                        End If
                    Next
                    birlesikMolalar.Add(aktif)
                End If
            Catch ex As Exception
            End Try

            ' Works out the net working minutes per day. A break fully inside the shift is
            ' subtracted whole, and a break crossing the shift start or end is clipped first.
            ' Breaks fully outside the shift are ignored. Example: 08:00–18:30 is 630 minutes, and
            ' with a 12:00–13:00 break it becomes 570.
            Dim gunlukDakika As Double = (mesaiBitis - mesaiBaslangic).TotalMinutes
            For Each mola As (Start As TimeSpan, Finish As TimeSpan) In birlesikMolalar
                If mola.Start >= mesaiBaslangic AndAlso mola.Finish <= mesaiBitis Then
                    gunlukDakika -= (mola.Finish - mola.Start).TotalMinutes
                ElseIf mola.Start < mesaiBaslangic AndAlso mola.Finish > mesaiBaslangic Then
                    Dim kesilenBitis As TimeSpan = If(mola.Finish > mesaiBitis, mesaiBitis, mola.Finish)
                    gunlukDakika -= (kesilenBitis - mesaiBaslangic).TotalMinutes
                ElseIf mola.Start < mesaiBitis AndAlso mola.Finish > mesaiBitis Then
                    Dim kesilenBas As TimeSpan = If(mola.Start < mesaiBaslangic, mesaiBaslangic, mola.Start)
                    gunlukDakika -= (mesaiBitis - kesilenBas).TotalMinutes
                End If
            Next
            ' If the breaks leave 60 minutes or less, a day counts as 480 minutes. This keeps the
            ' whole-day jump below from dividing by a tiny or negative number.
            If gunlukDakika <= 60 Then gunlukDakika = 480

            ' Moves the start onto a working moment before any minutes are used. Saturday or
            ' Sunday goes to Monday's shift start, time after the shift goes to the next day's
            ' start, time before the shift goes to today's start, and time inside a break goes to
            ' the break's end. The loop checks again after each move, because a move can land on a
            ' weekend; it stops after 100 passes.
            Dim duzeltmeSayaci As Integer = 0
            While duzeltmeSayaci < 100
                duzeltmeSayaci += 1
                If simdiki.DayOfWeek = DayOfWeek.Saturday Then
                    simdiki = simdiki.AddDays(2).Date + mesaiBaslangic
                ElseIf simdiki.DayOfWeek = DayOfWeek.Sunday Then
                    simdiki = simdiki.AddDays(1).Date + mesaiBaslangic
                Else
                    Dim saat As TimeSpan = simdiki.TimeOfDay
                    If saat >= mesaiBitis Then
                        simdiki = simdiki.AddDays(1).Date + mesaiBaslangic
                    ElseIf saat < mesaiBaslangic Then
                        simdiki = simdiki.Date + mesaiBaslangic
                    Else
                        Dim molaIcinde As Boolean = False
                        For Each mola As (Start As TimeSpan, Finish As TimeSpan) In birlesikMolalar
                            If saat >= mola.Start AndAlso saat < mola.Finish Then
                                simdiki = simdiki.Date + mola.Finish
                                molaIcinde = True
                                Exit For
                            End If
                        Next
                        If molaIcinde Then Continue While
                        Exit While
                    End If
                End If
            End While

            Dim adimSayaci As Integer = 0
            ' Uses up the minutes one stretch at a time, allowing for 0.01-minute rounding, and
            ' stops after 3000 steps in any case.
            While kalanDakika > 0.01 AndAlso adimSayaci < 3000
                adimSayaci += 1
                ' At shift start with at least a full day's minutes left, whole working days are
                ' skipped in one go. The time of day stays at shift start. Example: 1200 minutes
                ' with 570 per day skips 2 days and leaves 60 minutes.
                If simdiki.TimeOfDay = mesaiBaslangic AndAlso kalanDakika >= gunlukDakika Then
                    Dim tamGun As Integer = CInt(Math.Floor(kalanDakika / gunlukDakika))
                    If tamGun > 0 Then
                        For gun As Integer = 1 To tamGun
                            simdiki = simdiki.AddDays(1)
                            If simdiki.DayOfWeek = DayOfWeek.Saturday Then simdiki = simdiki.AddDays(2)
                            If simdiki.DayOfWeek = DayOfWeek.Sunday Then simdiki = simdiki.AddDays(1)
                        Next
                        kalanDakika -= tamGun * gunlukDakika
                        If kalanDakika <= 0.01 Then Exit While
                        Continue While
                    End If
                End If

                Dim anlik As TimeSpan = simdiki.TimeOfDay
                ' At or after the shift end, the time moves to the next day's shift start,
                ' stepping over Saturday and Sunday.
                If anlik >= mesaiBitis Then
                    simdiki = simdiki.AddDays(1).Date + mesaiBaslangic
                    If simdiki.DayOfWeek = DayOfWeek.Saturday Then simdiki = simdiki.AddDays(2)
                    If simdiki.DayOfWeek = DayOfWeek.Sunday Then simdiki = simdiki.AddDays(1)
                Else
                    ' The next stop is the earliest break starting after now, or the shift end if
                    ' no break comes first.
                    Dim sonrakiDurak As TimeSpan = mesaiBitis
                    For Each mola As (Start As TimeSpan, Finish As TimeSpan) In birlesikMolalar
                        If mola.Start > anlik AndAlso mola.Start < sonrakiDurak Then sonrakiDurak = mola.Start
                    Next
                    Dim kullanilabilir As Double = (sonrakiDurak - anlik).TotalMinutes
                    ' This moves time forward by one minute whenever no working time is available
                    ' before the next stop.
                    If kullanilabilir <= 0 Then
                        simdiki = simdiki.AddMinutes(1)
                    ElseIf kalanDakika <= kullanilabilir Then
                        simdiki = simdiki.AddMinutes(kalanDakika)
                        kalanDakika = 0
                    Else
                        ' Uses the minutes up to the stop and then jumps to the end of the break
                        ' that starts there. If the stop is the shift end, no break matches, and
                        ' the next pass rolls over to the next day. Example: Monday 11:00 plus 150
                        ' minutes with a 12:00–13:00 break takes 60 minutes to 12:00, jumps to
                        ' 13:00, and ends at 14:30.
                        kalanDakika -= kullanilabilir
                        simdiki = simdiki.Date + sonrakiDurak
                        For Each mola As (Start As TimeSpan, Finish As TimeSpan) In birlesikMolalar
                            If mola.Start = sonrakiDurak Then
                                simdiki = simdiki.Date + mola.Finish
                                Exit For
                            End If
                        Next
                    End If
                End If
            End While
            Return simdiki
        Catch ex As Exception
            Return Baslangic.AddMinutes(DakikaEkle)
        End Try
    End Function

    ''' <summary>
    ''' Finds the earliest start at or after MinBaslangic where the job's working span overlaps no
    ''' interval stored for the machine. It returns the start and end as a pair. It does not store
    ''' the slot it returns.
    ''' </summary>
    Private Function GetMachineFreeSlot(Makine As String, OperasyonAdi As String, DakikaSuresi As Double, MinBaslangic As DateTime, komut As SqlCommand) As Tuple(Of DateTime, DateTime)
        Try
            ' The first time a machine is seen, its open workload (except the current order from
            ' txtRefNo) becomes one busy interval from _CalculationTime. A machine with no open
            ' work gets an empty list, which is still stored so it is not queried again.
            If Not MachineSchedule.ContainsKey(Makine) Then
                Dim doluAraliklar As New List(Of Tuple(Of DateTime, DateTime))()
                Dim refNo As Integer = 0
                Integer.TryParse(txtRefNo.Text, refNo)
                Dim bekleyenDakika As Double = GetPendingWorkMinutes(Makine, komut, refNo)
                If bekleyenDakika > 0 Then
                    Dim dolulukBitis As DateTime = AddWorkingTime(_CalculationTime, bekleyenDakika, Makine, komut)
                    Dim islemAdi As String = GetOperationName(OperasyonAdi, komut)
                    Dim makineAdi As String = GetMachineName(Makine, komut)
                    doluAraliklar.Add(Tuple.Create(_CalculationTime, dolulukBitis))
                    ' Also adds a DOLULUK bar for that load. Its ID is 990000 plus the number of
                    ' machines already in MachineSchedule, so each machine seeded gets a different
                    ' ID. The parent is -1 and the order is -1.
                    GanttSatirEkle(990000 + MachineSchedule.Count, -1, "DOLULUK - " & islemAdi & " - " & makineAdi, _CalculationTime, dolulukBitis, bekleyenDakika, makineAdi, -1, "DOLULUK")
                End If
                MachineSchedule.Add(Makine, doluAraliklar)
            End If

            Dim takvim As List(Of Tuple(Of DateTime, DateTime)) = MachineSchedule(Makine)
            ' Sorting by start means the loop below finds the earliest conflicting interval first.
            takvim.Sort(Function(x, y) x.Item1.CompareTo(y.Item1))

            Dim aday As DateTime = MinBaslangic
            Dim deneme As Integer = 0
            ' The overlap test is half-open, so a job that ends exactly when an interval starts
            ' does not conflict. On a conflict, the candidate moves to the end of that interval
            ' and the end time is worked out again. After 500 tries the last candidate is returned
            ' as it is.
            While deneme < 500
                deneme += 1
                Dim adayBitis As DateTime = AddWorkingTime(aday, DakikaSuresi, Makine, komut)
                Dim cakisma As Boolean = False
                Dim sonrakiAday As DateTime = aday
                For Each aralik As Tuple(Of DateTime, DateTime) In takvim
                    If aday < aralik.Item2 AndAlso adayBitis > aralik.Item1 Then
                        cakisma = True
                        sonrakiAday = aralik.Item2
                        Exit For
                    End If
                Next
                If Not cakisma Then Return Tuple.Create(aday, adayBitis)
                aday = sonrakiAday
            End While
            Return Tuple.Create(aday, AddWorkingTime(aday, DakikaSuresi, Makine, komut))
        Catch ex As Exception
            ' On error, the slot uses plain clock minutes from MinBaslangic.
            Return Tuple.Create(MinBaslangic, MinBaslangic.AddMinutes(DakikaSuresi))
        End Try
    End Function

    Private Sub txtBagUrtEmrNo_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtBagUrtEmrNo.ButtonClick
        Try
            Using liste As New FrmUretimEmirList(True)
                ' On OK, the Id of the first selected result goes into the linked order box. An
                ' empty result throws, and the Catch swallows it.
                If liste.ShowDialog() = DialogResult.OK Then txtBagUrtEmrNo.Text = CStr(liste.Result(0).Id)
            End Using
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnSatinalmaTalebiOlustur_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            Dim talepFormu As New ObredexSatinAlmaForms.FrmSatTalepGiris()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' SATTALEP'e yayınlanmış talep satırları (CHECKED=1) kilitlenir: talep numaraları (TALID) lockedRowsSatinalma'ya
    ''' alınır ve satırlar seçili gösterilir.
    ''' </summary>
    Private Sub GridViewSatTalepTop_DataSourceChanged(sender As Object, e As EventArgs)
        Try
            Dim view = UserTopluTalep1.GridViewSatTalepTop
            lockedRowsSatinalma.Clear()
            ' The flag stops SelectRow from making the SelectionChanged handler re-apply the locks
            ' while this list is being rebuilt. Finally clears it even if the loop throws.
            isInternalSelection = True
            For i = 0 To view.DataRowCount - 1
                If view.GetRowCellValue(i, "CHECKED").ToString = "1" Then
                    lockedRowsSatinalma.Add(view.GetRowCellValue(i, "TALID").ToString)
                    view.SelectRow(i)
                End If
            Next
        Catch ex As Exception
        Finally
            isInternalSelection = False
        End Try
    End Sub

    ''' <summary>Kilitli (yayınlanmış) talep satırlarının seçimi kaldırılamaz.</summary>
    Private Sub GridViewSatTalepTop_SelectionChanged(sender As Object, e As DevExpress.Data.SelectionChangedEventArgs)
        ' SelectRow inside this handler raises SelectionChanged again, and the flag stops that
        ' recursion.
        If isInternalSelection Then Exit Sub
        Try
            Dim view = UserTopluTalep1.GridViewSatTalepTop
            isInternalSelection = True
            For i = 0 To view.DataRowCount - 1
                ' Selects again any locked row the user has just deselected.
                If lockedRowsSatinalma.Contains(view.GetRowCellValue(i, "TALID").ToString) AndAlso Not view.IsRowSelected(i) Then view.SelectRow(i)
            Next
        Catch ex As Exception
        Finally
            isInternalSelection = False
        End Try
    End Sub

    Private Sub GridViewSatTalepTop_RowCellStyle(sender As Object, e As RowCellStyleEventArgs)
        Try
            ' The RowHandle >= 0 check leaves out the grid's special rows, such as group and
            ' new-item rows, which have negative handles.
            If e.RowHandle >= 0 AndAlso lockedRowsSatinalma.Contains(UserTopluTalep1.GridViewSatTalepTop.GetRowCellValue(e.RowHandle, "TALID").ToString) Then
                e.Appearance.BackColor = Color.Green
                e.Appearance.ForeColor = Color.White
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>Yayınlanmış talep satırları düzenlenemez.</summary>
    Private Sub GridViewSatTalepTop_ShowingEditor(sender As Object, e As System.ComponentModel.CancelEventArgs)
        Try
            Dim view = UserTopluTalep1.GridViewSatTalepTop
            ' The check uses the focused row, which is the row whose editor is about to open.
            If view.FocusedRowHandle >= 0 AndAlso lockedRowsSatinalma.Contains(view.GetRowCellValue(view.FocusedRowHandle, "TALID").ToString) Then e.Cancel = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' For an operation published to the work order, only the duration and sequence number columns
    ''' are blocked; other columns stay editable. If URTISHAROPRID is null, CInt throws, and the
    ''' Catch leaves the editor allowed.
    ''' </summary>
    Private Sub GridViewIsemri_ShowingEditor(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles GridViewIsemri.ShowingEditor
        Try
            Dim view As GridView = TryCast(sender, GridView)
            If view Is Nothing Then Return
            Dim satirHandle As Integer = view.FocusedRowHandle
            Dim oprId As Integer = CInt(GridViewIsemri.GetRowCellValue(satirHandle, "URTISHAROPRID"))
            Dim kilitli As Boolean = False
            If lockedRowsIsEmirleri.Contains(oprId) Then kilitli = True
            If kilitli Then
                Dim kilitliKolonlar As String() = {"URTISHARSURE", "URTISHARSIRANO"}
                If kilitliKolonlar.Contains(view.FocusedColumn.FieldName) Then e.Cancel = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>İş emrine yayınlanmış operasyonlar (CHECKED=1) kilitlenir; süre ve sıra no'ları düzenlenemez, yeniden yayınlanmaz.</summary>
    Private Sub GridViewIsemri_DataSourceChanged(sender As Object, e As EventArgs) Handles GridViewIsemri.DataSourceChanged
        Try
            ' The locked IDs are rebuilt from CHECKED = "1" every time the data source changes, so
            ' the locks follow the data that is loaded.
            lockedRowsIsEmirleri.Clear()
            For i = 0 To GridViewIsemri.DataRowCount - 1
                If GridViewIsemri.GetRowCellValue(i, "CHECKED").ToString = "1" Then lockedRowsIsEmirleri.Add(CInt(GridViewIsemri.GetRowCellValue(i, "URTISHAROPRID")))
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnTümünüGenisletGant_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTümünüGenisletGant.ItemClick
        GanttControl1.ExpandAll()
    End Sub

    Private Sub btnTumunuDaraltGant_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTumunuDaraltGant.ItemClick
        GanttControl1.CollapseAll()
    End Sub

    Private Sub btnGerceklesenGanttYenile_Click(sender As Object, e As EventArgs) Handles btnGerceklesenGanttYenile.Click
        ' Passing True means a load failure is also shown to the user through Msg.Hata.
        GerceklesenGanttYukle(True)
    End Sub

    Private Sub btnGerceklesenGanttGenislet_Click(sender As Object, e As EventArgs) Handles btnGerceklesenGanttGenislet.Click
        If GanttControlGerceklesen IsNot Nothing Then GanttControlGerceklesen.ExpandAll()
    End Sub

    Private Sub btnGerceklesenGanttDaralt_Click(sender As Object, e As EventArgs) Handles btnGerceklesenGanttDaralt.Click
        If GanttControlGerceklesen IsNot Nothing Then GanttControlGerceklesen.CollapseAll()
    End Sub

    ''' <summary>
    ''' Returns 0 when txtRefNo is missing or its trimmed text is not an integer.
    ''' GerceklesenGanttYukle treats 0 or less as no active order.
    ''' </summary>
    Private Function AktifUretimEmriRefNoGetir() As Integer
        Dim refNo As Integer = 0
        If txtRefNo IsNot Nothing Then Integer.TryParse(txtRefNo.Text.Trim(), refNo)
        Return refNo
    End Function

    Private Sub GerceklesenGanttYukle(Optional HataGoster As Boolean = False)
        ' GerceklesenGanttYukleniyor blocks a second load while one is running. It is reset in
        ' Finally, so a failed load does not leave it stuck.
        If GerceklesenGanttYukleniyor Then Return
        Dim refNo As Integer = AktifUretimEmriRefNoGetir()
        ' With no valid order, the chart is reset to empty instead of being queried.
        If refNo <= 0 Then
            GerceklesenGanttTemizle()
        Else
            GerceklesenGanttYukleniyor = True
            btnGerceklesenGanttYenile.Enabled = False
            lblGerceklesenGanttOzet.Text = "<b>YÖNETİCİ ÖZETİ</b>  Gerçekleşen operasyonlar güncelleniyor..."
            If lblGerceklesenGanttTakvim IsNot Nothing Then lblGerceklesenGanttTakvim.Text = ""
            Try
                ' A separate connection is opened and closed for this load. GerceklesenGanttGetir
                ' fills the chart through the command passed to it.
                Using baglanti As New SqlConnection(Baglan.ConnectionString)
                    baglanti.Open()
                    Using komut As New SqlCommand() With {.Connection = baglanti}
                        GerceklesenGanttGetir(refNo, komut)
                    End Using
                End Using
                ' Set only when the load succeeds, so it always names the order whose actual data
                ' was last loaded.
                GerceklesenGanttSonRefNo = refNo
            Catch ex As Exception
                ' On failure the summary line shows an error text. A dialog appears only when
                ' HataGoster is True.
                lblGerceklesenGanttOzet.Text = "<b>YÖNETİCİ ÖZETİ</b>  Gerçekleşen Gantt verileri alınamadı."
                If lblGerceklesenGanttTakvim IsNot Nothing Then lblGerceklesenGanttTakvim.Text = ""
                If HataGoster Then Msg.Hata(ex)
            Finally
                btnGerceklesenGanttYenile.Enabled = True
                GerceklesenGanttYukleniyor = False
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Replaces the actual-operations data with a new empty table and binds the chart to it again.
    ''' GerceklesenGanttSonRefNo goes back to 0, so no order counts as loaded.
    ''' </summary>
    Private Sub GerceklesenGanttTemizle()
        GerceklesenGanttSonRefNo = 0
        GerceklesenGanttIlkGorunum = True
        dtGerceklesenGantt = YeniGerceklesenGanttDataTable()
        If GanttControlGerceklesen IsNot Nothing Then
            ' Rows with USTID equal to RootValue 0 are top-level nodes. The PLAN_GRAFIK fields are
            ' drawn as the baseline bar next to each actual BASTAR–BITTAR bar.
            GanttControlGerceklesen.DataSource = dtGerceklesenGantt.DefaultView
            GanttControlGerceklesen.KeyFieldName = "GANTTID"
            GanttControlGerceklesen.ParentFieldName = "USTID"
            GanttControlGerceklesen.RootValue = 0
            GanttControlGerceklesen.ChartMappings.TextFieldName = "GANTTMETIN"
            GanttControlGerceklesen.ChartMappings.StartDateFieldName = "BASTAR"
            GanttControlGerceklesen.ChartMappings.FinishDateFieldName = "BITTAR"
            GanttControlGerceklesen.ChartMappings.BaselineStartDateFieldName = "PLAN_GRAFIKBASTAR"
            GanttControlGerceklesen.ChartMappings.BaselineFinishDateFieldName = "PLAN_GRAFIKBITTAR"
            GanttControlGerceklesen.TreeListMappings.KeyFieldName = "GANTTID"
            GanttControlGerceklesen.TreeListMappings.ParentFieldName = "USTID"
            GanttControlGerceklesen.RefreshDataSource()
        End If
        ' The label checks are there because this method may run before the controls exist.
        If lblGerceklesenGanttOzet IsNot Nothing Then lblGerceklesenGanttOzet.Text = "<b>YÖNETİCİ ÖZETİ</b>  Gerçekleşen operasyonları görmek için Yenile düğmesine basın."
        If lblGerceklesenGanttTakvim IsNot Nothing Then lblGerceklesenGanttTakvim.Text = ""
    End Sub
End Class
