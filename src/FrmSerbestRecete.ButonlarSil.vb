' Drives the free-recipe form's ribbon buttons, editors and grid events. It keeps recipe and stock
' buttons enabled or disabled as the focus in GridView3 moves, opens lookup and detail forms, and
' adds, deletes or sizes rows in two grids. It also deletes a whole recipe slip with its two
' linked stock slips in one transaction. On load it shows or hides the batch features from
' configuration, restores saved layouts, and binds a two-entry component-type list to two lookups.
' GizleGoster is the shared step that keeps the buttons and the stock balance panel in step with
' GridView3's focus.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraReports.UI
Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Views
Imports ObredexComponents
Imports ObredexForms
Imports ObredexOrderForms
Imports ObredexPreview
Imports ObredexStokForms

Partial Public Class FrmSerbestRecete
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Runs on every change of GridView3's focused row object, so button states and the balance
    ''' panel follow the selection.
    ''' </summary>
    Private Sub GridView3_FocusedRowObjectChanged(sender As Object, e As FocusedRowObjectChangedEventArgs) Handles GridView3.FocusedRowObjectChanged
        Try
            GizleGoster()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


    ''' <summary>
    ''' A non-empty URTSRECKOD enables btnRecete, and the three stock buttons are enabled only when
    ''' URTSRECMAMKOD is also non-empty. With no data row focused (a negative handle, as on an empty
    ''' grid), all four are disabled. Example: code "R1" with a blank product code enables only
    ''' btnRecete.
    ''' </summary>
    Public Sub GizleGoster()
        Try
            If GridView3.FocusedRowHandle >= 0 Then
                Dim Kod As String = GridView3.GetFocusedRowCellValue("URTSRECKOD").ToString.Trim
                Dim MamKod As String = GridView3.GetFocusedRowCellValue("URTSRECMAMKOD").ToString.Trim
                If Kod <> "" Then
                    btnRecete.Enabled = True
                    If MamKod <> "" Then
                        btnStkDetay.Enabled = True
                        btnStkKart.Enabled = True
                        btnBekleyen.Enabled = True
                    Else
                        btnStkDetay.Enabled = False
                        btnStkKart.Enabled = False
                        btnBekleyen.Enabled = False
                    End If
                Else
                    btnRecete.Enabled = False
                    btnStkDetay.Enabled = False
                    btnStkKart.Enabled = False
                    btnBekleyen.Enabled = False
                End If

                ' Getir is called with the trimmed product code whether it is empty or not, so the
                ' panel is refreshed for every focused data row.
                UserStokBakiye1.Getir(MamKod)
            Else
                btnRecete.Enabled = False
                btnStkDetay.Enabled = False
                btnStkKart.Enabled = False
                btnBekleyen.Enabled = False
                ' An empty code is passed when no data row is focused, so the panel does not keep
                ' the product of an earlier row.
                UserStokBakiye1.Getir("")
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the order line picker as a modal dialog; on OK, only the first entry of IResult
    ''' supplies the tracking number written into the box.
    ''' </summary>
    Private Sub txtSiparisNo_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles txtSiparisNo.ButtonClick
        Try
            Dim frm As New FrmSiparisKalemList(FrmSiparisKalemList.GC.Satis, FrmSiparisKalemList.TeslimTipi.DahilDegil, True)
            If frm.ShowDialog() = DialogResult.OK Then
                txtSiparisNo.Text = frm.IResult(0).TakipNo.ToString
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a batch card put into its new-record state by yeni, shown non-modally.
    ''' </summary>
    Private Sub btnParti_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnParti.ItemClick
        Try
            Dim frm As New FrmPartiKarti
            frm.yeni()
            frm.Show()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub BarButtonItem5_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnBekleyen_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnBekleyen.ItemClick
        Try

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Collapses every node of the recipe tree.
    ''' </summary>
    Private Sub BarButtonItem21_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem21.ItemClick
        Try
            treelistSerbestRecete.CollapseAll()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Expands every node of the recipe tree.
    ''' </summary>
    Private Sub BarButtonItem20_ItemClick_1(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem20.ItemClick
        Try
            treelistSerbestRecete.ExpandAll()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Row add, delete, best-fit and customization buttons below all act on GridView1.
    ''' </summary>
    Private Sub BarButtonItem24_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem24.ItemClick
        Try
            GridView1.AddNewRow()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem25_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem25.ItemClick
        Try
            GridView1.DeleteRow(GridView1.FocusedRowHandle)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem27_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem27.ItemClick
        Try
            GridView1.BestFitColumns()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem28_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem28.ItemClick
        Try
            GridView1.ShowCustomization()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Exports GridView1 with a title built from GroupControl2's caption plus " Listesi".
    ''' </summary>
    Private Sub BarButtonItem22_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem22.ItemClick
        Try
            Dim frm As New FrmExport(GridView1, GroupControl2.Text & " Listesi")
            frm.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The buttons below repeat the add, delete and best-fit actions for GridView2.
    ''' </summary>
    Private Sub BarButtonItem29_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem29.ItemClick
        Try
            GridView2.AddNewRow()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem30_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem30.ItemClick
        Try
            GridView2.DeleteRow(GridView2.FocusedRowHandle)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem33_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem33.ItemClick
        Try
            GridView2.BestFitColumns()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Shared by both stock slip ID boxes, with sender being whichever box was clicked, read
    ''' late-bound. Blank text or "0" means no linked slip, so nothing opens. Any other value is
    ''' converted to an integer and loaded into a stock slip form shown non-modally.
    ''' </summary>
    Private Sub txtStkGirId_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles txtStkGirId.ButtonClick, txtStkCikId.ButtonClick
        Try
            If sender.Text.Trim = "" Or sender.Text.Trim = "0" Then
            Else
                Dim FormStkFis As New FrmStkFis
                FormStkFis.EskiStkFis(CInt(sender.Text.Trim))
                FormStkFis.Show()
            End If

        Catch ex As Exception

            Msg.Hata(ex)

        End Try
    End Sub

    ''' <summary>
    ''' Opens the free-recipe list modally.
    ''' </summary>
    Private Sub BarButtonItem4_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Try
            Dim frm As New FrmListSerbestRecete()
            frm.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' After confirmation, deletes the slip in txtId, its recipe rows and both linked stock slips
    ''' in one transaction, then resets the form through Yeni.
    ''' </summary>
    Private Sub BarButtonItem9_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnSil.ItemClick
        Try
            If Msg.Sor(Msg.AskDelete, True) = DialogResult.OK Then
            Else
                Exit Sub
            End If

            ' Closing first keeps Open from being called on a connection that is already open.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim mycom As New SqlCommand

            mycom.Connection = Baglan
            Dim t As SqlTransaction
            t = Baglan.BeginTransaction
            mycom.Transaction = t

            Try
                ' One @FisId parameter serves all three recipe deletes. Lines and recipe rows go
                ' before the header row TURTSRECFIS.
                mycom.Parameters.AddWithValue("@FisId", CInt(txtId.Text.Trim))
                mycom.CommandText = "DELETE FROM TURTSRECHAR WHERE URTSRECHARFISID=@FisId"
                mycom.ExecuteNonQuery()
                mycom.CommandText = "DELETE FROM TURTSREC WHERE URTSRECFISID=@FisId"
                mycom.ExecuteNonQuery()
                mycom.CommandText = "DELETE FROM TURTSRECFIS WHERE URTSRECFISID=@FisId"
                mycom.ExecuteNonQuery()
                ' Val turns blank or non-numeric text into 0. Example: entry ID "15" with an empty
                ' exit ID gives IN (15,0).
                mycom.Parameters.AddWithValue("@GirId", CInt(Val(txtStkGirId.Text)))
                mycom.Parameters.AddWithValue("@CikId", CInt(Val(txtStkCikId.Text)))
                mycom.CommandText = "DELETE FROM STKHAR WHERE STKHARREFNO IN (@GirId,@CikId)"
                mycom.ExecuteNonQuery()
                mycom.CommandText = "DELETE FROM STKFIS WHERE STKFISREFNO IN (@GirId,@CikId)"
                mycom.ExecuteNonQuery()
                ' Commit, closing and the Yeni reset happen only after all five deletes succeed.
                ' Any exception jumps to the rollback instead.
                t.Commit()
                Baglan.Close()
                Yeni()
            Catch ex As Exception
                ' A rollback undoes every delete made so far in this transaction; only an error
                ' raised by the rollback itself is shown to the user.
                Try
                    t.Rollback()
                Catch ex2 As Exception
                    Msg.Hata(ex2)
                End Try
            End Try


        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Delete stays enabled only while txtId holds non-whitespace text, that is, while a saved slip
    ''' is loaded.
    ''' </summary>
    Private Sub txtId_TextChanged(sender As Object, e As EventArgs) Handles txtId.TextChanged
        Try
            If txtId.Text.Trim = "" Then
                btnSil.Enabled = False
            Else
                btnSil.Enabled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FrmSerbestRecete_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The batch flag of the first config entry shows or hides both the batch button and
            ' the second tab page.
            If Islemler.Config(0).MdlParti = True Then
                btnParti.Visibility = BarItemVisibility.Always
                XtraTabPage2.PageVisible = True
            Else
                btnParti.Visibility = BarItemVisibility.Never
                XtraTabPage2.PageVisible = False
            End If
        Catch ex As Exception

        End Try

        Try

            ' Restores the saved layouts of GridView1, GridView3 and the tree for the current
            ' user, keyed by this form's name.
            Dim ayarYukle As New SaveRestore(LayoutPath, KulKod)
            ayarYukle.EventObject(Me.GridView1, Me.Name)
            ayarYukle.EventObject(Me.GridView3, Me.Name)
            ayarYukle.EventObject(Me.treelistSerbestRecete, Me.Name)



            ' Applies the Grid helper's list and edit settings to the tree and GridView3, with the
            ' same argument for both.
            Dim tl As New Grid(treelistSerbestRecete)
            tl.VeriListeAyar(40)
            tl.EditSettings()
            Dim gr As New Grid(Me.GridView3)
            gr.VeriListeAyar(40)
            gr.EditSettings()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

        Try
            ' A single table with IDs 1 and 2 feeds both lookups, so they offer identical choices
            ' and values.
            Dim dt As New DataTable()

            dt.Columns.Add("ID", GetType(Integer))
            dt.Columns.Add("NAME", GetType(String))


            dt.Rows.Add(1, "Malzeme")
            dt.Rows.Add(2, "Reçete")

            secBilesenTipi.DataSource = dt
            secBilesenTipi.ValueMember = "ID"
            secBilesenTipi.DisplayMember = "NAME"


            txtReceteList.Properties.DataSource = dt
            txtReceteList.Properties.ValueMember = "ID"
            txtReceteList.Properties.DisplayMember = "NAME"

            ' Applies the configured quantity digit settings to the recipe quantity column.
            ObredexCommon.Obredex.Editors.HaneBoy.Column(colURTSRECMIKTAR, Islemler.HaneBoy.Miktar, ObredexCommon.Obredex.Editors.HaneBoy.ButtonType.Small)

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

End Class
