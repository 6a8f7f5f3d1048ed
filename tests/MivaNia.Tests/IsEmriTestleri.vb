Imports MivaNia

''' <summary>Üretim emri operasyonları, İş Emri MRP ve iş emri fişi: ana menüden, veritabanına yazılmış emirler üzerinden.</summary>
Public Class IsEmriTestleri

    ''' <summary>Bir üretim emri fişi ve iki operasyonunu (verilen operasyon, ardından KAYNAK) ekler; emir numarasını döner.</summary>
    Private Shared Function EmirEkle(stok As String, opr As String, mrpTipi As Integer) As String
        Dim No = Benzersiz("UE")
        Sorgu("INSERT INTO {db}..TURTEMRFIS (URTFISTIPI, URTEMRNO, URTEMRTAR, URTEMRTERMINTAR, URTEMRMAMKOD, URTEMRMAMDEPO, URTEMRMIKTAR) VALUES (1, @p0, '20261201', '20261220', @p1, 'MERKEZ', 10)", No, stok)
        ' The id is read back by the unique order number rather than by SCOPE_IDENTITY.
        Dim Id = Sorgu("SELECT URTEMRID FROM {db}..TURTEMRFIS WHERE URTEMRNO = @p0", No)
        ' Each order gets two operation rows, the given one and KAYNAK, both for 10 units with
        ' BOYA as the last operation.
        For Each Kod In {opr, "KAYNAK"}
            Sorgu("INSERT INTO {db}..TURTEMRISOPR (URTEMRISOPREMRID, URTEMRISOPROPERASYON, URTEMRISOPRSONOPERASYON, URTEMRISOPRRECKOD, URTEMRISOPRBILKOD, URTEMRISOPRBILCINS, URTEMRISOPRBILBRM, URTEMRISOPRMIKTAR, URTEMRISOPRMRPTIPI) VALUES (@p0, @p1, 'BOYA', 'REC1', @p2, 'Vida', 'ADET', 10, @p3)", Id, Kod, stok, mrpTipi)
        Next
        Return No
    End Function

    ''' <summary>Verilen operasyondan 4 birimlik bir iş emri satırı ekler (verilmiş miktar).</summary>
    Private Shared Sub IsEmriSatiriEkle(fisId As Object, stok As String, opr As String)
        ' Copies rows of TURTEMROPR matching stock and operation code; if none match, nothing is
        ' inserted. With 4 units issued, 10 - 4 = 6 remain.
        Sorgu("INSERT INTO {db}..TURTISHAR (URTISHARFISID, URTISHAROPRID, URTISHARURTEMRID, URTISHAROPERASYON, URTISHARSTKKOD, URTISHARSTKCINS, URTISHARMIKTAR) SELECT @p0, URTOPRID, URTOPREMRID, URTOPRKOD, URTOPRSTKKOD, URTOPRSTKCINS, 4 FROM {db}..TURTEMROPR WHERE URTOPRSTKKOD = @p1 AND URTOPRKOD = @p2", fisId, stok, opr)
    End Sub

    <Fact>
    Public Sub IsEmriMrp_KalanMiktarlarIsEmriFisineAktarilirSatirlarDuzenlenir()
        Dim Stok = Benzersiz("S"), Opr = Benzersiz("OP"), Istasyon = IstasyonEkle(), Makine = IstasyonEkle()
        ' Only Istasyon is linked to the route, so the station dialog later lists one row; Makine
        ' is a second station with no route link.
        Sorgu("INSERT INTO {db}..TURTROTAIST (URTROTAROTAKOD, URTROTAISTKOD) VALUES (@p0, @p1)", Opr, Istasyon)
        Dim No = EmirEkle(Stok, Opr, 2)
        ' Fiş id 0 ties the 4-unit line to no real fiş, yet it still lowers the remaining quantity
        ' to 6.
        IsEmriSatiriEkle(0, Stok, Opr)
        ' The stock card is inserted only after the order; the FrmStkKart dialog handler records
        ' the code it shows, checked against Stok after the run.
        Sorgu("INSERT INTO {db}..STKKART (STKKOD, STKCINSI) VALUES (@p0, 'Vida')", Stok)
        Dim mrp = Ac(Of FrmOnIsEmri)("İş Emri MRP")
        Dim Kart As String = Nothing
        DiyalogdaYap(Of ObredexStokForms.FrmStkKart)(Sub(d)
                                                        Kart = d.txtStkKod.Text
                                                        d.Close()
                                                    End Sub)
        DiyalogdaYap(Of ObredexForms.FrmUrtFisTipList)(Sub(d)
                                                          ' Picks fiş type number "1" from the type list
                                                          ' before confirming.
                                                          d.GridView1.FocusedRowHandle = Satir(d.GridView1, "URTGENFTNO", "1")
                                                          d.btnSec.PerformClick()
                                                      End Sub)
        Calistir(Sub()
                     mrp.SimpleButton1.PerformClick()
                     ' Without a selected production order the button only warns.
                     Assert.Equal("Lütfen Üretim Emri Seçimi Yapınız ...", Mesajlar.Last)
                     mrp.GridView3.SelectRow(Satir(mrp.GridView3, "URTEMRNO", No))
                     mrp.SimpleButton1.PerformClick()
                     ' One row per operation of the order: the given operation and KAYNAK.
                     Assert.Equal(2, mrp.GridView1.DataRowCount)
                     ' Remaining quantity is 10 ordered minus 4 already issued = 6.
                     Assert.Equal(6D, CDec(mrp.GridView1.GetRowCellValue(Satir(mrp.GridView1, "URTOPRKOD", Opr), "ISKALMIKTAR")))
                     mrp.GridView1.FocusedRowHandle = 0
                     mrp.btnBilesen.PerformClick()
                     mrp.btnTumunuSec.PerformClick()
                     mrp.btnIsEmri.PerformClick()
                 End Sub)
        Assert.Equal(Stok, Kart)
        Dim frm = Calistir(Function() Application.OpenForms.OfType(Of FrmIsEmri).Last)
        DiyalogdaYap(Of ObredexForms.FrmIstasyonOprList)(Sub(d)
                                                            Assert.Equal(1, d.GridView1.DataRowCount)
                                                            d.GridView1.FocusedRowHandle = Satir(d.GridView1, "MAKKOD", Istasyon)
                                                            d.btnSec.PerformClick()
                                                        End Sub)
        ' The two answers are used in order, the first prompt getting No and the second Yes.
        Cevapla(DialogResult.No, DialogResult.Yes)
        Calistir(Sub()
                     Dim v = frm.GridView1
                     Assert.Equal("İş Emri", frm.Text)
                     Assert.Equal(2, v.DataRowCount)
                     ' New lines start with production order line id 0, since they are not yet
                     ' saved.
                     Assert.Equal(0, CInt(v.GetRowCellValue(0, "URTISHARURTEMRHARID")))
                     ' The remaining 6 units are what is carried into the work order line.
                     Assert.Equal(6D, CDec(v.GetRowCellValue(Satir(v, "URTISHAROPERASYON", Opr), "URTISHARMIKTAR")))
                     ' The button that opens print preview in the other test is disabled on this
                     ' unsaved fiş.
                     Assert.False(frm.BarButtonItem4.Enabled)
                     frm.txtMakine.Text = Makine
                     v.SetRowCellValue(Satir(v, "URTISHAROPERASYON", "KAYNAK"), "URTISHARACIKLAMA", "acil")
                     ' Entering a machine code fills the station of the rows, checked on the
                     ' KAYNAK row.
                     Assert.Equal(Makine, v.GetRowCellValue(Satir(v, "URTISHAROPERASYON", "KAYNAK"), "URTISHARISTASYON"))
                     v.FocusedRowHandle = Satir(v, "URTISHAROPERASYON", Opr)
                     ' The station button opens FrmIstasyonOprList, whose handler above selects
                     ' Istasyon for the focused row only.
                     frm.secIstasyon.PerformClick(frm.secIstasyon.Buttons(0))
                     Assert.Equal(Istasyon, v.GetRowCellValue(Satir(v, "URTISHAROPERASYON", Opr), "URTISHARISTASYON"))
                     frm.BarButtonItem16.PerformClick()
                     ' The button raises the add confirmation; in
                     ' IsEmri_ListedenAcilirYazdirilirVeUretimEmriAcilir it instead loads an
                     ' existing fiş.
                     Assert.Equal("Ekrandaki Bilgiyi Eklemek İstediğinizden Emin misiniz ...", Mesajlar.Last)
                     frm.btnSatirSil.PerformClick()
                     ' Deleting the focused row leaves one of the two lines.
                     Assert.Equal(1, v.DataRowCount)
                     frm.Close() : mrp.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub IsEmri_ListedenAcilirYazdirilirVeUretimEmriAcilir()
        Dim Stok = Benzersiz("S"), Opr = Benzersiz("OP"), IsNo = Benzersiz("IE")
        Dim No = EmirEkle(Stok, Opr, 2)
        ' Fiş type 2 is inserted directly; the list dialog below finds it by its unique number.
        Sorgu("INSERT INTO {db}..TURTISFIS (URTISTIPNO, URTISTAR, URTISNO) VALUES (2, '20261205', @p0)", IsNo)
        Dim FisId = Sorgu("SELECT URTISID FROM {db}..TURTISFIS WHERE URTISNO = @p0", IsNo)
        IsEmriSatiriEkle(FisId, Stok, Opr)
        Dim mrp = Ac(Of FrmOnIsEmri)("İş Emri MRP")
        DiyalogdaYap(Of ObredexForms.FrmUrtFisTipList)(Sub(d)
                                                          d.GridView1.FocusedRowHandle = Satir(d.GridView1, "URTGENFTNO", "1")
                                                          d.btnSec.PerformClick()
                                                      End Sub)
        Calistir(Sub() mrp.btnIsEmri.PerformClick())
        Dim frm = Calistir(Function() Application.OpenForms.OfType(Of FrmIsEmri).Last)
        ' The fiş list comes as a plain XtraForm with one userIsEmriList; double-clicking the
        ' focused row loads that fiş.
        DiyalogdaYap(Of DevExpress.XtraEditors.XtraForm)(Sub(d)
                                                            Dim Liste = d.Controls.OfType(Of userIsEmriList).Single
                                                            Liste.GridViewIsEmriList.FocusedRowHandle = Satir(Liste.GridViewIsEmriList, "URTISNO", IsNo)
                                                            Liste.GridControl1.PerformDoubleClick()
                                                        End Sub)
        Calistir(Sub()
                     Assert.Equal("İş Emri", frm.Text)
                     frm.BarButtonItem16.PerformClick()
                     Assert.Equal(IsNo, frm.txtEvrakNo.Text)
                     ' Loading the saved fiş shows its number and changes the caption to
                     ' "Operasyon Kapama" with the single 4-unit line.
                     Assert.Equal("Operasyon Kapama", frm.Text)
                     Assert.Equal(1, frm.GridView1.DataRowCount)
                     frm.BarButtonItem4.PerformClick()
                     Dim Onizleme = Application.OpenForms.OfType(Of Form).Last
                     Assert.Equal("Baskı Önizleme", Onizleme.Text)
                     ' The preview grid holds one row for the single line.
                     Assert.Equal(1, Onizleme.Controls.OfType(Of DataGridView).Single.Rows.Count)
                     Onizleme.Close()
                     frm.GridView1.FocusedRowHandle = 0
                     ' The order button on the focused line opens the production order, which
                     ' shows the number from EmirEkle.
                     frm.secEmirFisi.PerformClick(frm.secEmirFisi.Buttons(0))
                     Dim Emir = Application.OpenForms.OfType(Of FrmUretimEmri).Last
                     Assert.Equal(No, Emir.txtEvrakNo1.Text)
                     Emir.Close() : frm.Close() : mrp.Close()
                 End Sub)
    End Sub

End Class
