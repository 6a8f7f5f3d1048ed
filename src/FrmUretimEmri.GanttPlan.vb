Imports ObredexForms
Imports ObredexCommon
Imports ObredexBase
Imports DevExpress.Utils.DragDrop
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGantt
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Partial Public Class FrmUretimEmri
    Inherits DevExpress.XtraEditors.XtraForm


    Private Sub secIstasyon_ButtonClick(sender As Object, _
    e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles secIstasyon.ButtonClick
        Try
            ' Listeden seçim ekranı açıyoruz
            Using frm As New FrmIstasyonList(True)

                If frm.ShowDialog() = DialogResult.OK Then
                    ' The first selected station's code is written to the focused row. Any error,
                    ' including an empty result, is ignored.
                    GridViewIsemri.SetFocusedRowCellValue("URTISHARISTASYON", frm.Result(0).MakKod)
                End If
            End Using

        Catch ex As Exception

        End Try
    End Sub

#Region "GANTT ROTA BAĞLANTI"

    Private Sub btnGanttGetir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGanttGetir.ItemClick
        HesaplaVeGanttPlanla()
    End Sub

    ' ==========================================================
    ' GERÇEK HESAPLAYICI (GÜN -> DAKİKA)
    ' ==========================================================

    Private Function YeniGanttDataTable() As DataTable
        Dim dt As New DataTable()
        dt.Columns.Add("GANTTID", GetType(Integer))
        dt.Columns.Add("USTID", GetType(Integer))
        dt.Columns.Add("GOREVADI", GetType(String))
        dt.Columns.Add("BASTAR", GetType(DateTime))
        dt.Columns.Add("BITTAR", GetType(DateTime))
        dt.Columns.Add("SURE", GetType(Double))
        dt.Columns.Add("KAYNAK", GetType(String))
        dt.Columns.Add("YUZDE", GetType(Integer))
        dt.Columns.Add("DURUM", GetType(String))
        dt.Columns.Add("SIRALAMA", GetType(Integer))
        Return dt
    End Function

    Private Sub HesaplaVeGanttPlanla()


        If Baglan.State = ConnectionState.Closed Then Baglan.Open()
        Dim komut As New SqlClient.SqlCommand()
        komut.Connection = Baglan
        dtGanttData = YeniGanttDataTable()

        ' Başlangıç Verilerini Hazırla
        MachineAvailability = New Dictionary(Of String, DateTime)()
        MachineSchedule = New Dictionary(Of String, List(Of Tuple(Of DateTime, DateTime)))()
        MachineNames = New Dictionary(Of String, String)()
        OperationNames = New Dictionary(Of String, String)()
        ' Cleared so that each run rereads working hours and breaks.
        MachineWorkingHoursCache.Clear() ' ÖnBellek Temizliği
        MachineBreaksCache.Clear()
        ' Plan start time is now, unless the first root holds a StartDate with a year after 2000.
        _CalculationTime = DateTime.Now


        If TreeListUretimEmri.Nodes.Count > 0 Then
            ' Eğer varsa başlangıç tarihini kullan
            Dim val = TreeListUretimEmri.Nodes(0).GetValue("StartDate")
            If val IsNot Nothing AndAlso IsDate(val) Then
                Dim d As Date = CDate(val)
                ' Geçersiz tarihler (Year <= 2000) için o anki sistem saati kalsın
                If d.Year > 2000 Then _CalculationTime = d
            End If
        End If
        ' -----------------------------------------------------------------------------------------------
        ' ANA DÖNGÜ: Önce Yük Hesapla, Sonra Sırala!
        ' -----------------------------------------------------------------------------------------------

        ' 1. Adım: Kök (Root) elemanları al ve her birinin "Yoğunluk (Duration)" değerini hesapla.
        Dim sortedRootNodes As New List(Of ValueTuple(Of TreeListNode, Double))

        ' The load is estimated before any slot is booked, because the booking order depends on
        ' it.
        For Each root As TreeListNode In TreeListUretimEmri.Nodes
            Dim totalLoad As Double = GetDurationOfNode(root, komut)
            sortedRootNodes.Add((root, totalLoad))
        Next

        ' 2. Adım: En yoğun kök başta olacak şekilde sırala (Descending)
        sortedRootNodes = sortedRootNodes.OrderByDescending(Function(x) x.Item2).ToList()

        ' 3. Adım: Sıralı listeyi işle
        For Each item In sortedRootNodes
            ' Each root is planned with SIRALAMA 0.
            HesaplaNode(item.Item1, komut)
        Next

        ' The connection opened above is closed only here, after every query of this run.
        If Baglan.State = ConnectionState.Open Then Baglan.Close()

        ' Ağacı Gantt'a yapıştır
        dtGanttData.DefaultView.Sort = "SIRALAMA ASC, USTID ASC, GANTTID ASC"

        ' The sort puts rows in SIRALAMA order, then parent and ID. The DataView is bound rather
        ' than the table, so this order is kept.
        GanttControl1.DataSource = dtGanttData.DefaultView
        GanttControl1.KeyFieldName = "GANTTID"
        GanttControl1.ParentFieldName = "USTID"
        ' Root rows are written with parent ID 0, so 0 marks the top level.
        GanttControl1.RootValue = 0
        GanttControl1.ChartMappings.TextFieldName = "GOREVADI"
        GanttControl1.ChartMappings.StartDateFieldName = "BASTAR"
        GanttControl1.ChartMappings.FinishDateFieldName = "BITTAR"  ' BitisField = BITTAR (Hesaplanan Bitiş Tarihi)
        GanttControl1.TreeListMappings.KeyFieldName = "GANTTID"
        GanttControl1.TreeListMappings.ParentFieldName = "USTID"

        ' ------------------------------------------------------------
        ' CUSTOM DRAW TASK EVENT HANDLER AYARLAMASI
        ' ------------------------------------------------------------
        RemoveHandler GanttControl1.CustomDrawTask, AddressOf GanttControl1_CustomDrawTask
        ' Removing the handler first keeps repeated clicks from subscribing it more than once.
        AddHandler GanttControl1.CustomDrawTask, AddressOf GanttControl1_CustomDrawTask

        GanttControl1.RefreshDataSource()

        ' ------------------------------------------------------------
        ' TREELIST KOLON AYARLARI - Gizle ve Genişlik Ayarla
        ' ------------------------------------------------------------
        ' GANTTID, USTID, SURE, KAYNAK, YUZDE, DURUM, SIRALAMA gizle
        If GanttControl1.Columns("GANTTID") IsNot Nothing Then GanttControl1.Columns("GANTTID").Visible = False
        If GanttControl1.Columns("USTID") IsNot Nothing Then GanttControl1.Columns("USTID").Visible = False
        If GanttControl1.Columns("SURE") IsNot Nothing Then GanttControl1.Columns("SURE").Visible = False
        If GanttControl1.Columns("KAYNAK") IsNot Nothing Then GanttControl1.Columns("KAYNAK").Visible = False
        If GanttControl1.Columns("YUZDE") IsNot Nothing Then GanttControl1.Columns("YUZDE").Visible = False
        If GanttControl1.Columns("DURUM") IsNot Nothing Then GanttControl1.Columns("DURUM").Visible = False
        If GanttControl1.Columns("SIRALAMA") IsNot Nothing Then GanttControl1.Columns("SIRALAMA").Visible = False

        ' GOREVADI başlığı değişsin
        If GanttControl1.Columns("GOREVADI") IsNot Nothing Then
            GanttControl1.Columns("GOREVADI").Caption = "Bileşen & Operasyon"
        End If

        ' BASTAR düzenle - Başlığı "Başlangıç Tarihi" ve Formatı Ayarla
        If GanttControl1.Columns("BASTAR") IsNot Nothing Then
            GanttControl1.Columns("BASTAR").Caption = "Başlangıç Tarihi"
            GanttControl1.Columns("BASTAR").Format.FormatType = DevExpress.Utils.FormatType.DateTime
            GanttControl1.Columns("BASTAR").Format.FormatString = "dd.MM.yyyy HH:mm:ss"
        End If

        ' BITTAR düzenle - Başlığı "Bitiş Tarihi" ve Formatı Ayarla
        If GanttControl1.Columns("BITTAR") IsNot Nothing Then
            GanttControl1.Columns("BITTAR").Caption = "Bitiş Tarihi"
            GanttControl1.Columns("BITTAR").Format.FormatType = DevExpress.Utils.FormatType.DateTime
            GanttControl1.Columns("BITTAR").Format.FormatString = "dd.MM.yyyy HH:mm:ss"
        End If

        ' AutoWidth false - kolonların tam sığmasını sağla
        CType(GanttControl1.OptionsView, TreeListOptionsView).AutoWidth = False
        GanttControl1.BestFitVisibleOnly = True
        ' Best fit runs first. The fixed widths set below then override its result for these
        ' columns.
        GanttControl1.BestFitColumns(False)

        ' GOREVADI kolonunun tam içeriği gösterebilmesi için minimum genişlik belirle
        If GanttControl1.Columns("GOREVADI") IsNot Nothing Then
            ' BestFitColumns'dan sonra genişliği tekrar ayarla
            GanttControl1.Columns("GOREVADI").Width = Math.Max(GanttControl1.Columns("GOREVADI").Width, 320)
        End If

        ' Tarih kolonlarının genişliğini ayarla
        If GanttControl1.Columns("BASTAR") IsNot Nothing Then
            GanttControl1.Columns("BASTAR").Width = 115
        End If
        If GanttControl1.Columns("BITTAR") IsNot Nothing Then
            GanttControl1.Columns("BITTAR").Width = 115
        End If

        ' ------------------------------------------------------------
        ' TREELIST VE GANTT ALANI SPLITTER KONTROLÜ
        ' ------------------------------------------------------------
        ' SplitterPosition = (GOREVADI Genişliği) + (BASTAR Genişliği) + (BITTAR Genişliği) + Biraz Padding
        ' Bu sayede GOREVADI, BASTAR ve BITTAR kolonları tam gözükür

        GanttControl1.SplitterPosition = 0
        If GanttControl1.Columns("GOREVADI") IsNot Nothing Then
            GanttControl1.SplitterPosition += GanttControl1.Columns("GOREVADI").Width
        End If
        If GanttControl1.Columns("BASTAR") IsNot Nothing Then
            GanttControl1.SplitterPosition += GanttControl1.Columns("BASTAR").Width
        End If
        If GanttControl1.Columns("BITTAR") IsNot Nothing Then
            GanttControl1.SplitterPosition += GanttControl1.Columns("BITTAR").Width
        End If
        ' Ekstra padding (kenar boşluğu)
        GanttControl1.SplitterPosition += 15

        GanttControl1.ExpandAll() ' Ağacı genişlet

    End Sub

    ''' <summary>
    ''' Returns the node's completion time. Every child subtree is planned first, and the node
    ''' itself cannot start before its latest child ends. Any exception makes the node return Now,
    ''' so its parent waits until at least the current time.
    ''' </summary>
    Private Function HesaplaNode(node As TreeListNode, komut As SqlClient.SqlCommand, Optional SiralamaIndexi As Integer = 0) As DateTime
        Try
            ' -----------------------------------------------------------------------------------------------
            ' *** KRİTİK: Çocukların tamamlanmasını bekle (İş Sırası Kısıtı) ***
            ' Bir üst düğüm sadece en son biten çocuğun bittiği andan sonra başlayabilir.
            ' -----------------------------------------------------------------------------------------------

            ' 1. Çocukların en son bitiş zamanını bul.
            Dim latestChildEndTime As DateTime = _CalculationTime

            ' Çocuk düğümlerin kendi içindeki sıralamayı sağlamak için SiralamaIndexi'ni de yönet.
            Dim childSiralamaIndexi As Integer = 100 ' Çocuklar için farklı bir başlangıç noktası

            For Each child As TreeListNode In node.Nodes
                Dim childTamamlanisZamani As DateTime = HesaplaNode(child, komut, childSiralamaIndexi)

                ' En son biten çocuğun zamanını ebeveynin başlangıç zamanı olarak kabul et
                If childTamamlanisZamani > latestChildEndTime Then
                    latestChildEndTime = childTamamlanisZamani
                End If

                childSiralamaIndexi += 1
            Next

            ' Düğümün Verilerini Oku
            Dim rowType As String = If(node("URTRECSATIRTIP") IsNot Nothing, node("URTRECSATIRTIP").ToString(), "")
            Dim stokKodu As String = If(node("URTRECSTKKOD") IsNot Nothing, node("URTRECSTKKOD").ToString(), "")

            Dim receteKodu As String = ""
            If node("URTRECKOD") IsNot Nothing Then receteKodu = node("URTRECKOD").ToString()

            ' KÖK DÜZELTME:
            ' Eğer satır tipi 2 ise veya "Root" (Üst düğüm yoksa) ise ve RECETEKOD BOŞ ise,
            ' Bu bir Kök Karttır. Önce "TURTRECKART" tablosundan bu stoğun reçetesini bulup atayalım.
            If String.IsNullOrEmpty(receteKodu) AndAlso (rowType = "2" OrElse node.ParentNode Is Nothing) Then
                receteKodu = GetReceteKoduFromStok(stokKodu, komut)
            End If

            Dim miktar As Decimal = 0
            If node("URTRECMIKTAR") IsNot Nothing Then Decimal.TryParse(node("URTRECMIKTAR").ToString(), miktar)

            Dim baslangicZamani As DateTime = latestChildEndTime
            Dim bitisZamani As DateTime = baslangicZamani
            Dim aciklama As String = If(node("URTRECSTKCINS") IsNot Nothing, node("URTRECSTKCINS").ToString(), stokKodu)
            Dim ganttNodeId As Integer = node.Id
            Dim parentGanttId As Integer = If(node.ParentNode IsNot Nothing, node.ParentNode.Id, 0)
            Dim kaynak As String = ""

            ' A zero or unparsable quantity gives a zero-length passive row. Its children are
            ' already planned, and it finishes when the latest child does.
            If miktar <= 0 Then
                bitisZamani = baslangicZamani
                GanttSatirEkle(ganttNodeId, parentGanttId, aciklama & " (Miktar: 0)", baslangicZamani, bitisZamani, 0, "Pasif", SiralamaIndexi, "PASIF")
                Return bitisZamani
            End If

            ' 1. SATINALMA (TEMİN)
            If rowType = "1" And receteKodu <> "" And node.ParentNode IsNot Nothing Then
                komut.Parameters.Clear()
                komut.Parameters.AddWithValue("@STKKOD", stokKodu)
                komut.CommandText = "SELECT ISNULL(STKREZGIRSIPTEMGUN,0) FROM " & ObredexCommon.Islemler.SirketName & "..STKREZERV WHERE STKREZSTKKOD=@STKKOD"


                Dim gun As Integer = 0
                Dim o = komut.ExecuteScalar()
                If o IsNot Nothing AndAlso IsNumeric(o) Then gun = CInt(o)
                ' Lead time counts calendar days, with no working hours. For example, 3 days gives
                ' 3*24*60 = 4320 minutes.
                Dim suredk As Double = gun * 24 * 60
                bitisZamani = baslangicZamani.AddMinutes(suredk)
                GanttSatirEkle(ganttNodeId, parentGanttId, aciklama & " (Satınalma: " & gun & " Gün)", baslangicZamani, bitisZamani, suredk, "Temin", SiralamaIndexi, "SATINALMA")
                Return bitisZamani
            End If

            ' 2. ÜRETİM
            If receteKodu <> "" Then
                komut.Parameters.Clear()
                komut.Parameters.AddWithValue("@RECKOD", receteKodu)
                komut.Parameters.AddWithValue("@STKKOD", stokKodu)
                komut.CommandText = "SELECT URTRECOPRSURE, URTRECSETUPSURE, URTRECOPR, URTRECISTASYON FROM " & ObredexCommon.Islemler.SirketName & "..TURTRECDETAY WHERE URTRECKOD=@RECKOD AND URTRECSTKKOD=@STKKOD"
                ' Ayrı bir DataAdapter oluştur (Reader kullanırken komutun meşgul olmaması için)
                Dim da As New SqlClient.SqlDataAdapter(komut)
                Dim dt As New DataTable()
                da.Fill(dt)

                If dt.Rows.Count > 0 Then
                    ' İlk operasyon akışını al (Genelde tek kayıt olur)
                    Dim row = dt.Rows(0)
                    ' The four lists are parallel and split on ";". Index i in each belongs to the
                    ' same operation. Missing or non-numeric time entries count as 0, and the
                    ' number of operation codes sets the loop length.
                    Dim operasyonlarSure() As String = row("URTRECOPRSURE").ToString().Split(";"c)
                    Dim setupSure() As String = row("URTRECSETUPSURE").ToString().Split(";"c)
                    Dim operasyonlar() As String = row("URTRECOPR").ToString().Split(";"c)
                    Dim istasyonlar() As String = row("URTRECISTASYON").ToString().Split(";"c)

                    ' ALT NODLARI YARAT (Reçetedeki her adım bir operasyondur)
                    ' Örn: Kaynak(2dk) -> CNC(20dk)

                    Dim opSiraSonraki As DateTime = baslangicZamani ' Bir sonraki operasyon için başlangıç

                    For i = 0 To operasyonlar.Length - 1
                        ' Veri parçalarını al
                        Dim opKodu As String = If(i < operasyonlar.Length, operasyonlar(i), "")
                        Dim istasyonKodu As String = If(i < istasyonlar.Length, istasyonlar(i), "")

                        Dim baseOpSure As Decimal = 0
                        Dim setupOpSure As Decimal = 0
                        If i < operasyonlarSure.Length AndAlso IsNumeric(operasyonlarSure(i)) Then baseOpSure = CDec(operasyonlarSure(i))
                        If i < setupSure.Length AndAlso IsNumeric(setupSure(i)) Then setupOpSure = CDec(setupSure(i))

                        ' İŞ YÜKÜ HESABI: (Miktar * BirimSüre) + Setup
                        ' Ancak STANDART DEĞİŞİM İSTASYONUNDA (F-F-001) Miktar çarpanı 1 olmalı.
                        Dim miktarCarpani As Decimal = If(istasyonKodu = "F-F-001", 1, miktar)
                        Dim dakika As Decimal = (miktarCarpani * baseOpSure) + setupOpSure

                        ' Operasyon, bir önceki operasyonun bitişinden başlar.
                        Dim baslangic As DateTime = opSiraSonraki

                        ' Varsayılan Değerler
                        Dim bitis As DateTime = opSiraSonraki

                        ' MAKİNE ADINI AL
                        Dim finalMachineName As String = GetMachineName(istasyonKodu, komut)
                        ' A station whose name contains FASON, in any letter case, is treated as
                        ' subcontracted. It gets no machine booking and uses plain clock minutes.
                        Dim isFason As Boolean = finalMachineName.ToUpper.Contains("FASON")

                        ' Makineli operasyon: makinenin boş zamanını ara
                        If istasyonKodu <> "" AndAlso Not isFason Then
                            ' The search for a free slot starts no earlier than the previous
                            ' operation's end. The slot returned is then added to the station's
                            ' list in MachineSchedule, which is reset at the start of each run.
                            Dim slot = GetMachineFreeSlot(istasyonKodu, opKodu, CDbl(dakika), opSiraSonraki, komut)
                            baslangic = slot.Item1
                            bitis = slot.Item2

                            ' *** MAKİNE REZERVASYONLARINI KAYDET ***
                            If MachineSchedule.ContainsKey(istasyonKodu) Then
                                MachineSchedule(istasyonKodu).Add(slot)
                            Else
                                Dim newSchedule As New List(Of Tuple(Of Date, Date))
                                newSchedule.Add(slot)
                                MachineSchedule.Add(istasyonKodu, newSchedule)
                            End If
                        Else
                            ' Fason veya İstasyonsuz operasyon: Mantıksal zaman akışı (Sequential)
                            baslangic = opSiraSonraki
                            If isFason Then
                                ' FASON HİZMET SÜRESİ (Sadece Nominal Süre)
                                bitis = baslangic.AddMinutes(CDbl(dakika))
                            Else
                                ' İstasyonsuz sıralı operasyon: çalışma saatlerine göre süre ekle
                                bitis = AddWorkingTime(baslangic, CDbl(dakika), istasyonKodu, komut)
                            End If
                        End If

                        ' Operasyonu Yaz
                        Dim opNodeId As Integer = 100000000 + (ganttNodeId * 100) + i
                        Dim desc As String = GetOperationName(opKodu, komut)
                        Dim opDurum As String = If(isFason, "FASON", "OPERASYON")
                        GanttSatirEkle(opNodeId, ganttNodeId, desc, baslangic, bitis, CDbl(dakika), finalMachineName, i, opDurum)

                        ' Zincirleme: Bir sonrakinin başlangıcı, bu bitişle aynı olacak
                        opSiraSonraki = bitis

                        ' Son bitişi ana satıra aktar
                        bitisZamani = bitis
                    Next

                    ' Ana Satır - Toplam Süre için Kümülatif bitişi kullan
                    GanttSatirEkle(ganttNodeId, parentGanttId, aciklama, baslangicZamani, bitisZamani, (bitisZamani - baslangicZamani).TotalMinutes, "Üretim", SiralamaIndexi, "ROOT")
                Else
                    ' Reçete detayı bulunamadıysa satır haliyle dursun ama uyarı versin
                    GanttSatirEkle(ganttNodeId, parentGanttId, aciklama & " (Detaysız)", baslangicZamani, bitisZamani, 0, "Hata", SiralamaIndexi, "")
                End If
            Else
                ' With no recipe code, the row stays at zero length and is marked as an error.
                GanttSatirEkle(ganttNodeId, parentGanttId, aciklama & " (Tanımsız)", baslangicZamani, bitisZamani, 0, "Hata", SiralamaIndexi, "PASIF")
            End If

            ' Düğümün tamamlanma zamanını döndür.
            Return bitisZamani
        Catch ex As Exception
            Msg.Hata(ex)
            Return Now
        End Try
    End Function

    ' ----------------------------------------------------------------------------
    ' RECURSIVE YÜK HESAPLAMA (Optimizasyon İçin)
    ' Bir düğümün, tüm alt ağacının tamamlanması için gereken süreyi (dakika) döndürür.
    ' ----------------------------------------------------------------------------
    Private Function GetDurationOfNode(node As TreeListNode, komut As SqlClient.SqlCommand) As Double
        Try
            ' 1. Alt elemanların en uzununu bul (Dallar Paralel Çalışır)
            Dim maxChildDuration As Double = 0
            For Each child As TreeListNode In node.Nodes
                Dim childDur As Double = GetDurationOfNode(child, komut)
                If childDur > maxChildDuration Then maxChildDuration = childDur
            Next

            ' 2. Bu düğümün kendi süresini hesapla (DB'den)
            Dim nodeDur As Double = 0

            ' Verileri Oku
            Dim rowType As String = If(node("URTRECSATIRTIP") IsNot Nothing, node("URTRECSATIRTIP").ToString(), "")
            Dim stokKodu As String = If(node("URTRECSTKKOD") IsNot Nothing, node("URTRECSTKKOD").ToString(), "")
            Dim miktar As Decimal = 0
            Decimal.TryParse(If(node("URTRECMIKTAR") IsNot Nothing, node("URTRECMIKTAR").ToString(), "0"), miktar)

            ' A zero quantity adds no time of its own, but child branches still count.
            If miktar <= 0 Then Return maxChildDuration ' Miktar 0 ise kendi süresi yok, sadece çocukları var.

            ' Sadece ÜRETİM (Type=2) veya KÖK (Parent Yok) için reçeteye bak.
            If rowType = "2" OrElse node.ParentNode Is Nothing Then

                ' Kök kart ise reçete kodu DB'den
                Dim receteKodu As String = If(node("URTRECKOD") IsNot Nothing, node("URTRECKOD").ToString(), "")
                If String.IsNullOrEmpty(receteKodu) Then receteKodu = GetReceteKoduFromStok(stokKodu, komut)

                If Not String.IsNullOrEmpty(receteKodu) Then
                    komut.Parameters.Clear()
                    komut.Parameters.AddWithValue("@RECKOD", receteKodu)
                    ' This estimate filters by recipe only, sums every returned row, and applies
                    ' no F-F-001 rule. It can differ from what HesaplaNode schedules, and it is
                    ' used only to rank the roots.
                    komut.CommandText = "SELECT URTRECOPRSURE, URTRECSETUPSURE FROM " & ObredexCommon.Islemler.SirketName & "..TURTRECDETAY WHERE URTRECKOD=@RECKOD"

                    ' Using closes the reader before the next query runs on this connection.
                    Using reader = komut.ExecuteReader()
                        While reader.Read()
                            Dim operasyonlarSure() As String = reader("URTRECOPRSURE").ToString().Split(";"c)
                            Dim setupSure() As String = reader("URTRECSETUPSURE").ToString().Split(";"c)

                            For i = 0 To operasyonlarSure.Length - 1
                                Dim baseOpSure As Decimal = If(i < operasyonlarSure.Length AndAlso IsNumeric(operasyonlarSure(i).Trim()), CDec(operasyonlarSure(i).Trim()), 0)
                                Dim setupOpSure As Decimal = If(i < setupSure.Length AndAlso IsNumeric(setupSure(i).Trim()), CDec(setupSure(i).Trim()), 0)
                                ' Süre = (Miktar * BaseSure) + SetupSure
                                nodeDur += CDbl((miktar * baseOpSure) + setupOpSure)
                            Next
                        End While
                    End Using
                End If
            Else
                ' Type=1 ve ParentNode Var -> SATINALMA düğümü
                komut.Parameters.Clear()
                komut.Parameters.AddWithValue("@STKKOD", stokKodu)
                komut.CommandText = "SELECT ISNULL(STKREZGIRSIPTEMGUN,0) FROM " & ObredexCommon.Islemler.SirketName & "..STKREZERV WHERE STKREZSTKKOD=@STKKOD"

                Dim o = komut.ExecuteScalar()
                If o IsNot Nothing AndAlso IsNumeric(o) Then
                    ' Purchase lead days become calendar minutes, 1440 per day.
                    nodeDur = CDbl(o) * 24 * 60
                End If

            End If

            Return maxChildDuration + nodeDur
        Catch
            Return 0
        End Try
    End Function

    ' Stok koduna bağlı reçete kodunu bulur (Varsa)
    Private Function GetReceteKoduFromStok(stokKodu As String, komut As SqlClient.SqlCommand) As String
        Try
            komut.Parameters.Clear()
            komut.Parameters.AddWithValue("@STKKOD", stokKodu)
            ' Only cards with URTRECCALFLAG other than 0 count. There is no ORDER BY, so if
            ' several match, which one is returned is not fixed.
            komut.CommandText = "SELECT TOP 1 URTRECKOD FROM " & ObredexCommon.Islemler.SirketName & "..TURTRECKART WHERE URTRECMAMKOD=@STKKOD AND URTRECCALFLAG<>0"


            Dim o = komut.ExecuteScalar()
            ' No row gives Nothing and an empty code. A NULL code becomes "" through ToString.
            ' Errors are swallowed and also give "".
            If o IsNot Nothing Then Return o.ToString()
        Catch ex As Exception

        End Try
        Return ""
    End Function

    ' Makine Kodundan Makine Adını Bulan Fonksiyon
    Private Function GetMachineName(MakKodu As String, komut As SqlClient.SqlCommand) As String
        Try
            If String.IsNullOrEmpty(MakKodu) Then Return ""

            If MachineNames.ContainsKey(MakKodu) Then
                Return MachineNames(MakKodu)
            End If

            ' Makine tablosundan adını çek
            komut.Parameters.Clear()
            komut.Parameters.AddWithValue("@MAKKOD", MakKodu)
            ' Only machines with MAKTIPI = 1 match. A NULL name falls back to the code, and so
            ' does a missing row.
            komut.CommandText = "SELECT ISNULL(MAKADI, @MAKKOD) FROM " & ObredexCommon.Islemler.SirketName & "..TMAKINE WHERE MAKKOD=@MAKKOD AND MAKTIPI=1"

            Dim result = komut.ExecuteScalar()
            Dim name As String = If(result IsNot Nothing, result.ToString().Trim(), MakKodu)

            ' Fallback names are cached too. The cache lives for one planning run.
            MachineNames(MakKodu) = name
            Return name
        Catch
            Return MakKodu
        End Try
    End Function

    ' Operasyon Kodundan Operasyon Adını Bulan Fonksiyon
    Private Function GetOperationName(OprKodu As String, komut As SqlClient.SqlCommand) As String
        Try
            If String.IsNullOrEmpty(OprKodu) Then Return ""

            If OperationNames.ContainsKey(OprKodu) Then
                Return OperationNames(OprKodu)
            End If

            ' Operasyon tablosundan adını çek
            komut.Parameters.Clear()
            komut.Parameters.AddWithValue("@ROTAKOD", OprKodu)
            ' A NULL description or a missing route row both fall back to the operation code.
            komut.CommandText = "SELECT ISNULL(URTROTAACIKLAMA, @ROTAKOD) FROM " & ObredexCommon.Islemler.SirketName & "..TURTROTA WHERE URTROTAKOD=@ROTAKOD"

            Dim result = komut.ExecuteScalar()
            Dim desc As String = If(result IsNot Nothing, result.ToString().Trim(), OprKodu)

            ' Cached for the current run only. HesaplaVeGanttPlanla makes a new dictionary each
            ' time.
            OperationNames(OprKodu) = desc
            Return desc
        Catch
            Return OprKodu
        End Try
    End Function

#End Region


End Class
