' Handles the production order form's toolbar, editor and grid events. These open related forms
' from reference fields, colour the MRP and depot request grids, and carry operation and depot
' codes between adjacent work-order rows. They also publish the chosen consumption rows as one
' depot request inside a single SQL transaction. Database handlers close and reopen the shared
' Baglan connection before use. lockedRowsDepodanTuketilecek holds the tracking numbers of rows
' whose STKHARGCFLAG is "1". isInternalSelection and IsEmriYanBekle stop handlers from reacting to
' the form's own programmatic grid changes.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraTreeList
Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexCommon.Obredex.ConString
Imports ObredexCommon.Obredex.Data.Eta
Imports ObredexCommon.Obredex.Data.TTech.Manage
Imports ObredexCommon.Obredex.Data.TTech.Models.ModelDepoTalep
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Enums
Imports ObredexCommon.Obredex.Params
Imports ObredexCommon.Obredex.Views

Partial Public Class FrmUretimEmri
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Fits the production order tree's column widths to their content. Any exception is ignored,
    ''' so the button never shows an error.
    ''' </summary>
    Private Sub BarButtonItem6_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnOtoGenislik.ItemClick
        Try
            TreeListUretimEmri.BestFitColumns()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all three special-code editors. The sender's Tag gives the code number
    ''' passed to the list form, so an empty or non-numeric Tag throws and is reported. Only the
    ''' first selected result is written back, trimmed, into the editor that was clicked.
    ''' </summary>
    Private Sub txtIsEmriOzKod1_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles txtIsEmriOzKod1.ButtonClick, txtIsEmriOzKod2.ButtonClick, txtIsEmriOzKod3.ButtonClick
        Try
            Dim frm As New ObredexForms.FrmListOzkod(CInt(TryCast(sender, DevExpress.XtraEditors.ButtonEdit).Tag), Moduller.Uretim)
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                TryCast(sender, DevExpress.XtraEditors.ButtonEdit).Text = frm.Result(0).OzKod.Trim
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' A reference of "" or "0" means no depot request exists yet, so the user gets a message. A
    ''' non-numeric reference makes CInt throw, which is reported through Msg.Hata.
    ''' </summary>
    Private Sub btnDepTalFisGoruntule_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnDepTalFisGoruntule.ItemClick
        Try
            Dim refNo As String = txtDepTalFisRefNo.Text.Trim
            If refNo <> "" And refNo <> "0" Then
                Dim frmEmir As New ObredexStokForms.FrmDepoTalep
                frmEmir.Eski(CInt(refNo))
                frmEmir.Show()
            Else
                Msg.Mesaj("Depo Talep Fişi Listede Bulunamadı ...", True)
                Exit Sub
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same as the view button but silent when there is no reference: the editor button does
    ''' nothing for "" or "0".
    ''' </summary>
    Private Sub txtDepTalFisRefNo_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles txtDepTalFisRefNo.ButtonClick
        Try
            If txtDepTalFisRefNo.Text.Trim <> "" And txtDepTalFisRefNo.Text.Trim <> "0" Then
                Dim frmEmir As New ObredexStokForms.FrmDepoTalep
                frmEmir.Eski(CInt(txtDepTalFisRefNo.Text.Trim))
                frmEmir.Show()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the linked work order in its own form when the reference field holds a real number.
    ''' </summary>
    Private Sub txtIsEmriRefNo_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles txtIsEmriRefNo.ButtonClick
        Try
            If txtIsEmriRefNo.Text.Trim <> "" And txtIsEmriRefNo.Text.Trim <> "0" Then
                Dim frmEmir As New FrmIsEmri
                frmEmir.Eski(CInt(txtIsEmriRefNo.Text.Trim))
                frmEmir.Show()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Moves the focused row of the consumption-depots grid one place up through the Grid helper.
    ''' Failures are ignored.
    ''' </summary>
    Private Sub btnYukari_ItemClick_2(sender As Object, e As ItemClickEventArgs) Handles btnYukari.ItemClick
        Try
            Dim grd As New Grid(GridViewTuketimDepolar)
            grd.UpRow()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Counterpart of the up button: moves the focused consumption-depot row one place down,
    ''' ignoring failures.
    ''' </summary>
    Private Sub btnAsagi_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnAsagi.ItemClick
        Try
            Dim grd As New Grid(GridViewTuketimDepolar)
            grd.DownRow()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Colours MRP rows by main balance. Negative is red, and below the stock signal is yellow. For
    ''' example, balance -2 with signal 10 is red because the first test wins, while balance 5 with
    ''' signal 10 is yellow. Negative row handles are skipped, and a DBNull value throws inside
    ''' Convert.ToDecimal, which is swallowed so that row stays uncoloured.
    ''' </summary>
    Private Sub GridViewMRP_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles GridViewMRP.RowCellStyle
        Try
            Dim View As GridView = TryCast(sender, GridView)
            If e.RowHandle >= 0 Then
                Dim AnaBakiye As Decimal = Convert.ToDecimal(View.GetRowCellValue(e.RowHandle, "URTEMRMRPSANALBAKIYE"))
                Dim StokSinyal As Decimal = Convert.ToDecimal(View.GetRowCellValue(e.RowHandle, "URTEMRMRPSTKSINYAL"))
                If AnaBakiye < 0 Then
                    ' Ana bakiye sıfırdan küçükse
                    e.Appearance.BackColor = Color.Red
                    e.Appearance.ForeColor = Color.White
                ElseIf AnaBakiye < StokSinyal Then
                    ' Ana bakiye, stok sinyalinden küçükse
                    e.Appearance.BackColor = Color.Yellow
                    e.Appearance.ForeColor = Color.Black
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' IsEmriYanTopla writes cells with SetRowCellValue, which raises this event again.
    ''' IsEmriYanBekle is True during those writes, so the nested events are ignored instead of
    ''' recursing.
    ''' </summary>
    Private Sub GridViewIsemri_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridViewIsemri.CellValueChanged
        Try
            If IsEmriYanBekle = False Then
                IsEmriYanTopla(e)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the operation chain of one item consistent across neighbouring rows of GridViewIsemri.
    ''' Changing a row's operation updates the previous row's next operation and depot. Changing a
    ''' row's next operation updates the following row's operation and this row's depot. A row's
    ''' depot is always looked up as the route depot (URTROTADEPO in TURTROTA) of the operation that
    ''' follows it.
    ''' </summary>
    Public Sub IsEmriYanTopla(e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs)
        Try
            ' İşlem satırının bilgileri
            Dim Rec As String = GridViewIsemri.GetRowCellValue(e.RowHandle, "URTISHARRECKOD")
            Dim UstRec As String = GridViewIsemri.GetRowCellValue(e.RowHandle, "URTISHARUSTRECKOD")
            Dim StkKod As String = GridViewIsemri.GetRowCellValue(e.RowHandle, "URTISHARSTKKOD")
            Dim StkCins As String = GridViewIsemri.GetRowCellValue(e.RowHandle, "URTISHARSTKCINS")
            Dim StkBrm As String = GridViewIsemri.GetRowCellValue(e.RowHandle, "URTISHARSTKBRM")
            Dim DepoKod As String = GridViewIsemri.GetRowCellValue(e.RowHandle, "URTISHARDEPOKOD")
            Dim Operasyon As String = GridViewIsemri.GetRowCellValue(e.RowHandle, "URTISHAROPERASYON")
            Dim SonrakiOpr As String = GridViewIsemri.GetRowCellValue(e.RowHandle, "URTISHARSONRAKIOPR")

            ' Closing first and then opening puts the shared connection in a known open state,
            ' whatever an earlier handler left behind.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = Baglan

            ' Only the operation and next-operation columns start propagation. Edits to other
            ' columns just open the connection and return.
            Select Case e.Column.FieldName
                Case "URTISHAROPERASYON"
                    '*******************************************************************************************************
                    ' Önceki satırdaki bilgilerini aldık
                    Dim PreviousRec As String = ""
                    Dim PreviousUstRec As String = ""
                    Dim PreviousStkKod As String = ""
                    Dim PreviousStkCins As String = ""
                    Dim PreviousStkBrm As String = ""
                    Dim PreviousDepoKod As String = ""
                    Dim PreviousOperasyon As String = ""
                    Dim PreviousSonrakiOpr As String = ""

                    ' The first row has no predecessor, so the previous values stay empty and the
                    ' match below fails for any row with non-empty keys.
                    If Not e.RowHandle - 1 < 0 Then
                        PreviousRec = GridViewIsemri.GetRowCellValue(e.RowHandle - 1, "URTISHARRECKOD").ToString.Trim
                        PreviousUstRec = GridViewIsemri.GetRowCellValue(e.RowHandle - 1, "URTISHARUSTRECKOD").ToString.Trim
                        PreviousStkKod = GridViewIsemri.GetRowCellValue(e.RowHandle - 1, "URTISHARSTKKOD").ToString.Trim
                        PreviousStkCins = GridViewIsemri.GetRowCellValue(e.RowHandle - 1, "URTISHARSTKCINS").ToString.Trim
                        PreviousStkBrm = GridViewIsemri.GetRowCellValue(e.RowHandle - 1, "URTISHARSTKBRM").ToString.Trim
                        PreviousDepoKod = GridViewIsemri.GetRowCellValue(e.RowHandle - 1, "URTISHARDEPOKOD").ToString.Trim
                        PreviousOperasyon = GridViewIsemri.GetRowCellValue(e.RowHandle - 1, "URTISHAROPERASYON").ToString.Trim
                        PreviousSonrakiOpr = GridViewIsemri.GetRowCellValue(e.RowHandle - 1, "URTISHARSONRAKIOPR").ToString.Trim
                    End If
                    '*******************************************************************************************************
                    If Rec = PreviousRec And UstRec = PreviousUstRec And StkKod = PreviousStkKod And StkCins = PreviousStkCins And StkBrm = PreviousStkBrm Then
                        '*******************************************************************************************************
                        ' Sonraki Operasyondan Otomatik Depo Al
                        cmd.CommandText = "SELECT ISNULL(URTROTADEPO,'') FROM " & Islemler.SirketName & "..TURTROTA WHERE URTROTAKOD=@RotaKod"
                        ' The command is new in this call and runs only one query, so adding the
                        ' parameter without clearing is enough.
                        cmd.Parameters.AddWithValue("@RotaKod", Operasyon)
                        ' ISNULL turns a missing depot on an existing route into an empty string.
                        ' If no route row matches, ExecuteScalar returns Nothing, and that is what
                        ' gets written.
                        Dim SonrakiOprDepo As String = cmd.ExecuteScalar
                        ' Both writes happen with the flag raised, so neither raises a further
                        ' round of propagation.
                        IsEmriYanBekle = True
                        GridViewIsemri.SetRowCellValue(e.RowHandle - 1, "URTISHARSONRAKIOPR", Operasyon)
                        GridViewIsemri.SetRowCellValue(e.RowHandle - 1, "URTISHARDEPOKOD", SonrakiOprDepo)
                        IsEmriYanBekle = False
                    End If
                    '*******************************************************************************************************

                Case "URTISHARSONRAKIOPR"
                    '*******************************************************************************************************
                    ' Sonraki Satırdaki bilgileri Al
                    Dim NextRec As String = ""
                    Dim NextUstRec As String = ""
                    Dim NextStkKod As String = ""
                    Dim NextStkCins As String = ""
                    Dim NextStkBrm As String = ""
                    Dim NextDepoKod As String = ""
                    Dim NextOperasyon As String = ""
                    Dim NextSonrakiOpr As String = ""
                    ' On the last data row there is no successor. The next values stay empty, and
                    ' the Else branch only updates this row's depot.
                    If Not e.RowHandle + 1 = GridViewIsemri.DataRowCount Then
                        NextRec = GridViewIsemri.GetRowCellValue(e.RowHandle + 1, "URTISHARRECKOD").ToString.Trim
                        NextUstRec = GridViewIsemri.GetRowCellValue(e.RowHandle + 1, "URTISHARUSTRECKOD").ToString.Trim
                        NextStkKod = GridViewIsemri.GetRowCellValue(e.RowHandle + 1, "URTISHARSTKKOD").ToString.Trim
                        NextStkCins = GridViewIsemri.GetRowCellValue(e.RowHandle + 1, "URTISHARSTKCINS").ToString.Trim
                        NextStkBrm = GridViewIsemri.GetRowCellValue(e.RowHandle + 1, "URTISHARSTKBRM").ToString.Trim
                        NextDepoKod = GridViewIsemri.GetRowCellValue(e.RowHandle + 1, "URTISHARDEPOKOD").ToString.Trim
                        NextOperasyon = GridViewIsemri.GetRowCellValue(e.RowHandle + 1, "URTISHAROPERASYON").ToString.Trim
                        NextSonrakiOpr = GridViewIsemri.GetRowCellValue(e.RowHandle + 1, "URTISHARSONRAKIOPR").ToString.Trim
                    End If
                    '*******************************************************************************************************
                    If Rec = NextRec And UstRec = NextUstRec And StkKod = NextStkKod And StkCins = NextStkCins And StkBrm = NextStkBrm Then
                        '*******************************************************************************************************
                        ' Sonraki Operasyondan Otomatik Depo Al
                        cmd.CommandText = "SELECT ISNULL(URTROTADEPO,'') FROM " & Islemler.SirketName & "..TURTROTA WHERE URTROTAKOD=@RotaKod"
                        cmd.Parameters.AddWithValue("@RotaKod", SonrakiOpr)
                        Dim SonrakiOprDepo As String = cmd.ExecuteScalar
                        IsEmriYanBekle = True
                        GridViewIsemri.SetRowCellValue(e.RowHandle + 1, "URTISHAROPERASYON", SonrakiOpr)
                        GridViewIsemri.SetRowCellValue(e.RowHandle, "URTISHARDEPOKOD", SonrakiOprDepo)
                        IsEmriYanBekle = False
                    Else
                        ' Sonraki Operasyondan Otomatik Depo Al
                        cmd.CommandText = "SELECT ISNULL(URTROTADEPO,'') FROM " & Islemler.SirketName & "..TURTROTA WHERE URTROTAKOD=@RotaKod"
                        cmd.Parameters.AddWithValue("@RotaKod", SonrakiOpr)
                        Dim SonrakiOprDepo As String = cmd.ExecuteScalar
                        IsEmriYanBekle = True
                        GridViewIsemri.SetRowCellValue(e.RowHandle, "URTISHARDEPOKOD", SonrakiOprDepo)
                        IsEmriYanBekle = False
                    End If
                    '*******************************************************************************************************
            End Select
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Publishes the chosen consumption rows as one depot request. The request lines are created,
    ''' tracking numbers are written back to the order lines, the request is linked to the order,
    ''' new lines are logged and notified, and the grid is reloaded. Every write runs in one
    ''' transaction that is rolled back on any error.
    ''' </summary>
    Private Sub btnDepoTalepleriniGonder_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnDepoTalepleriniYayinla.ItemClick
        Try
            ' Clearing the find panel and column filters makes DataRowCount and row indexes cover
            ' every row. Otherwise the loop below would miss hidden selected or locked rows.
            GridViewDepodanTuketilecekler.ClearFindFilter()
            GridViewDepodanTuketilecekler.ClearColumnsFilter()
            GridViewDepodanTuketilecekler.FocusedRowHandle = -1

            ' Locked rows stay selected through the selection handlers, so an order whose rows are
            ' all already published still passes this check.
            If GridViewDepodanTuketilecekler.SelectedRowsCount = 0 Then
                Msg.Mesaj("Lütfen Önce Yayınlanacak Bir Depo Talebi Seçiniz ...", True)
                Exit Sub
            End If


            If Msg.Sor("Depo Taleplerini Yayınlamak İstediğinize Emin Misiniz ...", False) = Windows.Forms.DialogResult.OK Then
            Else
                Exit Sub
            End If


            ' The tracking-number series parameter is needed by Genel.GetEtaEvrakNo below, so
            ' publishing stops before any database work when it is 0.
            If ParamList.Depo.GDepoTalepTakipNo = 0 Then
                Msg.Mesaj("Depo Talebi Takip No Parametresi Tanımlı Değil ...", True)
                Exit Sub
            End If


            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim cmd As New SqlCommand
            cmd.Connection = Baglan

            ' Every statement below runs on cmd under this transaction. This includes
            ' tracking-number generation and the request creation inside ManageDepoTalep.
            Dim tran As SqlTransaction
            tran = Baglan.BeginTransaction
            cmd.Transaction = tran

            Try
                Dim man As New ManageDepoTalep(cmd, Islemler.KulKod, Islemler.KulSevNo)
                Dim DepFisler As New List(Of TDEPTALFIS)
                Dim DepHarlar As New List(Of TDEPTALHAR)

                ' The current request reference, or 0 when the field is empty, becomes TALFISID of
                ' the header passed to CreateDepoTalep.
                Dim DepTalRefNo As Integer = If(txtDepTalFisRefNo.Text.Trim = "", 0, CInt(txtDepTalFisRefNo.Text.Trim))
                Dim ManageBildirim As New ManageBildirim(cmd, Islemler.MasterName, Islemler.KulKod, Islemler.KulAdi, Islemler.SirketName)
                Dim mng As New ManageUretim(cmd, Islemler.MasterName, Islemler.KulKod, Islemler.SirketName)

                ' An order reference of "0" means the production order has not been saved. The
                ' transaction is rolled back before anything has been written.
                If txtRefNo.Text.Trim = "0" Then
                    tran.Rollback()
                    Msg.Mesaj("Kayıt Edilmemiş Bir Üretim Emri İçin Depo Talebi Yayınlayamazsınız ...", True)
                    Exit Sub
                End If

                Dim UretimEmriRefNo As Integer = If(txtRefNo.Text.Trim = "", 0, CInt(txtRefNo.Text.Trim))
                Dim IsEmriCariKodu As String = ""
                Dim IsEmriCariUnvani As String = ""

                ' The customer comes from the sales order. The tracking number in txtEvrakNo2
                ' finds a SIPHAR line, and its reference selects the SIPFIS header. If the
                ' subquery returns more than one row, SQL Server raises an error and the whole
                ' publish is rolled back. If nothing is found, both customer fields stay empty.
                If txtEvrakNo2.Text.Trim <> "" Then
                    cmd.CommandText = "SELECT TOP 1 SIPFISCARKOD,SIPFISCARUNVAN FROM " & Islemler.SirketName & "..SIPFIS WITH(NOLOCK)
WHERE SIPFISREFNO=(SELECT SIPHARREFNO FROM " & Islemler.SirketName & "..SIPHAR WITH(NOLOCK) WHERE SIPHARTAKIPNO=@SipTakipNo)"
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@SipTakipNo", txtEvrakNo2.Text.Trim)
                    Using dr As SqlDataReader = cmd.ExecuteReader
                        If dr.Read Then
                            IsEmriCariKodu = dr("SIPFISCARKOD")
                            IsEmriCariUnvani = dr("SIPFISCARUNVAN")
                            dr.Close()
                        Else
                            dr.Close()
                        End If
                    End Using
                    cmd.Parameters.Clear()
                End If

                If GridViewDepodanTuketilecekler.DataRowCount > 0 Then

                    Dim KaynakDepo As String = ""
                    Dim KarDepo As String = ""

                    ' Index i is used as a row handle. Filters were cleared above, so the index
                    ' runs over every data row.
                    For i As Integer = 0 To GridViewDepodanTuketilecekler.DataRowCount - 1
                        Dim StkKodu As String = GridViewDepodanTuketilecekler.GetRowCellValue(i, "STKHARSTKKOD").ToString.Trim
                        Dim TakipNo As String = GridViewDepodanTuketilecekler.GetRowCellValue(i, "STKHARACIKLAMA").ToString.Trim
                        Dim HareketTakipNo As String = GridViewDepodanTuketilecekler.GetRowCellValue(i, "STKHARACIKLAMA1").ToString.Trim

                        ' A row is published when it is selected or already locked. Locked rows
                        ' therefore go into the request again, keeping their existing tracking
                        ' number.
                        If GridViewDepodanTuketilecekler.IsRowSelected(i) = True Or lockedRowsDepodanTuketilecek.Contains(HareketTakipNo) Then

                        Else
                            Continue For
                        End If

                        Dim StkCinsi As String = GridViewDepodanTuketilecekler.GetRowCellValue(i, "STKHARSTKCINS").ToString.Trim
                        Dim StkBrim As String = GridViewDepodanTuketilecekler.GetRowCellValue(i, "STKHARSTKBRM").ToString.Trim
                        ' A DBNull quantity counts as 0 rather than throwing.
                        Dim Miktar As Decimal = If(IsDBNull(GridViewDepodanTuketilecekler.GetRowCellValue(i, "STKHARMIKTAR")), 0D, CDec(GridViewDepodanTuketilecekler.GetRowCellValue(i, "STKHARMIKTAR")))

                        KaynakDepo = GridViewDepodanTuketilecekler.GetRowCellValue(i, "STKHARANADEPO").ToString.Trim
                        KarDepo = GridViewDepodanTuketilecekler.GetRowCellValue(i, "STKHARKARDEPO").ToString.Trim

                        Dim SonTakipNo As String = GridViewDepodanTuketilecekler.GetRowCellValue(i, "STKHARACIKLAMA1").ToString.Trim
                        ' Rows with no tracking number get a new one from the GDepoTalepTakipNo
                        ' series. It is drawn on the same command, so it belongs to the
                        ' transaction.
                        If SonTakipNo = "" Then
                            SonTakipNo = Genel.GetEtaEvrakNo(Moduller.DepoTalep, ParamList.Depo.GDepoTalepTakipNo, cmd)
                        End If

                        ' The line's description joins the row's STKHARACIKLAMA value with the
                        ' form's recipe code. Its source is recorded as production, with the
                        ' order's reference.
                        DepHarlar.Add(New TDEPTALHAR With {.TALHARSTKKOD = StkKodu, .TALHARSTKCINS = StkCinsi, .TALHARSTKBRM = StkBrim, .TALHARSTKMIKTAR = Miktar, .TALHARTALTAR = txtTarih.EditValue,
                                                                 .TALHARACIKLAMA = TakipNo & " - Reçete : " & txtRecKod.Text.Trim, .TALHARKAYNAKREF = UretimEmriRefNo, .TALHARDEPO = KaynakDepo, .TALHARONDEPO = KarDepo, .TALHARKAYNAK = Moduller.Uretim, .TALHARTAKIPNO = SonTakipNo})

                        ' Writes the tracking number back to the order's consumption line
                        ' identified by order id, stock, unit, quantity, recipe and both depots.
                        ' If no line matches, nothing is updated and no error is raised.
                        cmd.CommandText = "UPDATE " & Islemler.SirketName & "..TURTEMRIHT SET URTEMRIHTTAKIPNO=@TakipNo 
                    WHERE URTEMRIHTEMRID=@EmrId AND URTEMRIHTSTKKOD=@StkKod AND URTEMRIHTSTKBRM=@StkBrm
                    AND URTEMRIHTMIKTAR=@Miktar AND URTEMRIHTRECKOD=@RecKod AND URTEMRIHTANADEPO=@AnaDepo
                    AND URTEMRIHTKARDEPO=@KarDepo"
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@TakipNo", SonTakipNo)
                        cmd.Parameters.AddWithValue("@EmrId", CStr(UretimEmriRefNo))
                        cmd.Parameters.AddWithValue("@StkKod", StkKodu)
                        cmd.Parameters.AddWithValue("@StkBrm", StkBrim)
                        cmd.Parameters.AddWithValue("@Miktar", con.DecimalToSting(CStr(Miktar)))
                        cmd.Parameters.AddWithValue("@RecKod", TakipNo)
                        cmd.Parameters.AddWithValue("@AnaDepo", KaynakDepo)
                        cmd.Parameters.AddWithValue("@KarDepo", KarDepo)
                        cmd.ExecuteNonQuery()
                        cmd.Parameters.Clear()
                    Next

                    ' All processed lines go into one request header. The header takes the order's
                    ' document number, special codes, date, the customer found above and the
                    ' user's staff number.
                    DepFisler.Add(New TDEPTALFIS With {.HAREKET = DepHarlar, .TALFISKAYNAK = Moduller.Uretim,
                                      .TALFISEVRNO = txtEvrakNo1.Text.Trim, .TALFISOZKOD1 = txtOzKod1.Text.Trim,
                                      .TALFISOZKOD2 = txtOzKod2.Text.Trim, .TALFISOZKOD3 = txtOzKod3.Text.Trim,
                                      .TALFISTAR = txtTarih.EditValue, .TALFISCARKOD = IsEmriCariKodu, .TALFISCARUNVAN = IsEmriCariUnvani,
                                      .TALFISSEVNO = CStr(Islemler.KulSevNo), .TALFISID = DepTalRefNo})

                    ' CreateDepoTalep returns a list, and its first element is taken as the
                    ' reference of the single header. The field is updated so later publishes and
                    ' the view buttons use it.
                    DepTalRefNo = man.CreateDepoTalep(DepFisler)(0)
                    txtDepTalFisRefNo.Text = DepTalRefNo.ToString.Trim

                    ' Stores the request reference on the production order header, linking the
                    ' two.
                    cmd.CommandText = "UPDATE " & Islemler.SirketName & "..TURTEMRFIS SET URTEMRDEPTALREFNO=" & DepTalRefNo & " WHERE URTEMRID=" & UretimEmriRefNo & ""
                    cmd.ExecuteNonQuery()

                    ' Lines whose tracking number was already locked were published before, so log
                    ' entries and notifications are written only for newly added lines.
                    For Each HarDoldur In DepHarlar
                        If Not lockedRowsDepodanTuketilecek.Contains(HarDoldur.TALHARTAKIPNO) Then
                            mng.InsertUrtLog(Now, UrtLogKonu.YeniGirdi, HarDoldur.TALHARSTKKOD, "", UretimEmriRefNo, CStr(DepTalRefNo), Islemler.KulKod, HarDoldur.TALHARSTKKOD & " Kodlu Stok İçin Depo Talebi Yayinlandi.", "", "", "", "", 0, 0, 0, 0, 0, HarDoldur.TALHARTAKIPNO)
                            ManageBildirim.BildirimYaz(BildirimIslem.Uretim, UrtLogKonu.YeniGirdi, NotifyType.BaskaKonu, HarDoldur.TALHARSTKKOD, UretimEmriRefNo, "")
                        End If
                    Next

                    ' The reload uses the same command inside the still-open transaction, before
                    ' the commit. DataSourceChanged then rebuilds the locked list from the
                    ' refreshed rows.
                    DepoTalepleriniGetir(CInt(txtRefNo.Text.Trim), cmd)
                End If

                tran.Commit()

                Msg.Mesaj("Depo Talepleri Başarıyla Yayınlandı ...", False)

            Catch ex As Exception
                ' The rollback has its own Try because the transaction may already be unusable
                ' after the failure. The original error is the one shown to the user.
                Try
                    tran.Rollback()
                Catch ex_2 As Exception
                End Try
                Msg.Hata(ex)
            End Try

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>Yayınlanmış depo talebi satırları (STKHARGCFLAG=1) kilitlenir: takip numaraları listeye alınır, satırlar seçili kalır.</summary>
    Private Sub GridViewDepodanTuketilecekler_DataSourceChanged(sender As Object, e As EventArgs) Handles GridViewDepodanTuketilecekler.DataSourceChanged
        Try
            ' The list is rebuilt from scratch so it reflects only the new data source.
            lockedRowsDepodanTuketilecek.Clear()
            ' The flag stops the SelectRow calls below from running the SelectionChanged handler
            ' once per row.
            isInternalSelection = True
            For i = 0 To GridViewDepodanTuketilecekler.DataRowCount - 1
                ' A DBNull flag converts to an empty string, so such rows are not locked.
                If GridViewDepodanTuketilecekler.GetRowCellValue(i, "STKHARGCFLAG").ToString = "1" Then
                    lockedRowsDepodanTuketilecek.Add(GridViewDepodanTuketilecekler.GetRowCellValue(i, "STKHARACIKLAMA1").ToString.Trim)
                    GridViewDepodanTuketilecekler.SelectRow(i)
                End If
            Next
        Catch ex As Exception
        Finally
            isInternalSelection = False
        End Try
    End Sub

    ''' <summary>
    ''' Keeps locked rows selected. After any user selection change every row is checked, and a
    ''' deselected locked row is selected again. Example: if the user clears all selections, only
    ''' the locked rows end up selected.
    ''' </summary>
    Private Sub GridViewDepodanTuketilecekler_SelectionChanged(sender As Object, e As DevExpress.Data.SelectionChangedEventArgs) Handles GridViewDepodanTuketilecekler.SelectionChanged
        If isInternalSelection Then Exit Sub
        Try
            ' Raised so that the SelectRow calls in the loop do not re-enter this handler.
            isInternalSelection = True
            For i = 0 To GridViewDepodanTuketilecekler.DataRowCount - 1
                If lockedRowsDepodanTuketilecek.Contains(GridViewDepodanTuketilecekler.GetRowCellValue(i, "STKHARACIKLAMA1").ToString.Trim) AndAlso Not GridViewDepodanTuketilecekler.IsRowSelected(i) Then GridViewDepodanTuketilecekler.SelectRow(i)
            Next
        Catch ex As Exception
        Finally
            isInternalSelection = False
        End Try
    End Sub

    ''' <summary>
    ''' Locked rows are painted green with white text so published requests stand out from rows
    ''' still waiting to be published.
    ''' </summary>
    Private Sub GridViewDepodanTuketilecekler_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles GridViewDepodanTuketilecekler.RowCellStyle
        Try
            If e.RowHandle >= 0 AndAlso lockedRowsDepodanTuketilecek.Contains(GridViewDepodanTuketilecekler.GetRowCellValue(e.RowHandle, "STKHARACIKLAMA1").ToString.Trim) Then
                e.Appearance.BackColor = Color.Green
                e.Appearance.ForeColor = Color.White
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Serves both the stock card and detail buttons and tells them apart by item name. Either way,
    ''' the stock code comes from the focused row, and nothing happens when no data row is focused.
    ''' </summary>
    Private Sub btnStkKarti_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnStkKarti.ItemClick, btnDetayBilgi.ItemClick
        Try
            If GridViewDepodanTuketilecekler.FocusedRowHandle < 0 Then Exit Sub
            Dim StokKod As String = GridViewDepodanTuketilecekler.GetFocusedRowCellValue("STKHARSTKKOD").ToString.Trim
            If e.Item.Name = btnStkKarti.Name Then
                Dim frmstk As New ObredexStokForms.FrmStkKart
                frmstk.Eski_stok(StokKod)
                frmstk.Show()
            Else
                Dim frmStk As New ObredexStokForms.FrmDetayStk(StokKod)
                frmStk.Show()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the export form for the depot request grid under the title "Depo Talepleri". Failures
    ''' are ignored.
    ''' </summary>
    Private Sub btnDisaVer_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnDisaVer.ItemClick
        Try
            Dim Frm As New ObredexForms.FrmExport(GridViewDepodanTuketilecekler, "Depo Talepleri")
            Frm.Show()
        Catch ex As Exception
        End Try
    End Sub

End Class
