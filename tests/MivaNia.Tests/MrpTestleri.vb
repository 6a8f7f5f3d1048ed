Imports MivaNia

''' <summary>MRP Kayıtları: ana menüden açılan liste, veritabanına yazılmış üretim emri MRP satırları üzerinden.</summary>
Public Class MrpTestleri

    ''' <summary>Verilen depoda bir üretim emri fişi ve tek MRP satırı ekler; emir numarasını döner.</summary>
    Private Shared Function EmirEkle(depo As String, stok As String) As String
        ' The insert leaves URTEMRID to the database, so the id is read back by the fresh order
        ' number. It then links the MRP row to its order.
        Dim No = Benzersiz("UE")
        Sorgu("INSERT INTO {db}..TURTEMRFIS (URTFISTIPI, URTEMRNO, URTEMRTAR, URTEMRMAMDEPO, URTEMRMIKTAR) VALUES (1, @p0, '20261201', @p1, 10)", No, depo)
        Dim Id = Sorgu("SELECT URTEMRID FROM {db}..TURTEMRFIS WHERE URTEMRNO = @p0", No)
        Sorgu("INSERT INTO {db}..TURTEMRMRP (URTEMRMRPEMRID, URTEMRMRPSTKKOD, URTEMRMRPSTKCINS, URTEMRMRPSTKBRM, URTEMRMRPRECMIKTAR) VALUES (@p0, @p1, 'Vida', 'AD', 12)", Id, stok)
        Return No
    End Function

    ''' <summary>
    ''' One order goes into a new depot and one into MERKEZ. Filtering by the new depot must list
    ''' exactly one row. Clearing the filter with Nothing must list both, which the bare Satir calls
    ''' check, because Satir throws when no row matches.
    ''' </summary>
    <Fact>
    Public Sub Mrp_SecilenDeponunKayitlariListelenirDeposuzHepsi()
        Dim Depo = Benzersiz("D")
        Sorgu("INSERT INTO {db}..DEPO (DEPKOD, DEPADI) VALUES (@p0, @p1)", Depo, Depo & " Adı")
        Dim Stok1 = Benzersiz("S"), Stok2 = Benzersiz("S")
        Dim No1 = EmirEkle(Depo, Stok1)
        EmirEkle("MERKEZ", Stok2)
        Dim frm = Ac(Of FrmMrpKayitlari)("MRP Kayıtları")
        Calistir(Sub()
                     Dim Liste = frm.UserMRPKayitlari1.GridViewMRP
                     frm.UserMRPKayitlari1.txtDepoSecim.EditValue = Depo
                     ' Setting the depot code as EditValue must show that depot's DEPADI in the
                     ' editor's Text.
                     Assert.Equal(Depo & " Adı", frm.UserMRPKayitlari1.txtDepoSecim.Text)
                     frm.btnListele.PerformClick()
                     Assert.Equal(1, Liste.DataRowCount)
                     Assert.Equal(No1, Liste.GetRowCellValue(Satir(Liste, "URTEMRMRPSTKKOD", Stok1), "URTEMRNO"))
                     frm.UserMRPKayitlari1.txtDepoSecim.EditValue = Nothing
                     frm.btnListele.PerformClick()
                     Satir(Liste, "URTEMRMRPSTKKOD", Stok1)
                     Satir(Liste, "URTEMRMRPSTKKOD", Stok2)
                     frm.Close()
                 End Sub)
    End Sub

    ''' <summary>
    ''' The FrmExport action is queued before the block whose btnDisaVer click opens the dialog. The
    ''' action writes the path and saves, and a non-empty file shows the export ran. btnKapat must
    ''' then dispose the form.
    ''' </summary>
    <Fact>
    Public Sub Mrp_ListeDisaVerilirVeKapatilir()
        Dim Dosya = IO.Path.Combine(IO.Path.GetTempPath(), Benzersiz("mrp") & ".xlsx")
        EmirEkle("MERKEZ", Benzersiz("S"))
        Dim frm = Ac(Of FrmMrpKayitlari)("MRP Kayıtları")
        DiyalogdaYap(Of ObredexForms.FrmExport)(Sub(d)
                                                   d.txtDosya.Text = Dosya
                                                   d.btnKaydet.PerformClick()
                                               End Sub)
        Calistir(Sub()
                     frm.btnListele.PerformClick()
                     frm.btnDisaVer.PerformClick()
                 End Sub)
        Assert.True(New IO.FileInfo(Dosya).Length > 0)
        Calistir(Sub() frm.btnKapat.PerformClick())
        Assert.True(frm.IsDisposed)
    End Sub

End Class
