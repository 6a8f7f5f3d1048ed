Imports DevExpress.XtraGrid.Views.Grid
Imports MivaNia

''' <summary>İstasyon tanımlama ve istasyon listesi: ana menüden açılan ekran ve seçici, veritabanı üzerinden.</summary>
Public Class IstasyonTestleri

    ''' <summary>
    ''' Inserts an active operator (OPRDURUM 1) with an empty password and the fixed name 'Veli
    ''' Çelik', then returns its fresh code. The station tests look that exact name up in the
    ''' operator grid, so it must match their asserts.
    ''' </summary>
    Private Shared Function OperatorEkle() As String
        Dim Kod = Benzersiz("O")
        Sorgu("INSERT INTO {db}..TOPERATOR (OPRKOD, OPRADISOYADI, OPRSIFRE, OPRDURUM) VALUES (@p0, 'Veli Çelik', '', 1)", Kod)
        Return Kod
    End Function

    ''' <summary>
    ''' Fills every part of a new station through the form (header, operator, PC names, shift and
    ''' break) and saves once. It then checks each table under the station code: TMAKINE,
    ''' TMAKINEOPR, TMAKINEPC, TMAKINEMESAI and TMAKINEMOLA.
    ''' </summary>
    <Fact>
    Public Sub Istasyon_OperatoruPcleriMesaisiVeMolasiylaKaydedilir()
        Dim Opr = OperatorEkle()
        Dim Kod = Benzersiz("IST")
        Dim frm = Ac(Of FrmTanIstasyon)("İstasyon Tanımlama")
        Calistir(Sub()
                     frm.txtmakinekodu.Text = Kod
                     frm.txtmakineadi.Text = "Torna 1"
                     frm.txtmaktip.EditValue = 1
                     frm.txtdurumu.SelectedItem = "Pasif"
                     ' Picking "Pasif" must recolour the status box to Tomato at once, before any
                     ' save.
                     Assert.Equal(Drawing.Color.Tomato, frm.txtdurumu.BackColor)
                     ' The same operator is assigned twice and then added with one click, and the
                     ' grid must end with exactly one row. That row's name must be the one
                     ' OperatorEkle stored.
                     frm.txtOperator.EditValue = Opr
                     frm.txtOperator.EditValue = Opr
                     frm.SimpleButton1.PerformClick()
                     Assert.Equal(1, frm.GridView2.DataRowCount)
                     Assert.Equal("Veli Çelik", frm.GridView2.GetRowCellValue(0, "OPRADISOYADI"))
                     ' PC names are added in two ways, by the button and by Enter in the text box.
                     ' Both must reach the list, which gives 2 items.
                     frm.txtPcName.Text = "TERMINAL1"
                     frm.SimpleButton2.PerformClick()
                     frm.txtPcName.Text = "TERMINAL2"
                     frm.txtPcName.PerformKeyDown(Keys.Enter)
                     Assert.Equal(2, frm.ListBoxControl1.Items.Count)
                     frm.txtMesaiBasSaat.Text = "08:00"
                     frm.txtMesaiBitSaat.Text = "17:30"
                     ' The three cells below are written to the focused row, so btnSatirEkle must
                     ' leave the new break row focused for them to be stored.
                     frm.btnSatirEkle.PerformClick()
                     frm.GridViewMola.SetFocusedRowCellValue("MAKMOLAACIKLAMA", "Öğle")
                     frm.GridViewMola.SetFocusedRowCellValue("MAKMOLABASSAAT", "12:00")
                     frm.GridViewMola.SetFocusedRowCellValue("MAKMOLABITSAAT", "12:30")
                     frm.btnKaydet.PerformClick()
                     frm.Close()
                 End Sub)
        ' Mesajlar collects the messages the forms showed; Last is the one raised by the save
        ' click.
        Assert.Equal("Kayıt İşlemi Başarıyla Tamamlandı ...", Mesajlar.Last)
        ' The status is stored as the text 'Pasif', and the type as the number chosen in
        ' txtmaktip.
        Assert.Equal(1, Sorgu("SELECT COUNT(*) FROM {db}..TMAKINE WHERE MAKKOD = @p0 AND MAKADI = 'Torna 1' AND MAKDURUM = 'Pasif' AND MAKTIPI = 1", Kod))
        Assert.Equal(Opr, Sorgu("SELECT MAKOPROPRKOD FROM {db}..TMAKINEOPR WHERE MAKOPRMAKKOD = @p0", Kod))
        ' The IN count of 2 shows that both names were stored, whichever way each was added.
        Assert.Equal(2, Sorgu("SELECT COUNT(*) FROM {db}..TMAKINEPC WHERE MAKPCMAKKOD = @p0 AND MAKPCNAME IN ('TERMINAL1', 'TERMINAL2')", Kod))
        Assert.Equal(1, Sorgu("SELECT COUNT(*) FROM {db}..TMAKINEMESAI WHERE MAKMESMAKKOD = @p0 AND MAKMESBASSAAT = '08:00' AND MAKMESBITSAAT = '17:30'", Kod))
        Assert.Equal("Öğle", Sorgu("SELECT MAKMOLAACIKLAMA FROM {db}..TMAKINEMOLA WHERE MAKMOLAMAKKOD = @p0 AND MAKMOLABASSAAT = '12:00' AND MAKMOLABITSAAT = '12:30'", Kod))
    End Sub

    ''' <summary>
    ''' Seeds a station straight into every child table, loads it through the list picker, renames
    ''' it, re-saves it, and then clears the form with btnYeni. MAKPERIYOD is set only in the
    ''' database, so the final asserts require the re-save to keep 1.5. They also require the
    ''' operator, PC, shift and break rows to come back exactly as loaded.
    ''' </summary>
    <Fact>
    Public Sub Istasyon_ListedenAcilirYenidenKaydedilirVeYeniAcilir()
        Dim Kod = IstasyonEkle()
        Dim Opr = OperatorEkle()
        Sorgu("INSERT INTO {db}..TMAKINEOPR (MAKOPRMAKKOD, MAKOPROPRKOD) VALUES (@p0, @p1)", Kod, Opr)
        Sorgu("INSERT INTO {db}..TMAKINEPC (MAKPCMAKKOD, MAKPCNAME) VALUES (@p0, 'TERMINAL9')", Kod)
        Sorgu("INSERT INTO {db}..TMAKINEMESAI (MAKMESMAKKOD, MAKMESBASSAAT, MAKMESBITSAAT) VALUES (@p0, '07:00', '15:00')", Kod)
        Sorgu("INSERT INTO {db}..TMAKINEMOLA (MAKMOLAMAKKOD, MAKMOLAACIKLAMA, MAKMOLABASSAAT, MAKMOLABITSAAT) VALUES (@p0, 'Çay', '10:00', '10:15')", Kod)
        Sorgu("UPDATE {db}..TMAKINE SET MAKPERIYOD = 1.5 WHERE MAKKOD = @p0", Kod)
        Dim frm = Ac(Of FrmTanIstasyon)("İstasyon Tanımlama")
        ' The picker's action is queued before the block that clicks btnListe, because that block
        ' opens the dialog modally. The action focuses the seeded row and double-clicks to send it
        ' back to the form.
        DiyalogdaYap(Of FrmIstasyonList)(Sub(d)
                                             d.GridViewIstasyonList.FocusedRowHandle = Satir(d.GridViewIstasyonList, "MAKKOD", Kod)
                                             d.GridControl1.PerformDoubleClick()
                                         End Sub)
        Calistir(Sub()
                     frm.btnListe.PerformClick()
                     ' IstasyonEkle names a station Kod & " Adı" with type 1. Once a station is
                     ' loaded, the code box is read-only, so an existing record's key cannot be
                     ' edited.
                     Assert.Equal(Kod & " Adı", frm.txtmakineadi.Text)
                     Assert.True(frm.txtmakinekodu.Properties.ReadOnly)
                     Assert.Equal(1, frm.txtmaktip.EditValue)
                     Assert.Equal("Veli Çelik", frm.GridView2.GetRowCellValue(0, "OPRADISOYADI"))
                     Assert.Equal("TERMINAL9", frm.ListBoxControl1.Items(0))
                     Assert.Equal("07:00", frm.txtMesaiBasSaat.Text)
                     Assert.Equal("Çay", frm.GridViewMola.GetRowCellValue(0, "MAKMOLAACIKLAMA"))
                     frm.txtmakineadi.Text = "Pres"
                     frm.btnKaydet.PerformClick()
                     ' btnYeni must undo the loaded state: the code is empty and editable again,
                     ' and there are no operator rows.
                     frm.btnYeni.PerformClick()
                     Assert.Equal("", frm.txtmakinekodu.Text)
                     Assert.False(frm.txtmakinekodu.Properties.ReadOnly)
                     Assert.Equal(0, frm.GridView2.DataRowCount)
                     frm.Close()
                 End Sub)
        Assert.Equal("Pres", Sorgu("SELECT MAKADI FROM {db}..TMAKINE WHERE MAKKOD = @p0", Kod))
        Assert.Equal(1.5D, CDec(Sorgu("SELECT MAKPERIYOD FROM {db}..TMAKINE WHERE MAKKOD = @p0", Kod)))
        Assert.Equal(Opr, Sorgu("SELECT MAKOPROPRKOD FROM {db}..TMAKINEOPR WHERE MAKOPRMAKKOD = @p0", Kod))
        Assert.Equal("TERMINAL9", Sorgu("SELECT MAKPCNAME FROM {db}..TMAKINEPC WHERE MAKPCMAKKOD = @p0", Kod))
        Assert.Equal("07:00", Sorgu("SELECT MAKMESBASSAAT FROM {db}..TMAKINEMESAI WHERE MAKMESMAKKOD = @p0", Kod))
        Assert.Equal("Çay", Sorgu("SELECT MAKMOLAACIKLAMA FROM {db}..TMAKINEMOLA WHERE MAKMOLAMAKKOD = @p0", Kod))
    End Sub

    ''' <summary>
    ''' Saving a fresh form under an existing code must show the duplicate message. It must also
    ''' leave the stored name at Kod &amp; " Adı" instead of "Başka", so the existing row is not
    ''' overwritten.
    ''' </summary>
    <Fact>
    Public Sub Istasyon_AyniKodlaYeniKayitReddedilir()
        Dim Kod = IstasyonEkle()
        Dim frm = Ac(Of FrmTanIstasyon)("İstasyon Tanımlama")
        Calistir(Sub()
                     frm.txtmakinekodu.Text = Kod
                     frm.txtmakineadi.Text = "Başka"
                     frm.btnKaydet.PerformClick()
                     frm.Close()
                 End Sub)
        Assert.Equal("İstasyon Kodu Daha Önce Tanımlanmış ...", Mesajlar.Last)
        Assert.Equal(Kod & " Adı", Sorgu("SELECT MAKADI FROM {db}..TMAKINE WHERE MAKKOD = @p0", Kod))
    End Sub

    ''' <summary>
    ''' A SIPHAR row whose SIPHARACIKLAMA1 equals the station code blocks deletion, and the refusal
    ''' shows the same text as the duplicate-code check. After that row is removed, a second delete
    ''' on the same form succeeds and clears the form. btnKapat then disposes the form.
    ''' </summary>
    <Fact>
    Public Sub Istasyon_SiparisteGecenSilinmezGecmeyenSilinir()
        Dim Kod = IstasyonEkle()
        Sorgu("INSERT INTO {db}..SIPHAR (SIPHARACIKLAMA1) VALUES (@p0)", Kod)
        Dim frm = Ac(Of FrmTanIstasyon)("İstasyon Tanımlama")
        Calistir(Sub()
                     ' eski loads the station straight into the form, without going through the
                     ' list picker.
                     frm.eski(Kod)
                     frm.btnSil.PerformClick()
                 End Sub)
        Assert.Equal("İstasyon Kodu Daha Önce Tanımlanmış ...", Mesajlar.Last)
        Assert.Equal(1, Sorgu("SELECT COUNT(*) FROM {db}..TMAKINE WHERE MAKKOD = @p0", Kod))

        Sorgu("DELETE FROM {db}..SIPHAR WHERE SIPHARACIKLAMA1 = @p0", Kod)
        ' The same form is reused: the refused delete left Kod loaded, so the second click targets
        ' it again.
        Calistir(Sub()
                     frm.btnSil.PerformClick()
                     Assert.Equal("", frm.txtmakinekodu.Text)
                     frm.btnKapat.PerformClick()
                 End Sub)
        Assert.Equal("Kayıt Başarıyla Silindi ...", Mesajlar.Last)
        Assert.Equal(0, Sorgu("SELECT COUNT(*) FROM {db}..TMAKINE WHERE MAKKOD = @p0", Kod))
        Assert.True(frm.IsDisposed)
    End Sub

    ''' <summary>
    ''' Opens the station list four ways: plain, with True to fill Result, with "1" and an editor
    ''' that receives the choice, and with no arguments. Only the third run's rows go into Kodlar.
    ''' That list must hold the active type-1 station but neither the type-2 station nor the passive
    ''' one.
    ''' </summary>
    <Fact>
    Public Sub IstasyonListesi_SecilenKodSonucaVeDuzenleyiciyeYazilir()
        Dim Kod = IstasyonEkle()
        Dim IkinciTip = Benzersiz("IST")
        Sorgu("INSERT INTO {db}..TMAKINE (MAKKOD, MAKADI, MAKDURUM, MAKTIPI) VALUES (@p0, 'İkinci tip', 'Aktif', 2)", IkinciTip)
        Dim Pasif = Benzersiz("IST")
        Sorgu("INSERT INTO {db}..TMAKINE (MAKKOD, MAKADI, MAKDURUM, MAKTIPI) VALUES (@p0, 'Pasif', 'Pasif', 1)", Pasif)
        Dim Kodlar As New List(Of String)
        Dim Secim As DialogResult, Sonuc = ""
        Dim Kutu As New DevExpress.XtraEditors.ButtonEdit
        Calistir(Sub()
                     ' This action serves the FrmIstasyonList(True) dialog opened just below. Its
                     ' double-click must close that dialog with OK and fill Result, whose first
                     ' entry carries the chosen MakKod.
                     DiyalogdaYap(Of FrmIstasyonList)(Sub(d)
                                                          d.GridViewIstasyonList.FocusedRowHandle = Satir(d.GridViewIstasyonList, "MAKKOD", Kod)
                                                          d.GridControl1.PerformDoubleClick()
                                                      End Sub)
                     Dim Sonuclu As New FrmIstasyonList(True)
                     Secim = Sonuclu.ShowDialog()
                     Sonuc = Sonuclu.Result(0).MakKod

                     ' Queued for the ("1", Kutu) dialog. Here Enter picks the row instead of a
                     ' double-click, and the pick must land in Kutu.Text.
                     DiyalogdaYap(Of FrmIstasyonList)(Sub(d)
                                                          For i = 0 To d.GridViewIstasyonList.DataRowCount - 1
                                                              Kodlar.Add(d.GridViewIstasyonList.GetRowCellValue(i, "MAKKOD").ToString)
                                                          Next
                                                          d.GridViewIstasyonList.FocusedRowHandle = Satir(d.GridViewIstasyonList, "MAKKOD", Kod)
                                                          d.GridControl1.PerformKeyDown(Keys.Enter)
                                                      End Sub)
                     Call New FrmIstasyonList("1", Kutu).ShowDialog()

                     ' Escape closes the argument-less list without a choice; the test only
                     ' requires ShowDialog to return.
                     DiyalogdaYap(Of FrmIstasyonList)(Sub(d) d.GridControl1.PerformKeyDown(Keys.Escape))
                     Call New FrmIstasyonList().ShowDialog()
                 End Sub)
        Assert.Equal(DialogResult.OK, Secim)
        Assert.Equal(Kod, Sonuc)
        Assert.Equal(Kod, Kutu.Text)
        Assert.Contains(Kod, Kodlar)
        Assert.DoesNotContain(IkinciTip, Kodlar)
        Assert.DoesNotContain(Pasif, Kodlar)
    End Sub

End Class
