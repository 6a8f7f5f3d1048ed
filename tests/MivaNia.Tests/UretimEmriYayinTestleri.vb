Imports MivaNia

''' <summary>
''' Üretim Emri'nin yayınları ve çizelgeleri: kayıtlı bir emir (TURTEMR* satırları) ana menünün açtığı ekranda Eski ile
''' açılır; depo talebi, satınalma talebi ve iş emri yayınlanır, ardından emrin silinmesi reddedilir.
''' </summary>
Public Class UretimEmriYayinTestleri

    ''' <summary>Bir üretim emri fişi ekler, ekranı ana menüden (fiş tipi seçilerek) açar ve emri yükler.</summary>
    Private Shared Function EmirAc(ByRef id As Integer, Optional satirlar As Action(Of Integer) = Nothing) As FrmUretimEmri
        Dim No = Benzersiz("UE")
        ' The header row uses fiş type 1 and quantity 10. Its code serves as the emir number, the
        ' mamul code and the recipe code at once.
        Sorgu("INSERT INTO {db}..TURTEMRFIS (URTFISTIPI, URTEMRNO, URTEMRTAR, URTEMRTERMINTAR, URTEMRANAURTTAR, URTEMRMAMDEPO, URTEMRMIKTAR, URTEMRMAMKOD, URTEMRRECKOD) VALUES (1, @p0, '20261201', '20261231', '20261201', 'MERKEZ', 10, @p0, @p0)", No)
        ' The new row's id is read back by its unique emir number.
        Dim EmrId = CInt(Sorgu("SELECT URTEMRID FROM {db}..TURTEMRFIS WHERE URTEMRNO = @p0", No))
        ' id is set before satirlar runs. The caller sees the id and can still pass it into its
        ' inserts through the lambda parameter.
        id = EmrId
        ' The extra rows are written before the form opens, so Eski loads them together with the
        ' header.
        If satirlar IsNot Nothing Then satirlar(EmrId)
        ' No row is focused here, so Seç takes whatever fiş type is focused by default.
        DiyalogdaYap(Of ObredexForms.FrmUrtFisTipList)(Sub(d) d.btnSec.PerformClick())
        Dim frm = Ac(Of FrmUretimEmri)("Üretim Emri")
        Calistir(Sub() frm.Eski(EmrId))
        Return frm
    End Function

    ''' <summary>Emrin silinmesini dener ve kodun ret mesajını bekler.</summary>
    Private Shared Sub SilmeReddedilir(frm As FrmUretimEmri, mesaj As String)
        ' The delete confirmation is answered Yes, so the refusal seen afterwards comes from the
        ' published state rather than a cancelled prompt.
        Cevapla(DialogResult.Yes)
        Calistir(Sub() frm.btnSil.PerformClick())
        Assert.Equal(mesaj, Mesajlar.Last)
        Calistir(Sub() frm.Close())
    End Sub

    <Fact>
    Public Sub DepoTalebi_SeciliSatirYayinlanirKilitlenirEmirSilinemez()
        Dim Id As Integer
        ' The single consumption row (quantity 5, MERKEZ to URETIM) is what the depot-request grid
        ' shows as its row 0.
        Dim frm = EmirAc(Id, Sub(e) Sorgu("INSERT INTO {db}..TURTEMRIHT (URTEMRIHTEMRID, URTEMRIHTRECKOD, URTEMRIHTSTKKOD, URTEMRIHTSTKCINS, URTEMRIHTSTKBRM, URTEMRIHTMIKTAR, URTEMRIHTANADEPO, URTEMRIHTKARDEPO) VALUES (@p0, 'R1', 'VIDA', 'Vida', 'AD', 5, 'MERKEZ', 'URETIM')", e))
        ' The Yes answer is for the confirmation asked when the requests are published.
        Cevapla(DialogResult.Yes)
        Calistir(Sub()
                     frm.GridViewDepodanTuketilecekler.SelectRow(0)
                     frm.btnDepoTalepleriniYayinla.PerformClick()
                     Assert.Equal("Depo Talepleri Başarıyla Yayınlandı ...", Mesajlar.Last)
                     ' Publishing writes the new request's reference number into
                     ' txtDepTalFisRefNo, so it is no longer "0".
                     Assert.NotEqual("0", frm.txtDepTalFisRefNo.Text)
                     ' Yayınlanan satır kilitlidir: seçimi kaldırılamaz.
                     Assert.Equal("1", frm.GridViewDepodanTuketilecekler.GetRowCellValue(0, "STKHARGCFLAG").ToString)
                     frm.GridViewDepodanTuketilecekler.UnselectRow(0)
                     Assert.True(frm.GridViewDepodanTuketilecekler.IsRowSelected(0))
                 End Sub)
        ' Exactly one depot-request line refers back to this emir.
        Assert.Equal(1, CInt(Sorgu("SELECT COUNT(*) FROM {db}..TDEPTALHAR WHERE TALHARKAYNAKREF = @p0", Id)))
        ' The emir header stores the fiş id of the depot request it produced.
        Assert.Equal(CInt(Sorgu("SELECT URTEMRDEPTALREFNO FROM {db}..TURTEMRFIS WHERE URTEMRID = @p0", Id)), CInt(Sorgu("SELECT MAX(TALHARFISID) FROM {db}..TDEPTALHAR WHERE TALHARKAYNAKREF = @p0", Id)))
        SilmeReddedilir(frm, "Depo Talepleri Yayınlanmış Üretim Emri Silinemez ...")
    End Sub

    <Fact>
    Public Sub SatinalmaTalebi_TakipNosuzIkiSatirSiraylaYayinlanirEmirSilinemez()
        Dim Id As Integer
        ' Hesapla talep satırlarını takip numarasız yazar.
        Dim frm = EmirAc(Id, Sub(e) Sorgu("INSERT INTO {db}..TURTEMRSATTALEP (URTEMRTALEMRID, URTEMRTALTAKIPNO, URTEMRTALSTKKOD, URTEMRTALSTKCINS, URTEMRTALSTKBRM, URTEMRTALMIKTAR, URTEMRTALDEPOKOD) VALUES (@p0, '', 'SAC', 'Sac', 'KG', 7, 'MERKEZ'), (@p0, '', 'VIDA', 'Vida', 'AD', 3, 'MERKEZ')", e))
        Dim Liste = frm.UserTopluTalep1.GridViewSatTalepTop
        ' Each pass publishes one row. After the first pass only row 0 is locked. After the second
        ' pass both rows are locked, so row 1 stays selected only when i = 1.
        For Each i In {0, 1}
            Cevapla(DialogResult.Yes)
            ' The bulk purchase-request entry screen that publishing opens is saved by this
            ' handler.
            DiyalogdaYap(Of ObredexSatinAlmaForms.FrmSatTalepGirisTop)(Sub(d) d.btnKaydet.PerformClick())
            Calistir(Sub()
                         Liste.SelectRow(i)
                         frm.btnSatinalmaOnayaGonder.PerformClick()
                         Assert.Equal("Satınalma Talepleri Başarıyla Yayınlandı ...", Mesajlar.Last)
                         ' Yalnız yayınlanan satırlar kilitlidir: seçimleri kaldırılamaz.
                         Assert.Equal("1", Liste.GetRowCellValue(i, "CHECKED").ToString)
                         ' Both rows are unselected, and only the locked rows keep their
                         ' selection.
                         Liste.UnselectRow(0)
                         Liste.UnselectRow(1)
                         Assert.True(Liste.IsRowSelected(0))
                         Assert.Equal(i = 1, Liste.IsRowSelected(1))
                     End Sub)
        Next
        ' Each published line keeps its own quantity, 7 for SAC and 3 for VIDA, under the emir id.
        Assert.Equal(7D, CDec(Sorgu("SELECT TALMIKTAR FROM {db}..SATTALEP WHERE TALSTKKOD = 'SAC' AND TALKAYNAKID = @p0", Id)))
        Assert.Equal(3D, CDec(Sorgu("SELECT TALMIKTAR FROM {db}..SATTALEP WHERE TALSTKKOD = 'VIDA' AND TALKAYNAKID = @p0", Id)))
        SilmeReddedilir(frm, "Satınalma Talepleri Yayınlanmış Üretim Emri Silinemez ...")
    End Sub

    <Fact>
    Public Sub IsEmri_SeciliOperasyonYayinlanirListelenirSilinemez()
        Dim Id As Integer
        ' IstasyonEkle gives a station code. Its name, the code plus " Adı", is what the Gantt
        ' tests compare against.
        Dim Istasyon = IstasyonEkle()
        Dim frm = EmirAc(Id, Sub(e)
                                 For Each Sira In {1, 2}
                                     ' Two KESIM operations with sequence 1 and 2 are inserted,
                                     ' each with its own tracking number.
                                     Sorgu("INSERT INTO {db}..TURTEMRISOPR (URTEMRISOPREMRID, URTEMRISOPRTAKIPNO, URTEMRISOPRRECKOD, URTEMRISOPRUSTRECKOD, URTEMRISOPRBILKOD, URTEMRISOPRBILCINS, URTEMRISOPRBILBRM, URTEMRISOPRMIKTAR, URTEMRISOPRISTASYON, URTEMRISOPROPERASYON, URTEMRISOPRSURE, URTEMRISOPRSIRANO, URTEMRISOPRISEMRNO) VALUES (@p0, @p1, 'R1', '', 'GOVDE', 'Gövde', 'AD', 10, @p2, 'KESIM', '01:00', @p3, '')", e, Benzersiz("OP"), Istasyon, Sira)
                                 Next
                             End Sub)
        ' The answer is used by the confirmation when the work orders are published.
        Cevapla(DialogResult.Yes)
        Calistir(Sub()
                     frm.GridViewIsemri.SelectRow(0)
                     frm.btnIsEmriYayinla.PerformClick()
                     Assert.Equal("İş Emirleri Başarıyla Yayınlandı ...", Mesajlar.Last)
                     Assert.Equal("1", frm.GridViewIsemri.GetRowCellValue(0, "CHECKED").ToString)
                     ' Only the selected first operation is marked published. The second stays
                     ' unchecked.
                     Assert.Equal("0", frm.GridViewIsemri.GetRowCellValue(1, "CHECKED").ToString)
                     ' İş Emirleri sekmesi emrin iş emrini listeler.
                     Assert.Equal(frm.txtIsEmriRefNo.Text, frm.UserIsEmriList1.GridViewIsEmriList.GetRowCellValue(0, "URTISID").ToString)
                 End Sub)
        ' Publishing one operation writes exactly one work-order line for the emir.
        Assert.Equal(1, CInt(Sorgu("SELECT COUNT(*) FROM {db}..TURTISHAR WHERE URTISHARURTEMRID = @p0", Id)))
        ' The emir header stores the fiş id of the work order it produced.
        Assert.Equal(CInt(Sorgu("SELECT URTEMRISEMRIREFNO FROM {db}..TURTEMRFIS WHERE URTEMRID = @p0", Id)), CInt(Sorgu("SELECT URTISHARFISID FROM {db}..TURTISHAR WHERE URTISHARURTEMRID = @p0", Id)))
        ' Operasyon Ekle: odaktaki operasyonun ardına yeni bir operasyon eklenir.
        Dim Rota = Benzersiz("R")
        ' The route that is added names the station as its default. The dialog only needs the
        ' route code to fill the rest.
        Sorgu("INSERT INTO {db}..TURTROTA (URTROTAKOD, URTROTAACIKLAMA, URTROTAVARSAYILANIST) VALUES (@p0, 'Boya', @p1)", Rota, Istasyon)
        DiyalogdaYap(Of FrmUretimEmriOperasyonEkle)(Sub(d)
                                                        d.txtOperasyonKodu.Text = Rota
                                                        Cevapla(DialogResult.Yes)
                                                        ' BeginInvoke defers the save until the handler has
                                                        ' returned and the dialog is running.
                                                        d.BeginInvoke(New MethodInvoker(AddressOf d.btnKaydet.PerformClick))
                                                    End Sub)
        Calistir(Sub()
                     ' The new operation is added after the focused row, the unpublished second
                     ' one.
                     frm.GridViewIsemri.FocusedRowHandle = 1
                     frm.btnOperasyonEkle.PerformClick()
                     Assert.Equal("İş Emri Başarıyla Eklendi ...", Mesajlar.Last)
                     Satir(frm.GridViewIsemri, "URTISHAROPERASYON", Rota)
                 End Sub)
        ' Yayınlanmış operasyon silinemez.
        Cevapla(DialogResult.Yes)
        Calistir(Sub()
                     ' Row 0 is the published operation, so deleting it is refused.
                     frm.GridViewIsemri.FocusedRowHandle = 0
                     frm.btnOperasyonSil.PerformClick()
                 End Sub)
        Assert.Contains("Yayınlanmış Operasyon Bulunmaktadır!", Mesajlar.Last)
        SilmeReddedilir(frm, "İş Emirleri Yayınlanmış Üretim Emri Silinemez ...")
    End Sub

    <Fact>
    Public Sub IsEmri_IkiBilesenYayinlanirKendiNumaralariylaEmirKaydedilir()
        Dim Id As Integer
        Dim Istasyon = IstasyonEkle()
        Dim frm = EmirAc(Id, Sub(e)
                                 ' A recipe card is made from the emir's own recipe code, so the
                                 ' form finds an active type 1 recipe for the emir.
                                 Sorgu("INSERT INTO {db}..TURTRECKART (URTRECKOD, URTRECMAMKOD, URTRECTIPI, URTRECCALFLAG) SELECT URTEMRRECKOD, URTEMRRECKOD, 1, 1 FROM {db}..TURTEMRFIS WHERE URTEMRID = @p0", e)
                                 Sorgu("INSERT INTO {db}..TURTEMRHAR (URTEMRHARFISID, URTEMRHARRECKEY, URTEMRHARRECPARENT, URTEMRHARSATIRTIP, URTEMRHARSTKKOD, URTEMRHARSTKCINS, URTEMRHARMIKTAR) VALUES (@p0, 0, 0, 1, 'GOVDE', 'Gövde', 10)", e)
                                 ' GOVDE has two operations (sequence 10 and 20) and KAPAK has
                                 ' one, so there are three operations across two components.
                                 For Each Opr In {"GOVDE|10", "GOVDE|20", "KAPAK|10"}
                                     Dim Stk = Opr.Split("|"c)(0), Sira = CInt(Opr.Split("|"c)(1))
                                     Sorgu("INSERT INTO {db}..TURTEMRISOPR (URTEMRISOPREMRID, URTEMRISOPRRECKOD, URTEMRISOPRUSTRECKOD, URTEMRISOPRBILKOD, URTEMRISOPRBILCINS, URTEMRISOPRBILBRM, URTEMRISOPRMIKTAR, URTEMRISOPRISTASYON, URTEMRISOPROPERASYON, URTEMRISOPRSURE, URTEMRISOPRSIRANO, URTEMRISOPRISEMRNO) VALUES (@p0, @p1, '', @p1, @p1, 'AD', 10, @p2, 'KESIM', '01:00', @p3, '')", e, Stk, Istasyon, Sira)
                                 Next
                             End Sub)
        Cevapla(DialogResult.Yes)
        Calistir(Sub()
                     ' All three operations are selected and published in a single click.
                     For i = 0 To 2 : frm.GridViewIsemri.SelectRow(i) : Next
                     frm.btnIsEmriYayinla.PerformClick()
                     Assert.Equal("İş Emirleri Başarıyla Yayınlandı ...", Mesajlar.Last)
                     frm.btnKaydet.PerformClick()
                     Assert.Equal("Kayıt İşlemi Başarıyla Tamamlandı ...", Mesajlar.Last)
                 End Sub)
        ' Her bileşen kendi iş emri numarasıyla yayınlanır.
        Assert.Equal(1, CInt(Sorgu("SELECT COUNT(DISTINCT URTISHARISEMRNO) FROM {db}..TURTISHAR WHERE URTISHARURTEMRID = @p0 AND URTISHARSTKKOD = 'GOVDE'", Id)))
        ' Across the emir there are two distinct numbers, one for each component.
        Assert.Equal(2, CInt(Sorgu("SELECT COUNT(DISTINCT URTISHARISEMRNO) FROM {db}..TURTISHAR WHERE URTISHARURTEMRID = @p0", Id)))
        Calistir(Sub() frm.Close())
    End Sub

    <Fact>
    Public Sub Gantt_TeorikPlanIstasyonTakvimindeHesaplanirGerceklesenYuklenir()
        Dim Id As Integer
        Dim Istasyon = IstasyonEkle()
        ' Mesai bitişi boş bırakılmış: varsayılan mesai bitişi geçerlidir.
        Sorgu("INSERT INTO {db}..TMAKINEMESAI (MAKMESMAKKOD, MAKMESBASSAAT, MAKMESBITSAAT) VALUES (@p0, '08:00', '')", Istasyon)
        Dim Stok = Benzersiz("M")
        Dim frm = EmirAc(Id, Sub(e)
                                 Sorgu("INSERT INTO {db}..TURTRECKART (URTRECKOD, URTRECMAMKOD, URTRECCALFLAG) VALUES (@p0, @p0, 1)", Stok)
                                 ' The single operation takes 30 with no setup time. The date
                                 ' asserts below only require it to end after its start and within
                                 ' four days.
                                 Sorgu("INSERT INTO {db}..TURTRECDETAY (URTRECKOD, URTRECSTKKOD, URTRECOPR, URTRECOPRSURE, URTRECSETUPSURE, URTRECISTASYON) VALUES (@p0, @p0, 'KESIM', '30', '0', @p1)", Stok, Istasyon)
                                 ' The movement row is a type 2 row of quantity 2 for the recipe,
                                 ' so the Gantt has an operation to plan.
                                 Sorgu("INSERT INTO {db}..TURTEMRHAR (URTEMRHARFISID, URTEMRHARRECKEY, URTEMRHARRECPARENT, URTEMRHARSATIRTIP, URTEMRHARSTKKOD, URTEMRHARSTKCINS, URTEMRHARMIKTAR) VALUES (@p0, 0, 1, 2, @p1, 'Mamul', 2)", e, Stok)
                             End Sub)
        Calistir(Sub()
                     frm.btnGanttGetir.PerformClick()
                     Dim Plan = DirectCast(frm.GanttControl1.DataSource, DataView)
                     Dim Kok = Plan.Cast(Of DataRowView).Single(Function(r) r("DURUM").ToString = "ROOT")
                     Dim Opr = Plan.Cast(Of DataRowView).Single(Function(r) r("DURUM").ToString = "OPERASYON")
                     ' The operation is planned as a child of the root row.
                     Assert.Equal(Kok("GANTTID"), Opr("USTID"))
                     Assert.Equal(Istasyon & " Adı", Opr("KAYNAK").ToString)
                     Assert.True(CDate(Opr("BITTAR")) > CDate(Opr("BASTAR")))
                     Assert.True(CDate(Opr("BITTAR")) < CDate(Opr("BASTAR")).AddDays(4))
                     ' The root's end covers the end of its operation.
                     Assert.True(CDate(Kok("BITTAR")) >= CDate(Opr("BITTAR")))
                     frm.btnTumunuDaraltGant.PerformClick()
                     frm.btnTümünüGenisletGant.PerformClick()
                     ' Kaydedilmiş teorik plan: gerçekleşen çizelge onun üzerine kurulur.
                     Sorgu("INSERT INTO {db}..TURTEMRGANTT (URTEMRGANTTEMRID, GANTTID, USTID, GOREVADI, BASTAR, BITTAR, SURE, DURUM, SIRALAMA) VALUES (@p0, 1, 0, 'Emir', @p1, @p2, 30, 'ROOT', 0)", Id, Kok("BASTAR"), Kok("BITTAR"))
                     ' Messages are cleared first, so the Assert.Empty below only sees messages
                     ' raised by refreshing the actual chart.
                     Mesajlar.Clear()
                     frm.XtraTabControl1.SelectedTabPage = frm.tabGerceklesenGantt
                     frm.btnGerceklesenGanttYenile.PerformClick()
                     Assert.Empty(Mesajlar)
                     Assert.NotEmpty(frm.GanttControlGerceklesen.Nodes)
                     Assert.DoesNotContain("alınamadı", frm.lblGerceklesenGanttOzet.Text)
                     frm.Close()
                 End Sub)
    End Sub

    ''' <summary>
    ''' Mamul (operasyonu Montaj) ve yarı mamulü (Kesim, Kaynak; altında 2 hammadde) hesaplanır, teorik Gantt'ı çizilip
    ''' kaydedilir, iş emirleri yayınlanır; yarı mamulün ilk operasyonu 13:00-14:00 kapatılır (hammaddesi tüketilir) ve
    ''' Plan/Gerçekleşen'de kendi plan satırında görünür.
    ''' </summary>
    <Fact>
    Public Sub PlanGerceklesen_KapananOperasyonKendiPlanSatirinaOturur()
        Dim Istasyon = IstasyonEkle()
        Dim Mamul = Benzersiz("MAM"), Yari = Benzersiz("YAR"), Ham = Benzersiz("HAM"), Depo = Benzersiz("D")
        Dim Op = {Benzersiz("OP"), Benzersiz("OP"), Benzersiz("OP")}
        ' The station works 08:00 to 17:00 and has operator OPR1. The closing below uses this
        ' operator and falls inside these hours.
        Sorgu("INSERT INTO {db}..TMAKINEMESAI (MAKMESMAKKOD, MAKMESBASSAAT, MAKMESBITSAAT) VALUES (@p0, '08:00', '17:00'); INSERT INTO {db}..TMAKINEOPR (MAKOPRMAKKOD, MAKOPROPRKOD) VALUES (@p0, 'OPR1')", Istasyon)
        ' The raw material has 100 in the new depot, far more than the 2 × 5 = 10 the emir
        ' consumes.
        Sorgu("INSERT INTO {db}..DEPO (DEPKOD, DEPADI) VALUES (@p0, 'Üretim'); INSERT INTO {db}..STKHAR (STKHARSTKKOD, STKHARANADEPO, STKHARGCFLAG, STKHARMIKTAR) VALUES (@p1, @p0, 1, 100)", Depo, Ham)
        For Each Kod In Op.Concat({Mamul, Yari, Ham})
            ' Each operation code and each stock code gets both a route row in the depot and a
            ' stock card named with " Adı". Gantt rows are matched by these names.
            Sorgu("INSERT INTO {db}..TURTROTA (URTROTAKOD, URTROTAACIKLAMA, URTROTADEPO) VALUES (@p0, @p1, @p2); INSERT INTO {db}..STKKART (STKKOD, STKCINSI, STKBIRIM) VALUES (@p0, @p1, 'ADET')", Kod, Kod & " Adı", Depo)
        Next
        Sorgu("INSERT INTO {db}..TURTRECKART (URTRECKOD, URTRECTIPI, URTRECCALFLAG, URTRECMAMKOD, URTRECMAMCINS, URTRECMAMBRM, URTRECMAMMIKTAR) VALUES (@p0, 2, 1, @p0, @p0, 'ADET', 1), (@p1, 1, 1, @p1, @p1, 'ADET', 1)", Yari, Mamul)
        ' Yari's own row carries Op(1);Op(2) at 6 minutes each, with the station repeated for
        ' each, and raw ×2. Mamul carries Op(0) and repeats Yari's operations on its Yari row.
        Sorgu("INSERT INTO {db}..TURTRECDETAY (URTRECKOD, URTRECKEY, URTRECPARENT, URTRECSATIRTIP, URTRECSTKKOD, URTRECSTKCINS, URTRECSTKBRM, URTRECMIKTAR, URTRECOPR, URTRECOPRSURE, URTRECSETUPSURE, URTRECISTASYON) VALUES
               (@p0, 0, 0, 1, @p0, @p0, 'ADET', 1, @p3, '6;6', '0;0', @p5), (@p0, 0, 1, 1, @p2, @p2, 'ADET', 2, '', '', '', ''),
               (@p1, 0, 0, 1, @p1, @p1, 'ADET', 1, @p4, '6', '0', @p6), (@p1, 0, 1, 2, @p0, @p0, 'ADET', 1, @p3, '6;6', '0;0', @p5)",
              Yari, Mamul, Ham, Op(1) & ";" & Op(2), Op(0), Istasyon & ";" & Istasyon, Istasyon)
        DiyalogdaYap(Of ObredexForms.FrmUrtFisTipList)(Sub(d)
                                                          d.GridView1.FocusedRowHandle = Satir(d.GridView1, "URTGENFTNO", "1")
                                                          d.btnSec.PerformClick()
                                                      End Sub)
        Dim frm = Ac(Of FrmUretimEmri)("Üretim Emri")
        Calistir(Sub()
                     frm.txtRecKod.Text = Mamul
                     frm.txtRecKod.PerformKeyDown(Keys.Enter)
                     frm.txtMiktar.EditValue = 5D
                     frm.txtEvrakNo1.Text = Mamul
                     frm.txtDepoSecim.EditValue = Depo
                     frm.SimpleButton2.PerformClick()
                     ' Calculation, theoretical Gantt and save run in this order, so the saved
                     ' emir includes the Gantt plan that the actual chart is compared against.
                     frm.btnHesapla.PerformClick()
                     frm.btnGanttGetir.PerformClick()
                     frm.btnKaydet.PerformClick()
                     Assert.Equal("Kayıt İşlemi Başarıyla Tamamlandı ...", Mesajlar.Last)
                 End Sub)
        Cevapla(DialogResult.Yes)
        Calistir(Sub()
                     ' Every work-order row is published, including Yari's first operation that is
                     ' closed below.
                     For i = 0 To frm.GridViewIsemri.DataRowCount - 1 : frm.GridViewIsemri.SelectRow(i) : Next
                     frm.btnIsEmriYayinla.PerformClick()
                     Assert.Equal("İş Emirleri Başarıyla Yayınlandı ...", Mesajlar.Last)
                 End Sub)
        ' The tracking number of Op(1)'s published line identifies the line to select in the open
        ' work-order list.
        Dim Takip = CStr(Sorgu("SELECT URTISHAROPRTAKIPNO FROM {db}..TURTISHAR WHERE URTISHARURTEMRID = @p0 AND URTISHAROPERASYON = @p1", CInt(Calistir(Function() frm.txtRefNo.Text)), Op(1)))

        ' Açık İş Emri Listesi > Operasyon Kapat (kapama fiş tipi seçilir).
        Dim Liste = Ac(Of FrmIsEmriHarList)("Açık İş Emri Listesi")
        ' The handler for the closing fiş type is set up before the list's closing button opens
        ' that dialog.
        DiyalogdaYap(Of ObredexForms.FrmUrtFisTipList)(Sub(d) d.btnSec.PerformClick())
        Dim Kapama = Calistir(Function()
                                  Dim v = Liste.UserIsEmriHarList1.GridViewIsEmirleri
                                  v.ClearSelection()
                                  v.SelectRow(Satir(v, "URTISHAROPRTAKIPNO", Takip))
                                  Liste.btnIsEmriKapama.PerformClick()
                                  Liste.Close()
                                  ' The closing form opened by the button is the last
                                  ' FrmIsEmriKapama in the open forms.
                                  Return Application.OpenForms.OfType(Of FrmIsEmriKapama).Last
                              End Function)
        Cevapla(DialogResult.Yes)
        Calistir(Sub()
                     Dim g = Kapama.GridViewIsEmri
                     g.FocusedRowHandle = 0
                     ' The closing runs 13:00 to 14:00 on the emir's start day, inside the
                     ' 08:00–17:00 shift. It covers the full emir quantity of 5.
                     g.SetRowCellValue(0, "URTISHARBASTAR", #12/01/2026 13:00#)
                     g.SetRowCellValue(0, "URTISHARBITTAR", #12/01/2026 14:00#)
                     g.SetRowCellValue(0, "URTISHAROPERATORKOD", "OPR1")
                     g.SetRowCellValue(0, "URTISHARKAPMIKTAR", 5)
                     Kapama.btnKaydet.PerformClick()
                     ' A saved closing gets a non-zero id. If the id is still "0", the collected
                     ' messages become the failure text.
                     Assert.True(Kapama.txtId.Text <> "0", String.Join(" | ", Mesajlar))
                     Kapama.Close()
                 End Sub)

        Calistir(Sub()
                     frm.XtraTabControl1.SelectedTabPage = frm.tabGerceklesenGantt
                     frm.btnGerceklesenGanttYenile.PerformClick()
                     Dim Satirlar = DirectCast(frm.GanttControlGerceklesen.DataSource, DataView).Cast(Of DataRowView).ToList
                     ' The closed operation is found by row type, by Yari's stock code and by the
                     ' route name of Op(1).
                     Dim Kesim = Satirlar.Single(Function(r) r("SATIRTIPI").ToString = "OPERASYON" AndAlso r("STKKOD").ToString = Yari AndAlso r("GOREVADI").ToString = Op(1) & " Adı")
                     Assert.Equal(#12/01/2026 13:00#, Kesim("GERCEKBASTAR"))
                     Assert.Equal(#12/01/2026 14:00#, Kesim("GERCEKBITTAR"))
                     ' No row is marked PLAN_DISI, so the closing matched a planned row instead of
                     ' being shown as outside the plan.
                     Assert.DoesNotContain(Satirlar, Function(r) r("DURUMKOD").ToString = "PLAN_DISI")
                     frm.Close()
                 End Sub)
    End Sub

End Class
