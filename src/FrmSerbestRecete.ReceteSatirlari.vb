' Manages a list of recipe codes in GridView3 and a tree of component rows in
' treelistSerbestRecete built from those codes. When a code is typed, GridView3_CellValueChanged
' passes it to ReceteGetir, which checks it against TURTRECKART and fills the row's description,
' quantity, unit and product code, or opens a recipe picker. BarButtonItem13 rebuilds the whole
' tree from every grid row, scaling each recipe's detail quantities by that row's quantity. Edits
' of a tree row's product code look up STKKART or TURTRECKART depending on the row type. All
' lookups share the Baglan connection and close and reopen it each time, while the YanBekle flag
' stops the grid writes made by ReceteGetir from starting the lookup again.
Imports System.Data.SqlClient

Partial Public Class FrmSerbestRecete
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Adds a blank tree row: a child of the focused node when that node is a root, otherwise a
    ''' sibling under the focused node's parent.
    ''' </summary>
    Private Sub BarButtonItem6_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        Try
            If treelistSerbestRecete.Nodes.Count = 0 Then Exit Sub
            ' A negative Id means no real node has focus, so nothing is added.
            If treelistSerbestRecete.FocusedNode.Id < 0 Then Exit Sub
            If treelistSerbestRecete.FocusedNode.ParentNode Is Nothing Then
                ' FocusedNode.Nodes.ParentNode is the node that owns that collection, which is the
                ' focused root itself.
                treelistSerbestRecete.AppendNode(New Object() {""}, treelistSerbestRecete.FocusedNode.Nodes.ParentNode)
                treelistSerbestRecete.FocusedNode.Expand(False)
            Else
                treelistSerbestRecete.AppendNode(New Object() {""}, treelistSerbestRecete.FocusedNode.ParentNode)
                treelistSerbestRecete.FocusedNode.Expand(False)

            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem12_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem12.ItemClick
        Try
            Yeni()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub secRecKod_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles secRecKod.ButtonClick
        Try
            ' The code of the first picked recipe is written into the focused grid row, which
            ' raises CellValueChanged and so runs ReceteGetir on it.
            Dim frmrekist As New FrmReceteList("", ObredexCommon.Obredex.Enums.ReceteType.Tumu, True)
            If frmrekist.ShowDialog() = DialogResult.OK Then
                GridView3.SetFocusedRowCellValue("URTSRECKOD", frmrekist.Result(0).RecKod)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView3_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView3.CellValueChanged
        Try
            ' YanBekle is True while ReceteGetir writes cells itself, so those writes do not start
            ' another lookup.
            If Not YanBekle Then ReceteGetir(sender, e)
            ' Every cell change rebinds txtReceteList to the grid's own data, using URTSRECKOD as
            ' both value and display text.
            txtReceteList.Properties.DataSource = GridControl3.DataSource
            txtReceteList.Properties.ValueMember = "URTSRECKOD"
            txtReceteList.Properties.DisplayMember = "URTSRECKOD"
        Catch ex As Exception

        End Try
    End Sub

    Sub ReceteGetir(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs)
        Try
            ' Only edits of the recipe code column are handled. Changes to any other column fall
            ' through with nothing done.
            If e.Column.FieldName = "URTSRECKOD" Then


                Dim ReceteKod As String
                ReceteKod = e.Value.ToString.Trim
                If ReceteKod <> "" Then
                    ' Closing before opening puts the shared connection in a known state, even if
                    ' an earlier path left it open.
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Baglan.Open()
                    Dim cmd As New SqlCommand
                    cmd.Connection = Baglan
                    cmd.Parameters.AddWithValue("@RECKOD", ReceteKod.Replace("%", "*"))

                    ' The count decides the path. Exactly one active card of type 1, 2 or 3 fills
                    ' the row. Zero or several matches of the LIKE pattern open the picker
                    ' instead.
                    cmd.CommandText = "SELECT COUNT(*) FROM TURTRECKART WITH(NOLOCK) WHERE URTRECCALFLAG=1 AND URTRECTIPI IN (1,2,3) AND URTRECKOD LIKE @RECKOD"
                    If CInt(cmd.ExecuteScalar) = 1 Then
                        cmd.CommandText = "SELECT top 1 * FROM TURTRECKART WITH(NOLOCK) WHERE URTRECCALFLAG=1 AND URTRECTIPI IN (1,2,3) AND URTRECKOD LIKE @RECKOD"
                        Dim Rd As SqlDataReader
                        Rd = cmd.ExecuteReader
                        If Rd.Read Then
                            ' The count includes the row just edited, so a value above 1 means
                            ' another row already holds this code. For example, a code typed in
                            ' row 2 that is already in row 0 gives a count of 2.
                            Dim Secilenkod As String = Rd.Item("URTRECKOD").ToString.Trim
                            Dim SaySecilen = 0
                            For i = 0 To GridView3.DataRowCount - 1
                                If GridView3.GetRowCellValue(i, "URTSRECKOD").ToString = Secilenkod Then SaySecilen = SaySecilen + 1
                            Next
                            If (SaySecilen > 1) Then
                                Msg.Mesaj("Reçete Kodu Daha Önce Seçilmiş ...", True)
                                ' The cell is cleared under YanBekle so that clearing it is not
                                ' treated as a new empty code. Exit Sub then skips the GizleGoster
                                ' and stock refresh below.
                                YanBekle = True
                                GridView3.SetFocusedRowCellValue("URTSRECKOD", "")
                                YanBekle = False
                                Exit Sub
                            End If


                            ' The cell keeps the text as typed, and the other four fields come
                            ' from the card. URTRECMAMMIKTAR is parsed to Decimal from its string
                            ' form.
                            YanBekle = True
                            GridView3.SetFocusedRowCellValue("URTSRECKOD", ReceteKod)
                            GridView3.SetFocusedRowCellValue("URTSRECACIKLAMA", Rd.Item("URTRECACIKLAMA").ToString.Trim)
                            GridView3.SetFocusedRowCellValue("URTSRECMIKTAR", CType(Rd.Item("URTRECMAMMIKTAR").ToString.Trim, Decimal))
                            GridView3.SetFocusedRowCellValue("URTSRECBIRIM", Rd.Item("URTRECMAMBRM").ToString.Trim)
                            GridView3.SetFocusedRowCellValue("URTSRECMAMKOD", Rd.Item("URTRECMAMKOD").ToString.Trim)
                            YanBekle = False

                            Rd.Close()
                            If Baglan.State = ConnectionState.Open Then Baglan.Close()
                        Else
                            ' If no row comes back after a count of 1, the picker is shown as in
                            ' the no-match case.
                            Rd.Close()
                            If Baglan.State = ConnectionState.Open Then Baglan.Close()
                            Dim frmrekist As New FrmReceteList("", ObredexCommon.Obredex.Enums.ReceteType.Tumu, True)
                            If frmrekist.ShowDialog() = DialogResult.OK Then
                                GridView3.SetFocusedRowCellValue("URTSRECKOD", frmrekist.Result(0).RecKod)
                            End If
                        End If
                    Else
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                        Dim frmrekist As New FrmReceteList("", ObredexCommon.Obredex.Enums.ReceteType.Tumu, True)
                        If frmrekist.ShowDialog() = DialogResult.OK Then
                            GridView3.SetFocusedRowCellValue("URTSRECKOD", frmrekist.Result(0).RecKod)
                        End If
                    End If
                Else
                    ' An emptied code resets the row, with quantity defaulting to 1. YanBekle
                    ' keeps these writes from running the lookup again.
                    YanBekle = True
                    GridView3.SetFocusedRowCellValue("URTSRECKOD", "")
                    GridView3.SetFocusedRowCellValue("URTSRECACIKLAMA", "")
                    GridView3.SetFocusedRowCellValue("URTSRECMIKTAR", 1)
                    GridView3.SetFocusedRowCellValue("URTSRECBIRIM", "")
                    GridView3.SetFocusedRowCellValue("URTSRECMAMKOD", "")
                    YanBekle = False
                End If

                ' Runs after every path except the duplicate exit. The stock balance control gets
                ' the product code now in the focused row, which is empty after a reset.
                GizleGoster()
                UserStokBakiye1.Getir(GridView3.GetFocusedRowCellValue("URTSRECMAMKOD"))

            End If


        Catch ex As Exception
            ' An error while YanBekle is set must not stop the lookup of later code edits.
            YanBekle = False
        End Try
    End Sub

    Private Sub BarButtonItem10_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem10.ItemClick
        Try
            treelistSerbestRecete.BestFitColumns()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A leaf row is deleted straight away. A row with children is deleted only when Msg.Sor
    ''' returns OK.
    ''' </summary>
    Private Sub BarButtonItem7_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem7.ItemClick
        Try
            If treelistSerbestRecete.FocusedNode.Nodes.Count = 0 Then
                treelistSerbestRecete.DeleteNode(treelistSerbestRecete.FocusedNode)
            Else
                If Msg.Sor("Satırı Silmek İstediğinizden Emin misiniz ...", True) = DialogResult.OK Then
                    treelistSerbestRecete.DeleteNode(treelistSerbestRecete.FocusedNode)
                End If
            End If


        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem11_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem11.ItemClick
        Try
            treelistSerbestRecete.ColumnsCustomization()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem8_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem8.ItemClick
        Try
            Dim f As New ObredexForms.FrmExport(treelistSerbestRecete, Me.Text)
            f.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem16_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem16.ItemClick
        Try
            GridView3.BestFitColumns()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Removes the focused grid recipe together with its type-2 tree rows, which are the rows whose
    ''' stock code equals the recipe code.
    ''' </summary>
    Private Sub BarButtonItem15_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem15.ItemClick
        Try

            Dim lst = treelistSerbestRecete.GetNodeList
            For Each Nod In lst
                Dim Satirtipi As String = If(IsDBNull(Nod("URTSRECHARSATIRTIP")), "", Nod("URTSRECHARSATIRTIP"))
                Dim Stokkod As String = If(IsDBNull(Nod("URTSRECHARSTKKOD")), "", Nod("URTSRECHARSTKKOD"))
                If Satirtipi = 2 And Stokkod = GridView3.GetFocusedRowCellValue("URTSRECKOD") Then
                    Nod.Remove()
                End If
            Next


            ' The grid row is deleted only after the tree is cleaned, because the loop above reads
            ' the focused row's code.
            GridView3.DeleteRow(GridView3.FocusedRowHandle)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem14_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem14.ItemClick
        Try
            GridView3.AddNewRow()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the tree from scratch. One DataTable collects the detail rows of every grid recipe
    ''' plus one summary row per recipe, and it then replaces the tree's data source.
    ''' </summary>
    Private Sub BarButtonItem13_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem13.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowSkinSplashScreen("Hesaplanıyor", "Lütfen Bekleyiniz ...", Nothing, Nothing, Nothing, True, True)
            GridView3.FocusedRowHandle = -1
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim cmd As New SqlCommand
            cmd.Connection = Baglan
            ' The first Fill creates the columns in the SELECT's order. Later fills and the
            ' Rows.Add below append rows to those same columns.
            Dim DT As New DataTable
            Dim iy As Integer = 0
            For i = 0 To GridView3.DataRowCount - 1
                Dim RecKod = GridView3.GetRowCellValue(i, "URTSRECKOD").ToString.Trim
                Dim RecAciklama = GridView3.GetRowCellValue(i, "URTSRECACIKLAMA").ToString.Trim
                ' An empty quantity counts as 0, which makes every scaled detail quantity for that
                ' recipe 0.
                Dim Miktar = If(GridView3.GetRowCellValue(i, "URTSRECMIKTAR").ToString = "", 0, CType(GridView3.GetRowCellValue(i, "URTSRECMIKTAR").ToString, Decimal))
                Dim Birim = GridView3.GetRowCellValue(i, "URTSRECBIRIM").ToString.Trim

                If RecKod <> "" Then
                    ' The same command is reused for each grid row, so the previous row's
                    ' parameter must be removed first.
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@RECKOD", RecKod)
                    ' The quantity is written into the SQL as a literal with any comma turned into
                    ' a dot. For example, 2,5 becomes 2.5, and a detail amount of 4 becomes 10.
                    ' Detail rows get key i and parent 'i.URTRECPARENT', such as '0.3' for grid
                    ' row 0. Only detail rows with URTRECKEY=0 and a non-zero parent are read.
                    cmd.CommandText = "DECLARE @STKKOD VARCHAR(40)=@RECKOD
            DECLARE @CARPAN NUMERIC(28,9)=" & Miktar.ToString.Replace(",", ".") & "
            SELECT 
'" & i.ToString & "' + '.' +  CAST(URTRECPARENT AS VARCHAR) URTSRECPARENT,
'" & i & "' URTSRECKEY,
URTSRECHARSATIRTIP=1,
URTSRECHARSTKKOD=URTRECSTKKOD,
URTSRECHARSTKCINS=URTRECSTKCINS,
URTSRECHARSTKBRM=URTRECSTKBRM,
URTSRECHARSTKGRUP=URTRECSTKGRUP,
URTSRECHARMIKTAR=URTRECMIKTAR*@CARPAN,
URTSRECHARMIKTAR2=URTRECMIKTAR2*@CARPAN,
URTSRECHARMIKTAR3=URTRECMIKTAR3*@CARPAN,
URTSRECHARMIKTAR4=0*@CARPAN,
URTSRECHARMIKTAR5=0*@CARPAN,
URTSRECHAREN=URTRECEN,
URTSRECHARBOY=URTRECBOY,
URTSRECHARKALINLIK=URTRECKALINLIK,
URTSRECHARKALITE=URTRECKALITE,
URTSRECHARACIKLAMA=URTRECACIKLAMA
FROM TURTRECDETAY WITH(NOLOCK) WHERE URTRECKOD=@STKKOD AND URTRECKEY=0 and URTRECPARENT<>0"
                    Dim da As New SqlDataAdapter(cmd)
                    da.Fill(DT)
                    ' The values fill the columns by position: parent i, key i, row type 2, the
                    ' recipe code as stock code, description, unit, an empty group and the
                    ' unscaled quantity.
                    DT.Rows.Add(i, i, 2, RecKod, RecAciklama, Birim, "", Miktar)
                    iy = iy + 1
                End If

            Next
            ' Binding replaces the whole tree, so rows added or edited by hand before the
            ' recalculation are dropped.
            treelistSerbestRecete.DataSource = DT
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm()
        Catch ex As Exception
            ' The inner Try keeps a failure while closing the splash screen from hiding the
            ' original error that Msg.Hata reports.
            Try
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm()
            Catch
            End Try
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub TreeList1_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraTreeList.CellValueChangedEventArgs) Handles treelistSerbestRecete.CellValueChanged
        Try
            ' The row type in TreeListColumn11 picks the lookup source, and DBNull counts as 0.
            Dim SatirTipi As Integer = If(IsDBNull(treelistSerbestRecete.GetFocusedRowCellValue(TreeListColumn11)), 0, treelistSerbestRecete.GetFocusedRowCellValue(TreeListColumn11))

            If e.Column.FieldName = colUrunKodu.FieldName Then
                Dim Stkkod As String
                Stkkod = e.Value.ToString
                If Stkkod <> "" Then
                    ' Each lookup closes and reopens Baglan, which also resets a connection left
                    ' open by the type-2 branch.
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Baglan.Open()
                    Dim cmd As New SqlCommand
                    cmd.Connection = Baglan
                    cmd.Parameters.AddWithValue("@STKKOD", Stkkod)
                    Dim Rd As SqlDataReader = Nothing
                    ' Types 0 and 1 are looked up in STKKART. A found code fills the name and unit
                    ' and marks the row as type 1. An unknown code opens the stock picker, and the
                    ' picked code is written back into the row.
                    If SatirTipi.ToString = "0" Or SatirTipi.ToString = "1" Then
                        cmd.CommandText = "select TOP 1 * from STKKART WITH(NOLOCK) WHERE STKKOD=@STKKOD"
                        Rd = cmd.ExecuteReader
                        If Rd.Read Then
                            treelistSerbestRecete.SetFocusedRowCellValue("URTSRECHARSTKCINS", Rd.Item("STKCINSI").ToString)
                            treelistSerbestRecete.SetFocusedRowCellValue("URTSRECHARSTKBRM", Rd.Item("STKBIRIM").ToString)
                            treelistSerbestRecete.SetFocusedRowCellValue("URTSRECHARSATIRTIP", 1)
                            Rd.Close()
                            If Baglan.State = ConnectionState.Open Then Baglan.Close()
                        Else
                            Rd.Close()
                            If Baglan.State = ConnectionState.Open Then Baglan.Close()
                            Dim frm As New ObredexStokForms.FrmListStk(True)
                            If frm.ShowDialog() = DialogResult.OK Then
                                treelistSerbestRecete.SetFocusedRowCellValue(colUrunKodu, frm.Result(0).StkKod.Trim)
                                treelistSerbestRecete.SetFocusedRowCellValue(colUrunCinsi, frm.Result(0).StkCinsi1)
                                treelistSerbestRecete.SetFocusedRowCellValue(colStkBrm, frm.Result(0).StkBirim)
                                treelistSerbestRecete.SetFocusedRowCellValue("URTSRECHARSATIRTIP", 1)
                            End If
                        End If

                    ElseIf SatirTipi.ToString = "2" Then
                        ' Type 2 takes the highest URTRECREVKOD of an active card whose type is
                        ' not 1. OPR comes from the detail line of that card whose stock code
                        ' equals the card's product code.
                        cmd.CommandText = "select TOP 1 *,
(select TURTRECDETAY.URTRECOPR from TURTRECDETAY WHERE URTRECMAMKOD=TURTRECDETAY.URTRECSTKKOD AND TURTRECDETAY.URTRECKOD=TURTRECKART.URTRECKOD) OPR from TURTRECKART where URTRECKOD=@STKKOD AND URTRECTIPI<>1  AND URTRECCALFLAG=1
ORDER BY URTRECREVKOD DESC "
                        Rd = cmd.ExecuteReader
                        If Rd.Read Then
                            treelistSerbestRecete.SetFocusedRowCellValue("URTSRECHARSTKCINS", Rd.Item("URTRECACIKLAMA").ToString)
                            treelistSerbestRecete.SetFocusedRowCellValue("URTSRECHARSTKBRM", Rd.Item("URTRECMAMBRM").ToString)
                            treelistSerbestRecete.SetFocusedRowCellValue("URTRECOPR", Rd.Item("OPR"))


                            treelistSerbestRecete.SetFocusedRowCellValue("URTSRECHARSATIRTIP", 2)
                            Rd.Close()
                        Else
                            ' An unknown type-2 code leaves the row as entered.
                            Rd.Close()

                        End If
                    End If

                End If

            End If


        Catch ex As Exception
            ' On any error, only the connection is closed and the row is left as it was.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try

    End Sub

    Private Sub TreeList1_CustomDrawNodeIndicator(ByVal sender As Object, ByVal e As DevExpress.XtraTreeList.CustomDrawNodeIndicatorEventArgs) Handles treelistSerbestRecete.CustomDrawNodeIndicator
        Try
            Dim treeList As DevExpress.XtraTreeList.TreeList = CType(sender, DevExpress.XtraTreeList.TreeList)
            ' Nodes with no visible index, such as those inside collapsed parents, keep the
            ' default indicator.
            If treeList.GetVisibleIndexByNode(e.Node) < 0 Then
                Exit Sub
            End If
            Dim args As DevExpress.Utils.Drawing.IndicatorObjectInfoArgs = CType(e.ObjectArgs, DevExpress.Utils.Drawing.IndicatorObjectInfoArgs)
            ' The indicator shows a 1-based row number, so the first visible node shows 1.
            args.DisplayText = (treeList.GetVisibleIndexByNode(e.Node) + 1).ToString()
            ' Nodes with children get different images and the skin's Danger color on their
            ' number. Leaves only get their own node image.
            If e.Node.Nodes.Count > 0 Then
                e.ImageIndex = 2
                e.Node.ImageIndex = 5
                args.Appearance.ForeColor = DevExpress.LookAndFeel.DXSkinColors.FillColors.Danger

            Else
                e.Node.ImageIndex = 6
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub secStkKod_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles secStkKod.ButtonClick
        Try
            If treelistSerbestRecete.GetFocusedRow Is Nothing Then Exit Sub

            ' A DBNull type becomes 0 and then the string "0". Type-2 rows are skipped because
            ' their code is a recipe code, not a stock code.
            Dim SatirTipi As String = If(IsDBNull(treelistSerbestRecete.GetFocusedRowCellValue(TreeListColumn11)), 0, treelistSerbestRecete.GetFocusedRowCellValue(TreeListColumn11))
            If SatirTipi = "2" Then Exit Sub
            Dim frm As New ObredexStokForms.FrmListStk(True)
            If frm.ShowDialog() = DialogResult.OK Then
                treelistSerbestRecete.SetFocusedRowCellValue(colUrunKodu, frm.Result(0).StkKod.Trim)
                treelistSerbestRecete.SetFocusedRowCellValue(colUrunCinsi, frm.Result(0).StkCinsi1)
                treelistSerbestRecete.SetFocusedRowCellValue(colStkBrm, frm.Result(0).StkBirim)
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnRecete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnRecete.ItemClick
        Try
            ' Opens the focused recipe code in a non-modal FrmRecete.
            Dim recKod As String = GridView3.GetFocusedRowCellValue("URTSRECKOD").ToString.Trim
            Dim frmSerbestRc As New FrmRecete
            frmSerbestRc.EskiRecete(recKod)
            frmSerbestRc.Show()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves both buttons and tells them apart by item name. Both use the focused
    ''' row's product code, not its recipe code.
    ''' </summary>
    Private Sub btnStkKart_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnStkKart.ItemClick, btnStkDetay.ItemClick
        Try
            Dim StokKod As String = GridView3.GetFocusedRowCellValue("URTSRECMAMKOD").ToString.Trim
            If e.Item.Name = btnStkKart.Name Then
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
    ''' Opens FrmRecete on a new, empty recipe.
    ''' </summary>
    Private Sub BarButtonItem18_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem18.ItemClick
        Try
            Dim frmSerbestRc As New FrmRecete
            frmSerbestRc.YeniRecete()
            frmSerbestRc.Show()

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the stock card form on a new stock record.
    ''' </summary>
    Private Sub BarButtonItem19_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem19.ItemClick
        Try
            Dim frmstk As New ObredexStokForms.FrmStkKart
            frmstk.Yeni_stok()
            frmstk.Show()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Shows the order list modally, and any error it raises is ignored.
    ''' </summary>
    Private Sub btnSatisSiparisi_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSatisSiparisi.ItemClick
        Try
            Dim FrmSipList As New ObredexOrderForms.FrmSipFisTipList(2, 1)
            FrmSipList.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub
End Class
