' Closes production work-order operations: the rows of the operations grid are checked and turned
' into line records, then saved as one header record inside a single SQL transaction. Before
' anything is read, the grid is left and cleared so that every row is visible, and the user must
' give a date and confirm. Each filled row also gathers its matching stoppage and breakdown rows
' from two other grids as machine-activity events. In correction mode, each operation's earlier
' closing is reversed through the same transaction before the new document is written. The form
' then shows the number and id that the save returns.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports System.Data.SqlClient
Imports ObredexCommon

Partial Public Class FrmIsEmriKapama
    Inherits XtraForm

    ''' <summary>
    ''' Save handler. It validates per row and builds the lists in memory; the only database work
    ''' before IsEmriKapama is the optional OperasyonGeriAl calls, so any failure can be undone by
    ''' one rollback.
    ''' </summary>
    Private Sub btnKaydet_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKaydet.ItemClick
        Try
            ' Moving focus off every row ends any open in-place edit, and clearing the find and
            ' column filters makes DataRowCount and handles 0 to n-1 cover every row rather than
            ' only the visible ones.
            GridViewIsEmri.FocusedRowHandle = -1
            GridViewIsEmri.ClearFindFilter()
            GridViewIsEmri.ClearColumnsFilter()
            GridViewIsEmri.FocusedColumn = GridViewIsEmri.VisibleColumns(0)
            GridViewIsEmri.Focus()
            ' A missing header date stops the save before a connection is opened, so nothing needs
            ' rolling back here.
            If txtTarih.EditValue Is Nothing Then
                Msg.Mesaj("Lütfen Tarih Giriniz ...", True)
                txtTarih.Focus()
                Exit Sub
            End If
            ' Only OK continues; any other answer leaves without touching the database.
            If Msg.Sor(Msg.AskSave, False) = Windows.Forms.DialogResult.OK Then
            Else
                Exit Sub
            End If
            ' The shared connection is closed if it was left open, so BeginTransaction always
            ' starts on a freshly opened connection.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = Baglan
            ' Every database call below goes through this one command and transaction, so all of
            ' it commits or rolls back together.
            Dim trn As SqlTransaction = Baglan.BeginTransaction
            cmd.Transaction = trn
            Dim mn As String = ""
            Try
                ' CInt throws on a non-numeric type number, which lands in the Catch below. The
                ' loaded type is kept in form fields, and UrtFisTip.URTFTNO is later stamped on
                ' the header record.
                Dim clsObredexCls As New ObredexCommon.Obredex.Data.Eta.Manage.ManageFisTip(cmd, CInt(txtFisTipNo.Text), ObredexCommon.Obredex.Enums.Moduller.UretimModul, MasterName, SirketName)
                UrtFisTipGenel = clsObredexCls.ParamFisTip.UretimGenel
                UrtFisTip = clsObredexCls.ParamFisTip.Uretim

                ' clsUrt takes the same command as the type loader, so its reads and writes share
                ' the transaction.
                Dim clsUrt As New ObredexCommon.Obredex.Data.TTech.Manage.ManageUretim(cmd, MasterName, KulKod, SirketName)
                Dim urtFisList As New List(Of Obredex.Data.TTech.Models.ModelUretimGrup.TURTISFIS)
                Dim urtArList As New List(Of Obredex.Data.TTech.Models.ModelUretimGrup.TURTISHAR)
                ' Both text boxes must hold whole numbers. Empty or non-numeric text makes the
                ' implicit conversion throw, which is caught below and triggers a rollback.
                Dim UrtEvrRef As Integer = txtUrtEmrRefNo.Text.Trim
                Dim FisIdm As Integer = txtId.Text.Trim
                Dim cvrList As List(Of ObredexCommon.Obredex.Data.TTech.Manage.ManageUretim.IResultUretim)
                ' One pass per grid row. A row is either turned into a line record or skipped, and
                ' on the first invalid row the whole save stops.
                For i As Integer = 0 To GridViewIsEmri.DataRowCount - 1
                    ' maKaktList collects breakdown events and maKaktLst stoppage events. Both are
                    ' new for each row, so events never carry over to the next operation.
                    Dim maKaktList As New List(Of ObredexCommon.Obredex.Data.TTech.Models.ModelUretimGrup.TMAKINEAKT)
                    Dim maKaktLst As New List(Of ObredexCommon.Obredex.Data.TTech.Models.ModelUretimGrup.TMAKINEAKT)
                    Dim FisIdSatir As Integer = FisIdm
                    ' In correction mode a row can carry its own document id. For example, a
                    ' header id of 15 and a row value of 12 sends 12 to OperasyonGeriAl, while the
                    ' new line record still gets 15.
                    If Duzeltme Then
                        Dim satir As DataRow = GridViewIsEmri.GetDataRow(i)
                        If satir IsNot Nothing AndAlso satir.Table.Columns.Contains("URTISHARFISID") AndAlso Not IsDBNull(satir("URTISHARFISID")) Then FisIdSatir = CInt(satir("URTISHARFISID"))
                    End If

                    ' Every cell read treats DBNull and Nothing alike and falls back to an empty
                    ' string, 0 or the 01.01.1900 date, which the checks below test for.
                    Dim GridStok As String = If(IsDBNull(GridViewIsEmri.GetRowCellValue(i, "URTISHARSTKKOD")) Or GridViewIsEmri.GetRowCellValue(i, "URTISHARSTKKOD") Is Nothing, "", GridViewIsEmri.GetRowCellValue(i, "URTISHARSTKKOD"))
                    Dim GridIst As String = If(IsDBNull(GridViewIsEmri.GetRowCellValue(i, "URTISHARISTASYON")) Or GridViewIsEmri.GetRowCellValue(i, "URTISHARISTASYON") Is Nothing, "", GridViewIsEmri.GetRowCellValue(i, "URTISHARISTASYON"))
                    ' Dates are formatted to text and converted back to Date, so a missing date
                    ' becomes 01.01.1900.
                    Dim GridBasTar As Date = If(IsDBNull(GridViewIsEmri.GetRowCellValue(i, "URTISHARBASTAR")) Or GridViewIsEmri.GetRowCellValue(i, "URTISHARBASTAR") Is Nothing, CDate("01.01.1900"), CDate(GridViewIsEmri.GetRowCellValue(i, "URTISHARBASTAR")).ToString("yyyy.MM.dd HH:mm:ss"))
                    Dim GridBitTar As Date = If(IsDBNull(GridViewIsEmri.GetRowCellValue(i, "URTISHARBITTAR")) Or GridViewIsEmri.GetRowCellValue(i, "URTISHARBITTAR") Is Nothing, CDate("01.01.1900"), CDate(GridViewIsEmri.GetRowCellValue(i, "URTISHARBITTAR")).ToString("yyyy.MM.dd HH:mm:ss"))
                    Dim GridSure As String = If(IsDBNull(GridViewIsEmri.GetRowCellValue(i, "URTISHARSURE")) Or GridViewIsEmri.GetRowCellValue(i, "URTISHARSURE") Is Nothing, 0, GridViewIsEmri.GetRowCellValue(i, "URTISHARSURE"))
                    Dim GridEsure As String = If(IsDBNull(GridViewIsEmri.GetRowCellValue(i, "URTISHAREKSURE")) Or GridViewIsEmri.GetRowCellValue(i, "URTISHAREKSURE") Is Nothing, 0, GridViewIsEmri.GetRowCellValue(i, "URTISHAREKSURE"))
                    ' KAPMIKTAR is the quantity being closed now and KALMIKTAR what remains open;
                    ' only these two are compared below.
                    Dim GridMkt As Decimal = If(IsDBNull(GridViewIsEmri.GetRowCellValue(i, "URTISHARKAPMIKTAR")) Or GridViewIsEmri.GetRowCellValue(i, "URTISHARKAPMIKTAR") Is Nothing, 0, CDec(GridViewIsEmri.GetRowCellValue(i, "URTISHARKAPMIKTAR")))
                    Dim GridMktAsil As Decimal = If(IsDBNull(GridViewIsEmri.GetRowCellValue(i, "URTISHARMIKTAR")) Or GridViewIsEmri.GetRowCellValue(i, "URTISHARMIKTAR") Is Nothing, 0, CDec(GridViewIsEmri.GetRowCellValue(i, "URTISHARMIKTAR")))
                    Dim GridmktKal As Decimal = If(IsDBNull(GridViewIsEmri.GetRowCellValue(i, "URTISHARKALMIKTAR")) Or GridViewIsEmri.GetRowCellValue(i, "URTISHARKALMIKTAR") Is Nothing, 0, CDec(GridViewIsEmri.GetRowCellValue(i, "URTISHARKALMIKTAR")))
                    Dim GridUrtEmrId As String = If(IsDBNull(GridViewIsEmri.GetRowCellValue(i, "URTISHAROPRID")) Or GridViewIsEmri.GetRowCellValue(i, "URTISHAROPRID") Is Nothing, "", GridViewIsEmri.GetRowCellValue(i, "URTISHAROPRID"))
                    Dim GridOprTakip As String = If(IsDBNull(GridViewIsEmri.GetRowCellValue(i, "URTISHAROPRTAKIPNO")) Or GridViewIsEmri.GetRowCellValue(i, "URTISHAROPRTAKIPNO") Is Nothing, "", GridViewIsEmri.GetRowCellValue(i, "URTISHAROPRTAKIPNO"))
                    Dim GridOprOpr As String = If(IsDBNull(GridViewIsEmri.GetRowCellValue(i, "URTISHAROPERATORKOD")) Or GridViewIsEmri.GetRowCellValue(i, "URTISHAROPERATORKOD") Is Nothing, "", GridViewIsEmri.GetRowCellValue(i, "URTISHAROPERATORKOD"))
                    ' Rows with no stock code are not checked or saved, though in correction mode
                    ' they still reach the OperasyonGeriAl call at the end of the loop.
                    If GridStok <> "" Then
                        Dim OprIdKontrol As Integer
                        ' The operation id must parse to an integer above zero. "0", "" or "abc"
                        ' throws with the tracking number in the message, and the outer Catch
                        ' rolls back.
                        If Not Integer.TryParse(GridUrtEmrId, OprIdKontrol) OrElse OprIdKontrol <= 0 Then
                            Throw New InvalidOperationException(
                                GridOprTakip & " operasyonunun URTISHAROPRID degeri bos veya gecersiz: '" & GridUrtEmrId & "'.")
                        End If
                        ' Each check below rolls back, shows a message, focuses the offending cell
                        ' and leaves; the Finally block still closes the connection. Checks run in
                        ' this order, so the first missing field in the first bad row is the one
                        ' reported.
                        If GridIst = "" Then
                            trn.Rollback()
                            Msg.Mesaj("Lütfen İstasyon Seçiniz ...", True)
                            GridViewIsEmri.FocusedRowHandle = i
                            GridViewIsEmri.FocusedColumn = GridViewIsEmri.Columns("URTISHARISTASYON")
                            Exit Sub
                        End If
                        If GridOprOpr = "" Then
                            trn.Rollback()
                            Msg.Mesaj("Lütfen Operatör Seçiniz ...", True)
                            GridViewIsEmri.FocusedRowHandle = i
                            GridViewIsEmri.FocusedColumn = GridViewIsEmri.Columns("URTISHAROPERATORKOD")
                            Exit Sub
                        End If
                        ' Year 1 catches a default Date value in addition to the 01.01.1900
                        ' fallback.
                        If GridBasTar = CDate("01.01.1900") Or GridBasTar.Year = 1 Then
                            trn.Rollback()
                            Msg.Mesaj("Lütfen Başlangıç Tarihi Giriniz ...", True)
                            GridViewIsEmri.FocusedRowHandle = i
                            GridViewIsEmri.FocusedColumn = GridViewIsEmri.Columns("URTISHARBASTAR")
                            Exit Sub
                        End If
                        If GridBitTar = CDate("01.01.1900") Or GridBitTar.Year = 1 Then
                            trn.Rollback()
                            Msg.Mesaj("Lütfen Bitiş Tarihi Giriniz ...", True)
                            GridViewIsEmri.FocusedRowHandle = i
                            GridViewIsEmri.FocusedColumn = GridViewIsEmri.Columns("URTISHARBITTAR")
                            Exit Sub
                        End If
                        ' GridSure is text, so only an empty string fails here.
                        If GridSure = "" Then
                            trn.Rollback()
                            Msg.Mesaj("Lütfen Süre Giriniz ...", True)
                            GridViewIsEmri.FocusedRowHandle = i
                            GridViewIsEmri.FocusedColumn = GridViewIsEmri.Columns("URTISHARSURE")
                            Exit Sub
                        End If
                        ' Zero or a negative closing quantity is refused.
                        If GridMkt <= 0 Then
                            trn.Rollback()
                            Msg.Mesaj("Lütfen Kapatılacak Miktar Giriniz ...", True)
                            GridViewIsEmri.FocusedRowHandle = i
                            GridViewIsEmri.FocusedColumn = GridViewIsEmri.Columns("URTISHARKAPMIKTAR")
                            Exit Sub
                        End If
                        ' The closing quantity may equal but not exceed the remainder: with 40
                        ' remaining, 40 passes and 50 is refused.
                        If GridMkt > GridmktKal Then
                            trn.Rollback()
                            Msg.Mesaj("Kapatılacak Miktar Kalan Miktardan Büyük Olamaz ...", True)
                            GridViewIsEmri.FocusedRowHandle = i
                            GridViewIsEmri.FocusedColumn = GridViewIsEmri.Columns("URTISHARKAPMIKTAR")
                            Exit Sub
                        End If
                        Dim GridIsemrNo As String = If(IsDBNull(GridViewIsEmri.GetRowCellValue(i, "URTISHARISEMRNO")) Or GridViewIsEmri.GetRowCellValue(i, "URTISHARISEMRNO") Is Nothing, "", GridViewIsEmri.GetRowCellValue(i, "URTISHARISEMRNO"))
                        ' The work-order reference comes from the header box, so every line gets
                        ' the same value.
                        Dim GridUrtRef As Integer = If(Not IsDBNull(UrtEvrRef) AndAlso UrtEvrRef.ToString.Trim <> "", UrtEvrRef, Nothing)
                        Dim GridReck As String = If(IsDBNull(GridViewIsEmri.GetRowCellValue(i, "URTISHARRECKOD")) Or GridViewIsEmri.GetRowCellValue(i, "URTISHARRECKOD") Is Nothing, "", GridViewIsEmri.GetRowCellValue(i, "URTISHARRECKOD"))
                        Dim GridUstReck As String = If(IsDBNull(GridViewIsEmri.GetRowCellValue(i, "URTISHARUSTRECKOD")) Or GridViewIsEmri.GetRowCellValue(i, "URTISHARUSTRECKOD") Is Nothing, "", GridViewIsEmri.GetRowCellValue(i, "URTISHARUSTRECKOD"))
                        Dim GridStkCins As String = If(IsDBNull(GridViewIsEmri.GetRowCellValue(i, "URTISHARSTKCINS")) Or GridViewIsEmri.GetRowCellValue(i, "URTISHARSTKCINS") Is Nothing, "", GridViewIsEmri.GetRowCellValue(i, "URTISHARSTKCINS"))
                        Dim GridStkBrm As String = If(IsDBNull(GridViewIsEmri.GetRowCellValue(i, "URTISHARSTKBRM")) Or GridViewIsEmri.GetRowCellValue(i, "URTISHARSTKBRM") Is Nothing, "", GridViewIsEmri.GetRowCellValue(i, "URTISHARSTKBRM"))
                        Dim GridOpe As String = If(IsDBNull(GridViewIsEmri.GetRowCellValue(i, "URTISHAROPERASYON")) Or GridViewIsEmri.GetRowCellValue(i, "URTISHAROPERASYON") Is Nothing, "", GridViewIsEmri.GetRowCellValue(i, "URTISHAROPERASYON"))
                        Dim GridSnkOpr As String = If(IsDBNull(GridViewIsEmri.GetRowCellValue(i, "URTISHARSONRAKIOPR")) Or GridViewIsEmri.GetRowCellValue(i, "URTISHARSONRAKIOPR") Is Nothing, "", GridViewIsEmri.GetRowCellValue(i, "URTISHARSONRAKIOPR"))
                        Dim GridDepKod As String = If(IsDBNull(GridViewIsEmri.GetRowCellValue(i, "URTISHARDEPOKOD")) Or GridViewIsEmri.GetRowCellValue(i, "URTISHARDEPOKOD") Is Nothing, "", GridViewIsEmri.GetRowCellValue(i, "URTISHARDEPOKOD"))
                        Dim GridAcıklama As String = If(IsDBNull(GridViewIsEmri.GetRowCellValue(i, "URTISHARACIKLAMA")) Or GridViewIsEmri.GetRowCellValue(i, "URTISHARACIKLAMA") Is Nothing, "", GridViewIsEmri.GetRowCellValue(i, "URTISHARACIKLAMA"))
                        ' Stoppage rows belong to this operation when their MAKAKTOPRID text
                        ' equals the row's operation id text. The events store the parsed integer
                        ' OprIdKontrol.
                        If GridViewDuruslar.DataRowCount > 0 Then
                            For i1 As Integer = 0 To GridViewDuruslar.RowCount - 1
                                If GridUrtEmrId = Convert.ToString(GridViewDuruslar.GetRowCellValue(i1, "MAKAKTOPRID")) Then
                                    ' Each matching stoppage becomes two events: a stop at its
                                    ' start time and a restart at its end time. A stop from 10:00
                                    ' to 10:30 gives a Duraklama event at 10:00 and a Calisiyor
                                    ' event at 10:30.
                                    maKaktLst.Add(New Obredex.Data.TTech.Models.ModelUretimGrup.TMAKINEAKT With {
                                                  .MAKAKTTAR = CDate(GridViewDuruslar.GetRowCellValue(i1, "MAKAKTDURBASTAR")),
                                                  .MAKAKTOPRID = OprIdKontrol,
                                                  .MAKAKTDURUM = Obredex.Enums.MakinaAktDurFlagi.Duraklama,
                                                  .MAKAKTISLKOD = CType(GridViewDuruslar.GetRowCellValue(i1, "MAKAKTISLKOD"), String),
                                                  .MAKAKTISLACIK = "Operasyon Durdu",
                                                  .MAKAKTOPRKOD = CType(GridViewDuruslar.GetRowCellValue(i1, "MAKAKTOPRKOD"), String),
                                                  .MAKAKTNEDEN = CType(GridViewDuruslar.GetRowCellValue(i1, "MAKAKTNEDEN"), String),
                                                  .MAKAKTPCNAME = My.Computer.Name,
                                                  .MAKAKTKOD = CType(GridViewDuruslar.GetRowCellValue(i1, "MAKAKTKOD"), String)})
                                    ' The restart event reuses the stoppage's codes and reason so
                                    ' it pairs with the stop event above.
                                    maKaktLst.Add(New Obredex.Data.TTech.Models.ModelUretimGrup.TMAKINEAKT With {
                                                  .MAKAKTTAR = CDate(GridViewDuruslar.GetRowCellValue(i1, "MAKAKTDURBITTAR")),
                                                  .MAKAKTOPRID = OprIdKontrol,
                                                  .MAKAKTDURUM = Obredex.Enums.MakinaAktDurFlagi.Calisiyor,
                                                  .MAKAKTISLKOD = CType(GridViewDuruslar.GetRowCellValue(i1, "MAKAKTISLKOD"), String),
                                                  .MAKAKTISLACIK = "Operasyon Tekrar Başladı",
                                                  .MAKAKTOPRKOD = CType(GridViewDuruslar.GetRowCellValue(i1, "MAKAKTOPRKOD"), String),
                                                  .MAKAKTNEDEN = CType(GridViewDuruslar.GetRowCellValue(i1, "MAKAKTNEDEN"), String),
                                                  .MAKAKTPCNAME = My.Computer.Name,
                                                  .MAKAKTKOD = CType(GridViewDuruslar.GetRowCellValue(i1, "MAKAKTKOD"), String)})
                                End If
                            Next
                        End If
                        ' Breakdowns follow the same matching and pairing as stoppages, but the
                        ' first event is flagged Arizalanma and takes the ARZ start and end
                        ' columns.
                        If GridViewArizalar.DataRowCount > 0 Then
                            For i1 As Integer = 0 To GridViewArizalar.RowCount - 1
                                If GridUrtEmrId = Convert.ToString(GridViewArizalar.GetRowCellValue(i1, "MAKAKTOPRID")) Then
                                    maKaktList.Add(New Obredex.Data.TTech.Models.ModelUretimGrup.TMAKINEAKT With {
                                                  .MAKAKTTAR = CDate(GridViewArizalar.GetRowCellValue(i1, "MAKAKTARZBASTAR")),
                                                  .MAKAKTOPRID = OprIdKontrol,
                                                  .MAKAKTDURUM = Obredex.Enums.MakinaAktDurFlagi.Arizalanma,
                                                  .MAKAKTISLKOD = CType(GridViewArizalar.GetRowCellValue(i1, "MAKAKTISLKOD"), String),
                                                  .MAKAKTISLACIK = "Operasyon Durdu",
                                                  .MAKAKTOPRKOD = CType(GridViewArizalar.GetRowCellValue(i1, "MAKAKTOPRKOD"), String),
                                                  .MAKAKTNEDEN = CType(GridViewArizalar.GetRowCellValue(i1, "MAKAKTNEDEN"), String),
                                                  .MAKAKTPCNAME = My.Computer.Name,
                                                  .MAKAKTKOD = CType(GridViewArizalar.GetRowCellValue(i1, "MAKAKTKOD"), String)})
                                    maKaktList.Add(New Obredex.Data.TTech.Models.ModelUretimGrup.TMAKINEAKT With {
                                                  .MAKAKTTAR = CDate(GridViewArizalar.GetRowCellValue(i1, "MAKAKTARZBITTAR")),
                                                  .MAKAKTOPRID = OprIdKontrol,
                                                  .MAKAKTDURUM = Obredex.Enums.MakinaAktDurFlagi.Calisiyor,
                                                  .MAKAKTISLKOD = CType(GridViewArizalar.GetRowCellValue(i1, "MAKAKTISLKOD"), String),
                                                  .MAKAKTISLACIK = "Operasyon Tekrar Başladı",
                                                  .MAKAKTOPRKOD = CType(GridViewArizalar.GetRowCellValue(i1, "MAKAKTOPRKOD"), String),
                                                  .MAKAKTNEDEN = CType(GridViewArizalar.GetRowCellValue(i1, "MAKAKTNEDEN"), String),
                                                  .MAKAKTPCNAME = My.Computer.Name,
                                                  .MAKAKTKOD = CType(GridViewArizalar.GetRowCellValue(i1, "MAKAKTKOD"), String)})
                                End If
                            Next
                        End If
                        ' The command is shared with both manager objects, so its parameter list
                        ' is emptied here between uses.
                        cmd.Parameters.Clear()
                        ' The line stores the closing quantity GridMkt, not the original
                        ' URTISHARMIKTAR value, and always takes the header id FisIdm. Its
                        ' stoppage and breakdown events travel inside it.
                        urtArList.Add(New Obredex.Data.TTech.Models.ModelUretimGrup.TURTISHAR With {
                                      .URTISHARFISID = FisIdm,
                                      .URTISHARTAR = CDate(txtTarih.EditValue),
                                      .URTISHARMIKTAR = GridMkt,
                                      .URTISHARISTASYON = GridIst,
                                      .URTISHARACIKLAMA = GridAcıklama,
                                      .URTISHARBASTAR = GridBasTar,
                                      .URTISHARBITTAR = GridBitTar,
                                      .URTISHARRECKOD = GridReck,
                                      .URTISHAREKSURE = GridEsure,
                                      .URTISHARSURE = GridSure,
                                      .URTISHAROPERASYON = GridOpe,
                                      .URTISHARSONRAKIOPR = GridSnkOpr,
                                      .URTISHARSTKKOD = GridStok,
                                      .URTISHARSTKCINS = GridStkCins,
                                      .URTISHARSTKBRM = GridStkBrm,
                                      .URTISHAROPRID = CInt(GridUrtEmrId),
                                      .URTISHARURTEMRID = GridUrtRef,
                                      .URTISHARDEPOKOD = GridDepKod,
                                      .URTISHARUSTRECKOD = GridUstReck,
                                      .URTISHAROPRTAKIPNO = GridOprTakip,
                                      .URTISHARISEMRNO = GridIsemrNo,
                                      .URTISHARBASFLAG = Obredex.Enums.FisKaynak.Ayri,
                                      .URTISHAROPERATORKOD = GridOprOpr,
                                      .ISHARDURUSLAR = maKaktLst,
                                      .ISHARARIZALAR = maKaktList})
                    End If
                    ' In correction mode the operation's earlier closing is reversed for its own
                    ' document id and dates before the new document is saved. Because this runs in
                    ' the transaction, a later validation failure rolls it back too.
                    If Duzeltme = True AndAlso GridUrtEmrId <> "" Then clsUrt.OperasyonGeriAl(FisIdSatir, CInt(GridUrtEmrId), CStr(GridBasTar), CStr(GridBitTar), Duzeltme)
                Next
                ' Exactly one header record wraps all collected lines. URTISNO is left empty here,
                ' and the document number shown afterwards comes from the result of IsEmriKapama.
                urtFisList.Add(New Obredex.Data.TTech.Models.ModelUretimGrup.TURTISFIS With {
                               .URTISID = FisIdm,
                               .URTISTAR = CDate(txtTarih.EditValue),
                               .URTISNO = "",
                               .URTISNO2 = txtEvrakNo2.Text.Trim,
                               .URTISACIKLAMA = txtAciklama1.Text.Trim,
                               .URTISOZKOD1 = txtOzkod1.Text.Trim,
                               .URTISOZKOD2 = txtOzkod2.Text.Trim,
                               .URTISOZKOD3 = txtOzkod3.Text.Trim,
                               .URTISILKKULKOD = Islemler.KulKod,
                               .URTISSONKULKOD = Islemler.KulKod,
                               .URTISILKTAR = Now,
                               .URTISSONTAR = Now,
                               .URTISTIPNO = UrtFisTip.URTFTNO,
                               .STOKTUKETIMIKAPALI = chkStokTuketim.Checked,
                               .PARTITUKETIMIKAPALI = chkPartiTuketim.Checked,
                               .ISHAREKET = urtArList})
                cvrList = New List(Of ObredexCommon.Obredex.Data.TTech.Manage.ManageUretim.IResultUretim)
                ' IsEmriKapama writes the header and lines through the shared command. The commit
                ' runs only if it returns without throwing.
                cvrList = clsUrt.IsEmriKapama(urtFisList)
                trn.Commit()
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Msg.Mesaj(Msg.Saved, False)
                ' The first result's number and id are written back into the form so it shows the
                ' saved document.
                txtEvrakNo.Text = cvrList(0).IsEmriEvrNo
                txtId.Text = cvrList(0).IsEmriId
            Catch ex As Exception
                Try
                    ' Rollback is wrapped because the transaction may already be committed or
                    ' rolled back when the exception arrives, and Rollback then throws. That
                    ' second error is swallowed so the first one is reported.
                    trn.Rollback()
                Catch ex2 As Exception
                End Try
                Msg.Hata(ex)
            Finally
                ' The Finally block also runs on the Exit Sub paths of the validation checks, so
                ' the connection is closed and the command disposed whichever way the block ends.
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                cmd.Dispose()
            End Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            ' This Catch handles errors raised before or outside the transaction block, such as
            ' grid handling or Baglan.Open failing.
            Msg.Hata(ex)
        End Try
    End Sub
End Class
