Imports System.Data.SqlClient
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraTreeList.ViewInfo
Imports ObredexCommon
Imports ObredexCommon.Obredex.Enums
Imports ObredexCommon.Obredex.Data.TTech.Manage

Partial Public Class FrmUretimEmri
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Reçeteyi (TRECETEIZLE) emir miktarıyla patlatır; her bileşenin ihtiyacını tüketim depolarından listedeki sırayla
    ''' karşılar, kalanı üst satırın kalan miktarıyla alt reçeteye indirir. Ağacı, MRP'yi, depo ve satınalma taleplerini
    ''' ve iş emri operasyonlarını doldurur.
    ''' </summary>
    Private Sub btnHesapla_Click(sender As Object, e As EventArgs) Handles btnHesapla.Click
        ' The same checks run again on save, because the tree can also be edited by hand after
        ' calculation; an empty depot list stops the run here because every stock allocation and
        ' purchase request below needs at least one depot.
        Try
            Dim Miktar As Decimal = If(IsNumeric(txtMiktar.EditValue), CDec(txtMiktar.EditValue), 0D)
            If txtRecKod.Text.Trim = "" Then
                Msg.Mesaj("Lütfen Reçete Seçiniz ...", True)
                txtRecKod.Focus()
                Exit Sub
            End If
            If Miktar <= 0 Then
                Msg.Mesaj("Lütfen Miktar Giriniz ...", True)
                txtMiktar.Focus()
                Exit Sub
            End If
            If dtDepoList.Rows.Count = 0 Then
                Msg.Mesaj("Lütfen Tüketim Deposu Seçiniz ...", True)
                Exit Sub
            End If

            ' The shared connection is reopened from a known closed state, and the command built
            ' here is reused for every balance lookup inside the loop.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim komut As New SqlCommand With {.Connection = Baglan}
            ' Rows come back ordered by SIRA; the parent lookup below only works when a parent row
            ' arrives before its children.
            komut.CommandText = "SELECT * FROM " & Islemler.SirketName & "..TRECETEIZLE(@STKKOD) TBL ORDER BY SIRA"
            komut.Parameters.AddWithValue("@STKKOD", txtRecKod.Text.Trim)
            Dim dt As New DataTable
            Call New SqlDataAdapter(komut).Fill(dt)
            komut.Parameters.Clear()
            ' With no components there is nothing to expand, so the method returns before any grid
            ' is rebound and the previous results stay on screen.
            If dt.Rows.Count = 0 Then
                Baglan.Close()
                Msg.Mesaj("Reçeteye Ait Bileşen Bulunamadı ...", True)
                Exit Sub
            End If

            ' The four tables built here become the data sources of the tree, the MRP grid, the
            ' depot request grid and the operation grid; their column names are the names the save
            ' routine reads back.
            Dim Agac As New DataTable
            For Each Alan In {"ID", "PARENTID"}
                Agac.Columns.Add(Alan, GetType(Integer))
            Next
            For Each Alan In {"URTEMRHAROGENO", "URTRECKOD", "URTRECSTKKOD", "URTRECSTKCINS", "URTRECSTKBRM", "URTRECOPR", "URTRECACIKLAMA", "URTRECKALITE", "URTRECSTKGRUP", "URTEMRHARUSTKOD", "URTRECISTASYON", "URTRECOPRSURE", "URTRECSETUPSURE"}
                Agac.Columns.Add(Alan, GetType(String))
            Next
            Agac.Columns.Add("URTRECSATIRTIP", GetType(Integer))
            For Each Alan In {"URTRECRECMIKTAR", "URTRECHESMIKTAR", "URTRECMIKTAR", "URTRECMIKTAR2", "URTRECMIKTAR3", "URTRECEN", "URTRECBOY", "URTRECKALINLIK", "URTRECDEPMIKTAR"}
                Agac.Columns.Add(Alan, GetType(Decimal))
            Next
            Dim Iht As New DataTable
            For Each Alan In {"STKHARSTKKOD", "STKHARSTKCINS", "STKHARSTKBRM", "STKHARANADEPO", "STKHARKARDEPO", "STKHARACIKLAMA", "STKHARACIKLAMA1"}
                Iht.Columns.Add(Alan, GetType(String))
            Next
            Iht.Columns.Add("STKHARMIKTAR", GetType(Decimal))
            Iht.Columns.Add("STKHARGCFLAG", GetType(Integer))
            Dim Mrp As New DataTable
            For Each Alan In {"URTEMRMRPSTKKOD", "URTEMRMRPSTKCINS", "URTEMRMRPSTKBRM"}
                Mrp.Columns.Add(Alan, GetType(String))
            Next
            For Each Alan In {"RECMIKTAR", "DEPBAKIYE", "SANALBAKIYE", "STKSINYAL", "DEPOTALEPMIKTAR", "ISEMRIMIKTAR", "SATINALMASIPMIKTAR", "SATISSIPMIKTAR", "ONAYLITALMIKTAR"}
                Mrp.Columns.Add("URTEMRMRP" & Alan, GetType(Decimal))
            Next
            Dim Opr As New DataTable
            For Each Alan In {"CHECKED", "URTISHAROPRID", "URTISHARSIRANO"}
                Opr.Columns.Add(Alan, GetType(Integer))
            Next
            For Each Alan In {"URTISHARRECKOD", "URTISHARUSTRECKOD", "URTISHARTAKIPNO", "URTISHARISEMRNO", "URTISHARSTKKOD", "URTISHARSTKCINS", "URTISHARSTKBRM", "URTISHAROPERASYON", "URTISHARSONRAKIOPR", "URTISHARDEPOKOD", "URTISHARSURE", "URTISHAREKSURE", "URTISHARISTASYON", "URTISHARACIKLAMA"}
                Opr.Columns.Add(Alan, GetType(String))
            Next
            Opr.Columns.Add("URTISHARMIKTAR", GetType(Decimal))
            Opr.Columns.Add("URTISHARBASTAR", GetType(Date))
            Opr.Columns.Add("URTISHARBITTAR", GetType(Date))

            ' The bulk request control is reset, and its table receives the purchase requests;
            ' CHECKED is added only if that table does not already have it.
            UserTopluTalep1.Yeni()
            Dim Talep As DataTable = UserTopluTalep1.Talep()
            If Not Talep.Columns.Contains("CHECKED") Then Talep.Columns.Add("CHECKED", GetType(Integer)).DefaultValue = 0

            ' Depot codes keep the grid's order, which sets which depot is drawn from first.
            Dim Depolar = dtDepoList.Rows.Cast(Of DataRow).Select(Function(d) d("DEPKOD").ToString.Trim).ToList
            Dim idx As New ManageUretim(komut, Islemler.MasterName, Islemler.KulKod, Islemler.SirketName)
            ' Remaining balance per "stock|depot" key, compared case-insensitively, so a balance
            ' taken by one recipe row is not offered again to a later row of the same stock.
            Dim Kalan As New Dictionary(Of String, Decimal)(StringComparer.OrdinalIgnoreCase)
            ' Maps the recipe row ID to the tree row created for it, so children can find their
            ' parent's tree ID and remaining quantity.
            Dim Satirlar As New Dictionary(Of String, DataRow)
            Dim Isler As New List(Of MdlIsEmri)
            Dim BasTar As Date = If(IsDate(txtAnaUretimTarihi.EditValue), CDate(txtAnaUretimTarihi.EditValue), Now)
            alternatifStoklar.Clear()

            ' Each recipe row becomes one tree row, may take stock from the depots, adds to the
            ' MRP totals, may add a purchase request and, if it is produced, adds operations.
            For Each r As DataRow In dt.Rows
                Dim Stk As String = r("URTRECSTKKOD").ToString.Trim
                Dim Ust As DataRow = Nothing
                ' If PARENTID is null or its row has not been seen yet, Ust stays Nothing and the
                ' row is handled as a root.
                If Not IsDBNull(r("PARENTID")) Then Satirlar.TryGetValue(r("PARENTID").ToString, Ust)
                Dim n = Agac.NewRow
                ' Tree IDs are 1-based and follow insertion order; roots get PARENTID 0, which the
                ' tree shows as top level.
                n("ID") = Agac.Rows.Count + 1
                n("PARENTID") = If(Ust Is Nothing, 0, Ust("ID"))
                n("URTEMRHAROGENO") = r("ID").ToString
                For Each Alan In {"URTRECKOD", "URTRECSTKKOD", "URTRECSTKCINS", "URTRECSTKBRM", "URTRECOPR", "URTRECACIKLAMA", "URTRECKALITE", "URTRECSTKGRUP", "URTRECISTASYON", "URTRECOPRSURE", "URTRECSETUPSURE", "URTRECSATIRTIP", "URTRECMIKTAR2", "URTRECMIKTAR3", "URTRECEN", "URTRECBOY", "URTRECKALINLIK"}
                    ' Null numeric fields become 0 so the arithmetic below cannot fail; null text
                    ' fields are copied as DBNull.
                    n(Alan) = If(IsDBNull(r(Alan)) AndAlso Agac.Columns(Alan).DataType Is GetType(Decimal), 0D, r(Alan))
                Next
                n("URTEMRHARUSTKOD") = r("USTRECKOD").ToString.Trim
                Dim Birim As Decimal = If(IsDBNull(r("URTRECMIKTAR")), 0D, CDec(r("URTRECMIKTAR")))
                n("URTRECRECMIKTAR") = Birim
                ' Kökteki mamul satırı emir miktarı kadar üretilir; alt satırlar üst satırın kalan miktarıyla çarpılır.
                Dim Uretilen As Boolean = Ust Is Nothing AndAlso (Stk = txtStkKod.Text.Trim Or Stk = txtRecKod.Text.Trim)
                ' Example: order quantity 10, a root component with unit quantity 3 needs 30; a
                ' child with unit quantity 2 under a parent whose uncovered quantity is 8 needs
                ' 16. The parent's URTRECMIKTAR already holds only its uncovered part.
                Dim Gerek As Decimal = If(Ust Is Nothing, Miktar * If(Uretilen OrElse Birim = 0, 1D, Birim), CDec(Ust("URTRECMIKTAR")) * Birim)
                Dim Karsila As Decimal = 0D
                ' Produced rows are never covered from stock, and stock coverage runs only when
                ' the cover option is ticked.
                If Not Uretilen AndAlso chkKarsila.Checked Then
                    For Each Dep In Depolar
                        ' Depots are drawn in list order until the need is met. Example: need 10,
                        ' depot A holds 4 and B holds 10, so 4 come from A and 6 from B, and B
                        ' keeps 4 for later rows of this stock.
                        If Gerek - Karsila <= 0 Then Exit For
                        Dim Anahtar = Stk & "|" & Dep
                        ' The net balance is fetched once per key, and a negative balance is
                        ' treated as 0 so it never adds to the need.
                        If Not Kalan.ContainsKey(Anahtar) Then Kalan(Anahtar) = Math.Max(0D, idx.NetBakiyeGetir(komut, Stk, "'" & Dep & "'"))
                        Dim Al = Math.Min(Kalan(Anahtar), Gerek - Karsila)
                        If Al > 0 Then
                            Kalan(Anahtar) -= Al
                            Karsila += Al
                            ' Each draw from a depot becomes one request row from that depot to
                            ' the product depot, with the parent code as its description.
                            Iht.Rows.Add(Stk, n("URTRECSTKCINS"), n("URTRECSTKBRM"), Dep, txtMamDepo.Text.Trim, n("URTEMRHARUSTKOD"), "", Al, 0)
                        End If
                    Next
                End If
                n("URTRECHESMIKTAR") = Gerek
                n("URTRECDEPMIKTAR") = Karsila
                ' URTRECMIKTAR holds the uncovered remainder, and this is the value that child
                ' rows multiply by.
                n("URTRECMIKTAR") = Gerek - Karsila
                Agac.Rows.Add(n)
                Satirlar(r("ID").ToString) = n
                Dim Tip As Integer = CInt(n("URTRECSATIRTIP"))
                ' A component that is still short is flagged only when alternative stock use is on
                ' and the stock has an alternative.
                If Gerek - Karsila > 0 AndAlso Not Uretilen AndAlso AlternatifStokKullan = 1 AndAlso AlternatifStokVarMi(Stk) Then alternatifStoklar(Stk) = True

                If Not Uretilen Then
                    ' Single quotes are doubled so a stock code with an apostrophe does not break
                    ' the DataTable filter expression.
                    Dim m = Mrp.Select("URTEMRMRPSTKKOD='" & Stk.Replace("'", "''") & "'").FirstOrDefault
                    If m Is Nothing Then
                        ' A stock's first row seeds its depot balance across all selected depots;
                        ' later rows of the same stock add to the existing MRP row.
                        m = Mrp.Rows.Add(Stk, n("URTRECSTKCINS"), n("URTRECSTKBRM"), 0D, idx.NetBakiyeGetir(komut, Stk, String.Join(",", Depolar)), 0D, 0D, 0D, 0D, 0D, 0D, 0D)
                    End If
                    m("URTEMRMRPRECMIKTAR") += Gerek
                    ' Virtual balance is depot balance minus the total recipe need so far.
                    ' Example: balance 50 and needs of 30 and 40 give -20.
                    m("URTEMRMRPSANALBAKIYE") = m("URTEMRMRPDEPBAKIYE") - m("URTEMRMRPRECMIKTAR")
                    m("URTEMRMRPDEPOTALEPMIKTAR") += Karsila
                    ' Type 2 rows, which this code treats as sub-recipes, count their shortage as
                    ' work-order quantity; all other rows count it as purchase quantity.
                    m(If(Tip = 2, "URTEMRMRPISEMRIMIKTAR", "URTEMRMRPSATINALMASIPMIKTAR")) += Gerek - Karsila
                    ' Only purchased items that are still short get a purchase request, sized to
                    ' the shortage.
                    If Tip <> 2 AndAlso Gerek - Karsila > 0 Then
                        Dim t = Talep.NewRow
                        t("TALSTKKOD") = Stk
                        t("TALSTKCINS") = n("URTRECSTKCINS")
                        t("TALSTKBRM") = n("URTRECSTKBRM")
                        t("TALMIKTAR") = Gerek - Karsila
                        ' The request goes to the first depot in the list, which the earlier check
                        ' ensures exists.
                        t("TALDEPO") = Depolar(0)
                        t("TALKAYNAK") = Moduller.ÜretimEmri
                        t("TALACIKLAMA") = "Üretim Emri No : " & txtEvrakNo1.Text.Trim & " - Reçete Kodu : " & txtRecKod.Text.Trim
                        If IsDate(txtTerminTarihi.EditValue) Then t("TALTALEPTAR") = CDate(txtTerminTarihi.EditValue)
                        Talep.Rows.Add(t)
                    End If
                End If

                ' Üretilen her satır (mamul ve alt reçeteler) kalan miktarı için reçetedeki operasyonlarıyla iş emrine girer.
                Dim Oprlar = n("URTRECOPR").ToString.Split(";"c).Select(Function(o) o.Trim).Where(Function(o) o <> "").ToArray
                ' Operations are created only for the product row or sub-recipe rows that still
                ' have something to produce.
                If (Uretilen OrElse Tip = 2) AndAlso Gerek - Karsila > 0 Then
                    ' Station, duration and setup lists are semicolon-separated and matched to the
                    ' operations by position.
                    Dim Ist = n("URTRECISTASYON").ToString.Split(";"c), Sure = n("URTRECOPRSURE").ToString.Split(";"c), Setup = n("URTRECSETUPSURE").ToString.Split(";"c)
                    ' Mamulün operasyonları emrin reçetesini, alt reçeteler kendi reçetelerini (stok kodlarını) taşır.
                    Dim RecKod As String = If(Uretilen, txtRecKod.Text.Trim, Stk)
                    For i = 0 To Oprlar.Length - 1
                        ' Each operation points to the next one in the list, and the last one
                        ' points to nothing. Example: operations "A;B;C" with durations "5;3" give
                        ' C an empty duration.
                        Opr.Rows.Add(0, 0, 0, RecKod, n("URTEMRHARUSTKOD"), "", "", Stk, n("URTRECSTKCINS"), n("URTRECSTKBRM"), Oprlar(i),
                                     If(i < Oprlar.Length - 1, Oprlar(i + 1), ""), txtMamDepo.Text.Trim,
                                     If(i < Sure.Length, Sure(i).Trim, ""), If(i < Setup.Length, Setup(i).Trim, ""), If(i < Ist.Length, Ist(i).Trim, ""), "",
                                     Gerek - Karsila, BasTar, BasTar)
                        ' This list grows in step with Opr's rows, one item per operation row, so
                        ' the index of an item matches the index of its row.
                        Isler.Add(New MdlIsEmri With {.URTISHARRECKOD = RecKod, .URTISHARUSTRECKOD = n("URTEMRHARUSTKOD"), .URTISHARSTKKOD = Stk,
                                  .URTISHARSTKCINS = n("URTRECSTKCINS").ToString, .URTISHARSTKBRM = n("URTRECSTKBRM").ToString})
                    Next
                End If
            Next
            ' After this call, each list item's URTISHARSIRANO is copied into the operation row at
            ' the same index.
            OperasyonSiraNumaralariniOlustur(Isler)
            For i = 0 To Isler.Count - 1
                Opr.Rows(i)("URTISHARSIRANO") = Isler(i).URTISHARSIRANO
            Next
            If Baglan.State = ConnectionState.Open Then Baglan.Close()

            ' YanBekle stops the tree's CellValueChanged handler from recalculating while the new
            ' data source is bound.
            YanBekle = True
            TreeListUretimEmri.DataSource = Agac
            TreeListUretimEmri.ExpandAll()
            GridControl1.DataSource = Mrp
            GridControl3.DataSource = Iht
            GridControl4.DataSource = Opr
            YanBekle = False
            ' Calculation is locked until the form is reloaded, and Bekle marks the screen as
            ' unsaved so that closing the form asks first.
            btnHesapla.Enabled = False
            GroupTuketimDepo.Enabled = False
            Bekle = True
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>Satırın alanı yoksa ya da boşsa verilen değeri döner.</summary>
    Private Shared Function Deger(r As DataRow, alan As String, Optional varsayilan As Object = "") As Object
        ' A missing column and a DBNull value are treated alike; if the default is Nothing, DBNull
        ' is returned so the value can be passed straight to a SQL parameter.
        If r IsNot Nothing AndAlso r.Table.Columns.Contains(alan) AndAlso Not IsDBNull(r(alan)) Then Return r(alan)
        Return If(varsayilan, DBNull.Value)
    End Function

    ''' <summary>
    ''' Errors from GetValue, such as an unknown field, are swallowed and the default is returned;
    ''' unlike the DataRow overload, a Nothing default is returned as is.
    ''' </summary>
    Private Shared Function Deger(n As TreeListNode, alan As String, Optional varsayilan As Object = "") As Object
        Try
            Dim v = n.GetValue(alan)
            If v IsNot Nothing AndAlso Not IsDBNull(v) Then Return v
        Catch
        End Try
        Return varsayilan
    End Function

    ''' <summary>Verilen alanlara @p0.. parametreleriyle bir satır ekler.</summary>
    Private Shared Sub SatirEkle(komut As SqlCommand, tablo As String, alanlar As String(), degerler As Object())
        ' Table and column names are spliced into the SQL text and only the values are parameters
        ' @p0, @p1 and so on, matched by position; parameters are cleared before and after so the
        ' shared command can be reused.
        komut.Parameters.Clear()
        komut.CommandText = "INSERT INTO " & Islemler.SirketName & ".." & tablo & " (" & String.Join(",", alanlar) & ") VALUES (" &
            String.Join(",", alanlar.Select(Function(a, i) "@p" & i)) & ")"
        For i = 0 To alanlar.Length - 1
            ' A Nothing value is sent as DBNull.
            komut.Parameters.AddWithValue("@p" & i, If(degerler(i), DBNull.Value))
        Next
        komut.ExecuteNonQuery()
        komut.Parameters.Clear()
    End Sub

    ''' <summary>
    ''' Bileşen satırlarını yazar; satırın numarası (URTEMRHARRECPARENT) ağaçtaki düğümün Id'sidir (0'dan), üst numarası
    ''' (URTEMRHARRECKEY) üst düğümün Id'si, kökte 0: teorik Gantt düğümlerini Id'leriyle numaralar, Plan/Gerçekleşen de
    ''' plan satırlarını bu numaralarla bulur.
    ''' </summary>
    Private Sub HarKaydet(komut As SqlCommand, id As Integer, nodes As TreeListNodes, ustNo As Integer, ustOge As String)
        ' Sira counts only rows that are written, so a row skipped for an empty stock code does
        ' not take a position number.
        Dim Sira = 0
        For Each n As TreeListNode In nodes
            If Deger(n, "URTRECSTKKOD").ToString.Trim = "" Then Continue For
            Sira += 1
            Dim No = n.Id
            Dim OgeNo As String = Deger(n, "URTEMRHAROGENO").ToString.Trim
            ' A node with no recipe item number gets its parent's number plus its position.
            ' Example: the third written child under parent item "2" becomes "2.3", and a third
            ' root becomes "3".
            If OgeNo = "" Then OgeNo = If(ustOge = "", "", ustOge & ".") & Sira
            SatirEkle(komut, "TURTEMRHAR", {"URTEMRHARFISID", "URTEMRHARRECKEY", "URTEMRHARRECPARENT", "URTEMRHAROGENO", "URTEMRHARSATIRTIP", "URTEMRHARUSTKOD",
                      "URTEMRHARSTKKOD", "URTEMRHARSTKCINS", "URTEMRHARSTKBRM", "URTEMRHARURUNGRUP", "URTEMRHARRECMIKTAR", "URTEMRHARMIKTAR", "URTEMRHARMIKTAR2",
                      "URTEMRHARMIKTAR3", "URTEMRHARKARSILA", "URTEMRHAREN", "URTEMRHARBOY", "URTEMRHARKALINLIK", "URTEMRHARKALITE", "URTEMRHAROPERASYON", "URTEMRHARACIKLAMA"},
                      {id, ustNo, No, OgeNo, CInt(Deger(n, "URTRECSATIRTIP", 1)), Deger(n, "URTEMRHARUSTKOD"), Deger(n, "URTRECSTKKOD"), Deger(n, "URTRECSTKCINS"),
                      Deger(n, "URTRECSTKBRM"), Deger(n, "URTRECSTKGRUP"), CDec(Deger(n, "URTRECRECMIKTAR", 0D)), CDec(Deger(n, "URTRECMIKTAR", 0D)),
                      CDec(Deger(n, "URTRECMIKTAR2", 0D)), CDec(Deger(n, "URTRECMIKTAR3", 0D)), CDec(Deger(n, "URTRECDEPMIKTAR", 0D)), CDec(Deger(n, "URTRECEN", 0D)),
                      CDec(Deger(n, "URTRECBOY", 0D)), CDec(Deger(n, "URTRECKALINLIK", 0D)), Deger(n, "URTRECKALITE"), Deger(n, "URTRECOPR"), Deger(n, "URTRECACIKLAMA")})
            ' Children are written depth-first, with this node's Id as their parent number and its
            ' item number as their prefix.
            HarKaydet(komut, id, n.Nodes, No, OgeNo)
        Next
    End Sub

    ''' <summary>
    ''' Emri kaydeder: başlık (TURTEMRFIS), bileşen ağacı, tüketim depoları, MRP, depo ve satınalma talepleri, Gantt silinip
    ''' yeniden yazılır; iş emri operasyonları numarasıyla güncellenir, yayınlanmamış olup listeden çıkanlar silinir.
    ''' Seri numaraları istenen adetteyse kilitlenip yazılır. Sonra emir yeniden açılır ya da yeni emre geçilir.
    ''' </summary>
    Private Sub btnKaydet_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnKaydet.ItemClick, btnKaydetYeni.ItemClick
        ' Declared outside the Try so the Catch can roll back.
        Dim Tra As SqlTransaction = Nothing
        Try
            ' Closing the open editor pushes any pending cell edit into the operation table before
            ' it is read.
            GridViewIsemri.CloseEditor()
            Dim Miktar As Decimal = If(IsNumeric(txtMiktar.EditValue), CDec(txtMiktar.EditValue), 0D)
            If txtRecKod.Text.Trim = "" Then
                Msg.Mesaj("Lütfen Reçete Seçiniz ...", True)
                txtRecKod.Focus()
                Exit Sub
            End If
            If Miktar <= 0 Then
                Msg.Mesaj("Lütfen Miktar Giriniz ...", True)
                txtMiktar.Focus()
                Exit Sub
            End If
            ' Saving needs a calculated or loaded tree, because the component rows are rebuilt
            ' from its nodes.
            If TreeListUretimEmri.Nodes.Count = 0 Then
                Msg.Mesaj("Bileşen Listesi Boş. Lütfen Önce Hesaplayınız ...", True)
                Exit Sub
            End If
            If Not OperasyonSiraNumaralariGecerli() Then Exit Sub
            If Msg.Sor(Msg.AskSave, False) <> DialogResult.OK Then Exit Sub

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim komut As New SqlCommand With {.Connection = Baglan}
            Dim SeriAdet = SeriNoKayitAdediGetir(_seriNolari, Miktar, UretimEmriReceteTipiniGetir(komut))
            ' The serial-number column is checked before the transaction starts, so a missing
            ' column stops the save before anything is written.
            If SeriAdet > 0 AndAlso Not UretimEmriSeriNoKolonuHazirMi(komut) Then
                Throw New InvalidOperationException("Şirket veritabanında 20260925_UretimEmriCokluSeriNo.sql scriptini çalıştırınız.")
            End If
            Tra = Baglan.BeginTransaction
            komut.Transaction = Tra

            ' A reference number of 0 or blank means a new order is inserted; otherwise the
            ' existing header is updated.
            Dim Id As Integer = CInt(Val(txtRefNo.Text))
            Dim Tarih As Date = If(IsDate(txtTarih.EditValue), CDate(txtTarih.EditValue), Islemler.CalismaTarihi)
            Dim Alanlar = {"URTFISTIPI", "URTEMRTAR", "URTEMRTERMINTAR", "URTEMRANAURTTAR", "URTEMRNO", "URTEMRSIPTAKIPNO", "URTEMRMAMDEPO", "URTEMRMIKTAR",
                "URTEMROZKOD1", "URTEMROZKOD2", "URTEMROZKOD3", "URTEMRRECKOD", "URTEMRRECCINS", "URTEMRMAMKOD", "URTEMRMAMCINS", "URTEMRMAMBRM", "URTEMRACIKLAMA",
                "URTEMRTIP", "URTEMRKARSILA", "URTEMRBAGEMRID", "URTEMRDEPTALREFNO", "URTEMRISEMRIREFNO", "URTEMRSERINO"}
            ' These values must stay in the same order as Alanlar, because both SatirEkle and the
            ' UPDATE below pair them by index; empty dates fall back to the order date.
            Dim Degerler As Object() = {UretimEmriFisTipNo, Tarih, If(IsDate(txtTerminTarihi.EditValue), CDate(txtTerminTarihi.EditValue), Tarih),
                If(IsDate(txtAnaUretimTarihi.EditValue), CDate(txtAnaUretimTarihi.EditValue), Tarih), txtEvrakNo1.Text.Trim, txtEvrakNo2.Text.Trim, txtMamDepo.Text.Trim,
                Miktar, txtOzKod1.Text.Trim, txtOzKod2.Text.Trim, txtOzKod3.Text.Trim, txtRecKod.Text.Trim, txtRecAciklama.Text.Trim, txtStkKod.Text.Trim,
                txtStkCinsi.Text.Trim, txtBirim.Text.Trim, txtAciklama.Text.Trim, If(IsNumeric(txtEmirTipi.EditValue), CInt(txtEmirTipi.EditValue), 0),
                If(chkKarsila.Checked, 1, 0), CInt(Val(txtBagUrtEmrNo.Text)), CInt(Val(txtDepTalFisRefNo.Text)), CInt(Val(txtIsEmriRefNo.Text)),
                If(_seriNolari.Count > 0, _seriNolari(0), "")}
            If Id = 0 Then
                SatirEkle(komut, "TURTEMRFIS", Alanlar, Degerler)
                ' The new header ID is read here and becomes the foreign key of every detail row
                ' written below.
                komut.CommandText = "SELECT SCOPE_IDENTITY()"
                Id = CInt(komut.ExecuteScalar())
                ' Kayıt bilgisi (SIRKETLOG, modül 7, konu 2, kayıt tipi 3): ilk ve son kaydeden; sonraki kayıtlar sonu günceller.
                SatirEkle(komut, "SIRKETLOG", {"SIRLOGMODUL", "SIRLOGKONU", "SIRLOGKYTTIPI", "SIRLOGKYTREFNO", "SIRLOGILKKULKOD", "SIRLOGILKTAR", "SIRLOGSONKULKOD", "SIRLOGSONTAR"},
                          {CInt(Moduller.ÜretimEmri), 2, 3, Id, Islemler.KulKod, Now, Islemler.KulKod, Now})
            Else
                ' Each field is set by position from Degerler, keyed on the header ID.
                komut.CommandText = "UPDATE " & Islemler.SirketName & "..TURTEMRFIS SET " & String.Join(",", Alanlar.Select(Function(a, i) a & "=@p" & i)) & " WHERE URTEMRID=@Id"
                For i = 0 To Alanlar.Length - 1
                    komut.Parameters.AddWithValue("@p" & i, Degerler(i))
                Next
                komut.Parameters.AddWithValue("@Id", Id)
                komut.ExecuteNonQuery()
                ' The update parameters are still on the command; the log update uses only @Id,
                ' @Kul and @Tar, and everything is cleared afterwards.
                komut.Parameters.AddWithValue("@Kul", Islemler.KulKod)
                komut.Parameters.AddWithValue("@Tar", Now)
                komut.CommandText = "UPDATE " & Islemler.SirketName & "..SIRKETLOG SET SIRLOGSONKULKOD=@Kul, SIRLOGSONTAR=@Tar WHERE SIRLOGMODUL=7 AND SIRLOGKONU=2 AND SIRLOGKYTTIPI=3 AND SIRLOGKYTREFNO=@Id"
                komut.ExecuteNonQuery()
            End If
            komut.Parameters.Clear()
            komut.Parameters.AddWithValue("@Id", Id)
            ' All detail tables of this order are deleted and rewritten in full; because this runs
            ' inside the transaction, a failure later restores the old rows.
            For Each Sil In {"TURTEMRHAR WHERE URTEMRHARFISID", "TURTEMRDEP WHERE URTEMRDEPEMRID", "TURTEMRMRP WHERE URTEMRMRPEMRID", "TURTEMRIHT WHERE URTEMRIHTEMRID",
                             "TURTEMRSATTALEP WHERE URTEMRTALEMRID", "TURTEMRGANTT WHERE URTEMRGANTTEMRID"}
                komut.CommandText = "DELETE FROM " & Islemler.SirketName & ".." & Sil & "=@Id"
                komut.ExecuteNonQuery()
            Next
            komut.Parameters.Clear()

            ' Tree nodes are written starting from the roots with parent number 0 and an empty
            ' item prefix.
            HarKaydet(komut, Id, TreeListUretimEmri.Nodes, 0, "")
            For Each d As DataRow In dtDepoList.Rows
                If d.RowState <> DataRowState.Deleted Then SatirEkle(komut, "TURTEMRDEP", {"URTEMRDEPEMRID", "URTEMRDEPDEPKOD", "URTEMRDEPDEPADI"}, {Id, Deger(d, "DEPKOD"), Deger(d, "DEPADI")})
            Next
            Dim MrpTablo = TryCast(GridControl1.DataSource, DataTable)
            If MrpTablo IsNot Nothing Then
                ' Every MRP grid column with the table prefix is written to the column of the same
                ' name, apart from the order ID, which is appended with the header ID.
                Dim MrpAlanlar = MrpTablo.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName).Where(Function(a) a.StartsWith("URTEMRMRP") AndAlso a <> "URTEMRMRPEMRID").ToArray
                For Each m As DataRow In MrpTablo.Rows
                    If m.RowState <> DataRowState.Deleted Then SatirEkle(komut, "TURTEMRMRP", MrpAlanlar.Concat({"URTEMRMRPEMRID"}).ToArray, MrpAlanlar.Select(Function(a) Deger(m, a, Nothing)).Concat({Id}).ToArray)
                Next
            End If
            ' A missing data source is treated as an empty list, so nothing is written.
            For Each h As DataRow In If(TryCast(GridControl3.DataSource, DataTable)?.Rows.Cast(Of DataRow), {})
                If h.RowState = DataRowState.Deleted Then Continue For
                SatirEkle(komut, "TURTEMRIHT", {"URTEMRIHTEMRID", "URTEMRIHTSTKKOD", "URTEMRIHTSTKCINS", "URTEMRIHTSTKBRM", "URTEMRIHTMIKTAR", "URTEMRIHTANADEPO", "URTEMRIHTKARDEPO", "URTEMRIHTRECKOD", "URTEMRIHTTAKIPNO"},
                          {Id, Deger(h, "STKHARSTKKOD"), Deger(h, "STKHARSTKCINS"), Deger(h, "STKHARSTKBRM"), Deger(h, "STKHARMIKTAR", 0D), Deger(h, "STKHARANADEPO"), Deger(h, "STKHARKARDEPO"), Deger(h, "STKHARACIKLAMA"), Deger(h, "STKHARACIKLAMA1")})
            Next
            UserTopluTalep1.GridViewSatTalepTop.CloseEditor()
            ' Each pair is "request column:suffix". The first part is read from the request table,
            ' and the second is added to URTEMRTAL to name the target column, so
            ' "TALDOVTUR:DOVKOD" is written to URTEMRTALDOVKOD.
            Dim TalAlanlar = {"TALTAKIPNO:TAKIPNO", "TALNO:TALNO", "TALTAR:TAR", "TALTALEPTAR:EPTAR", "TALSATONTAR:SATONTAR", "TALTALEPEDEN:TALEPEDEN", "TALBIRIMAMIRI:BIRIMAMIRI",
                "TALKODTIP:KODTIP", "TALSTKKOD:STKKOD", "TALSTKCINS:STKCINS", "TALSTKBRM:STKBRM", "TALMIKTAR:MIKTAR", "TALFIYAT:FIYAT", "TALDOVTUR:DOVKOD", "TALDEPO:DEPOKOD",
                "TALCARKOD:CARKOD", "TALCARUNVAN:CARUNVAN", "TALACIKLAMA:ACIKLAMA", "TALACIKLAMA1:ACIKLAMA1", "TALACIKLAMA2:ACIKLAMA2", "TALACIKLAMA3:ACIKLAMA3",
                "TALKAYNAK:KAYNAK", "TALKAYNAKID:KAYNAKREFNO", "TALONCARTIP:TEDTIP", "TALONCARKOD:TEDKOD", "TALONCARUNVAN:TEDUNVAN", "TALOZKOD1:OZKOD1", "TALOZKOD2:OZKOD2",
                "TALOZKOD3:OZKOD3", "TALDEPARTMAN:DEPARTMAN"}.Select(Function(a) a.Split(":"c)).ToList
            For Each t As DataRow In If(UserTopluTalep1.Talep()?.Rows.Cast(Of DataRow), {})
                ' Deleted rows and rows without a stock code are not saved.
                If t.RowState = DataRowState.Deleted OrElse Deger(t, "TALSTKKOD").ToString.Trim = "" Then Continue For
                ' A missing or negative request ID is stored as 0.
                SatirEkle(komut, "TURTEMRSATTALEP", {"URTEMRTALEMRID", "URTEMRTALTALID"}.Concat(TalAlanlar.Select(Function(a) "URTEMRTAL" & a(1))).ToArray,
                          New Object() {Id, Math.Max(0, CInt(Deger(t, "TALID", 0)))}.Concat(TalAlanlar.Select(Function(a) Deger(t, a(0), Nothing))).ToArray)
            Next

            ' İş emri operasyonları: numarası olan güncellenir, yenisi eklenir; listeden çıkan yayınlanmamışlar silinir.
            Dim OprTablo = TryCast(GridControl4.DataSource, DataTable)
            ' Each pair is "grid suffix:table suffix". The value is read from URTISHAR plus the
            ' first part and written to URTEMRISOPR plus the second, so "STKKOD:BILKOD" reads
            ' URTISHARSTKKOD and writes URTEMRISOPRBILKOD.
            Dim OprAlanlar = {"RECKOD:RECKOD", "USTRECKOD:USTRECKOD", "TAKIPNO:TAKIPNO", "ISEMRNO:ISEMRNO", "SIRANO:SIRANO", "STKKOD:BILKOD", "STKCINS:BILCINS",
                "STKBRM:BILBRM", "OPERASYON:OPERASYON", "SONRAKIOPR:SONOPERASYON", "DEPOKOD:DEPOKOD", "MIKTAR:MIKTAR", "BASTAR:BASTAR", "BITTAR:BITTAR",
                "SURE:SURE", "EKSURE:EKSURE", "ISTASYON:ISTASYON", "ACIKLAMA:ACIKLAMA"}.Select(Function(a) a.Split(":"c)).ToList
            Dim Kalanlar = If(OprTablo?.Rows.Cast(Of DataRow).Where(Function(o) o.RowState <> DataRowState.Deleted).ToList, New List(Of DataRow))
            Dim Eskiler As New List(Of Integer)
            komut.Parameters.AddWithValue("@Id", Id)
            ' Only this order's operations that no TURTISHAR row refers to are candidates for
            ' deletion; referenced operations are never deleted here, even when they are gone from
            ' the grid.
            komut.CommandText = "SELECT URTEMRISOPRID FROM " & Islemler.SirketName & "..TURTEMRISOPR T1 WHERE URTEMRISOPREMRID=@Id AND NOT EXISTS (SELECT 1 FROM " &
                Islemler.SirketName & "..TURTISHAR T2 WHERE T2.URTISHAROPRID=T1.URTEMRISOPRID)"
            Using Oku = komut.ExecuteReader
                While Oku.Read
                    Eskiler.Add(CInt(Oku(0)))
                End While
            End Using
            komut.Parameters.Clear()
            ' A candidate is deleted when no grid row carries its ID; grid rows without an ID
            ' count as 0 and match nothing.
            For Each OprId In Eskiler.Except(Kalanlar.Select(Function(o) CInt(Deger(o, "URTISHAROPRID", 0))))
                komut.Parameters.AddWithValue("@OprId", OprId)
                komut.CommandText = "DELETE FROM " & Islemler.SirketName & "..TURTEMRISOPR WHERE URTEMRISOPRID=@OprId"
                komut.ExecuteNonQuery()
                komut.Parameters.Clear()
            Next
            For Each o In Kalanlar
                Dim OprId = CInt(Deger(o, "URTISHAROPRID", 0))
                Dim Veri = OprAlanlar.Select(Function(a) Deger(o, "URTISHAR" & a(0), Nothing)).ToArray
                ' A grid row with ID 0 is new and is inserted with the order ID and order date;
                ' other rows update the existing operation by ID, leaving its order ID and date
                ' unchanged.
                If OprId = 0 Then
                    SatirEkle(komut, "TURTEMRISOPR", {"URTEMRISOPREMRID", "URTEMRISOPRTAR"}.Concat(OprAlanlar.Select(Function(a) "URTEMRISOPR" & a(1))).ToArray,
                              New Object() {Id, Tarih}.Concat(Veri).ToArray)
                Else
                    komut.CommandText = "UPDATE " & Islemler.SirketName & "..TURTEMRISOPR SET " & String.Join(",", OprAlanlar.Select(Function(a, i) "URTEMRISOPR" & a(1) & "=@p" & i)) & " WHERE URTEMRISOPRID=@OprId"
                    For i = 0 To Veri.Length - 1
                        komut.Parameters.AddWithValue("@p" & i, If(Veri(i), DBNull.Value))
                    Next
                    komut.Parameters.AddWithValue("@OprId", OprId)
                    komut.ExecuteNonQuery()
                    komut.Parameters.Clear()
                End If
            Next
            ' Gantt rows are rewritten only when Gantt data with a GANTTID column is loaded;
            ' otherwise the order is left without Gantt rows after the delete above.
            If dtGanttData IsNot Nothing AndAlso dtGanttData.Columns.Contains("GANTTID") Then
                Dim GAlanlar = {"GANTTID", "USTID", "GOREVADI", "BASTAR", "BITTAR", "SURE", "KAYNAK", "YUZDE", "DURUM", "SIRALAMA"}
                For Each g As DataRow In dtGanttData.Rows
                    If g.RowState <> DataRowState.Deleted Then SatirEkle(komut, "TURTEMRGANTT", GAlanlar.Concat({"URTEMRGANTTEMRID"}).ToArray, GAlanlar.Select(Function(a) Deger(g, a, Nothing)).Concat({Id}).ToArray)
                Next
            End If

            ' Serial numbers are checked and then written inside the same transaction, so a failed
            ' check undoes the whole save.
            If SeriAdet > 0 Then
                UretimEmriSeriNolariniKontrolEt(komut, Id, SeriAdet)
                UretimEmriSeriNolariniKaydet(komut, Id, SeriAdet)
            End If
            Dim Log As New ManageUretim(komut, Islemler.MasterName, Islemler.KulKod, Islemler.SirketName)
            Log.InsertUrtLog(Now, UrtLogKonu.YeniGirdi, txtStkKod.Text.Trim, "", Id, 0, Islemler.KulKod, txtEvrakNo1.Text.Trim & " Numaralı Üretim Emri Kaydedildi.", "", "", "", "", 0, 0, 0, 0, 0, "")
            ' Tra is cleared after the commit so an error raised while reloading the form does not
            ' try to roll back a committed transaction.
            Tra.Commit()
            Tra = Nothing
            If Baglan.State = ConnectionState.Open Then Baglan.Close()

            ' The unsaved flag is cleared before the form is reset for a new order or reloaded
            ' with the saved ID.
            Bekle = False
            If e.Item Is btnKaydetYeni Then
                Yeni(UretimEmriFisTipNo)
            Else
                Eski(Id)
            End If
            Msg.Mesaj(Msg.Saved, False)
        Catch ex As Exception
            ' A failure in the rollback is ignored so that the original error is the one shown.
            Try
                If Tra IsNot Nothing Then Tra.Rollback()
            Catch
            End Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub UretimEmri_TextChanged(sender As Object, e As EventArgs) Handles txtAciklama.TextChanged, txtBirim.TextChanged, txtEmirTipi.TextChanged,
            txtEvrakNo1.TextChanged, txtEvrakNo2.TextChanged, txtIsEmriRefNo.TextChanged, txtMamDepo.TextChanged, txtMiktar.TextChanged, txtOzKod1.TextChanged,
            txtOzKod2.TextChanged, txtOzKod3.TextChanged, txtRefNo.TextChanged
        ' Any edit to these header fields marks the screen as unsaved.
        Bekle = True
        If sender Is txtRefNo Then
            ' The action buttons need a saved order, so they are enabled only while the reference
            ' number is non-zero.
            Dim Kayitli = Val(txtRefNo.Text) <> 0
            For Each Dugme In {btnSil, btnKayitBilgisi, btnSatirEkle, btnDepoTalepleriniYayinla, btnSatinalmaOnayaGonder, btnIsEmriYayinla, btnOperasyonEkle}
                Dugme.Enabled = Kayitli
            Next
        End If
    End Sub

    Private Sub FrmUretimEmri_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' The form closes without a question when nothing is unsaved; otherwise it closes only
            ' if the answer is OK.
            If Bekle Then
                e.Cancel = Msg.Sor("Ekrandaki Bilgi Kayıt Edilmemiş." & vbNewLine &
                                   "Yinede Pencereyi Kapatmak İstediğinizden Emin misiniz ...", True) <> DialogResult.OK
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtRecKod_KeyDown(sender As Object, e As KeyEventArgs) Handles txtRecKod.KeyDown
        Try
            If e.KeyCode <> Keys.Enter Then Exit Sub
            ' A separate connection is used so the lookup does not disturb the state of the shared
            ' connection.
            Using Bag As New SqlConnection(Baglan.ConnectionString)
                Bag.Open()
                Dim komut As New SqlCommand("SELECT * FROM " & Islemler.SirketName & "..TURTRECKART WITH(NOLOCK) WHERE URTRECKOD=@RecKod", Bag)
                komut.Parameters.AddWithValue("@RecKod", txtRecKod.Text.Trim)
                Using Oku = komut.ExecuteReader
                    If Oku.Read Then
                        ' A recipe whose working flag is "0" is rejected and no fields are filled.
                        If Oku("URTRECCALFLAG").ToString.Trim = "0" Then
                            Msg.Mesaj("Belirtmiş Olduğunuz Reçete Kartı Çalışma Durumu Kapalı ...", True)
                            Exit Sub
                        End If
                        txtRecKod.Text = Oku("URTRECKOD").ToString.Trim
                        txtRecAciklama.Text = Oku("URTRECACIKLAMA").ToString.Trim
                        txtBirim.Text = Oku("URTRECMAMBRM").ToString.Trim
                        txtStkKod.Text = Oku("URTRECMAMKOD").ToString.Trim
                        txtStkCinsi.Text = Oku("URTRECMAMCINS").ToString.Trim
                        ' The recipe's own product quantity becomes the order quantity.
                        txtMiktar.EditValue = CDec(Oku("URTRECMAMMIKTAR"))
                        Exit Sub
                    End If
                End Using
            End Using
            ' Only reached when no recipe matched; the recipe picker opens as if its first button
            ' had been pressed.
            txtRecKod_ButtonClick(txtRecKod, New ButtonPressedEventArgs(txtRecKod.Properties.Buttons(0)))
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtStkKod_DoubleClick(sender As Object, e As EventArgs) Handles txtStkKod.DoubleClick
        Try
            If txtStkKod.Text.Trim = "" Then Exit Sub
            Dim f As New ObredexStokForms.FrmStkKart()
            f.Eski_stok(txtStkKod.Text.Trim)
            f.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtDepTalOzkod1_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles txtDepTalOzkod1.ButtonClick, txtDepTalOzkod2.ButtonClick, txtDepTalOzkod3.ButtonClick
        Try
            Dim frm As New ObredexForms.FrmListOzkod(CInt(CType(sender, ButtonEdit).Tag), Moduller.Uretim)
            If frm.ShowDialog = DialogResult.OK Then CType(sender, ButtonEdit).Text = frm.Result(0).OzKod.Trim
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Try
            If txtDepoSecim.EditValue Is Nothing OrElse txtDepoSecim.EditValue.ToString.Trim = "" Then
                Msg.Mesaj("Lütfen Depo Seçiniz ...", True)
                Exit Sub
            End If
            Dim Kod = txtDepoSecim.EditValue.ToString.Trim
            ' The same depot code cannot be added twice.
            If dtDepoList.Rows.Cast(Of DataRow).Any(Function(d) d("DEPKOD").ToString.Trim = Kod) Then
                Msg.Mesaj("Seçilen Depo Listede Mevcut ...", True)
                Exit Sub
            End If
            ' The row holds the code and the display text shown in the editor.
            dtDepoList.Rows.Add(Kod, txtDepoSecim.Text)
            txtDepoSecim.EditValue = Nothing
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub secDepoSil_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles secDepoSil.ButtonClick
        Try
            ' Negative row handles, meaning no data row is focused, are ignored.
            If GridViewTuketimDepolar.FocusedRowHandle >= 0 Then GridViewTuketimDepolar.DeleteRow(GridViewTuketimDepolar.FocusedRowHandle)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TreeListUretimEmri_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles TreeListUretimEmri.CellValueChanged
        Try
            ' Edits made while data is being bound or while this handler is already running are
            ' ignored, so yantopla does not run again on its own changes.
            If YanBekle Then Exit Sub
            Bekle = True
            YanBekle = True
            yantopla(e)
            ' A changed stock code on a type 2 row starts the alternative recipe check for the new
            ' code.
            If e.Column.FieldName = "URTRECSTKKOD" AndAlso Deger(e.Node, "URTRECSATIRTIP", 1).ToString = "2" AndAlso e.Value IsNot Nothing Then
                AlternatifReceteKontrolVeDegistir(e.Node, e.Value.ToString.Trim)
            End If
        Catch ex As Exception
        Finally
            YanBekle = False
        End Try
    End Sub

    Private Sub TreeListUretimEmri_CustomDrawNodeIndicator(sender As Object, e As CustomDrawNodeIndicatorEventArgs) Handles TreeListUretimEmri.CustomDrawNodeIndicator
        Try
            Dim treeList As TreeList = TryCast(sender, TreeList)
            If treeList.GetVisibleIndexByNode(e.Node) < 0 Then Return
            Dim objectArgs As DevExpress.Utils.Drawing.IndicatorObjectInfoArgs = TryCast(e.ObjectArgs, DevExpress.Utils.Drawing.IndicatorObjectInfoArgs)
            ' The indicator shows the 0-based node Id plus 1, and that Id is the number HarKaydet
            ' saves for the row.
            objectArgs.DisplayText = (e.Node.Id + 1).ToString()
            ' Nodes that have children get different images and a danger-coloured number from leaf
            ' nodes.
            If e.Node.Nodes.Count > 0 Then
                e.ImageIndex = 2
                e.Node.ImageIndex = 5
                objectArgs.Appearance.ForeColor = DXSkinColors.FillColors.Danger
            Else
                e.Node.ImageIndex = 6
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub secStkKod_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles secStkKod.ButtonClick
        Try
            If TreeListUretimEmri.FocusedNode Is Nothing Then Exit Sub
            ' Type 2 rows are filled from the recipe list, and all other rows from the stock list;
            ' both set code, description and unit on the focused row.
            If Deger(TreeListUretimEmri.FocusedNode, "URTRECSATIRTIP", 1).ToString = "2" Then
                Dim Dlg As New FrmReceteList("", ReceteType.Normal, True)
                If Dlg.ShowDialog() = DialogResult.OK Then
                    TreeListUretimEmri.SetFocusedRowCellValue(colUrunKodu, Dlg.Result(0).RecKod.Trim)
                    TreeListUretimEmri.SetFocusedRowCellValue(colUrunCinsi, Dlg.Result(0).RecAdi)
                    TreeListUretimEmri.SetFocusedRowCellValue(colStkBrm, Dlg.Result(0).RecBirim)
                End If
            Else
                Dim Ekle As New ObredexStokForms.FrmListStk(True)
                If Ekle.ShowDialog() = DialogResult.OK Then
                    TreeListUretimEmri.SetFocusedRowCellValue(colUrunKodu, Ekle.Result(0).StkKod.Trim)
                    TreeListUretimEmri.SetFocusedRowCellValue(colUrunCinsi, Ekle.Result(0).StkCinsi1)
                    TreeListUretimEmri.SetFocusedRowCellValue(colStkBrm, Ekle.Result(0).StkBirim)
                End If
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnSutunSecimiBilesen_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnSutunSecimiBilesen.ItemClick
        TreeListUretimEmri.ColumnsCustomization()
    End Sub

    Private Sub btnBilesenKarti_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnBilesenKarti.ItemClick
        Try
            Dim stk As New ObredexStokForms.FrmStkKart
            stk.Eski_stok(TreeListUretimEmri.GetFocusedRowCellValue("URTRECSTKKOD").ToString())
            stk.ShowDialog()
        Catch ex As Exception
            Msg.Mesaj(ex.Message.ToString, True)
        End Try
    End Sub

    Private Sub btnBilesenDetayBilgi_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnBilesenDetayBilgi.ItemClick
        Try
            Dim stkoz As New ObredexStokForms.FrmDetayStk(TreeListUretimEmri.GetFocusedRowCellValue("URTRECSTKKOD").ToString())
            stkoz.ShowDialog()
        Catch ex As Exception
            Msg.Mesaj(ex.Message.ToString, True)
        End Try
    End Sub

    Private Sub btnRecete_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnRecete.ItemClick
        Try
            Dim Kod = txtRecKod.Text.Trim
            Dim n = TreeListUretimEmri.FocusedNode
            ' On a type 2 row the row's own recipe opens; otherwise, or with no focused row, the
            ' order's recipe opens.
            If n IsNot Nothing AndAlso Deger(n, "URTRECSATIRTIP", 1).ToString = "2" Then Kod = Deger(n, "URTRECSTKKOD").ToString.Trim
            If Kod = "" Then Exit Sub
            Dim RecFNc As New FrmRecete
            RecFNc.EskiRecete(Kod)
            RecFNc.Show()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnYazdir_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnYazdir.ItemClick
        Try
            ' Print designs are listed for this module and the current reference number.
            Dim Frm As New ObredexForms.FrmListDizaynTip(ObredexCommon.Obredex.Enums.Design.Moduller.ÜretimEmri, txtRefNo.Text.Trim, "", "")
            Frm.ShowDialog()
        Catch ex As Exception
        End Try
    End Sub

End Class
