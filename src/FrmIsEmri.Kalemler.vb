' Event handlers for a work order form and its line grid (GridView1). Focusing a data row enables
' the recipe and production order buttons and shows a PDF preview named after the row's stock
' code. Editing a cell marks the grid as changed and fills that row's blank depot, station, date
' and duration cells from the header editors. YanBekle stops those fills from running the fill
' again. Other handlers open the export, column, stock detail and picker dialogs, and a list
' dialog that loads the chosen order through Eski once unsaved edits are confirmed.
Imports ObredexForms
Imports ObredexStokForms
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors

Partial Public Class FrmIsEmri
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' A negative row handle means no data row is focused, so both buttons are disabled and the
    ''' preview is left as it was. Otherwise the preview is rebuilt on every focus change.
    ''' </summary>
    Private Sub GridView1_FocusedRowObjectChanged(sender As Object, e As FocusedRowObjectChangedEventArgs) Handles GridView1.FocusedRowObjectChanged

        Try
            If e.FocusedRowHandle >= 0 Then
                btnRecete.Enabled = True
                btnUretimEmirFisi.Enabled = True

                ' Disposing Controls(0) also removes it from the collection, so the loop ends when
                ' the container is empty. It frees the previous viewer rather than just detaching
                ' it.
                While DockPanel1_Container.Controls.Count > 0
                    DockPanel1_Container.Controls(0).Dispose()
                End While
                DockPanel1_Container.Controls.Clear()
                ' The file path is the fixed folder plus the row's stock code plus ".pdf", so
                ' stock code X100 gives X100.pdf in that folder.
                Dim view = New ObredexPreview.userObredexPreviewPdf("C:\PDMView\TFONPDM\PDF\" + GridView1.GetFocusedRowCellValue("URTISHARSTKKOD").ToString + ".pdf")

                DockPanel1_Container.Controls.Add(view)
                view.Dock = DockStyle.Fill
            Else
                btnRecete.Enabled = False
                btnUretimEmirFisi.Enabled = False
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    Private Sub BarButtonItem15_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDisaVer.ItemClick
        Try
            ' The export dialog receives the grid view itself and the form's current title.
            Dim frm As New FrmExport(GridView1, Me.Text)
            frm.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' A property bag with no behaviour: two integer ids, string codes and texts for one operation
    ''' line, and a Decimal quantity.
    ''' </summary>
    Public Class IsEmriModel
        Public Property OperasyonId As Integer
        Public Property EmirId As Integer
        Public Property RecKod As String
        Public Property Operasyon As String
        Public Property SonrakiOperasyon As String
        Public Property StkKod As String
        Public Property StkCinsi As String
        Public Property StkBirim As String
        Public Property Miktar As Decimal
        Public Property Istasyon As String
        Public Property Aciklama As String

    End Class

    Private Sub GridView1_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanged
        Try
            ' This is set before the YanBekle check, so edits made by YanTopla's own fills also
            ' mark the grid as changed. BarButtonItem16 reads the flag before replacing the order.
            ' Any exception here is swallowed without a message.
            GridDegisim = True

            If YanBekle = True Then
                Exit Sub
            End If

            YanTopla(e)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each SetRowCellValue below raises CellValueChanged again. YanBekle is true around each call,
    ''' so the nested handler only sets GridDegisim and returns instead of running YanTopla again
    ''' for the same row.
    ''' </summary>
    Private Sub YanTopla(e As CellValueChangedEventArgs)

        Try
            ' The If yields "" for a blank cell and the trimmed value otherwise, so the result is
            ' simply the trimmed value. A DBNull cell reads as blank through ToString.
            Dim YDEPOKOD As String = If(GridView1.GetRowCellValue(e.RowHandle, "URTISHARDEPOKOD").ToString.Trim = "", "", GridView1.GetRowCellValue(e.RowHandle, "URTISHARDEPOKOD").ToString.Trim)
            Dim YISTASYON As String = If(GridView1.GetRowCellValue(e.RowHandle, "URTISHARISTASYON").ToString.Trim = "", "", GridView1.GetRowCellValue(e.RowHandle, "URTISHARISTASYON").ToString.Trim)

            ' A blank header box leaves the cell blank. Otherwise the trimmed header text is
            ' written, so " D1 " becomes "D1".
            If YDEPOKOD = "" Then
                If txtDepo.Text = "" Then
                Else
                    YanBekle = True
                    YDEPOKOD = txtDepo.Text
                    GridView1.SetRowCellValue(e.RowHandle, "URTISHARDEPOKOD", txtDepo.Text.Trim)
                    YanBekle = False
                End If
            End If

            If YISTASYON = "" Then
                If txtMakine.Text = "" Then
                Else
                    YanBekle = True
                    YISTASYON = txtMakine.Text
                    GridView1.SetRowCellValue(e.RowHandle, "URTISHARISTASYON", txtMakine.Text.Trim)
                    YanBekle = False
                End If
            End If


            ' Dates and duration are tested as trimmed strings so that DBNull counts as empty.
            ' They are filled with the editor's EditValue rather than its text, and a Nothing
            ' EditValue leaves the cell untouched.
            If GridView1.GetRowCellValue(e.RowHandle, "URTISHARBASTAR").ToString.Trim = "" Then
                If txtBaslangicTar.EditValue Is Nothing Then
                Else
                    YanBekle = True
                    GridView1.SetRowCellValue(e.RowHandle, "URTISHARBASTAR", txtBaslangicTar.EditValue)
                    YanBekle = False
                End If
            End If


            If GridView1.GetRowCellValue(e.RowHandle, "URTISHARBITTAR").ToString.Trim = "" Then
                If txtBitisTar.EditValue Is Nothing Then
                Else
                    YanBekle = True
                    GridView1.SetRowCellValue(e.RowHandle, "URTISHARBITTAR", txtBitisTar.EditValue)
                    YanBekle = False
                End If
            End If

            If GridView1.GetRowCellValue(e.RowHandle, "URTISHARSURE").ToString.Trim = "" Then
                If txtSure.EditValue Is Nothing Then
                Else
                    YanBekle = True
                    GridView1.SetRowCellValue(e.RowHandle, "URTISHARSURE", txtSure.EditValue)
                    YanBekle = False
                End If
            End If

        Catch ex As Exception

        Finally
            ' Resetting YanBekle here means an exception midway through cannot leave later cell
            ' edits ignored.
            YanBekle = False
        End Try
    End Sub

    Private Sub BarButtonItem14_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSutunSecimi.ItemClick
        Try
            GridView1.ShowCustomization()
        Catch

        End Try

    End Sub

    Private Sub BarButtonItem9_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnStkDetay.ItemClick
        Try


            ' Stock detail needs a focused data row. The form opens non-modally with the trimmed
            ' stock code.
            If GridView1.FocusedRowHandle < 0 Then Exit Sub

            Dim frm As New FrmDetayStk(GridView1.GetFocusedRowCellValue("URTISHARSTKKOD").ToString.Trim)
            frm.Show()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtDepo_ButtonClick(sender As Object, e As Controls.ButtonPressedEventArgs) Handles txtDepo.ButtonClick
        Try
            Dim xfrm As New FrmListDepo
            ' Only the first selected depot is used. The new code affects just rows edited
            ' afterwards, not rows already filled.
            If xfrm.ShowDialog = DialogResult.OK Then
                txtDepo.Text = xfrm.Result(0).DepKod
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtMakine_ButtonClick(sender As Object, e As Controls.ButtonPressedEventArgs) Handles txtMakine.ButtonClick
        Try
            ' Passes an empty operation, unlike secIstasyon, which passes the focused row's
            ' operation.
            Dim xfrm As New FrmIstasyonOprList("")
            If xfrm.ShowDialog = Windows.Forms.DialogResult.OK Then
                txtMakine.Text = xfrm.IResult(0).MakKod.ToString
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub FrmIsEmri_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Both grids are registered with Lay under this form's Name.
            Lay.EventObject(GridView1, Me.Name)
            Lay.EventObject(GridView3, Me.Name)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnOtomatikGenislik_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOtomatikGenislik.ItemClick
        Try
            GridView1.BestFitColumns()
        Catch
        End Try
    End Sub

    Private Sub BarButtonItem16_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem16.ItemClick
        Try
            ' Unsaved grid edits need an OK from the confirmation prompt; any other answer keeps
            ' the current order.
            If GridDegisim AndAlso Msg.Sor(Msg.AskAdd, True) <> DialogResult.OK Then Exit Sub
            Dim Liste As New userIsEmriList With {.Dock = DockStyle.Fill}
            Dim Pencere As New XtraForm With {.Text = "İş Emri Listesi", .Size = New Size(900, 500), .StartPosition = FormStartPosition.CenterParent}
            Pencere.Controls.Add(Liste)
            ' Double-clicking the list closes the dialog with OK. Closing it any other way returns
            ' a different result, so nothing is loaded.
            AddHandler Liste.GridControl1.DoubleClick, Sub() Pencere.DialogResult = DialogResult.OK
            Liste.Liste(0, False)
            ' The URTISID of the focused list row is converted to Integer and handed to Eski to
            ' load that order.
            If Pencere.ShowDialog(Me) = DialogResult.OK AndAlso Liste.GridViewIsEmriList.FocusedRowHandle >= 0 Then
                Eski(CInt(Liste.GridViewIsEmriList.GetFocusedRowCellValue("URTISID")))
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Try
            ' Only a loaded work order (Eski sets txtId) is printed.
            If txtId.Text.Trim = "" Then Exit Sub
            ' Previews the whole grid control, not only the focused row.
            GridControl1.ShowPrintPreview()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub secEmirFisi_ButtonClick(sender As Object, e As Controls.ButtonPressedEventArgs) Handles secEmirFisi.ButtonClick
        Try
            ' Without a focused data row there is no production order id to open.
            If GridView1.FocusedRowHandle < 0 Then Exit Sub
            Dim frmEmir As New FrmUretimEmri
            ' The production order form is loaded with the row's URTISHARURTEMRID before it is
            ' shown, and it stays non-modal.
            frmEmir.Eski(CInt(GridView1.GetFocusedRowCellValue("URTISHARURTEMRID")))
            frmEmir.Show()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub secIstasyon_ButtonClick(sender As Object, e As Controls.ButtonPressedEventArgs) Handles secIstasyon.ButtonClick
        Try
            ' Only the stations of the line's operation are offered.
            Dim xfrm As New FrmIstasyonOprList(GridView1.GetFocusedRowCellValue("URTISHAROPERASYON").ToString)
            ' Writing the station raises CellValueChanged, so GridDegisim is set and YanTopla may
            ' also fill the row's other blank cells.
            If xfrm.ShowDialog = DialogResult.OK Then
                GridView1.SetFocusedRowCellValue("URTISHARISTASYON", xfrm.IResult(0).MakKod)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

End Class
