' Yeni puts the production-order form into a blank state for the given document-type number. It
' empties the header fields and the serial-number collections, unbinds the grids and clears the
' recipe table. It then builds a fresh Gantt data table and binds it as a tree: GANTTID is each
' row's key, USTID points to its parent, and rows with USTID 0 are top level. Finally it opens the
' shared Baglan connection, loads the document-type parameters into UrtFisTipGenel and UrtFisTip,
' and closes the connection. Bekle is set to False only when every step succeeds.
Imports System.Data.SqlClient
Imports DevExpress.Data.Extensions
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraTreeList
Imports DevExpress.Utils
Imports ObredexCommon.Obredex
Imports ObredexCommon.Obredex.Data.Eta.Models
Imports ObredexCommon.Obredex.Data.Eta.Models.MdlFisTip
Imports ObredexCommon.Obredex.Data.Eta.Manage
Imports ObredexCommon
Imports ObredexCommon.Obredex.Enums
Imports ObredexStokForms
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Data
Imports ObredexCommon.Obredex.Data.Eta.Models.Tables.Uretim
Imports ObredexCommon.Obredex.Params
Imports ObredexSatinAlmaForms.userTopluTalep
Imports ObredexCommon.MdlKullanician
Imports ObredexCommon.Obredex.Helper.Uretim
Imports ObredexStokForms.FrmStokKarti
Imports ObredexCommon.Obredex.Data.Eta.Models.Tables.Siparis
Imports ObredexOrderForms
Imports ObredexCommon.MdlFileManager
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGantt
Imports ObredexComponents
Imports ObredexForms
Imports ObredexCommon.Obredex.Data.Query.Uretim.Seris
Imports ObredexCommon.Obredex.Data.Helpers.UretimHelper
Imports ObredexCommon.Obredex.Helper

Partial Public Class FrmUretimEmri
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub Yeni(_UretimEmriFisTipNo As Integer)
        Try
            ' The field is set first because the ManageFisTip call at the end of the method reads
            ' it, not the parameter.
            UretimEmriFisTipNo = _UretimEmriFisTipNo
            txtAciklama.Text = ""
            txtEmirTipi.EditValue = Nothing
            txtBirim.EditValue = Nothing
            txtEvrakNo1.Text = ""
            txtEvrakNo2.Text = ""
            txtMiktar.EditValue = 0D
            txtOzKod1.Text = ""
            txtOzKod2.Text = ""
            txtOzKod3.Text = ""
            txtRecAciklama.Text = ""
            txtRecKod.Text = ""
            txtRecMiktar.EditValue = 0D
            txtRefNo.Text = "0"
            txtBagUrtEmrNo.Text = "0"
            ' All three serial collections are emptied before SeriNoGridiniGuncelle runs, so the
            ' refreshed grid shows no serials from a previously loaded order.
            _seriNolari.Clear()
            _kayitliSeriNolari.Clear()
            _seriDetaylari.Clear()
            SeriNoGridiniGuncelle()
            txtStkCinsi.Text = ""
            txtStkKod.Text = ""
            txtTerminTarihi.EditValue = ""
            chkKarsila.Checked = True

            txtDepTalFisRefNo.Text = "0"
            txtIsEmriRefNo.Text = "0"

            UserTopluTalep1.Yeni()


            ' A new order starts with the work-order document type taken from the production
            ' parameters, not left empty.
            txtIsEmriFisTipi.EditValue = ParamList.Uretim.KIsEmriAcmaFisTipi
            txtDepoSecim.EditValue = Nothing
            dtDepoList.Rows.Clear()
            txtAnaUretimTarihi.EditValue = Islemler.CalismaTarihi

            ' Each grid's data source is replaced, so rows from an earlier order stop showing.
            GridControl3.DataSource = ""
            GridControl4.DataSource = ""
            GridControl1.DataSource = ""
            GerceklesenGanttTemizle()

            ' Gantt Data Table oluştur
            dtGanttData = YeniGanttDataTable()
            ' Sorting is done on the DefaultView, which is also what gets bound. Children under
            ' the same parent therefore appear in SIRALAMA order, with USTID and GANTTID breaking
            ' ties.
            dtGanttData.DefaultView.Sort = "SIRALAMA ASC, USTID ASC, GANTTID ASC"
            DirectCast(GanttControl1, TreeList).DataSource = dtGanttData.DefaultView

            ' The key and parent field names, together with RootValue 0, build the tree. A row
            ' whose USTID is 0 becomes a root node, and any other row nests under the row whose
            ' GANTTID matches its USTID.
            GanttControl1.KeyFieldName = "GANTTID"
            GanttControl1.ParentFieldName = "USTID"
            CType(GanttControl1, TreeList).RootValue = 0

            GanttControl1.ChartMappings.TextFieldName = "GOREVADI"
            GanttControl1.ChartMappings.StartDateFieldName = "BASTAR"
            GanttControl1.ChartMappings.FinishDateFieldName = "BITTAR"

            GanttControl1.TreeListMappings.KeyFieldName = "GANTTID"
            GanttControl1.TreeListMappings.ParentFieldName = "USTID"

            ' The handler is removed before it is added, so calling Yeni again still leaves
            ' exactly one subscription. Without this, CustomDrawTask would fire once per previous
            ' call. In VB, removing a handler that is not attached does nothing.
            RemoveHandler GanttControl1.CustomDrawTask, AddressOf GanttControl1_CustomDrawTask
            AddHandler GanttControl1.CustomDrawTask, AddressOf GanttControl1_CustomDrawTask
            CType(GanttControl1, TreeList).RefreshDataSource()

            ' Kolon görünürlüğü ayarla
            If CType(GanttControl1, TreeList).Columns("GANTTID") IsNot Nothing Then CType(GanttControl1, TreeList).Columns("GANTTID").Visible = False
            ' These columns hold tree keys and task data that the chart uses. They are hidden from
            ' the list side, and each line checks first that the column exists before touching it.
            If CType(GanttControl1, TreeList).Columns("USTID") IsNot Nothing Then CType(GanttControl1, TreeList).Columns("USTID").Visible = False
            If CType(GanttControl1, TreeList).Columns("SURE") IsNot Nothing Then CType(GanttControl1, TreeList).Columns("SURE").Visible = False
            If CType(GanttControl1, TreeList).Columns("KAYNAK") IsNot Nothing Then CType(GanttControl1, TreeList).Columns("KAYNAK").Visible = False
            If CType(GanttControl1, TreeList).Columns("YUZDE") IsNot Nothing Then CType(GanttControl1, TreeList).Columns("YUZDE").Visible = False
            If CType(GanttControl1, TreeList).Columns("DURUM") IsNot Nothing Then CType(GanttControl1, TreeList).Columns("DURUM").Visible = False
            If CType(GanttControl1, TreeList).Columns("SIRALAMA") IsNot Nothing Then CType(GanttControl1, TreeList).Columns("SIRALAMA").Visible = False
            If CType(GanttControl1, TreeList).Columns("GOREVADI") IsNot Nothing Then CType(GanttControl1, TreeList).Columns("GOREVADI").Caption = "Bileşen & Operasyon"

            ' Format ayarları
            If CType(GanttControl1, TreeList).Columns("BASTAR") IsNot Nothing Then
                CType(GanttControl1, TreeList).Columns("BASTAR").Caption = "Başlangıç Tarihi"
                CType(GanttControl1, TreeList).Columns("BASTAR").Format.FormatType = DevExpress.Utils.FormatType.DateTime
                CType(GanttControl1, TreeList).Columns("BASTAR").Format.FormatString = "dd.MM.yyyy HH:mm:ss"
            End If

            If CType(GanttControl1, TreeList).Columns("BITTAR") IsNot Nothing Then
                CType(GanttControl1, TreeList).Columns("BITTAR").Caption = "Bitiş Tarihi"
                CType(GanttControl1, TreeList).Columns("BITTAR").Format.FormatType = DevExpress.Utils.FormatType.DateTime
                CType(GanttControl1, TreeList).Columns("BITTAR").Format.FormatString = "dd.MM.yyyy HH:mm:ss"
            End If

            ' AutoWidth is off so the columns keep their own widths. Best-fit then sizes only the
            ' columns still visible after the hiding above.
            GanttControl1.OptionsView.AutoWidth = False
            CType(GanttControl1, TreeList).BestFitVisibleOnly = True
            CType(GanttControl1, TreeList).BestFitColumns(False)

            ' Minimum genişlikler
            If CType(GanttControl1, TreeList).Columns("GOREVADI") IsNot Nothing Then CType(GanttControl1, TreeList).Columns("GOREVADI").Width = Math.Max(CType(GanttControl1, TreeList).Columns("GOREVADI").Width, 320)
            ' After best-fit, GOREVADI is kept at least 320 wide, while the two date columns are
            ' forced to exactly 115.
            If CType(GanttControl1, TreeList).Columns("BASTAR") IsNot Nothing Then CType(GanttControl1, TreeList).Columns("BASTAR").Width = 115
            If CType(GanttControl1, TreeList).Columns("BITTAR") IsNot Nothing Then CType(GanttControl1, TreeList).Columns("BITTAR").Width = 115

            ' The splitter is moved to where the list side ends, leaving the chart the remaining
            ' width. For example, with GOREVADI at 320 and both date columns at 115, the position
            ' is 0 + 320 + 115 + 115 + 15 = 565.
            GanttControl1.SplitterPosition = 0
            If CType(GanttControl1, TreeList).Columns("GOREVADI") IsNot Nothing Then GanttControl1.SplitterPosition += CType(GanttControl1, TreeList).Columns("GOREVADI").Width
            If CType(GanttControl1, TreeList).Columns("BASTAR") IsNot Nothing Then GanttControl1.SplitterPosition += CType(GanttControl1, TreeList).Columns("BASTAR").Width
            If CType(GanttControl1, TreeList).Columns("BITTAR") IsNot Nothing Then GanttControl1.SplitterPosition += CType(GanttControl1, TreeList).Columns("BITTAR").Width
            GanttControl1.SplitterPosition += 15

            ' Timeline'ı veri ile eşleştir
            If dtGanttData IsNot Nothing AndAlso dtGanttData.Rows.Count > 0 Then
                ' The visible timeline runs from the earliest BASTAR to the latest BITTAR in the
                ' table. This is done only when the table has rows, since MIN and MAX have nothing
                ' to work on otherwise.
                Dim minDate As Date = CDate(dtGanttData.Compute("MIN(BASTAR)", ""))
                Dim maxDate As Date = CDate(dtGanttData.Compute("MAX(BITTAR)", ""))
                GanttControl1.SetTimelineVisibleRange(minDate, maxDate)
            End If

            CType(GanttControl1, TreeList).ExpandAll()
            txtTarih.EditValue = Islemler.CalismaTarihi

            TreeListUretimEmri.DataSource = ""

            txtDepTalOzkod1.Text = ""
            txtDepTalOzkod2.Text = ""
            txtDepTalOzkod3.Text = ""
            txtMamDepo.Text = ParamList.Depo.KAnaDepoKodu

            txtTarih.Focus()

            ' dtRecete can be Nothing before any recipe is loaded. AcceptChanges leaves the
            ' emptied table with no pending changes.
            If dtRecete IsNot Nothing Then
                dtRecete.Rows.Clear()
                dtRecete.AcceptChanges()
            End If

            ' The calculate button, the consumption-warehouse group and the panel are all
            ' re-enabled for a new entry.
            btnHesapla.Enabled = True
            GroupTuketimDepo.Enabled = True
            PanelControl2.Enabled = True

            UserDocument1.Getir("")

            ' The connection is closed first if it is already open, so Open does not throw on it.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()


            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = Baglan
            ' ManageFisTip reads the settings for the selected document type through this command.
            ' The general and production parts of ParamFisTip are stored on the form.
            Dim FT As New ManageFisTip(cmd, UretimEmriFisTipNo, Moduller.Uretim, Islemler.MasterName, Islemler.SirketName)
            Me.UrtFisTipGenel = FT.ParamFisTip().UretimGenel
            Me.UrtFisTip = FT.ParamFisTip().Uretim
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            ' Bekle is cleared only here. If an exception occurs, it keeps whatever value it had
            ' before.
            Bekle = False
        Catch ex As Exception
            ' The error is shown to the user, and the shared connection is closed so a failure
            ' partway through does not leave it open.
            Msg.Hata(ex)
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Sub
End Class
