' Loads and displays a production order on the form. The Load handler sets up layout saving, grid
' settings, decimal places and the route lists, and Doldur fills the remaining lookup sources.
' Eski reads one order by its ID into the header controls, the component tree and the related
' grids. Eski and the loaders it calls share the form's Baglan connection and one SqlCommand, each
' replacing its CommandText, so a data reader left open would block the next query on that
' connection. btnYeni starts a new order through Yeni and asks first when Bekle is set; Eski
' clears Bekle and YanBekle once a record has loaded.
Imports System.Data.SqlClient
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGantt
Imports ObredexCommon
Imports ObredexCommon.Obredex
Imports ObredexCommon.Obredex.Data
Imports ObredexCommon.Obredex.Data.Eta.Repository
Imports ObredexCommon.Obredex.Data.Eta.Manage
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Enums
Imports ObredexCommon.Obredex.Views
Imports System.Math
Imports System.Data
Imports System.IO

Partial Public Class FrmUretimEmri
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub FrmUretimEmri_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' Each grid view and the tree list is handed to one SaveRestore built from the layout
            ' path and user code, with the form's name as the key.
            Dim SavRst As New SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            SavRst.EventObject(TreeListUretimEmri, MyBase.Name)
            SavRst.EventObject(GridViewDepodanTuketilecekler, MyBase.Name)
            SavRst.EventObject(UserTopluTalep1.GridViewSatTalepTop, MyBase.Name)
            SavRst.EventObject(GridViewIsemri, MyBase.Name)
            SavRst.EventObject(GridViewMRP, MyBase.Name)
            SavRst.EventObject(GridViewLog, MyBase.Name)

            Dim frm As Form = Me
            ' The form itself is passed to UserTopluTalep1 as the owner for its notifications.
            UserTopluTalep1.BildirimOwnerAyarla(frm)

            Dim GridLog As New Grid(GridViewLog, BarManager4)
            GridLog.ListeAyar(50, True)


            TreeListUretimEmri.OptionsBehavior.Editable = True

            Dim Tree As New Grid(TreeListUretimEmri)
            Tree.ListeAyar(100, True)

            ' Editable is set again after ListeAyar, so the tree list ends up editable whatever
            ' ListeAyar changes.
            TreeListUretimEmri.OptionsBehavior.Editable = True


            Dim Gridt As New Grid(GridViewDepodanTuketilecekler)
            Gridt.ListeAyar(60, True)
            Dim GridI As New Grid(GridViewIsemri)
            ' The work order grid uses VeriListeAyar instead of ListeAyar, and filtering is
            ' switched on explicitly after it.
            GridI.VeriListeAyar(60)
            GridViewIsemri.OptionsCustomization.AllowFilter = True
            Dim GridM As New Grid(GridViewMRP)
            GridM.ListeAyar(60, True)


            ' OperasyonList opens its own connection, so this step does not depend on the state of
            ' Baglan.
            OperasyonList()

            Dim CmbStokBirimi As New StkBirimCombo(New SqlCommand With {.Connection = Baglan}, txtBirim)
            UserTopluTalep1.VeriGiris = False

            UserTopluTalep1.Ozellikler()

            ' Each quantity column gets its decimal places from the Miktar setting; the last two
            ' MRP columns take the Fiyat setting instead.
            HaneBoy.Column(colURTRECMIKTAR, Islemler.HaneBoy.Miktar)
            HaneBoy.Column(colURTRECDEPMIKTAR, Islemler.HaneBoy.Miktar)
            HaneBoy.Column(colURTRECRECMIKTAR, Islemler.HaneBoy.Miktar)
            HaneBoy.Column(colURTRECHESMIKTAR, Islemler.HaneBoy.Miktar)
            HaneBoy.Column(colURTRECMIKTAR2, Islemler.HaneBoy.Miktar)
            HaneBoy.Column(colURTRECMIKTAR3, Islemler.HaneBoy.Miktar)

            HaneBoy.Column(colSTKHARMIKTAR2, Islemler.HaneBoy.Miktar)
            HaneBoy.Column(colURTISHARMIKTAR, Islemler.HaneBoy.Miktar)

            HaneBoy.Column(colURTRECEN, Islemler.HaneBoy.Miktar)
            HaneBoy.Column(colURTRECBOY, Islemler.HaneBoy.Miktar)
            HaneBoy.Column(colURTRECKALINLIK, Islemler.HaneBoy.Miktar)

            HaneBoy.Column(colURTEMRMRPRECMIKTAR, Islemler.HaneBoy.Miktar)
            HaneBoy.Column(colURTEMRMRPDEPBAKIYE, Islemler.HaneBoy.Miktar)
            HaneBoy.Column(colURTEMRMRPSTKSINYAL, Islemler.HaneBoy.Miktar)
            HaneBoy.Column(colURTEMRMRPDEPOTALEPMIKTAR, Islemler.HaneBoy.Miktar)
            HaneBoy.Column(colURTEMRMRPISEMRIMIKTAR, Islemler.HaneBoy.Miktar)
            HaneBoy.Column(coURTEMRMRPSATINALMASIPMIKTAR, Islemler.HaneBoy.Miktar)
            HaneBoy.Column(colURTEMRMRPSANALBAKIYE, Islemler.HaneBoy.Miktar)
            HaneBoy.Column(colURTEMRMRPONAYLITALMIKTAR, Islemler.HaneBoy.Fiyat)
            HaneBoy.Column(colURTEMRMRPSATISSIPMIKTAR, Islemler.HaneBoy.Fiyat)
        Catch ex As Exception
            ' A failure is reported through Msg.Hata, and the setup steps after the failing one
            ' are skipped.
            Msg.Hata(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Binds the lookup editors to their data. Columns are added to dtDepoList here, so a second
    ''' call would throw DuplicateNameException; Eski later fills that table by the DEPKOD and
    ''' DEPADI names.
    ''' </summary>
    Sub Doldur()
        Try
            Islemler.Command.CommandText = "select * from " & Islemler.SirketName & "..TURTEMRTIP WITH(NOLOCK)"
            Dim tblEmirTip As DataTable = DataFill.Datatable(Islemler.Command)
            txtEmirTipi.Properties.DataSource = tblEmirTip
            txtEmirTipi.Properties.ValueMember = "ID"
            txtEmirTipi.Properties.DisplayMember = "ACIKLAMA"

            ' The component type list is built in memory, so a row whose value is 1 shows Malzeme
            ' and 2 shows Reçete.
            Dim dtBilesenTipi As New DataTable
            dtBilesenTipi.Columns.Add("ID", GetType(Integer))
            dtBilesenTipi.Columns.Add("NAME", GetType(String))
            dtBilesenTipi.Rows.Add(1, "Malzeme")
            dtBilesenTipi.Rows.Add(2, "Reçete")

            secBilesenTipi.DataSource = dtBilesenTipi
            secBilesenTipi.ValueMember = "ID"
            secBilesenTipi.DisplayMember = "NAME"

            ' One Depo instance feeds both the header warehouse lookup and the grid's repository
            ' lookup; it is cast to DataTable below, so it must be one.
            Dim Depo As New Depo(Islemler.Command)
            txtDepoSecim.Properties.DataSource = Depo
            txtDepoSecim.Properties.ValueMember = "DEPKOD"
            txtDepoSecim.Properties.DisplayMember = "DEPADI"

            RepositoryItemLookUpEdit1.DataSource = Depo
            RepositoryItemLookUpEdit1.ValueMember = "DEPKOD"
            RepositoryItemLookUpEdit1.DisplayMember = "DEPADI"

            secKullanici.DataSource = Islemler.DtKullanicilar
            secKullanici.ValueMember = "KULKOD"
            secKullanici.DisplayMember = "KULADI"

            secLogKonu.DataSource = con.EnumToDatatable(GetType(UrtLogKonu))
            secLogKonu.ValueMember = "ID"
            secLogKonu.DisplayMember = "NAME"

            ' Closing before opening gives an open connection whether or not an earlier step left
            ' it open.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Komut As SqlCommand
            Komut = New SqlCommand
            Komut.Connection = Baglan

            ' Only slip types whose general record has type 1 are listed. The display joins number
            ' and code: number 5 with code ABC shows "5 - ABC", while the value stays 5.
            Komut.CommandText = "select  URTFTNO,CAST(URTFTNO AS varchar) + ' - ' + URTFTKOD as URTFTKOD from " & Islemler.SirketName & "..TURTFISTIP," & Islemler.MasterName & "..TURTGENFISTIP 
WHERE TURTFISTIP.URTFTNO=TURTGENFISTIP.URTGENFTNO AND TURTGENFISTIP.URTGENFTTIP='" & 1 & "'
ORDER BY URTFTNO"
            Dim da As New SqlDataAdapter(Komut)
            Dim tblIsEmriFisTip As New DataTable
            da.Fill(tblIsEmriFisTip)
            txtIsEmriFisTipi.Properties.DataSource = tblIsEmriFisTip
            txtIsEmriFisTipi.Properties.ValueMember = "URTFTNO"
            txtIsEmriFisTipi.Properties.DisplayMember = "URTFTKOD"

            RepositoryItemCheckedComboBoxEdit2.Items.Clear()
            ' Each warehouse's first column becomes one item of the checked combo; an empty Depo
            ' leaves the list empty.
            For sr = 0 To CType(Depo, DataTable).Rows.Count - 1

                RepositoryItemCheckedComboBoxEdit2.Items.Add(CType(Depo, DataTable).Rows(sr).Item(0).ToString())

            Next
            dtDepoList.Columns.Add("DEPKOD", GetType(String))
            dtDepoList.Columns.Add("DEPADI", GetType(String))

            ' GridControl2 shows dtDepoList, which starts with no rows and gets its rows for each
            ' order in Eski.
            GridControl2.DataSource = dtDepoList

        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Loads routes from TURTROTA twice: once into the checked combo, with the code as value and
    ''' the description as text, and once into the secOperasyon lookup. It works on a private
    ''' connection built from Baglan's connection string and disposed by Using, so Baglan's state is
    ''' untouched.
    ''' </summary>
    Sub OperasyonList()
        Try
            Using Baglan1 As New SqlConnection(Baglan.ConnectionString)
            If Baglan1.State = ConnectionState.Open Then Baglan1.Close()
            Baglan1.Open()

            Dim Komut As New SqlCommand
            Komut.Connection = Baglan1

            RepositoryItemCheckedComboBoxEdit1.Items.Clear()
            Komut.CommandText = "select *,URTROTAACIKLAMA as name,URTROTAKOD as id,
URTROTAKISAKOD FROM " & Islemler.SirketName & "..TURTROTA WITH(NOLOCK) ORDER BY URTROTAKOD"
            Dim da As New SqlDataAdapter(Komut)
            Dim tblOperasyon As New DataTable
            da.Fill(tblOperasyon)
            For Each row As DataRow In tblOperasyon.Rows
                ' Code and description are trimmed, so padding in the stored values does not reach
                ' the items.
                RepositoryItemCheckedComboBoxEdit1.Items.Add(row.Item("URTROTAKOD").ToString().Trim, row.Item("URTROTAACIKLAMA").ToString().Trim)

            Next
            ' The lookup needs only the two columns, ordered by code like the combo items.
            Komut.CommandText = "select URTROTAACIKLAMA,URTROTAKOD FROM " & Islemler.SirketName & "..TURTROTA WITH(NOLOCK) ORDER BY URTROTAKOD"
            da = New SqlDataAdapter(Komut)
            Dim tblOperasyon1 As New DataTable
            da.Fill(tblOperasyon1)

            secOperasyon.DataSource = tblOperasyon1
            secOperasyon.ValueMember = "URTROTAKOD"
            secOperasyon.DisplayMember = "URTROTAACIKLAMA"

            If Baglan1.State = ConnectionState.Open Then Baglan1.Close()
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnYeni_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeni.ItemClick
        Try
            ' When Bekle is set, the current order is replaced only after the user answers OK; any
            ' other answer leaves the form as it is.
            If Bekle = True Then
                If Msg.Sor(Msg.AskNew, False) = DialogResult.OK Then

                Else
                    Exit Sub
                End If
            End If
            ' Yeni receives the current UretimEmriFisTipNo, which Eski sets from the loaded
            ' order's URTFISTIPI.
            Yeni(UretimEmriFisTipNo)

        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub
    Public Sub Eski(RefNo As Integer)
        Try

            ' Serial lists are emptied before the query, so a missing order or a failure does not
            ' leave the previous order's serials on screen.
            _seriNolari.Clear()
            _kayitliSeriNolari.Clear()
            _seriDetaylari.Clear()
            SeriNoGridiniGuncelle()

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim Komut As New SqlCommand
            Komut.Connection = Baglan

            ' URTISTIPNO returns the linked slip's type number only when that number also exists
            ' in the master TURTGENFISTIP; otherwise it is NULL. RefNo is an Integer, so the
            ' concatenated text holds only digits and an optional sign.
            Komut.CommandText = "SELECT T1.*,
            CASE WHEN COL_LENGTH('" & Islemler.SirketName & "..TURTEMRFIS','URTEMRSERINO') IS NOT NULL THEN ISNULL(T1.URTEMRSERINO,'') ELSE '' END AS URTEMRSERINO,
            (SELECT TX.URTGENFTNO FROM " & Islemler.MasterName & "..TURTGENFISTIP TX WHERE TX.URTGENFTNO=T2.URTISTIPNO) AS URTISTIPNO 
            FROM " & Islemler.SirketName & "..TURTEMRFIS T1 WITH(NOLOCK) 
            LEFT JOIN " & Islemler.SirketName & "..TURTISFIS T2 WITH(NOLOCK) ON(T1.URTEMRISEMRIREFNO=T2.URTISID)
            WHERE T1.URTEMRID='" & RefNo & "'"
            Dim DR As SqlDataReader

            DR = Komut.ExecuteReader
            If DR.Read Then

                txtRefNo.Text = RefNo.ToString
                ' CInt and CDate throw on empty or non-numeric text; control then goes to the
                ' Catch, and the controls filled before that point keep their new values.
                txtBagUrtEmrNo.Text = CInt(DR("URTEMRBAGEMRID").ToString.Trim)
                ' The serial text is taken now because the reader is closed before the serials are
                ' loaded.
                Dim serialNo As String = DR("URTEMRSERINO").ToString.Trim
                UretimEmriFisTipNo = DR("URTFISTIPI").ToString.Trim
                txtTarih.EditValue = CDate(DR("URTEMRTAR").ToString.Trim)
                txtTerminTarihi.EditValue = CDate(DR("URTEMRTERMINTAR").ToString.Trim)
                txtEvrakNo1.Text = DR("URTEMRNO").ToString.Trim
                txtEvrakNo2.Text = DR("URTEMRSIPTAKIPNO").ToString.Trim
                txtMamDepo.Text = DR("URTEMRMAMDEPO").ToString

                txtMiktar.EditValue = CDec(DR("URTEMRMIKTAR").ToString)

                txtOzKod1.Text = DR("URTEMROZKOD1").ToString
                txtOzKod2.Text = DR("URTEMROZKOD2").ToString
                txtOzKod3.Text = DR("URTEMROZKOD3").ToString
                txtRecKod.Text = DR("URTEMRRECKOD").ToString
                txtRecAciklama.Text = DR("URTEMRRECCINS").ToString
                txtStkKod.Text = DR("URTEMRMAMKOD").ToString
                txtStkCinsi.Text = DR("URTEMRMAMCINS").ToString
                txtBirim.Text = DR("URTEMRMAMBRM").ToString.Trim
                txtAciklama.Text = DR("URTEMRACIKLAMA").ToString
                txtEmirTipi.EditValue = CInt(DR("URTEMRTIP").ToString)
                ' URTISTIPNO comes through a LEFT JOIN and is empty when the order has no linked
                ' work order slip. That case takes the production parameters' default, as Yeni does.
                txtIsEmriFisTipi.EditValue = If(DR("URTISTIPNO").ToString = "", Params.ParamList.Uretim.KIsEmriAcmaFisTipi, CInt(DR("URTISTIPNO").ToString))
                ' The integer flag converts to Boolean: any nonzero value checks the box and 0
                ' clears it.
                chkKarsila.Checked = CInt(DR("URTEMRKARSILA"))
                txtDepTalFisRefNo.Text = CInt(DR("URTEMRDEPTALREFNO"))
                txtIsEmriRefNo.Text = CInt(DR("URTEMRISEMRIREFNO"))
                txtAnaUretimTarihi.EditValue = CDate(DR("URTEMRANAURTTAR").ToString.Trim)

                ' The reader must be closed before Komut runs again on the same connection.
                DR.Close()

                UretimEmriSeriNolariniYukle(Komut, RefNo, serialNo)

                ' The slip type settings for this order's slip type are kept in UrtFisTipGenel and
                ' UrtFisTip for the rest of the form.
                Dim FisTipManage As New ManageFisTip(Komut, UretimEmriFisTipNo, Moduller.Uretim, Islemler.MasterName, Islemler.SirketName)
                UrtFisTipGenel = FisTipManage.ParamFisTip.UretimGenel
                UrtFisTip = FisTipManage.ParamFisTip.Uretim

                ' The aliases give the tree its ID and PARENTID columns, taken from
                ' URTEMRHARRECPARENT and URTEMRHARRECKEY. URTRECHESMIKTAR adds the met and line
                ' quantities, so 3 and 7 show 10; URTRECDEPMIKTAR repeats the met quantity alone.
                Komut.CommandText = "SELECT 
                T1.URTEMRHAROGENO,
                T1.URTEMRHARRECKEY AS PARENTID,
                T1.URTEMRHARRECPARENT  AS ID,
                T1.URTEMRHARSTKKOD URTRECSTKKOD,
                T1.URTEMRHARSTKCINS URTRECSTKCINS,
                T1.URTEMRHARSTKBRM URTRECSTKBRM,
                T1.URTEMRHARRECMIKTAR AS URTRECRECMIKTAR,
                T1.URTEMRHARKARSILA + T1.URTEMRHARMIKTAR AS URTRECHESMIKTAR,
                T1.URTEMRHARMIKTAR URTRECMIKTAR,
                T1.URTEMRHARMIKTAR2 URTRECMIKTAR2,
                T1.URTEMRHARMIKTAR3 URTRECMIKTAR3,
                T1.URTEMRHAREN	URTRECEN,URTEMRHARBOY URTRECBOY,
                T1.URTEMRHARKALINLIK URTRECKALINLIK,
                T1.URTEMRHAROPERASYON URTRECOPR,
                T1.URTEMRHARACIKLAMA AS URTRECACIKLAMA,
                T1.URTEMRHARKALITE AS URTRECKALITE,
                T1.URTEMRHARURUNGRUP AS URTRECSTKGRUP,
                T1.URTEMRHARSATIRTIP URTRECSATIRTIP,
                T1.URTEMRHARUSTKOD,
                T1.URTEMRHARKARSILA URTRECDEPMIKTAR
                FROM " & Islemler.SirketName & "..TURTEMRHAR T1 WITH(NOLOCK) 
                WHERE T1.URTEMRHARFISID='" & RefNo & "' ORDER BY ID"
                Dim da As New SqlDataAdapter(Komut)
                Dim dtUretimHarList As New DataTable
                da.Fill(dtUretimHarList)
                TreeListUretimEmri.DataSource = dtUretimHarList
                ' These loaders run on the same command and open connection, each replacing the
                ' CommandText.
                LogGetir(RefNo, Komut)

                MrpGetir(RefNo, Komut)
                DepoTalepleriniGetir(RefNo, Komut)
                SatinalmaTalepleriniGetir(RefNo, Komut)
                IsEmirleriniGetir(RefNo, Komut)
                GanttGetir(RefNo, Komut)

                ' The realized Gantt is cleared rather than loaded when an order is opened.
                GerceklesenGanttTemizle()

                Komut.CommandText = "SELECT 
                URTEMRDEPDEPADI AS DEPADI,
                URTEMRDEPDEPKOD AS DEPKOD
                FROM " & Islemler.SirketName & "..TURTEMRDEP WHERE URTEMRDEPEMRID=" & RefNo & " ORDER BY URTEMRDEPID"

                da = New SqlDataAdapter(Komut)
                ' Clear removes the previous order's rows but keeps the columns added in Doldur,
                ' and Fill matches DEPADI and DEPKOD to them by name.
                dtDepoList.Clear()
                da.Fill(dtDepoList)


                ' The document folder is the configured path joined directly to the trimmed
                ' document number, with no separator added.
                UserDocument1.Getir(Islemler.Path.UretimEmriDocumentPath & txtEvrakNo1.Text.Trim)

                ' Both flags are cleared only after every step above succeeds; an exception leaves
                ' them unchanged.
                Bekle = False
                YanBekle = False
            Else
                DR.Close()
                ' The header controls keep their previous values when no row matches RefNo.
                Msg.Mesaj("Üretim Emir Fişi Bulunamadı ...", True)
            End If

            ' This check runs for both branches above and is skipped when the text box is empty or
            ' holds "0".
            If txtDepTalFisRefNo.Text.Trim <> "" And txtDepTalFisRefNo.Text.Trim <> "0" Then
                Komut.CommandText = "SELECT * FROM " & Islemler.SirketName & "..TDEPTALFIS WHERE TALFISID=@DepTalFisId"
                ' The reference is sent as a string parameter, not joined into the SQL text.
                Komut.Parameters.AddWithValue("@DepTalFisId", txtDepTalFisRefNo.Text.Trim)
                DR = Komut.ExecuteReader
                If DR.Read Then
                    txtDepTalOzkod1.Text = DR("TALFISOZKOD1")
                    txtDepTalOzkod2.Text = DR("TALFISOZKOD2")
                    txtDepTalOzkod3.Text = DR("TALFISOZKOD3")
                    DR.Close()
                Else
                    DR.Close()
                End If

            End If
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)
            ' Closing here as well keeps a failed load from leaving Baglan open.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Sub
    ''' <summary>
    ''' TURTLOG has no database prefix, so it resolves in the current database of komut's
    ''' connection. Rows come newest first by LOGID, and on failure the grid is emptied before the
    ''' error is shown.
    ''' </summary>
    Sub LogGetir(refno As Integer, komut As SqlCommand)
        Try

            komut.CommandText = "SELECT * FROM TURTLOG WITH(NOLOCK) where LOGREFNO='" & refno & "' ORDER BY LOGID DESC"
            Dim da As SqlDataAdapter
            Dim dt As New DataTable
            da = New SqlDataAdapter(komut)
            da.Fill(dt)
            GridControl5.DataSource = dt
        Catch ex As Exception
            GridControl5.DataSource = Nothing
            Msg.Hata(ex)
        End Try
    End Sub

End Class
