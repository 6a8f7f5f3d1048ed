Imports MivaNia

''' <summary>Bileşen listesi, reçete izleme, serbest reçete ve listesi: ana menüden açılır, veritabanındaki reçeteler üzerinden.</summary>
Public Class SerbestReceteTestleri

    ''' <summary>
    ''' Mamul reçetesi: 2 yarı mamul (alt reçete) ve 8 vida; yarı mamul reçetesi: 3 sunta. Kodlar sırayla:
    ''' sunta, yarı mamul, mamul, vida.
    ''' </summary>
    Private Function ReceteKur() As String()
        Dim Ham = Benzersiz("HAM"), Yari = Benzersiz("YAR"), Mamul = Benzersiz("MAM"), Vida = Benzersiz("VID")
        For Each Kod In {Ham, Yari, Mamul, Vida}
            Sorgu("INSERT INTO {db}..STKKART (STKKOD, STKCINSI, STKBIRIM) VALUES (@p0, @p1, 'ADET')", Kod, Kod & " Adı")
        Next
        ' URTRECMAMMIKTAR is 1, so component quantities are per single product. The tracing test
        ' shows this: 5 mamul give 10 yarı mamul.
        Sorgu("INSERT INTO {db}..TURTRECKART (URTRECKOD, URTRECACIKLAMA, URTRECTIPI, URTRECCALFLAG, URTRECMAMKOD, URTRECMAMCINS, URTRECMAMBRM, URTRECMAMMIKTAR) VALUES
               (@p0, 'Tabla', 2, 1, @p0, @p2, 'ADET', 1), (@p1, 'Masa', 1, 1, @p1, @p3, 'ADET', 1)", Yari, Mamul, Yari & " Adı", Mamul & " Adı")
        ' The URTRECPARENT 0 rows carry the product itself. The mamul's URTRECSATIRTIP 2 row
        ' refers to the yarı mamul recipe, and its quantity of 2 is multiplied through in the
        ' calculations below.
        Sorgu("INSERT INTO {db}..TURTRECDETAY (URTRECKOD, URTRECKEY, URTRECPARENT, URTRECSATIRTIP, URTRECSTKKOD, URTRECSTKCINS, URTRECSTKBRM, URTRECMIKTAR) VALUES
               (@p1, 0, 0, 1, @p1, 'Tabla', 'ADET', 1), (@p1, 0, 1, 1, @p0, 'Sunta', 'ADET', 3),
               (@p2, 0, 0, 1, @p2, 'Masa', 'ADET', 1), (@p2, 0, 1, 2, @p1, 'Tabla', 'ADET', 2), (@p2, 0, 2, 1, @p3, 'Vida', 'ADET', 8)", Ham, Yari, Mamul, Vida)
        Return {Ham, Yari, Mamul, Vida}
    End Function

    <Fact>
    Public Sub Bilesen_SatirlarIzgaraVeAgactaKartlarAcilir()
        Dim K = ReceteKur()
        Dim Dosya = IO.Path.Combine(IO.Path.GetTempPath(), Benzersiz("bilesen") & ".xlsx")
        Dim frm = Ac(Of FrmReceteBilesen)("Genel Reçete Bileşen Listesi")
        Dim AcilanRecete = "", AcilanStok = ""
        ' Three handlers are registered before any button is pressed. FrmRecete and FrmStkKart
        ' record the code they were opened with and close at once, and FrmExport writes to Dosya.
        ' The assertions after the Calistir compare the recorded codes and the file size.
        DiyalogdaYap(Of FrmRecete)(Sub(d)
                                       AcilanRecete = d.txtreckod.Text
                                       d.Close()
                                   End Sub)
        DiyalogdaYap(Of ObredexStokForms.FrmStkKart)(Sub(d)
                                                        AcilanStok = d.txtStkKod.Text
                                                        d.Close()
                                                    End Sub)
        DiyalogdaYap(Of ObredexForms.FrmExport)(Sub(d)
                                                   d.txtDosya.Text = Dosya
                                                   d.btnKaydet.PerformClick()
                                               End Sub)
        Calistir(Sub()
                     ' The extra sunta row of quantity 5 is inserted before BarButtonItem1 reloads
                     ' the data, so the loaded list includes it. The tree assertion below expects
                     ' a sunta node as the only child of the vida node.
                     Sorgu("INSERT INTO {db}..TURTRECDETAY (URTRECKOD, URTRECKEY, URTRECPARENT, URTRECSATIRTIP, URTRECSTKKOD, URTRECMIKTAR) VALUES (@p0, 2, 3, 1, @p1, 5)", K(2), K(0))
                     frm.BarButtonItem1.PerformClick()
                     Dim v = frm.GridViewReceteBilesenList
                     ' Focusing the vida row makes it the current row for the quantity and
                     ' recipe-code assertions and for btnRecete and btnStok. That is why the
                     ' opened recipe is the mamul and the opened stock card is the vida.
                     v.FocusedRowHandle = Satir(v, "URTRECSTKKOD", K(3))
                     Assert.Equal(8D, CDec(v.GetFocusedRowCellValue("URTRECMIKTAR")))
                     Assert.Equal(K(2), v.GetFocusedRowCellValue("URTRECKOD").ToString.Trim)
                     Dim Kok = frm.TreeList1.Nodes.Single(Function(n) n("URTRECSTKKOD").ToString.Trim = K(3))
                     Assert.Equal(K(0), Kok.Nodes.Single()("URTRECSTKKOD").ToString.Trim)
                     ' BarButtonItem4 expands the tree and BarButtonItem5 collapses it.
                     ' BarButtonItem6 triggers the export that the FrmExport handler answers,
                     ' checked later by the non-empty file.
                     frm.BarButtonItem4.PerformClick()
                     Assert.True(Kok.Expanded)
                     frm.BarButtonItem5.PerformClick()
                     Assert.False(Kok.Expanded)
                     frm.BarButtonItem6.PerformClick()
                     frm.btnRecete.PerformClick()
                     frm.btnStok.PerformClick()
                     frm.BarButtonItem3.PerformClick()
                 End Sub)
        Assert.Equal(K(2), AcilanRecete)
        Assert.Equal(K(3), AcilanStok)
        Assert.True(New IO.FileInfo(Dosya).Length > 0)
        ' BarButtonItem2 must close the screen, as the IsDisposed check shows.
        Calistir(Sub() frm.BarButtonItem2.PerformClick())
        Assert.True(frm.IsDisposed)
    End Sub

    <Fact>
    Public Sub Izleme_KodGirilirMiktarlaCarpilmisAgacHesaplanir()
        Dim K = ReceteKur()
        Dim frm = Ac(Of FrmReceteIzle)("Reçete İzleme")
        Calistir(Sub()
                     frm.txtRecKod.Text = K(2)
                     ' Enter on the recipe code loads the recipe header. The wait ends when
                     ' txtStkKod shows the mamul code, after which the description and default
                     ' quantity can be checked.
                     frm.txtRecKod.PerformKeyDown(Keys.Enter)
                 End Sub)
        Bekle(Function() frm.txtStkKod.Text = K(2))
        Calistir(Sub()
                     Assert.Equal("Masa", frm.txtRecAciklama.Text)
                     ' The quantity starts at 1 for a newly loaded recipe.
                     Assert.Equal(1D, CDec(frm.txtMiktar.EditValue))
                     frm.txtMiktar.EditValue = 5D
                     ' Worked example for quantity 5: the root shows 5, the yarı mamul 5×2=10, its
                     ' sunta 10×3=30, and the vida 5×8=40.
                     frm.btnHesapla.PerformClick()
                 End Sub)
        Bekle(Function() frm.btnTumunuAc.Enabled)
        Calistir(Sub()
                     Dim Kok = frm.TreeListBilesenler.Nodes.Single
                     Assert.Equal(5D, CDec(Kok("URTRECRECMIKTAR")))
                     Dim Yari = Kok.Nodes.Single(Function(n) n("URTRECSTKKOD").ToString = K(1))
                     Assert.Equal(10D, CDec(Yari("URTRECRECMIKTAR")))
                     Assert.Equal(30D, CDec(Yari.Nodes.Single()("URTRECRECMIKTAR")))
                     Assert.Equal(40D, CDec(Kok.Nodes.Single(Function(n) n("URTRECSTKKOD").ToString = K(3))("URTRECRECMIKTAR")))
                     frm.btnTumunuKapat.PerformClick()
                     Assert.False(Kok.Expanded)
                     frm.btnTumunuAc.PerformClick()
                     Assert.True(Kok.Expanded And Yari.Expanded)
                     ' Editing the quantity after a calculation discards the calculated tree and
                     ' disables the export button.
                     frm.txtMiktar.EditValue = 6D
                     Assert.Equal(0, frm.TreeListBilesenler.Nodes.Count)
                     Assert.False(frm.btnDisaVer.Enabled)
                     frm.Close()
                 End Sub)
    End Sub

    ''' <summary>Serbest reçete ekranını açar, reçeteyi yazarak girer ve miktarını verir.</summary>
    Private Function SerbestAc(recete As String, miktar As Decimal) As FrmSerbestRecete
        Dim frm = Ac(Of FrmSerbestRecete)("Serbest Reçete")
        Calistir(Sub()
                     ' Row handle 0 is the first line of GridView3. Setting URTSRECKOD there fills
                     ' the line's mamul code and description from the recipe, as the first save
                     ' test asserts.
                     frm.GridView3.FocusedRowHandle = 0
                     frm.GridView3.SetFocusedRowCellValue("URTSRECKOD", recete)
                     frm.GridView3.SetFocusedRowCellValue("URTSRECMIKTAR", miktar)
                 End Sub)
        Return frm
    End Function

    ''' <summary>Mamul ve çıkış deposunu (MERKEZ), giriş ve çıkış fiş tiplerini seçip Kaydet'e basar (ekranın iş parçacığında).</summary>
    Private Sub DepolariSecKaydet(frm As FrmSerbestRecete)
        ' Both depots are MERKEZ, the giriş fiş type is 1 and the çıkış fiş type is 2.
        ' BarButtonItem2 saves. Without a mamul depot the save is rejected, as the last test
        ' shows.
        frm.txtMamDepo.EditValue = "MERKEZ"
        frm.txtCikisDepo.EditValue = "MERKEZ"
        frm.txtMamFisTip.EditValue = 1
        frm.txtcikisFisTip.EditValue = 2
        frm.BarButtonItem2.PerformClick()
    End Sub

    <Fact>
    Public Sub Serbest_HesaplanirKaydedilirListedenAcilirSilinir()
        Dim K = ReceteKur()
        ' Quantity 2: the calculation expects vida 2×8=16 and yarı mamul 2×2=4 under the mamul
        ' root.
        Dim frm = SerbestAc(K(2), 2)
        Dim Eksik As Integer
        ' The shortage dialog handler and the Yes answer are registered before the save in
        ' DepolariSecKaydet. Tests that only calculate with BarButtonItem13 register neither. The
        ' handler records how many shortage rows were listed and continues.
        DiyalogdaYap(Of ObredexSatinAlmaForms.FrmSerbestEksikBakiye)(Sub(d)
                                                                        Eksik = d.GridView1.DataRowCount
                                                                        d.btnDevam.PerformClick()
                                                                    End Sub)
        Cevapla(DialogResult.Yes)
        Calistir(Sub()
                     Assert.Equal(K(2), frm.GridView3.GetRowCellValue(0, "URTSRECMAMKOD"))
                     Assert.Equal("Masa", frm.GridView3.GetRowCellValue(0, "URTSRECACIKLAMA"))
                     ' BarButtonItem13 builds the consumption tree. The yarı mamul appears as one
                     ' node without its sunta below it, giving three nodes in all, the same count
                     ' saved to TURTSRECHAR.
                     frm.BarButtonItem13.PerformClick()
                     Dim Kok = frm.treelistSerbestRecete.Nodes.Single
                     Assert.Equal(K(2), Kok("URTSRECHARSTKKOD"))
                     Assert.Equal(16D, CDec(Kok.Nodes.Single(Function(n) n("URTSRECHARSTKKOD").ToString = K(3))("URTSRECHARMIKTAR")))
                     Assert.Equal(4D, CDec(Kok.Nodes.Single(Function(n) n("URTSRECHARSTKKOD").ToString = K(1))("URTSRECHARMIKTAR")))
                     DepolariSecKaydet(frm)
                 End Sub)
        ' The shortage dialog must have listed two rows.
        Assert.Equal(2, Eksik)
        ' After the save, txtId holds the new fiş id. The database checks use it together with the
        ' stock fiş ids from txtStkGirId and txtStkCikId.
        Dim Id = CInt(frm.txtId.Text)
        Assert.Equal(1L, CLng(Sorgu("SELECT COUNT(*) FROM {db}..TURTSREC WHERE URTSRECFISID = @p0 AND URTSRECKOD = @p1 AND URTSRECMIKTAR = 2", Id, K(2))))
        Assert.Equal(3L, CLng(Sorgu("SELECT COUNT(*) FROM {db}..TURTSRECHAR WHERE URTSRECHARFISID = @p0", Id)))
        ' The giriş fiş books the 2 produced mamul, and the çıkış fiş books the 16 vida consumed.
        Assert.Equal(2D, CDec(Sorgu("SELECT SUM(STKHARMIKTAR) FROM {db}..STKHAR WHERE STKHARREFNO = @p0 AND STKHARSTKKOD = @p1", CInt(frm.txtStkGirId.Text), K(2))))
        Assert.Equal(16D, CDec(Sorgu("SELECT SUM(STKHARMIKTAR) FROM {db}..STKHAR WHERE STKHARREFNO = @p0 AND STKHARSTKKOD = @p1", CInt(frm.txtStkCikId.Text), K(3))))
        Calistir(Sub()
                     ' Each edit button opens an FrmStkFis, and Last is read right after each
                     ' click, so Giris and Cikis are different forms. Satir on the çıkış grid acts
                     ' as an assertion, since it throws when no row matches, as the operator
                     ' delete test relies on.
                     frm.txtStkGirId.PerformClick(frm.txtStkGirId.Properties.Buttons(0))
                     Dim Giris = Application.OpenForms.OfType(Of ObredexStokForms.FrmStkFis).Last
                     frm.txtStkCikId.PerformClick(frm.txtStkCikId.Properties.Buttons(0))
                     Dim Cikis = Application.OpenForms.OfType(Of ObredexStokForms.FrmStkFis).Last
                     Assert.Equal(K(2), Giris.GridView1.GetRowCellValue(0, "STKHARSTKKOD").ToString.Trim)
                     Satir(Cikis.GridView1, "STKHARSTKKOD", K(3))
                     Giris.Close()
                     Cikis.Close()
                 End Sub)

        Dim Liste = Ac(Of FrmListSerbestRecete)("Serbest Reçete Listesi")
        Dim Acilan As FrmSerbestRecete = Nothing
        Calistir(Sub()
                     ' BarButtonItem1 loads the list. A double-click on the focused fiş opens a
                     ' new FrmSerbestRecete carrying the saved id, line and three tree nodes.
                     Liste.BarButtonItem1.PerformClick()
                     Liste.GridSRecFis.FocusedRowHandle = Satir(Liste.GridSRecFis, "URTSRECFISID", Id.ToString)
                     Liste.GridControl1.PerformDoubleClick()
                     Acilan = Application.OpenForms.OfType(Of FrmSerbestRecete).Last
                     Assert.NotSame(frm, Acilan)
                     Assert.Equal(Id.ToString, Acilan.txtId.Text)
                     Assert.Equal(K(2), Acilan.GridView3.GetRowCellValue(0, "URTSRECKOD").ToString.Trim)
                     Assert.Equal(3, Acilan.treelistSerbestRecete.GetNodeList.Count)
                     ' Liste.BarButtonItem2 and Acilan.BarButtonItem5 must close their screens, as
                     ' the final IsDisposed check shows. The Yes answer is registered just before
                     ' btnSil to confirm the delete, and a successful delete empties txtId.
                     Liste.BarButtonItem2.PerformClick()
                     Cevapla(DialogResult.Yes)
                     Acilan.btnSil.PerformClick()
                     Assert.Equal("", Acilan.txtId.Text)
                     Acilan.BarButtonItem5.PerformClick()
                     frm.Close()
                 End Sub)
        ' Deleting must remove both the fiş header and all its rows.
        Assert.Equal(0L, CLng(Sorgu("SELECT COUNT(*) FROM {db}..TURTSRECFIS WHERE URTSRECFISID = @p0", Id)))
        Assert.Equal(0L, CLng(Sorgu("SELECT COUNT(*) FROM {db}..TURTSRECHAR WHERE URTSRECHARFISID = @p0", Id)))
        Assert.True(Liste.IsDisposed And Acilan.IsDisposed)
    End Sub

    <Fact>
    Public Sub Serbest_IkiReceteliFisListedenAcilipKaydedilinceAyniMalzemeleriCikarir()
        Dim K = ReceteKur()
        Dim frm = SerbestAc(K(2), 1)
        ' Cikan sums the STKHAR quantities of one stock fiş for each of the four codes, in
        ' ReceteKur order. ISNULL gives 0 for codes not on the fiş, and the results are joined
        ' with commas.
        Dim Cikan = Function(fis As Integer) String.Join(",", K.Select(Function(k1) CInt(Sorgu("SELECT ISNULL(SUM(STKHARMIKTAR), 0) FROM {db}..STKHAR WHERE STKHARREFNO = @p0 AND STKHARSTKKOD = @p1", fis, k1))))
        DiyalogdaYap(Of ObredexSatinAlmaForms.FrmSerbestEksikBakiye)(Sub(d) d.btnDevam.PerformClick())
        Cevapla(DialogResult.Yes)
        Calistir(Sub()
                     ' A second grid line, at handle 1, adds the yarı mamul recipe with quantity 1
                     ' beside the mamul line.
                     frm.GridView3.FocusedRowHandle = 1
                     frm.GridView3.SetFocusedRowCellValue("URTSRECKOD", K(1))
                     frm.GridView3.SetFocusedRowCellValue("URTSRECMIKTAR", 1)
                     frm.BarButtonItem13.PerformClick()
                     DepolariSecKaydet(frm)
                 End Sub)
        Dim Id = CInt(frm.txtId.Text)
        Dim Once = Cikan(CInt(frm.txtStkCikId.Text))
        ' Worked example: sunta 3 comes only from the yarı mamul line (1×3). The mamul line issues
        ' its 2 yarı mamul and 8 vida as they are, without exploding the yarı mamul into sunta,
        ' and the mamul itself is issued 0.
        Assert.Equal("3,2,0,8", Once)
        Dim Liste = Ac(Of FrmListSerbestRecete)("Serbest Reçete Listesi")
        ' Saving again from the reopened form raises the shortage dialog and the question once
        ' more, so both are registered again before it.
        DiyalogdaYap(Of ObredexSatinAlmaForms.FrmSerbestEksikBakiye)(Sub(d) d.btnDevam.PerformClick())
        Cevapla(DialogResult.Yes)
        Dim Acilan = Calistir(Function()
                                  Liste.BarButtonItem1.PerformClick()
                                  Liste.GridSRecFis.FocusedRowHandle = Satir(Liste.GridSRecFis, "URTSRECFISID", Id.ToString)
                                  Liste.GridControl1.PerformDoubleClick()
                                  Dim f = Application.OpenForms.OfType(Of FrmSerbestRecete).Last
                                  ' The reopened tree has two roots, mamul then yarı mamul, in
                                  ' grid-line order.
                                  Assert.Equal({K(2), K(1)}, f.treelistSerbestRecete.Nodes.Select(Function(n) n("URTSRECHARSTKKOD").ToString))
                                  f.BarButtonItem2.PerformClick()
                                  Return f
                              End Function)
        ' Re-saving must produce a çıkış fiş with exactly the same totals. The text is read inside
        ' Calistir, on the form's thread.
        Assert.Equal(Once, Cikan(CInt(Calistir(Function() Acilan.txtStkCikId.Text))))
        ' After the re-save, the rows must still include exactly one sunta row with URTSRECKEY '1'
        ' under URTSRECPARENT '1.1'.
        Assert.Equal(1L, CLng(Sorgu("SELECT COUNT(*) FROM {db}..TURTSRECHAR WHERE URTSRECHARFISID = @p0 AND URTSRECKEY = '1' AND URTSRECPARENT = '1.1' AND URTSRECHARSTKKOD = @p1", Id, K(0))))
        Calistir(Sub()
                     For Each f As Form In {Acilan, Liste, frm}
                         f.Close()
                     Next
                 End Sub)
    End Sub

    <Fact>
    Public Sub Serbest_SilmeStokFisleriniDeSiler()
        Dim K = ReceteKur()
        Dim frm = SerbestAc(K(1), 1)
        DiyalogdaYap(Of ObredexSatinAlmaForms.FrmSerbestEksikBakiye)(Sub(d) d.btnDevam.PerformClick())
        Cevapla(DialogResult.Yes)
        Calistir(Sub()
                     frm.BarButtonItem13.PerformClick()
                     DepolariSecKaydet(frm)
                 End Sub)
        ' Both stock fiş ids are read before deleting, because the delete clears the form, as the
        ' empty txtId check shows.
        Dim Fisler = Calistir(Function() {CInt(frm.txtStkGirId.Text), CInt(frm.txtStkCikId.Text)})
        Cevapla(DialogResult.Yes)
        Calistir(Sub() frm.btnSil.PerformClick())
        Assert.Equal("", Calistir(Function() frm.txtId.Text))
        ' Deleting the serbest reçete must also delete both stock fişler and all their STKHAR
        ' rows.
        Assert.Equal(0L, CLng(Sorgu("SELECT COUNT(*) FROM {db}..STKFIS WHERE STKFISREFNO IN (@p0, @p1)", Fisler(0), Fisler(1))))
        Assert.Equal(0L, CLng(Sorgu("SELECT COUNT(*) FROM {db}..STKHAR WHERE STKHARREFNO IN (@p0, @p1)", Fisler(0), Fisler(1))))
        Calistir(Sub() frm.Close())
    End Sub

    <Fact>
    Public Sub Serbest_SatirSilReceteninDugumleriniAgactanCikarir()
        Dim K = ReceteKur()
        Dim frm = SerbestAc(K(2), 1)
        Calistir(Sub()
                     frm.GridView3.FocusedRowHandle = 1
                     frm.GridView3.SetFocusedRowCellValue("URTSRECKOD", K(1))
                     frm.GridView3.SetFocusedRowCellValue("URTSRECMIKTAR", 1)
                     frm.BarButtonItem13.PerformClick()
                     ' Two grid lines give two root nodes, one per recipe.
                     Assert.Equal(2, frm.treelistSerbestRecete.Nodes.Count)
                     frm.GridView3.FocusedRowHandle = 1
                     ' BarButtonItem15 deletes the focused grid line (handle 1, the yarı mamul)
                     ' together with its nodes. What remains is the mamul root with its two
                     ' children, three nodes in all.
                     frm.BarButtonItem15.PerformClick()
                     Dim Kok = frm.treelistSerbestRecete.Nodes.Single
                     Assert.Equal(K(2), Kok("URTSRECHARSTKKOD"))
                     Assert.Equal(3, frm.treelistSerbestRecete.GetNodeList.Count)
                     frm.treelistSerbestRecete.FocusedNode = Kok
                     ' Changing the root's product code to the yarı mamul fills URTSRECHARSTKCINS
                     ' with "Tabla". That is the name in the recipe tables, not the stock-card
                     ' name K(1) & " Adı".
                     frm.treelistSerbestRecete.SetFocusedRowCellValue(frm.colUrunKodu, K(1))
                     Assert.Equal("Tabla", Kok("URTSRECHARSTKCINS"))
                     frm.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Serbest_SiparisSecilirKartlarVeLotSekmesiAcilir()
        Dim K = ReceteKur()
        Dim Takip = Benzersiz("TK")
        ' Adds an order line for 5 mamul under a new tracking number, which the picker handler
        ' below selects by SIPHARTAKIPNO.
        Sorgu("INSERT INTO {db}..SIPHAR (SIPHARREFNO, SIPHARTAKIPNO, SIPHARSTKKOD, SIPHARMIKTAR, SIPHARAKFLAG, SIPHARGCFLAG) VALUES (1, @p0, @p1, 5, 1, 2)", Takip, K(2))
        ' MdlParti is true only while the form opens and is reset at once. The lot tab is still
        ' visible afterwards, so its visibility is decided at load. Resetting keeps the shared
        ' Config(0) false for the hidden-lot test.
        ObredexCommon.Islemler.Config(0).MdlParti = True
        Dim frm = Ac(Of FrmSerbestRecete)("Serbest Reçete")
        ObredexCommon.Islemler.Config(0).MdlParti = False
        Assert.True(Calistir(Function() frm.XtraTabPage2.PageVisible))
        DiyalogdaYap(Of ObredexOrderForms.FrmSiparisKalemList)(Sub(d)
                                                                  d.GridView1.FocusedRowHandle = Satir(d.GridView1, "SIPHARTAKIPNO", Takip)
                                                                  d.btnSec.PerformClick()
                                                              End Sub)
        Calistir(Sub()
                     frm.GridView3.FocusedRowHandle = 0
                     frm.GridView3.SetFocusedRowCellValue("URTSRECKOD", K(2))
                     ' The button of txtSiparisNo opens the order picker. The handler focuses the
                     ' row by tracking number and presses Sec, which fills txtSiparisNo.
                     frm.txtSiparisNo.PerformClick(frm.txtSiparisNo.Properties.Buttons(0))
                     Assert.Equal(Takip, frm.txtSiparisNo.Text)
                     ' btnRecete, btnStkKart and btnParti each open a form. The recipe and stock
                     ' forms must show the mamul on the focused line, and all three are closed
                     ' together with the screen.
                     frm.btnRecete.PerformClick()
                     frm.btnStkKart.PerformClick()
                     frm.btnParti.PerformClick()
                     Dim Recete = Application.OpenForms.OfType(Of FrmRecete).Last, Stok = Application.OpenForms.OfType(Of ObredexStokForms.FrmStkKart).Last
                     Assert.Equal(K(2), Recete.txtreckod.Text)
                     Assert.Equal(K(2), Stok.txtStkKod.Text)
                     For Each f As Form In {Recete, Stok, Application.OpenForms.OfType(Of ObredexStokForms.FrmPartiKarti).Last, frm}
                         f.Close()
                     Next
                 End Sub)
    End Sub

    <Fact>
    Public Sub Serbest_LotSekmesiGizliykenHatasizAcilir()
        ' Messages from earlier tests are cleared, so Assert.Empty sees only those raised while
        ' the form opens with the lot tab hidden.
        Mesajlar.Clear()
        Dim frm = Ac(Of FrmSerbestRecete)("Serbest Reçete")
        Calistir(Sub()
                     Assert.False(frm.XtraTabPage2.PageVisible)
                     Assert.Empty(Mesajlar)
                     frm.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Serbest_YeniTuketimAgaciniBosaltir()
        Dim K = ReceteKur()
        Dim frm = SerbestAc(K(2), 2)
        Calistir(Sub()
                     frm.BarButtonItem13.PerformClick()
                     Assert.Equal(3, frm.treelistSerbestRecete.GetNodeList.Count)
                     ' BarButtonItem12 empties the three-node consumption tree.
                     frm.BarButtonItem12.PerformClick()
                     Assert.Empty(frm.treelistSerbestRecete.GetNodeList)
                     frm.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Liste_SeciliFisinSatirlariGosterilir()
        Dim No = Benzersiz("SR")
        Sorgu("INSERT INTO {db}..TURTSRECFIS (URTSRECFISEVRAKNO) VALUES (@p0)", No)
        ' The fiş is inserted without rows, and its generated id is read back by document number.
        ' Two rows are then attached to that id.
        Dim Id = CInt(Sorgu("SELECT URTSRECFISID FROM {db}..TURTSRECFIS WHERE URTSRECFISEVRAKNO = @p0", No))
        Sorgu("INSERT INTO {db}..TURTSRECHAR (URTSRECHARFISID, URTSRECHARSTKKOD, URTSRECHARMIKTAR) VALUES (@p0, 'SUNTA', 3), (@p0, 'VIDA', 8)", Id)
        Dim Liste = Ac(Of FrmListSerbestRecete)("Serbest Reçete Listesi")
        Calistir(Sub()
                     Liste.BarButtonItem1.PerformClick()
                     Liste.GridSRecFis.FocusedRowHandle = Satir(Liste.GridSRecFis, "URTSRECFISID", Id.ToString)
                     ' Focusing the fiş row fills GridSRecHar with that fiş's rows, expected in
                     ' SUNTA, VIDA order.
                     Assert.Equal("SUNTA,VIDA", String.Join(",", Enumerable.Range(0, Liste.GridSRecHar.DataRowCount).Select(Function(i) Liste.GridSRecHar.GetRowCellValue(i, "URTSRECHARSTKKOD"))))
                     Liste.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Serbest_SifirMiktarVeDeposuzKayitReddedilir()
        Dim K = ReceteKur()
        Dim frm = SerbestAc(K(1), 0)
        Calistir(Sub()
                     ' Messages are cleared first, so Take(2) sees exactly the two rejections in
                     ' order. The first save stops at quantity 0. After the quantity is set to 1,
                     ' the second save stops because no mamul depot was chosen.
                     Mesajlar.Clear()
                     frm.BarButtonItem2.PerformClick()
                     frm.GridView3.SetRowCellValue(0, "URTSRECMIKTAR", 1)
                     frm.BarButtonItem2.PerformClick()
                 End Sub)
        Bekle(Function() Mesajlar.Count >= 2)
        Assert.Equal({"Lütfen Miktar Girişi Yapınız ...", "Lütfen Mamül Depo Seçimi Yapınız ..."}, Mesajlar.Take(2).ToArray)
        ' txtId stays empty, so neither attempt saved a fiş.
        Assert.Equal("", Calistir(Function() frm.txtId.Text))
        Calistir(Sub() frm.Close())
    End Sub

End Class
