' Lists production operation rows, the open set or the closed set according to the AkFlag passed
' to the constructor, and runs actions on the rows selected in the embedded UserIsEmriHarList1
' grid. Load fills the list, binds the lookup editors and restores layouts. After that, every
' change of focused row reloads the recipe-component grid through ManageUretim. The toolbar
' handlers read cell values from the selected rows and check each row's DURUM status. Depending on
' the handler, they then close operations, print work orders or barcodes, withdraw or cancel
' operations, create purchase requests, or undo and edit closing records. Every handler that
' queries the database closes the shared Baglan connection if it is still open and then reopens
' it. OperasyonKapamaAktiviteleriniGetir supplies the stop and fault intervals that the
' closing-edit handler merges into its tables.
#Region "Imports"

Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports System.Data.SqlClient
Imports ObredexCommon.Obredex.Data.PrileZo.Manage
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Enums
Imports ObredexCommon.Obredex.Enums.Eta
Imports ObredexCommon.Obredex.Data.PrileZo.Models
Imports ObredexCommon.Obredex.Satinalma
Imports ObredexCommon.Obredex.Convert
Imports ObredexSatinAlmaForms
Imports DevExpress.XtraGrid.Views.Base
Imports ObredexCommon.Islemler
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports ObredexForms

#End Region

Public Class FrmIsEmriHarList

#Region "Tanımlamalar"

    ''' <summary>
    ''' One connection, built from the connection string of Command.Connection, is shared by every
    ''' handler on the form. Handlers run one at a time on the UI thread, so they reuse it rather
    ''' than creating their own. Each handler that needs it first closes it if it is still open,
    ''' because calling Open on an open SqlConnection throws. Several handlers leave it open when
    ''' they finish.
    ''' </summary>
    Dim Baglan As New SqlConnection(Command.Connection.ConnectionString)
    ''' <summary>
    ''' Message helper used for all user feedback. Hata shows errors, Mesaj shows notices, and Sor
    ''' asks a question whose result is compared with DialogResult.OK to decide whether to go on.
    ''' </summary>
    Dim Msg As New ObredexCommon.Obredex.Editors.Messages(ObredexCommon.Islemler.ApplicationName)
    Dim con As New ObredexCommon.Obredex.Convert
    ''' <summary>
    ''' Set once in the constructor and never changed. It decides which rows IsEmriListesi loads,
    ''' the window title, and which toolbar buttons are visible. It is also part of the layout key,
    ''' so the two kinds of list save their layouts separately.
    ''' </summary>
    Dim AkFlag As ObredexCommon.Obredex.Enums.Eta.AkFlag

#End Region

#Region "Form Load"

    ''' <summary>
    ''' The flag is stored before InitializeComponent, so it is already set while the designer code
    ''' runs. The title stays at its designer value for any flag other than Acik or Kapali.
    ''' </summary>
    Sub New(_AkFlag As ObredexCommon.Obredex.Enums.Eta.AkFlag)

        ' Bu çağrı, Tasarımcı için gereklidir.
        AkFlag = _AkFlag
        InitializeComponent()
        ' Tasarımcı tarafından yapılan özel işlemleri gereklidir.

        If AkFlag = ObredexCommon.Obredex.Enums.Eta.AkFlag.Acik Then
            Me.Text = "Açık İş Emri Listesi"
        ElseIf AkFlag = ObredexCommon.Obredex.Enums.Eta.AkFlag.Kapali Then
            Me.Text = "Kapalı İş Emri Listesi"
        End If

        ' Attached with AddHandler rather than a Handles clause because the event comes from the
        ' embedded UserIsEmriHarList1 control. From this point on, each change of focused row
        ' reloads the component grid.
        AddHandler UserIsEmriHarList1.FocusedRowObjectChanged, AddressOf GridViewIsEmirleri_FocusedRowObjectChanged
    End Sub

    ''' <summary>
    ''' The order of steps matters. The list is filled first, then the lookup editors it uses are
    ''' bound, then layouts, grid settings, button visibility and quantity formats are applied. A
    ''' failure at any step shows the error and skips every later step, so the later editors stay
    ''' unbound and the buttons keep their designer visibility.
    ''' </summary>
    Private Sub FrmIsEmriHarList_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            UserIsEmriHarList1.IsEmriListesi(AkFlag)

            ' State 1 is ConnectionState.Open. Closing first means Open below cannot fail because
            ' an earlier handler left the connection open. Load itself does not close the
            ' connection at the end; the next handler that needs it closes it before reopening.
            If Baglan.State = 1 Then Baglan.Close()
            Baglan.Open()
            Dim komut As New SqlCommand
            komut.Connection = Baglan

            ' Reads every route row, ordered by code, and adds the aliases name and id that the
            ' lookups bind to. WITH(NOLOCK) reads without taking shared locks, so rows that
            ' another session has not yet committed can appear.
            komut.CommandText = "select *,URTROTAACIKLAMA as name,URTROTAKOD as id FROM " & SirketName & "..TURTROTA WITH(NOLOCK) ORDER BY URTROTAKOD"

            Dim da As New SqlDataAdapter(komut)
            Dim dt As New DataTable
            da.Fill(dt)

            ' The same DataTable backs both the current-operation and the next-operation lookup,
            ' so both show route descriptions from this single query. A change to dt would appear
            ' in both editors.
            UserIsEmriHarList1.lkOperasyon.DataSource = dt
            UserIsEmriHarList1.lkOperasyon.ValueMember = "id"
            UserIsEmriHarList1.lkOperasyon.DisplayMember = "name"

            UserIsEmriHarList1.lkSonrakiOperasyon.DataSource = dt
            UserIsEmriHarList1.lkSonrakiOperasyon.ValueMember = "id"
            UserIsEmriHarList1.lkSonrakiOperasyon.DisplayMember = "name"

            ' Each operator code in TMAKINEOPR appears once, paired with its name from TOPERATOR.
            ' The GROUP BY removes repeats for operators linked to several machines. The LEFT JOIN
            ' keeps codes that have no TOPERATOR row, and their name comes back as NULL.
            komut.CommandText = "SELECT T1.MAKOPROPRKOD,T2.OPRADISOYADI FROM " & SirketName & "..TMAKINEOPR T1 WITH(NOLOCK)
            LEFT JOIN " & SirketName & "..TOPERATOR T2 WITH(NOLOCK) ON(T1.MAKOPROPRKOD=T2.OPRKOD)
            GROUP BY T1.MAKOPROPRKOD,T2.OPRADISOYADI"

            Dim dt1 As New DataTable
            Dim da1 As New SqlDataAdapter(komut)

            ' The adapter wraps komut itself, so Fill runs whatever CommandText the command holds
            ' at that moment. This is why the command can be reused with new text for each query
            ' in Load.
            da1.Fill(dt1)

            ' The checked combo stores operator codes (MAKOPROPRKOD) as its values and shows
            ' operator names.
            UserIsEmriHarList1.RepositoryItemCheckedComboBoxEdit1.DataSource = dt1
            UserIsEmriHarList1.RepositoryItemCheckedComboBoxEdit1.DisplayMember = "OPRADISOYADI"
            UserIsEmriHarList1.RepositoryItemCheckedComboBoxEdit1.ValueMember = "MAKOPROPRKOD"

            ' ISNULL turns null type numbers and codes into empty strings, so every row binds with
            ' string values. WHERE 1=1 adds no filter, so all fiş types are loaded.
            komut.CommandText = "SELECT ISNULL(URTFTNO,'') AS URTFTNO,ISNULL(URTFTKOD,'') AS URTFTKOD FROM " & SirketName & "..TURTFISTIP WITH(NOLOCK) WHERE 1=1"

            Dim da2 As New SqlDataAdapter(komut)
            Dim dt2 As New DataTable
            da2.Fill(dt2)

            UserIsEmriHarList1.secIsTipNo.DataSource = dt2
            UserIsEmriHarList1.secIsTipNo.ValueMember = "URTFTNO"
            UserIsEmriHarList1.secIsTipNo.DisplayMember = "URTFTKOD"

            ' All three objects share one key made from the form name and AkFlag, and the user
            ' code KulKod is passed to SaveRestore. The list grid, the consumables grid and the
            ' splitter position are saved together, separately for the open and closed variants.
            Dim SaveLayout As New ObredexCommon.Obredex.Editors.SaveRestore(ObredexCommon.Islemler.LayoutPath, ObredexCommon.Islemler.KulKod)
            SaveLayout.EventObject(UserIsEmriHarList1.GridViewIsEmirleri, Name & AkFlag)
            SaveLayout.EventObject(GridViewTuketilecekler, Name & AkFlag)
            SaveLayout.EventObject(SplitContainerControl1, Name & AkFlag)

            ' Each grid is wrapped together with the bar manager it belongs to: the list with
            ' Bar2, the consumables grid with BarManager1. ListeAyar is then applied with the same
            ' argument to both.
            Dim GridView As New ObredexCommon.Obredex.Views.Grid(UserIsEmriHarList1.GridViewIsEmirleri, Bar2)
            Dim GridTuketilecekler As New ObredexCommon.Obredex.Views.Grid(GridViewTuketilecekler, BarManager1)

            GridView.ListeAyar(60)
            GridTuketilecekler.ListeAyar(60)

            ' With Acik, the withdraw, close, purchase-request and cancel buttons are shown and
            ' the undo and edit-closing buttons are hidden. With Kapali it is the other way round.
            ' For any other flag, every button keeps its designer visibility.
            If AkFlag = ObredexCommon.Obredex.Enums.Eta.AkFlag.Acik Then

                btnIsEmriYayindanKaldir.Visibility = BarItemVisibility.Always
                btnIsEmriKapama.Visibility = BarItemVisibility.Always
                btnSatinalmaTalebiOlustur.Visibility = BarItemVisibility.Always
                btnIsEmriIptal.Visibility = BarItemVisibility.Always
                btnOperasyonuGeriAl.Visibility = BarItemVisibility.Never
                btnOprKapamaDuzenle.Visibility = BarItemVisibility.Never

            ElseIf AkFlag = ObredexCommon.Obredex.Enums.Eta.AkFlag.Kapali Then
                btnOperasyonuGeriAl.Visibility = BarItemVisibility.Always
                btnOprKapamaDuzenle.Visibility = BarItemVisibility.Always
                btnIsEmriYayindanKaldir.Visibility = BarItemVisibility.Never
                btnIsEmriKapama.Visibility = BarItemVisibility.Never
                btnSatinalmaTalebiOlustur.Visibility = BarItemVisibility.Never
                btnIsEmriIptal.Visibility = BarItemVisibility.Never
            End If

            ' The four quantity columns of the consumables grid get their number of decimal places
            ' from the shared quantity setting HaneBoy.Miktar.
            ObredexCommon.Obredex.Editors.HaneBoy.Column(colRECETEMIKTARI, ObredexCommon.Islemler.HaneBoy.Miktar)
            ObredexCommon.Obredex.Editors.HaneBoy.Column(colURTRECMIKTAR, ObredexCommon.Islemler.HaneBoy.Miktar)
            ObredexCommon.Obredex.Editors.HaneBoy.Column(colOPERASYONDEPOBAKIYE, ObredexCommon.Islemler.HaneBoy.Miktar)
            ObredexCommon.Obredex.Editors.HaneBoy.Column(colOPERASYONDEPOBAKIYEMRP, ObredexCommon.Islemler.HaneBoy.Miktar)
        Catch ex As Exception
            ' Shows the error that stopped Load. Every step after the failing one has not run.
            Msg.Hata(ex)
        End Try

    End Sub

#End Region

#Region "Toolbar"
    Private Sub btnSatinalmaSipOlustur_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
    End Sub

    Private Sub btnKapat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the list with the same AkFlag that Load used, keeping the open or closed variant.
    ''' </summary>
    Private Sub btnListele_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnListele.ItemClick

        Try

            UserIsEmriHarList1.IsEmriListesi(AkFlag)

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Hands the selected operations to a new closing form. The user picks a closing fiş type
    ''' first. Then each selected row is checked and copied into the closing form's grid, one row
    ''' each. The form is shown only if every row passes both the status check and the single-order
    ''' check.
    ''' </summary>
    Private Sub btnIsEmriKapama_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnIsEmriKapama.ItemClick

        Try

            ' With nothing selected, the handler does nothing.
            If UserIsEmriHarList1.GridViewIsEmirleri.GetSelectedRows().Count > 0 Then

                ' say starts at -1 and is increased before any cell is written. The first accepted
                ' row therefore goes to row 0 of Frm.GridViewIsEmri, the second to row 1, and so
                ' on.
                Dim say As Integer = -1
                Dim URTEMRNO As String = ""

                ' The picker is limited to OperasyonKapama fiş types. Only the first entry of
                ' Result is used, both for Yeni and for txtFisTipNo.
                Dim FrmFistipList As New FrmUrtFisTipList(UrtFisTip.OperasyonKapama)

                If FrmFistipList.ShowDialog = DialogResult.OK Then

                    ' One closing form is created for all selected rows and initialised with the
                    ' chosen fiş type before any row is written into it.
                    Dim Frm As New MivaNia.FrmIsEmriKapama
                    Frm.Yeni(FrmFistipList.Result(0).FisTipNo)

                    For Each selectedRowHandle As Integer In UserIsEmriHarList1.GridViewIsEmirleri.GetSelectedRows()

                        ' Only the Operasyonda, MalzemeBekliyor and OperasyonaAlinabilir statuses
                        ' can be closed. Any other status ends the whole handler before Frm.Show
                        ' and focuses the rejected row, so none of the selected rows are handed
                        ' over.
                        Dim URTDURUM As userIsEmriHarList.IsEmriDurum = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "DURUM")
                        Dim URTISHAROPRTAKIPNO As String = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHAROPRTAKIPNO").ToString.Trim

                        If URTDURUM <> userIsEmriHarList.IsEmriDurum.Operasyonda And URTDURUM <> userIsEmriHarList.IsEmriDurum.MalzemeBekliyor And URTDURUM <> userIsEmriHarList.IsEmriDurum.OperasyonaAlinabilir Then
                            Msg.Hata("Operasyon Kapatmak İçin Uygun Durumda Değil ...")
                            UserIsEmriHarList1.GridViewIsEmirleri.FocusedRowHandle = selectedRowHandle
                            Exit Sub
                        End If

                        say += 1

                        ' The production order number is taken from the first accepted row only.
                        ' It ends up in txtEvrakNo2, which is safe to do because the check below
                        ' allows only one order per closing fiş.
                        If URTEMRNO = "" Then
                            URTEMRNO = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTEMRNO").ToString.Trim
                        End If

                        Dim URTISHARISEMRNO As String = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARISEMRNO").ToString.Trim
                        Dim URTISHARSTKKOD As String = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARSTKKOD").ToString.Trim
                        Dim URTISHARSTKCINS As String = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARSTKCINS").ToString.Trim
                        Dim URTISHARSTKBRM As String = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARSTKBRM").ToString.Trim
                        Dim URTISHARMIKTAR As Decimal = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARMIKTAR")
                        Dim URTISHARKALMIKTAR As Decimal = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARKALMIKTAR")
                        Dim URTISHARACIKLAMA As String = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARACIKLAMA").ToString.Trim
                        Dim URTISHARUSTRECKOD As String = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARUSTRECKOD").ToString.Trim
                        Dim URTISHARRECKOD As String = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARRECKOD").ToString.Trim
                        Dim URTISHARDEPOKOD As String = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARDEPOKOD").ToString.Trim
                        Dim URTISHARISTASYON As String = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARISTASYON").ToString.Trim
                        Dim URTISHAROPERASYON As String = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHAROPERASYON").ToString.Trim
                        Dim URTISHARSONRAKIOPR As String = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARSONRAKIOPR").ToString.Trim
                        Dim URTISHAROPRID As String = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHAROPRID").ToString.Trim
                        ' The id is read as trimmed text and then converted to Decimal. This lets
                        ' it be compared with CDbl of the text box below and written back to it.
                        Dim URTEMRID As Decimal = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTEMRID").ToString.Trim

                        Frm.txtFisTipNo.Text = FrmFistipList.Result(0).FisTipNo

                        ' yanbekle is True while the cells are written and goes back to False
                        ' right after.
                        Frm.yanbekle = True

                        Frm.GridViewIsEmri.SetRowCellValue(say, "URTISHARSTKKOD", URTISHARSTKKOD)
                        Frm.GridViewIsEmri.SetRowCellValue(say, "URTISHARSTKCINS", URTISHARSTKCINS)
                        Frm.GridViewIsEmri.SetRowCellValue(say, "URTISHARSTKBRM", URTISHARSTKBRM)
                        Frm.GridViewIsEmri.SetRowCellValue(say, "URTISHARMIKTAR", URTISHARMIKTAR)
                        Frm.GridViewIsEmri.SetRowCellValue(say, "URTISHARKALMIKTAR", URTISHARKALMIKTAR)
                        ' The closing quantity starts at 0, while the remaining quantity
                        ' URTISHARKALMIKTAR is copied from the list.
                        Frm.GridViewIsEmri.SetRowCellValue(say, "URTISHARKAPMIKTAR", 0)
                        Frm.GridViewIsEmri.SetRowCellValue(say, "URTISHAROPRTAKIPNO", URTISHAROPRTAKIPNO)
                        Frm.GridViewIsEmri.SetRowCellValue(say, "URTISHARISEMRNO", URTISHARISEMRNO)
                        Frm.GridViewIsEmri.SetRowCellValue(say, "URTISHARACIKLAMA", URTISHARACIKLAMA)
                        Frm.GridViewIsEmri.SetRowCellValue(say, "URTISHARDEPOKOD", URTISHARDEPOKOD)
                        Frm.GridViewIsEmri.SetRowCellValue(say, "URTISHARISTASYON", URTISHARISTASYON)
                        Frm.GridViewIsEmri.SetRowCellValue(say, "URTISHAROPERASYON", URTISHAROPERASYON)
                        Frm.GridViewIsEmri.SetRowCellValue(say, "URTISHARSONRAKIOPR", URTISHARSONRAKIOPR)
                        Frm.GridViewIsEmri.SetRowCellValue(say, "URTISHARRECKOD", URTISHARRECKOD)
                        Frm.GridViewIsEmri.SetRowCellValue(say, "URTISHARUSTRECKOD", URTISHARUSTRECKOD)
                        Frm.GridViewIsEmri.SetRowCellValue(say, "URTISHAROPRID", URTISHAROPRID)

                        Frm.yanbekle = False

                        ' An empty text box or "0" means no order has been recorded yet. Example:
                        ' the first row has URTEMRID 15, so the box becomes "15". A later row with
                        ' 22 gives 15 ≠ 22, which shows the message, focuses that row and exits.
                        ' By then the row has already been written into Frm's grid, but Frm is
                        ' never shown.
                        If Frm.txtUrtEmrRefNo.Text <> "" AndAlso Frm.txtUrtEmrRefNo.Text <> "0" AndAlso Not CDbl(Frm.txtUrtEmrRefNo.Text) = CDbl(URTEMRID) Then
                            Msg.Mesaj("Farklı Üretim Emirlerine Ait Operasyonları Tek Fişte Kapatılamaz ...", True)
                            UserIsEmriHarList1.GridViewIsEmirleri.FocusedRowHandle = selectedRowHandle
                            Exit Sub
                        End If

                        ' Records this row's order id and number so the next row is compared
                        ' against them.
                        Frm.txtUrtEmrRefNo.Text = URTEMRID
                        Frm.txtEvrakNo2.Text = URTEMRNO

                    Next
                    ' Frm is shown without waiting, only after every selected row has passed both
                    ' checks.
                    Frm.Show()
                End If


            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Previews the work-order report for one selected row. The operation codes are replaced with
    ''' route descriptions, the component list is attached as a subreport, and the printed flag is
    ''' checked. The preview opens when the row has not been printed before, or when the user
    ''' confirms a reprint.
    ''' </summary>
    Private Sub btnYazdir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYazdir.ItemClick
        Try


            ' Registers DataTable as a trusted type for DevExpress deserialization. The .repx
            ' layouts loaded below may contain DataTable objects, so this call must come before
            ' LoadLayout.
            DeserializationSettings.RegisterTrustedClass(GetType(DataTable))

            ' Both layout files are read from Path.DizaynPath: the main work-order report and the
            ' material-list subreport.
            Dim Path2 As String = Path.DizaynPath & "RprIsEmri.repx"
            Dim rpr As New RprIsEmri
            rpr.LoadLayout(Path2)


            Dim Path2_1 As String = Path.DizaynPath & "RprMalzemeListesi.repx"
            Dim rprSubMlzList As New RprMalzemeListesi
            rprSubMlzList.LoadLayout(Path2_1)

            ' More than one selected row is refused. With no selection the loop below does not
            ' run, and the report is filled with the empty defaults declared here.
            If UserIsEmriHarList1.GridViewIsEmirleri.SelectedRowsCount > 1 Then
                Msg.Mesaj("Önizleme Yapmak İçin Sadece 1 İş Emri İşaretlemelisiniz ...", True)
                Exit Sub
            End If

            Dim URTISHARSTKKOD As String = ""
            Dim URTISHARSTKCINS As String = ""
            Dim URTISHARSTKBRM As String = ""
            Dim URTISHAROPRTAKIPNO As String = ""
            Dim URTISHARISEMRNO As String = ""
            Dim URTISHAROPERASYON As String = ""
            Dim URTISHAROPERASYONACK As String = ""
            Dim URTISHARSONRAKIOPR As String = ""
            Dim URTISHARDEPOKOD As String = ""
            Dim URTISHARKALMIKTAR As Decimal = 0
            Dim URTISHARMIKTAR As Decimal = 0
            Dim URTISTAR As String = ""
            Dim URTISHARACIKLAMA As String = ""
            Dim URTISHARFISID As Integer = 0
            Dim URTEMRID As Integer = 0
            Dim URTEMRNO As String = ""
            Dim URTISHARRECKOD As String = ""

            ' Only the first selected row is read. Exit For stops the loop after copying its
            ' values.
            For Each selectedRowHandle As Integer In UserIsEmriHarList1.GridViewIsEmirleri.GetSelectedRows()

                URTISHARSTKKOD = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARSTKKOD")
                URTISHARSTKCINS = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARSTKCINS")
                URTISHARSTKBRM = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARSTKBRM")
                URTISHAROPRTAKIPNO = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHAROPRTAKIPNO")
                URTISHARISEMRNO = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARISEMRNO")
                URTISHAROPERASYON = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHAROPERASYON")
                URTISHARSONRAKIOPR = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARSONRAKIOPR")
                URTISHARDEPOKOD = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARDEPOKOD")
                URTISHARKALMIKTAR = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARKALMIKTAR")
                URTISHARMIKTAR = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARMIKTAR")
                ' The date is converted with CDate and stored in a String variable, so the report
                ' receives the date as text formatted by the current culture.
                URTISTAR = CDate(UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISTAR"))
                URTISHARFISID = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARFISID")
                URTISHARACIKLAMA = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARACIKLAMA")
                URTEMRID = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTEMRID")
                URTEMRNO = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTEMRNO")
                URTISHARRECKOD = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARRECKOD")


                Exit For
            Next

            If Baglan.State = 1 Then Baglan.Close()
            Baglan.Open()
            Dim komut As New SqlCommand
            komut.Connection = Baglan

            ' Looks up the current operation's route. If it is found, the operation code is
            ' replaced by its description and URTISHAROPERASYONACK receives the route's depot. If
            ' no row matches, the code stays as it is and the depot part stays empty.
            komut.CommandText = "SELECT URTROTAACIKLAMA,URTROTADEPO FROM " & SirketName & "..TURTROTA WHERE URTROTAKOD=@URTROTAKOD"
            komut.Parameters.Clear()
            komut.Parameters.AddWithValue("@URTROTAKOD", If(URTISHAROPERASYON, ""))
            Dim sr1 As SqlDataReader
            sr1 = komut.ExecuteReader
            If sr1.Read Then
                URTISHAROPERASYON = sr1("URTROTAACIKLAMA")
                URTISHAROPERASYONACK = sr1("URTROTADEPO")
                sr1.Close()
            Else
                sr1.Close()
            End If

            ' Same lookup for the next operation. The row's own depot is kept when it has one;
            ' only an empty row depot is filled from the next route's depot.
            komut.CommandText = "SELECT URTROTAACIKLAMA,URTROTADEPO FROM " & SirketName & "..TURTROTA WHERE URTROTAKOD=@URTROTAKOD"
            komut.Parameters.Clear()
            komut.Parameters.AddWithValue("@URTROTAKOD", If(URTISHARSONRAKIOPR, ""))
            sr1 = komut.ExecuteReader
            If sr1.Read Then
                URTISHARSONRAKIOPR = sr1("URTROTAACIKLAMA")
                If URTISHARDEPOKOD = "" Then
                    URTISHARDEPOKOD = sr1("URTROTADEPO")
                End If
                sr1.Close()
            Else
                sr1.Close()
            End If
            ' Clears the parameter so the command starts clean for the component query and the
            ' flag query.
            komut.Parameters.Clear()


            rpr.StkKod.Value = URTISHARSTKKOD
            rpr.StkCinsi.Value = URTISHARSTKCINS
            rpr.IsEmriRefNo.Value = URTISHARFISID
            rpr.Aciklama.Value = URTISHARACIKLAMA

            ' The report shows "description / depot" here. If the route lookup found nothing, this
            ' is "code / " with the depot part empty.
            rpr.operasyon.Value = URTISHAROPERASYON & " / " & URTISHAROPERASYONACK

            rpr.sonrakiOpr.Value = URTISHARSONRAKIOPR & " / " & URTISHARDEPOKOD
            rpr.IsEmriTarihi.Value = URTISTAR
            rpr.OperasyontakipNo.Value = URTISHAROPRTAKIPNO
            rpr.IsEmriNo.Value = URTISHARISEMRNO
            rpr.stkmiktar.Value = URTISHARKALMIKTAR
            rpr.Miktar.Value = URTISHARMIKTAR
            rpr.stkbirim.Value = URTISHARSTKBRM
            ' The document number is shown as "production order number / recipe code".
            rpr.EvrakNo.Value = URTEMRNO & " / " & URTISHARRECKOD


            rprSubMlzList.StkKod.Value = URTISHARSTKKOD
            rprSubMlzList.StkCinsi.Value = URTISHARSTKCINS
            rprSubMlzList.Aciklama.Value = URTISHARACIKLAMA

            rprSubMlzList.operasyon.Value = URTISHAROPERASYON & " / " & URTISHAROPERASYONACK

            rprSubMlzList.sonrakiOpr.Value = URTISHARSONRAKIOPR & " / " & URTISHARDEPOKOD

            rprSubMlzList.IsEmriTarihi.Value = URTISTAR
            rprSubMlzList.IsEmriNo.Value = URTISHARISEMRNO
            rprSubMlzList.stkmiktar.Value = URTISHARKALMIKTAR
            rprSubMlzList.Miktar.Value = URTISHARMIKTAR
            rprSubMlzList.stkbirim.Value = URTISHARSTKBRM
            rprSubMlzList.EvrakNo.Value = URTEMRNO & " / " & URTISHARRECKOD

            ' The component list is fetched twice with the same arguments, once for the main
            ' report and once for the subreport, so each report gets its own result.
            Dim ManageUrt As New ManageUretim(komut, MasterName, KulKod, SirketName)
            rpr.DataSource = ManageUrt.UretimEmriReceteBilesenGetir(URTISHARSTKKOD, URTEMRID, URTISHARMIKTAR, komut, URTISHAROPRTAKIPNO)

            ' GenerateOwnPages lets the subreport produce its own pages instead of fitting inside
            ' the main report's band.
            rpr.XrSubreport1.GenerateOwnPages = True

            rprSubMlzList.DataSource = ManageUrt.UretimEmriReceteBilesenGetir(URTISHARSTKKOD, URTEMRID, URTISHARMIKTAR, komut, URTISHAROPRTAKIPNO)

            rpr.XrSubreport1.ReportSource = rprSubMlzList

            rpr.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.A4
            rprSubMlzList.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.A4

            ' ISNULL counts a null flag as not printed. If no row matches, ExecuteScalar returns
            ' Nothing, which also converts to 0 for Kontrol.
            komut.CommandText = "SELECT ISNULL(URTISHARBASFLAG,0) FROM " & SirketName & "..TURTISHAR WHERE URTISHAROPRTAKIPNO=@URTISHAROPRTAKIPNO"
            komut.Parameters.Clear()
            komut.Parameters.AddWithValue("@URTISHAROPRTAKIPNO", If(URTISHAROPRTAKIPNO, ""))
            Dim Kontrol As Integer = komut.ExecuteScalar

            If Kontrol = 0 Then
                ' On first printing the user can mark the row as printed. Whatever the answer, the
                ' preview still opens below.
                If Msg.Sor("Yazdırıldı Olarak İşaretlensin Mi ?") = Windows.Forms.DialogResult.OK Then
                    komut.CommandText = "UPDATE " & SirketName & "..TURTISHAR SET URTISHARBASFLAG=1 WHERE URTISHAROPRTAKIPNO=@URTISHAROPRTAKIPNO"
                    ' The parameter is cleared only after ExecuteNonQuery, because the UPDATE
                    ' still needs the takip number bound. The log entry records the takip number,
                    ' stock code, order id and fiş id.
                    komut.ExecuteNonQuery()
                    komut.Parameters.Clear()
                    ManageUrt.InsertUrtLog(Now, UrtLogKonu.UretimYazdirma, URTISHARSTKKOD, "", URTEMRID, URTISHARFISID, KulKod, URTISHAROPRTAKIPNO & " Takip Numaralı Operasyon Yazdırıldı.", , , , , 0, 0, 0, 0, 0, URTISHAROPRTAKIPNO)
                End If
            Else
                ' On a reprint, answering yes only writes a log entry because the flag is already
                ' set. Answering no exits without showing the preview.
                If Msg.Sor("Daha Önce Yazdırılmış Tekrar Yazdırmak İstediğinize Emin Misiniz ?") = Windows.Forms.DialogResult.OK Then
                    komut.Parameters.Clear()
                    ManageUrt.InsertUrtLog(Now, UrtLogKonu.UretimYazdirma, URTISHARSTKKOD, "", URTEMRID, URTISHARFISID, KulKod, URTISHAROPRTAKIPNO & " Takip Numaralı Operasyon Yazdırıldı.", , , , , 0, 0, 0, 0, 0, URTISHAROPRTAKIPNO)
                Else
                    Exit Sub
                End If
            End If

            ' All the report data has already been fetched, so the connection can be closed before
            ' the preview opens.
            If Baglan.State = 1 Then Baglan.Close()

            rpr.ShowPreview()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Builds an in-memory table with one row per selected data row and previews the barcode report
    ''' from it. The report object is disposed even when an error occurs.
    ''' </summary>
    Private Sub btnBarkodYazdir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnBarkodYazdir.ItemClick

        Dim rprBarkod As MivaNia.RrpIsEmriBarkod = Nothing
        Try

            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = UserIsEmriHarList1.GridViewIsEmirleri
            Dim selectedRows = view.GetSelectedRows()

            ' When nothing is selected, the focused row is used instead, as long as it is a data
            ' row. IsDataRow rejects group rows and other non-data handles.
            If selectedRows.Length = 0 AndAlso view.IsDataRow(view.FocusedRowHandle) Then
                selectedRows = New Integer() {view.FocusedRowHandle}
            End If

            ' The column names here are the fields the barcode report reads from its data source.
            Dim barkodTable As New DataTable("IsEmriBarkod")
            barkodTable.Columns.Add("URTISHARISEMRNO", GetType(String))
            barkodTable.Columns.Add("URTISHAROPRTAKIPNO", GetType(String))
            barkodTable.Columns.Add("URTISHARSTKKOD", GetType(String))
            barkodTable.Columns.Add("URTISHARSTKCINS", GetType(String))
            barkodTable.Columns.Add("OperasyonAdi", GetType(String))

            For Each selectedRow As Integer In selectedRows

                ' Group rows in a selection have no cell values, so they are skipped instead of
                ' producing empty barcodes.
                If Not view.IsDataRow(selectedRow) Then
                    Continue For
                End If

                Dim isEmriNo As String = Convert.ToString(view.GetRowCellValue(selectedRow, "URTISHARISEMRNO")).Trim()
                ' A selected row with no iş emri number stops the whole print, even if other rows
                ' are valid.
                If isEmriNo = "" Then
                    Msg.Mesaj("Seçili satırda iş emri numarası bulunamadı.", True)
                    Exit Sub
                End If

                ' The operation column uses GetRowCellDisplayText, so the barcode shows the text
                ' the grid displays for that cell rather than the stored code.
                barkodTable.Rows.Add(
                    isEmriNo,
                    Convert.ToString(view.GetRowCellValue(selectedRow, "URTISHAROPRTAKIPNO")).Trim(),
                    Convert.ToString(view.GetRowCellValue(selectedRow, "URTISHARSTKKOD")).Trim(),
                    Convert.ToString(view.GetRowCellValue(selectedRow, "URTISHARSTKCINS")).Trim(),
                    view.GetRowCellDisplayText(selectedRow, "URTISHAROPERASYON").Trim()
                )
            Next

            ' Reached when the selection had only non-data rows and the focused row was not a data
            ' row either.
            If barkodTable.Rows.Count = 0 Then
                Msg.Mesaj("Barkod yazdırmak için bir iş emri seçiniz.", True)
                Exit Sub
            End If

            rprBarkod = New MivaNia.RrpIsEmriBarkod()
            rprBarkod.DataSource = barkodTable
            ' ShowPreviewDialog is modal, so the Dispose in Finally runs only after the user
            ' closes the preview.
            rprBarkod.ShowPreviewDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            If rprBarkod IsNot Nothing Then rprBarkod.Dispose()
        End Try

    End Sub

    Private Sub btnDisaVer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDisaVer.ItemClick

        Try
            ' Opens the export form on the list grid with a fixed title and does not wait for it.
            Dim frmDisaVer As New ObredexForms.FrmExport(UserIsEmriHarList1.GridViewIsEmirleri, "İş Emri Listesi")
            frmDisaVer.Show()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Prints one work-order report per selected row directly to a printer chosen once, without a
    ''' preview. After each row is printed, the printed flag is checked and the matching question is
    ''' asked.
    ''' </summary>
    Private Sub btnTopluYazdir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTopluYazdir.ItemClick

        Try

            If Msg.Sor("İşaretlenen İş Emirleri Yazdırılsın Mı ?") = Windows.Forms.DialogResult.OK Then

            Else
                Exit Sub
            End If

            ' Same trusted-type registration as the single print, needed before the layouts are
            ' loaded.
            DeserializationSettings.RegisterTrustedClass(GetType(DataTable))


            Dim Path2 As String = Path.DizaynPath & "RprIsEmri.repx"

            Dim Path2_1 As String = Path.DizaynPath & "RprMalzemeListesi.repx"
            ' The subreport is loaded once and reused for every row. Its parameters and data
            ' source are overwritten in each pass before that row's main report prints, and Print
            ' finishes before the next pass starts.
            Dim rprSubMlzList As New RprMalzemeListesi
            rprSubMlzList.LoadLayout(Path2_1)


            Dim URTISHARSTKKOD As String = ""
            Dim URTISHARSTKCINS As String = ""
            Dim URTISHARSTKBRM As String = ""
            Dim URTISHAROPRTAKIPNO As String = ""
            Dim URTISHARISEMRNO As String = ""
            Dim URTISHAROPERASYON As String = ""
            Dim URTISHAROPERASYONACK As String = ""
            Dim URTISHARSONRAKIOPR As String = ""
            Dim URTISHARDEPOKOD As String = ""
            Dim URTISHARKALMIKTAR As Decimal = 0
            Dim URTISHARMIKTAR As Decimal = 0
            Dim URTISTAR As String = ""
            Dim URTISHARACIKLAMA As String = ""
            Dim URTISHARFISID As Integer = 0
            Dim URTEMRID As Integer = 0
            Dim URTEMRNO As String = ""
            Dim URTISHARRECKOD As String = ""

            ' The printer is chosen once for the whole batch. Cancelling the dialog prints
            ' nothing.
            Dim printDialog1 As New PrintDialog()

            If printDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                For Each selectedRowHandle As Integer In UserIsEmriHarList1.GridViewIsEmirleri.GetSelectedRows()

                    ' A new main report is created and its layout reloaded for each row, so every
                    ' print starts from the saved design.
                    Dim rpr = New RprIsEmri
                    rpr.LoadLayout(Path2)

                    URTISHARSTKKOD = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARSTKKOD")
                    URTISHARSTKCINS = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARSTKCINS")
                    URTISHARSTKBRM = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARSTKBRM")
                    URTISHAROPRTAKIPNO = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHAROPRTAKIPNO")
                    URTISHARISEMRNO = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARISEMRNO")
                    URTISHAROPERASYON = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHAROPERASYON")
                    URTISHARSONRAKIOPR = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARSONRAKIOPR")
                    URTISHARMIKTAR = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARMIKTAR")
                    URTISHARDEPOKOD = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARDEPOKOD")
                    URTISHARKALMIKTAR = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARKALMIKTAR")
                    URTISTAR = CDate(UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISTAR"))
                    URTISHARFISID = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARFISID")
                    URTISHARACIKLAMA = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARACIKLAMA")
                    URTEMRID = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTEMRID")
                    URTEMRNO = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTEMRNO")
                    URTISHARRECKOD = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARRECKOD")

                    ' The connection and command are recreated for each row.
                    If Baglan.State = 1 Then Baglan.Close()
                    Baglan.Open()
                    Dim komut As New SqlCommand
                    komut.Connection = Baglan

                    Dim ManageUrt As New ManageUretim(komut, MasterName, KulKod, SirketName)

                    ' The same route lookups as the single print: the codes become descriptions,
                    ' and an empty row depot is taken from the next operation's route.
                    komut.CommandText = "SELECT URTROTAACIKLAMA,URTROTADEPO FROM " & SirketName & "..TURTROTA WHERE URTROTAKOD=@URTROTAKOD"
                    komut.Parameters.Clear()
                    komut.Parameters.AddWithValue("@URTROTAKOD", If(URTISHAROPERASYON, ""))
                    Dim sr1 As SqlDataReader
                    sr1 = komut.ExecuteReader
                    If sr1.Read Then
                        URTISHAROPERASYON = sr1("URTROTAACIKLAMA")
                        URTISHAROPERASYONACK = sr1("URTROTADEPO")
                        sr1.Close()
                    Else
                        sr1.Close()
                    End If


                    komut.CommandText = "SELECT URTROTAACIKLAMA,URTROTADEPO FROM " & SirketName & "..TURTROTA WHERE URTROTAKOD=@URTROTAKOD"
                    komut.Parameters.Clear()
                    komut.Parameters.AddWithValue("@URTROTAKOD", If(URTISHARSONRAKIOPR, ""))
                    sr1 = komut.ExecuteReader
                    If sr1.Read Then
                        URTISHARSONRAKIOPR = sr1("URTROTAACIKLAMA")
                        If URTISHARDEPOKOD = "" Then
                            URTISHARDEPOKOD = sr1("URTROTADEPO")
                        End If
                        sr1.Close()
                    Else
                        sr1.Close()
                    End If
                    komut.Parameters.Clear()

                    rpr.StkKod.Value = URTISHARSTKKOD
                    rpr.StkCinsi.Value = URTISHARSTKCINS
                    rpr.IsEmriRefNo.Value = URTISHARFISID
                    rpr.Aciklama.Value = URTISHARACIKLAMA
                    rpr.operasyon.Value = URTISHAROPERASYON & " / " & URTISHAROPERASYONACK
                    rpr.sonrakiOpr.Value = URTISHARSONRAKIOPR & " / " & URTISHARDEPOKOD
                    rpr.IsEmriTarihi.Value = URTISTAR
                    rpr.OperasyontakipNo.Value = URTISHAROPRTAKIPNO
                    rpr.IsEmriNo.Value = URTISHARISEMRNO
                    rpr.stkmiktar.Value = URTISHARKALMIKTAR
                    rpr.Miktar.Value = URTISHARMIKTAR
                    rpr.stkbirim.Value = URTISHARSTKBRM
                    rpr.EvrakNo.Value = URTEMRNO & " / " & URTISHARRECKOD


                    rprSubMlzList.StkKod.Value = URTISHARSTKKOD
                    rprSubMlzList.StkCinsi.Value = URTISHARSTKCINS
                    rprSubMlzList.Aciklama.Value = URTISHARACIKLAMA
                    rprSubMlzList.operasyon.Value = URTISHAROPERASYON & " / " & URTISHAROPERASYONACK
                    rprSubMlzList.sonrakiOpr.Value = URTISHARSONRAKIOPR & " / " & URTISHARDEPOKOD
                    rprSubMlzList.IsEmriTarihi.Value = URTISTAR
                    rprSubMlzList.IsEmriNo.Value = URTISHARISEMRNO
                    rprSubMlzList.stkmiktar.Value = URTISHARKALMIKTAR
                    rprSubMlzList.Miktar.Value = URTISHARMIKTAR
                    rprSubMlzList.stkbirim.Value = URTISHARSTKBRM
                    rprSubMlzList.EvrakNo.Value = URTEMRNO & " / " & URTISHARRECKOD

                    rpr.DataSource = ManageUrt.UretimEmriReceteBilesenGetir(URTISHARSTKKOD, URTEMRID, URTISHARMIKTAR, komut, URTISHAROPRTAKIPNO)
                    rpr.XrSubreport1.GenerateOwnPages = True
                    rprSubMlzList.DataSource = ManageUrt.UretimEmriReceteBilesenGetir(URTISHARSTKKOD, URTEMRID, URTISHARMIKTAR, komut, URTISHAROPRTAKIPNO)
                    rpr.XrSubreport1.ReportSource = rprSubMlzList


                    rpr.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.A4
                    rprSubMlzList.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.A4

                    ' PaperSize takes hundredths of an inch, so 827 × 1169 is 8.27 × 11.69 inches,
                    ' the A4 size. The PDF content area and the printer's default page are given
                    ' the same size.
                    rpr.XrPdfContent1.WidthF = 827
                    rpr.XrPdfContent1.HeightF = 1169
                    printDialog1.PrinterSettings.DefaultPageSettings.PaperSize = New Printing.PaperSize("A4", 827, 1169)

                    ' Sends the report straight to the printer named in the dialog, with no
                    ' preview.
                    rpr.Print(printDialog1.PrinterSettings.PrinterName)


                    ' Unlike the single print, the flag question comes after the row has already
                    ' been printed. Declining the reprint question exits the handler, so the
                    ' remaining selected rows are not printed.
                    komut.CommandText = "SELECT ISNULL(URTISHARBASFLAG,0) FROM " & SirketName & "..TURTISHAR WHERE URTISHAROPRTAKIPNO=@URTISHAROPRTAKIPNO"
                    komut.Parameters.Clear()
                    komut.Parameters.AddWithValue("@URTISHAROPRTAKIPNO", If(URTISHAROPRTAKIPNO, ""))
                    Dim Kontrol As Integer = komut.ExecuteScalar

                    If Kontrol = 0 Then
                        If Msg.Sor("Yazdırıldı Olarak İşaretlensin Mi ?") = Windows.Forms.DialogResult.OK Then
                            komut.CommandText = "UPDATE " & SirketName & "..TURTISHAR SET URTISHARBASFLAG=1 WHERE URTISHAROPRTAKIPNO=@URTISHAROPRTAKIPNO"
                            komut.ExecuteNonQuery()
                            komut.Parameters.Clear()
                            ManageUrt.InsertUrtLog(Now, UrtLogKonu.UretimYazdirma, URTISHARSTKKOD, "", URTEMRID, URTISHARFISID, KulKod, URTISHAROPRTAKIPNO & " Takip Numaralı Operasyon Yazdırıldı.", , , , , 0, 0, 0, 0, 0, URTISHAROPRTAKIPNO)
                        End If
                    Else
                        If Msg.Sor("Daha Önce Yazdırılmış Tekrar Yazdırmak İstediğinize Emin Misiniz ?") = Windows.Forms.DialogResult.OK Then
                            komut.Parameters.Clear()
                            ManageUrt.InsertUrtLog(Now, UrtLogKonu.UretimYazdirma, URTISHARSTKKOD, "", URTEMRID, URTISHARFISID, KulKod, URTISHAROPRTAKIPNO & " Takip Numaralı Operasyon Yazdırıldı.", , , , , 0, 0, 0, 0, 0, URTISHAROPRTAKIPNO)
                        Else
                            Exit Sub
                        End If
                    End If

                Next

            End If

        Catch ex As Exception
            ' On any error the connection is closed and the error is shown. Rows printed before
            ' the failure stay printed.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try


    End Sub

    ''' <summary>
    ''' Removes the selected work orders from the published list by deleting their TURTISHAR rows,
    ''' then writes a log entry and a notification. Each row is first checked for status, for
    ''' existing closing records and for open purchase orders. A completed operation or a failed
    ''' check stops the whole handler, and rows handled earlier in the loop keep their changes.
    ''' </summary>
    Private Sub btnIsEmriYayindanKaldir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnIsEmriYayindanKaldir.ItemClick

        Try

            If Msg.Sor("Seçili İş Emirlerini Yayından Kaldırmak İstediğinize Emin Misiniz ?") = Windows.Forms.DialogResult.OK Then
                For Each selectedRowHandle As Integer In UserIsEmriHarList1.GridViewIsEmirleri.GetSelectedRows()
                    Dim URTISHARISEMRNO As String = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARISEMRNO").ToString.Trim
                    Dim URTISHAROPRTAKIPNO As String = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHAROPRTAKIPNO").ToString.Trim
                    Dim URTEMRNO As String = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTEMRNO").ToString.Trim
                    Dim URTEMRID As Integer = CType(UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTEMRID").ToString.Trim, Integer)
                    Dim URTDURUM As userIsEmriHarList.IsEmriDurum = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "DURUM")

                    ' A completed operation ends the handler. An operation that is already
                    ' cancelled is only reported and skipped, and the loop goes on.
                    If URTDURUM = userIsEmriHarList.IsEmriDurum.OperasyonTamamlandi Then 'Tamamlandı
                        Msg.Hata("Tamamlanmış Bir Operasyon Yayından Kaldırılamaz ...")
                        UserIsEmriHarList1.GridViewIsEmirleri.FocusedRowHandle = selectedRowHandle
                        Exit Sub
                    ElseIf URTDURUM = userIsEmriHarList.IsEmriDurum.OperasyonIptalEdildi Then
                        Msg.Hata("(" & URTISHAROPRTAKIPNO & ") Operasyon Zaten İptal Edilmiş ...")
                        UserIsEmriHarList1.GridViewIsEmirleri.FocusedRowHandle = selectedRowHandle
                        Continue For
                    End If

                    If Baglan.State = 1 Then Baglan.Close()
                    Baglan.Open()
                    Dim komut As New SqlCommand
                    komut.Connection = Baglan

                    ' Both parameters are bound before any CommandText is set. The two count
                    ' queries below and the DELETE all run with this binding.
                    komut.Parameters.Clear()
                    komut.Parameters.AddWithValue("@URTISHARISEMRNO", URTISHARISEMRNO)
                    komut.Parameters.AddWithValue("@URTISHAROPRTAKIPNO", URTISHAROPRTAKIPNO)

                    ' Counts this work order's rows whose fiş type appears in TURTGENFISTIP as an
                    ' OperasyonKapama type. One closing record is enough to refuse the withdrawal.
                    komut.CommandText = "SELECT COUNT(*) FROM " & SirketName & "..TURTISHAR T1 WITH(NOLOCK)
LEFT JOIN " & SirketName & "..TURTISFIS T2 WITH(NOLOCK) ON(T1.URTISHARFISID=T2.URTISID)
WHERE T2.URTISTIPNO IN (SELECT URTGENFTNO FROM " & MasterName & "..TURTGENFISTIP WITH(NOLOCK) WHERE URTGENFTTIP='" & ObredexCommon.Obredex.Enums.Eta.UrtFisTip.OperasyonKapama & "') AND T1.URTISHARISEMRNO=@URTISHARISEMRNO"

                    Dim kayitVarmi As Integer = komut.ExecuteScalar
                    If kayitVarmi > 0 Then
                        Msg.Mesaj("İş Emirlerini İptal Edemezsiniz ..." & vbNewLine & URTISHARISEMRNO & " İş Emri Numaralı Stok İçin Tamamlanmış Operasyonlar Mevcut ...", True)
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                        Exit Sub
                    End If


                    ' Looks for purchase order lines that carry this operation's takip number and
                    ' have the open and not-closed flags. One such line blocks the withdrawal.
                    komut.CommandText = "SELECT COUNT(*) FROM " & SirketName & ".." & "SIPHAR 
WHERE SIPHARAKFLAG='" & ObredexCommon.Obredex.Enums.Satinalma.Fark1Tip.Acik & "' AND SIPHARGCFLAG='" & ObredexCommon.Obredex.Enums.Satinalma.Fark2Tip.Kapalidegil & "' AND SIPHARTAKIPNO = @URTISHAROPRTAKIPNO "

                    Dim SiparisVarmi As Integer = komut.ExecuteScalar

                    If SiparisVarmi > 0 Then
                        Msg.Mesaj("Satınalma Siparişi Oluşmuş Bir İş Emrini İptal Edemezsiniz ..." & vbNewLine & URTISHARISEMRNO & " İş Emri Numaralı Stok İçin Satınalma Siparişi Mevcut ...", True)
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                        Exit Sub
                    End If

                    ' Deletes every TURTISHAR row with this work order number, not only the
                    ' selected takip number. An empty number skips the DELETE, so rows with a
                    ' blank number are not touched.
                    If URTISHARISEMRNO <> "" Then
                        komut.CommandText = "DELETE FROM " & SirketName & "..TURTISHAR WHERE URTISHARISEMRNO=@URTISHARISEMRNO"
                        komut.ExecuteNonQuery()
                    End If
                    komut.Parameters.Clear()

                    ' The log and the notification run after the delete, using the same command,
                    ' and carry the order id and takip number.
                    Dim ManageUrt As New ManageUretim(komut, MasterName, KulKod, SirketName)

                    ManageUrt.InsertUrtLog(Now, UrtLogKonu.IsEmriOperasyonYayindanKaldir, "", "", URTEMRID, 0, KulKod, URTISHARISEMRNO & " İş Emri Numaralı Operasyonlar Yayından Kaldırıldı.", "", "", "", "", 0, 0, 0, 0, 0, URTISHAROPRTAKIPNO)

                    Dim ManageBldrm As New ManageBildirim(komut, MasterName, KulKod, KulAdi, SirketName)

                    ManageBldrm.BildirimYaz(BildirimIslem.Uretim, UrtLogKonu.IsEmriOperasyonYayindanKaldir, NotifyType.BaskaKonu, URTISHAROPRTAKIPNO, URTEMRID)

                Next
                Msg.Mesaj("Seçili İş Emirlerini Yayından Kaldırıldı ... ", False)
            End If

            ' Runs whether or not the user confirmed, and refreshes the list after any deletions.
            If Baglan.State = 1 Then Baglan.Close()
            UserIsEmriHarList1.IsEmriListesi(AkFlag)
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Collects purchase requests for the selected operations inside one transaction and hands them
    ''' to the request entry form. The transaction is committed only when that form returns OK.
    ''' </summary>
    Private Sub btnSatinalmaTalebiOlustur_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSatinalmaTalebiOlustur.ItemClick
        If Msg.Sor("Seçili Satırlar İçin Satınalma Talebi Oluşturmak İstediğinize Emin Misiniz ...") = Windows.Forms.DialogResult.OK Then

        Else
            Exit Sub
        End If

        Dim fisNo As String = ""
        Dim l As Integer = -1

        If Baglan.State = 1 Then Baglan.Close()
        Baglan.Open()
        Dim komut As New SqlCommand
        komut.Connection = Baglan

        ' Every query in the loop runs under this transaction, because the command carries it.
        ' This includes the duplicate check and the route query, and the log writes receive the
        ' same command object.
        Dim tra As SqlTransaction = Baglan.BeginTransaction()
        komut.Transaction = tra

        Try
            Dim Manage As New ISatinAlma(KulKod, KulAdi)
            Dim Manager As New ManegeSatinalma(komut, MasterName, KulKod, Manage, SirketName)

            Dim LTALEP As New List(Of ModelSatinalmaGrup.TALEP)

            For Each selectedRowHandle As Integer In UserIsEmriHarList1.GridViewIsEmirleri.GetSelectedRows()

                Dim URTDURUM As userIsEmriHarList.IsEmriDurum = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "DURUM")
                Dim URTISHAROPRTAKIPNO As String = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHAROPRTAKIPNO").ToString.Trim

                ' A completed operation rolls back everything collected so far and ends the
                ' handler. Rows in the OncekiOperasyonlarda or cancelled status are only reported
                ' and skipped.
                If URTDURUM = userIsEmriHarList.IsEmriDurum.OperasyonTamamlandi Then 'Tamamlandı
                    Msg.Hata("Tamamlanmış Bir Operasyon İçin Satınalma Talebi Oluşturulamaz ...")
                    UserIsEmriHarList1.GridViewIsEmirleri.FocusedRowHandle = selectedRowHandle
                    tra.Rollback()
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Exit Sub
                ElseIf URTDURUM = userIsEmriHarList.IsEmriDurum.OncekiOperasyonlarda Then
                    Msg.Mesaj("" & URTISHAROPRTAKIPNO & " Numaralı Operasyon, Operasyona Alınamaz Durumunda ...", True)
                    UserIsEmriHarList1.GridViewIsEmirleri.FocusedRowHandle = selectedRowHandle
                ElseIf URTDURUM = userIsEmriHarList.IsEmriDurum.OperasyonIptalEdildi Then
                    Msg.Hata("(" & URTISHAROPRTAKIPNO & ") Operasyon Zaten İptal Edilmiş ...")
                    UserIsEmriHarList1.GridViewIsEmirleri.FocusedRowHandle = selectedRowHandle
                Else

                    ' TALTAKIPNO is the same field the new requests below are filled with. An
                    ' operation that already has a request is reported and skipped.
                    komut.CommandText = "SELECT COUNT(*) FROM " & SirketName & "..SATTALEP WHERE TALTAKIPNO=@TALTAKIPNO"
                    komut.Parameters.Clear()
                    komut.Parameters.AddWithValue("@TALTAKIPNO", URTISHAROPRTAKIPNO)
                    Dim talepVarmi As Integer = komut.ExecuteScalar
                    If talepVarmi > 0 Then
                        Msg.Mesaj("" & URTISHAROPRTAKIPNO & " Takip Numaralı Operasyon İçin Daha Önce Satınalma Talebi Oluşturulmuş ...", True)
                    Else

                        l = l + 1

                        ' The production order number goes into the request description, and the
                        ' row's other fields become the request line.
                        fisNo = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTEMRNO").ToString.Trim
                        Dim URTISHARISEMRNO As String = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARISEMRNO").ToString.Trim
                        Dim URTISHARSTKKOD As String = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARSTKKOD").ToString.Trim
                        Dim URTISHARSTKCINS As String = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARSTKCINS").ToString.Trim
                        Dim URTISHARSTKBRM As String = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARSTKBRM").ToString.Trim
                        Dim URTISHARMIKTAR As Decimal = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARMIKTAR")
                        Dim URTISHARACIKLAMA As String = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARACIKLAMA").ToString.Trim
                        Dim URTISHARDEPOKOD As String = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARDEPOKOD").ToString.Trim
                        Dim URTISHAROPERASYON As String = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHAROPERASYON").ToString.Trim
                        Dim URTISHARRECKOD As String = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARRECKOD").ToString.Trim

                        Dim URTEMRID As Integer = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTEMRID")

                        ' Reads the operation's route for its description, short code and depot.
                        ' If no route row exists, DT1(0) throws, and the Catch rolls back the
                        ' whole run.
                        komut.CommandText = "SELECT TOP 1 * FROM " & SirketName & "..TURTROTA WITH(NOLOCK) WHERE URTROTAKOD=@URTROTAKOD"
                        komut.Parameters.Clear()
                        komut.Parameters.AddWithValue("@URTROTAKOD", URTISHAROPERASYON)
                        Dim DT1 As New DataTable
                        Dim DA1 As New SqlDataAdapter(komut)
                        DA1.Fill(DT1)
                        komut.Parameters.Clear()

                        Dim URTROTA As String = DT1(0)("URTROTAACIKLAMA").ToString.Trim
                        Dim URTROTAKOD2 As String = DT1(0)("URTROTAKISAKOD").ToString.Trim
                        Dim URTROTADEPO = DT1(0)("URTROTADEPO").ToString.Trim

                        With LTALEP

                            ' Each request copies the stock and quantity from the row and the
                            ' depot from the route. Its description is "route description - order
                            ' no (recipe code)", for example "Kaynak - UE12 (R5)". TALKAYNAK and
                            ' TALKAYNAKID point back to the production module and the order id.
                            ' TALACIKLAMA1 holds the work order number, TALOZKOD1 the route's
                            ' short code, and TALTAKIPNO the takip number checked above.
                            .Add(New ModelSatinalmaGrup.TALEP With {.TALNO = "",
                                                                    .TALTAR = Now,
                                                                    .TALTALEPTAR = Now,
                                                                    .TALTALEPEDEN = KulKod,
                                                                    .TALBIRIMAMIRI = "",
                                                                    .TALKODTIP = 1, .TALSTKKOD = URTISHARSTKKOD, .TALSTKCINS = URTISHARSTKCINS,
                                                                    .TALSTKBRM = URTISHARSTKBRM,
                                                                    .TALMIKTAR = URTISHARMIKTAR, .TALSTKBRM2 = "", .TALMIKTAR2 = 0, .TALFIYAT = 0, .TALDOVTUR = "",
                                                                    .TALDEPO = URTROTADEPO,
                                                                    .TALCARKOD = "",
                                                                    .TALCARUNVAN = "",
                                                                    .TALACIKLAMA = URTROTA & " - " & fisNo & " (" & URTISHARRECKOD & ")", .TALKAYNAK = ObredexCommon.Obredex.Enums.Moduller.Uretim, .TALKAYNAKID = URTEMRID,
                                                                    .TALMLZMATERYAL = "", .TALMLZSEKLI = "", .TALMLZOZKUTLE = 0, .TALEBT0 = 0, .TALEBT1 = 0, .TALEBT2 = 0, .TALEBT3 = 0, .TALTOPBRMAGR = 0, .TALTOPAGR = 0,
                                                                    .TALONCARKOD = "",
                                                                    .TALONCARUNVAN = "",
                                                                    .TALONCARTIP = "", .TALACIKLAMA1 = URTISHARISEMRNO, .TALACIKLAMA2 = "", .TALACIKLAMA3 = "", .TALOZKOD1 = URTROTAKOD2, .TALSATONTAR = Now, .TALSIRKET = 0,
                                                                    .TALMLZMARKA = 0,
                                                                    .TALMLZKALITE = 0, .TALMLZMEKANIK = "",
                                                                    .TALDURUM = 1, .TALTAKIPNO = URTISHAROPRTAKIPNO})


                        End With

                        Dim ManageUrt As New ManageUretim(komut, MasterName, KulKod, SirketName)

                        ' The log is written through the same command object, which still carries
                        ' the transaction.
                        ManageUrt.InsertUrtLog(Now, UrtLogKonu.SatinalmaTalebiYayinla, URTISHARSTKKOD, , URTEMRID, 0, KulKod, URTISHAROPRTAKIPNO & " Takip Numaralı Operasyon İçin Satınalma Talebi Yayınlandı.", , , , , 0, 0, 0, 0, 0, URTISHAROPRTAKIPNO)


                    End If


                End If
            Next

            ' If the form is not confirmed with OK, the transaction is not committed. Closing the
            ' connection below then rolls it back.
            If LTALEP.Count > 0 Then
                Dim FrmTalep As New FrmSatTalepGirisTop
                FrmTalep.UserTopluTalep1.Yeni(LTALEP)

                If FrmTalep.ShowDialog = DialogResult.OK Then
                    tra.Commit()
                Else

                End If
            End If

            If Baglan.State = ConnectionState.Open Then Baglan.Close()

        Catch ex As Exception
            ' The rollback has its own Try because the transaction may already have ended. The
            ' original error is still shown after the connection is closed.
            Try
                tra.Rollback()
            Catch
            End Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try


    End Sub

#End Region

#Region "Tablo İşlemleri"

#End Region

#Region "Grid Events"

    ''' <summary>
    ''' Reloads the consumables grid for the newly focused row, using the stock code, quantity,
    ''' production order id and takip number read from that row.
    ''' </summary>
    Private Sub GridViewIsEmirleri_FocusedRowObjectChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowObjectChangedEventArgs)

        Try
            ' Negative handles belong to group rows and other non-data rows, which have no
            ' components to show.
            If UserIsEmriHarList1.GridViewIsEmirleri.FocusedRowHandle >= 0 Then

                If Baglan.State = 1 Then Baglan.Close()
                Baglan.Open()
                Dim komut As New SqlCommand
                komut.Connection = Baglan
                Dim ManageUrt As New ManageUretim(komut, MasterName, KulKod, SirketName)

                Dim URTISHARSTKKOD = UserIsEmriHarList1.GridViewIsEmirleri.GetFocusedRowCellValue("URTISHARSTKKOD").ToString
                Dim URTISHARMIKTAR As Decimal = UserIsEmriHarList1.GridViewIsEmirleri.GetFocusedRowCellValue("URTISHARMIKTAR").ToString
                Dim URTEMRID As Integer = UserIsEmriHarList1.GridViewIsEmirleri.GetFocusedRowCellValue("URTEMRID").ToString
                Dim URTISHAROPRTAKIPNO As String = UserIsEmriHarList1.GridViewIsEmirleri.GetFocusedRowCellValue("URTISHAROPRTAKIPNO").ToString

                ' All three values must be usable: a stock code, a quantity above zero and an
                ' order id above zero. A row missing any of them shows no components.
                If URTISHARSTKKOD <> "" And URTISHARMIKTAR > 0 And URTEMRID > 0 Then
                    GridControl1.DataSource = ManageUrt.UretimEmriReceteBilesenGetir(URTISHARSTKKOD, URTEMRID, URTISHARMIKTAR, komut, URTISHAROPRTAKIPNO)
                Else
                    GridControl1.DataSource = ""
                End If

                If Baglan.State = 1 Then Baglan.Close()
            Else
                GridControl1.DataSource = ""
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Asks for a cancellation reason in a small dialog built in code. Each selected operation that
    ''' passes the checks is then flagged as cancelled in TURTISHAR and TURTEMRISOPR. Rows that fail
    ''' a check are reported and skipped, and the loop goes on with the rest.
    ''' </summary>
    Private Sub btnIsEmriIptal_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnIsEmriIptal.ItemClick

        Try

            If Msg.Sor("Seçili İş Emirlerini İptal Etmek İstediğinize Emin Misiniz ?") = Windows.Forms.DialogResult.OK Then
                ' Popup formu oluştur
                Dim frm As New DevExpress.XtraEditors.XtraForm()
                ' The popup has a label, a resizable memo for the reason, and Kaydet and İptal
                ' buttons.
                Dim memoEdit As New DevExpress.XtraEditors.MemoEdit()
                Dim btnOK As New DevExpress.XtraEditors.SimpleButton()
                Dim btnCancel As New DevExpress.XtraEditors.SimpleButton()
                Dim lblAciklama As New DevExpress.XtraEditors.LabelControl()

                ' Form özellikleri
                With frm
                    .Text = "İş Emri İptal Nedeni"
                    .Size = New Size(450, 250)
                    .StartPosition = FormStartPosition.CenterParent
                    .FormBorderStyle = FormBorderStyle.FixedDialog
                    .MaximizeBox = False
                    .MinimizeBox = False
                End With

                ' Label
                With lblAciklama
                    .Text = "İptal Nedeni:"
                    .Location = New Point(15, 15)
                    .Size = New Size(70, 13)
                End With

                ' Memo Edit
                With memoEdit
                    .Location = New Point(15, 35)
                    .Size = New Size(405, 135)
                    .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
                End With

                ' Kaydet Button
                With btnOK
                    .Text = "Kaydet"
                    .Location = New Point(235, 185)
                    .Size = New Size(95, 26)
                    ' Setting DialogResult on a button makes clicking it close the form and become
                    ' the value ShowDialog returns.
                    .DialogResult = DialogResult.OK
                End With

                ' İptal Button
                With btnCancel
                    .Text = "İptal"
                    .Location = New Point(340, 185)
                    .Size = New Size(95, 26)
                    .DialogResult = DialogResult.Cancel
                End With

                ' Kontrolleri forma ekle
                frm.Controls.Add(lblAciklama)
                frm.Controls.Add(memoEdit)
                frm.Controls.Add(btnOK)
                frm.Controls.Add(btnCancel)

                ' Formu göster ve sonucu kontrol et
                If frm.ShowDialog() = DialogResult.OK Then
                    ' Kullanıcı Kaydet butonuna basmış
                    Dim iptalNedeni As String = memoEdit.Text.Trim()

                    ' Boş bırakma kontrolü
                    If String.IsNullOrWhiteSpace(iptalNedeni) Then
                        ' A blank reason cancels nothing, and the dialog is disposed before
                        ' exiting.
                        Msg.Hata("İptal nedeni boş bırakılamaz!")
                        frm.Dispose()
                        Exit Sub
                    End If

                    If Baglan.State = 1 Then Baglan.Close()
                    Baglan.Open()
                    Dim komut5 As New SqlCommand
                    komut5.Connection = Baglan
                    ' One connection, command and manager serve all selected rows.
                    Dim ManageUrt As New ManageUretim(komut5, MasterName, KulKod, SirketName)

                    Dim seciliSatirlar() As Integer = UserIsEmriHarList1.GridViewIsEmirleri.GetSelectedRows()
                    For Each selectedRowHandle As Integer In seciliSatirlar

                        Dim URTDURUM As userIsEmriHarList.IsEmriDurum = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "DURUM")
                        Dim URTISHAROPRTAKIPNO As String = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHAROPRTAKIPNO").ToString.Trim
                        Dim URTISHARISEMRNO As String = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARISEMRNO").ToString.Trim
                        Dim URTEMRID As Decimal = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTEMRID").ToString.Trim


                        ' Sums the quantities of this work order's rows that sit on closing-type
                        ' fiş. This check runs before the status checks, so an operation with any
                        ' closing record is refused whatever its status.
                        komut5.CommandText = "SELECT ISNULL(SUM(ISNULL(URTISHARMIKTAR,0)),0) AS KAPALIMIKTAR 
                    FROM " & SirketName & "..TURTISHAR T1
                    LEFT JOIN " & SirketName & "..TURTISFIS T2 ON(T1.URTISHARFISID=T2.URTISID)
                    WHERE T2.URTISTIPNO IN (SELECT URTGENFTNO FROM " & MasterName & "..TURTGENFISTIP WITH(NOLOCK) WHERE URTGENFTTIP = '" & ObredexCommon.Obredex.Enums.Eta.UrtFisTip.OperasyonKapama & "') 
                    AND T1.URTISHARISEMRNO=@URTISHARISEMRNO"
                        komut5.Parameters.Clear()
                        komut5.Parameters.AddWithValue("@URTISHARISEMRNO", URTISHARISEMRNO)
                        ' With no matching rows, ISNULL around SUM gives 0, and the row goes on to
                        ' the status checks.
                        Dim KapaliMiktar As Decimal = komut5.ExecuteScalar
                        komut5.Parameters.Clear()
                        If KapaliMiktar > 0 Then
                            Msg.Mesaj("(" & URTISHAROPRTAKIPNO & ") Önceki Operasyonları Kapatılmış Bir Operasyon İptal Edilemez ...", True)
                            Continue For
                        End If

                        ' The Tamamlandi, SatinAlmaTalebiOlusturuldu, Operasyonda and cancelled
                        ' statuses are refused, each with its own message. Only rows in other
                        ' statuses are cancelled.
                        If URTDURUM = userIsEmriHarList.IsEmriDurum.OperasyonTamamlandi Then 'Tamamlandı
                            Msg.Hata("(" & URTISHAROPRTAKIPNO & ") Tamamlanmış Durumundaki Operasyon İptal Edilemez ...")
                            UserIsEmriHarList1.GridViewIsEmirleri.FocusedRowHandle = selectedRowHandle
                            Continue For

                        ElseIf URTDURUM = userIsEmriHarList.IsEmriDurum.SatinAlmaTalebiOlusturuldu Then
                            Msg.Hata("(" & URTISHAROPRTAKIPNO & ") Satınalma Talebi Oluşturuldu Durumundaki Operasyon İptal Edilemez ...")
                            UserIsEmriHarList1.GridViewIsEmirleri.FocusedRowHandle = selectedRowHandle
                            Continue For

                        ElseIf URTDURUM = userIsEmriHarList.IsEmriDurum.Operasyonda Then
                            Msg.Hata("(" & URTISHAROPRTAKIPNO & ") Operayonda Durumundaki Operasyon İptal Edilemez ...")
                            UserIsEmriHarList1.GridViewIsEmirleri.FocusedRowHandle = selectedRowHandle
                            Continue For

                        ElseIf URTDURUM = userIsEmriHarList.IsEmriDurum.OperasyonIptalEdildi Then
                            Msg.Hata("(" & URTISHAROPRTAKIPNO & ") Operasyon Zaten İptal Edilmiş ...")
                            UserIsEmriHarList1.GridViewIsEmirleri.FocusedRowHandle = selectedRowHandle
                            Continue For

                        Else
                            ' Both parameters are bound once for the two UPDATE statements, so
                            ' they are cleared only after the second one has run.
                            komut5.Parameters.Clear()
                            komut5.Parameters.AddWithValue("@IPTALNOT", iptalNedeni)
                            komut5.Parameters.AddWithValue("@URTISHAROPRTAKIPNO", URTISHAROPRTAKIPNO)

                            ' TURTISHAR TABLOSUNDAN İPTAL FLAGLERİNİN GÜNCELLENMESİ
                            komut5.CommandText = "UPDATE " & SirketName & "..TURTISHAR SET URTISHARIPTALFLAG=1,URTISHARIPTALNOT=@IPTALNOT WHERE URTISHAROPRTAKIPNO=@URTISHAROPRTAKIPNO"
                            ' Flags the list rows with this takip number as cancelled and stores
                            ' the reason.
                            komut5.ExecuteNonQuery()

                            ' TURTEMRISOPR TABLOSUNDAN İPTAL FLAGLERİNİN GÜNCELLENMESİ
                            komut5.CommandText = "UPDATE " & SirketName & "..TURTEMRISOPR SET URTEMRISOPRIPTALFLAG=1,URTEMRISOPRIPTALNOT=@IPTALNOT WHERE URTEMRISOPRTAKIPNO=@URTISHAROPRTAKIPNO"
                            ' Applies the same flag and reason to the matching order operation
                            ' rows in TURTEMRISOPR.
                            komut5.ExecuteNonQuery()
                            komut5.Parameters.Clear()


                            ' The Decimal order id is converted to Integer for the log, and the
                            ' entry carries the takip number.
                            ManageUrt.InsertUrtLog(Now, UrtLogKonu.IsEmriIptal, , , CType(URTEMRID, Integer), 0, KulKod, URTISHAROPRTAKIPNO & " Takip Numaralı Operasyon İptal Edildi.",,,,,,,,,,, URTISHAROPRTAKIPNO)

                        End If
                    Next
                    ' Dispose
                    frm.Dispose()
                Else
                    frm.Dispose()
                End If

                ' Runs after the reason dialog closes, whether the user saved or cancelled.
                If Baglan.State = 1 Then Baglan.Close()
                UserIsEmriHarList1.IsEmriListesi(AkFlag)
            End If

        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Resolves the route descriptions and depots for one selected row, then hands every value to
    ''' FrmOperasyonYazdir. That form does the operator-filtered printing; this handler prints
    ''' nothing itself.
    ''' </summary>
    Private Sub btnOperasyonYazdir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOperasyonYazdir.ItemClick
        Try

            ' The same single-row rule as the work-order print. With no selection, the empty
            ' defaults are passed on.
            If UserIsEmriHarList1.GridViewIsEmirleri.SelectedRowsCount > 1 Then
                Msg.Mesaj("Operasyon Filtreleyerek Yazdırmak İçin Sadece 1 İş Emri İşaretlemelisiniz ...", True)
                Exit Sub
            End If

            Dim URTISHARSTKKOD As String = ""
            Dim URTISHARSTKCINS As String = ""
            Dim URTISHARSTKBRM As String = ""
            Dim URTISHAROPRTAKIPNO As String = ""
            Dim URTISHARISEMRNO As String = ""
            Dim URTISHARUSTRECKOD As String = ""
            Dim URTISHAROPERASYON As String = ""
            Dim URTISHAROPERASYONACK As String = ""
            Dim URTISHARSONRAKIOPR As String = ""
            Dim URTISHARDEPOKOD As String = ""
            Dim URTISHARKALMIKTAR As Decimal = 0
            Dim URTISHARMIKTAR As Decimal = 0
            Dim URTISTAR As String = ""
            Dim URTISHARACIKLAMA As String = ""
            Dim URTISHARFISID As Integer = 0
            Dim URTEMRID As Integer = 0
            Dim URTEMRNO As String = ""
            Dim URTISHARRECKOD As String = ""


            ' Only the first selected row is read. It also supplies URTISHARUSTRECKOD, which the
            ' other print handlers do not use.
            For Each selectedRowHandle As Integer In UserIsEmriHarList1.GridViewIsEmirleri.GetSelectedRows()

                URTISHARSTKKOD = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARSTKKOD")
                URTISHARSTKCINS = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARSTKCINS")
                URTISHARSTKBRM = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARSTKBRM")
                URTISHAROPRTAKIPNO = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHAROPRTAKIPNO")
                URTISHARISEMRNO = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARISEMRNO")
                URTISHARUSTRECKOD = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARUSTRECKOD")
                URTISHAROPERASYON = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHAROPERASYON")
                URTISHARSONRAKIOPR = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARSONRAKIOPR")
                URTISHARDEPOKOD = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARDEPOKOD")
                URTISHARKALMIKTAR = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARKALMIKTAR")
                URTISHARMIKTAR = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARMIKTAR")
                URTISTAR = CDate(UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISTAR"))
                URTISHARFISID = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARFISID")
                URTISHARACIKLAMA = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARACIKLAMA")
                URTEMRID = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTEMRID")
                URTEMRNO = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTEMRNO")
                URTISHARRECKOD = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARRECKOD")

                Exit For
            Next

            If Baglan.State = 1 Then Baglan.Close()
            Baglan.Open()
            Dim komut As New SqlCommand
            komut.Connection = Baglan

            ' The same two route lookups: the codes become descriptions, and an empty row depot is
            ' filled from the next operation's route.
            komut.CommandText = "SELECT URTROTAACIKLAMA,URTROTADEPO FROM " & SirketName & "..TURTROTA WHERE URTROTAKOD=@URTROTAKOD"
            komut.Parameters.Clear()
            komut.Parameters.AddWithValue("@URTROTAKOD", If(URTISHAROPERASYON, ""))
            Dim sr1 As SqlDataReader
            sr1 = komut.ExecuteReader
            If sr1.Read Then
                URTISHAROPERASYON = sr1("URTROTAACIKLAMA")
                URTISHAROPERASYONACK = sr1("URTROTADEPO")
                sr1.Close()
            Else
                sr1.Close()
            End If


            komut.CommandText = "SELECT URTROTAACIKLAMA,URTROTADEPO FROM " & SirketName & "..TURTROTA WHERE URTROTAKOD=@URTROTAKOD"
            komut.Parameters.Clear()
            komut.Parameters.AddWithValue("@URTROTAKOD", If(URTISHARSONRAKIOPR, ""))
            sr1 = komut.ExecuteReader
            If sr1.Read Then
                URTISHARSONRAKIOPR = sr1("URTROTAACIKLAMA")
                If URTISHARDEPOKOD = "" Then
                    URTISHARDEPOKOD = sr1("URTROTADEPO")
                End If
                sr1.Close()
            Else
                sr1.Close()
            End If

            ' The connection is closed before the modal form opens, because this form needs no
            ' more queries.
            If Baglan.State = 1 Then Baglan.Close()

            Dim FrmOpratorFiltre As New FrmOperasyonYazdir(URTISHARSTKKOD, URTISHARSTKCINS, URTISHARSTKBRM, URTISHAROPERASYON, URTISHAROPERASYONACK, URTISHARSONRAKIOPR, URTISHARDEPOKOD, URTISHARMIKTAR, URTISTAR, URTISHARACIKLAMA, URTISHAROPRTAKIPNO, URTISHARISEMRNO, URTEMRNO, URTISHARRECKOD, URTISHARFISID, URTEMRID, URTISHARKALMIKTAR, URTISHARUSTRECKOD)
            FrmOpratorFiltre.ShowDialog()


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Undoes the closing records of the selected rows in one transaction. A failure on any row
    ''' rolls back every row, and the list is refreshed only after a commit.
    ''' </summary>
    Private Sub btnOperasyonuGeriAl_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOperasyonuGeriAl.ItemClick
        Try

            If Msg.Sor("Seçili Kapama Kayıtlarını Geri Almak İstediğinize Emin Misiniz ?") = Windows.Forms.DialogResult.OK Then
                If Baglan.State = 1 Then Baglan.Close()
                Baglan.Open()
                Dim komut As New SqlCommand
                komut.Connection = Baglan
                Dim trans As SqlTransaction = Baglan.BeginTransaction()
                komut.Transaction = trans

                Try
                    Dim Manage As New ManageUretim(komut, MasterName, KulKod, SirketName)
                    For Each selectedRowHandle As Integer In UserIsEmriHarList1.GridViewIsEmirleri.GetSelectedRows()
                        Dim UrtIsId As Integer = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARFISID")
                        Dim UrtIsOprId As Integer = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHAROPRID")
                        ' The start and end times are formatted with a fixed 24-hour pattern, so
                        ' the text passed on does not depend on the current culture.
                        Dim BasTar As String = CDate(UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARBASTAR")).ToString("yyyy-MM-dd HH:mm:ss")
                        Dim BitTar As String = CDate(UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARBITTAR")).ToString("yyyy-MM-dd HH:mm:ss")
                        ' Each row passes its fiş id, operation id and closing interval to
                        ' OperasyonGeriAl.
                        Manage.OperasyonGeriAl(UrtIsId, UrtIsOprId, BasTar, BitTar)
                    Next
                    trans.Commit()
                    Msg.Mesaj("Opesyonlar Başarıyla Geri Alındı.")
                    UserIsEmriHarList1.IsEmriListesi(AkFlag)

                Catch ex As Exception
                    Try
                        ' The rollback is wrapped in its own Try so a failing rollback cannot hide
                        ' the original error shown next.
                        trans.Rollback()
                    Catch
                    End Try
                    Msg.Hata(ex)
                End Try


            End If


        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the machine-activity intervals for one operation between basTar and bitTar,
    ''' inclusive. Each interval begins at a stop event and ends at the next event of the same
    ''' machine and operation. arizaKaydi picks the fault code table or the stop code table. It also
    ''' picks the start, end and duration column names, so the two result tables the caller merges
    ''' have different columns.
    ''' </summary>
    Private Function OperasyonKapamaAktiviteleriniGetir(komut As SqlCommand, oprId As Integer, basTar As DateTime, bitTar As DateTime, arizaKaydi As Boolean) As DataTable
        Dim tabloAdi As String
        Dim islemKoduKolonu As String
        Dim islemAciklamaKolonu As String
        Dim basKolonu As String
        Dim bitKolonu As String
        Dim suresiKolonu As String

        If arizaKaydi Then
            tabloAdi = SirketName & "..TARIZATAN"
            ' ARTANID is cast to NVARCHAR(50) before it is compared with MAKAKTISLKOD, in both the
            ' description lookup and the IN filter. The stop table's URTDURTANKOD is compared as
            ' it is.
            islemKoduKolonu = "CAST(ARTANID AS NVARCHAR(50))"
            islemAciklamaKolonu = "ARTANACIKLAMA"
            basKolonu = "MAKAKTARZBASTAR"
            bitKolonu = "MAKAKTARZBITTAR"
            suresiKolonu = "MAKAKTARZSURE"
        Else
            tabloAdi = SirketName & "..TURTDURTAN"
            islemKoduKolonu = "URTDURTANKOD"
            islemAciklamaKolonu = "URTDURTANADI"
            basKolonu = "MAKAKTDURBASTAR"
            bitKolonu = "MAKAKTDURBITTAR"
            suresiKolonu = "MAKAKTDURSURE"
        End If

        ' Clears the parameters left by the caller's last query on the shared command, then binds
        ' typed values so the dates are sent as DateTime rather than text.
        komut.Parameters.Clear()
        komut.Parameters.Add("@OprId", SqlDbType.Int).Value = oprId
        komut.Parameters.Add("@BasTar", SqlDbType.DateTime).Value = basTar
        komut.Parameters.Add("@BitTar", SqlDbType.DateTime).Value = bitTar

        ' LEAD gives each activity the time and stored description of the next activity for the
        ' same MAKAKTKOD and MAKAKTOPRID, in time order. The outer WHERE reads the inner
        ' MAKAKTISLACIK, the activity's own stored text, not the looked-up alias, and keeps a row
        ' only when it contains 'Durdu' and the next one contains 'Başladı'. The duration is shown
        ' as hours:minutes: for example, a stop at 10:05 followed by 11:47 is 102 minutes, which
        ' gives '01:42'.
        komut.CommandText = "SELECT
                MAKAKTKOD,
                MAKAKTOPRKOD,
                MAKAKTOPRID,
                MAKAKTDURUM,
                MAKAKTISLKOD,
                (SELECT TOP 1 " & islemAciklamaKolonu & "
                 FROM " & tabloAdi & " WITH(NOLOCK)
                 WHERE " & islemKoduKolonu & "=MAKAKTISLKOD) AS MAKAKTISLACIK,
                MAKAKTNEDEN,
                MAKAKTTAR AS " & basKolonu & ",
                SONRAKI_TAR AS " & bitKolonu & ",
                RIGHT('0' + CAST(DATEDIFF(MINUTE, MAKAKTTAR, SONRAKI_TAR) / 60 AS VARCHAR), 2) + ':' +
                RIGHT('0' + CAST(DATEDIFF(MINUTE, MAKAKTTAR, SONRAKI_TAR) % 60 AS VARCHAR), 2) AS " & suresiKolonu & "
            FROM (
                SELECT *,
                    LEAD(MAKAKTTAR) OVER (PARTITION BY MAKAKTKOD, MAKAKTOPRID ORDER BY MAKAKTTAR) AS SONRAKI_TAR,
                    LEAD(MAKAKTISLACIK) OVER (PARTITION BY MAKAKTKOD, MAKAKTOPRID ORDER BY MAKAKTTAR) AS SONRAKI_ISLEM
                FROM " & SirketName & "..TMAKINEAKT WITH(NOLOCK)
                WHERE MAKAKTOPRID=@OprId
                  AND MAKAKTTAR>=@BasTar
                  AND MAKAKTTAR<=@BitTar
                  AND MAKAKTISLKOD IN (SELECT " & islemKoduKolonu & " FROM " & tabloAdi & " WITH(NOLOCK))
            ) AS AltTablo
            WHERE MAKAKTISLACIK LIKE '%Durdu%'
              AND SONRAKI_ISLEM LIKE '%Başladı%'"

        Dim tablo As New DataTable
        ' The adapter runs the command as it stands and is disposed right after the fill.
        Using da As New SqlDataAdapter(komut)
            da.Fill(tablo)
        End Using
        Return tablo
    End Function


    ''' <summary>
    ''' Opens the closing form with the selected closing records loaded for editing, together with
    ''' their stop and fault activity intervals. All rows must belong to one production order. The
    ''' first row supplies the fiş id and the fiş type number the form is opened with.
    ''' </summary>
    Private Sub btnOprKapamaDuzenle_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOprKapamaDuzenle.ItemClick
        Try

            Dim selectedRowHandles() As Integer = UserIsEmriHarList1.GridViewIsEmirleri.GetSelectedRows()

            If selectedRowHandles.Length = 0 Then
                Msg.Mesaj("Düzenlemek İçin En Az 1 İş Emri Seçmeniz Gerekmektedir ...", True)
                Exit Sub
            End If

            Dim urtEmrRefNo As Decimal = 0
            Dim AlinanKayit As Boolean = False
            Dim UrtEmrNo As String = ""

            For Each selectedRowHandle As Integer In selectedRowHandles

                ' Negative handles are group rows in the selection and are ignored in both passes.
                If selectedRowHandle < 0 Then Continue For

                Dim URTEMRIDValue As Object = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTEMRID")

                ' A row without a production order reference stops the edit and is focused so the
                ' user can see it.
                If URTEMRIDValue Is Nothing OrElse IsDBNull(URTEMRIDValue) OrElse Convert.ToString(URTEMRIDValue).Trim() = "" Then
                    UserIsEmriHarList1.GridViewIsEmirleri.FocusedRowHandle = selectedRowHandle
                    Msg.Mesaj("Seçili Kaydın Üretim Emri Referansı Bulunamadı ...", True)
                    Exit Sub
                End If

                Dim URTEMRID As Decimal = CDec(URTEMRIDValue)

                ' The first valid row sets the reference order id and number. Example: rows with
                ' ids 7, 7 and 9 pass the first two and stop at the third, with the message and
                ' that row focused.
                If Not AlinanKayit Then
                    urtEmrRefNo = URTEMRID
                    AlinanKayit = True
                    UrtEmrNo = Convert.ToString(UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTEMRNO")).Trim()
                ElseIf URTEMRID <> urtEmrRefNo Then
                    UserIsEmriHarList1.GridViewIsEmirleri.FocusedRowHandle = selectedRowHandle
                    Msg.Mesaj("Farklı Üretim Emirlerine Ait Operasyon Kapama Kayıtları Birlikte Düzenlenemez ...", True)
                    Exit Sub
                End If
            Next

            ' Reached when the selection contained only group rows.
            If Not AlinanKayit Then
                Msg.Mesaj("Düzenlemek İçin En Az 1 İş Emri Seçmeniz Gerekmektedir ...", True)
                Exit Sub
            End If

            Dim tabloKapamalar As New DataTable
            Dim tabloOperasyonDurdurma As New DataTable
            Dim tabloArizaAktivite As New DataTable
            Dim ilkKayitId As Integer = 0
            Dim ilkIsId As Integer = 0

            If Baglan.State = 1 Then Baglan.Close()
            Baglan.Open()

            Try
                ' The connection is closed in Finally, so every query in this pass runs on one
                ' open connection and the connection is closed even when a row fails.
                Using komutDuzenle As New SqlCommand
                    komutDuzenle.Connection = Baglan

                    For Each selectedRowHandle As Integer In selectedRowHandles

                        If selectedRowHandle < 0 Then Continue For

                        Dim URTISHARID As Integer = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARID")
                        Dim URTISHARFISID As Integer = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARFISID")
                        Dim URTISHAROPRID As Integer = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHAROPRID")
                        Dim URTISHARBASTAR As DateTime = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARBASTAR")
                        Dim URTISHARBITTAR As DateTime = UserIsEmriHarList1.GridViewIsEmirleri.GetRowCellValue(selectedRowHandle, "URTISHARBITTAR")

                        komutDuzenle.Parameters.Clear()
                        komutDuzenle.Parameters.Add("@UrtIsHarId", SqlDbType.Int).Value = URTISHARID

                        ' Each closing row is reloaded from the database. URTISHARKALMIKTAR is set
                        ' to the row's URTISHARMIKTAR and URTISHARKAPMIKTAR to 0, both as
                        ' NUMERIC(28,9), placed before all of T1's columns.
                        komutDuzenle.CommandText = "SELECT
                                CAST(URTISHARMIKTAR AS NUMERIC(28,9)) AS URTISHARKALMIKTAR,
                                CAST(0 AS NUMERIC(28,9)) AS URTISHARKAPMIKTAR,
                                T1.*
                            FROM " & SirketName & "..TURTISHAR T1 WITH(NOLOCK)
                            WHERE T1.URTISHARID=@UrtIsHarId"

                        Dim tabloKapamaTek As New DataTable
                        Using da As New SqlDataAdapter(komutDuzenle)
                            da.Fill(tabloKapamaTek)
                        End Using

                        ' A deleted or missing record aborts the whole edit. The exception reaches
                        ' the outer Catch after Finally has closed the connection.
                        If tabloKapamaTek.Rows.Count = 0 Then
                            UserIsEmriHarList1.GridViewIsEmirleri.FocusedRowHandle = selectedRowHandle
                            Throw New InvalidOperationException("Seçili operasyon kapama kaydı bulunamadı.")
                        End If

                        ' MissingSchemaAction.Add lets the first merge copy the columns into the
                        ' empty table, and later rows are added to it.
                        tabloKapamalar.Merge(tabloKapamaTek, False, MissingSchemaAction.Add)

                        ' Only the first row sets the fiş id and reads its fiş type number, which
                        ' is what the closing form is opened with. A fiş id of 0 would leave
                        ' ilkKayitId at 0, and the lookup would run again on the next row.
                        If ilkKayitId = 0 Then
                            ilkKayitId = URTISHARFISID

                            komutDuzenle.Parameters.Clear()
                            komutDuzenle.Parameters.Add("@UrtIsId", SqlDbType.Int).Value = URTISHARFISID
                            komutDuzenle.CommandText = "SELECT TOP 1 URTISTIPNO FROM " & SirketName & "..TURTISFIS WITH(NOLOCK) WHERE URTISID=@UrtIsId"

                            Dim URTISTIPNOValue As Object = komutDuzenle.ExecuteScalar()
                            If URTISTIPNOValue Is Nothing OrElse IsDBNull(URTISTIPNOValue) Then
                                Throw New InvalidOperationException("Seçili iş emrinin fiş tipi bulunamadı.")
                            End If

                            ilkIsId = CType(URTISTIPNOValue, Integer)
                        End If

                        ' Both activity sets are read for the same operation and the same closing
                        ' interval: the stop intervals first, then the fault intervals.
                        Dim operasyonDurdurmaTek As DataTable =
                            OperasyonKapamaAktiviteleriniGetir(komutDuzenle, URTISHAROPRID, URTISHARBASTAR, URTISHARBITTAR, False)

                        Dim arizaAktviteTek As DataTable =
                            OperasyonKapamaAktiviteleriniGetir(komutDuzenle, URTISHAROPRID, URTISHARBASTAR, URTISHARBITTAR, True)

                        ' The merges add rows from each selected record. The first non-empty
                        ' result also brings its columns.
                        tabloOperasyonDurdurma.Merge(operasyonDurdurmaTek, False, MissingSchemaAction.Add)
                        tabloArizaAktivite.Merge(arizaAktviteTek, False, MissingSchemaAction.Add)

                    Next
                End Using
            Finally
                If Baglan.State = 1 Then Baglan.Close()
            End Try

            ' The form is initialised with the fiş type number before the edit data is loaded.
            Dim frm As New FrmIsEmriKapama(True)
            frm.Yeni(ilkIsId)
            frm.txtFisTipNo.Text = ilkIsId.ToString

            ' yanbekle stays True during the load, and Finally resets it even if the load throws.
            frm.yanbekle = True
            Try
                frm.DuzenlemeVerileriniYukle(tabloKapamalar, tabloOperasyonDurdurma, tabloArizaAktivite)
            Finally
                frm.yanbekle = False
            End Try

            ' The header fields are set after the load: the order reference, the order number and
            ' the first row's fiş id in txtId.
            frm.txtUrtEmrRefNo.Text = urtEmrRefNo.ToString
            frm.txtEvrakNo2.Text = UrtEmrNo
            frm.txtId.Text = ilkKayitId.ToString
            frm.Show()

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Exports the consumables grid, titled with the stock code of the list's focused row.
    ''' </summary>
    Private Sub btnTuketilecekDisaVer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTuketilecekDisaVer.ItemClick
        Try
            Dim urtislharstkkod As String = UserIsEmriHarList1.GridViewIsEmirleri.GetFocusedRowCellValue("URTISHARSTKKOD")
            Dim frmDisaVer As New ObredexForms.FrmExport(GridViewTuketilecekler, urtislharstkkod & " İçin Tüketilecek Stoklar")
            frmDisaVer.Show()

        Catch ex As Exception
        End Try
    End Sub
End Class
