' Event handlers for the station card form cover deleting the station, adding and removing
' operators in an operator grid, keeping a list of device names, and adding or removing rows in
' the break grid. Deletion uses the shared Baglan connection, which each path closes after use,
' including on error. Operators are added through OperatorEkle from three triggers: a change in
' the operator editor, a button, and the editor's own clearing. The Bekle flag is set by
' OperatorEkle and by every text-change handler for the card fields. Most handlers swallow their
' exceptions, so a failure there leaves the form unchanged without a message.
Imports ObredexCommon
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports
Imports DevExpress.XtraReports.UI

Partial Public Class FrmTanIstasyon
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub BarButtonItem6_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSil.ItemClick
        Try
            ' An editable station code means the card has not been saved yet, so deletion is
            ' refused until it is.
            If txtmakinekodu.Properties.ReadOnly = False Then
                Msg.Mesaj("Önce İstasyon Kartını Kayıt Ediniz ...", True)
                Exit Sub
            End If
            ' Closing first keeps Open from throwing when an earlier path left the connection
            ' open.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Komut As New SqlClient.SqlCommand
            Dim Okuyucu As SqlClient.SqlDataReader
            Komut.Connection = Baglan
            ' Any sales order line whose SIPHARACIKLAMA1 matches the station code blocks deletion.
            ' The whole value is compared exactly, so % or _ in the code are plain characters.
            ' NOLOCK reads without waiting on locks held by
            ' other sessions.
            Komut.CommandText = "select TOP 1 SIPHARACIKLAMA1 from " & Islemler.SirketName & "..SIPHAR WITH(NOLOCK) WHERE SIPHARACIKLAMA1 = @Kod"
            ' The trimmed code is bound once here, and the later delete reuses this parameter.
            Komut.Parameters.AddWithValue("@Kod", txtmakinekodu.Text.Trim)
            Okuyucu = Komut.ExecuteReader

            ' One matching order line is enough to stop the delete, and the reader is closed
            ' before the connection so neither is left open.
            If Okuyucu.Read Then
                Okuyucu.Close()
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Msg.Mesaj("İstasyon Kodu Daha Önce Tanımlanmış ...", True)
                Exit Sub
            Else
                Okuyucu.Close()
                If Msg.Sor("İstasyon Kartını Silmek İstediğinizden Emin misiniz ...", True) = Windows.Forms.DialogResult.OK Then
                    ' The same command and @Kod parameter now remove the TMAKINE row whose MAKKOD
                    ' equals the trimmed code.
                    Komut.CommandText = "delete FROM " & Islemler.SirketName & "..TMAKINE WHERE MAKKOD=@Kod"
                    Komut.ExecuteNonQuery()
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    ' A failure while resetting the form is ignored, so the success message still
                    ' appears once the row is gone.
                    Try

                        yeni()
                    Catch ex As Exception

                    End Try

                    Msg.Mesaj("Kayıt Başarıyla Silindi ...", True)
                End If
                Exit Sub
            End If
        Catch ex As Exception
            ' Closing here keeps a failed query from leaving the shared connection open for the
            ' next caller.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarLargeButtonItem1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOnceki.ItemClick
        Try

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Colours the status box green when it reads exactly "Aktif" after trimming, and red for any
    ''' other text, including empty.
    ''' </summary>
    Private Sub txtdurumu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtdurumu.SelectedIndexChanged
        Try
            If txtdurumu.Text.Trim = "Aktif" Then
                txtdurumu.BackColor = Color.YellowGreen
                txtdurumu.ForeColor = Color.MidnightBlue
            Else
                txtdurumu.BackColor = Color.Tomato
                txtdurumu.ForeColor = Color.Navy
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem7_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnListe.ItemClick
        Try
            ' The list form gets this form as its owner reference and is shown modally.
            Dim frm As New FrmIstasyonList(Me)
            frm.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtOperator_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOperator.EditValueChanged
        Try
            OperatorEkle()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' If the chosen operator code is already in GridView2, that row is focused and nothing is
    ''' added. Otherwise the name and status are looked up in DtOperator and a new row is added to
    ''' DtMakineOpr. Example: if "OP5" is the third grid row, row 2 is focused and the table is
    ''' unchanged.
    ''' </summary>
    Sub OperatorEkle()
        Try
            If txtOperator.EditValue IsNot Nothing Then
                Dim OperKod As String = txtOperator.EditValue.ToString.Trim
                Dim OperAdiSoyadi As String = ""
                Dim OperDurum As Boolean = False
                Dim OperDesc As Integer = 0
                For i As Integer = 0 To GridView2.DataRowCount - 1
                    Dim Kod As String = GridView2.GetRowCellValue(i, "MAKOPROPRKOD").ToString.Trim
                    If OperKod = Kod Then
                        OperDesc += 1
                        GridView2.FocusedRowHandle = i
                        Exit For
                    End If
                Next
                ' If the code is not in DtOperator, the row is still added with an empty name and
                ' a False status.
                If OperDesc = 0 Then
                    For k As Integer = 0 To DtOperator.Rows.Count - 1
                        Dim DtKod As String = DtOperator(k)!OPRKOD.ToString.Trim
                        If DtKod = OperKod.ToString Then
                            OperAdiSoyadi = DtOperator(k)!OPRADISOYADI.ToString.Trim
                            ' The status text is converted to Boolean implicitly, and text that
                            ' will not convert throws, which is reported by Msg.Hata.
                            OperDurum = DtOperator(k)!OPRDURUM.ToString.Trim
                            Exit For
                        End If
                    Next
                    DtMakineOpr.Rows.Add(OperKod, OperAdiSoyadi, OperDurum)
                    ' Clearing the editor raises EditValueChanged again, and that call ends at the
                    ' Nothing check without adding anything.
                    txtOperator.EditValue = Nothing
                    Bekle = True
                End If
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Try
            OperatorEkle()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub secBtnSil_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles secBtnSil.ButtonClick
        Try
            ' AcceptChanges then drops rows marked Deleted from DtMakineOpr and marks the
            ' remaining rows Unchanged.
            GridView2.DeleteRow(GridView2.FocusedRowHandle)
            DtMakineOpr.AcceptChanges()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GroupControl2_CustomButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl2.CustomButtonClick
        Try
            Dim Frm As New FrmOperatorKart
            ' The operator card opens empty and modal, so this form waits until it is closed.
            Frm.Yeni()
            Frm.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' One handler covers every card text field, so any edit sets Bekle.
    ''' </summary>
    Private Sub txtmaktip_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtmakinekodu.TextChanged, txtsure.TextChanged, txtperiyod.TextChanged, txtcalisansayisi.TextChanged, txtalimtar.TextChanged, txtmaktip.TextChanged, txtserino.TextChanged, txtmodel.TextChanged, txtmarka.TextChanged, txtmakineadi.TextChanged
        Try
            Bekle = True
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Device names are trimmed and compared exactly, with case mattering, against the list items;
    ''' an empty name or a duplicate is refused with a message and not added.
    ''' </summary>
    Sub AddPc()
        Try
            If txtPcName.Text.Trim = "" Then
                Msg.Mesaj("Lütfen Cihaz Adı Girişi Yapınız ...", True)
                txtPcName.Focus()
            Else
                Dim Vari As Integer = 0
                For Each eleman As String In ListBoxControl1.Items
                    If eleman = txtPcName.Text.Trim Then
                        Msg.Mesaj("Belirtmiş Olduğunuz Cihaz Adı Daha Önce Tanımlanmış ...", True)
                        Vari += 1
                        Exit Sub
                    End If
                Next
                If Vari = 0 Then
                    ListBoxControl1.Items.Add(txtPcName.Text.Trim)
                    txtPcName.Text = ""
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        Try
            AddPc()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtPcName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPcName.KeyDown
        Try
            ' Enter with an empty box does nothing, so the empty-name warning only comes from the
            ' button.
            If e.KeyCode = Keys.Enter And txtPcName.Text.Trim <> "" Then
                AddPc()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ListBoxControl1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBoxControl1.DoubleClick
        Try
            If ListBoxControl1.SelectedIndex >= 0 Then
                ' Removal happens only after the user confirms with OK.
                If Msg.Sor(ListBoxControl1.SelectedItem.ToString.Trim & vbNewLine & "Listeden Cihazı Kaldırmak İstediğinizden Emin misiniz ...", True) = Windows.Forms.DialogResult.OK Then
                    ListBoxControl1.Items.Remove(ListBoxControl1.SelectedItem)
                    ListBoxControl1.Refresh()
                Else
                    Exit Sub
                End If

            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtOperator_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtOperator.ButtonClick
        Try
            ' Only the editor button at index 1 opens the operator list, and other buttons are
            ' ignored here.
            If e.Button.Index = 1 Then
                OperatorList()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.DoubleClick
        Try
            Dim Kod As String = ""
            ' Negative handles mean no data row is focused, so the double-click is ignored.
            If Not GridView2.FocusedRowHandle < 0 Then
                Kod = GridView2.GetFocusedRowCellValue("MAKOPROPRKOD").ToString.Trim
                Dim Frm As New FrmOperatorKart
                Frm.Eski(Kod)
                ' Unlike the new-operator card, this one opens modeless and loaded with the
                ' focused operator code.
                Frm.Show()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


    Private Sub btnSatirEkle_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSatirEkle.ItemClick
        Try
            ' Adds a new row to the break grid for the user to fill in.
            GridViewMola.AddNewRow()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnSatirSil_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSatirSil.ItemClick
        Try
            ' Deletes whichever break row has focus, and a failure here is swallowed.
            GridViewMola.DeleteRow(GridViewMola.FocusedRowHandle)
        Catch ex As Exception

        End Try
    End Sub

End Class
