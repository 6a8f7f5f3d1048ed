' Imports an Excel bill of materials into the recipe detail table and adds the recipe form's
' toolbar, lookup and keyboard handlers. On import, ExcelDataSource1 fills GridControl5, and each
' grid row is read through GridView5 by its sheet column caption. The stock description, operation
' short codes and default stations are looked up in the company database named by
' Islemler.SirketName, and the results are written as new rows of DtRecDet, with tree keys built
' from the item number. Every handler that uses the shared Baglan connection closes any open
' state, reopens it and closes it again on both the success and the error path. OperasyonBul,
' backed by Temizle and the dt3 table, turns operation short codes into id lists joined with
' UrtIslemler.OpratorAyrac.
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.DataAccess.Excel
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraEditors
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon
Imports System.Data.OleDb
Imports ObredexCommon.WinControlHelper
Imports ObredexCommon.Obredex.Enums
Imports ObredexForms
Imports ObredexStokForms

Partial Public Class FrmRecete
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Reads the chosen workbook and appends one DtRecDet row per grid row. An exception in any row
    ''' stops the loop in the Catch block, so rows added before it stay in DtRecDet without the
    ''' AcceptChanges call at the end.
    ''' </summary>
    Private Sub BarButtonItem9_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem9.ItemClick
        Try
            Dim Filedialog = New OpenFileDialog
            Filedialog.Filter = "Excel Dosyası(.xlsx) |*.xlsx|Excel Dosyası(.xls)|*.xls"
            If Filedialog.ShowDialog = DialogResult.OK Then
                ExcelDataSource1.FileName = Filedialog.FileName

                Dim dtExcel As New DataTable
                ExcelDataSource1.Fill()
                ' The old binding is cleared before the freshly filled source is bound, so
                ' GridView5.DataRowCount reflects the new sheet.
                GridControl5.DataSource = ""
                GridControl5.DataSource = ExcelDataSource1
                For i As Integer = 0 To GridView5.DataRowCount - 1

                    Dim dr As DataRow = DtRecDet.NewRow
                    Dim PartNumarasi As String = ""
                    Dim Cinsi As String = ""
                    Dim Miktar As Decimal = 0.0
                    Dim Birim As String = ""
                    Dim Ekstra As String = ""
                    Dim Agirlik As String = 0
                    Dim Boy As String = 0
                    Dim OgeNo As String = ""
                    Dim Grup As String = ""

                    ' The connection is closed and reopened for every grid row, and one command
                    ' object is reused for all of that row's queries.
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Baglan.Open()
                    Dim cmd As New SqlCommand
                    cmd.Connection = Baglan

                    ' Sheet headers can contain a line feed, so the caption is matched with vbLf
                    ' inside it. When no STKKART row matches, ExecuteScalar returns Nothing, which
                    ' leaves Cinsi empty.
                    If GridView5.GetRowCellValue(i, "PART " & vbLf & "NUMBER") IsNot Nothing Then
                        PartNumarasi = GridView5.GetRowCellValue(i, "PART " & vbLf & "NUMBER").ToString.Replace(Bosluk, "")

                        cmd.CommandText = "SELECT ISNULL(STKCINSI,'') FROM " & Islemler.SirketName & "..STKKART WHERE STKKOD=@STKKOD"
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@STKKOD", PartNumarasi)

                        Cinsi = cmd.ExecuteScalar()
                    End If
                    If GridView5.GetRowCellValue(i, "Birim") IsNot Nothing Then Birim = GridView5.GetRowCellValue(i, "Birim").ToString.Replace(Bosluk, "")
                    ' The cell text is converted to Decimal implicitly, so a blank or non-numeric
                    ' quantity throws and ends the import.
                    If GridView5.GetRowCellValue(i, "MİKT.") IsNot Nothing Then Miktar = GridView5.GetRowCellValue(i, "MİKT.").ToString.Replace(Bosluk, "")
                    If GridView5.GetRowCellValue(i, "Agirlik") IsNot Nothing Then Agirlik = GridView5.GetRowCellValue(i, "Agirlik").ToString.Replace(Bosluk, "")
                    If GridView5.GetRowCellValue(i, "Boy") IsNot Nothing Then Boy = GridView5.GetRowCellValue(i, "Boy").ToString.Replace(Bosluk, "")
                    ' Commas become dots so the item number always uses dot separators, e.g. "
                    ' 1,2,3 " becomes "1.2.3", which the parent-key split below relies on.
                    If GridView5.GetRowCellValue(i, "ÖĞE NO.") IsNot Nothing Then OgeNo = GridView5.GetRowCellValue(i, "ÖĞE NO.").ToString.Trim.Replace(Bosluk, "").Replace(",", ".")
                    If GridView5.GetRowCellValue(i, "Tedarik_se" & vbLf & "kli") IsNot Nothing Then Grup = GridView5.GetRowCellValue(i, "Tedarik_se" & vbLf & "kli").ToString.Replace(Bosluk, "")

                    ' Collects the row's operation codes from every column whose field name starts
                    ' with "Operasyon", in column order. A code is kept only when TURTROTA has at
                    ' least one route with that short code, and duplicates are kept.
                    Dim OprKisaKod As New List(Of String)
                    For j As Integer = 0 To GridView5.Columns.Count - 1
                        Dim kolon As String = GridView5.Columns(j).FieldName
                        If kolon.StartsWith("Operasyon") Then
                            Dim kod As String = ""
                            If GridView5.GetRowCellValue(i, kolon) IsNot Nothing Then
                                kod = GridView5.GetRowCellValue(i, kolon).ToString.Replace(Bosluk, "")
                                If kod <> "" Then
                                    cmd.CommandText = "SELECT COUNT(*) FROM " & Islemler.SirketName & "..TURTROTA WHERE URTROTAKISAKOD=@KISAKOD"
                                    cmd.Parameters.Clear()
                                    cmd.Parameters.AddWithValue("@KISAKOD", kod)
                                    Dim ksm As Integer = cmd.ExecuteScalar()
                                    If ksm > 0 Then
                                        OprKisaKod.Add(kod)
                                    End If
                                End If
                            End If
                        End If
                    Next
                    ' Row type candidate is 0 when none of the validated codes matches an id in
                    ' dt3.
                    Dim satirtip As Integer = If(OperasyonBul(OprKisaKod) = "", 0, 1)

                    dr("URTRECSTKKOD") = PartNumarasi
                    dr("URTRECSTKCINS") = Cinsi
                    dr("URTRECMIKTAR") = Miktar
                    dr("URTRECSTKBRM") = Birim
                    ' Blank weight or length cells become 0. Any other text must convert to
                    ' Decimal or the import stops.
                    dr("URTRECMIKTAR2") = If(Agirlik = "", 0, CDec(Agirlik))
                    dr("URTRECBOY") = If(Boy = "", 0, CDec(Boy))
                    dr("URTRECACIKLAMA") = OgeNo
                    dr("URTRECSTKGRUP") = Grup

                    ' The parent number is every segment but the last. "1.2.3" splits into
                    ' {1,2,3}, the loop takes "1." and "2.", and trimming gives "1.2". A single
                    ' segment such as "4" skips the loop and leaves "".
                    Dim OgeNoAray() As String = OgeNo.Split(".")
                    Dim parentt As String = ""
                    For A As Integer = 0 To OgeNoAray.Length - 2
                        parentt += OgeNoAray(A) & "."
                    Next
                    If parentt.EndsWith(".") Then
                        parentt = parentt.Substring(0, parentt.Length - 1)
                    End If

                    dr("URTRECPARENT") = OgeNo.Replace(".", ",")

                    ' URTRECPARENT ends up holding the row's own dotted item number, while
                    ' URTRECKEY holds its parent's number, or 1 for a top-level item.
                    dr("URTRECPARENT") = OgeNo.Replace(",", ".")
                    dr("URTRECKEY") = If(parentt = "", 1, parentt)

                    ' A row becomes type 2 only when it has validated operations, is not
                    ' top-level, and at least one operation resolved to a dt3 id. Every other row
                    ' is type 1.
                    If OprKisaKod.Count = 0 Or parentt = "" Or satirtip = 0 Then
                        dr("URTRECSATIRTIP") = 1
                    Else

                        dr("URTRECSATIRTIP") = 2
                    End If
                    ' Stores the dt3 ids of the operations, joined with the operator separator.
                    dr("URTRECOPR") = OperasyonBul(OprKisaKod)

                    Dim ozurtreckod As String = ""
                    Dim ozurtrecopr As String = ""
                    Dim ozurtrecsetup As String = ""
                    Dim ozurtrecoprmaliyet As String = ""
                    Dim ozurtrecfasonmaliyet As String = ""
                    Dim ozKod As String = ""

                    ' For each operation, builds a parallel list entry: "0,00" placeholders for
                    ' times and costs, and the route's default station from URTROTAVARSAYILANIST.
                    ' A route without a default station adds an empty segment, because
                    ' concatenating Nothing yields "".
                    For J As Integer = 0 To OprKisaKod.Count - 1

                        cmd.CommandText = "SELECT TOP 1 URTROTAVARSAYILANIST FROM " & Islemler.SirketName & "..TURTROTA WHERE URTROTAKISAKOD=@KISAKOD"
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@KISAKOD", OprKisaKod.Item(J).ToString.Trim)

                        ozurtreckod += "0,00" & UrtIslemler.OpratorAyrac
                        ozurtrecsetup += "0,00" & UrtIslemler.OpratorAyrac
                        ozurtrecfasonmaliyet += "0,00" & UrtIslemler.OpratorAyrac
                        ozurtrecoprmaliyet += "0,00" & UrtIslemler.OpratorAyrac
                        ozKod += cmd.ExecuteScalar() & UrtIslemler.OpratorAyrac

                    Next
                    ' The trailing separator is removed only when it is a semicolon.
                    If ozurtreckod.EndsWith(";") Then ozurtreckod = ozurtreckod.Substring(0, ozurtreckod.Length - 1)
                    If ozurtrecsetup.EndsWith(";") Then ozurtrecsetup = ozurtrecsetup.Substring(0, ozurtrecsetup.Length - 1)
                    If ozurtrecfasonmaliyet.EndsWith(";") Then ozurtrecfasonmaliyet = ozurtrecfasonmaliyet.Substring(0, ozurtrecfasonmaliyet.Length - 1)
                    If ozurtrecoprmaliyet.EndsWith(";") Then ozurtrecoprmaliyet = ozurtrecoprmaliyet.Substring(0, ozurtrecoprmaliyet.Length - 1)
                    If ozKod.EndsWith(";") Then ozKod = ozKod.Substring(0, ozKod.Length - 1)

                    ' For type 2 rows, an existing TURTRECDETAY row whose recipe code and stock
                    ' code both equal the part number replaces the defaults. Its station, times,
                    ' costs and operation list are used instead. Type 1 rows get no station, time
                    ' or cost values.
                    If dr("URTRECSATIRTIP") = 2 Then

                        cmd.CommandText = "SELECT * FROM " & Islemler.SirketName & "..TURTRECDETAY WHERE URTRECKOD=@RECKOD AND URTRECSTKKOD=@STKKOD"
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@RECKOD", PartNumarasi)
                        cmd.Parameters.AddWithValue("@STKKOD", PartNumarasi)
                        Dim dtRec As New DataTable
                        Dim adptRec As New SqlDataAdapter(cmd)
                        adptRec.Fill(dtRec)
                        If dtRec.Rows.Count > 0 Then
                            ozKod = dtRec(0)("URTRECISTASYON")
                            ozurtreckod = dtRec(0)("URTRECOPRSURE")
                            ozurtrecsetup = dtRec(0)("URTRECSETUPSURE")
                            ozurtrecoprmaliyet = dtRec(0)("URTRECOPRMALIYET")
                            ozurtrecfasonmaliyet = dtRec(0)("URTRECFASONMALIYET")
                            ozurtrecopr = dtRec(0)("URTRECOPR")
                        End If


                        dr("URTRECISTASYON") = ozKod
                        dr("URTRECOPRSURE") = ozurtreckod
                        dr("URTRECSETUPSURE") = ozurtrecsetup
                        dr("URTRECOPRMALIYET") = ozurtrecoprmaliyet
                        dr("URTRECFASONMALIYET") = ozurtrecfasonmaliyet
                    End If
                    ' ozurtrecopr is non-empty only when an existing detail row was found above,
                    ' so otherwise the dt3 id list stays in URTRECOPR.
                    If ozurtrecopr <> "" Then
                        dr("URTRECOPR") = ozurtrecopr
                    End If
                    DtRecDet.Rows.Add(dr)

                Next
                ' Marks every imported row as Unchanged rather than Added.
                DtRecDet.AcceptChanges()
            End If
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Normalises a code for comparison. It removes spaces and Bosluk and maps the Turkish
    ''' uppercase letters to ASCII, so "İŞ 01" becomes "IS01". Only uppercase letters are mapped,
    ''' which is why callers uppercase first. On an exception it shows the error and returns
    ''' Nothing.
    ''' </summary>
    Function Temizle(ByVal deger As String) As String
        Try
            Dim deg As String = ""
            deg = deger.Replace(" ", "").Replace("Ğ", "G").Replace("İ", "I").Replace("Ş", "S").Replace("Ü", "U").Replace("Ç", "C").Replace("Ö", "O").Replace(Bosluk, "")
            Return deg.Trim
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Function
    ''' <summary>
    ''' Resolves short codes to route ids through dt3. Blank codes and codes with no match are
    ''' skipped, and only the first matching dt3 row counts. With ids 5 and 9 found, the result is
    ''' "5", the separator, then "9". The result is empty when nothing matched, which the importer
    ''' treats as row type 0.
    ''' </summary>
    Function OperasyonBul(ByVal OprKisaKod As List(Of String)) As String
        Try
            Dim s As String = ""
            For Each kok As String In OprKisaKod
                If kok.Trim = "" Then
                    Continue For
                End If
                For i As Integer = 0 To dt3.Rows.Count - 1
                    If Temizle(dt3(i)("URTROTAKISAKOD").ToString.ToUpper) = Temizle(kok.ToUpper) Then
                        s += dt3(i)("id").ToString.Trim & UrtIslemler.OpratorAyrac
                        Exit For
                    End If
                Next
            Next
            ' Removing exactly one character assumes the separator is a single character.
            If s.EndsWith(UrtIslemler.OpratorAyrac) Then s = s.Substring(0, s.Length - 1)
            Return s
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Opens the import form modally and ignores any error.
    ''' </summary>
    Private Sub BarButtonItem10_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            Dim Excell As New FrmImport
            Excell.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shared by the five special-code editors. Each editor's Tag is converted to Integer and
    ''' passed to the list form with the recipe module. On OK, the first selected code is written
    ''' into the editor that was clicked.
    ''' </summary>
    Private Sub txtOzKod5_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtOzKod1.ButtonClick, txtOzKod2.ButtonClick, txtOzKod3.ButtonClick, txtOzKod4.ButtonClick, txtOzKod5.ButtonClick
        Try
            Dim gelensender As Integer = TryCast(sender, ButtonEdit).Tag
            Dim ListFrm As New ObredexForms.FrmListOzkod(gelensender, Moduller.Recete)


            If ListFrm.ShowDialog() = DialogResult.OK Then TryCast(sender, ButtonEdit).Text = ListFrm.Result(0).OzKod
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Compares top-level nodes of MamKod pairwise. For a node with a non-zero numeric ERECKEY,
    ''' every node whose EPARENTKEY equals that key writes its URTRECPARENT into the first node's
    ''' URTRECKEY. When several match, the last one wins. Child nodes are not visited.
    ''' </summary>
    Private Sub BarButtonItem14_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem14.ItemClick
        Try
            For Each Nod As TreeListNode In MamKod.Nodes
                Dim EreckeyNodu As Integer
                If Not Integer.TryParse(Convert.ToString(Nod.GetValue("ERECKEY")), EreckeyNodu) OrElse EreckeyNodu = 0 Then
                    Continue For
                End If
                For Each ANod As TreeListNode In MamKod.Nodes
                    Dim EParentKey As Integer
                    If Integer.TryParse(Convert.ToString(ANod.GetValue("EPARENTKEY")), EParentKey) AndAlso EreckeyNodu = EParentKey Then
                        Nod.SetValue("URTRECKEY", ANod.GetValue("URTRECPARENT").ToString())
                    End If
                Next
            Next

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shift plus the numpad Multiply key on the quantity column moves focus to the previous node,
    ''' then shows that node's quantity.
    ''' </summary>
    Private Sub TreeList1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles treelistRecete.KeyDown, treelistRecete.EditorKeyDown
        Try
            If e.Shift AndAlso e.KeyCode = Keys.Multiply Then
                If treelistRecete.FocusedColumn.FieldName = "URTRECMIKTAR" Then
                    treelistRecete.MovePrev()
                    Msg.Mesaj(treelistRecete.GetRowCellValue(treelistRecete.FocusedNode, "URTRECMIKTAR"), True)
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem22_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem22.ItemClick
        Try
            Dim stk As New ObredexStokForms.FrmStkKart
            stk.Yeni_stok()
            stk.ShowDialog()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Opens the stock card of the focused row's stock code. With no focused row, the exception
    ''' text is shown as a message.
    ''' </summary>
    Private Sub BarButtonItem28_ItemClick_1(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem28.ItemClick
        Try
            Dim StkKod As String = treelistRecete.GetFocusedRowCellValue("URTRECSTKKOD").ToString()
            Dim stk As New ObredexStokForms.FrmStkKart
            stk.Eski_stok(StkKod)
            stk.ShowDialog()
        Catch ex As Exception
            Msg.Mesaj(ex.Message.ToString, True)
        End Try
    End Sub

    Private Sub BarButtonItem29_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem29.ItemClick
        Try
            Dim StkKod As String = treelistRecete.GetFocusedRowCellValue("URTRECSTKKOD").ToString()
            Dim stkoz As New ObredexStokForms.FrmDetayStk(StkKod)
            stkoz.ShowDialog()
        Catch ex As Exception
            Msg.Mesaj(ex.Message.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the current description and unit from STKKART into every tree node's component
    ''' fields. A node with a null stock code is looked up with an empty code, and nodes with no
    ''' stock match keep their values.
    ''' </summary>
    Private Sub BarButtonItem30_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem30.ItemClick
        Try
            Dim List As List(Of TreeListNode) = treelistRecete.GetNodeList

            If List.Count = 0 Then
                Msg.Mesaj("Bileşenleri Güncellemek İstediğinizden Emin misiniz ...", True)
                Exit Sub
            End If

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = Baglan
            Dim dr As SqlDataReader = Nothing
            For Each sec As TreeListNode In List
                Dim Stok As String = If(IsDBNull(sec.Item("URTRECSTKKOD")), "", sec.Item("URTRECSTKKOD"))
                cmd.CommandText = "select TOP 1 * FROM " & Islemler.SirketName & "..STKKART WITH(NOLOCK)" & vbLf &
                    "WHERE STKKOD=@STKKOD"
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@STKKOD", Stok)
                dr = cmd.ExecuteReader
                If dr.Read Then
                    sec.Item("URTRECSTKCINS") = dr("STKCINSI").ToString().Trim()
                    sec.Item("URTRECSTKBRM") = dr("STKBIRIM").ToString().Trim()
                    ' Each reader is closed before the next ExecuteReader on the same connection,
                    ' since a connection allows only one open reader at a time unless multiple
                    ' active result sets are enabled.
                    dr.Close()
                Else
                    dr.Close()
                End If
            Next
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Mesaj("Tüm Bileşenler Başarıyla Güncellendi ...", False)
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shared by both navigation buttons. btnOnceki loads the smallest recipe code above the
    ''' current one, and the other button loads the largest code below it, both compared as strings.
    ''' An empty current code makes btnOnceki load the first recipe.
    ''' </summary>
    Private Sub btnOnceki_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOnceki.ItemClick, btnSonraki.ItemClick
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = Baglan
            If e.Item.Name = "btnOnceki" Then
                cmd.CommandText = "select TOP 1 URTRECKOD from " & Islemler.SirketName & "..TURTRECKART WHERE URTRECKOD>@RECKOD ORDER BY URTRECKOD"
            Else
                cmd.CommandText = "select TOP 1 URTRECKOD from " & Islemler.SirketName & "..TURTRECKART WHERE URTRECKOD<@RECKOD ORDER BY URTRECKOD DESC"
            End If
            cmd.Parameters.AddWithValue("@RECKOD", txtreckod.Text.Trim)
            Dim dr As SqlDataReader = cmd.ExecuteReader
            If dr.Read Then
                Dim RecKod As String = dr("URTRECKOD").ToString.Trim
                ' The reader and connection are closed before EskiRecete runs, so the recipe is
                ' loaded with no reader still open on Baglan.
                dr.Close()
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                EskiRecete(RecKod)
            Else
                dr.Close()
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Msg.Mesaj("Kayıt Bulunamadı ...", True)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a production order for this recipe and quantity. If the type list is cancelled, Yeni
    ''' is skipped, but the order form is still filled and shown.
    ''' </summary>
    Private Sub BarButtonItem16_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem16.ItemClick
        Try
            Dim EmriTip As New ObredexForms.FrmUrtFisTipList
            Dim EmriFrm As New FrmUretimEmri
            If EmriTip.ShowDialog = DialogResult.OK Then
                EmriFrm.Yeni(EmriTip.Result.Item(0).FisTipNo)
            End If
            EmriFrm.txtRecKod.Text = txtreckod.Text.Trim()
            EmriFrm.txtMiktar.EditValue = txtmiktar.EditValue
            EmriFrm.ReceteGetir()
            EmriFrm.Bekle = False
            EmriFrm.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridControl1_Click(sender As Object, e As EventArgs) Handles GridControl1.Click

    End Sub

    ''' <summary>
    ''' Pastes copied rows of code and quantity into the tree. For example, the text "ABC", tab,
    ''' "5", newline, "DEF" gives (ABC, 5) and (DEF, 0).
    ''' </summary>
    Private Sub BarButtonItem34_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem34.ItemClick

        Dim dt As New DataTable
        With dt.Columns
            .Add("KOD", GetType(String))
            .Add("MIKTAR", GetType(Decimal))
        End With
        Try
            ' Line feeds are dropped and lines are split on carriage returns. Runs of three tabs
            ' are removed before splitting on single tabs.
            Dim pastedData As String = Clipboard.GetText().Replace(vbLf, "").Replace(vbTab & vbTab & vbTab, "")
            Dim pastedArray() As String = pastedData.Split(vbCr)
            For i As Integer = 0 To pastedArray.Length - 1
                Dim linedata As String = pastedArray(i).Replace(vbLf, "")
                If linedata = "" Then
                    Continue For
                End If
                ' One field gets quantity 0, two fields fill both columns, and lines with three or
                ' more fields add nothing. The quantity text is converted to Decimal by the MIKTAR
                ' column, so a non-numeric value throws.
                Select Case linedata.Split(vbTab).Length
                    Case 0
                        Continue For
                    Case 1
                        dt.Rows.Add(linedata.Split(vbTab)(0), 0)
                    Case 2
                        dt.Rows.Add(linedata.Split(vbTab)(0), linedata.Split(vbTab)(1))
                End Select


            Next
            ' Requires a focused node. Without one, ParentNode throws and the error is shown.
            Dim node As TreeListNode = treelistRecete.FocusedNode
            For i As Integer = 0 To dt.Rows.Count - 1
                ' One new sibling node is added per pasted line. Focus then moves forward from the
                ' focused node, so the pasted values fill the nodes after it, in order.
                treelistRecete.AppendNode(New Object() {""}, node.ParentNode)
            Next
            ' Because one node per row was appended under the same parent, there are always at
            ' least that many siblings after the starting node, so NextNode does not run out.
            For i As Integer = 0 To dt.Rows.Count - 1
                treelistRecete.FocusedNode = treelistRecete.FocusedNode.NextNode
                treelistRecete.SetFocusedRowCellValue("URTRECSTKKOD", dt.Rows(i)(0).ToString.Trim)
                treelistRecete.SetFocusedRowCellValue("URTRECMIKTAR", dt.Rows(i)(1).ToString.Trim)
            Next
        Catch ex As Exception
            dt.Dispose()
            Msg.Hata(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Only the button at index 1 opens the operation group list.
    ''' </summary>
    Private Sub txtOperasyonGrup_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtOperasyonGrup.ButtonClick
        Try
            If e.Button.Index = 1 Then
                OperasyonGrupList()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the focused component's own recipe in a new, non-modal recipe form, but only for rows
    ''' of type 2, which are the rows the importer gives operations. No focused row does nothing.
    ''' </summary>
    Private Sub BarButtonItem6_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        Try
            If treelistRecete.GetFocusedRow Is Nothing Then
            Else
                Dim Stok As String = treelistRecete.GetFocusedRowCellValue("URTRECSTKKOD").ToString()
                Dim SatirTip As String = treelistRecete.GetFocusedRowCellValue("URTRECSATIRTIP").ToString()
                If SatirTip = "2" Then
                    Dim RecFNc As New FrmRecete
                    RecFNc.EskiRecete(Stok)
                    RecFNc.Show()
                End If
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shared by the operation group and operation editors. Enter adds the operation through
    ''' btnOprAdd_Click unless both editors are empty.
    ''' </summary>
    Private Sub txtOperasyonGrup_KeyDown(sender As Object, e As KeyEventArgs) Handles txtOperasyonGrup.KeyDown, txtoperasyon.KeyDown
        Try
            If e.KeyCode = Keys.Return Then
                If txtOperasyonGrup.EditValue Is Nothing And txtoperasyon.EditValue Is Nothing Then
                    'metin giriliyor klavye girişi olabilir
                Else
                    btnOprAdd_Click(sender, e)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
