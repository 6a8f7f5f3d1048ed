Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Imports DevExpress.Data
Imports ObredexCommon.Obredex.Core
Imports DevExpress.XtraEditors.Filtering
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.XtraEditors.Repository

Partial Public Class FrmRecete
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Closing is blocked only when Bekle is set and the user does not answer OK. If the prompt
    ''' throws, the empty Catch leaves e.Cancel as it came in, so the form goes on closing.
    ''' </summary>
    Private Sub FrmRecete_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Only an OK answer lets the form close while there are unsaved changes. Any other
            ' answer cancels closing.
            If Bekle Then
                If Msg.Sor("Ekrandaki Bilgi Kayıt Edilmemiş." & vbNewLine &
                           "Yinede Pencereyi Kapatmak İstediğinizden Emin misiniz ...", True) = DialogResult.OK Then
                    e.Cancel = False
                Else
                    e.Cancel = True
                End If
            Else
                ' With nothing unsaved, this handler never blocks closing.
                e.Cancel = False
            End If
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Any listed header field marks the form unsaved, including values set from code, such as the
    ''' drop handler and pickers. txtmamkod and tree edits are not in this list, so on their own
    ''' they leave Bekle unchanged.
    ''' </summary>
    Private Sub txtreckod_TextChanged(sender As Object, e As EventArgs) _
        Handles txtreckod.TextChanged, txtaciklama.TextChanged, txtaciklama2.TextChanged, txtDepoKodu.TextChanged, txtmamcins.TextChanged, txtmambrm.TextChanged, txtmiktar.TextChanged, txtOzKod1.TextChanged, txtOzKod2.TextChanged, txtOzKod3.TextChanged, txtOzKod4.TextChanged, txtOzKod5.TextChanged, txtaciklama3.TextChanged
        Try
            ' Every listed header field sets the flag whenever its text changes, whatever changed
            ' it. The save, the revision start and the new-recipe handler reset it after their own
            ' field changes.
            Bekle = True
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The new row has no stock code until one is entered or picked. Save skips rows whose code is
    ''' blank, so an untouched blank row is never written.
    ''' </summary>
    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Try
            ' Parent -1 adds a new root node with one empty value.
            treelistRecete.AppendNode(New Object() {""}, -1)
        Catch
        End Try
    End Sub

    Private Sub BarButtonItem12_ItemClick_1(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem12.ItemClick
        Try
            ' Resizes every tree column to fit its content. It changes only the layout and not the
            ' data, so it does not set Bekle.
            treelistRecete.BestFitColumns()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Fills the header product code, name and unit from the stock picker. Setting the name and
    ''' unit raises their TextChanged handlers, so a pick marks the form unsaved. Setting the code
    ''' does not, because txtmamkod is not in that handler list.
    ''' </summary>
    Private Sub txtmamkod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtmamkod.ButtonClick
        Try
            ' The Using block disposes the dialog after its first result is read. Cancel or any
            ' other answer leaves the header as it was.
            Using Ekle As New ObredexStokForms.FrmListStk(True)
            If Ekle.ShowDialog() = DialogResult.OK Then
                ' Only the first selected stock is used. The unit is matched against the combo's
                ' existing items.
                txtmamkod.Text = Ekle.Result(0).StkKod.Trim
                txtmamcins.Text = Ekle.Result(0).StkCinsi1.Trim
                txtmambrm.SelectedItem = Ekle.Result(0).StkBirim.Trim
            End If
            End Using
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Fills the focused tree row from a picker chosen by the row's type. With no focused row, the
    ''' button does nothing.
    ''' </summary>
    Private Sub secStkKod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles secStkKod.ButtonClick
        Try

            If Not treelistRecete.GetFocusedRow Is Nothing Then
                ' A DBNull type becomes 0, so a row with no type opens the stock picker below
                ' rather than the operation-recipe picker.
                Dim Tipi As String = If(IsDBNull(treelistRecete.GetFocusedRowCellValue(TreeListColumn11)), 0, treelistRecete.GetFocusedRowCellValue(TreeListColumn11))
                ' Only type "2" rows take an operation recipe. Those rows also get operation,
                ' station, operation time and setup time. Other rows get only code, name and unit,
                ' and their operation columns keep their old values.
                If Tipi = "2" Then
                    Using Dlg As New FrmReceteList("", ObredexCommon.Obredex.Enums.ReceteType.Operasyon, True)
                    If Dlg.ShowDialog() = DialogResult.OK Then
                        ' Only the code is trimmed here. The name, unit and operation values are
                        ' stored as the dialog returns them. Save trims every text cell through
                        ' Deger before writing it.
                        treelistRecete.SetFocusedRowCellValue(colUrunKodu, Dlg.Result(0).RecKod.Trim)
                        treelistRecete.SetFocusedRowCellValue(colUrunCinsi, Dlg.Result(0).RecAdi)
                        treelistRecete.SetFocusedRowCellValue(colStkBrm, Dlg.Result(0).RecBirim)
                        ' The operation, station and operation-time cells can hold several entries
                        ' separated by UrtIslemler.OpratorAyrac. Save splits them by position into
                        ' time rows, so their entries must stay in the same order.
                        treelistRecete.SetFocusedRowCellValue(colOperasyon, Dlg.Result(0).RecOperasyon)
                        treelistRecete.SetFocusedRowCellValue(colIstasyon, Dlg.Result(0).RecIstasyon)
                        treelistRecete.SetFocusedRowCellValue(colOprSure, Dlg.Result(0).RecOperasyonSure)
                        treelistRecete.SetFocusedRowCellValue(colSetupSure, Dlg.Result(0).RecSetupSure)
                    End If
                    End Using
                Else
                    Using Ekle As New ObredexStokForms.FrmListStk(True)
                    If Ekle.ShowDialog() = DialogResult.OK Then
                        ' Stock rows get only code, name and unit from the picker. Quantities,
                        ' sizes and operation cells keep whatever the row already had.
                        treelistRecete.SetFocusedRowCellValue(colUrunKodu, Ekle.Result(0).StkKod.Trim)
                        treelistRecete.SetFocusedRowCellValue(colUrunCinsi, Ekle.Result(0).StkCinsi1)
                        treelistRecete.SetFocusedRowCellValue(colStkBrm, Ekle.Result(0).StkBirim)
                    End If
                    End Using
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' txtRevizyonKodu has its own handler and is not in the shared TextChanged list, so it sets
    ''' Bekle itself. Any change to the revision code, including one made from code, marks the form
    ''' unsaved.
    ''' </summary>
    Private Sub txtRevizyonKodu_TextChanged(sender As Object, e As EventArgs) Handles txtRevizyonKodu.TextChanged
        Try
            Bekle = True
            ' The revision group is shown only while the revision code is non-blank after
            ' trimming.
            If txtRevizyonKodu.Text.Trim = "" Then
                grpRevizyon.Visible = False
            Else
                grpRevizyon.Visible = True
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Called after a save that keeps the card open and at the start of a revision. Each caller
    ''' sets the code field's read-only state first, because that state decides every button below.
    ''' </summary>
    Public Sub BtnGizle()
        Try
            ' The buttons are enabled only while the recipe code is read-only, that is, for a
            ' recipe that is not being newly entered.
            Dim Goster = txtreckod.ReadOnly
            ' The same flag enables all six buttons, so they are either all on or all off.
            btnRevizyon.Enabled = Goster
            btnSil.Enabled = Goster
            btnSonraki.Enabled = Goster
            btnOnceki.Enabled = Goster
            btnYazdir.Enabled = Goster
            btnKopyala.Enabled = Goster
        Catch
        End Try
    End Sub

    Private Sub BarButtonItem13_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem13.ItemClick
        Try
            ' Expands every node at every level. The view changes but the data does not, so Bekle
            ' is unchanged.
            treelistRecete.ExpandAll()
        Catch
        End Try
    End Sub

    Private Sub BarButtonItem15_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem15.ItemClick
        Try
            ' Collapses every node. Collapsed children are still saved, because the save loop
            ' walks GetNodeList and not only the visible rows.
            treelistRecete.CollapseAll()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' This runs before the dragged node moves, so it reads the first root as it was before the
    ''' drop. If a drop makes a different node the first root, the header shows the old root's
    ''' values until the next drop.
    ''' </summary>
    Private Sub TreeList1_BeforeDropNode(sender As Object, e As DevExpress.XtraTreeList.BeforeDropNodeEventArgs) Handles treelistRecete.BeforeDropNode
        Try
            ' Before a drop, the header product fields are filled from the first root node's code,
            ' name, unit and quantity. Null cells become "" or 0. If there is no root node, the
            ' lookup throws and the Catch leaves the header as it was.
            Dim Stok As String = If(IsDBNull(treelistRecete.GetRowCellValue(treelistRecete.Nodes(0), colUrunKodu)), "", treelistRecete.GetRowCellValue(treelistRecete.Nodes(0), colUrunKodu))
            Dim StokCinsi As String = If(IsDBNull(treelistRecete.GetRowCellValue(treelistRecete.Nodes(0), colUrunCinsi)), "", treelistRecete.GetRowCellValue(treelistRecete.Nodes(0), colUrunCinsi))
            Dim Birim As String = If(IsDBNull(treelistRecete.GetRowCellValue(treelistRecete.Nodes(0), colStkBrm)), "", treelistRecete.GetRowCellValue(treelistRecete.Nodes(0), colStkBrm))
            ' A null quantity becomes 0. Example: a first root with code A1, a blank name, unit
            ' ADET and quantity 2 sets the header to A1, "", ADET and 2. A value that cannot
            ' convert throws before any header field is assigned.
            Dim Miktar As Decimal = If(IsDBNull(treelistRecete.GetRowCellValue(treelistRecete.Nodes(0), colURTRECMIKTAR)), 0, treelistRecete.GetRowCellValue(treelistRecete.Nodes(0), colURTRECMIKTAR))

            txtmamkod.Text = Stok
            txtmamcins.Text = StokCinsi
            txtmambrm.SelectedItem = Birim
            txtmiktar.EditValue = Miktar
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Gathers stock-card data from every tree row and opens the bulk stock card form with it.
    ''' Nothing is written to the database here.
    ''' </summary>
    Private Sub BarButtonItem27_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeniTopluStokKarti.ItemClick
        Try
            treelistRecete.FocusedNode = Nothing
            Dim Liste As New List(Of ObredexStokForms.FrmTopluStokKarti.StokKartInfo)
            ' GetNodeList returns nested nodes as well as roots, so child rows are included.
            Dim Nodes = treelistRecete.GetNodeList
            Dim Number As Integer = 0

            ' At least two nodes are needed; an empty tree or a lone node only shows the prompt.
            If Nodes.Count <= 1 Then
                Msg.Mesaj("Lütfen Ürün Girişi Yapınız ...", True)
                treelistRecete.Focus()
                Exit Sub
            End If

            For Each nd As DevExpress.XtraTreeList.Nodes.TreeListNode In Nodes
                ' Unlike the save loop, this loop keeps rows with a blank code, so such rows reach
                ' the bulk form with Kod "".
                Dim Kod As String = If(IsDBNull(nd.Item("URTRECSTKKOD")), "", nd.Item("URTRECSTKKOD"))
                Dim Cins As String = If(IsDBNull(nd.Item("URTRECSTKCINS")), "", nd.Item("URTRECSTKCINS"))
                ' Null sizes become "0", which the implicit conversion turns into Decimal zero.
                ' Null text fields become "".
                Dim En As Decimal = If(IsDBNull(nd.Item("URTRECEN")), "0", nd.Item("URTRECEN"))
                Dim Boy As Decimal = If(IsDBNull(nd.Item("URTRECBOY")), "0", nd.Item("URTRECBOY"))
                Dim Kalinlik As Decimal = If(IsDBNull(nd.Item("URTRECKALINLIK")), "0", nd.Item("URTRECKALINLIK"))
                Dim Birim As String = If(IsDBNull(nd.Item("URTRECSTKBRM")), "", nd.Item("URTRECSTKBRM"))

                ' One entry is added per node in list order, so duplicate codes are passed on as
                ' duplicates.
                Liste.Add(New ObredexStokForms.FrmTopluStokKarti.StokKartInfo With {
                    .Kod = Kod, .Cinsi = Cins, .Kalinlik = Kalinlik, .En = En, .Boy = Boy, .Birim = Birim
                    })
            Next
            ' Show opens the form without blocking, so this handler returns at once, and the list
            ' belongs to the new form.
            Dim Open As New ObredexStokForms.FrmTopluStokKarti(Liste)
            Open.Show()
        Catch ex As Exception
            ' Unlike the other handlers, failures here are reported to the user instead of being
            ' ignored.
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reçeteyi tek işlemde kaydeder: kart (TURTRECKART), ağacın satırları ağaç anahtarlarıyla (TURTRECDETAY), her
    ''' operasyonun süresi (TURTRECSURE) ve notlar (TURTRECNOT); eksik alt reçeteleri oluşturur. Kaydet kartı yeniden
    ''' açar, Kaydet && Yeni yeni bir kart başlatır.
    ''' </summary>
    Private Sub btnKaydet_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKaydet.ItemClick, btnKaydetYeni.ItemClick
        ' The steps are: validate, check for a duplicate code, confirm, lock, write everything in
        ' one transaction, unlock, then reset the screen. Any exception ends in Msg.Hata at the
        ' outer Catch.
        Try
            ' Commits the value in an open notes-grid cell editor into its row. Without this, a
            ' note still being typed would be missed by the notes loop below.
            GridViewReceteNotlari.PostEditor()
            ' The trimmed code is the key for the duplicate check, the lock, every delete and
            ' insert, and the reload at the end.
            Dim RecKod As String = txtreckod.Text.Trim
            ' The checks run in order, and the first one that fails focuses its field and stops.
            ' Nothing has touched the database before the duplicate check.
            If RecKod = "" Then
                Msg.Mesaj("Lütfen Reçete Kodu Giriniz ...", True)
                txtreckod.Focus()
                Exit Sub
            End If
            If txtaciklama.Text.Trim = "" Then
                Msg.Mesaj("Lütfen Reçete Açıklaması Giriniz ...", True)
                txtaciklama.Focus()
                Exit Sub
            End If
            If txtmamkod.Text.Trim = "" Then
                Msg.Mesaj("Lütfen Ürün Girişi Yapınız ...", True)
                txtmamkod.Focus()
                Exit Sub
            End If
            ' OrElse keeps CDec from running on text that is not numeric. A quantity of 0 or -1 is
            ' rejected just like a blank one.
            If Not IsNumeric(txtmiktar.EditValue) OrElse CDec(txtmiktar.EditValue) <= 0 Then
                Msg.Mesaj("Lütfen Miktar Giriniz ...", True)
                txtmiktar.Focus()
                Exit Sub
            End If

            Dim YeniKart As Boolean = Not txtreckod.Properties.ReadOnly
            ' Baglan is shared with the lock methods, and SqlConnection.Open throws on a
            ' connection that is already open, so it is closed first.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = Baglan
            cmd.Parameters.AddWithValue("@RecKod", RecKod)
            cmd.CommandText = "SELECT COUNT(*) FROM " & ObredexCommon.Islemler.SirketName & "..TURTRECKART WHERE URTRECKOD=@RecKod"
            ' Only new cards are checked. Example: a new code that already has 1 row gets the
            ' message and stops. An existing card skips the query because the AndAlso
            ' short-circuits.
            If YeniKart AndAlso cmd.ExecuteScalar() > 0 Then
                ' The connection is closed before the early exit, since this path does not reach
                ' the Finally below.
                Baglan.Close()
                Msg.Mesaj("Reçete Kodu Daha Önce Tanımlanmış ...", True)
                Exit Sub
            End If
            Baglan.Close()

            ' The save confirmation comes after the checks and before the lock, so declining
            ' leaves no lock row behind.
            If Msg.Sor(Msg.AskSave, False) <> DialogResult.OK Then Exit Sub
            If KayitKontrolEt(ObredexCommon.Obredex.Enums.Moduller.Recete, RecKod) Then
                Msg.Mesaj("Reçete Başka Bir Kullanıcı Tarafından Kaydediliyor ...", True)
                Exit Sub
            End If
            TabloKilit(ObredexCommon.Obredex.Enums.Moduller.Recete, RecKod)
            Try
                ' The lock methods close Baglan when they finish, so it is opened again for the
                ' transaction.
                Baglan.Open()
                ' Every statement runs on this one command, and the command needs the transaction
                ' assigned. A failure anywhere rolls back the card, detail, time, note and log
                ' writes together.
                Dim trans As SqlClient.SqlTransaction = Baglan.BeginTransaction
                cmd.Transaction = trans
                Try
                    ' These values are added after the @RecKod already on the command from the
                    ' duplicate check, so both INSERT and UPDATE can use @RecKod.
                    With cmd.Parameters
                        .AddWithValue("@ACIKLAMA", txtaciklama.Text.Trim)
                        .AddWithValue("@ACIKLAMA2", txtaciklama2.Text.Trim)
                        .AddWithValue("@ACIKLAMA3", txtaciklama3.Text.Trim)
                        ' An empty recipe type is saved as ReceteType.Master.
                        .AddWithValue("@TIPI", CInt(If(txtReceteTip.EditValue, ObredexCommon.Obredex.Enums.ReceteType.Master)))
                        ' An empty status counts as True and is saved as 1.
                        .AddWithValue("@CALFLAG", If(CBool(If(txtDurum.EditValue, True)), 1, 0))
                        .AddWithValue("@DEPOKOD", txtDepoKodu.Text.Trim)
                        .AddWithValue("@MAMKOD", txtmamkod.Text.Trim)
                        .AddWithValue("@MAMCINS", txtmamcins.Text.Trim)
                        .AddWithValue("@MAMBRM", txtmambrm.Text.Trim)
                        .AddWithValue("@MAMMIKTAR", CDec(txtmiktar.EditValue))
                        .AddWithValue("@OZKOD1", txtOzKod1.Text.Trim)
                        .AddWithValue("@OZKOD2", txtOzKod2.Text.Trim)
                        .AddWithValue("@OZKOD3", txtOzKod3.Text.Trim)
                        .AddWithValue("@OZKOD4", txtOzKod4.Text.Trim)
                        .AddWithValue("@OZKOD5", txtOzKod5.Text.Trim)
                        .AddWithValue("@REVKOD", txtRevizyonKodu.Text.Trim)
                        ' A revision date that is not a valid date is saved as 1900-01-01.
                        .AddWithValue("@REVTAR", If(IsDate(txtRevizyonTar.EditValue), CDate(txtRevizyonTar.EditValue), New Date(1900, 1, 1)))
                        .AddWithValue("@KULKOD", ObredexCommon.Islemler.KulKod)
                        ' On INSERT, the same user and time fill both the first-saved and
                        ' last-saved columns.
                        .AddWithValue("@TARIH", Now)
                    End With
                    If YeniKart Then
                        cmd.CommandText = "INSERT INTO " & ObredexCommon.Islemler.SirketName & "..TURTRECKART(URTRECKOD,URTRECACIKLAMA,URTRECACIKLAMA2,URTRECACIKLAMA3,
                        URTRECTIPI,URTRECCALFLAG,URTRECDEPOKOD,URTRECMAMKOD,URTRECMAMCINS,URTRECMAMBRM,URTRECMAMMIKTAR,
                        URTRECOZKOD1,URTRECOZKOD2,URTRECOZKOD3,URTRECOZKOD4,URTRECOZKOD5,URTRECREVKOD,URTRECREVTAR,
                        URTRECILKKULKOD,URTRECILKTAR,URTRECSONKULKOD,URTRECSONTAR)
                        VALUES(@RecKod,@ACIKLAMA,@ACIKLAMA2,@ACIKLAMA3,@TIPI,@CALFLAG,@DEPOKOD,@MAMKOD,@MAMCINS,@MAMBRM,@MAMMIKTAR,
                        @OZKOD1,@OZKOD2,@OZKOD3,@OZKOD4,@OZKOD5,@REVKOD,@REVTAR,@KULKOD,@TARIH,@KULKOD,@TARIH)"
                    Else
                        ' The UPDATE does not touch the first-saved user and date, so they keep
                        ' their values from the first save.
                        cmd.CommandText = "UPDATE " & ObredexCommon.Islemler.SirketName & "..TURTRECKART SET URTRECACIKLAMA=@ACIKLAMA,URTRECACIKLAMA2=@ACIKLAMA2,
                        URTRECACIKLAMA3=@ACIKLAMA3,URTRECTIPI=@TIPI,URTRECCALFLAG=@CALFLAG,URTRECDEPOKOD=@DEPOKOD,URTRECMAMKOD=@MAMKOD,
                        URTRECMAMCINS=@MAMCINS,URTRECMAMBRM=@MAMBRM,URTRECMAMMIKTAR=@MAMMIKTAR,URTRECOZKOD1=@OZKOD1,URTRECOZKOD2=@OZKOD2,
                        URTRECOZKOD3=@OZKOD3,URTRECOZKOD4=@OZKOD4,URTRECOZKOD5=@OZKOD5,URTRECREVKOD=@REVKOD,URTRECREVTAR=@REVTAR,
                        URTRECSONKULKOD=@KULKOD,URTRECSONTAR=@TARIH WHERE URTRECKOD=@RecKod"
                    End If
                    cmd.ExecuteNonQuery()

                    ' The card parameters are cleared so the delete statements bind only @RecKod.
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@RecKod", RecKod)
                    ' Details, times and notes are fully replaced: all existing rows for the code
                    ' are deleted, then rebuilt from the screen. A row removed on screen is simply
                    ' not inserted again.
                    cmd.CommandText = "DELETE FROM " & ObredexCommon.Islemler.SirketName & "..TURTRECDETAY WHERE URTRECKOD=@RecKod"
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "DELETE FROM " & ObredexCommon.Islemler.SirketName & "..TURTRECSURE WHERE URTRECSURRECKOD=@RecKod"
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "DELETE FROM " & ObredexCommon.Islemler.SirketName & "..TURTRECNOT WHERE URTRECKOD=@RecKod"
                    cmd.ExecuteNonQuery()

                    ' Bir satırın anahtarı (URTRECPARENT) ağaçtaki sırasıdır, ilk kök 0'dır; URTRECKEY üst satırın
                    ' anahtarıdır, köklerde 0.
                    Dim Anahtarlar As New Dictionary(Of DevExpress.XtraTreeList.Nodes.TreeListNode, Integer)
                    ' Rows of type 2 are collected here and turned into sub-recipes after all
                    ' details and notes are written.
                    Dim AltReceteler As New List(Of DevExpress.XtraTreeList.Nodes.TreeListNode)
                    For Each node As DevExpress.XtraTreeList.Nodes.TreeListNode In treelistRecete.GetNodeList()
                        ' Deger and Sayi read the current row through Dugum.
                        Dim Dugum = node
                        ' Returns trimmed cell text, or "" when the cell is DBNull or Nothing.
                        Dim Deger = Function(alan As String) If(IsDBNull(Dugum(alan)) OrElse Dugum(alan) Is Nothing, "", Dugum(alan).ToString.Trim)
                        ' Returns the cell as a Decimal when its text is numeric and 0D otherwise,
                        ' so a blank cell gives 0.
                        Dim Sayi = Function(alan As String) If(IsNumeric(Deger(alan)), CDec(Dugum(alan)), 0D)
                        ' Rows with a blank code get no key, no time rows and cannot become
                        ' sub-recipes. Their children find no parent key, so the children are
                        ' saved with KEY 0.
                        If Deger("URTRECSTKKOD") = "" Then Continue For
                        ' Each key is the count of rows added before it. Example: root A gets 0,
                        ' its child B gets 1 with KEY 0, root C gets 2, and C's child D gets 3
                        ' with KEY 2.
                        Anahtarlar.Add(node, Anahtarlar.Count)
                        ' A missing or non-numeric row type is saved as 1.
                        Dim SatirTip As Integer = If(IsNumeric(Deger("URTRECSATIRTIP")), CInt(node("URTRECSATIRTIP")), 1)
                        If SatirTip = 2 Then AltReceteler.Add(node)
                        cmd.Parameters.Clear()
                        With cmd.Parameters
                            .AddWithValue("@RecKod", RecKod)
                            ' The parent's key is found only if the parent was added earlier in
                            ' this loop. Otherwise, or for a root row, the key is 0.
                            .AddWithValue("@KEY", If(node.ParentNode IsNot Nothing AndAlso Anahtarlar.ContainsKey(node.ParentNode), Anahtarlar(node.ParentNode), 0))
                            .AddWithValue("@PARENT", Anahtarlar(node))
                            .AddWithValue("@SATIRTIP", SatirTip)
                            ' These fields, including the operation time and cost fields, are sent
                            ' as trimmed text.
                            For Each Alan In {"URTRECSTKKOD", "URTRECSTKCINS", "URTRECSTKBRM", "URTRECSTKGRUP", "URTRECKALITE", "URTRECACIKLAMA", "URTRECOPR",
                                              "URTRECOPRSURE", "URTRECSETUPSURE", "URTRECISTASYON", "URTRECFASONMALIYET", "URTRECOPRMALIYET"}
                                .AddWithValue("@" & Alan, Deger(Alan))
                            Next
                            ' These fields go through Sayi, so a blank or non-numeric quantity or
                            ' size is saved as 0.
                            For Each Alan In {"URTRECMIKTAR", "URTRECMIKTAR2", "URTRECMIKTAR3", "URTRECEN", "URTRECBOY", "URTRECKALINLIK"}
                                .AddWithValue("@" & Alan, Sayi(Alan))
                            Next
                        End With
                        cmd.CommandText = "INSERT INTO " & ObredexCommon.Islemler.SirketName & "..TURTRECDETAY(URTRECKOD,URTRECKEY,URTRECPARENT,URTRECSATIRTIP,
                        URTRECSTKKOD,URTRECSTKCINS,URTRECSTKBRM,URTRECSTKGRUP,URTRECMIKTAR,URTRECMIKTAR2,URTRECMIKTAR3,URTRECEN,URTRECBOY,
                        URTRECKALINLIK,URTRECKALITE,URTRECACIKLAMA,URTRECOPR,URTRECOPRSURE,URTRECSETUPSURE,URTRECISTASYON,URTRECFASONMALIYET,URTRECOPRMALIYET)
                        VALUES(@RecKod,@KEY,@PARENT,@SATIRTIP,@URTRECSTKKOD,@URTRECSTKCINS,@URTRECSTKBRM,@URTRECSTKGRUP,@URTRECMIKTAR,@URTRECMIKTAR2,
                        @URTRECMIKTAR3,@URTRECEN,@URTRECBOY,@URTRECKALINLIK,@URTRECKALITE,@URTRECACIKLAMA,@URTRECOPR,@URTRECOPRSURE,@URTRECSETUPSURE,
                        @URTRECISTASYON,@URTRECFASONMALIYET,@URTRECOPRMALIYET)"
                        cmd.ExecuteNonQuery()

                        ' Satırın her operasyonu için, aynı sıradaki istasyon ve süreyle bir süre kaydı.
                        Dim Oprs() As String = Deger("URTRECOPR").Split(UrtIslemler.OpratorAyrac)
                        Dim Istasyonlar() As String = Deger("URTRECISTASYON").Split(UrtIslemler.OpratorAyrac)
                        Dim Sureler() As String = Deger("URTRECOPRSURE").Split(UrtIslemler.OpratorAyrac)
                        For i = 0 To Oprs.Length - 1
                            If Oprs(i).Trim = "" Then Continue For
                            cmd.Parameters.Clear()
                            cmd.Parameters.AddWithValue("@RecKod", RecKod)
                            cmd.Parameters.AddWithValue("@TEZGAH", If(i < Istasyonlar.Length, Istasyonlar(i).Trim, ""))
                            cmd.Parameters.AddWithValue("@SURE", If(i < Sureler.Length AndAlso IsNumeric(Sureler(i)), CDec(Sureler(i)), 0D))
                            ' Both the start and end columns of each time row get 1900-01-01. A
                            ' time row holds only the recipe code, station and time.
                            cmd.Parameters.AddWithValue("@TARIH", New Date(1900, 1, 1))
                            cmd.CommandText = "INSERT INTO " & ObredexCommon.Islemler.SirketName & "..TURTRECSURE(URTRECSURRECKOD,URTRECSURTEZGAH,URTRECSURSURE,
                            URTRECSURBASLANGIC,URTRECSURBITIS) VALUES(@RecKod,@TEZGAH,@SURE,@TARIH,@TARIH)"
                            cmd.ExecuteNonQuery()
                        Next
                    Next

                    ' Notes are written only when the notes grid is bound to a DataTable. Any
                    ' other data source writes no notes.
                    Dim Notlar As DataTable = TryCast(GridControl6.DataSource, DataTable)
                    If Notlar IsNot Nothing Then
                        For Each Satir As DataRow In Notlar.Rows
                            ' RowState is tested first because reading a column of a deleted
                            ' DataRow throws. Blank notes are also skipped.
                            If Satir.RowState = DataRowState.Deleted OrElse Satir("URTRECNOT").ToString.Trim = "" Then Continue For
                            cmd.Parameters.Clear()
                            cmd.Parameters.AddWithValue("@RecKod", RecKod)
                            cmd.Parameters.AddWithValue("@NOT", Satir("URTRECNOT").ToString.Trim)
                            cmd.CommandText = "INSERT INTO " & ObredexCommon.Islemler.SirketName & "..TURTRECNOT(URTRECKOD,URTRECNOT) VALUES(@RecKod,@NOT)"
                            cmd.ExecuteNonQuery()
                        Next
                    End If

                    ' The same command, still in the transaction, is passed to
                    ' OtomatikAltReceteOlustur, so sub-recipe writes commit or roll back with the
                    ' rest.
                    cmd.Parameters.Clear()
                    For Each node In AltReceteler
                        ' A non-empty result is the code of a missing stock card. Throwing here
                        ' rolls back the whole save, so no part of the recipe is kept.
                        Dim Eksik As String = OtomatikAltReceteOlustur(node("URTRECSTKKOD").ToString.Trim, node, cmd)
                        If Not String.IsNullOrEmpty(Eksik) Then Throw New Exception(Eksik & " Kodlu Stok Kartı Bulunamadı ...")
                    Next

                    ' The log writer is given the same command as the rest of the save.
                    Dim ManUrt = New ObredexCommon.Obredex.Data.TTech.Manage.ManageUretim(cmd, ObredexCommon.Islemler.MasterName, ObredexCommon.Islemler.KulKod, ObredexCommon.Islemler.SirketName)
                    ManUrt.InsertUrtLog(Now(), ObredexCommon.Obredex.Enums.UrtLogKonu.ReceteTanim, RecKod, "", 0, 0, ObredexCommon.Islemler.KulKod, RecKod & " Kodlu Reçete Kaydedildi.", "", "", "", "", 0, 0, 0, 0, 0, "")
                    ' The commit comes last, after the log, so a failure at any earlier step
                    ' commits nothing.
                    trans.Commit()
                Catch
                    ' A failure inside Rollback is ignored so that it cannot replace the original
                    ' error. Throw passes that error on to the outer Catch.
                    Try
                        trans.Rollback()
                    Catch
                    End Try
                    Throw
                End Try
            Finally
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                ' The lock row is removed even after a failed save, so the same recipe can be
                ' saved again.
                TabloKilitSil(ObredexCommon.Obredex.Enums.Moduller.Recete, RecKod)
            End Try

            ' These lines run only after a commit, since an exception skips them, so Bekle stays
            ' set after a failed save.
            Bekle = False
            Msg.Mesaj(Msg.Saved, False)
            ' e.Item tells which of the two handled buttons was clicked.
            If e.Item Is btnKaydetYeni Then
                YeniRecete()
            Else
                ' BtnGizle reads this read-only state, so it must be set before the call.
                ' EskiRecete then receives the saved code.
                txtreckod.Properties.ReadOnly = True
                BtnGizle()
                EskiRecete(RecKod)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem25_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            ' Close raises FormClosing, which prompts if there are unsaved changes.
            Me.Close()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Opens the recipe list for every recipe type and loads the first selected recipe.
    ''' </summary>
    Private Sub BarButtonItem24_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnListe.ItemClick
        Try
            Using Bul As New FrmReceteList("", ObredexCommon.Obredex.Enums.ReceteType.Tumu, True)
            If Bul.ShowDialog() = DialogResult.OK Then
                If Bekle Then
                    ' The confirmation comes after a recipe is picked. Cancelling keeps the
                    ' current screen and discards the pick.
                    If Msg.Sor(Msg.AskAdd, True) = DialogResult.OK Then
                        'Stay
                    Else
                        Exit Sub
                    End If
                End If
                ' Only the first selected result is loaded.
                EskiRecete(Bul.Result(0).RecKod.Trim)
            End If
            End Using
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Turns the loaded recipe into a new unsaved card with a blank code. Nothing is written until
    ''' it is saved.
    ''' </summary>
    Private Sub BarButtonItem21_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnRevizyon.ItemClick
        Try
            ' The first prompt only warns about unsaved changes. Answering OK keeps going and
            ' discards them.
            If Bekle Then
                If Msg.Sor("Ekrandaki Bilgi Kayıt Edilmemiş.", True) = DialogResult.OK Then
                    'Stay
                Else
                    Exit Sub
                End If
            End If
            ' A second confirmation is needed before any field changes.
            If Msg.Sor("Revizyon İşlemini Başlatmak İstediğinizden Emin misiniz ...", True) = DialogResult.OK Then
                ' An existing revision code is kept. Only a blank one takes the current recipe
                ' code, so repeated revisions stay tied to the first code.
                If txtRevizyonKodu.Text.Trim = "" Then txtRevizyonKodu.Text = txtreckod.Text.Trim
                ' The revision date is set to the current time.
                txtRevizyonTar.EditValue = Now
                ' Clearing the code, and the revision fields above, raise TextChanged and set
                ' Bekle. So Bekle must be reset last, or a fresh revision would prompt as unsaved.
                txtreckod.Text = ""
                ' BtnGizle reads this ReadOnly state, so it must be set before the call. While the
                ' code is editable, revision, delete, navigation, print and copy stay disabled.
                txtreckod.Properties.ReadOnly = False
                BtnGizle()
                txtreckod.Focus()
                Bekle = False
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Clears the screen for a new recipe. With unsaved changes, the user must confirm first.
    ''' </summary>
    Private Sub BarButtonItem19_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeni.ItemClick
        Try
            ' Opening a new recipe over unsaved changes requires an OK answer.
            If Bekle Then
                If Msg.Sor("Ekrandaki Bilgi Kayıt Edilmemiş." & vbNewLine &
                           "Yinede Yeni Kayıt Açmak İstediğinizden Emin misiniz ...", True) = DialogResult.OK Then
                    'Stay
                Else
                    Exit Sub
                End If
            End If
            ' YeniRecete starts a new card, the same routine a save through btnKaydetYeni ends
            ' with.
            YeniRecete()
        Catch ex As Exception
        End Try
    End Sub

End Class
