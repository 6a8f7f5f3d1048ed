' Handles a production-order form's actions after the order is saved: swapping one recipe branch
' of the tree list for an alternative recipe, deleting the whole order, publishing purchase
' requests and work orders, adding or deleting operations, and a few smaller toolbar actions. Each
' handler reuses the form's shared Baglan connection. It closes the connection if it is already
' open, reopens it, and closes it again when done. Deleting and both publishing actions run every
' write in one SqlTransaction on a single command, and ManageUretim and ManageBildirim receive
' that same command, so their log and notification writes commit or roll back with the rest. After
' a change, the grids are reloaded through IsEmirleriniGetir, SatinalmaTalepleriniGetir or
' LogGetir on the same connection.
Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexCommon.Obredex.Data.PrileZo.Logo
Imports System.Globalization
Imports ObredexCommon.Obredex.Enums
Imports ObredexCommon.Obredex.Data.PrileZo.Manage
Imports ObredexCommon.Obredex.Editors

Partial Public Class FrmUretimEmri
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Alternatif reçete kontrolü ve değişimi - Parent ID'sine göre alt hiyerarşiyi getirir
    ''' </summary>
    Private Sub AlternatifReceteKontrolVeDegistir(node As DevExpress.XtraTreeList.Nodes.TreeListNode, alternatifStokKod As String)
        ' Rebuilds the subtree under node from the rows returned by TRECETEIZLE for
        ' alternatifStokKod. The first result row overwrites node itself, and every later row
        ' becomes a new descendant hung under the node whose ID equals its PARENTID. A failure
        ' after BeginUpdate reaches the outer catch, which calls EndUpdate and shows the message.
        Try
            ' Closing first means the Open call below never fails on a connection that some
            ' earlier handler left open.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim komutText As New SqlCommand
            komutText.Connection = Baglan

            ' Mevcut node'un değerlerini sakla
            Dim orijinalOgeNumarasi As String = node.GetValue("URTEMRHAROGENO")?.ToString()
            ' The satır tipi, both quantities and the üst kod are captured before any overwrite,
            ' because the root row of the new recipe must not replace them on the node being
            ' swapped.
            Dim orijinalRecSatirTip = node.GetValue("URTRECSATIRTIP")
            Dim orijinalRecMiktar = node.GetValue("URTRECRECMIKTAR")
            Dim orijinalHesMiktar = node.GetValue("URTRECHESMIKTAR")
            Dim orijinalUstKod As Object = node.GetValue("URTEMRHARUSTKOD") ' Üst kod için

            ' Öğe Numarası NULL veya boş olmamalı
            If String.IsNullOrEmpty(orijinalOgeNumarasi) Then
                ' Without a öğe numarası no child numbers can be built, because every child number
                ' is derived from it, so the method stops before touching the tree.
                MessageBox.Show("Seçili satırın Öğe Numarası (URTEMRHAROGENO) alınamadı.", "Hata", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            'Yeni reçeteyi oku
            komutText.CommandText = "SELECT USTRECKOD URTEMRHARUSTKOD," & vbCrLf &
                             "            cast(0 as numeric(28,9)) as STKBAKIYE,URTRECMIKTAR AS URTRECRECMIKTAR,cast(0 as numeric(28,9)) as URTRECDEPMIKTAR,ID AS URTEMRHAROGENO," & vbCrLf &
                             "            CAST(0 AS NUMERIC(28,9)) URTRECHESMIKTAR," & vbCrLf &
                             "            * FROM " & Islemler.SirketName & "..TRECETEIZLE(@STKKOD) TBL  ORDER BY SEVIYE,SIRA"
            ' A Nothing stock code is sent as an empty string, so the parameter always has a
            ' value.
            komutText.Parameters.AddWithValue("@STKKOD", If(alternatifStokKod, ""))

            Dim dt As New DataTable()
            Dim da As New SqlDataAdapter(komutText)
            ' The query orders rows by SEVIYE then SIRA. The loop below can only attach a row
            ' whose parent was added earlier, so this order is what lets parents come before their
            ' children.
            da.Fill(dt)
            ' An empty result leaves the tree unchanged; the return comes before BeginUpdate, so
            ' there is no update to end.
            If dt.Rows.Count = 0 Then
                MessageBox.Show("Alternatif reçete bulunamadı veya boş.", "Bilgi", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If

            ' TreeList'i güncellememeye başla (performans için)
            node.TreeList.BeginUpdate()

            ' İlk satır = wrapper/ana node. Bunu mevcut node'a eşleyeceğiz.
            Dim ilkSatir As DataRow = dt.Rows(0)

            ' Yeni reçetenin kökünün ID'si (varsa), alt kayıtlarda Parent ID olarak beklenecek
            Dim yeniReceteParentId As String = String.Empty
            ' The root's ID becomes the dictionary key that the first level of child rows must
            ' name as their PARENTID.
            If ilkSatir.Table.Columns.Contains("ID") AndAlso Not IsDBNull(ilkSatir("ID")) Then
                yeniReceteParentId = ilkSatir("ID").ToString()
            End If

            If String.IsNullOrEmpty(yeniReceteParentId) Then
                ' This throw happens after BeginUpdate; the outer catch calls EndUpdate and
                ' reports the message.
                Throw New Exception("Yeni reçetenin kök satırında geçerli bir ID bulunamadı.")
            End If

            ' --- İlk satırı mevcut (wrapper/ana) node'a eşle ---
            ' Önce tüm kolonları kopyala
            For Each col As DevExpress.XtraTreeList.Columns.TreeListColumn In node.TreeList.Columns
                ' Columns present in the result are copied from the root row, except the five
                ' fields captured above, which keep the node's old values. A Nothing quantity
                ' becomes 0 through CDec.
                If dt.Columns.Contains(col.FieldName) Then
                    If col.FieldName = "URTEMRHAROGENO" Then
                        ' Wrapper için orijinal Öğe Numarasını sakla
                        node.SetValue(col.FieldName, orijinalOgeNumarasi)
                    ElseIf col.FieldName = "URTRECSATIRTIP" Then
                        ' Wrapper için orijinal Satır Tipini sakla
                        node.SetValue(col.FieldName, orijinalRecSatirTip)
                    ElseIf col.FieldName = "URTRECRECMIKTAR" Then
                        ' Wrapper için orijinal Miktarı sakla
                        node.SetValue(col.FieldName, CDec(orijinalRecMiktar))
                    ElseIf col.FieldName = "URTRECHESMIKTAR" Then
                        ' Wrapper için orijinal Miktarı sakla
                        node.SetValue(col.FieldName, CDec(orijinalHesMiktar))
                    ElseIf col.FieldName = "URTEMRHARUSTKOD" Then
                        ' Wrapper için orijinal Üst Kodu sakla
                        node.SetValue(col.FieldName, orijinalUstKod)
                    Else
                        ' DBNull is turned into Nothing so the tree cell is left empty instead of
                        ' holding a DBNull object.
                        node.SetValue(col.FieldName, If(IsDBNull(ilkSatir(col.FieldName)), Nothing, ilkSatir(col.FieldName)))
                    End If
                Else

                    ' Columns missing from the result are left as they were. The üst kod is
                    ' rewritten with its saved value so the node stays linked to its current
                    ' parent.
                    If col.FieldName = "URTEMRHARUSTKOD" Then
                        ' T-SQL'den bu alan geliyorsa eşleme yapılır, değilse orijinal değeri kullanılır.
                        ' Ancak, üst kod genellikle korunmalıdır.
                        node.SetValue(col.FieldName, orijinalUstKod)
                        ' These console lines only trace the mapping; they do not change the tree.
                        Console.WriteLine($"Bilgi: Ana node için '{col.FieldName}' T-SQL'den gelmedi, orijinal değeri korunuyor.")
                    Else
                        ' Bu uyarı mesajı, hala eşleştirilemeyen kolonlar için kullanışlıdır.
                        Console.WriteLine($"Uyarı: '{col.FieldName}' kolonu TRECETEIZLE sonucunda bulunamadı (ana node).")
                    End If

                End If
            Next

            ' -- Diğer satırlar için liste yaklaşımı kullan --

            ' Dictionary: Key=Parent ID (String), Value= Eklenen Node
            ' Yeni reçetenin köküne mevcut node'u atıyoruz
            Dim nodeDict As New Dictionary(Of String, DevExpress.XtraTreeList.Nodes.TreeListNode)()
            ' The existing node stands in for the new recipe's root. Each child row added later
            ' registers its own ID here, so deeper rows can find their parent. A repeated ID makes
            ' Dictionary.Add throw, and that error ends in the outer catch.
            nodeDict.Add(yeniReceteParentId, node) ' Köke mevcut node'u ekle

            ' Mevcut node'un altındaki tüm alt node'ları sil
            node.Nodes.Clear()

            ' Diğer satırla başla
            For i As Integer = 1 To dt.Rows.Count - 1
                ' Row 0 was already mapped onto node, so the loop starts from the second row.
                Dim row As DataRow = dt.Rows(i)

                ' Parent ID ve Current ID'yi string olarak alalım, null veya boşsa string.Empty kullanalım
                Dim currentParentId As String = If(row.Table.Columns.Contains("PARENTID") AndAlso Not IsDBNull(row("PARENTID")), row("PARENTID").ToString(), String.Empty)
                ' Missing or DBNull IDs become empty strings, which the test below rejects.
                Dim currentId As String = If(row.Table.Columns.Contains("ID") AndAlso Not IsDBNull(row("ID")), row("ID").ToString(), String.Empty)


                ' Parent ID ve Current ID geçerli olmalı ve Parent Dictionary'de olmalı
                If (Not String.IsNullOrEmpty(currentParentId) AndAlso Not String.IsNullOrEmpty(currentId)) AndAlso nodeDict.ContainsKey(currentParentId) Then
                    Dim parentNode As DevExpress.XtraTreeList.Nodes.TreeListNode = nodeDict(currentParentId)

                    ' AppendNode with Nothing data adds an empty child as the parent's last node;
                    ' its cells are filled by the column loop below.
                    Dim newNode As DevExpress.XtraTreeList.Nodes.TreeListNode = parentNode.TreeList.AppendNode(Nothing, parentNode)

                    ' Öğe Numarasını hesapla (ParentOgeNumarasi + Sira)
                    Dim parentOgeNumarasi As String = parentNode.GetValue("URTEMRHAROGENO").ToString()
                    ' The count already includes the node just appended, so it is the child's
                    ' 1-based position. For example, a third child under parent "4.2" gets
                    ' "4.2.3".
                    Dim siraNumarasi As Integer = parentNode.Nodes.Count ' Yeni node eklendiğinden güncel sayı
                    Dim childOgeNumarasi As String = $"{parentOgeNumarasi}.{siraNumarasi}"

                    ' Parent stok kodunu al (sadece alt node'lar için)
                    Dim parentStokKod As Object = Nothing

                    Try
                        ' The parent's stock code is read only when the tree has that column. It
                        ' becomes the child's URTEMRHARUSTKOD, so each component points at the
                        ' item it belongs to.
                        If parentNode.TreeList.Columns.ColumnByFieldName("URTRECSTKKOD") IsNot Nothing Then
                            parentStokKod = parentNode.GetValue("URTRECSTKKOD")
                        End If
                    Catch ex As Exception
                        ' A failure here only leaves the üst kod empty; the child is still added.
                        Console.WriteLine($"Parent stok kodu alınırken hata (Node ID: {parentNode.GetValue("ID")}): {ex.Message}")
                    End Try

                    ' URTRECRECMIKTAR hesapla (URTRECHESMIKTAR * URTRECMIKTAR) - Talimat Miktarı * Maddenin Depoda Bulunması Gereken Miktar
                    Dim recMiktarHesaplanan As Decimal = 1D ' Varsayılan: 1 (miktar yoksa çarpma yapmasın)
                    ' The row's own recipe quantity; it falls back to 0 when the value is missing
                    ' or cannot be parsed.
                    Dim recMiktar As Decimal = 0D
                    Dim sonucMiktar As Decimal = 0D

                    Try
                        ' The parent's calculated quantity is the multiplier. For the root this is
                        ' the original value kept above. For deeper levels it is the product
                        ' already written into the parent, so quantities multiply down the tree.
                        Dim hesMiktarValue = parentNode.GetValue("URTRECHESMIKTAR")
                        If hesMiktarValue IsNot Nothing AndAlso Not IsDBNull(hesMiktarValue) Then
                            ' Commas are replaced before an invariant parse, so a value printed as
                            ' "2,5" reads as 2.5. An unparsable or empty value falls back to 1,
                            ' which leaves the row quantity unscaled.
                            If Not Decimal.TryParse(hesMiktarValue.ToString().Replace(",", "."), Globalization.NumberStyles.Any, Globalization.CultureInfo.InvariantCulture, recMiktarHesaplanan) Then
                                recMiktarHesaplanan = 1D
                            End If
                        Else
                            recMiktarHesaplanan = 1D
                        End If
                    Catch ex As Exception
                        recMiktarHesaplanan = 1D
                    End Try

                    Try
                        ' Önce URTRECRECMIKTAR kolonunu dene
                        Dim columnName As String = "URTRECRECMIKTAR"
                        ' The SELECT aliases URTRECMIKTAR to URTRECRECMIKTAR; the older name is
                        ' checked only when that alias is absent.
                        If Not row.Table.Columns.Contains(columnName) Then
                            ' Eğer URTRECRECMIKTAR yoksa eski isimle dene (geriye dönük uyumluluk)
                            columnName = "URTRECMIKTAR"
                        End If

                        If row.Table.Columns.Contains(columnName) AndAlso Not IsDBNull(row(columnName)) Then
                            If Not Decimal.TryParse(row(columnName).ToString().Replace(",", "."), Globalization.NumberStyles.Any, Globalization.CultureInfo.InvariantCulture, recMiktar) Then
                                recMiktar = 0D
                            End If
                        Else
                            recMiktar = 0D
                        End If
                    Catch ex As Exception
                        recMiktar = 0D
                    End Try

                    ' The required quantity is the parent's quantity times the row's quantity per
                    ' unit. For example, a root quantity of 4 and a row quantity of 2 give 8, and
                    ' a grandchild with 0.5 under it gets 4.
                    sonucMiktar = recMiktarHesaplanan * recMiktar

                    ' Yeni node'u gerçek DataRow'a eşle
                    ' İkizleri önlemek için kendi özyinelemeli yapısı yerine listeyi kullanıyoruz
                    For Each col As DevExpress.XtraTreeList.Columns.TreeListColumn In node.TreeList.Columns
                        ' The child keeps its own recipe quantity in URTRECRECMIKTAR, both
                        ' URTRECHESMIKTAR and URTRECMIKTAR receive the scaled product, and the
                        ' depot quantity starts at 0.
                        If dt.Columns.Contains(col.FieldName) Then ' 'dt' artık listenin tamamını özetliyor
                            If col.FieldName = "URTEMRHAROGENO" Then
                                ' Alt node için hesaplanan Öğe Numarasını ata
                                newNode.SetValue(col.FieldName, childOgeNumarasi)
                            ElseIf col.FieldName = "URTEMRHARUSTKOD" Then
                                ' Alt node'lar için üst kod, parent node'un stok kodu olmalı (bu bir reçete yapısıdır)
                                newNode.SetValue(col.FieldName, parentStokKod)
                            ElseIf col.FieldName = "URTRECRECMIKTAR" Then
                                newNode.SetValue(col.FieldName, recMiktar)
                            ElseIf col.FieldName = "URTRECHESMIKTAR" Then
                                newNode.SetValue(col.FieldName, sonucMiktar)
                            ElseIf col.FieldName = "URTRECMIKTAR" Then
                                newNode.SetValue(col.FieldName, sonucMiktar)
                            ElseIf col.FieldName = "URTRECDEPMIKTAR" Then
                                newNode.SetValue(col.FieldName, 0D)
                            Else
                                ' Diğer tüm kolonlar için direk atama yap
                                newNode.SetValue(col.FieldName, If(IsDBNull(row(col.FieldName)), Nothing, row(col.FieldName)))
                            End If
                        Else
                            ' When the result has no üst kod column, the parent's stock code is
                            ' still written so the link between levels is kept.
                            If col.FieldName = "URTEMRHARUSTKOD" Then
                                newNode.SetValue(col.FieldName, parentStokKod) ' URTEMRHARUSTKOD = parent node'un stok kodu
                            Else
                                Console.WriteLine($"Uyarı: '{col.FieldName}' kolonu TRECETEIZLE sonucunda bulunamadı (alt node).")
                            End If
                        End If
                    Next

                    ' Yeni node'u Dictionary'ye ekle (Key: Şu anki satırın ID'si, Value: Eklen node)
                    nodeDict.Add(currentId, newNode)

                Else
                    ' A skipped row only writes a console line; its ID is not registered, so rows
                    ' that name it as parent are skipped as well.
                    Console.WriteLine($"Atlandı: ParentID={currentParentId}, CurrentID={currentId} - Parent bulunamadı veya ID/ParentID eksik.")
                End If
            Next

            ' EndUpdate repaints once after all nodes are added, and ExpandAll then shows the
            ' whole new branch.
            node.TreeList.EndUpdate() ' Güncellemeyi tamamla
            node.TreeList.ExpandAll()

            If Baglan.State = ConnectionState.Open Then Baglan.Close()

        Catch ex As Exception
            ' Hata olursa EndUpdate çağrılmış olduğundan emin olun
            If node IsNot Nothing AndAlso node.TreeList IsNot Nothing Then node.TreeList.EndUpdate()
            ' The connection is not closed on this path; the next handler closes it before
            ' reopening.
            MessageBox.Show("Alternatif reçete güncellenirken hata oluştu: " & ex.Message, "Hata", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the record-information form for this order's reference number. It does nothing while
    ''' the reference box is blank, meaning the order is unsaved.
    ''' </summary>
    Private Sub btnKayitBilgisi_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKayitBilgisi.ItemClick
        Try
            If txtRefNo.Text.Trim = "" Then
                Exit Sub
            End If

            ' The empty third argument is passed to the form as given.
            Dim FrmKayitBilgi As New ObredexForms.FrmKayitBilgi(Obredex.Enums.Moduller.ÜretimEmri, txtRefNo.Text.Trim, "")
            FrmKayitBilgi.Show()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the whole production order in one transaction. It first refuses when depot requests,
    ''' purchase requests or work-order lines have already been published from it. It then deletes
    ''' every table keyed by the order ID, writes a log entry and a notification, and resets the
    ''' form.
    ''' </summary>
    Private Sub btnSil_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSil.ItemClick
        Try
            ' Only an OK answer continues; any other answer leaves the record untouched.
            If Msg.Sor(Msg.AskDelete, False) = DialogResult.OK Then

            Else
                Exit Sub
            End If

            ' Non-numeric text in the reference field throws here and ends in the outer catch,
            ' which shows the error.
            Dim ID As Integer = txtRefNo.Text.Trim
            ' A reference of zero means the order was never saved, so there is nothing to delete.
            If ID = "0" Then
                Msg.Mesaj("Silinecek Kayıt Bulunamadı ...", True)
                Exit Sub
            End If

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim komutText As New SqlCommand
            komutText.Connection = Baglan
            ' All checks and deletes share this transaction, so the order is removed completely or
            ' not at all.
            Dim Transaction As SqlTransaction = Baglan.BeginTransaction
            komutText.Transaction = Transaction

            Try

                'Depo Talepleri Yayınlanmışmı kontrol et.
                komutText.CommandText = "SELECT COUNT(*) FROM " & Islemler.SirketName & "..TDEPTALHAR WHERE TALHARKAYNAKREF=" & ID & " AND TALHARKAYNAK=" & Moduller.ÜretimEmri & ""
                ' Depot request rows that point back to this order, by source module and source
                ' reference, block the delete.
                Dim varmi As Integer = komutText.ExecuteScalar
                If varmi > 0 Then
                    Msg.Mesaj("Depo Talepleri Yayınlanmış Üretim Emri Silinemez ...", True)
                    Transaction.Rollback()
                    Exit Sub
                End If

                'Satınalma Talepleri Yayınlanmışmı kontrol et.
                komutText.CommandText = "SELECT COUNT(*) FROM " & Islemler.SirketName & "..SATTALEP WITH(NOLOCK) WHERE TALKAYNAKID=" & ID & " AND TALKAYNAK=" & Moduller.ÜretimEmri & ""
                ' Purchase requests published from this order block the delete in the same way.
                varmi = komutText.ExecuteScalar
                If varmi > 0 Then
                    Msg.Mesaj("Satınalma Talepleri Yayınlanmış Üretim Emri Silinemez ...", True)
                    Transaction.Rollback()
                    Exit Sub
                End If

                ' İş Emirleri yayınlanmış mı kontrol et
                komutText.CommandText = "SELECT COUNT(*) FROM " & Islemler.SirketName & "..TURTISHAR WHERE URTISHARURTEMRID=" & ID & ""
                ' Any line in TURTISHAR for this order means its operations were published as work
                ' orders, and the delete stops.
                Dim yayinlananOprSayisi As Integer = komutText.ExecuteScalar
                If yayinlananOprSayisi > 0 Then
                    Msg.Mesaj("İş Emirleri Yayınlanmış Üretim Emri Silinemez ...", True)
                    Transaction.Rollback()
                    Exit Sub
                End If

                'Sil 
                komutText.CommandText = "DELETE FROM " & Islemler.SirketName & "..TURTEMRMRP WHERE URTEMRMRPEMRID=" & ID & ""
                ' The detail tables keyed by this ID are cleared one by one: MRP, Gantt,
                ' operations, requirements, depot, purchase-request links and the order lines. The
                ' TURTEMRFIS header is removed last.
                komutText.ExecuteNonQuery()

                komutText.CommandText = "DELETE FROM " & Islemler.SirketName & "..TURTEMRGANTT WHERE URTEMRGANTTEMRID=" & ID & ""
                komutText.ExecuteNonQuery()

                komutText.CommandText = "DELETE FROM " & Islemler.SirketName & "..TURTEMRISOPR WHERE URTEMRISOPREMRID=" & ID & ""
                komutText.ExecuteNonQuery()

                komutText.CommandText = "DELETE FROM " & Islemler.SirketName & "..TURTEMRIHT WHERE URTEMRIHTEMRID=" & ID & ""
                komutText.ExecuteNonQuery()

                komutText.CommandText = "DELETE FROM " & Islemler.SirketName & "..TURTEMRDEP WHERE URTEMRDEPEMRID=" & ID & ""
                komutText.ExecuteNonQuery()

                komutText.CommandText = "DELETE FROM " & Islemler.SirketName & "..TURTEMRSATTALEP WHERE URTEMRTALEMRID=" & ID & ""
                komutText.ExecuteNonQuery()

                komutText.CommandText = "DELETE FROM " & Islemler.SirketName & "..TURTEMRHAR WHERE URTEMRHARFISID=" & ID & ""
                komutText.ExecuteNonQuery()

                komutText.CommandText = "DELETE FROM " & Islemler.SirketName & "..TURTEMRFIS WHERE URTEMRID=" & ID & ""
                komutText.ExecuteNonQuery()

                Dim mnr As New ManageUretim(komutText, Islemler.MasterName, Islemler.KulKod, Islemler.SirketName)
                ' The log is written on komutText, so it joins the transaction and is rolled back
                ' if the commit is never reached.
                mnr.InsertUrtLog(Now, ObredexCommon.Obredex.Enums.UrtLogKonu.FışSil, "", "", ID, 0, Islemler.KulKod, txtEvrakNo1.Text.Trim & " Numaralı Üretim Emri Silindi.", "", "", "", "", 0, 0, 0, 0, 0, "")

                Dim bildirim As New ManageBildirim(komutText, Islemler.MasterName, Islemler.KulKod, Islemler.KulAdi, Islemler.SirketName)
                bildirim.BildirimYaz(BildirimIslem.Uretim, UrtLogKonu.FışSil, NotifyType.BaskaKonu, "", ID, "")

                ' The form is reset only after a successful commit; a failure before it leaves the
                ' screen showing the order.
                Transaction.Commit()

                Yeni(UretimEmriFisTipNo)
                Msg.Mesaj(Msg.Deleted, False)

            Catch ex As Exception
                Try
                    Transaction.Rollback() 'Transactiondan önce bir hata olursa hata verir onu yakalıyor.
                Catch ex2 As Exception
                    Msg.Hata(ex2)
                End Try
                ' The original error is shown after any rollback error, so the user sees both.
                Msg.Hata(ex)
            End Try

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the purchase-request entry form prefilled for this order. The source module and source
    ''' ID are set so the saved request points back to the order. The request itself is saved by
    ''' that form.
    ''' </summary>
    Private Sub btnYenidenSatTalepOlustur_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYenidenSatTalepOlustur.ItemClick
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim komutText As New SqlCommand
            komutText.Connection = Baglan

            Dim frm As New ObredexSatinAlmaForms.FrmSatTalepGiris
            frm.YeniSatinAlmaTalep()
            frm.txtAciklama.Text = "Üretim Emri No : " & txtEvrakNo1.Text.Trim & " - Reçete Kodu : " & txtRecKod.Text.Trim
            frm.txtKaynak.EditValue = Moduller.ÜretimEmri
            ' CInt rejects a blank or non-numeric reference. Like any other error here, it ends in
            ' the empty catch without a message.
            frm.txtKaynakId.Text = CInt(txtRefNo.Text).ToString
            frm.txtTalepEden.EditValue = Islemler.KulKod
            ' The success message appears only when the entry form closes with OK.
            If frm.ShowDialog() = DialogResult.OK Then
                Msg.Mesaj("Satınalma Talebi Başarıyla Eklendi ...", False)
            End If

            If Baglan.State = ConnectionState.Open Then Baglan.Close()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Seçili, henüz SATTALEP'e yayınlanmamış talep satırlarını satınalma talebi ekranında açar; Kaydet'ten sonra
    ''' yazılan talebin numarası emrin satırına işlenir, log yazılır ve liste yenilenir.
    ''' </summary>
    Private Sub btnSatinalmaOnayaGonder_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSatinalmaOnayaGonder.ItemClick
        Try
            ' A blank reference becomes 0 and is refused below. Text that is not a number makes
            ' CInt throw, and the outer catch shows the error.
            Dim UretimEmriRefNo As Integer = If(txtRefNo.Text.Trim = "", 0, CInt(txtRefNo.Text.Trim))
            If UretimEmriRefNo = 0 Then
                Msg.Mesaj("Kayıt Edilmemiş Bir Üretim Emri İçin Satınalma Talebi Yayınlayamazsınız ...", True)
                Exit Sub
            End If
            ' Each selected grid row becomes a request model stamped with the current time, the
            ' current user, this module as source and the order's ID. Rows listed in
            ' lockedRowsSatinalma are skipped.
            Dim view = UserTopluTalep1.GridViewSatTalepTop
            Dim LTALEP As New List(Of ObredexCommon.Obredex.Data.PrileZo.Models.ModelSatinalmaGrup.TALEP)
            For Each i In view.GetSelectedRows()
                Dim Deger = Function(alan As String) view.GetRowCellValue(i, alan).ToString.Trim
                ' Deger trims the cell text; the lock list is checked against that trimmed TALID.
                If lockedRowsSatinalma.Contains(Deger("TALID")) Then Continue For
                LTALEP.Add(New ObredexCommon.Obredex.Data.PrileZo.Models.ModelSatinalmaGrup.TALEP With {.TALTAR = Now, .TALTALEPTAR = Now, .TALSATONTAR = Now,
                    .TALTALEPEDEN = Islemler.KulKod, .TALKODTIP = 1, .TALSTKKOD = Deger("TALSTKKOD"), .TALSTKCINS = Deger("TALSTKCINS"), .TALSTKBRM = Deger("TALSTKBRM"),
                    .TALMIKTAR = CDec(view.GetRowCellValue(i, "TALMIKTAR")), .TALDEPO = Deger("TALDEPO"), .TALCARKOD = Deger("TALCARKOD"), .TALCARUNVAN = Deger("TALCARUNVAN"),
                    .TALACIKLAMA = If(Deger("TALACIKLAMA") = "", "Üretim Emri No : " & txtEvrakNo1.Text.Trim & " - Reçete Kodu : " & txtRecKod.Text.Trim, Deger("TALACIKLAMA")),
                    .TALACIKLAMA1 = Deger("TALACIKLAMA1"), .TALOZKOD1 = Deger("TALOZKOD1"), .TALKAYNAK = Moduller.ÜretimEmri, .TALKAYNAKID = UretimEmriRefNo,
                    .TALDURUM = 1, .TALTAKIPNO = Deger("TALTAKIPNO")})
            Next
            ' This also covers a selection made up only of locked rows.
            If LTALEP.Count = 0 Then
                Msg.Mesaj("Lütfen Önce Yayınlanacak Bir Satınalma Talebi Seçiniz ...", True)
                Exit Sub
            End If
            If Msg.Sor("Seçili Satırlar İçin Satınalma Talebi Yayınlamak İstediğinize Emin Misiniz ...", False) <> DialogResult.OK Then Exit Sub

            Dim FrmTalep As New ObredexSatinAlmaForms.FrmSatTalepGirisTop
            ' The list is handed to the bulk request form, which writes SATTALEP. A cancel there
            ' leaves this order's rows unchanged.
            FrmTalep.UserTopluTalep1.Yeni(LTALEP)
            If FrmTalep.ShowDialog() <> DialogResult.OK Then Exit Sub

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            ' This second transaction only links rows already written by the form back to the
            ' order, then logs and notifies.
            Dim komut As New SqlCommand With {.Connection = Baglan}
            Dim tra As SqlTransaction = Baglan.BeginTransaction
            komut.Transaction = tra
            Try
                Dim mng As New ManageUretim(komut, Islemler.MasterName, Islemler.KulKod, Islemler.SirketName)
                For Each Talep In LTALEP
                    ' Yazılan talep satırı takip numarası, stoğu ve kaynağıyla bulunur; numarası emrin satırına işlenir.
                    komut.Parameters.Clear()
                    komut.Parameters.AddWithValue("@TakipNo", Talep.TALTAKIPNO)
                    komut.Parameters.AddWithValue("@EmrId", UretimEmriRefNo)
                    komut.Parameters.AddWithValue("@Kaynak", CInt(Moduller.ÜretimEmri))
                    komut.Parameters.AddWithValue("@StkKod", Talep.TALSTKKOD)
                    ' TOP 1 with ORDER BY TALID DESC picks the newest request matching the
                    ' tracking number, stock code and source. This works only if the bulk form
                    ' kept TALTAKIPNO as given.
                    komut.CommandText = "SELECT TOP 1 TALID, TALNO FROM " & Islemler.SirketName & "..SATTALEP WHERE TALTAKIPNO=@TakipNo AND TALSTKKOD=@StkKod AND TALKAYNAKID=@EmrId AND TALKAYNAK=@Kaynak ORDER BY TALID DESC"
                    Dim Yazilan As New DataTable
                    Call New SqlDataAdapter(komut).Fill(Yazilan)
                    ' A request with no matching row is skipped: nothing is linked and nothing is
                    ' logged for it.
                    If Yazilan.Rows.Count = 0 Then Continue For
                    ' The link parameters are added to those already on the command, so the UPDATE
                    ' reuses @TakipNo, @EmrId and @StkKod.
                    komut.Parameters.AddWithValue("@TalId", Yazilan.Rows(0)("TALID"))
                    komut.Parameters.AddWithValue("@TalNo", Yazilan.Rows(0)("TALNO").ToString)
                    komut.CommandText = "UPDATE " & Islemler.SirketName & "..TURTEMRSATTALEP SET URTEMRTALTALID=@TalId, URTEMRTALTALNO=@TalNo WHERE URTEMRTALEMRID=@EmrId AND URTEMRTALTAKIPNO=@TakipNo AND URTEMRTALSTKKOD=@StkKod"
                    komut.ExecuteNonQuery()
                    ' Clearing here gives the log call a command with no leftover parameters.
                    komut.Parameters.Clear()
                    mng.InsertUrtLog(Now, UrtLogKonu.SatinalmaTalebiYayinla, Talep.TALSTKKOD, "", UretimEmriRefNo, CInt(Yazilan.Rows(0)("TALID")), Islemler.KulKod, Talep.TALSTKKOD & " Kodlu Stok İçin Satınalma Talebi Yayınlandı.", "", "", "", "", 0, 0, 0, 0, 0, Talep.TALTAKIPNO)
                Next
                Dim bildirim As New ManageBildirim(komut, Islemler.MasterName, Islemler.KulKod, Islemler.KulAdi, Islemler.SirketName)
                ' One notification covers the whole batch after the loop.
                bildirim.BildirimYaz(BildirimIslem.Uretim, UrtLogKonu.SatinalmaTalebiYayinla, NotifyType.BaskaKonu, "", UretimEmriRefNo, "")
                tra.Commit()
            Catch ex As Exception
                Try
                    ' A failing rollback is ignored so the original error is the one reported.
                    ' Exit Sub then skips the grid refresh.
                    tra.Rollback()
                Catch ex2 As Exception
                End Try
                Msg.Hata(ex)
                Exit Sub
            End Try
            ' Both grids reload after the commit on fresh commands, because the old one is still
            ' tied to the finished transaction.
            SatinalmaTalepleriniGetir(UretimEmriRefNo, New SqlCommand With {.Connection = Baglan})
            LogGetir(UretimEmriRefNo, New SqlCommand With {.Connection = Baglan})
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Mesaj("Satınalma Talepleri Başarıyla Yayınlandı ...", False)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the add-operation form for the focused work-order row's operation ID. On OK it reloads
    ''' the work-order grid; with no focused row the click does nothing.
    ''' </summary>
    Private Sub btnOperasyonEkle_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOperasyonEkle.ItemClick
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim komutText As New SqlCommand
            komutText.Connection = Baglan

            ' A negative handle means no data row is focused.
            If GridViewIsemri.FocusedRowHandle >= 0 Then
                Dim frm As New FrmUretimEmriOperasyonEkle(GridViewIsemri.GetFocusedRowCellValue("URTISHAROPRID"))
                If frm.ShowDialog() = DialogResult.OK Then
                    Msg.Mesaj("İş Emri Başarıyla Eklendi ...", False)

                    ' The reload is passed the reference number as text.
                    IsEmirleriniGetir(txtRefNo.Text.Trim, komutText)

                End If
            End If

            If Baglan.State = ConnectionState.Open Then Baglan.Close()

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Seçili, yayınlanmamış operasyonları sekmenin fiş tipi ve özel kodlarıyla tek iş emri fişi (TURTISFIS/TURTISHAR)
    ''' olarak yayınlar; operasyon satırlarını ve emrin iş emri numarasını günceller, log yazar, listeyi yeniler.
    ''' </summary>
    Private Sub btnIsEmriYayinla_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnIsEmriYayinla.ItemClick
        ' A blank reference means the order is unsaved and becomes 0. A non-numeric reference
        ' makes CInt throw, and the outer catch reports it.
        Try
            Dim UretimEmriRefNo As Integer = If(txtRefNo.Text.Trim = "", 0, CInt(txtRefNo.Text.Trim))
            If UretimEmriRefNo = 0 Then
                Msg.Mesaj("Kayıt Edilmemiş Bir Üretim Emri İçin İş Emri Yayınlayamazsınız ...", True)
                Exit Sub
            End If
            ' Selected rows whose operation ID is in lockedRowsIsEmirleri are dropped before
            ' anything is checked.
            Dim Satirlar = GridViewIsemri.GetSelectedRows().Where(Function(i) Not lockedRowsIsEmirleri.Contains(CInt(GridViewIsemri.GetRowCellValue(i, "URTISHAROPRID")))).ToList
            If Satirlar.Count = 0 Then
                Msg.Mesaj("Lütfen Önce Yayınlanacak Bir Operasyon Seçiniz ...", True)
                Exit Sub
            End If
            ' When OperasyonSiraNumaralariGecerli returns False, the handler stops before asking
            ' the user.
            If Not OperasyonSiraNumaralariGecerli() Then Exit Sub
            ' An empty fiş tipi selection becomes 0, which the next check refuses.
            Dim FisTipNo As Integer = If(txtIsEmriFisTipi.EditValue Is Nothing OrElse txtIsEmriFisTipi.EditValue.ToString.Trim = "", 0, CInt(txtIsEmriFisTipi.EditValue))
            If FisTipNo = 0 Then
                Msg.Mesaj("Lütfen İş Emri Fiş Tipini Seçiniz ...", True)
                Exit Sub
            End If
            If Msg.Sor("Seçili Operasyonları İş Emri Olarak Yayınlamak İstediğinize Emin Misiniz ...", False) <> DialogResult.OK Then Exit Sub

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim komut As New SqlCommand With {.Connection = Baglan}
            Dim tra As SqlTransaction = Baglan.BeginTransaction
            komut.Transaction = tra
            Dim IsEmriId As Integer
            Try
                Dim FisTip As New ObredexCommon.Obredex.Data.Eta.Manage.ManageFisTip(komut, FisTipNo, Moduller.Uretim, Islemler.MasterName, Islemler.SirketName)
                Dim IsEmriNo As String = txtEvrakNo1.Text.Trim
                ' The fiş number defaults to the order's evrak number. A fiş type with a nonzero
                ' URTFTEVRAKNO has its number drawn through GetEtaEvrakNo on this same command,
                ' inside the transaction.
                If FisTip.ParamFisTip.Uretim.URTFTEVRAKNO <> 0 Then IsEmriNo = ObredexCommon.Obredex.Data.Eta.Genel.GetEtaEvrakNo(Moduller.Uretim, FisTip.ParamFisTip.Uretim.URTFTEVRAKNO, komut)
                komut.CommandText = "INSERT INTO " & Islemler.SirketName & "..TURTISFIS (URTISTIPNO,URTISTAR,URTISNO,URTISNO2,URTISACIKLAMA,URTISOZKOD1,URTISOZKOD2,URTISOZKOD3,URTISILKKULKOD,URTISILKTAR,URTISSONKULKOD,URTISSONTAR)
VALUES (@TipNo,@Tar,@No,@No2,@Aciklama,@OzKod1,@OzKod2,@OzKod3,@KulKod,GETDATE(),@KulKod,GETDATE()) SELECT SCOPE_IDENTITY()"
                komut.Parameters.AddWithValue("@TipNo", FisTipNo)
                komut.Parameters.AddWithValue("@Tar", Now)
                komut.Parameters.AddWithValue("@No", IsEmriNo)
                komut.Parameters.AddWithValue("@No2", txtEvrakNo1.Text.Trim)
                komut.Parameters.AddWithValue("@Aciklama", "Üretim Emri No : " & txtEvrakNo1.Text.Trim & " - Reçete Kodu : " & txtRecKod.Text.Trim)
                komut.Parameters.AddWithValue("@OzKod1", txtIsEmriOzKod1.Text.Trim)
                komut.Parameters.AddWithValue("@OzKod2", txtIsEmriOzKod2.Text.Trim)
                komut.Parameters.AddWithValue("@OzKod3", txtIsEmriOzKod3.Text.Trim)
                komut.Parameters.AddWithValue("@KulKod", Islemler.KulKod)
                ' SELECT SCOPE_IDENTITY() in the same batch returns the new header ID. It becomes
                ' @FisId for every line and the order's URTEMRISEMRIREFNO.
                IsEmriId = CInt(komut.ExecuteScalar)

                Dim mng As New ManageUretim(komut, Islemler.MasterName, Islemler.KulKod, Islemler.SirketName)
                ' Her bileşenin operasyonları kendi iş emri numarasıyla yayınlanır (sıra no'ları bileşen başına 10'dan başlar):
                ' bileşenin daha önce yayınlanmış bir numarası varsa o, yoksa fişin numarası ve bileşenin listedeki sırası.
                Dim Bilesen = Function(r As Integer) String.Join("|", {"RECKOD", "USTRECKOD", "STKKOD", "STKCINS", "STKBRM"}.Select(Function(a) Convert.ToString(GridViewIsemri.GetRowCellValue(r, "URTISHAR" & a)).Trim.ToUpperInvariant))
                ' Keys are built for every data row, not just the selected ones, and looked up by
                ' row handle. This depends on handles running 0 to DataRowCount-1, as they do in
                ' an ungrouped view.
                Dim Anahtarlar = Enumerable.Range(0, GridViewIsemri.DataRowCount).Select(Bilesen).ToList
                Dim Bilesenler = Anahtarlar.Distinct.ToList
                For Each i In Satirlar
                    Dim Deger = Function(alan As String) GridViewIsemri.GetRowCellValue(i, alan)
                    Dim OprId As Integer = CInt(Deger("URTISHAROPRID"))
                    Dim TakipNo As String = Deger("URTISHARTAKIPNO").ToString.Trim
                    ' A row without a tracking number gets order ID and operation ID joined by
                    ' "-", for example 15-42.
                    If TakipNo = "" Then TakipNo = UretimEmriRefNo & "-" & OprId
                    Dim OprIsEmriNo As String = Deger("URTISHARISEMRNO").ToString.Trim
                    ' A number already on the row wins. Next comes any non-empty number on a row
                    ' with the same component key. Otherwise the fiş number gets the component's
                    ' 1-based position among distinct keys. For example, with fiş number "UE-15"
                    ' and components A, B, A, C in grid order, C gets "UE-15-3". Two new
                    ' operations of one component get the same number, because the fallback
                    ' depends only on the key.
                    If OprIsEmriNo = "" Then OprIsEmriNo = If(Enumerable.Range(0, Anahtarlar.Count).Where(Function(r) Anahtarlar(r) = Anahtarlar(i)).Select(Function(r) Convert.ToString(GridViewIsemri.GetRowCellValue(r, "URTISHARISEMRNO")).Trim).FirstOrDefault(Function(no) no <> ""),
                                                              IsEmriNo & "-" & (Bilesenler.IndexOf(Anahtarlar(i)) + 1))
                    komut.Parameters.Clear()
                    komut.Parameters.AddWithValue("@FisId", IsEmriId)
                    komut.Parameters.AddWithValue("@OprId", OprId)
                    komut.Parameters.AddWithValue("@EmrId", UretimEmriRefNo)
                    komut.Parameters.AddWithValue("@TakipNo", TakipNo)
                    komut.Parameters.AddWithValue("@IsEmriNo", OprIsEmriNo)
                    komut.Parameters.AddWithValue("@Tar", Now)
                    For Each Alan In {"DEPOKOD", "RECKOD", "USTRECKOD", "STKKOD", "STKCINS", "STKBRM", "MIKTAR", "ISTASYON", "OPERASYON", "SONRAKIOPR", "ACIKLAMA", "BASTAR", "BITTAR", "SURE", "EKSURE", "SIRANO"}
                        ' Nothing cells become DBNull.Value, so every column parameter exists even
                        ' when the grid cell is empty.
                        komut.Parameters.AddWithValue("@" & Alan, If(Deger("URTISHAR" & Alan), DBNull.Value))
                    Next
                    komut.CommandText = "INSERT INTO " & Islemler.SirketName & "..TURTISHAR (URTISHARFISID,URTISHAROPRID,URTISHARURTEMRID,URTISHAROPRTAKIPNO,URTISHARISEMRNO,URTISHARTAR,
URTISHARDEPOKOD,URTISHARRECKOD,URTISHARUSTRECKOD,URTISHARSTKKOD,URTISHARSTKCINS,URTISHARSTKBRM,URTISHARMIKTAR,URTISHARISTASYON,URTISHAROPERASYON,
URTISHARSONRAKIOPR,URTISHARACIKLAMA,URTISHARBASTAR,URTISHARBITTAR,URTISHARSURE,URTISHAREKSURE,URTISHARSIRANO)
VALUES (@FisId,@OprId,@EmrId,@TakipNo,@IsEmriNo,@Tar,@DEPOKOD,@RECKOD,@USTRECKOD,@STKKOD,@STKCINS,@STKBRM,@MIKTAR,@ISTASYON,@OPERASYON,
@SONRAKIOPR,@ACIKLAMA,@BASTAR,@BITTAR,@SURE,@EKSURE,@SIRANO)"
                    komut.ExecuteNonQuery()
                    ' The operation row is updated with the fiş ID, tracking number, work-order
                    ' number and planning fields just published. The next-operation value goes
                    ' into URTEMRISOPRSONOPERASYON.
                    komut.CommandText = "UPDATE " & Islemler.SirketName & "..TURTEMRISOPR SET URTEMRISOPRISFISID=@FisId, URTEMRISOPRTAKIPNO=@TakipNo, URTEMRISOPRISEMRNO=@IsEmriNo,
URTEMRISOPRDEPOKOD=@DEPOKOD, URTEMRISOPRISTASYON=@ISTASYON, URTEMRISOPROPERASYON=@OPERASYON, URTEMRISOPRSONOPERASYON=@SONRAKIOPR,
URTEMRISOPRBASTAR=@BASTAR, URTEMRISOPRBITTAR=@BITTAR, URTEMRISOPRSURE=@SURE, URTEMRISOPREKSURE=@EKSURE, URTEMRISOPRSIRANO=@SIRANO WHERE URTEMRISOPRID=@OprId"
                    komut.ExecuteNonQuery()
                    komut.Parameters.Clear()
                    ' Each operation gets its own log line carrying the work-order number and
                    ' tracking number.
                    mng.InsertUrtLog(Now, UrtLogKonu.YeniGirdi, Deger("URTISHARSTKKOD").ToString.Trim, "", UretimEmriRefNo, IsEmriId, Islemler.KulKod, OprIsEmriNo & " Numaralı İş Emrine " & Deger("URTISHAROPERASYON").ToString.Trim & " Operasyonu Yayınlandı.", "", "", "", "", 0, 0, 0, 0, 0, TakipNo)
                Next

                ' The order header always points at the newest fiş, so a later publish replaces
                ' this ID.
                komut.Parameters.AddWithValue("@FisId", IsEmriId)
                komut.Parameters.AddWithValue("@EmrId", UretimEmriRefNo)
                komut.CommandText = "UPDATE " & Islemler.SirketName & "..TURTEMRFIS SET URTEMRISEMRIREFNO=@FisId WHERE URTEMRID=@EmrId"
                komut.ExecuteNonQuery()
                komut.Parameters.Clear()
                Dim bildirim As New ManageBildirim(komut, Islemler.MasterName, Islemler.KulKod, Islemler.KulAdi, Islemler.SirketName)
                bildirim.BildirimYaz(BildirimIslem.Uretim, UrtLogKonu.YeniGirdi, NotifyType.BaskaKonu, "", UretimEmriRefNo, "")
                tra.Commit()
            Catch ex As Exception
                Try
                    tra.Rollback()
                Catch ex2 As Exception
                End Try
                Msg.Hata(ex)
                Exit Sub
            End Try

            ' The form shows the new fiş ID only after a successful commit.
            txtIsEmriRefNo.Text = IsEmriId.ToString
            IsEmirleriniGetir(UretimEmriRefNo, New SqlCommand With {.Connection = Baglan})
            LogGetir(UretimEmriRefNo, New SqlCommand With {.Connection = Baglan})
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Mesaj("İş Emirleri Başarıyla Yayınlandı ...", False)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the export form on the MRP grid; any error is discarded without a message.
    ''' </summary>
    Private Sub btnMrpDisaVer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMrpDisaVer.ItemClick
        Try
            Dim Frm As New ObredexForms.FrmExport(GridViewMRP, "MRP Listesi")
            Frm.Show()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reloads only the log grid. A blank or non-numeric reference makes CInt throw, and the empty
    ''' catch drops that error.
    ''' </summary>
    Private Sub btnYenile_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYenile.ItemClick
        Try
            If CInt(txtRefNo.Text.Trim) = 0 Then
                Exit Sub
            End If

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim komutText As New SqlCommand
            komutText.Connection = Baglan

            LogGetir(txtRefNo.Text.Trim, komutText)

            If Baglan.State = ConnectionState.Open Then Baglan.Close()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Deletes the focused operation after confirmation, unless it already has published work-order
    ''' lines. These statements run without a transaction, so each one commits as it runs.
    ''' </summary>
    Private Sub btnOperasyonSil_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOperasyonSil.ItemClick
        Try


            ' With no focused row there is nothing to delete, and the click does nothing.
            If GridViewIsemri.FocusedRowHandle < 0 Then Exit Sub
            ' The values are read before any dialog opens, so they refer to the row focused at the
            ' click.
            Dim stk = GridViewIsemri.GetFocusedRowCellValue("URTISHARSTKKOD").ToString
            Dim opr = GridViewIsemri.GetFocusedRowCellValue("URTISHAROPERASYON").ToString
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim komutText As New SqlCommand
            komutText.Connection = Baglan
            komutText.CommandText = "SELECT URTROTAACIKLAMA FROM " & Islemler.SirketName & "..TURTROTA WHERE URTROTAKOD=@OPRKOD"
            komutText.Parameters.AddWithValue("@OPRKOD", opr)
            ' The operation's description is looked up only for the confirmation text; an unknown
            ' code gives Nothing, so the text shows no name.
            Dim opracik As String = komutText.ExecuteScalar
            ' The parameters are cleared so the later commands, which embed their values directly,
            ' start with none.
            komutText.Parameters.Clear()
            If Msg.Sor(stk & " Kodlu Stok İçin " & opracik & " Operasyonunu Silmek İstediğinizden Emin Misiniz ...", True) = DialogResult.OK Then
                Dim oprid As Integer = GridViewIsemri.GetFocusedRowCellValue("URTISHAROPRID").ToString
                Dim turref As String = GridViewIsemri.GetFocusedRowCellValue("URTISHARTAKIPNO").ToString
                Dim isemirno As String = GridViewIsemri.GetFocusedRowCellValue("URTISHARISEMRNO").ToString
                komutText.CommandText = "SELECT COUNT(*) FROM " & Islemler.SirketName & "..TURTISHAR WHERE URTISHAROPRID=" & oprid & ""
                ' Any TURTISHAR line carrying this operation ID means it was published, and the
                ' delete is refused.
                Dim yayinlandimi As Integer = komutText.ExecuteScalar
                If yayinlandimi > 0 Then
                    Msg.Mesaj(isemirno & " Numaralı İş Emrine Ait Yayınlanmış Operasyon Bulunmaktadır!" & vbCrLf &
                              "Lütfen Önce Operasyonları Yayından Kaldırınız.", True)
                    Exit Sub
                End If

                komutText.CommandText = "DELETE FROM " & Islemler.SirketName & "..TURTEMRISOPR WHERE URTEMRISOPRID=" & oprid & ""
                komutText.ExecuteNonQuery()

                Dim mnr As New ManageUretim(komutText, Islemler.MasterName, Islemler.KulKod, Islemler.SirketName)
                ' The log records the operation code and the tracking number read from the grid
                ' before the delete.
                mnr.InsertUrtLog(Now, ObredexCommon.Obredex.Enums.UrtLogKonu.OperasyonSil, stk, "", txtRefNo.Text.Trim, 0, Islemler.KulKod, isemirno & " Numaralı İş Emrine Ait " & opr & " Adlı Operasyon Silindi.", "", "", "", "", 0, 0, 0, 0, 0, turref)
                Dim bildirim As New ManageBildirim(komutText, Islemler.MasterName, Islemler.KulKod, Islemler.KulAdi, Islemler.SirketName)
                bildirim.BildirimYaz(BildirimIslem.Uretim, UrtLogKonu.OperasyonSil, NotifyType.BaskaKonu, stk, txtRefNo.Text.Trim, "")

                ' The grid is reloaded before the success message, so the deleted row is already
                ' gone when the message appears.
                IsEmirleriniGetir(txtRefNo.Text.Trim, komutText)

                Msg.Mesaj("Operasyon Başarıyla Silindi.", False)


            End If

        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            ' Finally closes the connection on every exit, including the Exit Sub paths and
            ' errors.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Sub

End Class
