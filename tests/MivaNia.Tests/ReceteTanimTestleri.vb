Imports MivaNia

''' <summary>Reçete kartı (Reçete Tanımları) ve Reçete Listesi: ana menüden açılır, veritabanı üzerinden.</summary>
Public Class ReceteTanimTestleri

    ''' <summary>Stok kartlarını ekler (ADET birimli); kodları verilen sırada döner.</summary>
    Private Function Stoklar(ParamArray onEk As String()) As String()
        ' Each prefix gets its own code, returned in the given order, and an STKKART row named
        ' "<code> Adı" with unit ADET. Assertions on item names rely on that " Adı" suffix.
        Dim Kodlar = onEk.Select(Function(o) Benzersiz(o)).ToArray
        For Each Kod In Kodlar
            Sorgu("INSERT INTO {db}..STKKART (STKKOD, STKCINSI, STKBIRIM) VALUES (@p0, @p1, 'ADET')", Kod, Kod & " Adı")
        Next
        Return Kodlar
    End Function

    ''' <summary>Mamul kökü ve bir hammadde satırı olan kayıtlı bir reçete kurar.</summary>
    Private Function ReceteKur(mamul As String, ham As String, Optional aktif As Integer = 1) As String
        ' The product becomes URTRECMAMKOD and aktif goes to URTRECCALFLAG as @p3; ham is passed
        ' third, as @p2, to keep that numbering, although only the detail insert uses it. Both
        ' detail rows use key 0: the product is the root with parent 0 and quantity 1, and the raw
        ' material sits under it with parent 1 and quantity 2. The names Masa and Sunta are the
        ' ones the print test looks for.
        Dim Kod = Benzersiz("REC")
        Sorgu("INSERT INTO {db}..TURTRECKART (URTRECKOD, URTRECACIKLAMA, URTRECACIKLAMA2, URTRECACIKLAMA3, URTRECTIPI, URTRECCALFLAG, URTRECMAMKOD, URTRECMAMCINS, URTRECMAMBRM, URTRECMAMMIKTAR,
               URTRECREVKOD, URTRECREVTAR, URTRECILKKULKOD, URTRECILKTAR, URTRECSONKULKOD, URTRECSONTAR) VALUES (@p0, 'Masa', '', '', 1, @p3, @p1, 'Masa', 'ADET', 1, '', '19000101', '', '20261201', '', '20261201')", Kod, mamul, ham, aktif)
        Sorgu("INSERT INTO {db}..TURTRECDETAY (URTRECKOD, URTRECKEY, URTRECPARENT, URTRECSATIRTIP, URTRECSTKKOD, URTRECSTKCINS, URTRECMIKTAR) VALUES
               (@p0, 0, 0, 1, @p1, 'Masa', 1), (@p0, 0, 1, 1, @p2, 'Sunta', 2)", Kod, mamul, ham)
        Return Kod
    End Function

    ''' <summary>
    ''' Builds a new card entirely through the form: a product root, two materials, a type-2 row
    ''' with its own material, an operation with a station, and a note. It then saves and checks
    ''' each table the save is expected to fill.
    ''' </summary>
    <Fact>
    Public Sub YeniKart_UrunIkiMalzemeVeOperasyonluAltReceteIleKaydedilir()
        ' S(0) is the product, S(1) and S(2) are the root's materials, S(3) is the type-2 row and
        ' S(4) is that row's material.
        Dim S = Stoklar("MAM", "HAM", "VID", "ALT", "BOY")
        Dim Opr = Benzersiz("OPR"), Ist = IstasyonEkle(), Kod = Benzersiz("REC")
        Sorgu("INSERT INTO {db}..TURTROTA (URTROTAKOD, URTROTAACIKLAMA) VALUES (@p0, 'Kesim')", Opr)
        ' Costs of 10 and 30, together with the duration of 2 set on the operation row, lead to
        ' the expected operation cost of 80, which equals (10 + 30) × 2.
        Sorgu("UPDATE {db}..TMAKINE SET MAKISCILIKMALIYET = 10, MAKGENELURTMALIYET = 30 WHERE MAKKOD = @p0", Ist)
        Dim frm = Ac(Of FrmRecete)("Reçete Tanımları")
        ' This local Satir hides the module's grid helper. It writes into whichever node is
        ' focused after BarButtonItem4 is clicked, so it relies on the click focusing the new row.
        ' The item name is expected to come from STKKART once the stock code is set.
        Dim Satir = Sub(ust As DevExpress.XtraTreeList.Nodes.TreeListNode, tip As Integer, stok As String, miktar As Decimal)
                        frm.treelistRecete.FocusedNode = ust
                        frm.BarButtonItem4.PerformClick()
                        frm.treelistRecete.SetFocusedRowCellValue("URTRECSATIRTIP", tip)
                        frm.treelistRecete.SetFocusedRowCellValue("URTRECMIKTAR", miktar)
                        frm.treelistRecete.SetFocusedRowCellValue(frm.colUrunKodu, stok)
                    End Sub
        Calistir(Sub()
                     frm.OperasyonList()
                     frm.BarButtonItem3.PerformClick()
                     ' The root takes the product, and the header's product code is expected to
                     ' follow it.
                     frm.treelistRecete.FocusedNode = frm.treelistRecete.Nodes(0)
                     frm.treelistRecete.SetFocusedRowCellValue("URTRECMIKTAR", 1)
                     frm.treelistRecete.SetFocusedRowCellValue(frm.colUrunKodu, S(0))
                     Assert.Equal(S(0), frm.txtmamkod.Text)
                     frm.txtreckod.Text = Kod
                     frm.txtaciklama.Text = "Masa"
                     Dim Kok = frm.treelistRecete.Nodes(0)
                     Satir(Kok, 1, S(1), 2)
                     Satir(Kok, 1, S(2), 8)
                     Satir(Kok, 2, S(3), 1)
                     ' The node focused right after the type-2 row is added is that row; it
                     ' becomes the parent of S(4) and ends up as the root's third child, as
                     ' checked after saving.
                     Dim Alt = frm.treelistRecete.FocusedNode
                     Satir(Alt, 1, S(4), 3)
                     Assert.Equal(S(1) & " Adı", Kok.Nodes(0)("URTRECSTKCINS"))
                     frm.treelistRecete.FocusedNode = Alt
                     ' The operation is added by entering its code and pressing the editor's
                     ' second button. Its grid row then gets a duration and a station, and the
                     ' tree node is expected to mirror the station.
                     frm.txtoperasyon.EditValue = Opr
                     frm.txtoperasyon.PerformClick(frm.txtoperasyon.Properties.Buttons(1))
                     frm.GridViewOpr.SetRowCellValue(0, "URTRECOPRSURE", 2)
                     frm.GridViewOpr.SetRowCellValue(0, "URTRECISTASYON", Ist)
                     Assert.Equal(Ist, Alt("URTRECISTASYON"))
                     Assert.Equal(80D, CDec(Alt("URTRECOPRMALIYET")))
                     frm.GridViewReceteNotlari.SetRowCellValue(0, "URTRECNOT", "Cilalı")
                 End Sub)
        ' A single Yes is queued for the box expected during saving; any further box closes with
        ' its default button.
        Cevapla(DialogResult.Yes)
        Calistir(Sub() frm.btnKaydet.PerformClick())
        ' Expects four key-0 rows (the root, two materials and the type-2 row), with the nested
        ' material stored under key 3.
        Assert.Equal(4L, CLng(Sorgu("SELECT COUNT(*) FROM {db}..TURTRECDETAY WHERE URTRECKOD = @p0 AND URTRECKEY = 0", Kod)))
        Assert.Equal(S(4), Sorgu("SELECT URTRECSTKKOD FROM {db}..TURTRECDETAY WHERE URTRECKOD = @p0 AND URTRECKEY = 3", Kod))
        Assert.Equal(Opr, Sorgu("SELECT URTRECOPR FROM {db}..TURTRECDETAY WHERE URTRECKOD = @p0 AND URTRECSTKKOD = @p1", Kod, S(3)))
        Assert.Equal(Ist, Sorgu("SELECT URTRECSURTEZGAH FROM {db}..TURTRECSURE WHERE URTRECSURRECKOD = @p0", Kod))
        Assert.Equal("Cilalı", Sorgu("SELECT URTRECNOT FROM {db}..TURTRECNOT WHERE URTRECKOD = @p0", Kod))
        ' The type-2 stock code is also expected to own a recipe of its own, with S(4) as its
        ' parent-1 row.
        Assert.Equal(S(4), Sorgu("SELECT URTRECSTKKOD FROM {db}..TURTRECDETAY WHERE URTRECKOD = @p0 AND URTRECPARENT = 1", S(3)))
        ' After saving, the code field is expected to lock, the tree to reload with the nested
        ' material in place, and Bekle to be False already. Tests that leave a card unsaved set it
        ' to False themselves.
        Calistir(Sub()
                     Assert.True(frm.txtreckod.Properties.ReadOnly)
                     Assert.Equal(S(4), frm.treelistRecete.Nodes(0).Nodes(2).Nodes(0)("URTRECSTKKOD"))
                     Assert.False(frm.Bekle)
                     frm.Close()
                 End Sub)
    End Sub


    ''' <summary>
    ''' Revises a stored recipe under a new code. It then opens the revision from the old card, and
    ''' the old card back from the revision.
    ''' </summary>
    <Fact>
    Public Sub Revizyon_YeniKodlaKaydedilirKaynagiIleBaglanir()
        Dim S = Stoklar("MAM", "HAM")
        Dim Kod = ReceteKur(S(0), S(1)), Yeni = Benzersiz("REV"), Gorulen As New List(Of String)
        Dim frm = Ac(Of FrmRecete)("Reçete Tanımları")
        ' Two Yes answers are queued, consumed in order by the boxes that the revision and its
        ' save raise.
        Cevapla(DialogResult.Yes, DialogResult.Yes)
        Calistir(Sub()
                     frm.EskiRecete(Kod)
                     frm.btnRevizyon.PerformClick()
                     Assert.Equal(Kod, frm.txtRevizyonKodu.Text)
                     Assert.False(frm.btnSil.Enabled)
                     frm.txtreckod.Text = Yeni
                     frm.btnKaydet.PerformClick()
                     frm.EskiRecete(Kod)
                     Assert.Equal(Yeni, frm.GridView1.GetRowCellValue(0, "URTRECKOD").ToString.Trim)
                 End Sub)
        Assert.Equal(S(1), Sorgu("SELECT URTRECSTKKOD FROM {db}..TURTRECDETAY WHERE URTRECKOD = @p0 AND URTRECPARENT = 1", Yeni))
        Calistir(Sub()
                     ' The grid double-click should open a card for the new code. Its handler
                     ' records that code and uses BeginInvoke to run the next steps after the
                     ' current tick. Only then is the second handler registered, so it cannot take
                     ' the first card; instead it gets the card opened from the revision code,
                     ' which should show the old code. Gorulen should end as {Yeni, Kod}.
                     DiyalogdaYap(Of FrmRecete)(Sub(d)
                                                    Gorulen.Add(d.txtreckod.Text)
                                                    d.BeginInvoke(New MethodInvoker(Sub()
                                                                                        DiyalogdaYap(Of FrmRecete)(Sub(k)
                                                                                                                       Gorulen.Add(k.txtreckod.Text)
                                                                                                                       k.Close()
                                                                                                                   End Sub)
                                                                                        d.txtRevizyonKodu.PerformDoubleClick()
                                                                                        d.Close()
                                                                                    End Sub))
                                                End Sub)
                     frm.GridView1.FocusedRowHandle = 0
                     frm.GridControl1.PerformDoubleClick()
                     frm.Close()
                 End Sub)
        Assert.Equal({Yeni, Kod}, Gorulen)
    End Sub

    ''' <summary>
    ''' Copies a recipe under a new code, then tries to delete a recipe that a production order
    ''' refers to, and finally deletes the unreferenced one.
    ''' </summary>
    <Fact>
    Public Sub KopyalaVeSil_KopyaKaydedilirUretimEmrindekiSilinmezDigeriSilinir()
        Dim S = Stoklar("MAM", "HAM")
        Dim Kod = ReceteKur(S(0), S(1)), Kopya = Benzersiz("KOP"), Emirli = ReceteKur(S(0), S(1))
        ' Values bind by position, so @p0 is Emirli as the order's recipe and @p1 is the generated
        ' order number, even though the statement names @p1 first.
        Sorgu("INSERT INTO {db}..TURTEMRFIS (URTFISTIPI, URTEMRNO, URTEMRRECKOD, URTEMRMIKTAR) VALUES (1, @p1, @p0, 1)", Emirli, Benzersiz("E"))
        Dim frm = Ac(Of FrmRecete)("Reçete Tanımları")
        Cevapla(DialogResult.Yes)
        Calistir(Sub()
                     frm.EskiRecete(Kod)
                     ' Registered before the copy click, so the handler is pending whenever the
                     ' copy window appears, even if the click shows it modally and only returns
                     ' once it closes. Save and close are posted with BeginInvoke so they run
                     ' after the current tick.
                     DiyalogdaYap(Of FrmRecete)(Sub(d)
                                                    d.txtreckod.Text = Kopya
                                                    d.BeginInvoke(New MethodInvoker(Sub()
                                                                                        d.btnKaydet.PerformClick()
                                                                                        d.Close()
                                                                                    End Sub))
                                                End Sub)
                     frm.btnKopyala.PerformClick()
                 End Sub)
        Assert.Equal(S(1), Sorgu("SELECT URTRECSTKKOD FROM {db}..TURTRECDETAY WHERE URTRECKOD = @p0 AND URTRECPARENT = 1", Kopya))
        ' Clearing here makes the refusal from the next delete the first recorded message.
        Mesajlar.Clear()
        ' No answer is queued, so any box this delete raises closes with its default button.
        Calistir(Sub()
                     frm.EskiRecete(Emirli)
                     frm.btnSil.PerformClick()
                 End Sub)
        ' Deleting the unreferenced recipe answers Yes to the first box and No to the second;
        ' afterwards the code field should be empty.
        Cevapla(DialogResult.Yes, DialogResult.No)
        Calistir(Sub()
                     frm.EskiRecete(Kod)
                     frm.btnSil.PerformClick()
                     Assert.Equal("", frm.txtreckod.Text)
                     frm.Close()
                 End Sub)
        Assert.Equal("Üretim Emri Hazırlanmış Reçete Üzerinde Silme İşlemi Yapılamaz ...", Mesajlar(0))
        ' Of the two recipes, only the one with a production order should remain, and the deleted
        ' recipe's detail rows should be gone.
        Assert.Equal(1L, CLng(Sorgu("SELECT COUNT(*) FROM {db}..TURTRECKART WHERE URTRECKOD IN (@p0, @p1)", Kod, Emirli)))
        Assert.Equal(0L, CLng(Sorgu("SELECT COUNT(*) FROM {db}..TURTRECDETAY WHERE URTRECKOD = @p0", Kod)))
    End Sub

    ''' <summary>
    ''' Both handlers are pending before the click. The order-type list takes its first row, then
    ''' the production order window records recipe code, product and quantity and closes. The
    ''' quantity should be 1, the product quantity ReceteKur stores.
    ''' </summary>
    <Fact>
    Public Sub YeniUretimEmri_ReceteVeMiktarlaDoluAcilir()
        Dim S = Stoklar("MAM", "HAM")
        Dim Kod = ReceteKur(S(0), S(1))
        Dim frm = Ac(Of FrmRecete)("Reçete Tanımları")
        DiyalogdaYap(Of ObredexForms.FrmUrtFisTipList)(Sub(d)
                                                          d.GridView1.FocusedRowHandle = 0
                                                          d.btnSec.PerformClick()
                                                      End Sub)
        Dim Gorulen As New List(Of String)
        DiyalogdaYap(Of FrmUretimEmri)(Sub(d)
                                           Gorulen.AddRange({d.txtRecKod.Text, d.txtStkKod.Text, Convert.ToString(d.txtMiktar.EditValue)})
                                           d.Close()
                                       End Sub)
        Calistir(Sub()
                     frm.EskiRecete(Kod)
                     frm.BarButtonItem16.PerformClick()
                     frm.Close()
                 End Sub)
        Assert.Equal({Kod, S(0)}, Gorulen.Take(2))
        Assert.Equal(1D, CDec(Gorulen(2)))
    End Sub

    ''' <summary>
    ''' Mesajlar is cleared, so the list must equal exactly two refusals: first for the missing
    ''' code, then for the missing product once a code is present.
    ''' </summary>
    <Fact>
    Public Sub Kaydet_KodsuzVeUrunsuzKartReddedilir()
        Dim frm = Ac(Of FrmRecete)("Reçete Tanımları")
        Mesajlar.Clear()
        Calistir(Sub()
                     frm.txtaciklama.Text = "Masa"
                     frm.btnKaydet.PerformClick()
                     frm.txtreckod.Text = Benzersiz("REC")
                     frm.btnKaydet.PerformClick()
                     frm.Bekle = False
                     frm.Close()
                 End Sub)
        Assert.Equal({"Lütfen Reçete Kodu Giriniz ...", "Lütfen Ürün Girişi Yapınız ..."}, Mesajlar)
    End Sub

    ''' <summary>
    ''' Fills the header through three selection windows. It then checks that closing the changed
    ''' card with No keeps it open, and that closing with Yes disposes it.
    ''' </summary>
    <Fact>
    Public Sub Baslik_StokDepoOzelKodSecilirKaydedilmeyenKapanisSorulur()
        Dim S = Stoklar("MAM")
        Dim Depo = Benzersiz("D"), Oz = Benzersiz("OZ")
        Sorgu("INSERT INTO {db}..DEPO (DEPKOD, DEPADI) VALUES (@p0, 'Merkez')", Depo)
        ' The special code is stored under the module number of Moduller.Recete with OZKNO 2, the
        ' slot tested through txtOzKod2.
        Sorgu("INSERT INTO {db}..OZELKOD (OZKMODUL, OZKNO, OZKKOD, OZKACIKLAMA) VALUES (@p1, 2, @p0, 'Seri')", Oz, CInt(ObredexCommon.Obredex.Enums.Moduller.Recete))
        Dim frm = Ac(Of FrmRecete)("Reçete Tanımları")
        DiyalogdaYap(Of ObredexStokForms.FrmListStk)(Sub(d)
                                                        ' Each selection window focuses the row holding the
                                                        ' test's own code before pressing its select button.
                                                        d.GridView1.FocusedRowHandle = Satir(d.GridView1, "STKKOD", S(0))
                                                        d.btnSec.PerformClick()
                                                    End Sub)
        DiyalogdaYap(Of ObredexForms.FrmListDepo)(Sub(d)
                                                     d.GridView1.FocusedRowHandle = Satir(d.GridView1, "DEPKOD", Depo)
                                                     d.btnSec.PerformClick()
                                                 End Sub)
        DiyalogdaYap(Of ObredexForms.FrmListOzkod)(Sub(d)
                                                      d.GridView1.FocusedRowHandle = Satir(d.GridView1, "OZKKOD", Oz)
                                                      d.btnSec.PerformClick()
                                                  End Sub)
        ' The No answers the box expected when Close is called on the changed card, so the form
        ' stays undisposed.
        Cevapla(DialogResult.No)
        Calistir(Sub()
                     frm.BarButtonItem3.PerformClick()
                     frm.treelistRecete.FocusedNode = frm.treelistRecete.Nodes(0)
                     frm.secStkKod.PerformClick(frm.secStkKod.Buttons(0))
                     frm.txtDepoKodu.PerformClick(frm.txtDepoKodu.Properties.Buttons(0))
                     frm.txtOzKod2.PerformClick(frm.txtOzKod2.Properties.Buttons(0))
                     ' The header should show the product's code, its "<code> Adı" name and ADET
                     ' unit from Stoklar, plus the chosen depot and special code.
                     Assert.Equal({S(0), S(0) & " Adı", "ADET", Depo, Oz}, {frm.txtmamkod.Text, frm.txtmamcins.Text, frm.txtmambrm.Text, frm.txtDepoKodu.Text, frm.txtOzKod2.Text})
                     Assert.True(frm.btnMamKart.Enabled)
                     frm.Close()
                     Assert.False(frm.IsDisposed)
                 End Sub)
        Cevapla(DialogResult.Yes)
        Calistir(Sub() frm.btnKapat.PerformClick())
        Assert.True(frm.IsDisposed)
    End Sub

    ''' <summary>
    ''' Tests item numbering, refreshing names from stock cards, pasting from the clipboard and
    ''' deleting a row on a stored recipe.
    ''' </summary>
    <Fact>
    Public Sub Agac_OgeNumaralanirAdlarYenilenirYapistirilirSatirSilinir()
        Dim S = Stoklar("MAM", "HAM", "VID")
        Dim Kod = ReceteKur(S(0), S(1))
        ' The stock name changes after ReceteKur stored Sunta on the detail row, so a refreshed
        ' name can be told apart from the stored one.
        Sorgu("UPDATE {db}..STKKART SET STKCINSI = 'Yeni ad' WHERE STKKOD = @p0", S(1))
        Dim frm = Ac(Of FrmRecete)("Reçete Tanımları")
        Calistir(Sub()
                     frm.EskiRecete(Kod)
                     Dim Kok = frm.treelistRecete.Nodes(0)
                     frm.BarButtonItem18.PerformClick()
                     ' The child's URTRECOGE should be the root's value, a dot, and the child's
                     ' node Id; a root value of 1 and Id 1 would give "1.1".
                     Assert.Equal(Kok("URTRECOGE").ToString & "." & Kok.Nodes(0).Id, Kok.Nodes(0)("URTRECOGE"))
                     frm.BarButtonItem30.PerformClick()
                     Assert.Equal("Yeni ad", Kok.Nodes(0)("URTRECSTKCINS"))
                     ' One tab-separated line holding a stock code and quantity 4. The pasted row
                     ' should become the root's second child, with its name taken from STKKART.
                     Clipboard.SetText(S(2) & vbTab & "4" & vbCrLf)
                     frm.treelistRecete.FocusedNode = Kok.Nodes(0)
                     frm.BarButtonItem34.PerformClick()
                     Assert.Equal({S(2), S(2) & " Adı", "4"}, {Kok.Nodes(1)("URTRECSTKKOD"), Kok.Nodes(1)("URTRECSTKCINS"), CDec(Kok.Nodes(1)("URTRECMIKTAR")).ToString("0")})
                     frm.treelistRecete.FocusedNode = Kok.Nodes(0)
                     ' Deleting the original first child should leave the pasted row as the only
                     ' child.
                     frm.BarButtonItem5.PerformClick()
                     Assert.Equal(S(2), Kok.Nodes.Single()("URTRECSTKKOD"))
                     frm.Bekle = False
                     frm.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Operasyon_GrupEklenirSiraDegisirSilinirTanimEkranlariAcilir()
        Dim S = Stoklar("MAM", "HAM")
        Dim Kod = ReceteKur(S(0), S(1))
        Dim A = Benzersiz("OPA"), B = Benzersiz("OPB"), Grup = Benzersiz("GRP"), I1 = IstasyonEkle(), I2 = IstasyonEkle()
        Sorgu("INSERT INTO {db}..TURTROTA (URTROTAKOD, URTROTAACIKLAMA) VALUES (@p0, 'Kesim'), (@p1, 'Boya')", A, B)
        Sorgu("INSERT INTO {db}..TURTROTAGRUP (URTGRUPKOD, URTGRUPADI, URTGRUPROTAKOD) VALUES (@p0, 'Hat', @p1), (@p0, 'Hat', @p2)", Grup, A, B)
        Dim frm = Ac(Of FrmRecete)("Reçete Tanımları")
        ' These handlers close the two definition windows as soon as they appear; both are reached
        ' through SimpleButton4 and SimpleButton5 at the end.
        DiyalogdaYap(Of FrmOperasyonGrupTan)(Sub(d) d.Close())
        DiyalogdaYap(Of FrmOperasyon)(Sub(d) d.Close())
        Calistir(Sub()
                     frm.OperasyonList()
                     frm.EskiRecete(Kod)
                     Dim Ham = frm.treelistRecete.Nodes(0).Nodes(0)
                     frm.treelistRecete.FocusedNode = Ham
                     ' Enter on the group code should add both grouped operations to the material
                     ' row, joined by semicolons in group order, e.g. "A;B".
                     frm.txtOperasyonGrup.EditValue = Grup
                     frm.txtOperasyonGrup.PerformKeyDown(Keys.Enter)
                     Assert.Equal(A & ";" & B, Ham("URTRECOPR"))
                     frm.treelistRecete.FocusedNode = frm.treelistRecete.Nodes(0)
                     frm.treelistRecete.FocusedNode = Ham
                     ' URTRECOPR trace: moving row 0 down gives B;A. Deleting row 0 leaves A with
                     ' duration 0, and adding B and moving row 1 up gives B;A again. With stations
                     ' I1 and I2 on rows 0 and 1, deleting row 0 leaves A with station I2.
                     frm.GridViewOpr.FocusedRowHandle = 0
                     frm.GridViewOpr.SelectRow(0)
                     frm.btnAsagi.PerformClick()
                     Assert.Equal(B & ";" & A, Ham("URTRECOPR"))
                     frm.GridViewOpr.ClearSelection()
                     frm.GridViewOpr.FocusedRowHandle = 0
                     frm.btnSatirSil.PerformClick()
                     Assert.Equal(A, Ham("URTRECOPR"))
                     Assert.Equal("0", Ham("URTRECOPRSURE").ToString)
                     frm.txtoperasyon.EditValue = B
                     frm.txtoperasyon.PerformClick(frm.txtoperasyon.Properties.Buttons(1))
                     frm.GridViewOpr.FocusedRowHandle = 1
                     frm.GridViewOpr.SelectRow(1)
                     frm.btnYukari.PerformClick()
                     Assert.Equal(B & ";" & A, Ham("URTRECOPR"))
                     frm.GridViewOpr.SetRowCellValue(0, "URTRECISTASYON", I1)
                     frm.GridViewOpr.SetRowCellValue(1, "URTRECISTASYON", I2)
                     frm.GridViewOpr.ClearSelection()
                     frm.GridViewOpr.FocusedRowHandle = 0
                     frm.btnSatirSil.PerformClick()
                     Assert.Equal(I2, Ham("URTRECISTASYON"))
                     frm.SimpleButton4.PerformClick()
                     frm.SimpleButton5.PerformClick()
                     frm.Bekle = False
                     frm.Close()
                 End Sub)
    End Sub

    ''' <summary>
    ''' Picks a recipe from the list opened on the card and steps to neighbouring codes. It then
    ''' searches, opens and creates cards from the standalone list.
    ''' </summary>
    <Fact>
    Public Sub Liste_AranirKalemleriGosterilirSecilenKartAcilirOncekiSonraki()
        Dim S = Stoklar("MAM", "HAM")
        Dim Kod = ReceteKur(S(0), S(1))
        Dim frm = Ac(Of FrmRecete)("Reçete Tanımları")
        Dim Gorulen As New List(Of Object)
        ' Searches for the code, records the row count and the focused recipe's item stock codes,
        ' then presses Enter to choose the recipe.
        DiyalogdaYap(Of FrmReceteList)(Sub(d)
                                           d.txtAra.Text = Kod
                                           d.txtAra.PerformKeyDown(Keys.Enter)
                                           d.GridViewReceteList.FocusedRowHandle = 0
                                           Gorulen.Add(d.GridViewReceteList.DataRowCount)
                                           For i = 0 To d.GridViewReceteKalemList.DataRowCount - 1 : Gorulen.Add(d.GridViewReceteKalemList.GetRowCellValue(i, "URTRECSTKKOD")) : Next
                                           d.GridControl1.PerformKeyDown(Keys.Enter)
                                       End Sub)
        Calistir(Sub()
                     frm.btnListe.PerformClick()
                     Assert.Equal(1, Gorulen(0))
                     Assert.Contains(S(1), Gorulen)
                     Assert.Equal(Kod, frm.txtreckod.Text)
                     Assert.Equal(S(1), frm.treelistRecete.Nodes(0).Nodes(0)("URTRECSTKKOD"))
                     ' btnSonraki should go to the largest code below the current one, e.g. from
                     ' REC5 to REC1 when the other codes are REC1 and REC9; btnOnceki should
                     ' return. Sorgu runs on the UI thread here, where Baslat returns at once.
                     frm.btnSonraki.PerformClick()
                     Assert.Equal(Sorgu("SELECT MAX(URTRECKOD) FROM {db}..TURTRECKART WHERE URTRECKOD < @p0", Kod), frm.txtreckod.Text)
                     frm.btnOnceki.PerformClick()
                     Assert.Equal(Kod, frm.txtreckod.Text)
                     frm.Close()
                 End Sub)
        Sorgu("UPDATE {db}..TURTRECKART SET URTRECACIKLAMA2 = 'Vida kutusu' WHERE URTRECKOD = @p0", Kod)
        Dim Liste = Ac(Of FrmReceteList)("Reçete Listesi")
        Calistir(Sub()
                     ' The lower-case code plus words from URTRECACIKLAMA (Masa) and the
                     ' URTRECACIKLAMA2 just set should match this one recipe.
                     Liste.txtAra.Text = Kod.ToLower & " masa vida kutusu"
                     Liste.txtAra.PerformKeyDown(Keys.Enter)
                     Assert.Equal(1, Liste.GridViewReceteList.DataRowCount)
                     Liste.GridViewReceteList.FocusedRowHandle = 0
                     Liste.GridControl1.PerformDoubleClick()
                     ' btnYeniRecete should then open an empty, editable card, and BarButtonItem4
                     ' should dispose the list.
                     Dim Kart = Application.OpenForms.OfType(Of FrmRecete).Last
                     Assert.Equal(Kod, Kart.txtreckod.Text)
                     Kart.Close()
                     Liste.btnYeniRecete.PerformClick()
                     Kart = Application.OpenForms.OfType(Of FrmRecete).Last
                     Assert.Equal("", Kart.txtreckod.Text)
                     Assert.False(Kart.txtreckod.Properties.ReadOnly)
                     Kart.Close()
                     Liste.BarButtonItem4.PerformClick()
                     Assert.True(Liste.IsDisposed)
                 End Sub)
    End Sub

    ''' <summary>
    ''' Opens the stock card, item detail, print and sub-recipe windows from a card, and checks
    ''' three Excel exports.
    ''' </summary>
    <Fact>
    Public Sub KartlarVeDisaVer_StokKartiAltReceteAcilirAgacVeListelerDisaVerilir()
        Dim S = Stoklar("MAM", "HAM")
        ' The update turns Kod's raw-material row into a type-2 row whose stock code is Alt's
        ' recipe code, so BarButtonItem6 should open a card for Alt.
        Dim Alt = ReceteKur(S(1), S(0)), Kod = ReceteKur(S(0), S(1))
        Sorgu("UPDATE {db}..TURTRECDETAY SET URTRECSATIRTIP = 2, URTRECSTKKOD = @p1 WHERE URTRECKOD = @p0 AND URTRECPARENT = 1", Kod, Alt)
        ' Unique .xlsx paths in the temp folder: the first for the card's export, the other two
        ' for the list's exports.
        Dim Dosyalar = {"agac", "liste", "kalem"}.Select(Function(d) IO.Path.Combine(IO.Path.GetTempPath(), Benzersiz(d) & ".xlsx")).ToArray
        Dim frm = Ac(Of FrmRecete)("Reçete Tanımları")
        Dim Kart As String = Nothing
        DiyalogdaYap(Of ObredexStokForms.FrmStkKart)(Sub(d)
                                                        Kart = d.txtStkKod.Text
                                                        d.Close()
                                                    End Sub)
        DiyalogdaYap(Of ObredexForms.FrmExport)(Sub(d)
                                                   d.txtDosya.Text = Dosyalar(0)
                                                   d.btnKaydet.PerformClick()
                                               End Sub)
        Calistir(Sub()
                     frm.EskiRecete(Kod)
                     frm.btnMamKart.PerformClick()
                     Assert.Equal(S(0), Kart)
                     frm.BarButtonItem7.PerformClick()
                     frm.treelistRecete.FocusedNode = frm.treelistRecete.Nodes(0).Nodes(0)
                     DiyalogdaYap(Of ObredexStokForms.FrmDetayStk)(Sub(d) d.Close())
                     frm.BarButtonItem29.PerformClick()
                     DiyalogdaYap(Of ObredexForms.FrmListDizaynTip)(Sub(d) d.Close())
                     frm.btnYazdir.PerformClick()
                     frm.BarButtonItem6.PerformClick()
                     Dim AltKart = Application.OpenForms.OfType(Of FrmRecete).Last
                     Assert.Equal(Alt, AltKart.txtreckod.Text)
                     AltKart.Close()
                     frm.Close()
                 End Sub)
        Assert.True(IO.File.Exists(Dosyalar(0)))
        Dim Liste = Ac(Of FrmReceteList)("Reçete Listesi")
        ' Yol is declared inside the loop, so each handler captures its own path. Pending handlers
        ' run in registration order, so the first export window gets path 1 and the second gets
        ' path 2.
        For i = 1 To 2
            Dim Yol = Dosyalar(i)
            DiyalogdaYap(Of ObredexForms.FrmExport)(Sub(d)
                                                       d.txtDosya.Text = Yol
                                                       d.btnKaydet.PerformClick()
                                                   End Sub)
        Next
        Calistir(Sub()
                     Liste.txtAra.Text = Kod
                     Liste.txtAra.PerformKeyDown(Keys.Enter)
                     Liste.GridViewReceteList.FocusedRowHandle = 0
                     Liste.btnReceteListDisaVer.PerformClick()
                 End Sub)
        ' Waiting until no export window is open keeps the two exports apart, so the second
        ' click's window reaches the second handler.
        Bekle(Function() Not Application.OpenForms.OfType(Of ObredexForms.FrmExport).Any)
        Calistir(Sub() Liste.btnReecteKalemListDisaVer.PerformClick())
        Bekle(Function() Not Application.OpenForms.OfType(Of ObredexForms.FrmExport).Any)
        Calistir(Sub() Liste.Close())
        ' The recipe list export should contain the recipe code. The item export should contain
        ' Alt, the stock code of Kod's type-2 row.
        For Each i In {1, 2}
            Dim Beklenen = If(i = 1, Kod, Alt)
            Using Kitap As New ClosedXML.Excel.XLWorkbook(Dosyalar(i))
                Assert.Contains(Kitap.Worksheet(1).CellsUsed(), Function(c) c.GetString() = Beklenen)
            End Using
        Next
    End Sub

    ''' <summary>
    ''' Chooses the RprRecete.repx design and inspects the preview: the lines should pair codes with
    ''' the Masa and Sunta names from ReceteKur, and the grid should hold one row per detail row.
    ''' </summary>
    <Fact>
    Public Sub Yazdir_DizaynSecilirOnizlemedeReceteninSatirlariGorulur()
        Dim S = Stoklar("MAM", "HAM")
        Dim Kod = ReceteKur(S(0), S(1))
        Dim frm = Ac(Of FrmRecete)("Reçete Tanımları")
        DiyalogdaYap(Of ObredexForms.FrmListDizaynTip)(Sub(d)
                                                          d.GridView1.FocusedRowHandle = Satir(d.GridView1, "DIZDOSYA", "RprRecete.repx")
                                                          d.btnSec.PerformClick()
                                                      End Sub)
        Calistir(Sub()
                     frm.EskiRecete(Kod)
                     frm.btnYazdir.PerformClick()
                     ' The preview is taken as the last open form, so it is expected to be open
                     ' when btnYazdir returns.
                     Dim Onizleme = Application.OpenForms.OfType(Of Form).Last
                     Dim Metin = Onizleme.Controls("txtRapor").Text
                     Assert.Contains(Kod & " | Masa", Metin)
                     Assert.Contains(S(1) & " | Sunta", Metin)
                     Assert.Equal(2, Onizleme.Controls.OfType(Of DataGridView).Single.Rows.Count)
                     Onizleme.Close() : frm.Close()
                 End Sub)
    End Sub

End Class
