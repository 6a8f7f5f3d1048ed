' Builds sub-recipes automatically from the recipe tree and keeps the focused tree node's
' operation list in step with the operations grid. The numbering button writes a dotted number
' into each tree node. The sub-recipe function writes a header row, a root detail row, one detail
' row per child and time rows to the company database, recursing into type-2 children with the
' same command. The up, down and delete buttons change the operations grid, then rebuild the
' URTRECOPR text from the URTROTAKOD column and write it back to the focused tree node.
Imports DevExpress.XtraBars
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes
Imports System.Data.SqlClient
Imports ObredexCommon
Partial Public Class FrmRecete
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Otomatik Ürt İşlem"
    Private Sub BarButtonItem18_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem18.ItemClick
        Try
            ' En üst düğümden başlayarak tüm düğümleri numaralandır
            For Each node As TreeListNode In treelistRecete.GetNodeList()
                ' Root nodes get their node Id plus one; for example, a root with Id 0 becomes 1.
                If node.ParentNode Is Nothing Then
                    treelistRecete.SetRowCellValue(node, "URTRECOGE", node.Id + 1)
                Else
                    ' Üst düğümün numarasını hesapla
                    Dim parentNumber As String = If(IsDBNull(node.ParentNode("URTRECOGE")), "", node.ParentNode("URTRECOGE"))
                    treelistRecete.SetRowCellValue(node, "URTRECOGE", parentNumber & "." & node.Id)
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    ' Alt reçete oluştur
    Private Function OtomatikAltReceteOlustur(receteKodu As String, node As TreeListNode, komut As SqlCommand) As String
        Try
            ' Counts existing headers with this recipe code, so a code that is already there is
            ' never created twice.
            komut.CommandText = "SELECT COUNT(*) FROM " & Islemler.SirketName & "..TURTRECKART WHERE URTRECKOD = '" & SqlMetni(receteKodu) & "'"
            Dim ReceteCount As Integer = komut.ExecuteScalar()
            If ReceteCount = 0 Then
                Try
                    ' Alt reçeteye ait kök kartı oluştur
                    komut.CommandText = "INSERT INTO " & Islemler.SirketName & "..TURTRECKART(URTRECKOD,
                    URTRECACIKLAMA,URTRECACIKLAMA2,URTRECACIKLAMA3,
                    URTRECTIPI,URTRECCALFLAG,URTRECDEPOKOD,URTRECMAMKOD,
                    URTRECMAMCINS,URTRECMAMBRM,URTRECMAMMIKTAR,
                    URTRECOZKOD1,URTRECOZKOD2,URTRECOZKOD3,URTRECOZKOD4,URTRECOZKOD5,
                    URTRECREVKOD,URTRECREVTAR,URTRECILKKULKOD,
                    URTRECILKTAR,URTRECSONKULKOD,URTRECSONTAR)
                    VALUES('" & SqlMetni(receteKodu) & "',
                    '" & SqlMetni(node("URTRECSTKCINS").ToString.Trim) & "','','',
                    '2','1','','" & SqlMetni(receteKodu) & "',
                    '" & SqlMetni(node("URTRECSTKCINS").ToString.Trim) & "','" & SqlMetni(node("URTRECSTKBRM").ToString.Trim) & "','1',
                    '','','','','',
                    '','" & con.DateToSting(Now) & "','" & SqlMetni(Islemler.KulKod) & "',
                    '" & con.DateToSting(Now) & "','" & SqlMetni(Islemler.KulKod) & "','" & con.DateToSting(Now) & "')"
                    ' The header is written before any stock-card check. If a check below returns
                    ' early, this header row remains.
                    komut.ExecuteNonQuery()

                    ' Alt ağaç değer kısmı

                    komut.CommandText = "SELECT COUNT(*) FROM STKKART WHERE STKKOD='" & SqlMetni(receteKodu) & "'"
                    ' The recipe code must also exist as a stock code; otherwise the function
                    ' returns that code.
                    Dim StokKartKontrol As Integer = komut.ExecuteScalar()
                    If StokKartKontrol > 0 Then
                    Else
                        ' Eğer Stok Kartı Bulunmuyorsa
                        Return receteKodu
                    End If

                    ' The root detail row uses key 0 and parent 0, with the recipe code as its own
                    ' stock code and the quantity taken from the node.
                    komut.CommandText = "INSERT INTO " & Islemler.SirketName & "..TURTRECDETAY(URTRECKOD,URTRECKEY,URTRECPARENT,URTRECSATIRTIP,
                    URTRECSTKKOD,URTRECSTKCINS,URTRECSTKBRM,URTRECSTKGRUP,
                    URTRECMIKTAR,URTRECMIKTAR2,URTRECMIKTAR3,URTRECEN,
                    URTRECBOY,URTRECKALINLIK,URTRECKALITE,URTRECACIKLAMA,
                    URTRECOPR,URTRECOPRSURE,URTRECSETUPSURE,URTRECISTASYON) 
                    VALUES('" & SqlMetni(receteKodu) & "','0','0',
                    '1','" & SqlMetni(receteKodu) & "','" & SqlMetni(node("URTRECSTKCINS").ToString.Trim) & "','" & SqlMetni(node("URTRECSTKBRM").ToString.Trim) & "',
                    '','" & con.DecimalToSting(node("URTRECMIKTAR").ToString) & "','" & con.DecimalToSting(0) & "',
                    '" & con.DecimalToSting(0) & "','" & con.DecimalToSting(0) & "','" & con.DecimalToSting(0) & "','" & con.DecimalToSting(0) & "',
                    '','','" & SqlMetni(If(IsDBNull(node("URTRECOPR")), "", node("URTRECOPR"))) & "','0','0','" & SqlMetni(node("URTRECISTASYON").ToString.Trim) & "')"
                    komut.ExecuteNonQuery()

                    ' Numbers the children in order, starting at 1, and stores the number in
                    ' URTRECPARENT; the third child gets 3.
                    Dim ikinciSortNo As Integer = 1
                    For Each alt_Node As TreeListNode In node.Nodes
                        Dim StokKodu As String = If(IsDBNull(alt_Node("URTRECSTKKOD")), "", alt_Node("URTRECSTKKOD"))
                        Dim StokCins As String = If(IsDBNull(alt_Node("URTRECSTKCINS")), "", alt_Node("URTRECSTKCINS"))
                        Dim StokBrm As String = If(IsDBNull(alt_Node("URTRECSTKBRM")), "", alt_Node("URTRECSTKBRM"))
                        ' DBNull cells fall back to defaults: empty text, quantity 0 and row type
                        ' 1.
                        Dim Miktar As Decimal = If(IsDBNull(alt_Node("URTRECMIKTAR")), 0, alt_Node("URTRECMIKTAR"))
                        Dim SatirTip As Integer = If(IsDBNull(alt_Node("URTRECSATIRTIP")), 1, alt_Node("URTRECSATIRTIP"))
                        Dim URTRECOPR As String = If(IsDBNull(alt_Node("URTRECOPR")), "", alt_Node("URTRECOPR"))
                        Dim URTRECISTASYON As String = If(IsDBNull(alt_Node("URTRECISTASYON")), "", alt_Node("URTRECISTASYON"))

                        komut.CommandText = "SELECT COUNT(*) FROM STKKART WHERE STKKOD='" & SqlMetni(StokKodu) & "'"
                        StokKartKontrol = komut.ExecuteScalar()
                        ' A child without a stock card stops the loop and returns that child's
                        ' code, so later siblings are not written.
                        If StokKartKontrol > 0 Then
                        Else
                            ' Eğer Stok Kartı Bulunmuyorsa
                            Return StokKodu
                        End If
                        komut.CommandText = "INSERT INTO " & Islemler.SirketName & "..TURTRECDETAY(URTRECKOD,URTRECKEY,URTRECPARENT,URTRECSATIRTIP,
                    URTRECSTKKOD,URTRECSTKCINS,URTRECSTKBRM,URTRECSTKGRUP,
                    URTRECMIKTAR,URTRECMIKTAR2,URTRECMIKTAR3,URTRECEN,
                    URTRECBOY,URTRECKALINLIK,URTRECKALITE,URTRECACIKLAMA,
                    URTRECOPR,URTRECOPRSURE,URTRECSETUPSURE,URTRECISTASYON) 
                    VALUES('" & SqlMetni(receteKodu) & "','0','" & ikinciSortNo & "',
                    '" & SatirTip & "','" & SqlMetni(StokKodu) & "','" & SqlMetni(StokCins) & "','" & SqlMetni(StokBrm) & "',
                    '','" & con.DecimalToSting(Miktar) & "','" & con.DecimalToSting(0) & "',
                    '" & con.DecimalToSting(0) & "','" & con.DecimalToSting(0) & "','" & con.DecimalToSting(0) & "','" & con.DecimalToSting(0) & "',
                    '','','" & SqlMetni(URTRECOPR) & "','0','0','" & SqlMetni(URTRECISTASYON) & "')"
                        komut.ExecuteNonQuery()
                        ' Adds one TURTRECSURE row for each non-empty ';'-separated entry. Every
                        ' row takes the node's own URTRECURTEZGAH and URTRECSURSURE values, not
                        ' the entry text. For example, "A;;B" gives two rows.
                        If Not String.IsNullOrEmpty(URTRECOPR) Then
                            Dim operations As String() = URTRECOPR.Split(";"c)
                            For Each op As String In operations
                                If Not String.IsNullOrEmpty(op) Then
                                    komut.CommandText = "INSERT INTO " & Islemler.SirketName & "..TURTRECSURE(URTRECSURRECKOD,
                                        URTRECSURTEZGAH,URTRECSURSURE,URTRECSURBASLANGIC,URTRECSURBITIS) 
                                        VALUES('" & SqlMetni(receteKodu) & "',
                                        '" & SqlMetni(If(IsDBNull(alt_Node("URTRECURTEZGAH")), "", alt_Node("URTRECURTEZGAH"))) & "','" & con.DecimalToSting(If(IsDBNull(alt_Node("URTRECSURSURE")), 0, alt_Node("URTRECSURSURE"))) & "',
                                        '" & con.DateToSting(CDate("01.01.1900")) & "','" & con.DateToSting(CDate("01.01.1900")) & "')"
                                    komut.ExecuteNonQuery()
                                End If
                            Next
                        End If
                        ' Row type 2 is built as its own sub-recipe by recursion, using the
                        ' child's stock code as the recipe code.
                        If SatirTip = 2 Then
                            Dim altOtomatikRecete As String = OtomatikAltReceteOlustur(StokKodu, alt_Node, komut)
                            If altOtomatikRecete = "" Then
                            Else
                                ' On a nested failure, this level's child code is returned, not
                                ' the deeper code.
                                Return StokKodu
                            End If
                        End If

                        ikinciSortNo += 1
                    Next
                    Return ""
                Catch ex As Exception
                    ' This rethrows to the outer handler, which shows the message. The function
                    ' then returns the recipe code.
                    Throw
                End Try
            End If
        Catch ex As Exception
            ' Every error, including one rethrown from the inner block, ends here and returns the
            ' recipe code, which is not "".
            Msg.Hata("Alt reçete oluşturma hatası: " & ex.Message)
            Return receteKodu
        End Try
    End Function

    ''' <summary>
    ''' Turns Nothing into "" and doubles each single quote, so "a'b" becomes "a''b" inside the
    ''' quoted SQL literals.
    ''' </summary>
    Private Function SqlMetni(deger As String) As String
        Return If(deger, "").Replace("'", "''")
    End Function
#End Region

#Region "Operasyon"
    Private Sub btnYukari_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnYukari.ItemClick
        Try
            Dim index As Integer = GridViewOpr.FocusedRowHandle
            ' A focused handle of 0 or less cannot move up.
            If index <= 0 Then Return

            If GridViewOpr.RowCount > 0 AndAlso GridViewOpr.SelectedRowsCount > 0 Then
                ' Only the first selected row is moved, even when several rows are selected.
                Dim selectedRowIndex As Integer = GridViewOpr.GetSelectedRows()(0)
                GridViewOpr.CloseEditor()
                GridViewOpr.FocusedColumn = GridViewOpr.Columns(0)
                ' The first row cannot move up.
                If selectedRowIndex > 0 Then
                    Dim selectedRow As DataRow = GridViewOpr.GetDataRow(selectedRowIndex)
                    Dim previousRow As DataRow = GridViewOpr.GetDataRow(selectedRowIndex - 1)

                    ' Geçici bir değişkende satır değerlerini saklayın
                    Dim tempRow As New Dictionary(Of String, Object)
                    ' Copies every column through a dictionary so the two DataRows swap all their
                    ' values in place.
                    For Each column As DataColumn In selectedRow.Table.Columns
                        tempRow(column.ColumnName) = previousRow(column.ColumnName)
                    Next

                    ' Seçili satırı üstteki satır değerleri ile değiştirin
                    For Each column As DataColumn In selectedRow.Table.Columns
                        previousRow(column.ColumnName) = selectedRow(column.ColumnName)
                    Next

                    ' Üstteki satırı seçili satır değerleri ile güncelleyin
                    For Each column As DataColumn In selectedRow.Table.Columns
                        selectedRow(column.ColumnName) = tempRow(column.ColumnName)
                    Next

                    GridViewOpr.FocusedRowHandle = selectedRowIndex
                    GridViewOpr.ShowEditor()
                End If
            End If


            ' The selection then moves from the focused index to the row above it.
            GridViewOpr.UnselectRow(index)
            GridViewOpr.FocusedRowHandle = index - 1
            GridViewOpr.SelectRow(index - 1)

            ''****Sıra No Düzelt
            Dim dt As New DataTable
            dt = TryCast(GridControl3.DataSource, DataTable)
            Dim sirano As String = ""
            For i As Integer = 0 To GridViewOpr.DataRowCount - 1
                ' The separator goes before each code except the first, so the text never starts
                ' with one.
                sirano &= If(sirano.ToString.Trim = "", "", UrtIslemler.OpratorAyrac) & GridViewOpr.GetRowCellValue(i, "URTROTAKOD").ToString.Trim
            Next
            ' A separator is added at the end, and removed again only if the text ends with ';'.
            sirano &= If(sirano.ToString.Trim = "", "", UrtIslemler.OpratorAyrac)
            If sirano.EndsWith(";") Then
                sirano = sirano.Substring(0, sirano.Length - 1)
            End If
            ' Moving up clears the station and sets the durations and costs on the focused tree
            ' node to zero.
            treelistRecete.SetFocusedRowCellValue("URTRECOPR", sirano)
            treelistRecete.SetFocusedRowCellValue("URTRECISTASYON", "")
            treelistRecete.SetFocusedRowCellValue("URTRECOPRSURE", 0)
            treelistRecete.SetFocusedRowCellValue("URTRECSETUPSURE", 0)
            treelistRecete.SetFocusedRowCellValue("URTRECFASONMALIYET", 0)
            treelistRecete.SetFocusedRowCellValue("URTRECOPRMALIYET", 0)
            ' Accepts the swapped values in the grid's DataTable before OperasyonSure runs.
            TryCast(GridControl3.DataSource, DataTable).AcceptChanges()
            OperasyonSure()

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnAsagi_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnAsagi.ItemClick
        Try
            Dim Index As Integer = GridViewOpr.FocusedRowHandle

            If GridViewOpr.RowCount > 0 AndAlso GridViewOpr.SelectedRowsCount > 0 Then
                Dim selectedRowIndex As Integer = GridViewOpr.GetSelectedRows()(0)
                GridViewOpr.CloseEditor()
                GridViewOpr.FocusedColumn = GridViewOpr.Columns(0)
                ' The last row cannot move down.
                If selectedRowIndex < GridViewOpr.RowCount - 1 Then
                    Dim selectedRow As DataRow = GridViewOpr.GetDataRow(selectedRowIndex)
                    Dim nextRow As DataRow = GridViewOpr.GetDataRow(selectedRowIndex + 1)

                    ' Geçici bir değişkende satır değerlerini saklayın
                    Dim tempRow As New Dictionary(Of String, Object)
                    For Each column As DataColumn In selectedRow.Table.Columns
                        tempRow(column.ColumnName) = nextRow(column.ColumnName)
                    Next

                    ' Seçili satırı alttaki satır değerleri ile değiştirin
                    For Each column As DataColumn In selectedRow.Table.Columns
                        nextRow(column.ColumnName) = selectedRow(column.ColumnName)
                    Next

                    ' Alttaki satırı seçili satır değerleri ile güncelleyin
                    For Each column As DataColumn In selectedRow.Table.Columns
                        selectedRow(column.ColumnName) = tempRow(column.ColumnName)
                    Next

                    ' The old row is unselected only in multi-select mode. The new focus uses the
                    ' focused handle plus one, not the selected index.
                    If GridViewOpr.OptionsSelection.MultiSelect = True Then
                        GridViewOpr.UnselectRow(Index)
                    End If
                    GridViewOpr.FocusedRowHandle = Index + 1
                    GridViewOpr.SelectRow(Index + 1)

                    GridViewOpr.ShowEditor()

                    ''****Sıra No Düzelt
                    Dim dt As New DataTable
                    dt = TryCast(GridControl3.DataSource, DataTable)
                    Dim sirano As String = ""
                    For i As Integer = 0 To GridViewOpr.DataRowCount - 1
                        sirano &= If(sirano.ToString.Trim = "", "", UrtIslemler.OpratorAyrac) & GridViewOpr.GetRowCellValue(i, "URTROTAKOD").ToString.Trim
                    Next
                    sirano &= If(sirano.ToString.Trim = "", "", UrtIslemler.OpratorAyrac)
                    If sirano.EndsWith(";") Then
                        sirano = sirano.Substring(0, sirano.Length - 1)
                    End If
                    ' Unlike moving up, this resets only the two duration fields; the station and
                    ' cost fields stay as they are.
                    treelistRecete.SetFocusedRowCellValue("URTRECOPR", sirano)
                    treelistRecete.SetFocusedRowCellValue("URTRECOPRSURE", 0)
                    treelistRecete.SetFocusedRowCellValue("URTRECSETUPSURE", 0)
                    TryCast(GridControl3.DataSource, DataTable).AcceptChanges()
                    OperasyonSure()
                End If
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnSatirSil_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnSatirSil.ItemClick
        Try
            ' With no selection, the focused row is deleted; otherwise every selected row is
            ' deleted.
            If GridViewOpr.SelectedRowsCount = 0 Then
                GridViewOpr.DeleteRow(GridViewOpr.FocusedRowHandle)
            Else
                ' Walks backwards so that deleting a row does not shift the indexes of rows not
                ' yet checked.
                For i As Integer = GridViewOpr.DataRowCount - 1 To 0 Step -1
                    If GridViewOpr.IsRowSelected(i) Then
                        GridViewOpr.DeleteRow(i)
                    End If
                Next
            End If
            ' This rebuild adds no trailing separator. Deleting every row leaves URTRECOPR empty.
            Dim sirano As String = ""
            For i As Integer = 0 To GridViewOpr.DataRowCount - 1
                sirano &= If(sirano.ToString.Trim = "", "", UrtIslemler.OpratorAyrac) & GridViewOpr.GetRowCellValue(i, "URTROTAKOD").ToString.Trim
            Next
            treelistRecete.SetFocusedRowCellValue("URTRECOPR", sirano)
            OperasyonSure()
            ' Grid changes are saved after the tree node and OperasyonSure are updated.
            SaveGridChanges()
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Reçete Notları"
    Private Sub btnSatirEkleNot_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnSatirEkleNot.ItemClick
        Try
            ' Adds a new note row to the notes grid.
            GridViewReceteNotlari.AddNewRow()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnSatirSilNot_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnSatirSilNot.ItemClick
        Try
            ' Deletes only the focused note row, whatever is selected.
            GridViewReceteNotlari.DeleteRow(GridViewReceteNotlari.FocusedRowHandle)
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Operasyonlar"
    Private Sub btnOperasyonBilgileriniGuncelle_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnOperasyonBilgileriniGuncelle.ItemClick
        Try
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
#End Region

End Class
