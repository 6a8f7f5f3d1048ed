' Shows rows from TURTEMRFIS, lets the user select some of them, and loads their TURTEMROPR rows
' with quantities still open into GridView1. The selection flows from GridView3 through Detay,
' which stores the selected IDs as SQL list text in ListIn. SimpleButton1_Click then reuses ListIn
' to fetch depot balances into BakiyeList and subtract them row by row from ISKALMIKTAR. btnIsEmri
' turns the selected GridView1 rows that still have an open quantity into TURTISHAR models for a
' new FrmIsEmri. Most queries share the Baglan connection, opening it just before use and closing
' it afterwards, so Detay must run before anything that reads ListIn.
Imports ObredexCommon
Public Class FrmOnIsEmri
    ''' <summary>
    ''' Shared connection used by most methods here; each one closes it first if it is still open,
    ''' so a call left open by an earlier failure does not make Open throw.
    ''' </summary>
    Dim Baglan As New SqlClient.SqlConnection(Islemler.Command.Connection.ConnectionString)
    Dim Msg As New Obredex.Editors.Messages
    Sub OperasyonList()
        ' Uses its own local connection instead of Baglan, so it cannot collide with a query that
        ' is still using the shared one.
        Dim Baglantim As New SqlClient.SqlConnection(Islemler.Command.Connection.ConnectionString)
        Try
            If Baglantim.State = ConnectionState.Open Then Baglantim.Close()
            Baglantim.Open()
            Dim cmdList As New SqlClient.SqlCommand
            cmdList.Connection = Baglantim
            cmdList.CommandText = "select URTROTAKOD,URTROTAACIKLAMA from " & Islemler.SirketName & "..TURTROTA WITH(NOLOCK)"
            Dim daList As New SqlClient.SqlDataAdapter(cmdList)
            Dim dtList As New DataTable
            daList.Fill(dtList)
            ' The same lookup editor serves both columns, storing URTROTAKOD in the cell and
            ' showing URTROTAACIKLAMA as its text.
            secOperasyon.DataSource = dtList
            secOperasyon.ValueMember = "URTROTAKOD"
            secOperasyon.DisplayMember = "URTROTAACIKLAMA"
            GridColumn28.ColumnEdit = secOperasyon
            GridColumn29.ColumnEdit = secOperasyon
            If Baglantim.State = ConnectionState.Open Then Baglantim.Close()
        Catch ex As Exception
            If Baglantim.State = ConnectionState.Open Then Baglantim.Close()
            Msg.Hata(ex)
        End Try
    End Sub
    Sub Liste()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim cmdList As New SqlClient.SqlCommand
            cmdList.Connection = Baglan
            ' The line starting with -- is inside the SQL text, so SQL Server treats it as a
            ' comment up to the newline. The query therefore returns every TURTEMRFIS row, ordered
            ' by URTEMRTERMINTAR, with that value repeated as the datetime column
            ' URTEMRPLNTERMINTAR.
            cmdList.CommandText = "select CAST(URTEMRTERMINTAR AS datetime) AS URTEMRPLNTERMINTAR,* from " & Islemler.SirketName & "..TURTEMRFIS WITH(NOLOCK)
--WHERE URTEMRID IN (SELECT URTOPREMRID FROM " & Islemler.SirketName & "..TURTEMROPR WITH(NOLOCK) WHERE URTMRPTIPI='2' GROUP BY URTOPREMRID)
ORDER BY URTEMRTERMINTAR"
            Dim daList As New SqlClient.SqlDataAdapter(cmdList)
            Dim dtList As New DataTable
            daList.Fill(dtList)
            GridControl3.DataSource = dtList

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' SQL list text such as "(12,15)", rebuilt by Detay and later read by the depot balance query
    ''' in SimpleButton1_Click.
    ''' </summary>
    Dim ListIn As String = "("
    ''' <summary>
    ''' Depot balances for the current selection; its DEPSTKBAKIYE values are reduced in place while
    ''' they are spread over the rows.
    ''' </summary>
    Dim BakiyeList As New DataTable
    Sub Detay()
            Try
                ' Reset so that repeated calls do not keep appending to the previous list.
                ListIn = "("
            For i As Integer = 0 To GridView3.DataRowCount - 1
                If GridView3.IsRowSelected(i) = True Then
                    ' The ID goes through Integer, so a non-numeric value throws and ends up in
                    ' Msg.Hata; only digits reach the SQL text.
                    Dim S As Integer = GridView3.GetRowCellValue(i, "URTEMRID").ToString
                    ListIn &= S.ToString & ","
                End If
            Next
            ' Example: selected IDs 12 and 15 give "(12,15," at this point, then "(12,15)" after
            ' the closing parenthesis is added.
            If ListIn.EndsWith(",") = True Then ListIn = ListIn.Substring(0, ListIn.Length - 1)
            ListIn &= ")"
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim cmdList As New SqlClient.SqlCommand
            cmdList.Connection = Baglan
            ' The innermost level joins TURTEMROPR to TURTEMRFIS where URTMRPTIPI=2. It adds
            ' ISMIKTAR (the sum of URTISHARMIKTAR for the same order and operation ID), STKOZKOD1
            ' to STKOZKOD5 from STKKART, and a zero STKBAKIYE that SimpleButton1 fills later. The
            ' middle level computes ISKALMIKTAR = URTOPRMIKTAR - ISMIKTAR for the listed IDs; 100
            ' ordered and 30 recorded gives 70. The outer level keeps a row only if BAGSAY (rows
            ' whose RECKEY equals this row's PARENT) is non-zero or URTOPRSONRAKIKOD is non-blank.
            cmdList.CommandText = "Select * from (
SELECT  ISNULL((select count(*) FROM " & Islemler.SirketName & "..TURTEMROPR OPR WHERE OPR.URTOPRRECKOD=SS.URTOPRRECKOD 
AND OPR.URTOPRRECKEY=SS.URTOPRPARENT AND OPR.URTOPRKOD=SS.URTOPRKOD
and OPR.URTOPREMRID=SS.URTOPREMRID),0) BAGSAY, * FROM (
SELECT 
SS.URTOPRMIKTAR-ISMIKTAR ISKALMIKTAR,* FROM (select *,
ISNULL((select SUM(URTISHARMIKTAR) from " & Islemler.SirketName & "..TURTISHAR WHERE URTISHARURTEMRID=URTOPREMRID
AND URTOPRID=URTISHAROPRID),0) as ISMIKTAR,
ISNULL((select top 1 STKOZKOD1 FROM " & Islemler.SirketName & "..STKKART WHERE STKKOD=URTOPRSTKKOD),'') AS STKOZKOD1,
ISNULL((select top 1 STKOZKOD2 FROM " & Islemler.SirketName & "..STKKART WHERE STKKOD=URTOPRSTKKOD),'') AS STKOZKOD2,
ISNULL((select top 1 STKOZKOD3 FROM " & Islemler.SirketName & "..STKKART WHERE STKKOD=URTOPRSTKKOD),'') AS STKOZKOD3,
ISNULL((select top 1 STKOZKOD4 FROM " & Islemler.SirketName & "..STKKART WHERE STKKOD=URTOPRSTKKOD),'') AS STKOZKOD4,
ISNULL((select top 1 STKOZKOD5 FROM " & Islemler.SirketName & "..STKKART WHERE STKKOD=URTOPRSTKKOD),'') AS STKOZKOD5,
CAST(0 AS NUMERIC (28,9)) AS STKBAKIYE
from " & Islemler.SirketName & "..TURTEMROPR URTOPR WITH(NOLOCK) ,
TURTEMRFIS WITH(NOLOCK) WHERE TURTEMRFIS.URTEMRID=URTOPR.URTOPREMRID AND URTMRPTIPI=2)SS
WHERE /*URTOPRSONRAKIKOD<>'' and*/ URTEMRID IN " & ListIn & ")SS)MM
WHERE MM.BAGSAY<>0 OR MM.URTOPRSONRAKIKOD<>''
ORDER BY MM.URTEMRTERMINTAR ASC"
            Dim daList As New SqlClient.SqlDataAdapter(cmdList)
            Dim DataList As New DataSet
            daList.Fill(DataList, "LIST")
            GridControl1.DataSource = DataList.Tables(0)
            ' The adapter's SelectCommand is this same command object, so changing CommandText
            ' makes the next Fill run the TURTEMRHAR query for the same IDs.
            cmdList.CommandText = "select * from " & Islemler.SirketName & "..TURTEMRHAR WHERE URTEMRHARFISID IN " & ListIn & ""
            Dim dtTrmList As New DataTable
            daList.Fill(dtTrmList)
            TreeList1.DataSource = dtTrmList
            If Baglan.State = ConnectionState.Open Then Baglan.Close()

            ' Switches to the page that holds the freshly loaded grids.
            XtraTabControl1.SelectedTabPage = XtraTabPage2
            Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYenile.ItemClick
        Try
            ' With no order selected the list query would end in "IN ()" and fail, so the user is
            ' asked for a selection as the Liste button does.
            If GridView3.SelectedRowsCount = 0 Then Msg.Mesaj("Lütfen Üretim Emri Seçimi Yapınız ...", True) : Exit Sub
            Detay()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTumunuSec.ItemClick
        Try
            ' This selects rows in GridView1, not in the GridView3 list that drives Detay.
            GridView1.SelectAll()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub BarButtonItem6_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnIsEmri.ItemClick
        Try
            Dim FisForm As New ObredexForms.FrmUrtFisTipList
            If FisForm.ShowDialog() = DialogResult.OK Then
                Dim _Emir As New FrmIsEmri
                Dim recList As New List(Of Obredex.Data.TTech.Models.ModelUretimGrup.TURTISHAR)
                ' Only selected rows with ISKALMIKTAR above zero become records. After
                ' SimpleButton1 has run, ISKALMIKTAR already has the depot stock subtracted, so
                ' fully covered rows are skipped.
                For i As Integer = 0 To GridView1.DataRowCount - 1
                    If GridView1.IsRowSelected(i) = True Then
                        Dim row As DataRow = GridView1.GetDataRow(i)
                        ' The cell text is converted to Decimal under the current culture.
                        Dim ISMikTar As Decimal = row.Item("ISKALMIKTAR").ToString
                        If ISMikTar > 0 Then
                            recList.Add(New Obredex.Data.TTech.Models.ModelUretimGrup.TURTISHAR With {
                            .URTISHARSTKKOD = row.Item("URTOPRSTKKOD").ToString.Trim,
                            .URTISHARSTKCINS = row.Item("URTOPRSTKCINS").ToString.Trim,
                            .URTISHARSTKBRM = row.Item("URTOPRSTKBRM").ToString.Trim,
                            .URTISHARACIKLAMA = "", .URTISHARISTASYON = "",
                            .URTISHAROPERASYON = row.Item("URTOPRKOD").ToString,
                            .URTISHARSONRAKIOPR = row.Item("URTOPRSONRAKIKOD").ToString,
                            .URTISHARMIKTAR = ISMikTar, .URTISHARURTEMRID = row.Item("URTOPREMRID").ToString,
                            .URTISHARURTEMRHARID = row.Item("URTOPREMRHARID").ToString,
                            .URTISHAROPRID = row.Item("URTOPRID").ToString,
                            .URTISHARRECKOD = row.Item("URTOPRRECKOD").ToString,
                            .URTISHARUSTRECKOD = row.Item("URTOPRUSTRECKOD").ToString.Trim,
                            .URTISHARPARENT = row.Item("URTOPRPARENT").ToString,
                            .URTISHARRECKEY = row.Item("URTOPRRECKEY").ToString
                            })
                        End If

                    End If
                Next
                ' The type chosen in the dialog is passed together with the list, which can be
                ' empty if no row qualified.
                _Emir.Yeni(recList, FisForm.Result(0).FisTipNo)
                _Emir.Show()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem5_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFisDisaVer.ItemClick
        Try
            ' Exports GridView1, using the form caption as the title argument.
            Dim Form As New ObredexForms.FrmExport(GridView1, Text)
            Form.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub FrmOnIsEmri_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Grid layout is saved and restored per user code and form name.
            Dim SaveRestore As New Obredex.Editors.SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            SaveRestore.EventObject(GridView1, Me.Name)
            Dim GridView As New Obredex.Views.Grid(GridView1)
            GridView.Indicator(45)
            GridView1.ClearColumnsFilter()
            ' Fills the upper list and the operation lookup before any user interaction; neither
            ' depends on the other.
            Liste()
            OperasyonList()
            ' The depot lookup is filled only in this branch, and the depot balance column's
            ' visibility follows the visibility of txtDepo.
            If txtDepo.Visible = False Then
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                Dim objlistdepo As New SqlClient.SqlCommand
                objlistdepo.Connection = Baglan
                objlistdepo.CommandText = "SELECT DEPKOD,DEPADI FROM " & Islemler.SirketName & "..DEPO WITH(NOLOCK) ORDER BY DEPKOD"
                Dim adptrlistdepo As New SqlClient.SqlDataAdapter(objlistdepo)
                Dim dtlistdepo As New DataTable
                adptrlistdepo.Fill(dtlistdepo)
                txtDepo.Properties.DataSource = dtlistdepo
                txtDepo.Properties.ValueMember = "DEPKOD"
                txtDepo.Properties.DisplayMember = "DEPADI"
            End If
            colDepoBakiye.Visible = txtDepo.Visible
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridView1_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles GridView1.RowStyle

        Try
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Close()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' One handler serves three buttons. The item name chooses which column of the focused
    ''' GridView1 row supplies the code, and btnRecKart opens the recipe form while the other two
    ''' open the stock card.
    ''' </summary>
    Private Sub BarButtonItem9_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnBilesen.ItemClick, btnMamul.ItemClick, btnRecKart.ItemClick
        Try
            Dim KodStr As String = ""
            Select Case e.Item.Name
                Case "btnMamul"
                    KodStr = "URTEMRMAMKOD"
                Case "btnRecKart"
                    KodStr = "URTOPRRECKOD"
                Case "btnBilesen"
                    KodStr = "URTOPRSTKKOD"
            End Select
            ' The code is read from the focused row of GridView1 and trimmed before it is passed
            ' to the form.
            Dim ReceteNo As String = GridView1.GetFocusedRowCellValue(KodStr).ToString.Trim
            Select Case e.Item.Name
                Case "btnRecKart"
                    KodStr = "URTOPRRECKOD"
                    Dim urtrec As New FrmRecete
                    urtrec.EskiRecete(ReceteNo)
                    urtrec.ShowDialog()
                Case Else
                    Dim stkfrm As New ObredexStokForms.FrmStkKart
                    stkfrm.Eski_stok(ReceteNo)
                    stkfrm.ShowDialog()
            End Select
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads into GridControl2 the TURTEMROPR rows that match the focused row's RECKOD, KOD and
    ''' EMRID and whose RECKEY equals its URTOPRPARENT. These are the same rows that BAGSAY counts
    ''' in Detay.
    ''' </summary>
    Private Sub GridView1_FocusedRowObjectChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowObjectChangedEventArgs) Handles GridView1.FocusedRowObjectChanged
        Try
            ' Negative handles belong to group rows or other non-data rows, which have no cell
            ' values to query with.
            If GridView1.FocusedRowHandle < 0 Then Exit Sub
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim cmdList As New SqlClient.SqlCommand
            cmdList.Connection = Baglan
            cmdList.CommandText = "select * FROM " & Islemler.SirketName & "..TURTEMROPR
LEFT JOIN STKKART ON(TURTEMROPR.URTOPRSTKKOD=STKKART.STKKOD)
WHERE URTOPRRECKOD=@RECKOD 
AND TURTEMROPR.URTOPRRECKEY=@RECKEY AND URTOPRKOD=@OPRKOD
and URTOPREMRID=@EMRID"
            ' Values here are passed as parameters, so quotes or spaces in the codes do not alter
            ' the SQL text.
            cmdList.Parameters.AddWithValue("@RECKOD", GridView1.GetFocusedRowCellValue("URTOPRRECKOD").ToString.Trim)
            cmdList.Parameters.AddWithValue("@RECKEY", GridView1.GetFocusedRowCellValue("URTOPRPARENT").ToString.Trim)
            cmdList.Parameters.AddWithValue("@OPRKOD", GridView1.GetFocusedRowCellValue("URTOPRKOD").ToString.Trim)
            cmdList.Parameters.AddWithValue("@EMRID", GridView1.GetFocusedRowCellValue("URTOPREMRID").ToString.Trim)
            Dim daList As New SqlClient.SqlDataAdapter(cmdList)
            Dim dtList As New DataTable
            daList.Fill(dtList)
            GridControl2.DataSource = dtList
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            If GridView3.SelectedRowsCount = 0 Then
                Msg.Mesaj("Lütfen Üretim Emri Seçimi Yapınız ...", True)
                GridView1.Focus()
                Exit Sub
            End If
            ' Detay reloads GridView1 from the database first, so ISKALMIKTAR starts from its
            ' stored value and pressing the button twice does not subtract the stock twice.
            Detay()
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmdList As New SqlClient.SqlCommand
            cmdList.Connection = Baglan
            ' With no depot chosen, the table stays empty and the method stops at the row count
            ' check, leaving the plain Detay result on screen.
            BakiyeList.Clear()
            If txtDepo.EditValue IsNot Nothing Then
                ' Fetches the balance in the chosen depot for every stock code used by the
                ' selected IDs.
                cmdList.CommandText = "select DEPSTKBAKIYE,DEPSTKSTKKOD from " & Islemler.SirketName & "..DEPSTKKART WHERE DEPSTKSTKKOD IN (select URTOPRSTKKOD FROM TURTEMROPR WITH(NOLOCK)
WHERE URTOPREMRID IN " & ListIn & " GROUP BY URTOPRSTKKOD) AND DEPSTKDEPOKOD=@DEPOKOD"
                cmdList.Parameters.AddWithValue("@DEPOKOD", txtDepo.EditValue.ToString)
                Dim daList As New SqlClient.SqlDataAdapter(cmdList)
                daList.Fill(BakiyeList)
            End If
            If Baglan.State = ConnectionState.Open Then Baglan.Close()

            If BakiyeList.Rows.Count = 0 Then Exit Sub
            ' Rows take stock greedily in grid order, and each match lowers the shared balance, so
            ' later rows with the same code get only what is left. Example: a balance of 50 and
            ' two rows needing 30 and 40 give STKBAKIYE 30 and then 20, ISKALMIKTAR 0 and then 20,
            ' and a final balance of 0.
            For i As Integer = 0 To GridView1.DataRowCount - 1
                Dim Stokkodu As String = GridView1.GetRowCellValue(i, "URTOPRSTKKOD").ToString
                Dim IsKalMiktar As Decimal = GridView1.GetRowCellValue(i, "ISKALMIKTAR").ToString
                For r As Integer = 0 To BakiyeList.Rows.Count - 1
                    Dim DepoStkKodu As String = BakiyeList(r).Item("DEPSTKSTKKOD").ToString
                    Dim BakiyeDep As Decimal = BakiyeList(r).Item("DEPSTKBAKIYE").ToString
                    ' A balance already used up, or one that was never positive, is skipped.
                    If BakiyeDep > 0 Then
                        If Stokkodu = DepoStkKodu Then
                            Dim SrcVar As Decimal
                            Dim SrcYokTop As Decimal
                            SrcVar = 0
                            SrcYokTop = 0
                            ' Together with the next line this takes the smaller of the open
                            ' quantity and the balance; when they are equal the second line
                            ' applies and gives the same value.
                            If IsKalMiktar < BakiyeDep Then SrcVar = IsKalMiktar : SrcYokTop = 0
                            If IsKalMiktar >= BakiyeDep Then SrcVar = BakiyeDep
                            BakiyeList(r).Item("DEPSTKBAKIYE") = BakiyeDep - SrcVar
                            IsKalMiktar = IsKalMiktar - SrcVar
                            ' These writes go through the grid to the bound DataTable, not to the
                            ' database.
                            GridView1.SetRowCellValue(i, "STKBAKIYE", SrcVar)
                            GridView1.SetRowCellValue(i, "ISKALMIKTAR", IsKalMiktar)
                        End If
                    End If
                Next
            Next

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnTumunuKaldir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTumunuKaldir.ItemClick
        Try
            For i As Integer = 0 To GridView1.DataRowCount - 1
                ' Clears the selection row by row, up to DataRowCount.
                GridView1.UnselectRow(i)
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Draws 1-based row numbers in the indicator column of both grids; a non-negative handle
    ''' limits this to data rows, so row handle 0 shows 1.
    ''' </summary>
    Public Sub indicator(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles GridView1.CustomDrawRowIndicator, GridView2.CustomDrawRowIndicator

        Try
            Dim g = DirectCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
                e.Info.DisplayText = (e.RowHandle + 1).ToString()
                e.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

End Class
