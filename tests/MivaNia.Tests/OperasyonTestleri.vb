Imports DevExpress.XtraGrid.Views.Grid
Imports MivaNia

''' <summary>Operasyon ve operasyon grup tanımları: ana menüden açılan ekranlar, veritabanı üzerinden.</summary>
Public Class OperasyonTestleri

    ''' <summary>
    ''' Inserts an operation whose description is Kod &amp; " ADI", with kind 'Talaşlı' and depot
    ''' MERKEZ. The station link row is added only when the station code is not empty. The group
    ''' tests expect the " ADI" suffix in the GRUPADI column.
    ''' </summary>
    Private Shared Function OperasyonEkle(Optional istasyon As String = "") As String
        Dim Kod = Benzersiz("OP")
        Sorgu("INSERT INTO {db}..TURTROTA (URTROTAKOD, URTROTAACIKLAMA, URTROTAISLCINS, URTROTADEPO) VALUES (@p0, @p1, 'Talaşlı', 'MERKEZ')", Kod, Kod & " ADI")
        If istasyon <> "" Then Sorgu("INSERT INTO {db}..TURTROTAIST (URTROTAROTAKOD, URTROTAISTKOD) VALUES (@p0, @p1)", Kod, istasyon)
        Return Kod
    End Function

    '--- Operasyon Tanımları

    <Fact>
    Public Sub Operasyon_DeposuVeIstasyonuylaKaydedilirVeCiftTiklamaylaAcilir()
        ' Creates an operation through the form with a depot and one linked station, and saves it
        ' with BarButtonItem1. It then opens the operation in a second form by double-click and
        ' checks that every field comes back.
        Dim Istasyon = IstasyonEkle()
        Dim Kod = Benzersiz("OP")
        Dim frm = Ac(Of FrmOperasyon)("Operasyon Tanımları")
        ' Picks MERKEZ in the depot picker, which the depot button click below opens.
        DiyalogdaYap(Of ObredexForms.FrmListDepo)(Sub(d)
                                                     d.GridView1.FocusedRowHandle = Satir(d.GridView1, "DEPKOD", "MERKEZ")
                                                     d.btnSec.PerformClick()
                                                 End Sub)
        Calistir(Sub()
                     ' Code and name are typed in lower case. The asserts still expect Kod back in
                     ' the box and 'KAYNAK' in TURTROTA, so the save must upper-case both.
                     frm.txtoprkod.Text = Kod.ToLower
                     frm.txtopradi.Text = "kaynak"
                     frm.txtoprcins.Text = "Talaşlı"
                     frm.txtKisaKod.Text = "KY"
                     frm.txtDepo.PerformClick(frm.txtDepo.Properties.Buttons(0))
                     Assert.Equal("MERKEZ", frm.txtDepo.Text)
                     ' A station is linked only while its row is selected; the edit test below
                     ' removes a link by unselecting its row.
                     frm.GridViewMakineler.SelectRow(Satir(frm.GridViewMakineler, "MAKKOD", Istasyon))
                     frm.BarButtonItem1.PerformClick()
                     ' After the save the code box is read-only, and the bare Satir fails unless
                     ' the operation now appears in the list.
                     Assert.Equal(Kod, frm.txtoprkod.Text)
                     Assert.True(frm.txtoprkod.Properties.ReadOnly)
                     Satir(frm.GridViewOperasyonTanim, "URTROTAKOD", Kod)
                 End Sub)
        Assert.Equal("Kayıt İşlemi Başarıyla Tamamlandı ...", Mesajlar.Last)
        Assert.Equal("MERKEZ", Sorgu("SELECT URTROTADEPO FROM {db}..TURTROTA WHERE URTROTAKOD = @p0 AND URTROTAACIKLAMA = 'KAYNAK' AND URTROTAISLCINS = 'Talaşlı' AND URTROTAKISAKOD = 'KY'", Kod))
        Assert.Equal(Istasyon, Sorgu("SELECT URTROTAISTKOD FROM {db}..TURTROTAIST WHERE URTROTAROTAKOD = @p0", Kod))

        ' A second, fresh form is opened, so the double-click must load what was stored rather
        ' than reuse the first form's state.
        Dim Ikinci = Ac(Of FrmOperasyon)("Operasyon Tanımları")
        Calistir(Sub()
                     Ikinci.GridViewOperasyonTanim.FocusedRowHandle = Satir(Ikinci.GridViewOperasyonTanim, "URTROTAKOD", Kod)
                     Ikinci.GridControl1.PerformDoubleClick()
                     Assert.Equal("KAYNAK", Ikinci.txtopradi.Text)
                     Assert.Equal("Talaşlı", Ikinci.txtoprcins.Text)
                     Assert.Equal("MERKEZ", Ikinci.txtDepo.Text)
                     Assert.True(Ikinci.txtoprkod.Properties.ReadOnly)
                     ' Stored station links come back as selected rows in GridViewMakineler.
                     Assert.True(Ikinci.GridViewMakineler.IsRowSelected(Satir(Ikinci.GridViewMakineler, "MAKKOD", Istasyon)))
                     frm.Close() : Ikinci.Close()
                 End Sub)
    End Sub

    ''' <summary>
    ''' BarButtonItem2 saves and then resets the form: code and depot are empty, the code is
    ''' editable and no station is selected. Meanwhile the new code already shows in the list, and
    ''' its station link is stored.
    ''' </summary>
    <Fact>
    Public Sub Operasyon_KaydetVeYeniKaydedipFormuBosaltir()
        Dim Istasyon = IstasyonEkle()
        Dim Kod = Benzersiz("OP")
        Dim frm = Ac(Of FrmOperasyon)("Operasyon Tanımları")
        Calistir(Sub()
                     frm.txtoprkod.Text = Kod
                     frm.txtopradi.Text = "BOYA"
                     frm.txtoprcins.Text = "Yüzey"
                     frm.txtDepo.Text = "MERKEZ"
                     frm.GridViewMakineler.SelectRow(Satir(frm.GridViewMakineler, "MAKKOD", Istasyon))
                     frm.BarButtonItem2.PerformClick()
                     Assert.Equal("", frm.txtoprkod.Text)
                     Assert.Equal("", frm.txtDepo.Text)
                     Assert.False(frm.txtoprkod.Properties.ReadOnly)
                     Assert.Equal(0, frm.GridViewMakineler.SelectedRowsCount)
                     Satir(frm.GridViewOperasyonTanim, "URTROTAKOD", Kod)
                     frm.Close()
                 End Sub)
        Assert.Equal(Istasyon, Sorgu("SELECT URTROTAISTKOD FROM {db}..TURTROTAIST WHERE URTROTAROTAKOD = @p0", Kod))
    End Sub

    ''' <summary>
    ''' Loads an operation linked to Eski, renames it, makes Eski the default station and moves the
    ''' selected link from Eski to Yeni. Only one TURTROTAIST row, for Yeni, may remain, so the save
    ''' replaces the links rather than appending. The default column keeps Eski even though Eski is
    ''' no longer linked.
    ''' </summary>
    <Fact>
    Public Sub Operasyon_DuzenlenirVeSilinir()
        Dim Eski = IstasyonEkle(), Yeni = IstasyonEkle()
        Dim Kod = OperasyonEkle(Eski)
        Dim frm = Ac(Of FrmOperasyon)("Operasyon Tanımları")
        Calistir(Sub()
                     frm.GridViewOperasyonTanim.FocusedRowHandle = Satir(frm.GridViewOperasyonTanim, "URTROTAKOD", Kod)
                     frm.GridControl1.PerformDoubleClick()
                     frm.txtopradi.Text = "PRES"
                     frm.txtVarsayilanIstasyon.EditValue = Eski
                     frm.GridViewMakineler.UnselectRow(Satir(frm.GridViewMakineler, "MAKKOD", Eski))
                     frm.GridViewMakineler.SelectRow(Satir(frm.GridViewMakineler, "MAKKOD", Yeni))
                     frm.BarButtonItem1.PerformClick()
                 End Sub)
        Assert.Equal(Eski, Sorgu("SELECT URTROTAVARSAYILANIST FROM {db}..TURTROTA WHERE URTROTAKOD = @p0 AND URTROTAACIKLAMA = 'PRES'", Kod))
        Assert.Equal(1, Sorgu("SELECT COUNT(*) FROM {db}..TURTROTAIST WHERE URTROTAROTAKOD = @p0", Kod))
        Assert.Equal(Yeni, Sorgu("SELECT URTROTAISTKOD FROM {db}..TURTROTAIST WHERE URTROTAROTAKOD = @p0", Kod))

        ' BarButtonItem4 deletes the loaded operation and clears the form. Satir throwing shows
        ' that the row has also left the list.
        Calistir(Sub()
                     frm.BarButtonItem4.PerformClick()
                     Assert.Equal("", frm.txtoprkod.Text)
                     Assert.False(frm.txtoprkod.Properties.ReadOnly)
                     Assert.Throws(Of Exception)(Function() Satir(frm.GridViewOperasyonTanim, "URTROTAKOD", Kod))
                     frm.Close()
                 End Sub)
        Assert.Equal("Ekrandaki Bilgi Başarıyla Silindi ...", Mesajlar.Last)
        Assert.Equal(0, Sorgu("SELECT COUNT(*) FROM {db}..TURTROTA WHERE URTROTAKOD = @p0", Kod))
    End Sub

    ''' <summary>
    ''' BarButtonItem3 starts a new record, and with unsaved input it asks first. The No answer
    ''' preset by Cevapla keeps "YARIM" in place, and the second click then clears the form.
    ''' </summary>
    <Fact>
    Public Sub Operasyon_YeniKaydedilmemisBilgideSorarVeFormuBosaltir()
        Dim frm = Ac(Of FrmOperasyon)("Operasyon Tanımları")
        Cevapla(DialogResult.No)
        Calistir(Sub()
                     frm.txtoprkod.Text = "YARIM"
                     frm.BarButtonItem3.PerformClick()
                     Assert.Equal("YARIM", frm.txtoprkod.Text)
                 End Sub)
        Assert.StartsWith("Ekrandaki Bilgi Kayıt Edilmemiş.", Mesajlar.Last)
        Calistir(Sub()
                     frm.BarButtonItem3.PerformClick()
                     Assert.Equal("", frm.txtoprkod.Text)
                     frm.Close()
                 End Sub)
    End Sub

    ''' <summary>
    ''' BarButtonItem5 must open a blank FrmTanIstasyon modally. The action records that and closes
    ''' the dialog; otherwise ShowDialog would keep the click from returning.
    ''' </summary>
    <Fact>
    Public Sub Operasyon_YeniMakineIstasyonKartiniDiyalogOlarakAcar()
        Dim Acilan As Boolean = False
        Dim frm = Ac(Of FrmOperasyon)("Operasyon Tanımları")
        DiyalogdaYap(Of FrmTanIstasyon)(Sub(d)
                                            Acilan = d.Modal AndAlso d.txtmakinekodu.Text = ""
                                            d.Close()
                                        End Sub)
        Calistir(Sub()
                     frm.BarButtonItem5.PerformClick()
                     frm.Close()
                 End Sub)
        Assert.True(Acilan)
    End Sub

    ''' <summary>
    ''' Exports twice, once from the list header button and once from btnOprListDisaVer, each
    ''' through its own FrmExport. Each action is queued just before the block that opens its
    ''' dialog, so each file gets its own path. BarButtonItem6 must then close and dispose the form.
    ''' </summary>
    <Fact>
    Public Sub Operasyon_ListeBasligindanVeMenudenDisaVerilirVeKapatilir()
        Dim Baslik = IO.Path.Combine(IO.Path.GetTempPath(), Benzersiz("opr") & ".xlsx")
        Dim Menu = IO.Path.Combine(IO.Path.GetTempPath(), Benzersiz("opr") & ".xlsx")
        Dim frm = Ac(Of FrmOperasyon)("Operasyon Tanımları")
        DiyalogdaYap(Of ObredexForms.FrmExport)(Sub(d)
                                                   d.txtDosya.Text = Baslik
                                                   d.btnKaydet.PerformClick()
                                               End Sub)
        Calistir(Sub() frm.LayoutControlGroup2.PerformClick(frm.LayoutControlGroup2.CustomHeaderButtons(0)))
        DiyalogdaYap(Of ObredexForms.FrmExport)(Sub(d)
                                                   d.txtDosya.Text = Menu
                                                   d.btnKaydet.PerformClick()
                                               End Sub)
        Calistir(Sub()
                     frm.btnOprListDisaVer.PerformClick()
                     frm.BarButtonItem6.PerformClick()
                 End Sub)
        Assert.True(New IO.FileInfo(Baslik).Length > 0)
        Assert.True(New IO.FileInfo(Menu).Length > 0)
        Assert.True(frm.IsDisposed)
    End Sub

    ''' <summary>
    ''' Saving without a code must show the prompt and insert nothing. Counting the whole table
    ''' before and after catches any stray row.
    ''' </summary>
    <Fact>
    Public Sub Operasyon_KodsuzReddedilir()
        Dim Once = Sorgu("SELECT COUNT(*) FROM {db}..TURTROTA")
        Dim frm = Ac(Of FrmOperasyon)("Operasyon Tanımları")
        Calistir(Sub()
                     frm.txtopradi.Text = "KODSUZ"
                     frm.txtoprcins.Text = "Talaşlı"
                     frm.txtDepo.Text = "MERKEZ"
                     frm.BarButtonItem1.PerformClick()
                 End Sub)
        Assert.Equal("Lütfen Operasyon Kodu Giriniz ...", Mesajlar.Last)
        Assert.Equal(Once, Sorgu("SELECT COUNT(*) FROM {db}..TURTROTA"))
        Calistir(Sub() frm.Close())
    End Sub

    '--- Operasyon Grup Tanımları

    <Fact>
    Public Sub Grup_OperasyonlariylaKaydedilirListelenirVeAcilir()
        Dim Birinci = OperasyonEkle(), Ikinci = OperasyonEkle()
        Dim Kod = Benzersiz("G")
        Dim frm = Ac(Of FrmOperasyonGrupTan)("Operasyon Grup Tanımları")
        DiyalogdaYap(Of ObredexCommon.FrmListOperasyon)(Sub(d)
                                                           d.GridView1.FocusedRowHandle = Satir(d.GridView1, "URTROTAKOD", Birinci)
                                                           d.btnSec.PerformClick()
                                                       End Sub)
        Calistir(Sub()
                     frm.txtGrupKodu.Text = Kod
                     frm.txtGrupAdi.Text = "Kesim ve kaynak"
                     ' Focusing row 0 makes the picker's choice land in the first row.
                     frm.GridView2.FocusedRowHandle = 0
                     ' secOperasyon's first button opens the FrmListOperasyon picker queued above,
                     ' which selects Birinci.
                     frm.secOperasyon.PerformClick(frm.secOperasyon.Buttons(0))
                     frm.GridView2.SetRowCellValue(1, "URTGRUPROTAKOD", Ikinci)
                     frm.GridView2.SetRowCellValue(1, "URTGRUPROTAACIK1", "Not")
                     Assert.Equal(Birinci & " ADI", frm.GridView2.GetRowCellValue(0, "GRUPADI"))
                     Assert.Equal(Ikinci & " ADI", frm.GridView2.GetRowCellValue(1, "GRUPADI"))
                     frm.BarButtonItem4.PerformClick()
                     Satir(frm.GridView1, "URTGRUPKOD", Kod)
                 End Sub)
        Assert.Equal("Kayıt İşlemi Başarıyla Tamamlandı ...", Mesajlar.Last)
        Assert.Equal(2, Sorgu("SELECT COUNT(*) FROM {db}..TURTROTAGRUP WHERE URTGRUPKOD = @p0 AND URTGRUPADI = 'Kesim ve kaynak'", Kod))
        Assert.Equal("Not", Sorgu("SELECT URTGRUPROTAACIK1 FROM {db}..TURTROTAGRUP WHERE URTGRUPKOD = @p0 AND URTGRUPROTAKOD = @p1", Kod, Ikinci))

        Dim Acilan = Ac(Of FrmOperasyonGrupTan)("Operasyon Grup Tanımları")
        ' Reopening in a fresh form must restore the name and the read-only code, and show both
        ' rows in their saved order.
        Calistir(Sub()
                     Acilan.GridView1.FocusedRowHandle = Satir(Acilan.GridView1, "URTGRUPKOD", Kod)
                     Acilan.GridControl1.PerformDoubleClick()
                     Assert.Equal("Kesim ve kaynak", Acilan.txtGrupAdi.Text)
                     Assert.True(Acilan.txtGrupKodu.Properties.ReadOnly)
                     Assert.Equal(Birinci, Acilan.GridView2.GetRowCellValue(0, "URTGRUPROTAKOD"))
                     Assert.Equal(Ikinci & " ADI", Acilan.GridView2.GetRowCellValue(1, "GRUPADI"))
                     frm.Close() : Acilan.Close()
                 End Sub)
    End Sub

    ''' <summary>
    ''' Seeds a group of A, B and C, removes B with BarButtonItem1, adds a row with BarButtonItem2,
    ''' puts D in it and saves. Three rows must remain with no B, and the reload must read A, C, D.
    ''' So the added row goes last, and saving keeps the row order.
    ''' </summary>
    <Fact>
    Public Sub Grup_SatirSilinipEklenerekSirasiylaKaydedilir()
        Dim A = OperasyonEkle(), B = OperasyonEkle(), C = OperasyonEkle(), D = OperasyonEkle()
        Dim Kod = Benzersiz("G")
        For Each Op In {A, B, C}
            Sorgu("INSERT INTO {db}..TURTROTAGRUP (URTGRUPKOD, URTGRUPADI, URTGRUPROTAKOD) VALUES (@p0, 'Sıralı', @p1)", Kod, Op)
        Next
        Dim frm = Ac(Of FrmOperasyonGrupTan)("Operasyon Grup Tanımları")
        Calistir(Sub()
                     frm.GridView1.FocusedRowHandle = Satir(frm.GridView1, "URTGRUPKOD", Kod)
                     frm.GridControl1.PerformDoubleClick()
                     frm.GridView2.FocusedRowHandle = Satir(frm.GridView2, "URTGRUPROTAKOD", B)
                     frm.BarButtonItem1.PerformClick()
                     frm.BarButtonItem2.PerformClick()
                     ' The new row is filled through FocusedRowHandle, so BarButtonItem2 must
                     ' leave focus on the row it adds.
                     frm.GridView2.SetRowCellValue(frm.GridView2.FocusedRowHandle, "URTGRUPROTAKOD", D)
                     frm.BarButtonItem4.PerformClick()
                 End Sub)
        Assert.Equal(3, Sorgu("SELECT COUNT(*) FROM {db}..TURTROTAGRUP WHERE URTGRUPKOD = @p0", Kod))
        Assert.Equal(0, Sorgu("SELECT COUNT(*) FROM {db}..TURTROTAGRUP WHERE URTGRUPKOD = @p0 AND URTGRUPROTAKOD = @p1", Kod, B))
        Calistir(Sub()
                     frm.GridView1.FocusedRowHandle = Satir(frm.GridView1, "URTGRUPKOD", Kod)
                     frm.GridControl1.PerformDoubleClick()
                     Assert.Equal({A, C, D}, Enumerable.Range(0, 3).Select(Function(i) CStr(frm.GridView2.GetRowCellValue(i, "URTGRUPROTAKOD"))).ToArray)
                     frm.Close()
                 End Sub)
    End Sub

    ''' <summary>
    ''' After a group is loaded, BarButtonItem5 must empty the code, make it editable again and drop
    ''' the loaded rows. Satir throwing confirms the rows are gone.
    ''' </summary>
    <Fact>
    Public Sub Grup_YeniFormuBosaltir()
        Dim Op = OperasyonEkle()
        Dim Kod = Benzersiz("G")
        Sorgu("INSERT INTO {db}..TURTROTAGRUP (URTGRUPKOD, URTGRUPADI, URTGRUPROTAKOD) VALUES (@p0, 'Eski grup', @p1)", Kod, Op)
        Dim frm = Ac(Of FrmOperasyonGrupTan)("Operasyon Grup Tanımları")
        Calistir(Sub()
                     frm.GridView1.FocusedRowHandle = Satir(frm.GridView1, "URTGRUPKOD", Kod)
                     frm.GridControl1.PerformDoubleClick()
                     frm.BarButtonItem5.PerformClick()
                     Assert.Equal("", frm.txtGrupKodu.Text)
                     Assert.False(frm.txtGrupKodu.Properties.ReadOnly)
                     Assert.Throws(Of Exception)(Function() Satir(frm.GridView2, "URTGRUPROTAKOD", Op))
                     frm.Close()
                 End Sub)
    End Sub

    ''' <summary>
    ''' The first custom header button of GroupControl1 exports the group list through FrmExport,
    ''' and a non-empty file shows it was written.
    ''' </summary>
    <Fact>
    Public Sub Grup_ListesiDisaVerilir()
        Dim Dosya = IO.Path.Combine(IO.Path.GetTempPath(), Benzersiz("grup") & ".xlsx")
        Dim frm = Ac(Of FrmOperasyonGrupTan)("Operasyon Grup Tanımları")
        DiyalogdaYap(Of ObredexForms.FrmExport)(Sub(d)
                                                   d.txtDosya.Text = Dosya
                                                   d.btnKaydet.PerformClick()
                                               End Sub)
        Calistir(Sub()
                     frm.GroupControl1.PerformClick(frm.GroupControl1.CustomHeaderButtons(0))
                     frm.Close()
                 End Sub)
        Assert.True(New IO.FileInfo(Dosya).Length > 0)
    End Sub

    ''' <summary>
    ''' BarButtonItem7 closes the form, but with an unsaved group name it asks first, and the No
    ''' answer keeps the form alive. The second click then closes and disposes it.
    ''' </summary>
    <Fact>
    Public Sub Grup_KaydedilmemisDegisiklikteKapatmadanOnceSorar()
        Dim frm = Ac(Of FrmOperasyonGrupTan)("Operasyon Grup Tanımları")
        Cevapla(DialogResult.No)
        Calistir(Sub()
                     frm.txtGrupAdi.Text = "Yarım grup"
                     frm.BarButtonItem7.PerformClick()
                 End Sub)
        Assert.StartsWith("Ekrandaki Bilgi Kayıt Edilmemiş.", Mesajlar.Last)
        Assert.False(frm.IsDisposed)
        Calistir(Sub() frm.BarButtonItem7.PerformClick())
        Assert.True(frm.IsDisposed)
    End Sub

End Class
