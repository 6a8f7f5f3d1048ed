Imports MivaNia

''' <summary>İş emri listeleri (açık, kapalı) ve operasyon kapama: yayınlanmış iş emri satırları veritabanına doğrudan yazılır.</summary>
Public Class IsEmriKapamaTestleri

    ''' <summary>Mesaisi 08:00-17:00 bir istasyonda, duruş ve arıza nedenleri tanımlı, 10 adetlik tek operasyonlu bir iş emri yayınlar; takip numarasını döner.</summary>
    Private Shared Function IsEmriYayinla(Optional ByRef istasyon As String = "") As String
        istasyon = IstasyonEkle()
        Dim Takip = Benzersiz("OT"), Stok = Benzersiz("S"), Opr = Benzersiz("OP")
        ' The 08:00-17:00 shift is what makes the closing screen raise a 07:00 start to 08:00 in
        ' DurusVeArizaIleKapat.
        Sorgu("INSERT INTO {db}..TMAKINEMESAI (MAKMESMAKKOD, MAKMESBASSAAT, MAKMESBITSAAT) VALUES (@p0, '08:00', '17:00')", istasyon)
        Sorgu("INSERT INTO {db}..TMAKINEOPR (MAKOPRMAKKOD, MAKOPROPRKOD) VALUES (@p0, 'OPR1')", istasyon)
        ' SCOPE_IDENTITY() in the same batch gives the identity of the stop reason just inserted,
        ' which links the reason to this station; its code "D" & Takip is the value later typed
        ' into txtDurus.
        Sorgu("INSERT INTO {db}..TURTDURTAN (URTDURTANKOD, URTDURTANADI) VALUES (@p0, 'Malzeme Yok'); INSERT INTO {db}..TURTDURIST (URTDURISTDURID, URTDURISTMAKKOD) VALUES (SCOPE_IDENTITY(), @p1)", "D" & Takip, istasyon)
        ' The fault reason is linked to the station the same way; the closing screen later takes
        ' it as the first row of txtAriza's data source, by ARTANID, since no code is stored here.
        Sorgu("INSERT INTO {db}..TARIZATAN (ARTANACIKLAMA) VALUES ('Motor'); INSERT INTO {db}..TARIZAIST (ARISTARID, ARISTMAKKOD) VALUES (SCOPE_IDENTITY(), @p0)", istasyon)
        Sorgu("INSERT INTO {db}..TURTROTA (URTROTAKOD, URTROTAACIKLAMA, URTROTADEPO) VALUES (@p0, 'Kesim', 'MERKEZ')", Opr)
        ' Puts 100 units of the line's stock into MERKEZ, the same depot used by the route and by
        ' the work order line below.
        Sorgu("INSERT INTO {db}..STKHAR (STKHARSTKKOD, STKHARANADEPO, STKHARGCFLAG, STKHARMIKTAR) VALUES (@p0, 'MERKEZ', 1, 100)", Stok)
        ' Sorgu returns the value of the trailing SELECT SCOPE_IDENTITY(), so Emir and Fis hold
        ' the new row ids used as foreign keys below.
        Dim Emir = Sorgu("INSERT INTO {db}..TURTEMRFIS (URTFISTIPI, URTEMRNO, URTEMRTAR, URTEMRMIKTAR) VALUES (1, @p0, '20261201', 10); SELECT SCOPE_IDENTITY()", Benzersiz("UE"))
        Dim Fis = Sorgu("INSERT INTO {db}..TURTISFIS (URTISTIPNO, URTISTAR, URTISNO) VALUES (1, '20261201', @p0); SELECT SCOPE_IDENTITY()", Benzersiz("IE"))
        ' The line quantity of 10 is the remaining amount that
        ' Kapama_KalandanFazlaMiktarReddedilir exceeds with 11; the operation id is random and is
        ' not kept, so tests read it back by tracking number.
        Sorgu("INSERT INTO {db}..TURTISHAR (URTISHARFISID, URTISHAROPRID, URTISHARURTEMRID, URTISHAROPRTAKIPNO, URTISHARISEMRNO, URTISHARSTKKOD, URTISHARSTKCINS,
URTISHARSTKBRM, URTISHARMIKTAR, URTISHARISTASYON, URTISHAROPERASYON, URTISHARDEPOKOD, URTISHARSIRANO) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, 'Mil', 'ADET', 10, @p6, @p7, 'MERKEZ', 1)",
              Fis, New Random().Next(100000, 999999999), Emir, Takip, Benzersiz("IS"), Stok, istasyon, Opr)
        Return Takip
    End Function

    ''' <summary>Açık listede satırı seçip "Operasyon Kapat" ile kapama ekranını açar (kapama fiş tipi seçilir).</summary>
    Private Shared Function KapamaAc(takip As String) As FrmIsEmriKapama
        Dim frm = Ac(Of FrmIsEmriHarList)("Açık İş Emri Listesi")
        ' The handler for the fiş-type dialog is registered before the click inside Calistir that
        ' raises it; it picks the focused type with btnSec.
        DiyalogdaYap(Of ObredexForms.FrmUrtFisTipList)(Sub(d) d.btnSec.PerformClick())
        Return Calistir(Function()
                            Dim Liste = frm.UserIsEmriHarList1.GridViewIsEmirleri
                            ' Satir returns the row handle whose column holds the value and throws
                            ' when none does, which
                            ' Kapama_DurusVeArizaIleKapatilirKapaliListedeGorunurGeriAlinir relies
                            ' on after the undo.
                            Dim i = Satir(Liste, "URTISHAROPRTAKIPNO", takip)
                            ' With no material rows for the order the line is eligible;
                            ' Liste_IsEmriYayindanKaldirilir adds a shortage and gets "Malzeme
                            ' Bekliyor" instead.
                            Assert.Equal("Operasyona Alınabilir", Liste.GetRowCellDisplayText(i, "DURUM"))
                            ' Clearing first makes sure only this line is passed to the closing
                            ' screen, not rows left selected by earlier tests.
                            Liste.ClearSelection()
                            Liste.SelectRow(i)
                            frm.btnIsEmriKapama.PerformClick()
                            frm.Close()
                            ' The closing screen opened by the click is the newest
                            ' FrmIsEmriKapama, so Last picks it after the list is closed.
                            Return Application.OpenForms.OfType(Of FrmIsEmriKapama).Last
                        End Function)
    End Function

    ''' <summary>Kapama ekranında 07:00-12:00 arasını 09:00-09:30 duruş ve 10:00-10:15 arızayla 10 adet kapatıp kaydeder.</summary>
    Private Shared Sub DurusVeArizaIleKapat(frm As FrmIsEmriKapama, takip As String)
        Calistir(Sub()
                     Dim g = frm.GridViewIsEmri
                     g.FocusedRowHandle = 0
                     g.SetRowCellValue(0, "URTISHARBASTAR", #12/01/2026 07:00#)
                     g.SetRowCellValue(0, "URTISHARBITTAR", #12/01/2026 12:00#)
                     ' The 07:00 start is raised to the 08:00 shift start, so the duration is
                     ' 08:00 to 12:00 = 04:00.
                     Assert.Equal(#12/01/2026 08:00#, g.GetRowCellValue(0, "URTISHARBASTAR"))
                     Assert.Equal("04:00", g.GetRowCellValue(0, "URTISHARSURE"))
                     g.SetRowCellValue(0, "URTISHAROPERATORKOD", "OPR1")
                     g.SetRowCellValue(0, "URTISHARKAPMIKTAR", 10)
                     ' Pressing the editor's first button comes before setting the value, the same
                     ' as for txtAriza, whose data source is read right after its button press.
                     frm.txtDurus.PerformClick(frm.txtDurus.Properties.Buttons(0))
                     frm.txtDurus.EditValue = "D" & takip
                     frm.txtDurBasTar.EditValue = #12/01/2026 09:00#
                     frm.txtDurBitTar.EditValue = #12/01/2026 09:30#
                     ' The stop duration is computed from its start and end: 09:30 - 09:00 =
                     ' 00:30.
                     Assert.Equal("00:30", frm.txtDurSure.Text)
                     frm.btnDurusEkle.PerformClick()
                     frm.txtAriza.PerformClick(frm.txtAriza.Properties.Buttons(0))
                     frm.txtAriza.EditValue = CType(frm.txtAriza.Properties.DataSource, DataTable).Rows(0)("ARTANID")
                     frm.txtArizaBasTar.EditValue = #12/01/2026 10:00#
                     frm.txtArizaBitTar.EditValue = #12/01/2026 10:15#
                     frm.btnArizaEkle.PerformClick()
                     ' The net line duration is 04:00 minus the 30-minute stop minus the 15-minute
                     ' fault = 03:15.
                     Assert.Equal("03:15", g.GetRowCellValue(0, "URTISHARSURE"))
                     Assert.Equal("Malzeme Yok", frm.GridViewDuruslar.GetRowCellValue(0, "MAKAKTISLACIK"))
                     ' Adding a stop clears its input fields, so the empty duration shows it was
                     ' accepted.
                     Assert.Equal("", frm.txtDurSure.Text)
                     ' The queued Yes answers the confirmation raised by btnKaydet.
                     Cevapla(DialogResult.Yes)
                     frm.btnKaydet.PerformClick()
                     ' txtId holds the saved fiş id and stays "0" on failure, when the collected
                     ' messages are shown.
                     Assert.True(frm.txtId.Text <> "0", String.Join(" | ", Mesajlar))
                 End Sub)
    End Sub

    <Fact>
    Public Sub Kapama_DurusVeArizaIleKapatilirKapaliListedeGorunurGeriAlinir()
        Dim Takip = IsEmriYayinla()
        Dim frm = KapamaAc(Takip)
        DurusVeArizaIleKapat(frm, Takip)
        ' The fiş id from the form narrows the search to the closing row of this save.
        Dim OprId = Sorgu("SELECT URTISHAROPRID FROM {db}..TURTISHAR WHERE URTISHAROPRTAKIPNO=@p0 AND URTISHARFISID=@p1", Takip, CInt(frm.txtId.Text))
        ' Closing with one stop and one fault leaves six machine activity rows for the operation;
        ' the undo below must remove all of them.
        Assert.Equal(6, CInt(Sorgu("SELECT COUNT(*) FROM {db}..TMAKINEAKT WHERE MAKAKTOPRID=@p0", OprId)))
        Calistir(Sub() frm.Close())

        Dim Kapali = Ac(Of FrmIsEmriHarList)("Kapalı İş Emri Listesi")
        Calistir(Sub()
                     Dim Liste = Kapali.UserIsEmriHarList1.GridViewIsEmirleri
                     Dim i = Satir(Liste, "URTISHAROPRTAKIPNO", Takip)
                     ' The closed list shows the net 03:15 duration saved by the closing.
                     Assert.Equal("03:15", Liste.GetRowCellValue(i, "URTISHARSURE"))
                     Liste.ClearSelection()
                     Liste.SelectRow(i)
                     ' Yes is queued before the click for the undo confirmation; after undo the
                     ' line leaves the closed list, so Satir throws.
                     Cevapla(DialogResult.Yes)
                     Kapali.btnOperasyonuGeriAl.PerformClick()
                     Assert.Throws(Of Exception)(Sub() Satir(Liste, "URTISHAROPRTAKIPNO", Takip))
                     Kapali.Close()
                 End Sub)
        ' Undoing the operation deletes every machine activity row it created.
        Assert.Equal(0, CInt(Sorgu("SELECT COUNT(*) FROM {db}..TMAKINEAKT WHERE MAKAKTOPRID=@p0", OprId)))
    End Sub

    <Fact>
    Public Sub Kapama_DuzenlemeDurusVeArizayiKorurStokHareketiniTekrarlamaz()
        Dim Takip = IsEmriYayinla()
        Dim frm = KapamaAc(Takip)
        DurusVeArizaIleKapat(frm, Takip)
        Calistir(Sub() frm.Close())
        Dim Kapali = Ac(Of FrmIsEmriHarList)("Kapalı İş Emri Listesi")
        Dim Duzen = Calistir(Function()
                                 Dim Liste = Kapali.UserIsEmriHarList1.GridViewIsEmirleri
                                 Liste.ClearSelection()
                                 Liste.SelectRow(Satir(Liste, "URTISHAROPRTAKIPNO", Takip))
                                 Kapali.btnOprKapamaDuzenle.PerformClick()
                                 Kapali.Close()
                                 Return Application.OpenForms.OfType(Of FrmIsEmriKapama).Last
                             End Function)
        Calistir(Sub()
                     ' The edit screen reloads the saved stop and fault rows instead of starting
                     ' empty.
                     Assert.Equal(1, Duzen.GridViewDuruslar.DataRowCount)
                     Assert.Equal(1, Duzen.GridViewArizalar.DataRowCount)
                     ' Re-entering the same quantity of 10 is accepted for an edit, although a new
                     ' closing above 10 is rejected.
                     Duzen.GridViewIsEmri.SetRowCellValue(0, "URTISHARKAPMIKTAR", 10)
                     Cevapla(DialogResult.Yes)
                     Duzen.btnKaydet.PerformClick()
                     Duzen.Close()
                 End Sub)
        Dim OprId = Sorgu("SELECT URTISHAROPRID FROM {db}..TURTISHAR WHERE URTISHAROPRTAKIPNO=@p0", Takip)
        ' Still six activity rows after the edit save, so saving again does not add a second set.
        Assert.Equal(6, CInt(Sorgu("SELECT COUNT(*) FROM {db}..TMAKINEAKT WHERE MAKAKTOPRID=@p0", OprId)))
        ' Exactly two stock movements carry the operation's description; an edit save that posted
        ' stock again would raise this count.
        Assert.Equal(2, CInt(Sorgu("SELECT COUNT(*) FROM {db}..STKHAR WHERE STKHARACIKLAMA=@p0", Takip & " Takip Numaralı Operasyon İçin Oluşturulmuştur.")))
    End Sub

    <Fact>
    Public Sub Kapama_KalandanFazlaMiktarReddedilir()
        Dim Takip = IsEmriYayinla()
        Dim frm = KapamaAc(Takip)
        Calistir(Sub()
                     Dim g = frm.GridViewIsEmri
                     g.SetRowCellValue(0, "URTISHARBASTAR", #12/01/2026 08:00#)
                     g.SetRowCellValue(0, "URTISHARBITTAR", #12/01/2026 12:00#)
                     g.SetRowCellValue(0, "URTISHAROPERATORKOD", "OPR1")
                     ' 11 exceeds the line's remaining quantity of 10, so the save is refused.
                     g.SetRowCellValue(0, "URTISHARKAPMIKTAR", 11)
                     Cevapla(DialogResult.Yes)
                     frm.btnKaydet.PerformClick()
                     Assert.Equal("Kapatılacak Miktar Kalan Miktardan Büyük Olamaz ...", Mesajlar.Last)
                     ' txtId staying "0" shows nothing was written.
                     Assert.Equal("0", frm.txtId.Text)
                 End Sub)
        Calistir(Sub() frm.Close())
    End Sub

    <Fact>
    Public Sub Liste_IsEmriYayindanKaldirilir()
        Dim Takip = IsEmriYayinla()
        ' Birimde 2, toplam 20 gereken hammaddenin emrin iki deposundaki bakiyesi 1 (operasyon deposu) + 18: eksik.
        Dim Emir = Sorgu("SELECT URTISHARURTEMRID FROM {db}..TURTISHAR WHERE URTISHAROPRTAKIPNO = @p0", Takip)
        Dim Stok = Sorgu("SELECT URTISHARSTKKOD FROM {db}..TURTISHAR WHERE URTISHAROPRTAKIPNO = @p0", Takip)
        ' The first requirement row is the product itself under its own code; the second is a raw
        ' material under a fresh code that needs 20, while the stock movements give the order's
        ' depots 1 + 18 = 19.
        Sorgu("INSERT INTO {db}..TURTEMRHAR (URTEMRHARFISID, URTEMRHARUSTKOD, URTEMRHARSTKKOD, URTEMRHARMIKTAR) VALUES (@p0, @p1, @p1, 10), (@p0, @p1, @p2, 20);
INSERT INTO {db}..TURTEMRDEP (URTEMRDEPEMRID, URTEMRDEPDEPKOD) VALUES (@p0, 'MERKEZ'), (@p0, 'YAN');
INSERT INTO {db}..STKHAR (STKHARSTKKOD, STKHARANADEPO, STKHARGCFLAG, STKHARMIKTAR) VALUES (@p2, 'MERKEZ', 1, 1), (@p2, 'YAN', 1, 18)", Emir, Stok, Benzersiz("H"))
        Dim frm = Ac(Of FrmIsEmriHarList)("Açık İş Emri Listesi")
        ' The Yes answer is queued before the list opens and is used by the confirmation for
        ' removing the line from publication.
        Cevapla(DialogResult.Yes)
        Calistir(Sub()
                     Dim Liste = frm.UserIsEmriHarList1.GridViewIsEmirleri
                     Assert.Equal("Malzeme Bekliyor", Liste.GetRowCellDisplayText(Satir(Liste, "URTISHAROPRTAKIPNO", Takip), "DURUM"))
                     Liste.ClearSelection()
                     Liste.SelectRow(Satir(Liste, "URTISHAROPRTAKIPNO", Takip))
                     frm.btnIsEmriYayindanKaldir.PerformClick()
                     Assert.Equal("Seçili İş Emirlerini Yayından Kaldırıldı ... ", Mesajlar.Last)
                     frm.Close()
                 End Sub)
        ' Removing from publication deletes the work order line row itself, not just its status.
        Assert.Equal(0, CInt(Sorgu("SELECT COUNT(*) FROM {db}..TURTISHAR WHERE URTISHAROPRTAKIPNO = @p0", Takip)))
    End Sub

    <Fact>
    Public Sub Liste_IptalEdilenOperasyonKapaliListedeGorunur()
        Dim Takip = IsEmriYayinla()
        ' Setting the cancel flag directly, with no closing, is enough to move the line to the
        ' closed list.
        Sorgu("UPDATE {db}..TURTISHAR SET URTISHARIPTALFLAG = 1 WHERE URTISHAROPRTAKIPNO = @p0", Takip)
        Dim frm = Ac(Of FrmIsEmriHarList)("Kapalı İş Emri Listesi")
        Calistir(Sub()
                     Dim Liste = frm.UserIsEmriHarList1.GridViewIsEmirleri
                     Assert.Equal("Operasyon İptal Edildi", Liste.GetRowCellDisplayText(Satir(Liste, "URTISHAROPRTAKIPNO", Takip), "DURUM"))
                     frm.Close()
                 End Sub)
    End Sub

End Class
