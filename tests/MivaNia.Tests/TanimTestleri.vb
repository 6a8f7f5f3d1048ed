Imports DevExpress.XtraGrid.Views.Grid
Imports MivaNia

''' <summary>Arıza, duruş ve operatör tanımları: ana menüden açılan ekranlar, veritabanı üzerinden.</summary>
Public Class TanimTestleri

    <Fact>
    Public Sub Ariza_IstasyonlariylaKaydedilirVeCiftTiklamaylaAcilir()
        ' IstasyonEkle returns a station code that appears in the MAKKOD column of GridView2.
        Dim Istasyon = IstasyonEkle()
        Dim Aciklama = Benzersiz("Kayış koptu ")
        Dim frm = Ac(Of FrmTanimAriza)("Arıza Tanımları")
        Calistir(Sub()
                     frm.txtAciklama.Text = Aciklama
                     ' Selecting the station row in GridView2 ties it to the fault. The save
                     ' writes this link to TARIZAIST under ARISTARID.
                     frm.GridView2.SelectRow(Satir(frm.GridView2, "MAKKOD", Istasyon))
                     frm.btnKaydet.PerformClick()
                     ' Pressing Kaydet twice must still leave exactly one TARIZATAN row with this
                     ' description.
                     frm.btnKaydet.PerformClick()
                 End Sub)
        Assert.Equal(1, Sorgu("SELECT COUNT(*) FROM {db}..TARIZATAN WHERE ARTANACIKLAMA = @p0", Aciklama))
        Dim Id = Sorgu("SELECT ARTANID FROM {db}..TARIZATAN WHERE ARTANACIKLAMA = @p0", Aciklama)
        Assert.NotNull(Id)
        Assert.Equal(Istasyon, Sorgu("SELECT ARISTMAKKOD FROM {db}..TARIZAIST WHERE ARISTARID = @p0", Id))

        ' A second instance is opened while the first is still open. Double-clicking its list row
        ' must load the description, the id and the selected station.
        Dim Ikinci = Ac(Of FrmTanimAriza)("Arıza Tanımları")
        Calistir(Sub()
                     Ikinci.GridView1.FocusedRowHandle = Satir(Ikinci.GridView1, "ARTANACIKLAMA", Aciklama)
                     Ikinci.GridControl1.PerformDoubleClick()
                     Assert.Equal(Aciklama, Ikinci.txtAciklama.Text)
                     Assert.Equal(CStr(Id), Ikinci.txtId.Text)
                     Assert.True(Ikinci.GridView2.IsRowSelected(Satir(Ikinci.GridView2, "MAKKOD", Istasyon)))
                     frm.Close() : Ikinci.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Ariza_BosAciklamaReddedilir()
        ' The row count is taken before and compared after, so the rejected save must add nothing.
        Dim Once = Sorgu("SELECT COUNT(*) FROM {db}..TARIZATAN")
        Dim frm = Ac(Of FrmTanimAriza)("Arıza Tanımları")
        Calistir(Sub()
                     frm.btnYeni.PerformClick()
                     ' A description of only spaces counts as empty and is rejected.
                     frm.txtAciklama.Text = "  "
                     frm.btnKaydet.PerformClick()
                 End Sub)
        Assert.Equal("Lütfen Arıza Tanımı Giriniz ...", Mesajlar.Last)
        Assert.Equal(Once, Sorgu("SELECT COUNT(*) FROM {db}..TARIZATAN"))
        ' btnKapat closes and disposes the screen.
        Calistir(Sub() frm.btnKapat.PerformClick())
        Assert.True(frm.IsDisposed)
    End Sub

    <Fact>
    Public Sub Durus_KoduAdiTipiVeIstasyonuylaKaydedilirVeAcilir()
        Dim Istasyon = IstasyonEkle()
        Dim Kod = Benzersiz("D")
        Dim frm = Ac(Of FrmTanimDurus)("Duruş Tanımları")
        Calistir(Sub()
                     ' BarButtonItem2 is pressed before the fields are filled, and BarButtonItem1
                     ' saves the code, name, type and selected station.
                     frm.BarButtonItem2.PerformClick()
                     frm.txtkod.Text = Kod
                     frm.txtad.Text = "Malzeme bekleme"
                     frm.txtDurusTipi.SelectedItem = "Operatör"
                     frm.GridView2.SelectRow(Satir(frm.GridView2, "MAKKOD", Istasyon))
                     frm.BarButtonItem1.PerformClick()
                 End Sub)
        ' The query matches all three fields at once, so a null id means the code, name or type
        ' was not stored as entered.
        Dim Id = Sorgu("SELECT URTDURTANID FROM {db}..TURTDURTAN WHERE URTDURTANKOD = @p0 AND URTDURTANADI = 'Malzeme bekleme' AND URTDURTANTIPI = 'Operatör'", Kod)
        Assert.NotNull(Id)
        Assert.Equal(Istasyon, Sorgu("SELECT URTDURISTMAKKOD FROM {db}..TURTDURIST WHERE URTDURISTDURID = @p0", Id))

        Dim Ikinci = Ac(Of FrmTanimDurus)("Duruş Tanımları")
        Calistir(Sub()
                     Ikinci.GridView1.FocusedRowHandle = Satir(Ikinci.GridView1, "URTDURTANKOD", Kod)
                     Ikinci.GridControl1.PerformDoubleClick()
                     Assert.Equal("Malzeme bekleme", Ikinci.txtad.Text)
                     Assert.Equal("Operatör", Ikinci.txtDurusTipi.SelectedItem)
                     Assert.True(Ikinci.GridView2.IsRowSelected(Satir(Ikinci.GridView2, "MAKKOD", Istasyon)))
                     frm.Close() : Ikinci.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Durus_ListesiDisaVerilirVeDuzeniSaklanir()
        Dim Dosya = IO.Path.Combine(IO.Path.GetTempPath(), Benzersiz("durus") & ".xlsx")
        Dim frm = Ac(Of FrmTanimDurus)("Duruş Tanımları")
        DiyalogdaYap(Of ObredexForms.FrmExport)(Sub(d)
                                                   d.txtDosya.Text = Dosya
                                                   d.btnKaydet.PerformClick()
                                               End Sub)
        Calistir(Sub()
                     ' BarButtonItem5 exports through the FrmExport handler. The column width is
                     ' changed before BarButtonItem3, and a freshly opened instance must show the
                     ' same width 217, so BarButtonItem3 stores the grid layout.
                     frm.BarButtonItem5.PerformClick()
                     frm.GridView1.Columns(0).Width = 217
                     frm.BarButtonItem3.PerformClick()
                 End Sub)
        Assert.True(New IO.FileInfo(Dosya).Length > 0)
        Dim Ikinci = Ac(Of FrmTanimDurus)("Duruş Tanımları")
        Calistir(Sub()
                     Assert.Equal(217, Ikinci.GridView1.Columns(0).Width)
                     Ikinci.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Operator_KaydedilirListelenirVeAcilir()
        Dim Kod = Benzersiz("O")
        Dim frm = Ac(Of FrmOperatorKart)("Operatör Tanımları")
        Calistir(Sub()
                     frm.txtKod.Text = Kod
                     frm.txtAdiSoyadi.Text = "Ayşe Işık"
                     frm.txtSifre.Text = "1234"
                     ' The unchecked status must be saved as False in OPRDURUM.
                     frm.chkDurum.EditValue = False
                     frm.btnKaydet.PerformClick()
                     ' Satir throws when no row matches, so this checks that the list shows the
                     ' new operator right after the save.
                     Satir(frm.GridView1, "OPRKOD", Kod)
                 End Sub)
        Assert.Equal(False, Sorgu("SELECT OPRDURUM FROM {db}..TOPERATOR WHERE OPRKOD = @p0 AND OPRADISOYADI = 'Ayşe Işık'", Kod))

        Dim Ikinci = Ac(Of FrmOperatorKart)("Operatör Tanımları")
        Calistir(Sub()
                     Ikinci.GridView1.FocusedRowHandle = Satir(Ikinci.GridView1, "OPRKOD", Kod)
                     Ikinci.GridControl1.PerformDoubleClick()
                     Assert.Equal("Ayşe Işık", Ikinci.txtAdiSoyadi.Text)
                     Assert.Equal(False, Ikinci.chkDurum.EditValue)
                     ' An operator loaded from the list has a read-only code box.
                     Assert.True(Ikinci.txtKod.Properties.ReadOnly)
                     frm.Close() : Ikinci.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Operator_Silinir()
        Dim Kod = Benzersiz("O")
        Sorgu("INSERT INTO {db}..TOPERATOR (OPRKOD, OPRADISOYADI, OPRSIFRE, OPRDURUM) VALUES (@p0, 'Silinecek', '', 1)", Kod)
        Dim frm = Ac(Of FrmOperatorKart)("Operatör Tanımları")
        Calistir(Sub()
                     ' Eski loads the operator inserted directly into the table above.
                     frm.Eski(Kod)
                     frm.btnSil.PerformClick()
                     Assert.Equal("", frm.txtKod.Text)
                     ' After the delete, Satir must throw because the operator's row is gone from
                     ' the list.
                     Assert.Throws(Of Exception)(Function() Satir(frm.GridView1, "OPRKOD", Kod))
                     frm.Close()
                 End Sub)
        Assert.Equal(0, Sorgu("SELECT COUNT(*) FROM {db}..TOPERATOR WHERE OPRKOD = @p0", Kod))
    End Sub

    <Fact>
    Public Sub Operator_KaydedilmemisDegisiklikteKapatmadanOnceSorar()
        Dim frm = Ac(Of FrmOperatorKart)("Operatör Tanımları")
        ' The No answer is registered before closing with an unsaved name. The question starting
        ' "Ekrandaki Bilgi Kayıt Edilmemiş." is answered No, and the form stays open. The second
        ' btnKapat then disposes it.
        Cevapla(DialogResult.No)
        Calistir(Sub()
                     frm.txtAdiSoyadi.Text = "Yarım kayıt"
                     frm.btnKapat.PerformClick()
                 End Sub)
        Assert.StartsWith("Ekrandaki Bilgi Kayıt Edilmemiş.", Mesajlar.Last)
        Assert.False(frm.IsDisposed)
        Calistir(Sub() frm.btnKapat.PerformClick())
        Assert.True(frm.IsDisposed)
    End Sub

End Class
