' Handles the production-order form's component tree and its header lookups. Picker dialogs copy a
' chosen code into a text box, and tree buttons expand, fit, export or edit rows. Deleting a row
' removes it from TURTEMRHAR, together with all child rows for a recipe node, then logs, notifies
' and reloads the order through Eski. Database handlers share the form's Baglan connection: they
' close it if it is open and reopen it first. txtRefNo carries the order id, and "0" blocks adding
' components. The last helpers validate and number work-order operation sequences and check
' whether a serial number is free.
Imports ObredexForms
Imports ObredexCommon.Obredex.Data
Imports ObredexCommon.Obredex.Editors
Imports System.Data.SqlClient
Imports System.Linq
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraTreeList.Columns
Imports ObredexCommon
Imports ObredexCommon.Obredex.Enums
Imports ObredexCommon.Obredex.Data.TTech
Imports ObredexCommon.Obredex.Data.TTech.Manage

Partial Public Class FrmUretimEmri
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' One handler serves all three special-code boxes. Each box's Tag supplies the integer passed
    ''' to the list form, so the Tag must hold a number; otherwise CInt throws and Msg.Hata reports
    ''' it. Only the first selected result is copied.
    ''' </summary>
    Private Sub txtOzKod1_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles txtOzKod1.ButtonClick, txtOzKod2.ButtonClick, txtOzKod3.ButtonClick
        Try
            Dim muh As New FrmListOzkod(CInt(CType(sender, ButtonEdit).Tag), Moduller.Uretim)
            If muh.ShowDialog = Windows.Forms.DialogResult.OK Then
                CType(sender, ButtonEdit).Text = muh.Result(0).OzKod
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Only an edit to URTRECDEPMIKTAR changes anything here: that cell is capped at the row's
    ''' URTRECMIKTAR. For example, with URTRECMIKTAR 5, an entered 8 is set back to 5, while 3 or 5
    ''' stay as entered. The other numeric columns are converted first, so a DBNull in any of them
    ''' makes CDec throw, the exception is swallowed, and no cap is applied.
    ''' </summary>
    Public Sub yantopla(e As CellValueChangedEventArgs)
        Try
            Dim node As TreeListNode
            If e.Node IsNot Nothing Then

                Dim urunstokkodu As String = e.Node.Item("URTRECSTKBRM").ToString.Trim
                Dim recmiktar As String = ""
                ' URTRECMIKTAR goes through Decimal into a string. A DBNull becomes an empty
                ' string, which CDec rejects.
                Dim stkmiktar As String = CStr(CDec(If(IsDBNull(e.Node.Item("URTRECMIKTAR")), "", e.Node.Item("URTRECMIKTAR")).ToString.Trim))

                Dim stkmiktar2 As Decimal = CDec(e.Node.Item("URTRECMIKTAR2"))
                Dim stkmiktar3 As Decimal = CDec(e.Node.Item("URTRECMIKTAR3"))
                Dim recen As Decimal = CDec(e.Node.Item("URTRECEN"))
                Dim recboy As Decimal = CDec(e.Node.Item("URTRECBOY"))
                Dim deger As Decimal = CDec(e.Node.Item("URTRECKALINLIK"))
                Dim mamulbirimi As String = CStr(e.Node.Item("URTRECSTKKOD"))
                If e.Column.FieldName = "URTRECDEPMIKTAR" Then
                    If CDbl(stkmiktar) < CDec(e.Value.ToString()) Then
                        TreeListUretimEmri.SetRowCellValue(e.Node, "URTRECDEPMIKTAR", stkmiktar)
                    End If

                    For Each node In e.Node.Nodes

                    Next
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnTumunuGenislet_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTumunuGenislet.ItemClick
        Try
            TreeListUretimEmri.ExpandAll()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnTumunuDaralt_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTumunuDaralt.ItemClick
        Try
            TreeListUretimEmri.CollapseAll()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnArayaSatirEkle_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnArayaSatirEkle.ItemClick
        Try
            ' Parent id -1 makes AppendNode add a root-level node holding one empty value, at the
            ' end of the top level rather than under the focused node. Nothing is written to the
            ' database.
            TreeListUretimEmri.AppendNode(New Object() {""}, -1)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnSatirEkle_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSatirEkle.ItemClick
        Try
            ' A reference number of "0" marks an order that is not yet saved. Components need a
            ' real id because the add form receives txtRefNo's value.
            If txtRefNo.Text.Trim = "0" Then
                Msg.Mesaj("Kayıt Edilmemiş Üretim Emri Bileşen Listesine Ekleme Yapılamaz ...", True)
                Exit Sub
            End If
            ' URTRECSATIRTIP 1 on a node that has a parent marks a material row, which may not get
            ' children; a root node of type 1 is still allowed. With no focused node this throws,
            ' and Msg.Hata reports it.
            Dim UrunDenetle As String = CStr(TreeListUretimEmri.FocusedNode.Item("URTRECSATIRTIP"))
            If CDbl(UrunDenetle) = 1 And TreeListUretimEmri.FocusedNode.ParentNode IsNot Nothing Then
                Msg.Mesaj("Bileşen Tipi Malzeme Olan Bir Satıra Ekleme Yapamazsınız ...", True)
                Exit Sub
            End If
            Dim bilesenekle As New FrmUretimEmriBilesenEkle(TreeListUretimEmri.FocusedNode, CType(txtRefNo.EditValue, Integer))

            ' On OK the whole order is reloaded from its reference number, so the tree is rebuilt
            ' after the dialog closes.
            If bilesenekle.ShowDialog = Windows.Forms.DialogResult.OK Then
                Eski(CInt(txtRefNo.Text.Trim))
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnSatirSil_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSatirSil.ItemClick
        Try
            ' Refuses to delete the only child of a parent, so each recipe keeps at least one
            ' item. A focused root node has no ParentNode, so the check throws, the exception is
            ' swallowed, and nothing is deleted.
            If TreeListUretimEmri.FocusedNode.ParentNode.Nodes.Count = 1 Then
                Msg.Mesaj("Reçete Altında Bulunan Son Öge Silinemez ...", True)
                Exit Sub
            Else
                If Msg.Sor("Satırı Silmek İstediğinizden Emin Misiniz ...", True) = Windows.Forms.DialogResult.OK Then
                    ' The shared connection is closed first if it is open, so Open is never called
                    ' on an already open connection.
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Baglan.Open()

                    Dim komut As New SqlCommand
                    komut.Connection = Baglan
                    Dim OgeNo As String = TreeListUretimEmri.GetFocusedRowCellValue("URTEMRHAROGENO").ToString
                    Dim Stokkod As String = TreeListUretimEmri.GetFocusedRowCellValue("URTRECSTKKOD").ToString

                    Dim UretimEmriLog As New ManageUretim(komut, Islemler.MasterName, Islemler.KulKod, Islemler.SirketName)
                    Dim Bildirim As New ManageBildirim(komut, Islemler.MasterName, Islemler.KulKod, Islemler.KulAdi, Islemler.SirketName)
                    komut.Parameters.AddWithValue("@FisId", txtRefNo.Text.Trim)
                    komut.Parameters.AddWithValue("@OgeNo", OgeNo)
                    komut.Parameters.AddWithValue("@StokKod", Stokkod)
                    ' A focused node without children is treated as a material line: only its own
                    ' row is deleted, and it is logged as a material deletion.
                    If TreeListUretimEmri.FocusedNode.Nodes.Count = 0 Then
                        komut.CommandText = "DELETE FROM " & Islemler.SirketName & "..TURTEMRHAR WHERE URTEMRHARFISID=@FisId AND URTEMRHAROGENO=@OgeNo AND URTEMRHARSTKKOD=@StokKod"
                        komut.ExecuteNonQuery()
                        ' Parameters are cleared so that the command object, which was also given
                        ' to the log and notification helpers, no longer carries @FisId, @OgeNo
                        ' and @StokKod.
                        komut.Parameters.Clear()
                        UretimEmriLog.InsertUrtLog(Now, UrtLogKonu.UretimEmriMalzemeSil, Stokkod, "", CInt(txtRefNo.Text.Trim), 0, Islemler.KulKod, OgeNo & " Öge Numaralı Malzeme Satırı Silindi.", "", "", "", "", 0, 0, 0, 0, 0, "")
                        Bildirim.BildirimYaz(BildirimIslem.Uretim, UrtLogKonu.UretimEmriMalzemeSil, NotifyType.BaskaKonu, txtStkKod.Text.Trim, CInt(txtRefNo.Text.Trim), "")
                    Else
                        komut.CommandText = "DELETE FROM " & Islemler.SirketName & "..TURTEMRHAR WHERE URTEMRHARFISID=@FisId AND URTEMRHAROGENO=@OgeNo AND URTEMRHARSTKKOD=@StokKod"
                        komut.ExecuteNonQuery()
                        komut.CommandText = "DELETE FROM " & Islemler.SirketName & "..TURTEMRHAR WHERE URTEMRHARFISID=@FisId AND URTEMRHAROGENO LIKE @OgeNo + '.%'"
                        komut.ExecuteNonQuery()
                        komut.Parameters.Clear()
                        UretimEmriLog.InsertUrtLog(Now, UrtLogKonu.UretimEmriReceteSil, Stokkod, "", CInt(txtRefNo.Text.Trim), 0, Islemler.KulKod, OgeNo & " Öge Numaralı Reçete Satırı Silindi.", "", "", "", "", 0, 0, 0, 0, 0, "")
                        Bildirim.BildirimYaz(BildirimIslem.Uretim, UrtLogKonu.UretimEmriReceteSil, NotifyType.BaskaKonu, txtStkKod.Text.Trim, CInt(txtRefNo.Text.Trim), "")
                    End If
                    ' Reloads the order so the tree shows the deletion. Any failure in this
                    ' handler is swallowed without a message.
                    Eski(CInt(txtRefNo.Text.Trim))
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnOtoGenislikBilesen_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOtoGenislikBilesen.ItemClick
        Try
            TreeListUretimEmri.BestFitColumns()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnDisaVerBilesen_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDisaVerBilesen.ItemClick
        Try
            Dim exportliste As New FrmExport(TreeListUretimEmri, Text)
            exportliste.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtMamDepo_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles txtMamDepo.ButtonClick
        Try
            Dim muh As New FrmListDepo()
            If muh.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Copies the first selected warehouse code into whichever box raised the event.
                CType(sender, ButtonEdit).Text = muh.Result(0).DepKod
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub txtEvrakNo2_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles txtEvrakNo2.ButtonClick
        Try
            ' Button index 0 picks an order line. Any other button opens the order whose tracking
            ' number is typed in the box.
            If e.Button.Index = 0 Then

                Dim muh As New ObredexOrderForms.FrmSiparisKalemList(ObredexOrderForms.FrmSiparisKalemList.GC.Giden,
                                                                  ObredexOrderForms.FrmSiparisKalemList.TeslimTipi.Müşteri,
                                                                  True)
                If muh.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' Only the tracking number of the first selected line is copied.
                    txtEvrakNo2.Text = muh.IResult(0).TakipNo
                End If
            Else
                If txtEvrakNo2.Text.Trim = "" Then
                    Msg.Mesaj("Lütfen Geçerli Bir Sipariş Takip Numarası Giriniz ..", True)
                    Exit Sub
                End If
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()

                Dim komut As New SqlClient.SqlCommand
                komut.Connection = Baglan

                Dim takipno As Integer = 0
                ' Only a line with SIPHARAKFLAG 1 and SIPHARGCFLAG 2 qualifies. The first match's
                ' SIPHARREFNO is the order to open.
                komut.CommandText = "SELECT  TOP 1 * FROM " & Islemler.SirketName & "..SIPHAR WHERE SIPHARAKFLAG=1 AND SIPHARGCFLAG=2 AND  SIPHARTAKIPNO=@TakipNo"
                komut.Parameters.AddWithValue("@TakipNo", txtEvrakNo2.Text.Trim)
                Dim oku As SqlDataReader = komut.ExecuteReader
                If oku.Read Then
                    takipno = CInt(oku("SIPHARREFNO").ToString)
                    oku.Close()
                Else
                    oku.Close()

                End If
                ' takipno stays 0 when no row matched. A stored reference of 0 gets the same
                ' message.
                If takipno = 0 Then
                    Msg.Mesaj("Lütfen Geçerli Bir Sipariş Takip Numarası Giriniz ..", True)
                    Exit Sub
                Else

                    Dim form As New ObredexOrderForms.FrmSiparis()
                    form.Eski(takipno)
                    form.ShowDialog()
                End If



            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtRecKod_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles txtRecKod.ButtonClick
        Try
            ' Button 0 picks a recipe and copies its fields into the header. The other button is
            ' shown only while the code box has text, and it opens the recipe card.
            If e.Button.Index = 0 Then
                'Reçete kodu için arama ekranı
                Dim muh As New FrmReceteList(String.Empty, ObredexCommon.Obredex.Enums.ReceteType.Normal, True)
                If muh.ShowDialog = Windows.Forms.DialogResult.OK Then
                    txtRecKod.Text = muh.Result(0).RecKod
                    txtRecAciklama.Text = muh.Result(0).RecAdi
                    txtBirim.Text = muh.Result(0).RecBirim
                    txtStkKod.Text = muh.Result(0).RecStkKod
                    txtStkCinsi.Text = muh.Result(0).RecStkCinsi
                    txtMiktar.EditValue = If(muh.Result(0).RecMiktar = 0, 0, muh.Result(0).RecMiktar)
                End If
            Else
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                Dim komut As New SqlClient.SqlCommand
                komut.Connection = Baglan
                Dim RecSql As SqlDataReader
                komut.CommandText = "select * from " & Islemler.SirketName & "..TURTRECKART WITH(NOLOCK) WHERE URTRECKOD=@RecKod"
                komut.Parameters.AddWithValue("@RecKod", txtRecKod.Text.Trim)
                RecSql = komut.ExecuteReader
                If RecSql.Read Then
                    ' A URTRECCALFLAG of "0" marks the recipe as not in use, so the card is not
                    ' opened. The reader and the connection are closed on every branch before any
                    ' message or form appears.
                    If RecSql("URTRECCALFLAG").ToString.Trim = "0" Then
                        RecSql.Close()
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                        Msg.Mesaj("Belirtmiş Olduğunuz Reçete Kartı Çalışma Durumu Kapalı ...", True)
                        Exit Sub
                    End If
                    RecSql.Close()
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    ' The splash screen covers loading through EskiRecete and is closed once the
                    ' recipe form is shown non-modally.
                    DevExpress.XtraSplashScreen.SplashScreenManager.ShowSkinSplashScreen("Lütfen Bekleyiniz ...", "Reçete Kartı Yükleniyor ...")
                    Dim Recete As New FrmRecete
                    Recete.EskiRecete(txtRecKod.Text.Trim)
                    Recete.Show()
                    DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm()
                Else
                    RecSql.Close()
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Msg.Mesaj("Geçersiz Reçete Kodu ...", True)
                End If
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Emri txtRecKod'daki reçeteyle doldurur, reçete seçicisinin yaptığı gibi: açıklama, birim, mamul kodu ve adı.
    ''' Miktar çağıranın verdiği gibi kalır.
    ''' </summary>
    Public Sub ReceteGetir()
        Try
            ' Uses its own connection built from the command's connection string instead of
            ' Baglan, and the Using blocks close both the reader and the connection. When no
            ' recipe matches, the header fields keep their current values.
            Using Bag As New SqlConnection(Islemler.Command.Connection.ConnectionString)
                Bag.Open()
                Dim komut As New SqlCommand("select * from " & Islemler.SirketName & "..TURTRECKART WITH(NOLOCK) WHERE URTRECKOD=@RecKod", Bag)
                komut.Parameters.AddWithValue("@RecKod", txtRecKod.Text.Trim)
                Using RecSql As SqlDataReader = komut.ExecuteReader
                    If RecSql.Read Then
                        txtRecAciklama.Text = RecSql("URTRECACIKLAMA").ToString.Trim
                        txtBirim.Text = RecSql("URTRECMAMBRM").ToString.Trim
                        txtStkKod.Text = RecSql("URTRECMAMKOD").ToString.Trim
                        txtStkCinsi.Text = RecSql("URTRECMAMCINS").ToString.Trim
                    End If
                End Using
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clearing the code empties every dependent header field, zeroes the quantity and hides the
    ''' open-recipe button. Any non-blank text shows the button again.
    ''' </summary>
    Private Sub txtRecKod_TextChanged(sender As Object, e As EventArgs) Handles txtRecKod.TextChanged
        Try
            If txtRecKod.Text.Trim = "" Then
                txtRecKod.Properties.Buttons(1).Visible = False
                ' When the text was only spaces, setting it to "" re-enters this handler. The
                ' second pass takes the same branch and stops there, because Text no longer
                ' changes.
                txtRecKod.Text = ""
                txtRecAciklama.Text = ""
                txtBirim.Text = ""
                txtStkKod.Text = ""
                txtStkCinsi.Text = ""
                txtMiktar.EditValue = 0
            Else
                txtRecKod.Properties.Buttons(1).Visible = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnListe_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnListe.ItemClick
        Try
            Using muh As New FrmUretimEmirList(True)
                If muh.ShowDialog = Windows.Forms.DialogResult.OK Then

                    ' When Bekle is True, the user must confirm before the chosen order replaces
                    ' the one on screen. Cancelling leaves the form as it is.
                    If Bekle Then
                        If Msg.Sor(Msg.AskAdd, True) = Windows.Forms.DialogResult.OK Then
                        Else
                            Exit Sub
                        End If
                    End If

                    ' The selected order's Id goes through a string to the integer that Eski
                    ' takes.
                    Eski(CInt(muh.Result(0).Id.ToString))


                End If
            End Using
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnKapat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtRecKod_Leave(sender As Object, e As EventArgs) Handles txtRecKod.Leave
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim komut As New SqlClient.SqlCommand
            komut.Connection = Baglan
            ' Columns are aliased to URTSRECKOD and URTSRECACIKLAMA, and the code is sent as a
            ' parameter.
            komut.CommandText = "select URTRECKOD AS URTSRECKOD,URTRECACIKLAMA AS URTSRECACIKLAMA from " & Islemler.SirketName & "..TURTRECKART WHERE URTRECKOD=@RecKod"
            komut.Parameters.AddWithValue("@RecKod", txtRecKod.Text.Trim)
            Dim ds = New SqlDataAdapter(komut)
            Dim dt = New DataTable

            ds.Fill(dt)
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reads the recipe type for the header's recipe and product codes. Single quotes are doubled
    ''' so the inlined values stay valid SQL. The method overwrites the caller's CommandText, and it
    ''' throws when no row matches or the type is NULL, so callers stop instead of falling back to a
    ''' default type.
    ''' </summary>
    Private Function UretimEmriReceteTipiniGetir(komut As SqlCommand) As ReceteType
        komut.CommandText = "SELECT URTRECTIPI FROM " & Islemler.SirketName & "..TURTRECKART " &
            "WHERE URTRECKOD='" & txtRecKod.Text.Trim.Replace("'", "''") & "' " &
            "AND URTRECMAMKOD='" & txtStkKod.Text.Trim.Replace("'", "''") & "'"

        Dim receteTipiDegeri = komut.ExecuteScalar()
        If receteTipiDegeri Is Nothing OrElse IsDBNull(receteTipiDegeri) Then
            Throw New InvalidOperationException("Üretilecek stoğun reçete tipi bulunamadı. Reçete ve stok eşleşmesini kontrol ediniz.")
        End If

        ' The stored integer is cast straight to ReceteType, and a number outside the enum is not
        ' rejected.
        Return CType(Convert.ToInt32(receteTipiDegeri), ReceteType)
    End Function

    ''' <summary>
    ''' Returns True only when TURTEMRFIS has a URTEMRSERINO column and TURTEMRSERINO has a
    ''' KULLANILDI column; COL_LENGTH gives NULL for a missing table or column. Any error, such as a
    ''' closed connection, yields False.
    ''' </summary>
    Private Function UretimEmriSeriNoKolonuHazirMi(komut As SqlCommand) As Boolean
        Try
            komut.Parameters.Clear()
            komut.CommandText = "SELECT CASE WHEN COL_LENGTH('" & Islemler.SirketName & "..TURTEMRFIS','URTEMRSERINO') IS NULL OR COL_LENGTH('" & Islemler.SirketName & ".dbo.TURTEMRSERINO','KULLANILDI') IS NULL THEN 0 ELSE 1 END"
            Return CInt(komut.ExecuteScalar()) = 1
        Catch
            Return False
        End Try
    End Function

    Private Function OperasyonSiraNumaralariGecerli() As Boolean
        ' Posts the open editor and commits the current row, so the check also sees a value the
        ' user is still typing.
        GridViewIsemri.PostEditor()
        GridViewIsemri.UpdateCurrentRow()

        ' Sequence numbers must be positive integers that are unique within one work order. The
        ' dictionary maps each order key, compared case-insensitively, to the numbers already seen
        ' under it.
        Dim gorulenSiralar As New Dictionary(Of String, HashSet(Of Integer))(StringComparer.OrdinalIgnoreCase)
        For satir = 0 To GridViewIsemri.DataRowCount - 1
            Dim operasyonSiraNo As Integer
            Dim operasyonSiraDegeri = GridViewIsemri.GetRowCellValue(satir, "URTISHARSIRANO")
            ' A blank, non-numeric, zero or negative value stops the check. The tab, row and
            ' sequence column are then focused so the user lands on the bad cell, and the message
            ' counts rows from 1.
            If operasyonSiraDegeri Is Nothing OrElse Convert.IsDBNull(operasyonSiraDegeri) OrElse
                    Not Integer.TryParse(operasyonSiraDegeri.ToString, operasyonSiraNo) OrElse
                    operasyonSiraNo <= 0 Then
                Msg.Mesaj((satir + 1).ToString & ". satırdaki operasyon sıra no pozitif bir tam sayı olmalıdır ...", True)
                XtraTabControl2.SelectedTabPage = tabIsEmri
                GridViewIsemri.FocusedRowHandle = satir
                GridViewIsemri.FocusedColumn = colOperasyonSiraNo
                Return False
            End If

            Dim isemriNumarasi As String = Convert.ToString(GridViewIsemri.GetRowCellValue(satir, "URTISHARISEMRNO")).Trim
            Dim siraAnahtari As String
            ' Rows with a work-order number are grouped by that number. Rows without one are
            ' grouped by recipe, parent recipe, stock code, kind and unit joined with "|". For
            ' example, two unnumbered rows with the same five values and sequence 10 collide,
            ' while rows numbered "IE1" and "IE2" do not.
            If isemriNumarasi <> "" Then
                siraAnahtari = "ISEMRI|" & isemriNumarasi
            Else
                siraAnahtari = String.Join("|",
                {Convert.ToString(GridViewIsemri.GetRowCellValue(satir, "URTISHARRECKOD")).Trim,
                 Convert.ToString(GridViewIsemri.GetRowCellValue(satir, "URTISHARUSTRECKOD")).Trim,
                 Convert.ToString(GridViewIsemri.GetRowCellValue(satir, "URTISHARSTKKOD")).Trim,
                 Convert.ToString(GridViewIsemri.GetRowCellValue(satir, "URTISHARSTKCINS")).Trim,
                 Convert.ToString(GridViewIsemri.GetRowCellValue(satir, "URTISHARSTKBRM")).Trim})
            End If

            If Not gorulenSiralar.ContainsKey(siraAnahtari) Then
                gorulenSiralar.Add(siraAnahtari, New HashSet(Of Integer))
            End If

            ' HashSet.Add returns False for a number already in the group, which flags the
            ' duplicate. The first duplicate found ends the check.
            If Not gorulenSiralar(siraAnahtari).Add(operasyonSiraNo) Then
                Msg.Mesaj((satir + 1).ToString & ". satırdaki " & operasyonSiraNo.ToString & " operasyon sıra no aynı iş emrinde tekrar ediyor ...", True)
                XtraTabControl2.SelectedTabPage = tabIsEmri
                GridViewIsemri.FocusedRowHandle = satir
                GridViewIsemri.FocusedColumn = colOperasyonSiraNo
                Return False
            End If
        Next

        Return True
    End Function

    ''' <summary>
    ''' Numbers operations in list order: whenever the five-field key changes, the count restarts at
    ''' 10, and otherwise it grows by 10. Keys A, A, B, A give 10, 20, 10, 10, because only
    ''' neighbouring items are compared, so the list must be ordered by group for each group to
    ''' count up without restarting.
    ''' </summary>
    Private Sub OperasyonSiraNumaralariniOlustur(isEmirleri As List(Of MdlIsEmri))
        Dim oncekiAnahtar As String = Nothing
        Dim operasyonSiraNo = 0

        For Each isEmri In isEmirleri
            Dim gruplamaAnahtari = String.Join("|",
                {isEmri.URTISHARRECKOD,
                 isEmri.URTISHARUSTRECKOD,
                 isEmri.URTISHARSTKKOD,
                 isEmri.URTISHARSTKCINS,
                 isEmri.URTISHARSTKBRM})

            ' String.Join never returns Nothing, so it never equals the initial oncekiAnahtar of
            ' Nothing, and the first item always gets 10. Keys that differ only in letter case
            ' count as the same group.
            If Not String.Equals(gruplamaAnahtari, oncekiAnahtar, StringComparison.OrdinalIgnoreCase) Then
                operasyonSiraNo = 10
                oncekiAnahtar = gruplamaAnahtari
            Else
                operasyonSiraNo += 10
            End If

            isEmri.URTISHARSIRANO = operasyonSiraNo
        Next
    End Sub

    ''' <summary>
    ''' Returns True when no other order uses the serial in either TURTEMRFIS or TURTEMRSERINO. Rows
    ''' belonging to uretimEmriId itself are ignored, so re-saving an order with its own serial
    ''' passes.
    ''' </summary>
    Private Function UretimEmriSeriNoMusaitMi(komut As SqlCommand, seriNo As String, uretimEmriId As Integer) As Boolean
        komut.Parameters.Clear()
        ' UPDLOCK with HOLDLOCK keeps the checked rows and range locked until the command's
        ' transaction ends, so a concurrent save cannot claim the same serial between this check
        ' and the write. Without a transaction, the locks end with the statement.
        komut.CommandText = "SELECT CASE WHEN EXISTS " &
            "(SELECT 1 FROM " & Islemler.SirketName & "..TURTEMRFIS WITH(UPDLOCK,HOLDLOCK) " &
            "WHERE URTEMRSERINO=@SeriNo AND URTEMRID<>@UretimEmriId) " &
            "OR EXISTS " &
            "(SELECT 1 FROM " & Islemler.SirketName & ".dbo.TURTEMRSERINO WITH(UPDLOCK,HOLDLOCK) " &
            "WHERE SERINO=@SeriNo AND URTEMRID<>@UretimEmriId) " &
            "THEN 0 ELSE 1 END"
        ' The serial is sent as VarChar(30), so a longer value is cut to 30 characters before it
        ' is compared.
        komut.Parameters.Add("@SeriNo", SqlDbType.VarChar, 30).Value = seriNo
        komut.Parameters.Add("@UretimEmriId", SqlDbType.Int).Value = uretimEmriId

        Return CInt(komut.ExecuteScalar()) = 1
    End Function
End Class
