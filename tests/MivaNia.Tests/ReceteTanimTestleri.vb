Imports MivaNia

''' <summary>Reçete kartı (Reçete Tanımları) ve Reçete Listesi: ana menüden açılır, veritabanı üzerinden.</summary>
Public Class ReceteTanimTestleri

    ''' <summary>Stok kartlarını ekler (ADET birimli); kodları verilen sırada döner.</summary>
    Private Function Stoklar(ParamArray onEk As String()) As String()
        Dim Kodlar = onEk.Select(Function(o) Benzersiz(o)).ToArray
        For Each Kod In Kodlar
            Sorgu("INSERT INTO {db}..STKKART (STKKOD, STKCINSI, STKBIRIM) VALUES (@p0, @p1, 'ADET')", Kod, Kod & " Adı")
        Next
        Return Kodlar
    End Function

    ''' <summary>Mamul kökü ve bir hammadde satırı olan kayıtlı bir reçete kurar.</summary>
    Private Function ReceteKur(mamul As String, ham As String, Optional aktif As Integer = 1) As String
        Dim Kod = Benzersiz("REC")
        Sorgu("INSERT INTO {db}..TURTRECKART (URTRECKOD, URTRECACIKLAMA, URTRECTIPI, URTRECCALFLAG, URTRECMAMKOD, URTRECMAMCINS, URTRECMAMBRM, URTRECMAMMIKTAR,
               URTRECREVKOD, URTRECREVTAR, URTRECILKKULKOD, URTRECILKTAR, URTRECSONKULKOD, URTRECSONTAR) VALUES (@p0, 'Masa', 1, @p3, @p1, 'Masa', 'ADET', 1, '', '19000101', '', '20261201', '', '20261201')", Kod, mamul, ham, aktif)
        Sorgu("INSERT INTO {db}..TURTRECDETAY (URTRECKOD, URTRECKEY, URTRECPARENT, URTRECSATIRTIP, URTRECSTKKOD, URTRECSTKCINS, URTRECMIKTAR) VALUES
               (@p0, 0, 0, 1, @p1, 'Masa', 1), (@p0, 0, 1, 1, @p2, 'Sunta', 2)", Kod, mamul, ham)
        Return Kod
    End Function

    <Fact>
    Public Sub YeniKart_UrunIkiMalzemeVeOperasyonluAltReceteIleKaydedilir()
        Dim S = Stoklar("MAM", "HAM", "VID", "ALT", "BOY")
        Dim Opr = Benzersiz("OPR"), Ist = IstasyonEkle(), Kod = Benzersiz("REC")
        Sorgu("INSERT INTO {db}..TURTROTA (URTROTAKOD, URTROTAACIKLAMA) VALUES (@p0, 'Kesim')", Opr)
        Sorgu("UPDATE {db}..TMAKINE SET MAKISCILIKMALIYET = 10, MAKGENELURTMALIYET = 30 WHERE MAKKOD = @p0", Ist)
        Dim frm = Ac(Of FrmRecete)("Reçete Tanımları")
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
                     Dim Alt = frm.treelistRecete.FocusedNode
                     Satir(Alt, 1, S(4), 3)
                     Assert.Equal(S(1) & " Adı", Kok.Nodes(0)("URTRECSTKCINS"))
                     frm.treelistRecete.FocusedNode = Alt
                     frm.txtoperasyon.EditValue = Opr
                     frm.txtoperasyon.PerformClick(frm.txtoperasyon.Properties.Buttons(1))
                     frm.GridViewOpr.SetRowCellValue(0, "URTRECOPRSURE", 2)
                     frm.GridViewOpr.SetRowCellValue(0, "URTRECISTASYON", Ist)
                     Assert.Equal(Ist, Alt("URTRECISTASYON"))
                     Assert.Equal(80D, CDec(Alt("URTRECOPRMALIYET")))
                     frm.GridViewReceteNotlari.SetRowCellValue(0, "URTRECNOT", "Cilalı")
                 End Sub)
        Cevapla(DialogResult.Yes)
        Calistir(Sub() frm.btnKaydet.PerformClick())
        Assert.Equal(4L, CLng(Sorgu("SELECT COUNT(*) FROM {db}..TURTRECDETAY WHERE URTRECKOD = @p0 AND URTRECKEY = 0", Kod)))
        Assert.Equal(S(4), Sorgu("SELECT URTRECSTKKOD FROM {db}..TURTRECDETAY WHERE URTRECKOD = @p0 AND URTRECKEY = 3", Kod))
        Assert.Equal(Opr, Sorgu("SELECT URTRECOPR FROM {db}..TURTRECDETAY WHERE URTRECKOD = @p0 AND URTRECSTKKOD = @p1", Kod, S(3)))
        Assert.Equal(Ist, Sorgu("SELECT URTRECSURTEZGAH FROM {db}..TURTRECSURE WHERE URTRECSURRECKOD = @p0", Kod))
        Assert.Equal("Cilalı", Sorgu("SELECT URTRECNOT FROM {db}..TURTRECNOT WHERE URTRECKOD = @p0", Kod))
        Assert.Equal(S(4), Sorgu("SELECT URTRECSTKKOD FROM {db}..TURTRECDETAY WHERE URTRECKOD = @p0 AND URTRECPARENT = 1", S(3)))
        Calistir(Sub()
                     Assert.True(frm.txtreckod.Properties.ReadOnly)
                     Assert.Equal(S(4), frm.treelistRecete.Nodes(0).Nodes(2).Nodes(0)("URTRECSTKKOD"))
                     Assert.False(frm.Bekle)
                     frm.Close()
                 End Sub)
    End Sub

End Class
