Imports MivaNia

''' <summary>Üretim emri: ana menüden fiş tipi seçilerek açılır; reçete, stok ve depolar veritabanına doğrudan yazılır.</summary>
Public Class UretimEmriTestleri

    ''' <summary>
    ''' Mamul reçetesi: kendi satırı (operasyon OP3), 1 adet yarı mamul alt reçetesi (operasyonları OP1;OP2; altında 2 hammadde,
    ''' Reçete Tanımları'nın kaydettiği gibi hem mamul reçetesinde hem alt reçete kartında) ve stoğu olmayan 4 adet diğer hammadde. Hammaddenin birinci depoda 3, ikincide 10 stoğu vardır.
    ''' Kodları sırayla döner: hammadde, yarı mamul, mamul, diğer, depo 1, depo 2.
    ''' </summary>
    Private Function EmirKur() As String()
        ' The six codes are built with Benzersiz from separate prefixes, and the order of the
        ' final Return is the one that every test relies on when it indexes K(0) through K(5).
        Dim Ham = Benzersiz("HAM"), Yari = Benzersiz("YAR"), Mamul = Benzersiz("MAM"), Diger = Benzersiz("DGR"), D1 = Benzersiz("D1"), D2 = Benzersiz("D2")
        For Each Kod In {Ham, Yari, Mamul, Diger}
            ' Each of the four stock codes gets a card whose name is the code plus " Adı". Hesapla
            ' checks this exact text against txtStkCinsi after the recipe is loaded.
            Sorgu("INSERT INTO {db}..STKKART (STKKOD, STKCINSI, STKBIRIM) VALUES (@p0, @p1, 'ADET')", Kod, Kod & " Adı")
        Next
        ' Both depots are inserted in one statement. Hesapla adds them to the emir in this order,
        ' D1 first, and the expected consumption split depends on that order.
        Sorgu("INSERT INTO {db}..DEPO (DEPKOD, DEPADI) VALUES (@p0, 'Birinci'), (@p1, 'İkinci')", D1, D2)
        ' The raw material has 3 in D1. In D2 it has 12 on a flag 1 row and 2 on a flag 2 row. The
        ' tests expect a depot balance of 13, which is 3 + (12 − 2).
        Sorgu("INSERT INTO {db}..STKHAR (STKHARGCFLAG, STKHARANADEPO, STKHARSTKKOD, STKHARMIKTAR) VALUES (1, @p0, @p2, 3), (1, @p1, @p2, 12), (2, @p1, @p2, 2)", D1, D2, Ham)
        ' Yari is card type 2 and Mamul is card type 1. Both have URTRECCALFLAG 1. The
        ' closed-recipe test sets Yari's flag to 0 and then expects the "Çalışma Durumu Kapalı"
        ' message.
        Sorgu("INSERT INTO {db}..TURTRECKART (URTRECKOD, URTRECACIKLAMA, URTRECTIPI, URTRECCALFLAG, URTRECMAMKOD, URTRECMAMCINS, URTRECMAMBRM, URTRECMAMMIKTAR) VALUES
               (@p0, 'Tabla', 2, 1, @p0, @p2, 'ADET', 1), (@p1, 'Masa', 1, 1, @p1, @p3, 'ADET', 1)", Yari, Mamul, Yari & " Adı", Mamul & " Adı")
        ' Row type 2 marks the sub-recipe row. Per unit of Mamul, the tree expects Yari ×1, raw ×2
        ' (key 1 under parent 2) and Diger ×4. For 5 units this gives 5, 10 and 20, which are the
        ' figures asserted in the first test. Only Mamul's own row and the Yari row carry
        ' operations.
        Sorgu("INSERT INTO {db}..TURTRECDETAY (URTRECKOD, URTRECKEY, URTRECPARENT, URTRECSATIRTIP, URTRECSTKKOD, URTRECSTKCINS, URTRECSTKBRM, URTRECMIKTAR, URTRECOPR) VALUES
               (@p1, 0, 0, 1, @p1, 'Tabla', 'ADET', 1, ''), (@p1, 0, 1, 1, @p0, 'Sunta', 'ADET', 2, ''),
               (@p2, 0, 0, 1, @p2, 'Masa', 'ADET', 1, 'OP3'), (@p2, 0, 1, 2, @p1, 'Tabla', 'ADET', 1, 'OP1;OP2'), (@p2, 1, 2, 1, @p0, 'Sunta', 'ADET', 2, ''), (@p2, 0, 3, 1, @p3, 'Vida', 'ADET', 4, '')", Ham, Yari, Mamul, Diger)
        ' Callers use index 2 as the recipe code, indexes 4 and 5 as depots and index 3 as the
        ' unstocked material.
        Return {Ham, Yari, Mamul, Diger, D1, D2}
    End Function

    Private Function EmriAc() As FrmUretimEmri
        ' The handler for the fiş type list is set up before Ac opens the Üretim Emri form, so the
        ' type is picked as the form opens.
        DiyalogdaYap(Of ObredexForms.FrmUrtFisTipList)(Sub(d)
                                                          ' Type number 1 is focused explicitly before Seç is
                                                          ' pressed.
                                                          d.GridView1.FocusedRowHandle = Satir(d.GridView1, "URTGENFTNO", "1")
                                                          d.btnSec.PerformClick()
                                                      End Sub)
        Return Ac(Of FrmUretimEmri)("Üretim Emri")
    End Function

    ''' <summary>Reçeteyi Enter ile getirir, iki depoyu sırayla ekler ve 5 adet için hesaplar.</summary>
    Private Sub Hesapla(frm As FrmUretimEmri, K As String())
        Calistir(Sub()
                     frm.txtRecKod.Text = K(2)
                     ' Enter on the recipe code loads the card. The two asserts confirm that the
                     ' stock code and name were taken from the Mamul card.
                     frm.txtRecKod.PerformKeyDown(Keys.Enter)
                     Assert.Equal(K(2), frm.txtStkKod.Text)
                     Assert.Equal(K(2) & " Adı", frm.txtStkCinsi.Text)
                     ' Every quantity asserted later is the per-unit recipe amount multiplied by
                     ' 5.
                     frm.txtMiktar.EditValue = 5D
                     frm.txtEvrakNo1.Text = K(2)
                     ' D1 is added before D2. The expected consumption is 3 from D1 and then the
                     ' remaining 7 from D2, for a total need of 10.
                     For Each Depo In {K(4), K(5)}
                         frm.txtDepoSecim.EditValue = Depo
                         frm.SimpleButton2.PerformClick()
                     Next
                     frm.btnHesapla.PerformClick()
                     ' After a successful calculation btnHesapla is disabled. If it stays enabled,
                     ' the collected messages become the failure text, which shows why the
                     ' calculation was refused.
                     Assert.False(frm.btnHesapla.Enabled, String.Join(" | ", Mesajlar))
                 End Sub)
    End Sub

    <Fact>
    Public Sub Emir_HesaplanirKaydedilirListedenAcilirVeSilinir()
        Dim K = EmirKur()
        Dim frm = EmriAc()
        Hesapla(frm, K)
        Calistir(Sub()
                     ' After calculation the tree has a single root node, and it holds the Mamul
                     ' row.
                     Dim Kok = frm.TreeListUretimEmri.Nodes.Single
                     Assert.Equal(K(2), Kok("URTRECSTKKOD"))
                     ' The root's first child is the semi-finished Tabla and its second is Diger.
                     ' The raw material is the only child of Tabla.
                     Dim Yari = Kok.Nodes(0), Ham = Yari.Nodes.Single, Diger = Kok.Nodes(1)
                     Assert.Equal(K(1), Yari("URTRECSTKKOD"))
                     Assert.Equal(5D, CDec(Yari("URTRECMIKTAR")))
                     ' The calculated need is 2 × 5 = 10. All of it is covered by depot stock (13
                     ' available), so the remaining quantity is 0.
                     Assert.Equal(10D, CDec(Ham("URTRECHESMIKTAR")))
                     Assert.Equal(10D, CDec(Ham("URTRECDEPMIKTAR")))
                     Assert.Equal(0D, CDec(Ham("URTRECMIKTAR")))
                     ' Diger has no stock in any depot, so its whole need of 4 × 5 = 20 stays to
                     ' be supplied.
                     Assert.Equal(20D, CDec(Diger("URTRECMIKTAR")))
                     Dim Iht = frm.GridViewDepodanTuketilecekler
                     ' There are two consumption rows: D1 supplies all 3 it holds, and D2 supplies
                     ' the remaining 10 − 3 = 7.
                     Assert.Equal(2, Iht.DataRowCount)
                     Assert.Equal(K(4), Iht.GetRowCellValue(0, "STKHARANADEPO"))
                     Assert.Equal(3D, CDec(Iht.GetRowCellValue(0, "STKHARMIKTAR")))
                     Assert.Equal(7D, CDec(Iht.GetRowCellValue(1, "STKHARMIKTAR")))
                     Dim Talep = frm.UserTopluTalep1.GridViewSatTalepTop
                     ' The unstocked Diger becomes a purchase-request row for its full 20.
                     Assert.Equal(20D, CDec(Talep.GetRowCellValue(Satir(Talep, "TALSTKKOD", K(3)), "TALMIKTAR")))
                     Dim Mrp = frm.GridViewMRP
                     ' The MRP row shows the combined balance of both depots (3 + 10) against the
                     ' recipe need of 10.
                     Assert.Equal(13D, CDec(Mrp.GetRowCellValue(Satir(Mrp, "URTEMRMRPSTKKOD", K(0)), "URTEMRMRPDEPBAKIYE")))
                     Assert.Equal(10D, CDec(Mrp.GetRowCellValue(Satir(Mrp, "URTEMRMRPSTKKOD", K(0)), "URTEMRMRPRECMIKTAR")))
                     Dim Is1 = frm.GridViewIsemri
                     Assert.Equal(3, Is1.DataRowCount)
                     ' Sequence numbers count per component in steps of 10. Mamul's single
                     ' operation OP3 gets 10, and Tabla's OP1 and OP2 get 10 and 20.
                     Assert.Equal("OP3|10,OP1|10,OP2|20", String.Join(",", Enumerable.Range(0, 3).Select(Function(i) Is1.GetRowCellValue(i, "URTISHAROPERASYON") & "|" & Is1.GetRowCellValue(i, "URTISHARSIRANO"))))
                     frm.btnKaydet.PerformClick()
                 End Sub)
        Assert.Equal("Kayıt İşlemi Başarıyla Tamamlandı ...", Mesajlar.Last)
        Dim Id = CInt(Calistir(Function() frm.txtRefNo.Text))
        Assert.True(Id > 0)
        ' One movement row is saved per tree node: Mamul, Tabla, the raw material and Diger.
        Assert.Equal(4, CInt(Sorgu("SELECT COUNT(*) FROM {db}..TURTEMRHAR WHERE URTEMRHARFISID = @p0", Id)))
        ' Ordered by row id, the first depot row is D1, which matches the order in which the
        ' depots were added.
        Assert.Equal(K(4), Sorgu("SELECT TOP 1 URTEMRDEPDEPKOD FROM {db}..TURTEMRDEP WHERE URTEMRDEPEMRID = @p0 ORDER BY URTEMRDEPID", Id))
        Assert.Equal(3, CInt(Sorgu("SELECT COUNT(*) FROM {db}..TURTEMRISOPR WHERE URTEMRISOPREMRID = @p0", Id)))
        Calistir(Sub() frm.Close())
        ' The emir was just saved, so closing does not ask a question and the form is disposed at
        ' once.
        Assert.True(frm.IsDisposed)

        Dim Ikinci = EmriAc()
        Dim Ekleyen As String = Nothing
        ' The list handler is set up here. It fires when btnListe opens the emir list, and a
        ' double-click on the focused saved emir loads it into the second form.
        DiyalogdaYap(Of FrmUretimEmirList)(Sub(d)
                                              Dim v = d.UserUretimEmirList1.GridViewUretimEmri
                                              v.FocusedRowHandle = Satir(v, "URTEMRID", Id.ToString)
                                              Ekleyen = v.GetRowCellValue(v.FocusedRowHandle, "EKLEYEN").ToString
                                              d.UserUretimEmirList1.GridControl1.PerformDoubleClick()
                                          End Sub)
        Calistir(Sub()
                     Ikinci.btnListe.PerformClick()
                     Assert.Equal(Id.ToString, Ikinci.txtRefNo.Text)
                     ' The EKLEYEN column of the list must equal the current user code from
                     ' ObredexCommon.Islemler.KulKod.
                     Assert.Equal(ObredexCommon.Islemler.KulKod, Ekleyen)
                     Assert.Equal(K(2), Ikinci.txtRecKod.Text)
                     Assert.Equal(5D, CDec(Ikinci.txtMiktar.EditValue))
                     Dim Ham = Ikinci.TreeListUretimEmri.Nodes.Single.Nodes(0).Nodes.Single
                     Assert.Equal(10D, CDec(Ham("URTRECHESMIKTAR")))
                     Assert.Equal(K(4), Ikinci.GridViewTuketimDepolar.GetRowCellValue(0, "DEPKOD"))
                     Assert.Equal(2, Ikinci.GridViewDepodanTuketilecekler.DataRowCount)
                     ' The reloaded emir has a single purchase-request row, which is the one for
                     ' Diger.
                     Assert.Equal(1, Ikinci.UserTopluTalep1.GridViewSatTalepTop.DataRowCount)
                     Assert.Equal(3, Ikinci.GridViewIsemri.DataRowCount)
                     Assert.True(Ikinci.btnSil.Enabled)
                 End Sub)
        ' Any TURTISHAR row that carries this emir id is enough for the delete to be refused as
        ' published.
        Sorgu("INSERT INTO {db}..TURTISHAR (URTISHARURTEMRID) VALUES (@p0)", Id)
        Calistir(Sub() Ikinci.btnSil.PerformClick())
        Assert.Equal("İş Emirleri Yayınlanmış Üretim Emri Silinemez ...", Mesajlar.Last)
        ' Once that row is removed, the same delete goes through.
        Sorgu("DELETE FROM {db}..TURTISHAR WHERE URTISHARURTEMRID = @p0", Id)
        Calistir(Sub() Ikinci.btnSil.PerformClick())
        Assert.Equal("Kayıt Başarıyla Silindi ...", Mesajlar.Last)
        ' The delete removes both the header row and all movement rows of the emir.
        Assert.Equal(0, CInt(Sorgu("SELECT COUNT(*) FROM {db}..TURTEMRFIS WHERE URTEMRID = @p0", Id)))
        Assert.Equal(0, CInt(Sorgu("SELECT COUNT(*) FROM {db}..TURTEMRHAR WHERE URTEMRHARFISID = @p0", Id)))
        Calistir(Sub()
                     ' After the delete the form resets its reference number to "0".
                     Assert.Equal("0", Ikinci.txtRefNo.Text)
                     Ikinci.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Emir_KaydedilenOperasyonlarListelenirIsEmriKanalinaGiderIsEmriMrpdeListelenir()
        Dim K = EmirKur()
        Dim frm = EmriAc()
        Hesapla(frm, K)
        Calistir(Sub() frm.btnKaydet.PerformClick())
        Dim Id = Calistir(Function() frm.txtRefNo.Text)
        ' A second save of the same emir keeps its reference number, so it updates the emir
        ' instead of creating a new one.
        Calistir(Sub() frm.btnKaydet.PerformClick())
        Assert.Equal(Id, Calistir(Function() frm.txtRefNo.Text))
        ' Exactly one module 7 log row exists for the emir, and its last date is later than its
        ' first. The second save changes that row rather than adding another.
        Assert.Equal(1, CInt(Sorgu("SELECT COUNT(*) FROM {db}..SIRKETLOG WHERE SIRLOGMODUL = 7 AND SIRLOGKYTREFNO = @p0 AND SIRLOGSONTAR > SIRLOGILKTAR", CInt(Id))))
        Calistir(Sub() frm.Close())
        Dim Op1 = Sorgu("SELECT URTEMRISOPRID FROM {db}..TURTEMRISOPR WHERE URTEMRISOPREMRID = @p0 AND URTEMRISOPROPERASYON = 'OP1'", CInt(Id)).ToString
        ' Yayınlanmış iş emri satırı operasyonun numarasını taşır; OP1'in 2 adedi verilmiştir.
        Sorgu("INSERT INTO {db}..TURTISHAR (URTISHAROPRID, URTISHARURTEMRID, URTISHAROPERASYON, URTISHARSTKKOD, URTISHARMIKTAR) VALUES (@p0, @p1, 'OP1', @p2, 2)", CInt(Op1), CInt(Id), K(1))
        ' The operation list shows operations of all emirs, so the checks below filter its rows by
        ' URTOPREMRID.
        Dim opr = Ac(Of FrmUretimEmriOperasyon)("Üretim Emri Operasyon Listesi")
        Dim EmirId As String = Nothing
        ' This handler captures the reference number of an emir form opened from the operation
        ' list and then closes it. After the block, the captured number is compared with Id.
        DiyalogdaYap(Of FrmUretimEmri)(Sub(d)
                                          EmirId = d.txtRefNo.Text
                                          d.Close()
                                      End Sub)
        ' Two answers are queued in order. After the first btnIsEmri click OP1 shows Bekliyor, and
        ' after the second it shows İş Emri MRP.
        Cevapla(DialogResult.No, DialogResult.Yes)
        Calistir(Sub()
                     Dim v = opr.GridView1
                     opr.BarButtonItem1.PerformClick()
                     ' BarButtonItem1 selects every row and BarButtonItem2 clears the selection.
                     Assert.Equal(v.DataRowCount, v.SelectedRowsCount)
                     opr.BarButtonItem2.PerformClick()
                     Assert.Equal(0, v.SelectedRowsCount)
                     Dim Satirlar = Enumerable.Range(0, v.DataRowCount).Where(Function(i) v.GetRowCellValue(i, "URTOPREMRID").ToString = Id).ToList
                     Assert.Equal("OP1,OP2,OP3", String.Join(",", Satirlar.Select(Function(i) v.GetRowCellValue(i, "URTOPRKOD")).OrderBy(Function(o) o)))
                     Assert.Equal("OP1", v.GetRowCellValue(Satir(v, "URTOPRID", Op1), "URTOPRKOD"))
                     ' ISMIKTAR is the 2 already issued on the TURTISHAR row that was inserted for
                     ' OP1.
                     Assert.Equal(2D, CDec(v.GetRowCellValue(Satir(v, "URTOPRID", Op1), "ISMIKTAR")))
                     Satirlar.ForEach(Sub(i) v.SelectRow(i))
                     opr.btnIsEmri.PerformClick()
                     Assert.Equal("Bekliyor", v.GetRowCellDisplayText(Satir(v, "URTOPRID", Op1), "URTMRPTIPI"))
                     opr.btnIsEmri.PerformClick()
                     Assert.Equal("İş Emri MRP", v.GetRowCellDisplayText(Satir(v, "URTOPRID", Op1), "URTMRPTIPI"))
                     v.FocusedRowHandle = Satir(v, "URTOPRID", Op1)
                     opr.BarButtonItem3.PerformClick()
                     opr.BarButtonItem6.PerformClick()
                 End Sub)
        Assert.Equal(Id, EmirId)
        ' After the second send, all three operations of the emir have URTMRPTIPI 2 in TURTEMROPR.
        Assert.Equal(3, CInt(Sorgu("SELECT COUNT(*) FROM {db}..TURTEMROPR WHERE URTOPREMRID = @p0 AND URTMRPTIPI = 2", CInt(Id))))
        Dim mrp = Ac(Of FrmOnIsEmri)("İş Emri MRP")
        Calistir(Sub()
                     ' The emir is selected in GridView3, and SimpleButton1 lists its operations
                     ' in GridView1.
                     mrp.GridView3.SelectRow(Satir(mrp.GridView3, "URTEMRID", Id))
                     mrp.SimpleButton1.PerformClick()
                     Dim v = mrp.GridView1
                     ' OP2 yarı mamulün son operasyonudur, satırının altında operasyon yoktur: listelenmez.
                     Assert.Equal(2, v.DataRowCount)
                     ' The remaining quantity is 5 − 2 = 3 for OP1. OP3 has nothing issued, so its
                     ' remaining quantity is the full 5.
                     Assert.Equal(3D, CDec(v.GetRowCellValue(Satir(v, "URTOPRID", Op1), "ISKALMIKTAR")))
                     Assert.Equal(5D, CDec(v.GetRowCellValue(Satir(v, "URTOPRKOD", "OP3"), "ISKALMIKTAR")))
                     mrp.Close()
                 End Sub)
    End Sub

    ''' <summary>Hesaplanan ağaçta satınalınan malzeme (Vida), teorik Gantt'ta stok rezervindeki temin süresiyle satınalma satırıdır.</summary>
    <Fact>
    Public Sub Gantt_SatinalinanMalzemeTeminSuresiyleSatinalmaSatiridir()
        Dim K = EmirKur()
        ' The purchased Diger gets a 3-day supply lead time. The Gantt row takes its duration and
        ' its end date from this value.
        Sorgu("INSERT INTO {db}..STKREZERV (STKREZSTKKOD, STKREZGIRSIPTEMGUN) VALUES (@p0, 3)", K(3))
        Dim frm = EmriAc()
        Hesapla(frm, K)
        Calistir(Sub()
                     frm.btnGanttGetir.PerformClick()
                     Dim Vida = DirectCast(frm.GanttControl1.DataSource, DataView).Cast(Of DataRowView).Single(Function(r) r("GOREVADI").ToString.StartsWith("Vida"))
                     Assert.Equal("SATINALMA", Vida("DURUM"))
                     Assert.Equal("Vida (Satınalma: 3 Gün)", Vida("GOREVADI"))
                     Assert.Equal("Temin", Vida("KAYNAK"))
                     ' SURE is in minutes: 3 × 24 × 60 = 4320.
                     Assert.Equal(3 * 24 * 60, CDbl(Vida("SURE")))
                     Assert.Equal(CDate(Vida("BASTAR")).AddDays(3), CDate(Vida("BITTAR")))
                 End Sub)
        ' The emir is not saved, so closing asks a question that must be answered Yes.
        Cevapla(DialogResult.Yes)
        Calistir(Sub() frm.Close())
    End Sub

    ''' <summary>
    ''' Mamulün iki operasyonu (OP3;OP4), yarı mamulün iki operasyonu (OP1;OP2): iş emri kanalına gönderilen operasyonlar
    ''' İş Emri MRP'de sonraki operasyonu ya da satırının altında aynı reçete ve koddan operasyonu olanlar olarak listelenir.
    ''' </summary>
    <Fact>
    Public Sub IsEmriMrp_OperasyonlarBilesenSatirlarininNumaralariylaSecilir()
        Dim K = EmirKur()
        ' Mamul's own recipe row gets two operations, OP3 and OP4, in place of OP3 alone.
        Sorgu("UPDATE {db}..TURTRECDETAY SET URTRECOPR = 'OP3;OP4' WHERE URTRECKOD = @p0 AND URTRECSTKKOD = @p0", K(2))
        Dim frm = EmriAc()
        Hesapla(frm, K)
        Calistir(Sub() frm.btnKaydet.PerformClick())
        Dim Id = Calistir(Function() frm.txtRefNo.Text)
        Calistir(Sub() frm.Close())
        Dim opr = Ac(Of FrmUretimEmriOperasyon)("Üretim Emri Operasyon Listesi")
        Cevapla(DialogResult.Yes)
        Calistir(Sub()
                     Dim v = opr.GridView1
                     For i = 0 To v.DataRowCount - 1
                         ' Only this emir's operations are selected before they are sent to the
                         ' work-order channel.
                         If v.GetRowCellValue(i, "URTOPREMRID").ToString = Id Then v.SelectRow(i)
                     Next
                     opr.btnIsEmri.PerformClick()
                     opr.Close()
                 End Sub)
        Dim mrp = Ac(Of FrmOnIsEmri)("İş Emri MRP")
        Calistir(Sub()
                     mrp.GridView3.SelectRow(Satir(mrp.GridView3, "URTEMRID", Id))
                     mrp.SimpleButton1.PerformClick()
                     Dim v = mrp.GridView1
                     ' Kodlar reads the operation codes shown in GridView2. GridView2 follows the
                     ' row focused in GridView1.
                     Dim Kodlar = Function() String.Join(",", Enumerable.Range(0, mrp.GridView2.DataRowCount).Select(Function(i) mrp.GridView2.GetRowCellValue(i, "URTOPRKOD")))
                     ' OP2 is missing from the list. OP1 and OP3/OP4 qualify under the rule given
                     ' in the method's summary.
                     Assert.Equal("OP1,OP3,OP4", String.Join(",", Enumerable.Range(0, v.DataRowCount).Select(Function(i) v.GetRowCellValue(i, "URTOPRKOD")).OrderBy(Function(o) o)))
                     ' Mamulün satırı kökte 0 numaralı, üst numarası 0'dır: kendi operasyonları satırının altında sayılır.
                     v.FocusedRowHandle = Satir(v, "URTOPRKOD", "OP4")
                     Assert.Equal("OP4", Kodlar())
                     ' Yarı mamulün satırının altında operasyon yoktur.
                     v.FocusedRowHandle = Satir(v, "URTOPRKOD", "OP1")
                     Assert.Equal("", Kodlar())
                     mrp.Close()
                 End Sub)
    End Sub

    ''' <summary>
    ''' Kaydedilmiş emirde altı boş bir satıra (reçete tipine çevrilmiş diğer hammadde) Satır Ekle ile 2 adet reçete eklenir: reçete 3 adet
    ''' yarı mamul içerir, yarı mamulün her biri 2 hammadde. Eklenen satır boş satırın altına numaralanır; hammadde 2 x 3 x 2 = 12'dir.
    ''' </summary>
    <Fact>
    Public Sub Emir_BosSatiraReceteEklenirAltNumaraAlirIcMiktarlarUstSatirlaCarpilir()
        Dim K = EmirKur(), Ayak = Benzersiz("AYK")
        ' The Diger row in the Mamul recipe is switched to row type 2. This gives the node a
        ' recipe type without any children beneath it.
        Sorgu("UPDATE {db}..TURTRECDETAY SET URTRECSATIRTIP = 2 WHERE URTRECKOD = @p0 AND URTRECSTKKOD = @p1", K(2), K(3))
        Sorgu("INSERT INTO {db}..TURTRECKART (URTRECKOD, URTRECACIKLAMA, URTRECTIPI, URTRECCALFLAG, URTRECMAMKOD, URTRECMAMBRM) VALUES (@p0, 'Ayak', 2, 1, @p0, 'ADET')", Ayak)
        ' Ayak's detail lists only its own row and Tabla ×3. The raw rows under Tabla come from
        ' Tabla's own card.
        Sorgu("INSERT INTO {db}..TURTRECDETAY (URTRECKOD, URTRECKEY, URTRECPARENT, URTRECSATIRTIP, URTRECSTKKOD, URTRECSTKCINS, URTRECSTKBRM, URTRECMIKTAR, URTRECOPR) VALUES
               (@p0, 0, 0, 1, @p0, 'Ayak', 'ADET', 1, ''), (@p0, 0, 1, 2, @p1, 'Tabla', 'ADET', 3, '')", Ayak, K(1))
        Sorgu("UPDATE {db}..TURTRECDETAY SET URTRECACIKLAMA = '' WHERE URTRECKOD IN (@p0, @p1)", Ayak, K(1))
        Dim frm = EmriAc()
        Hesapla(frm, K)
        Calistir(Sub() frm.btnKaydet.PerformClick())
        Dim Id = CInt(Calistir(Function() frm.txtRefNo.Text))
        DiyalogdaYap(Of FrmUretimEmriBilesenEkle)(Sub(d)
                                                     ' Component type 2 adds Ayak as a recipe. The Yes
                                                     ' answer is queued for the confirmation that the
                                                     ' save asks.
                                                     d.txtBilesenTipi.EditValue = 2
                                                     d.txtStkKod.Text = Ayak
                                                     d.txtStkKod.PerformKeyDown(Keys.Enter)
                                                     d.txtMiktar.EditValue = 2D
                                                     d.txtAciklama.Text = "Ek"
                                                     Cevapla(DialogResult.Yes)
                                                     ' BeginInvoke defers the save click until the
                                                     ' handler has returned. The dialog's own flow is
                                                     ' therefore running before btnKaydet fires.
                                                     d.BeginInvoke(New MethodInvoker(AddressOf d.btnKaydet.PerformClick))
                                                 End Sub)
        Calistir(Sub()
                     ' The focused node is the second child of the root, the childless Diger row.
                     frm.TreeListUretimEmri.FocusedNode = frm.TreeListUretimEmri.Nodes.Single.Nodes(1)
                     frm.btnSatirEkle.PerformClick()
                     frm.Close()
                 End Sub)
        Dim OgeNo = Sorgu("SELECT URTEMRHAROGENO FROM {db}..TURTEMRHAR WHERE URTEMRHARFISID = @p0 AND URTEMRHARSTKKOD = @p1", Id, K(3)).ToString
        ' The added recipe is numbered directly below Diger's item number.
        Assert.Equal(OgeNo & ".1", Sorgu("SELECT URTEMRHAROGENO FROM {db}..TURTEMRHAR WHERE URTEMRHARFISID = @p0 AND URTEMRHARSTKKOD = @p1", Id, Ayak))
        ' The raw material sits three levels below Diger: Ayak, then Tabla, then the raw. Its
        ' quantity is 2 (Ayak) × 3 (Tabla) × 2 (raw per Tabla) = 12.
        Assert.Equal(12D, CDec(Sorgu("SELECT URTEMRHARMIKTAR FROM {db}..TURTEMRHAR WHERE URTEMRHARFISID = @p0 AND URTEMRHAROGENO = @p1", Id, OgeNo & ".1.1.1")))
    End Sub

    <Fact>
    Public Sub Emir_ReceteYokkenHesaplanmazPasifReceteAlinmazKaydedilmemisEkranSorar()
        Dim K = EmirKur()
        ' Tabla's recipe card is made inactive by setting URTRECCALFLAG to 0.
        Sorgu("UPDATE {db}..TURTRECKART SET URTRECCALFLAG = 0 WHERE URTRECKOD = @p0", K(1))
        Dim frm = EmriAc()
        Calistir(Sub()
                     frm.txtMiktar.EditValue = 5D
                     ' With no recipe code entered, calculation is refused and the button stays
                     ' enabled.
                     frm.btnHesapla.PerformClick()
                     Assert.Equal("Lütfen Reçete Seçiniz ...", Mesajlar.Last)
                     Assert.True(frm.btnHesapla.Enabled)
                     frm.txtRecKod.Text = K(1)
                     ' Entering the inactive recipe shows the "closed" message, and no stock code
                     ' is filled in.
                     frm.txtRecKod.PerformKeyDown(Keys.Enter)
                     Assert.Equal("Belirtmiş Olduğunuz Reçete Kartı Çalışma Durumu Kapalı ...", Mesajlar.Last)
                     Assert.Equal("", frm.txtStkKod.Text)
                 End Sub)
        ' The emir is not saved, so closing asks a question. The answer No keeps the form open and
        ' the answer Yes closes it.
        Cevapla(DialogResult.No)
        Calistir(Sub() frm.Close())
        Assert.False(frm.IsDisposed)
        Cevapla(DialogResult.Yes)
        Calistir(Sub() frm.Close())
        Assert.True(frm.IsDisposed)
    End Sub

    <Fact>
    Public Sub Emir_SeriNumaralariEnYuksekSayactanDevamEderVeKaydedilir()
        Dim K = EmirKur()
        Dim Sirket = Benzersiz("").Substring(0, 2)
        Dim OnEk = Sirket & "M1" & Date.Today.ToString("yyMMdd") & "123"
        ' An existing serial for the same prefix ends in 0041. It is stored with URTEMRID 0, so it
        ' belongs to no emir.
        Sorgu("INSERT INTO {db}..TURTEMRSERINO (URTEMRID, SIRANO, SERINO) VALUES (0, 1, @p0)", OnEk & "0041")
        Dim frm = EmriAc()
        Hesapla(frm, K)
        ' The serial-number dialog gets company code, machine code M1 and the three-digit code
        ' 123. These match the prefix built above.
        DiyalogdaYap(Of FrmSeriNoOlustur)(Sub(d)
                                             d.txtSirketKodu.Text = Sirket
                                             d.txtMakineKodu.Text = "M1"
                                             d.txtUcHaneliKod.Text = "123"
                                             d.btnOlustur.PerformClick()
                                             ' If creating the serials leaves the dialog on
                                             ' screen, it is closed here.
                                             If d.Visible Then d.Close()
                                         End Sub)
        Calistir(Sub()
                     frm.XtraTabControl1.SelectedTabPage = frm.XtraTabPage4
                     frm.btnSeriNoOlustur.PerformClick()
                     ' For a quantity of 5 the serials continue after the highest counter, 0041,
                     ' and run 0042 to 0046. Row index 4 is the fifth serial.
                     Assert.Equal(OnEk & "0046", frm.GridViewSeriNo.GetRowCellValue(4, "SERINO"))
                     frm.btnKaydet.PerformClick()
                 End Sub)
        Dim Id = CInt(Calistir(Function() frm.txtRefNo.Text))
        ' Saving writes all five serials under the emir's id.
        Assert.Equal(5, CInt(Sorgu("SELECT COUNT(*) FROM {db}..TURTEMRSERINO WHERE URTEMRID = @p0", Id)))
        Assert.Equal(5, Calistir(Function() frm.GridViewSeriNo.DataRowCount))
        Calistir(Sub() frm.Close())
    End Sub

End Class
