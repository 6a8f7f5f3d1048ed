Imports MivaNia

''' <summary>Reçete ekranları: ana menüden açılır, veritabanındaki reçeteler üzerinden.</summary>
Public Class ReceteTestleri

    ''' <summary>
    ''' Hammaddeyi kullanan bir yarı mamul reçetesi ve o reçeteyi alt reçete olarak kullanan bir mamul reçetesi kurar
    ''' (mamulde ayrıca başka bir hammadde satırı vardır); mamulün stok grubu iki kademelidir. Kodları sırayla döner:
    ''' hammadde, yarı mamul, mamul, diğer hammadde.
    ''' </summary>
    Private Function ReceteKur() As String()
        ' The two stock-group codes share one base. Grup & "A" is the top level with an empty
        ' parent, and Grup & "B" points to it. The KATEGORI1 and KATEGORI2 assertions later read
        ' these back as Mobilya and Masa.
        Dim Ham = Benzersiz("HAM"), Yari = Benzersiz("YAR"), Mamul = Benzersiz("MAM"), Diger = Benzersiz("DGR"), Grup = Benzersiz("G")
        Sorgu("INSERT INTO {db}..TSTKGRUP (STKGRPKOD, STKGRPADI, STKGRPUSTKOD) VALUES (@p0, 'Mobilya', ''), (@p1, 'Masa', @p0)", Grup & "A", Grup & "B")
        For Each Kod In {Ham, Yari, Mamul, Diger}
            ' Only the mamul card gets a stock group, the child group B. Every card's name is its
            ' code plus " Adı", which the stock-name assertion compares against.
            Sorgu("INSERT INTO {db}..STKKART (STKKOD, STKCINSI, STKBIRIM, STKGRUPKOD) VALUES (@p0, @p1, 'ADET', @p2)", Kod, Kod & " Adı", If(Kod = Mamul, Grup & "B", ""))
        Next
        ' URTRECTIPI is 2 for the yarı mamul recipe and 1 for the mamul recipe. The first test
        ' expects only the type-1 recipe to count as "mamul reçetesi" and to survive the
        ' chkSadeceMamul filter.
        Sorgu("INSERT INTO {db}..TURTRECKART (URTRECKOD, URTRECACIKLAMA, URTRECTIPI, URTRECCALFLAG, URTRECMAMKOD, URTRECMAMCINS) VALUES
               (@p0, 'Tabla', 2, 1, @p0, @p2), (@p1, 'Masa', 1, 1, @p1, @p3)", Yari, Mamul, Yari & " Adı", Mamul & " Adı")
        ' In each recipe, the row with URTRECPARENT 0 repeats the product itself, and the higher
        ' parents are component rows. The mamul's row with URTRECSATIRTIP 2 refers to the yarı
        ' mamul recipe. The raw material therefore sits directly in the yarı mamul recipe and
        ' reaches the mamul only through that sub-recipe.
        Sorgu("INSERT INTO {db}..TURTRECDETAY (URTRECKOD, URTRECKEY, URTRECPARENT, URTRECSATIRTIP, URTRECSTKKOD, URTRECSTKCINS, URTRECMIKTAR) VALUES
               (@p1, 0, 0, 1, @p1, 'Tabla', 1), (@p1, 0, 1, 1, @p0, 'Sunta', 2),
               (@p2, 0, 0, 1, @p2, 'Masa', 1), (@p2, 0, 1, 2, @p1, 'Tabla', 1), (@p2, 0, 2, 1, @p3, 'Vida', 8)", Ham, Yari, Mamul, Diger)
        Return {Ham, Yari, Mamul, Diger}
    End Function

    <Fact>
    Public Sub StokKullanimi_DogrudanVeAltReceteUzerindenBulunur()
        Dim K = ReceteKur()
        ' The picker handler is registered before the button of txtStokKod opens FrmListStk. It
        ' focuses the raw-material row by STKKOD and presses Sec, which fills both the code and
        ' the name boxes.
        Dim frm = Ac(Of FrmStokReceteKullanim)("Stok Reçete Kullanımı")
        DiyalogdaYap(Of ObredexStokForms.FrmListStk)(Sub(d)
                                                        d.GridView1.FocusedRowHandle = Satir(d.GridView1, "STKKOD", K(0))
                                                        d.btnSec.PerformClick()
                                                    End Sub)
        Calistir(Sub()
                     frm.txtStokKod.PerformClick(frm.txtStokKod.Properties.Buttons(0))
                     Assert.Equal(K(0), frm.txtStokKod.Text)
                     Assert.Equal(K(0) & " Adı", frm.txtStokAdi.Text)
                     frm.btnAra.PerformClick()
                 End Sub)
        ' Waits until btnAra is enabled again before the assertions read the summary and the grid.
        Bekle(Function() frm.btnAra.Enabled)
        Calistir(Sub()
                     ' Two recipes use the raw material: the yarı mamul recipe directly, and the
                     ' mamul recipe through its sub-recipe. Only the mamul recipe has type 1,
                     ' hence "1 mamul reçetesi".
                     Assert.Equal("2 reçete  |  1 doğrudan  |  1 mamul reçetesi", frm.lblOzet.Text)
                     Dim v = frm.GridViewReceteler
                     Dim m = Satir(v, "URTRECKOD", K(2)), y = Satir(v, "URTRECKOD", K(1))
                     Assert.Equal("Alt reçete üzerinden", v.GetRowCellValue(m, "KullanimTipi"))
                     Assert.Equal("Mamul", v.GetRowCellValue(m, "ReceteTipi"))
                     Assert.Equal("Mobilya", v.GetRowCellValue(m, "KATEGORI1"))
                     Assert.Equal("Masa", v.GetRowCellValue(m, "KATEGORI2"))
                     Assert.Equal("Doğrudan", v.GetRowCellValue(y, "KullanimTipi"))
                     ' Checking the box filters the same grid view in place, leaving only the
                     ' mamul recipe at row handle 0.
                     frm.chkSadeceMamul.Checked = True
                     Assert.Equal(1, v.DataRowCount)
                     Assert.Equal(K(2), v.GetRowCellValue(0, "URTRECKOD"))
                     frm.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub StokKullanimi_ReceteKirilimiEslesenSatirlaGosterilir()
        Dim K = ReceteKur()
        Dim frm = Ac(Of FrmStokReceteKullanim)("Stok Reçete Kullanımı")
        Calistir(Sub()
                     ' Typing the code and pressing Enter starts the search without the picker
                     ' dialog or btnAra.
                     frm.txtStokKod.Text = K(0)
                     frm.txtStokKod.PerformKeyDown(Keys.Enter)
                 End Sub)
        ' The group caption ends in "kullanım" once the breakdown tree for the focused recipe has
        ' loaded. Focus first lands on the mamul recipe, as the caption assertion below shows.
        Bekle(Function() frm.grpKullanim.Text.EndsWith("kullanım"))
        Calistir(Sub()
                     Assert.Equal(K(2) & " - Masa - 1 kullanım", frm.grpKullanim.Text)
                     ' The tree traces the path to the raw material: mamul root, yarı mamul child,
                     ' raw-material leaf. The leaf is flagged Eslesen, and its UstKod holds its
                     ' parent's code.
                     Dim Kok = frm.TreeListKullanim.Nodes.Single
                     Assert.Equal(K(2), Kok("URTRECSTKKOD"))
                     Dim Alt = Kok.Nodes.Single
                     Assert.Equal(K(1), Alt("URTRECSTKKOD"))
                     Dim Ham = Alt.Nodes.Single
                     Assert.Equal(K(0), Ham.GetValue("URTRECSTKKOD"))
                     Assert.Equal(True, Ham("Eslesen"))
                     Assert.Equal(K(1), Ham("UstKod"))
                     ' Nodes load expanded. btnTumunuKapat collapses every level and btnTumunuAc
                     ' expands every level again.
                     Assert.True(Kok.Expanded)
                     frm.btnTumunuKapat.PerformClick()
                     Assert.False(Kok.Expanded Or Alt.Expanded)
                     frm.btnTumunuAc.PerformClick()
                     Assert.True(Kok.Expanded And Alt.Expanded)
                     ' Focusing the yarı mamul row reloads the tree. The wait below checks both
                     ' the new code prefix and the finished caption, so it does not pass on the
                     ' old caption.
                     frm.GridViewReceteler.FocusedRowHandle = Satir(frm.GridViewReceteler, "URTRECKOD", K(1))
                 End Sub)
        Bekle(Function() frm.grpKullanim.Text.StartsWith(K(1)) AndAlso frm.grpKullanim.Text.EndsWith("kullanım"))
        Calistir(Sub()
                     Dim Kok = frm.TreeListKullanim.Nodes.Single
                     Assert.Equal(K(1), Kok("URTRECSTKKOD"))
                     ' With the yarı mamul recipe focused, it becomes the single root, and the raw
                     ' material is its only child.
                     Assert.Equal(K(0), Kok.Nodes.Single.GetValue("URTRECSTKKOD"))
                     frm.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub StokKullanimi_KirilimVeListeDisaVerilirEkranKapanir()
        Dim K = ReceteKur()
        Dim Agac = IO.Path.Combine(IO.Path.GetTempPath(), Benzersiz("kirilim") & ".xlsx")
        Dim Liste = IO.Path.Combine(IO.Path.GetTempPath(), Benzersiz("receteler") & ".xlsx")
        Dim frm = Ac(Of FrmStokReceteKullanim)("Stok Reçete Kullanımı")
        Calistir(Sub()
                     frm.txtStokKod.Text = K(0)
                     frm.btnAra.PerformClick()
                 End Sub)
        Bekle(Function() frm.btnDisaVer.Enabled)
        ' Handlers are registered in export order: the first FrmExport receives the tree path and
        ' the second the list path, and the two workbook checks rely on this. Yol copies the loop
        ' value so that each lambda keeps its own path.
        For Each Dosya In {Agac, Liste}
            Dim Yol = Dosya
            DiyalogdaYap(Of ObredexForms.FrmExport)(Sub(d)
                                                       d.txtDosya.Text = Yol
                                                       d.btnKaydet.PerformClick()
                                                   End Sub)
        Next
        Calistir(Sub()
                     ' btnDisaVer exports the breakdown tree, and the first custom header button
                     ' of grpReceteler exports the recipe list. Each opens one FrmExport dialog.
                     frm.btnDisaVer.PerformClick()
                     frm.grpReceteler.PerformClick(frm.grpReceteler.CustomHeaderButtons(0))
                 End Sub)
        Using Kitap As New ClosedXML.Excel.XLWorkbook(Agac)
            ' The tree export must hold the raw-material code at row 4, column 3. The list export
            ' must hold the mamul code in its first row under the header.
            Assert.Equal(K(0), Kitap.Worksheet(1).Cell(4, 3).GetString())
        End Using
        Using Kitap As New ClosedXML.Excel.XLWorkbook(Liste)
            Assert.Equal(K(2), Kitap.Worksheet(1).Cell(2, 1).GetString())
        End Using
        Calistir(Sub() frm.Close())
        ' Closing the screen must also dispose it.
        Assert.True(frm.IsDisposed)
    End Sub

End Class
