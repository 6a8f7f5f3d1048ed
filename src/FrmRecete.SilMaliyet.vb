' Handles events for a recipe form. It colours a status field, opens pickers and new-record
' dialogs, opens recipes in new modal copies of this form, and prints or exports. It also deletes
' the current recipe and keeps the operations grid's per-row costs in sync with the focused row of
' treelistRecete. Deletion runs on the shared connection Baglan in a fixed order: confirm the card
' exists, refuse if production orders use it, ask twice, then delete, log and notify in one
' transaction. A cell edit in GridViewOpr runs yantopla, then OperasyonSure, then SaveGridChanges,
' and the operasyonYanBekle flag stops yantopla's own writes from re-running that chain. Handlers
' whose Catch is empty show no message when they fail.
Imports System.Data.SqlClient
Imports DevExpress.Data.Helpers
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraPrinting
Imports ObredexCommon
Imports ObredexCommon.Obredex.Enums
Imports ObredexCommon.Obredex.Data.TTech
Imports ObredexCommon.Obredex.Localize
Imports ObredexCommon.Obredex.Editors

Partial Public Class FrmRecete
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' White text on the skin's Information colour when EditValue equals True, and on the Critical
    ''' colour for any other value.
    ''' </summary>
    Private Sub txtDurum_EditValueChanged(sender As Object, e As EventArgs) Handles txtDurum.EditValueChanged
        Try
            txtDurum.Properties.Appearance.ForeColor = Color.White
            ' Exit Sub stops the Critical assignment below from overwriting the Information
            ' colour.
            If txtDurum.EditValue = True Then
                txtDurum.Properties.Appearance.BackColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Information
                Exit Sub
            End If
            txtDurum.Properties.Appearance.BackColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Critical
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' On OK the first selected depot's DepKod fills the field; if the dialog returns no rows,
    ''' Result(0) throws and the empty Catch leaves the field unchanged.
    ''' </summary>
    Private Sub txtDepoKodu_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles txtDepoKodu.ButtonClick
        Try
            Dim Frm As New ObredexForms.FrmListDepo
            If Frm.ShowDialog() = DialogResult.OK Then
                txtDepoKodu.Text = Frm.Result(0).DepKod
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        Try
            ' Yeni puts the operation-group form into new-record mode before it is shown modally.
            Dim yeniofg As New FrmOperasyonGrupTan
            yeniofg.Yeni()
            yeniofg.ShowDialog()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub SimpleButton5_Click(sender As Object, e As EventArgs) Handles SimpleButton5.Click
        Try
            ' Same pattern as the group button: new-record mode via Yeni, then a modal dialog.
            Dim yeniofg As New FrmOperasyon
            yeniofg.Yeni()
            yeniofg.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            ' Shows the tree list's column chooser so the user can hide or show columns.
            treelistRecete.ColumnsCustomization()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem26_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeniStokKarti.ItemClick
        Try
            ' Yeni_stok opens the stock card form empty for a new item.
            Dim frm As New ObredexStokForms.FrmStkKart
            frm.Yeni_stok()
            frm.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMamKart_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMamKart.ItemClick
        Try
            Dim frm As New ObredexStokForms.FrmStkKart
            ' Loads the stock card of the trimmed product code; txtmamkod_TextChanged keeps this
            ' button disabled while that code is blank.
            frm.Eski_stok(txtmamkod.Text.Trim)
            frm.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub txtmamkod_TextChanged(sender As Object, e As EventArgs) Handles txtmamkod.TextChanged
        Try
            ' Bekle is set on every edit, and the button state follows the trimmed text, so a code
            ' of only spaces trims to "" and disables the stock card button.
            Bekle = True
            If txtmamkod.Text.Trim = "" Then
                btnMamKart.Enabled = False
            Else
                btnMamKart.Enabled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' Negative row handles (group or new-item rows) are skipped; a data row's URTRECKOD is
            ' loaded into a separate modal instance of this form.
            If GridView1.FocusedRowHandle >= 0 Then
                Dim sifirla As String = GridView1.GetFocusedRowCellValue("URTRECKOD").ToString.Trim

                Dim receteform As New FrmRecete()
                receteform.EskiRecete(sifirla)
                receteform.ShowDialog()

            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtRevizyonKodu_DoubleClick(sender As Object, e As EventArgs) Handles txtRevizyonKodu.DoubleClick
        Try
            ' Opens the recipe named by the revision code in its own modal FrmRecete; this form
            ' stays as it is.
            Dim rec As New FrmRecete
            rec.EskiRecete(txtRevizyonKodu.Text.Trim)
            rec.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TreeList1_DataSourceChanged(sender As Object, e As EventArgs) Handles treelistRecete.DataSourceChanged
        Try
            ' Each rebind of the tree list rebinds the component grid to DtRecDet as well.
            GridControl2.DataSource = DtRecDet
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtoperasyon_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles txtoperasyon.ButtonClick
        Try
            ' Index 2 opens the operation list and index 1 adds an operation; any other button
            ' index does nothing.
            If e.Button.Index = 2 Then
                OperasyonList()
            ElseIf e.Button.Index = 1 Then
                ' The empty Then branch means the add runs as soon as either the group editor or
                ' the operation editor holds a value.
                If txtOperasyonGrup.EditValue Is Nothing And txtoperasyon.EditValue Is Nothing Then
                Else
                    btnOprAdd_Click(sender, e)
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnKopyala_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKopyala.ItemClick
        Try
            ' A new form loads this recipe, then its code and revision date are cleared, buttons
            ' hidden by BtnGizle and the code field unlocked, so saving it needs a new code typed
            ' by the user.
            Dim rec As New FrmRecete
            rec.EskiRecete(txtreckod.Text.Trim)
            rec.txtRevizyonTar.EditValue = ""
            rec.txtreckod.Text = ""
            rec.BtnGizle()
            rec.txtreckod.ReadOnly = False
            rec.txtreckod.Focus()
            ' Bekle is reset on this form, not on the copy.
            Bekle = False
            rec.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)

        End Try
    End Sub

    Private Sub GroupControl1_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl1.CustomButtonClick
        Try
            ' Exports the component grid GridView2 through the export dialog, under the title
            ' "Bileşen Listesi".
            Dim Frm As New ObredexForms.FrmExport(GridView2, "Bileşen Listesi")
            Frm.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarStaticItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarStaticItem1.ItemClick
        Try
            XtraTabControl1.SelectedTabPage = XtraTabPage2
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            treelistRecete.ShowPrintPreview()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem8_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem8.ItemClick
        Try
            treelistRecete.PrintDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem23_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYazdir.ItemClick
        Try
            ' Opens the print-design chooser for the recipe-definition module, keyed by the
            ' trimmed recipe code.
            Dim Frm As New ObredexForms.FrmListDizaynTip(ObredexCommon.Obredex.Enums.Design.Moduller.ReceteTanim, txtreckod.Text.Trim, "", "")
            Frm.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem20_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSil.ItemClick
        Try
            ' Closing first lets the Open below succeed even if an earlier handler left the
            ' connection open.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim Komut As New SqlCommand
            Komut.Connection = Baglan
            ' @RecKod stays on Komut and is reused by every check and delete below until
            ' Parameters.Clear.
            Komut.Parameters.AddWithValue("@RecKod", txtreckod.Text.Trim)
            Dim reader As SqlDataReader = Nothing
            Komut.CommandText = "SELECT top 1 URTRECILKKULKOD,URTRECSONKULKOD FROM " & Islemler.SirketName &
                                  "..TURTRECKART WHERE URTRECKOD=@RecKod"
            reader = Komut.ExecuteReader()
            ' No card row means the recipe was removed after this form loaded it; the Else branch
            ' reports that and stops.
            If reader.Read Then
                Dim kullanicikod As String = reader("URTRECILKKULKOD").ToString.Trim
                Dim kullanicikodson As String = reader("URTRECSONKULKOD").ToString.Trim
                ' Each reader is closed before Komut runs again, because a SqlConnection allows
                ' only one open data reader unless multiple active result sets are enabled.
                reader.Close()

                ' A match in either the creating or the last user field stops deletion with an
                ' authorization message and closes the connection.
                If kullanicikod = "07620" Or kullanicikodson = "07620" Then
                    Msg.Mesaj("Kullanıcı Yetki Hatası ...", True)
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Exit Sub
                End If

                ' Any production order header that uses this recipe blocks deletion.
                Komut.CommandText = "SELECT TOP 1 * FROM " & Islemler.SirketName & "..TURTEMRFIS " &
                                    "WHERE URTEMRRECKOD=@RecKod"
                reader = Komut.ExecuteReader()
                If reader.Read Then
                    reader.Close()
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Msg.Mesaj("Üretim Emri Hazırlanmış Reçete Üzerinde Silme İşlemi Yapılamaz ...", True)
                    Exit Sub
                Else
                    reader.Close()
                    ' Production order lines of type 2 whose stock code equals the recipe code
                    ' block deletion too.
                    Komut.CommandText = "SELECT * FROM " & Islemler.SirketName &
                        "..TURTEMRHAR WHERE URTEMRHARSATIRTIP=2 AND URTEMRHARSTKKOD=@RecKod"
                    reader = Komut.ExecuteReader()
                    If reader.Read Then
                        reader.Close()
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                        Msg.Mesaj("Üretim Emri Hazırlanmış Reçete Üzerinde Silme İşlemi Yapılamaz ...", True)
                        Exit Sub
                    End If
                    reader.Close()
                End If

                ' The first prompt confirms deletion and the second asks whether to cancel, where
                ' OK aborts, so deletion goes ahead only after OK followed by a non-OK answer.
                If Msg.Sor(Msg.AskDelete, True) = Windows.Forms.DialogResult.OK Then
                    If Msg.Sor("Silme İşlemini İptal Etmek İster misiniz ...", True) = Windows.Forms.DialogResult.OK Then
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                        Exit Sub
                    End If
                    Dim myTrans As SqlClient.SqlTransaction
                    ' The transaction starts only after every check has passed, and Komut must
                    ' carry it for its commands to run on this connection.
                    myTrans = Baglan.BeginTransaction
                    Komut.Transaction = myTrans
                    Try
                        Dim RecKod As String = txtreckod.Text.Trim
                        ' Detail rows and timing rows are deleted before the card row itself, all
                        ' under the same recipe code.
                        Komut.CommandText = "delete from " & Islemler.SirketName & "..TURTRECDETAY WHERE URTRECKOD=@RecKod "
                        Komut.ExecuteNonQuery()

                        Komut.CommandText = "delete FROM " & Islemler.SirketName & "..TURTRECSURE WHERE URTRECSURRECKOD=@RecKod"
                        Komut.ExecuteNonQuery()

                        Komut.CommandText = "DELETE FROM " & Islemler.SirketName & "..TURTRECKART WHERE URTRECKOD=@RecKod"
                        Komut.ExecuteNonQuery()
                        ' Parameters are cleared before Komut, still carrying myTrans, is handed
                        ' to ManageUretim and ManageBildirim.
                        Komut.Parameters.Clear()

                        Dim ManUrt = New ObredexCommon.Obredex.Data.TTech.Manage.ManageUretim(Komut, Islemler.MasterName, Islemler.KulKod, Islemler.SirketName)
                        ' Logs the deletion under the recipe-definition subject with the current
                        ' user code and the message "<code> Kodlu Reçete Silindi.".
                        ManUrt.InsertUrtLog(Now(), UrtLogKonu.ReceteTanim, RecKod, "", 0, 0, Islemler.KulKod, RecKod & " Kodlu Reçete Silindi.", "", "", "", "", 0, 0, 0, 0, 0, "")

                        Dim blg As New ObredexCommon.Obredex.Data.TTech.Manage.ManageBildirim(Komut, Islemler.MasterName, Islemler.KulKod, Islemler.KulAdi, Islemler.SirketName)
                        blg.BildirimYaz(BildirimIslem.Uretim, UrtLogKonu.ReceteTanim, NotifyType.BaskaKonu, RecKod, 0, "")

                        ' Commit makes the three deletes, the log and the notification permanent
                        ' together; after it the form is reset by YeniRecete for a new recipe.
                        myTrans.Commit()
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()

                        Msg.Mesaj(Msg.Deleted, False)
                        YeniRecete()
                        txtreckod.Focus()
                    Catch ex2 As Exception
                        ' The rollback has its own Try so that an error during rollback does not
                        ' replace the original error shown by Msg.Hata(ex2).
                        Try
                            myTrans.Rollback()
                        Catch ex3 As Exception
                        End Try
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                        Msg.Hata(ex2)
                    End Try
                Else
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Exit Sub
                End If
            Else
                reader.Close()
                Msg.Mesaj("Reçete Kartı Tabloda Bulunamadı ..." & vbNewLine & "Siz Açtıktan Sonra Silinmiş Olabilir ...", True)
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Exit Sub
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridView3_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridViewOpr.CellValueChanged
        Try

            ' Nested CellValueChanged events raised by yantopla's own writes return here while
            ' operasyonYanBekle is True.
            If operasyonYanBekle Then Exit Sub

            ' The row's cost is computed first, then OperasyonSure and SaveGridChanges copy the
            ' updated rows into the focused tree row.
            yantopla(e)
            OperasyonSure()
            SaveGridChanges()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub SaveGridChanges()
        Try
            ' With an empty operations grid the tree row keeps its current values.
            If GridViewOpr.RowCount = 0 Then Exit Sub
            Dim operasyonlar As New List(Of String)
            Dim istasyonlar As New List(Of String)
            Dim oprsurelist As New List(Of String)
            Dim setupsurelist As New List(Of String)
            Dim fasonmaliyetlist As New List(Of String)
            Dim oprmaliyetlist As New List(Of String)
            ' Rows are walked in grid order, and each list gets one entry per row, so the joined
            ' strings line up by position, e.g. stations "M1" and blank give "M1;".
            For i As Integer = 0 To GridViewOpr.DataRowCount - 1

                operasyonlar.Add(GridViewOpr.GetRowCellValue(i, "URTROTAKOD").ToString.Trim)
                istasyonlar.Add(If(String.IsNullOrEmpty(GridViewOpr.GetRowCellValue(i, "URTRECISTASYON").ToString.Trim), "", GridViewOpr.GetRowCellValue(i, "URTRECISTASYON").ToString.Trim))
                ' Blank cells become 0 and others are parsed with CDec, so durations "2" and ""
                ' give "2;0"; a value CDec cannot parse throws inside the loop, before any tree
                ' cell is written.
                oprsurelist.Add(If(IsDBNull(GridViewOpr.GetRowCellValue(i, "URTRECOPRSURE").ToString) Or GridViewOpr.GetRowCellValue(i, "URTRECOPRSURE").ToString = "", 0D, CDec(GridViewOpr.GetRowCellValue(i, "URTRECOPRSURE").ToString)))
                setupsurelist.Add(If(IsDBNull(GridViewOpr.GetRowCellValue(i, "URTRECSETUPSURE").ToString) Or GridViewOpr.GetRowCellValue(i, "URTRECSETUPSURE").ToString = "", 0D, CDec(GridViewOpr.GetRowCellValue(i, "URTRECSETUPSURE").ToString)))
                fasonmaliyetlist.Add(If(IsDBNull(GridViewOpr.GetRowCellValue(i, "URTRECFASONMALIYET").ToString) Or GridViewOpr.GetRowCellValue(i, "URTRECFASONMALIYET").ToString = "", 0D, CDec(GridViewOpr.GetRowCellValue(i, "URTRECFASONMALIYET").ToString)))
                oprmaliyetlist.Add(If(IsDBNull(GridViewOpr.GetRowCellValue(i, "URTRECOPRMALIYET").ToString) Or GridViewOpr.GetRowCellValue(i, "URTRECOPRMALIYET").ToString = "", 0D, CDec(GridViewOpr.GetRowCellValue(i, "URTRECOPRMALIYET").ToString)))
            Next
            ' When called from the cell-change handler, these writes come after OperasyonSure's,
            ' so its values for the four numeric columns are replaced by these ";"-joined ones.
            treelistRecete.SetFocusedRowCellValue(colOperasyon, String.Join(";", operasyonlar))
            treelistRecete.SetFocusedRowCellValue("URTRECISTASYON", String.Join(";", istasyonlar))
            treelistRecete.SetFocusedRowCellValue("URTRECOPRSURE", String.Join(";", oprsurelist))
            treelistRecete.SetFocusedRowCellValue("URTRECSETUPSURE", String.Join(";", setupsurelist))
            treelistRecete.SetFocusedRowCellValue("URTRECFASONMALIYET", String.Join(";", fasonmaliyetlist))
            treelistRecete.SetFocusedRowCellValue("URTRECOPRMALIYET", String.Join(";", oprmaliyetlist))
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Joins the raw text of each grid row's duration and cost cells with UrtIslemler.OpratorAyrac
    ''' and writes the four strings to the focused tree row; with rows "2" and "3" the result is
    ''' "2", the separator, then "3".
    ''' </summary>
    Sub OperasyonSure()
        Try
            Dim oprsure As String = ""
            Dim setupsure As String = ""
            Dim fasonmaliyet As String = ""
            Dim oprmaliyet As String = ""
            ' The grid's rows are read, not the table's, so rows deleted but not yet accepted are
            ' left out.
            For i As Integer = 0 To GridViewOpr.DataRowCount - 1
                ' A separator is added only when the accumulated string is non-blank, so a leading
                ' blank cell adds nothing, e.g. "" then "3" gives just "3".
                oprsure += (If(oprsure.ToString.Trim = "", "", UrtIslemler.OpratorAyrac) & GridViewOpr.GetRowCellValue(i, "URTRECOPRSURE").ToString.Trim)
                setupsure += (If(setupsure.ToString.Trim = "", "", UrtIslemler.OpratorAyrac) & GridViewOpr.GetRowCellValue(i, "URTRECSETUPSURE").ToString.Trim)
                oprmaliyet += (If(oprmaliyet.ToString.Trim = "", "", UrtIslemler.OpratorAyrac) & GridViewOpr.GetRowCellValue(i, "URTRECOPRMALIYET").ToString.Trim)
                fasonmaliyet += (If(fasonmaliyet.ToString.Trim = "", "", UrtIslemler.OpratorAyrac) & GridViewOpr.GetRowCellValue(i, "URTRECFASONMALIYET").ToString.Trim)
            Next

            ' A separator is appended to each non-blank string, and the writes below strip one
            ' trailing character whenever the string ends with OpratorAyrac, so the stored value
            ' has no trailing separator.
            oprsure += If(oprsure.ToString.Trim = "", "", UrtIslemler.OpratorAyrac)
            setupsure += If(setupsure.ToString.Trim = "", "", UrtIslemler.OpratorAyrac)
            oprmaliyet += If(oprmaliyet.ToString.Trim = "", "", UrtIslemler.OpratorAyrac)
            fasonmaliyet += If(fasonmaliyet.ToString.Trim = "", "", UrtIslemler.OpratorAyrac)
            treelistRecete.SetFocusedRowCellValue("URTRECOPRSURE", If(oprsure.EndsWith(UrtIslemler.OpratorAyrac), oprsure.Substring(0, oprsure.Length - 1), oprsure))
            treelistRecete.SetFocusedRowCellValue("URTRECSETUPSURE", If(setupsure.EndsWith(UrtIslemler.OpratorAyrac), setupsure.Substring(0, setupsure.Length - 1), setupsure))
            treelistRecete.SetFocusedRowCellValue("URTRECOPRMALIYET", If(oprmaliyet.EndsWith(UrtIslemler.OpratorAyrac), oprmaliyet.Substring(0, oprmaliyet.Length - 1), oprmaliyet))
            treelistRecete.SetFocusedRowCellValue("URTRECFASONMALIYET", If(fasonmaliyet.EndsWith(UrtIslemler.OpratorAyrac), fasonmaliyet.Substring(0, fasonmaliyet.Length - 1), fasonmaliyet))

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Computes the edited row's cost as (operation time + setup time) × (labour rate + general
    ''' rate) + subcontract cost; e.g. 2 and 0.5 hours at rates 10 and 5 with subcontract 4 give 2.5
    ''' × 15 + 4 = 41.5.
    ''' </summary>
    Sub yantopla(e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs)
        Try
            Dim istasyon As String = GridViewOpr.GetRowCellValue(e.RowHandle, "URTRECISTASYON").ToString.Trim
            Dim kurmaliyet As Decimal = 0
            Dim opmaliyet As Decimal = 0
            Dim oprsure As Decimal = 0
            Dim setupsure As Decimal = 0
            Dim fasonmaliyet As Decimal = 0
            Dim toplammaliyet As Decimal = 0

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmdtop As New SqlCommand
            cmdtop.Connection = Baglan
            ' A blank station, or no TMAKINE row with MAKTIPI=1 for it, leaves both rates at 0, so
            ' the total equals the subcontract cost.
            If istasyon <> "" Then
                cmdtop.CommandText = "SELECT MAKISCILIKMALIYET,MAKGENELURTMALIYET FROM " & Islemler.SirketName &
                                       "..TMAKINE WHERE MAKKOD=@MakKod AND MAKTIPI=1"
                cmdtop.Parameters.AddWithValue("@MakKod", istasyon)
                Dim reader As SqlDataReader = cmdtop.ExecuteReader()
                If reader.Read Then
                    ' DBNull rates count as 0; other values convert implicitly to Decimal.
                    kurmaliyet = If(IsDBNull(reader("MAKISCILIKMALIYET")), 0, reader("MAKISCILIKMALIYET"))
                    opmaliyet = If(IsDBNull(reader("MAKGENELURTMALIYET")), 0, reader("MAKGENELURTMALIYET"))
                    reader.Close()
                Else
                    reader.Close()
                End If
            End If
            ' The connection is closed right after the lookup; the remaining work reads only the
            ' grid.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            ' DBNull or empty cells count as 0, and any other value is converted implicitly to
            ' Decimal.
            oprsure = If(IsDBNull(GridViewOpr.GetRowCellValue(e.RowHandle, "URTRECOPRSURE")) Or GridViewOpr.GetRowCellValue(e.RowHandle, "URTRECOPRSURE").ToString = "", 0.0, GridViewOpr.GetRowCellValue(e.RowHandle, "URTRECOPRSURE"))
            setupsure = If(IsDBNull(GridViewOpr.GetRowCellValue(e.RowHandle, "URTRECSETUPSURE")) Or GridViewOpr.GetRowCellValue(e.RowHandle, "URTRECSETUPSURE").ToString = "", 0.0, GridViewOpr.GetRowCellValue(e.RowHandle, "URTRECSETUPSURE"))
            fasonmaliyet = If(IsDBNull(GridViewOpr.GetRowCellValue(e.RowHandle, "URTRECFASONMALIYET")) Or GridViewOpr.GetRowCellValue(e.RowHandle, "URTRECFASONMALIYET").ToString = "", 0.0, GridViewOpr.GetRowCellValue(e.RowHandle, "URTRECFASONMALIYET"))

            toplammaliyet = ((oprsure + setupsure) * (kurmaliyet + opmaliyet)) + fasonmaliyet

            ' Raised before the writes so the CellValueChanged events they trigger return at once
            ' instead of recursing into yantopla.
            operasyonYanBekle = True
            ' All four values are written back as text in the Islemler.HaneBoy.Fiyat format, the
            ' durations included.
            GridViewOpr.SetRowCellValue(e.RowHandle, "URTRECOPRMALIYET", toplammaliyet.ToString(Islemler.HaneBoy.Fiyat))
            GridViewOpr.SetRowCellValue(e.RowHandle, "URTRECOPRSURE", oprsure.ToString(Islemler.HaneBoy.Fiyat))
            GridViewOpr.SetRowCellValue(e.RowHandle, "URTRECSETUPSURE", setupsure.ToString(Islemler.HaneBoy.Fiyat))
            GridViewOpr.SetRowCellValue(e.RowHandle, "URTRECFASONMALIYET", fasonmaliyet.ToString(Islemler.HaneBoy.Fiyat))

            operasyonYanBekle = False
        Catch ex As Exception
            ' Closes the connection if the lookup failed while it was open, then shows the error.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try

    End Sub


End Class
