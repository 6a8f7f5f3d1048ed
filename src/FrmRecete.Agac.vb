' Edits a recipe held as a tree in treelistRecete. Each node carries a product code, description,
' unit, quantity and row type, plus separator-joined lists of operations with matching station,
' time and cost lists. Editing a product code looks it up in the company database named by
' Islemler.SirketName, in the stock card table or the recipe detail table depending on the row
' type, and edits on a root-level node copy the first root node's values into the header fields.
' Focusing a node splits its operation lists into the operation grid, and adding or deleting grid
' rows writes the joined codes back to the node. All queries share the Baglan connection, which
' each handler closes if open, reopens, and closes again when done.
Imports System.Data.SqlClient
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes
Imports ObredexCommon

Partial Public Class FrmRecete
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Reacts to any cell edit in the recipe tree. The row type is read first from the focused row,
    ''' with DBNull counting as 0, and both the product lookup and the root-level header copy below
    ''' use it. All reads and writes go through the focused row rather than e.Node.
    ''' </summary>
    Private Sub TreeList1_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles treelistRecete.CellValueChanged
        Try
            Dim nodeType As Integer = If(IsDBNull(treelistRecete.GetFocusedRowCellValue(TreeListColumn11)), 0, treelistRecete.GetFocusedRowCellValue(TreeListColumn11))

            ' The lookup runs only for nodes with a positive Id, so the node with Id 0 never gets
            ' its code resolved here, though the root-level block further down still applies to
            ' it.
            If e.Node.Id > 0 Then


                If e.Column.FieldName = colUrunKodu.FieldName Then
                    Dim veri As String = e.Value.ToString()


                    ' An empty code is left as typed, with no lookup.
                    If veri <> "" Then
                        ' Baglan is shared by the whole form, so it is closed if an earlier
                        ' handler left it open, then opened for this query.
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                        Baglan.Open()
                        Dim cmd As New SqlCommand
                        cmd.Connection = Baglan
                        Dim dblA As SqlDataReader = Nothing

                        ' Row types 0 and 1 are resolved against the stock card table by exact
                        ' code. A hit marks the row as type 1, so a row that started with no type
                        ' (0) becomes a product row.
                        If nodeType.ToString = "0" Or nodeType.ToString = "1" Then
                            cmd.CommandText = "select * from " + Islemler.SirketName + "..STKKART WITH(NOLOCK) WHERE STKKOD=@veri"
                            cmd.Parameters.AddWithValue("@veri", veri)
                            dblA = cmd.ExecuteReader
                            If dblA.Read = True Then
                                treelistRecete.SetFocusedRowCellValue("URTRECSTKCINS", dblA("STKCINSI").ToString())
                                treelistRecete.SetFocusedRowCellValue("URTRECSTKBRM", dblA("STKBIRIM").ToString())
                                treelistRecete.SetFocusedRowCellValue("URTRECSATIRTIP", 1)
                                dblA.Close()
                                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                            Else
                                ' With no exact stock match, the connection is released before the
                                ' modal picker opens, and only the first selected item supplies
                                ' the code, description and unit.
                                dblA.Close()
                                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                                Using f As New ObredexStokForms.FrmListStk(True)
                                If f.ShowDialog() = DialogResult.OK Then

                                    treelistRecete.SetFocusedRowCellValue(colUrunKodu, f.Result(0).StkKod.Trim)
                                    treelistRecete.SetFocusedRowCellValue(colUrunCinsi, f.Result(0).StkCinsi1)
                                    treelistRecete.SetFocusedRowCellValue(colStkBrm, f.Result(0).StkBirim)
                                    treelistRecete.SetFocusedRowCellValue("URTRECSATIRTIP", 1)

                                End If
                                End Using
                            End If
                        ElseIf nodeType.ToString = "2" Then
                            ' Row type 2 looks for a recipe detail row whose recipe code and
                            ' component code both equal the typed value. For example, typing K10
                            ' matches a row with URTRECKOD K10 and URTRECSTKKOD K10, and copies
                            ' its description, unit, operation list and the parallel station, time
                            ' and cost lists into the focused row.
                            cmd.CommandText = "SELECT TOP 1 * FROM " + Islemler.SirketName + "..TURTRECDETAY WHERE URTRECKOD=@veri AND URTRECSTKKOD=@veri"
                            cmd.Parameters.AddWithValue("@veri", veri)
                            dblA = cmd.ExecuteReader
                            If dblA.Read = True Then
                                treelistRecete.SetFocusedRowCellValue("URTRECSTKCINS", dblA("URTRECSTKCINS").ToString())
                                treelistRecete.SetFocusedRowCellValue("URTRECSTKBRM", dblA("URTRECSTKBRM").ToString())
                                treelistRecete.SetFocusedRowCellValue("URTRECOPR", dblA("URTRECOPR"))
                                treelistRecete.SetFocusedRowCellValue("URTRECISTASYON", dblA("URTRECISTASYON"))
                                treelistRecete.SetFocusedRowCellValue("URTRECOPRSURE", dblA("URTRECOPRSURE"))
                                treelistRecete.SetFocusedRowCellValue("URTRECSETUPSURE", dblA("URTRECSETUPSURE"))
                                treelistRecete.SetFocusedRowCellValue("URTRECFASONMALIYET", dblA("URTRECFASONMALIYET"))
                                treelistRecete.SetFocusedRowCellValue("URTRECOPRMALIYET", dblA("URTRECOPRMALIYET"))
                                treelistRecete.SetFocusedRowCellValue("URTRECSATIRTIP", 2)
                                dblA.Close()
                            Else
                                ' When nothing matches, the focused row is left as it was.
                                dblA.Close()
                            End If


                        End If



                    End If
                End If
            End If


            ' Any edit on a root-level node refreshes the header from the first root node,
            ' Nodes(0), which need not be the edited node. A type 2 row is refused as the main
            ' component, and the header is then not touched.
            If e.Node.Level = 0 Then
                If nodeType = 2 Then
                    Msg.Mesaj("Ana Bileşen Tipi Ürün Seçilmeli ...", True)
                    Exit Sub
                End If
                ' DBNull cells become an empty text or 0, so the header fields never receive
                ' DBNull.
                Dim RecmamKodu As String = If(IsDBNull(treelistRecete.GetRowCellValue(treelistRecete.Nodes(0), colUrunKodu)), "", treelistRecete.GetRowCellValue(treelistRecete.Nodes(0), colUrunKodu))
                Dim RecmamCinsi As String = If(IsDBNull(treelistRecete.GetRowCellValue(treelistRecete.Nodes(0), colUrunCinsi)), "", treelistRecete.GetRowCellValue(treelistRecete.Nodes(0), colUrunCinsi))
                Dim RecmamBirim As String = If(IsDBNull(treelistRecete.GetRowCellValue(treelistRecete.Nodes(0), colStkBrm)), "", treelistRecete.GetRowCellValue(treelistRecete.Nodes(0), colStkBrm))
                Dim RecmamMiktar As Decimal = If(IsDBNull(treelistRecete.GetRowCellValue(treelistRecete.Nodes(0), colURTRECMIKTAR)), 0, treelistRecete.GetRowCellValue(treelistRecete.Nodes(0), colURTRECMIKTAR))


                txtmamkod.Text = RecmamKodu
                txtmamcins.Text = RecmamCinsi
                ' Recipe code and description are filled only while still blank, so values the
                ' user typed in the header survive later edits of the root row. Product code,
                ' description, unit and quantity are overwritten on every pass.
                If txtreckod.Text = "" Then
                    txtreckod.Text = txtmamkod.Text.Trim
                End If
                If txtaciklama.Text.Trim = "" Then
                    txtaciklama.Text = txtmamcins.Text.Trim
                End If
                txtmambrm.SelectedItem = RecmamBirim
                txtmiktar.EditValue = RecmamMiktar

            End If
        Catch ex As Exception
            ' Any failure, such as a missing column or a failed query, is swallowed after the
            ' shared connection is closed.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try


    End Sub

    ''' <summary>
    ''' Numbers each visible node in the indicator column with its Id plus one, so Id 0 shows 1.
    ''' Nodes with children get indicator image 2, node image 5 and the skin's danger fore color;
    ''' leaf nodes get node image 6.
    ''' </summary>
    Private Sub TreeList1_CustomDrawNodeIndicator(sender As Object, e As CustomDrawNodeIndicatorEventArgs) Handles treelistRecete.CustomDrawNodeIndicator
        Try
            Dim treeList As TreeList = TryCast(sender, TreeList)
            Dim nodeIndex As Integer = treeList.GetVisibleIndexByNode(e.Node)
            ' Nodes with no visible index keep the default drawing.
            If nodeIndex < 0 Then Return

            Dim objectArgs As IndicatorObjectInfoArgs = TryCast(e.ObjectArgs, IndicatorObjectInfoArgs)
            objectArgs.DisplayText = (e.Node.Id + 1).ToString()
            If e.Node.Nodes.Count > 0 Then
                e.ImageIndex = 2
                e.Node.ImageIndex = 5
                objectArgs.Appearance.ForeColor = DXSkinColors.FillColors.Danger
            Else
                e.Node.ImageIndex = 6
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter in the product code box searches stock cards. An empty box clears the code,
    ''' description and unit instead.
    ''' </summary>
    Private Sub txtmamkod_KeyDown(sender As Object, e As KeyEventArgs) Handles txtmamkod.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                ' The text is uppercased and each * becomes the SQL % wildcard. So AB*12 becomes
                ' AB%12, which matches any card whose code followed by its description contains AB
                ' and, later on, 12.
                Dim aranan As String = Replace(txtmamkod.Text.Trim.ToUpper, "*", "%")
                If aranan = "" Then
                    txtmamkod.Text = ""
                    txtmamcins.Text = ""
                    txtmambrm.SelectedIndex = -1
                    Exit Sub
                End If
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()

                Dim cmd As New SqlClient.SqlCommand
                cmd.Connection = Baglan
                ' Matches are counted first, to choose between filling the fields directly and
                ' showing the picker.
                cmd.CommandText = "select count(*) FROM " + Islemler.SirketName + "..STKKART WITH(NOLOCK) WHERE STKKOD + '' + STKCINSI LIKE '%' + @aranan + '%'"
                cmd.Parameters.AddWithValue("@aranan", aranan)
                Dim sayi As Integer = CInt(cmd.ExecuteScalar)
                ' Zero or several matches open the stock picker dialog after the connection is
                ' released, and only the first selected item is taken. Exactly one match is filled
                ' in directly.
                If sayi > 1 Or sayi = 0 Then
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Using f As New ObredexStokForms.FrmListStk(True)
                    If f.ShowDialog = DialogResult.OK Then
                        txtmamkod.Text = f.Result(0).StkKod.Trim
                        txtmamcins.Text = f.Result(0).StkCinsi1.Trim
                        txtmambrm.SelectedItem = f.Result(0).StkBirim.Trim
                    End If
                    End Using
                Else

                    ' The same command, still carrying @aranan, is reused with a new text to fetch
                    ' the single match.
                    cmd.CommandText = "select top 1 STKKOD,STKCINSI,STKBIRIM FROM " + Islemler.SirketName + "..STKKART WITH(NOLOCK) WHERE STKKOD + '' + STKCINSI LIKE '%' + @aranan + '%'"
                    Dim dblA As SqlDataReader = cmd.ExecuteReader
                    If dblA.Read Then
                        txtmamkod.Text = dblA("STKKOD").ToString.Trim
                        txtmamcins.Text = dblA("STKCINSI").ToString.Trim
                        txtmambrm.SelectedItem = dblA("STKBIRIM").ToString.Trim
                        dblA.Close()
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Else
                        dblA.Close()
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Adds an empty node with one blank cell and focuses it for editing.
    ''' </summary>
    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Try
            Dim focusedNode As TreeListNode = treelistRecete.FocusedNode
            Dim newNode As TreeListNode

            ' Root-level insertion also happens when the focused node has a negative Id.
            If treelistRecete.Nodes.Count = 0 OrElse focusedNode Is Nothing OrElse focusedNode.Id < 0 Then
                ' Ağaç boşsa, odaklanan düğüm yoksa veya geçerli değilse, bir üst düzey düğüm olarak ekle
                newNode = treelistRecete.AppendNode(New Object() {""}, -1)
            Else
                ' Aksi takdirde, odaklanan düğümün alt düzeyine bir düğüm ekle
                newNode = treelistRecete.AppendNode(New Object() {""}, focusedNode)
                ' Passing False expands only this level, not the node's descendants.
                focusedNode.Expand(False) ' Odaklanan düğümü genişlet
            End If

            ' Focusing the node, scrolling to it and focusing the tree control leave the new node
            ' ready for typing. Setting FocusedNode also raises FocusedNodeChanged, which rebuilds
            ' the operation grid.
            treelistRecete.FocusedNode = newNode
            treelistRecete.MakeNodeVisible(newNode)

            treelistRecete.Focus()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Deletes the focused node. A leaf is removed without asking; a node with children is removed
    ''' only after the user answers OK.
    ''' </summary>
    Private Sub BarButtonItem5_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        Try


            If treelistRecete.FocusedNode.Nodes.Count = 0 Then
                treelistRecete.DeleteNode(treelistRecete.FocusedNode)

            Else
                If Msg.Sor("Satırı Silmek İstediğinizden Emin misiniz ...", True) = Windows.Forms.DialogResult.OK Then
                    treelistRecete.DeleteNode(treelistRecete.FocusedNode)

                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Adds operations to the focused node: either a single operation from txtoperasyon, or every
    ''' operation of the group chosen in txtOperasyonGrup. The sender's name decides which path
    ''' runs, and OperasyonSure is called at the end of both.
    ''' </summary>
    Private Sub btnOprAdd_Click(sender As Object, e As EventArgs)
        Try
            ' When the operation grid has no rows, its source is replaced by a fresh table with
            ' the same seven columns that FocusedNodeChanged builds, so rows can be added below.
            If GridViewOpr.DataRowCount = 0 Then
                Dim tmpDt As New DataTable
                tmpDt.Columns.Add("URTROTAKOD", GetType(String))
                tmpDt.Columns.Add("URTRECISTASYON", GetType(String))
                tmpDt.Columns.Add("URTROTAACIKLAMA", GetType(String))
                tmpDt.Columns.Add("URTRECOPRSURE", GetType(Decimal))
                tmpDt.Columns.Add("URTRECSETUPSURE", GetType(Decimal))
                tmpDt.Columns.Add("URTRECFASONMALIYET", GetType(Decimal))
                tmpDt.Columns.Add("URTRECOPRMALIYET", GetType(Decimal))
                GridControl3.DataSource = tmpDt
            End If

            If TryCast(sender, LookUpEdit).Name = txtoperasyon.Name Then
                If txtoperasyon.EditValue IsNot Nothing Then
                    Dim SipDt As New DataTable
                    SipDt = TryCast(GridControl3.DataSource, DataTable)
                    Dim SipEv As String = ""
                    Dim SatirTip As String = ""
                    ' Joins the codes already in the grid with UrtIslemler.OpratorAyrac, leaving
                    ' out the separator before the first code.
                    For i As Integer = 0 To GridViewOpr.DataRowCount - 1
                        SipEv = SipEv + If(SipEv.ToString.Trim = "", "", UrtIslemler.OpratorAyrac) + GridViewOpr.GetRowCellValue(i, "URTROTAKOD").ToString.Trim
                    Next

                    ' The new grid row starts with an empty station and all times and costs at 0.
                    SipDt.Rows.Add(txtoperasyon.EditValue.ToString.Trim, 0, txtoperasyon.Text.Trim, 0, 0, 0, 0)

                    ' With grid codes K1 and K2 and a new K3, appending gives K1, K2 and K3 joined
                    ' by the separator. The node's station, time and cost fields are reset to
                    ' empty or 0 rather than extended, and the lookup is cleared for the next
                    ' pick.
                    SipEv = SipEv + If(SipEv.ToString.Trim = "", "", UrtIslemler.OpratorAyrac) + txtoperasyon.EditValue.ToString.Trim
                    treelistRecete.SetFocusedRowCellValue("URTRECOPR", SipEv)
                    treelistRecete.SetFocusedRowCellValue("URTRECISTASYON", "")
                    treelistRecete.SetFocusedRowCellValue("URTRECOPRSURE", 0)
                    treelistRecete.SetFocusedRowCellValue("URTRECSETUPSURE", 0)
                    treelistRecete.SetFocusedRowCellValue("URTRECFASONMALIYET", 0)
                    treelistRecete.SetFocusedRowCellValue("URTRECOPRMALIYET", 0)
                    txtoperasyon.EditValue = Nothing
                End If
            Else
                If txtOperasyonGrup.EditValue IsNot Nothing Then
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Baglan.Open()
                    Dim oprcmd As New SqlCommand
                    oprcmd.Connection = Baglan
                    ' Reads the group's operation codes, each with its description from the route
                    ' table, or an empty text when the route table has none for that code.
                    oprcmd.CommandText = "select URTGRUPROTAKOD,
ISNULL((SELECT TOP 1 URTROTAACIKLAMA FROM " + Islemler.SirketName + "..TURTROTA WITH(NOLOCK) WHERE URTROTAKOD=URTGRUPROTAKOD),'') GRUPADI 
from " + Islemler.SirketName + "..TURTROTAGRUP WITH(NOLOCK) WHERE URTGRUPKOD=@grup"
                    oprcmd.Parameters.AddWithValue("@grup", txtOperasyonGrup.EditValue)
                    Dim dadap As New SqlDataAdapter(oprcmd)
                    Dim dt As New DataTable
                    dadap.Fill(dt)
                    If dt.Rows.Count <> 0 Then
                        Dim SipDt As New DataTable
                        SipDt = TryCast(GridControl3.DataSource, DataTable)
                        ' For each group operation, the code list is rebuilt from the grid,
                        ' leaving out rows whose code equals that operation. The operation is then
                        ' appended, so in the list written to the node its code appears once and
                        ' at the end.
                        For p As Integer = 0 To dt.Rows.Count - 1
                            Dim SipEv As String = ""
                            For i As Integer = 0 To GridViewOpr.DataRowCount - 1
                                If dt(p)(0).ToString().Trim() = GridViewOpr.GetRowCellValue(i, "URTROTAKOD").ToString.Trim Then
                                    Continue For
                                End If
                                SipEv = SipEv + If(SipEv.ToString.Trim = "", "", UrtIslemler.OpratorAyrac) + GridViewOpr.GetRowCellValue(i, "URTROTAKOD").ToString.Trim
                            Next

                            SipDt.Rows.Add(dt(p)(0).ToString().Trim(), "", dt(p)(1).ToString().Trim(), 0, 0)
                            SipEv = SipEv + If(SipEv.ToString.Trim = "", "", UrtIslemler.OpratorAyrac) + dt(p)(0).ToString().Trim()
                            treelistRecete.SetFocusedRowCellValue("URTRECOPR", SipEv)
                            treelistRecete.SetFocusedRowCellValue("URTRECISTASYON", "")
                            treelistRecete.SetFocusedRowCellValue("URTRECOPRSURE", 0)
                            treelistRecete.SetFocusedRowCellValue("URTRECSETUPSURE", 0)
                            treelistRecete.SetFocusedRowCellValue("URTRECFASONMALIYET", 0)
                            treelistRecete.SetFocusedRowCellValue("URTRECOPRMALIYET", 0)
                        Next
                        ' The group box is cleared only when the group returned at least one
                        ' operation.
                        txtOperasyonGrup.EditValue = Nothing
                    End If
                End If
            End If

            OperasyonSure()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Deletes the focused operation grid row when its button is pressed.
    ''' </summary>
    Private Sub RepositoryItemButtonEdit1_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles RepositoryItemButtonEdit1.ButtonClick
        Try
            ' URTRECOPR and, through SaveGridChanges, the station, time and cost lists are rebuilt
            ' from the remaining rows in grid order.
            GridViewOpr.DeleteRow(GridViewOpr.FocusedRowHandle)
            Dim OprEv As String = ""
            For i As Integer = 0 To GridViewOpr.DataRowCount - 1
                OprEv = OprEv + If(OprEv.ToString.Trim = "", "", UrtIslemler.OpratorAyrac) + GridViewOpr.GetRowCellValue(i, "URTROTAKOD").ToString.Trim
            Next
            treelistRecete.SetFocusedRowCellValue("URTRECOPR", OprEv)
            SaveGridChanges()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the operation grid from the focused node's stored lists. With no focused node, or
    ''' one with a negative Id, the grid is emptied and the right panel disabled.
    ''' </summary>
    Private Sub TreeList1_FocusedNodeChanged(sender As Object, e As FocusedNodeChangedEventArgs) Handles treelistRecete.FocusedNodeChanged
        Try
            If treelistRecete.FocusedNode Is Nothing Then
                GridControl3.DataSource = ""
                SplitContainerControl1.Panel2.Enabled = False
                Exit Sub
            End If
            SplitContainerControl1.Panel2.Enabled = True
            If treelistRecete.FocusedNode.Id < 0 Then
                GridControl3.DataSource = ""
                SplitContainerControl1.Panel2.Enabled = False
                Exit Sub
            End If
            ' The node's six fields are split on semicolons. A missing or empty station list
            ' becomes one empty entry, and a missing or empty time or cost list becomes one 0, so
            ' every list has at least one element.
            Dim TmpDtOpr() As String = If(treelistRecete.GetFocusedRowCellValue(colOperasyon) Is Nothing, {""}, treelistRecete.GetFocusedRowCellValue(colOperasyon).ToString.Trim.Split(";"))
            Dim TmpDtSto() As String = If(treelistRecete.GetFocusedRowCellValue("URTRECISTASYON") Is Nothing OrElse treelistRecete.GetFocusedRowCellValue("URTRECISTASYON").ToString.Trim = "", {""}, treelistRecete.GetFocusedRowCellValue("URTRECISTASYON").ToString.Trim.Split(";"))
            Dim TmpDtSur() As String = If(treelistRecete.GetFocusedRowCellValue("URTRECOPRSURE") Is Nothing OrElse treelistRecete.GetFocusedRowCellValue("URTRECOPRSURE").ToString.Trim = "", {"0"}, treelistRecete.GetFocusedRowCellValue("URTRECOPRSURE").ToString.Trim.Split(";"))
            Dim TmpDtStp() As String = If(treelistRecete.GetFocusedRowCellValue("URTRECSETUPSURE") Is Nothing OrElse treelistRecete.GetFocusedRowCellValue("URTRECSETUPSURE").ToString.Trim = "", {"0"}, treelistRecete.GetFocusedRowCellValue("URTRECSETUPSURE").ToString.Trim.Split(";"))
            Dim TmpDtFms() As String = If(treelistRecete.GetFocusedRowCellValue("URTRECFASONMALIYET") Is Nothing OrElse treelistRecete.GetFocusedRowCellValue("URTRECFASONMALIYET").ToString.Trim = "", {"0"}, treelistRecete.GetFocusedRowCellValue("URTRECFASONMALIYET").ToString.Trim.Split(";"))
            Dim TmpDtOdmMly() As String = If(treelistRecete.GetFocusedRowCellValue("URTRECOPRMALIYET") Is Nothing OrElse treelistRecete.GetFocusedRowCellValue("URTRECOPRMALIYET").ToString.Trim = "", {"0"}, treelistRecete.GetFocusedRowCellValue("URTRECOPRMALIYET").ToString.Trim.Split(";"))

            Dim tmpDt As New DataTable
            tmpDt.Columns.Add("URTROTAKOD", GetType(String))
            tmpDt.Columns.Add("URTRECISTASYON", GetType(String))
            tmpDt.Columns.Add("URTROTAACIKLAMA", GetType(String))
            tmpDt.Columns.Add("URTRECOPRSURE", GetType(Decimal))
            tmpDt.Columns.Add("URTRECSETUPSURE", GetType(Decimal))
            tmpDt.Columns.Add("URTRECFASONMALIYET", GetType(Decimal))
            tmpDt.Columns.Add("URTRECOPRMALIYET", GetType(Decimal))
            ' i indexes the station, time and cost lists by position. It advances for every
            ' non-empty operation entry, even one not found in dt3, but not for an empty entry,
            ' which Continue For skips. For example, operations A;B;C with times 5;7 give A 5, B 7
            ' and C 0, because index 2 is past the end; if B is missing from dt3 it gets no row,
            ' yet C still reads index 2.
            Dim i As Integer = 0
            For Each opDt In TmpDtOpr
                If String.IsNullOrEmpty(opDt) Then Continue For

                ' dt3 supplies the operation description by matching its id column, and only the
                ' first match is used.
                For j As Integer = 0 To dt3.Rows.Count - 1
                    If dt3.Rows(j)("id").ToString.Trim = opDt.ToString.Trim Then
                        Dim row = tmpDt.NewRow
                        row("URTROTAKOD") = opDt.ToString.Trim
                        row("URTRECISTASYON") = If(i < TmpDtSto.Length AndAlso Not String.IsNullOrEmpty(TmpDtSto(i)), TmpDtSto(i), "")
                        row("URTROTAACIKLAMA") = dt3.Rows(j)("name").ToString.Trim
                        ' The Decimal columns convert these text values. One that does not convert
                        ' lands in the catch, which empties the grid and reports the error.
                        row("URTRECOPRSURE") = If(i < TmpDtSur.Length, TmpDtSur(i), "0")
                        row("URTRECSETUPSURE") = If(i < TmpDtStp.Length, TmpDtStp(i), "0")
                        row("URTRECFASONMALIYET") = If(i < TmpDtFms.Length, TmpDtFms(i), "0")
                        row("URTRECOPRMALIYET") = If(i < TmpDtOdmMly.Length, TmpDtOdmMly(i), "0")
                        tmpDt.Rows.Add(row)

                        Exit For
                    End If
                Next
                i += 1
            Next

            GridControl3.DataSource = tmpDt
        Catch ex As Exception
            GridControl3.DataSource = ""
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Numbers data rows in both operation grids starting from 1 and aligns the text left. Negative
    ''' handles keep the default indicator.
    ''' </summary>
    Public Sub indicator(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles GridViewOpr.CustomDrawRowIndicator, GridView4.CustomDrawRowIndicator
        Try
            If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
                e.Info.DisplayText = (e.RowHandle + 1).ToString()
                Dim isSel As Boolean = False
                e.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
            End If
        Catch ex As Exception
            Msg.Mesaj(ex.Message, True)
        End Try
    End Sub

    Private Sub txtoperasyon_EditValueChanged(sender As Object, e As EventArgs) Handles txtoperasyon.EditValueChanged, txtOperasyonGrup.EditValueChanged
        Try

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the export form for the recipe tree, passing the form caption, and waits for it to
    ''' close.
    ''' </summary>
    Private Sub BarButtonItem7_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem7.ItemClick
        Try
            Dim f As New ObredexForms.FrmExport(treelistRecete, Me.Text)
            f.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub
End Class
