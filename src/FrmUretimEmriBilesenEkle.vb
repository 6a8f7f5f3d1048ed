' Adds a component, either a stock item or a production recipe, under the selected node of a
' production-order tree and saves it to the order's line table. The constructor receives the
' focused tree node and the order id. Load fills the type lookup and the units, then copies the
' parent's code and last item number from the node. Save validates the inputs, reads the parent
' row's key, gives the new row the next free parent key, and inserts it. For a recipe,
' EkleAltReceteler then walks its detail lines recursively before the log and notification rows
' are written. All handlers share the one connection Baglan, which each handler opens and closes
' itself.
Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexCommon.Obredex
Imports ObredexCommon.Obredex.Data.Eta.Repository
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Enums
Imports ObredexStokForms

Public Class FrmUretimEmriBilesenEkle
    ''' <summary>
    ''' Shared by every handler. Each one closes it if it is still open, reopens it, and closes it
    ''' again at the end, so no command or reader lives across two handlers.
    ''' </summary>
    Dim Baglan As New SqlClient.SqlConnection(Islemler.Command.Connection.ConnectionString)
    Dim Msg As New Messages(Islemler.ApplicationName)
    ''' <summary>
    ''' The tree row the new component goes under. Its URTRECSTKKOD and URTEMRHAROGENO values give
    ''' the parent code and item number. Load reads it without a null check, so the caller must pass
    ''' a node.
    ''' </summary>
    Dim FocusedNode As DevExpress.XtraTreeList.Nodes.TreeListNode = Nothing
    Dim UrtEmrId As Integer = 0
    ''' <summary>
    ''' Used only for DecimalToSting, which turns quantities into the text placed directly in the
    ''' INSERT statements.
    ''' </summary>
    Dim con As New Convert


    Sub New(_FocusedNode As DevExpress.XtraTreeList.Nodes.TreeListNode, _UrtEmrId As Integer)

        ' Bu çağrı tasarımcı için gereklidir.
        InitializeComponent()

        ' InitializeComponent() çağrısından sonra herhangi bir başlatma işlemini ekleyin.
        FocusedNode = _FocusedNode
        UrtEmrId = _UrtEmrId

    End Sub

    ''' <summary>
    ''' The IDs 1 (Malzeme) and 2 (Reçete) in this lookup are the values every other handler
    ''' compares txtBilesenTipi.EditValue against.
    ''' </summary>
    Private Sub FrmUretimEmriBilesenEkle_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Dim tableBilesenTipleri As New DataTable
            tableBilesenTipleri.Columns.Add("ID", GetType(Integer))
            tableBilesenTipleri.Columns.Add("NAME", GetType(String))
            tableBilesenTipleri.Rows.Add(1, "Malzeme")
            tableBilesenTipleri.Rows.Add(2, "Reçete")

            txtBilesenTipi.Properties.DataSource = tableBilesenTipleri
            txtBilesenTipi.Properties.ValueMember = "ID"
            txtBilesenTipi.Properties.DisplayMember = "NAME"

            ' The connection is opened only while StkBirimCombo is built with the command and the
            ' unit editor. The object is not kept afterwards.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Komut As New SqlClient.SqlCommand
            Komut.Connection = Baglan
            Dim StkBirim As New StkBirimCombo(Komut, txtBirim)
            If Baglan.State = ConnectionState.Open Then Baglan.Close()

            ' DBNull becomes an empty string, so the confirmation text and the @UstKod parameter
            ' on save get "" rather than failing.
            txtUstStkKod.Text = If((IsDBNull(FocusedNode.Item("URTRECSTKKOD"))), "", FocusedNode.Item("URTRECSTKKOD")).ToString.Trim

            ' The shown item number is the last child's number, or the node's own number with ".0"
            ' appended if it has no children. On save, YeniOgeNoAl adds one to it.
            If FocusedNode.Nodes.LastNode IsNot Nothing Then
                txtOgeNo.Text = If((IsDBNull(FocusedNode.Nodes.LastNode("URTEMRHAROGENO"))), "", FocusedNode.Nodes.LastNode("URTEMRHAROGENO")).ToString.Trim
            Else
                txtOgeNo.Text = If((IsDBNull(FocusedNode.Item("URTEMRHAROGENO"))), "", FocusedNode.Item("URTEMRHAROGENO")).ToString.Trim & ".0"
            End If

        Catch ex As Exception
            ' Any load failure shows the message and closes the dialog, so it never stays open
            ' half-initialised.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, "Hata", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Changing the type clears the code, description and unit. This stops a code chosen under one
    ''' type from being saved under the other.
    ''' </summary>
    Private Sub txtBilesenTipi_EditValueChanged(sender As Object, e As EventArgs) Handles txtBilesenTipi.EditValueChanged
        Try
            txtStkKod.Text = ""
            txtStkCins.Text = ""
            txtBirim.EditValue = Nothing
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Only the first selected item of either list is used. With no type selected neither branch
    ''' runs, and any error from the lists is ignored.
    ''' </summary>
    Private Sub txtStkKod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtStkKod.ButtonClick
        Try
            If txtBilesenTipi.EditValue = 1 Then
                Dim frmStkList As New FrmListStk(True)
                If frmStkList.ShowDialog = DialogResult.OK Then
                    txtStkKod.Text = frmStkList.Result.Item(0).StkKod
                    txtStkCins.Text = frmStkList.Result.Item(0).StkCinsi1
                End If
            ElseIf txtBilesenTipi.EditValue = 2 Then

                Dim frmReceteListe As New FrmReceteList("", Enums.ReceteType.Uretim, True)
                If frmReceteListe.ShowDialog = DialogResult.OK Then
                    txtStkKod.Text = frmReceteListe.Result.Item(0).RecKod
                    txtStkCins.Text = frmReceteListe.Result.Item(0).RecStkCinsi
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnKapat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The confirmation comes first, then the checks run in order: type, code, unit, quantity,
    ''' description. Each failing check focuses its editor and returns before the database is
    ''' touched.
    ''' </summary>
    Private Sub btnKaydet_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKaydet.ItemClick
        Try
            txtStkKod.Focus()

            If (Msg.Sor(txtUstStkKod.Text.Trim & " Bileşenine Ekleme Yapmak İstediğinize Emin Misiniz ?", False)) = DialogResult.OK Then

            Else
                Exit Sub
            End If

            If txtBilesenTipi.EditValue Is Nothing Then
                Msg.Mesaj("Lütfen Bileşen Tipi Seçiniz ...", True)
                txtBilesenTipi.Focus()
                Exit Sub
            End If

            If txtStkKod.Text.Trim = "" Then
                Msg.Mesaj("Lütfen " & If(txtBilesenTipi.EditValue = 1, "Stok Kodu", "Reçete") & " Seçiniz ...", True)
                txtStkKod.Focus()
                Exit Sub
            End If

            If txtBirim.EditValue Is Nothing Then
                Msg.Mesaj("Lütfen Birim Seçiniz ...", True)
                txtBirim.Focus()
                Exit Sub
            End If

            ' Only a quantity of exactly zero is rejected here.
            If txtMiktar.EditValue = 0 Then
                Msg.Mesaj("Lütfen Miktar Giriniz ...", True)
                txtMiktar.Focus()
                Exit Sub
            End If

            If txtAciklama.Text.Trim = "" Then
                Msg.Mesaj("Lütfen Açıklama Giriniz ...", True)
                txtAciklama.Focus()
                Exit Sub
            End If

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Komut As New SqlClient.SqlCommand
            Komut.Connection = Baglan
            Dim ManageUretim As New ObredexCommon.Obredex.Data.PrileZo.Manage.ManageUretim(Komut, Islemler.MasterName, Islemler.KulKod, Islemler.SirketName)

            ' Finds the parent row by its code, the order id and the focused item number. Its
            ' URTEMRHARRECPARENT becomes the new row's URTEMRHARRECKEY, which links child to
            ' parent. If no row matches, ExecuteScalar returns Nothing and RecKey becomes 0.
            Komut.CommandText = "SELECT URTEMRHARRECPARENT FROM " & Islemler.SirketName & "..TURTEMRHAR WITH (NOLOCK)
                            WHERE URTEMRHARSTKKOD=@UstKod AND URTEMRHARFISID=@FisId AND URTEMRHAROGENO=@UstOgeNo"
            Komut.Parameters.Clear()
            Komut.Parameters.AddWithValue("@UstKod", txtUstStkKod.Text)
            Komut.Parameters.AddWithValue("@UstOgeNo", FocusedNode.Item("URTEMRHAROGENO").ToString.Trim)
            Komut.Parameters.AddWithValue("@FisId", CStr(UrtEmrId))
            Dim RecKey As Integer = Komut.ExecuteScalar
            Dim BilesenIzBirakBilesenTipi As Integer = txtBilesenTipi.EditValue
            Dim ParentID As Integer = 0
            ' For example, a last child of "3.2" gives "3.3". A node "3" with no children shows
            ' "3.0", which gives "3.1".
            Dim OgeNo As String = YeniOgeNoAl(txtOgeNo.Text.Trim)

            ' The new row's own key is the order's highest URTEMRHARRECPARENT plus one. With a
            ' highest value of 57 it is 58, and 1 when the order has no rows.
            Komut.CommandText = "SELECT ISNULL(MAX(URTEMRHARRECPARENT),0)+1 FROM " & Islemler.SirketName & "..TURTEMRHAR WITH (NOLOCK) WHERE URTEMRHARFISID=@FisId"
            Komut.Parameters.Clear()
            Komut.Parameters.AddWithValue("@FisId", CStr(UrtEmrId))
            ParentID = Komut.ExecuteScalar

            ' Type 1 inserts a single row. Type 2 inserts the recipe row and then expands its
            ' contents.
            If BilesenIzBirakBilesenTipi = 1 Then

                ' The quantity, ParentID and RecKey are concatenated into the SQL text. Every
                ' other value goes in as a parameter.
                Komut.CommandText = "INSERT INTO " & Islemler.SirketName & "..TURTEMRHAR(URTEMRHARSATIRTIP,URTEMRHAROGENO,URTEMRHARFISID,URTEMRHARUSTKOD,URTEMRHARSTKKOD,URTEMRHARSTKCINS,URTEMRHARSTKBRM,URTEMRHARMIKTAR,URTEMRHARACIKLAMA,URTEMRHARRECPARENT,URTEMRHARRECKEY)
								VALUES(@SatirTip,@OgeNo,@FisId,@UstKod,@StkKod,@StkCins,@StkBrm," & con.DecimalToSting(CDec(txtMiktar.Text)) & ",@Aciklama," & ParentID & "," & RecKey & ")"
                Komut.Parameters.Clear()
                Komut.Parameters.AddWithValue("@SatirTip", CStr(txtBilesenTipi.EditValue))
                Komut.Parameters.AddWithValue("@OgeNo", OgeNo)
                Komut.Parameters.AddWithValue("@FisId", CStr(UrtEmrId))
                Komut.Parameters.AddWithValue("@UstKod", txtUstStkKod.Text)
                Komut.Parameters.AddWithValue("@StkKod", txtStkKod.Text)
                Komut.Parameters.AddWithValue("@StkCins", txtStkCins.Text.Trim)
                Komut.Parameters.AddWithValue("@StkBrm", txtBirim.Text.Trim)
                Komut.Parameters.AddWithValue("@Aciklama", txtAciklama.Text)
                Komut.ExecuteNonQuery()
                Komut.Parameters.Clear()
                ' The logged quantity is the same DecimalToSting text converted back to Decimal,
                ' so it matches the stored value.
                ManageUretim.InsertUrtLog(Now, Enums.UrtLogKonu.EkstremParamDegisti, txtStkKod.Text, "", UrtEmrId, 0, Islemler.KulKod, txtUstStkKod.Text.Trim & " Kodlu Satır İçin " & txtStkKod.Text.Trim() & " Kodlu Malzeme(Öge No : " & OgeNo & ") Eklendi.", "", "", "", "", CDec(con.DecimalToSting(CDec(txtMiktar.Text))), 0D, 0D, 0D, 0D, "")

            ElseIf BilesenIzBirakBilesenTipi = 2 Then
                ' Reads the recipe's detail rows whose component code equals the recipe code. Row
                ' 0's URTRECOPR becomes the recipe row's operation, so at least one such row must
                ' exist or the indexing throws and nothing is inserted.
                Komut.CommandText = "SELECT * FROM " & Islemler.SirketName & "..TURTRECDETAY WHERE URTRECKOD=@StkKod AND URTRECSTKKOD=@StkKod"
                Komut.Parameters.Clear()
                Komut.Parameters.AddWithValue("@StkKod", txtStkKod.Text.Trim)
                Dim dtReçeteDetay As New DataTable
                Dim dataAdapterReçeteDetay As New SqlDataAdapter(Komut)
                dataAdapterReçeteDetay.Fill(dtReçeteDetay)

                'Reçeteyi Ekle
                Komut.CommandText = "INSERT INTO " & Islemler.SirketName & "..TURTEMRHAR(URTEMRHARSATIRTIP,URTEMRHAROGENO,URTEMRHARFISID,URTEMRHARUSTKOD,URTEMRHARSTKKOD,URTEMRHARSTKCINS,URTEMRHARSTKBRM,URTEMRHARMIKTAR,URTEMRHARACIKLAMA,URTEMRHARRECPARENT,URTEMRHARRECKEY,URTEMRHAROPERASYON)
								VALUES(@SatirTip,@OgeNo,@FisId,@UstKod,@StkKod,@StkCins,@StkBrm," & con.DecimalToSting(CDec(txtMiktar.Text)) & ",@Aciklama," & ParentID & "," & RecKey & ",@Opr)"
                Komut.Parameters.Clear()
                Komut.Parameters.AddWithValue("@SatirTip", CStr(txtBilesenTipi.EditValue))
                Komut.Parameters.AddWithValue("@OgeNo", OgeNo)
                Komut.Parameters.AddWithValue("@FisId", CStr(UrtEmrId))
                Komut.Parameters.AddWithValue("@UstKod", txtUstStkKod.Text)
                Komut.Parameters.AddWithValue("@StkKod", txtStkKod.Text)
                Komut.Parameters.AddWithValue("@StkCins", txtStkCins.Text.Trim)
                Komut.Parameters.AddWithValue("@StkBrm", txtBirim.Text.Trim)
                Komut.Parameters.AddWithValue("@Aciklama", txtAciklama.Text)
                Komut.Parameters.AddWithValue("@Opr", dtReçeteDetay(0)("URTRECOPR").ToString)
                ' The recipe row must be inserted before the expansion. EkleAltReceteler reads its
                ' quantity back by ParentID to scale the sub-lines.
                Komut.ExecuteNonQuery()

                'Seçilen Reçetenin Tamamını Gez ve Ekle
                EkleAltReceteler(txtStkKod.Text.Trim, ParentID, RecKey, OgeNo, Komut)
                Komut.Parameters.Clear()

                ManageUretim.InsertUrtLog(Now, Enums.UrtLogKonu.EkstremParamDegisti, txtStkKod.Text, "", UrtEmrId, 0, Islemler.KulKod, txtUstStkKod.Text.Trim & " Kodlu Satır İçin " & txtStkKod.Text.Trim() & " Kodlu Reçete(Öge No : " & OgeNo & ") Eklendi.", "", "", "", "", CDec(con.DecimalToSting(CDec(txtMiktar.Text))), 0D, 0D, 0D, 0D, "")
                ' Only a recipe addition writes a notification. A material addition stops after
                ' the log entry.
                Dim manageBildirim As New ObredexCommon.Obredex.Data.PrileZo.Manage.ManageBildirim(Komut, Islemler.MasterName, Islemler.KulKod, Islemler.KulAdi, Islemler.SirketName)
                manageBildirim.BildirimYaz(BildirimIslem.Uretim, Enums.UrtLogKonu.EkstremParamDegisti, NotifyType.BaskaKonu, txtStkKod.Text.Trim, UrtEmrId, "")

            End If

            ' Reached only when every step succeeded. Setting DialogResult closes a modally shown
            ' dialog with OK.
            DialogResult = DialogResult.OK

        Catch ex As Exception
            ' On failure the message is shown and DialogResult is left unset, so the dialog stays
            ' open. Rows already inserted before the failure remain.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, "Hata", MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Expands a code only when TURTRECKART has a row for it with URTRECCALFLAG = 1. Each detail
    ''' line becomes a child row under parentKey, and lines of type 2 are expanded again with their
    ''' own key. The recursion ends at codes that have no such recipe card. Every nested call reuses
    ''' komut, which works because each query clears and resets its parameters first.
    ''' </summary>
    Private Sub EkleAltReceteler(stkKod As String, parentKey As Integer, recKey As Integer, ogeNo As String, komut As SqlClient.SqlCommand)
        Try
            komut.CommandText = "SELECT COUNT(*) FROM " & Islemler.SirketName & "..TURTRECKART WHERE URTRECMAMKOD=@StkKod AND URTRECCALFLAG=1"
            komut.Parameters.Clear()
            komut.Parameters.AddWithValue("@StkKod", stkKod)
            Dim ReceteMi As Integer = komut.ExecuteScalar
            If ReceteMi > 0 Then
                'Reçetenin Altındaki Malzemeleri Ve Reçeteleri Ekle
                komut.CommandText = "SELECT * FROM " & Islemler.SirketName & "..TURTRECDETAY WHERE URTRECKOD=@StkKod AND URTRECSTKKOD<>@StkKod"
                ' Parameters are not cleared after the COUNT query, so @StkKod from above still
                ' binds in this SELECT. The row whose component is the recipe itself is excluded,
                ' since the caller already inserted it.
                Dim dataAdapterReçeteDetay As New SqlDataAdapter(komut)
                Dim dtReçeteDetay As New DataTable
                dataAdapterReçeteDetay.Fill(dtReçeteDetay)

                komut.CommandText = "SELECT URTEMRHARMIKTAR FROM " & Islemler.SirketName & "..TURTEMRHAR WHERE URTEMRHARFISID=@FisId AND URTEMRHARRECPARENT=@Parent"
                komut.Parameters.Clear()
                komut.Parameters.AddWithValue("@FisId", CStr(UrtEmrId))
                komut.Parameters.AddWithValue("@Parent", parentKey)
                ' The factor comes from the stored parent row, not from the dialog. At deeper
                ' levels it is the already scaled quantity of the sub-recipe row.
                Dim UstMiktar As Decimal = komut.ExecuteScalar

                Dim _ogeNo As String = ogeNo
                For i As Integer = 0 To dtReçeteDetay.Rows.Count - 1
                    Dim satır As DataRow = dtReçeteDetay.Rows(i)

                    ' This is recomputed on every pass. The previous insert, and any nested
                    ' expansion, has raised the maximum, so each child gets a fresh key.
                    komut.CommandText = "SELECT ISNULL(MAX(URTEMRHARRECPARENT),0)+1 FROM " & Islemler.SirketName & "..TURTEMRHAR WITH(NOLOCK) WHERE URTEMRHARFISID=@FisId"
                    komut.Parameters.Clear()
                    komut.Parameters.AddWithValue("@FisId", CStr(UrtEmrId))
                    Dim yeniParentKey As Integer = komut.ExecuteScalar

                    Dim ogeNumarasi As String = ogeNo & "." & (i + 1).ToString()
                    ' These casts require the detail columns to be non-null. A DBNull here throws
                    ' and the exception is passed on to the save handler.
                    Dim BilesenStkKod As String = satır("URTRECSTKKOD")
                    Dim BilesenStkCins As String = satır("URTRECSTKCINS")
                    ' Each sub-line's quantity is the recipe line's quantity multiplied by the
                    ' quantity stored on its parent row. For example, 0.25 per unit × 40 gives 10.
                    ' At the first level the factor is the dialog's quantity.
                    Dim BilesenMiktar As Decimal = satır("URTRECMIKTAR") * UstMiktar
                    Dim BilesenAciklama As String = satır("URTRECACIKLAMA")
                    Dim BilesenSatirTip As Integer = satır("URTRECSATIRTIP")

                    Dim BilesenOperasyon As String = satır("URTRECOPR")

                    ' Malzemeyi Ekle. Malzeme Reçete Değilse Sadece Malzemeyi Ekler. 
                    komut.CommandText = "INSERT INTO " & Islemler.SirketName & "..TURTEMRHAR(URTEMRHARSATIRTIP,URTEMRHAROGENO,URTEMRHARFISID,URTEMRHARUSTKOD,URTEMRHARSTKKOD,URTEMRHARSTKCINS,URTEMRHARSTKBRM,URTEMRHARMIKTAR,URTEMRHARACIKLAMA,URTEMRHARRECPARENT,URTEMRHARRECKEY,URTEMRHAROPERASYON) VALUES(@SatirTip,@OgeNo,@FisId,@UstKod,@StkKod,@StkCins,@StkBrm," & con.DecimalToSting(BilesenMiktar) & ",@Aciklama," & yeniParentKey & "," & parentKey & ",@Opr)"
                    komut.Parameters.Clear()
                    komut.Parameters.AddWithValue("@SatirTip", CStr(BilesenSatirTip))
                    komut.Parameters.AddWithValue("@OgeNo", ogeNumarasi)
                    komut.Parameters.AddWithValue("@FisId", CStr(UrtEmrId))
                    komut.Parameters.AddWithValue("@UstKod", stkKod)
                    komut.Parameters.AddWithValue("@StkKod", BilesenStkKod)
                    komut.Parameters.AddWithValue("@StkCins", BilesenStkCins)
                    ' Every sub-line takes the unit chosen in the dialog, not a unit from its
                    ' recipe line.
                    komut.Parameters.AddWithValue("@StkBrm", txtBirim.Text.Trim)
                    komut.Parameters.AddWithValue("@Aciklama", BilesenAciklama)
                    komut.Parameters.AddWithValue("@Opr", BilesenOperasyon)
                    komut.ExecuteNonQuery()

                    'Malzeme Alt Reçete ise.
                    If BilesenSatirTip = 2 Then
                        ' The new row's key serves as both parentKey and recKey. Its own children
                        ' therefore read their quantity from it and point their URTEMRHARRECKEY at
                        ' it.
                        EkleAltReceteler(BilesenStkKod, yeniParentKey, yeniParentKey, ogeNumarasi, komut)
                    End If
                Next

            End If
        Catch ex As Exception
            ' The exception is rethrown unchanged, so the save handler shows it and leaves the
            ' dialog open.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Increments the last dot-separated segment numerically, leaving the rest unchanged. "3.0"
    ''' becomes "3.1", "2.9" becomes "2.10", and "7" becomes "8". An empty or non-numeric last
    ''' segment makes CInt throw.
    ''' </summary>
    Private Function YeniOgeNoAl(OgeNo As String) As String
        Try


            Dim result As String = ""

            If OgeNo.Contains(".") Then
                ' Ondalık sayıları içeren oge numarası 
                Dim parts As String() = OgeNo.Split("."c)
                Dim lastNumber As Integer = CInt(parts(parts.Length - 1))
                lastNumber += 1
                parts(parts.Length - 1) = lastNumber.ToString()
                result = String.Join(".", parts)
            Else
                ' Ondalık sayıları içermeyen oge numaraları
                Dim number As Integer = CInt(OgeNo)
                result = (number + 1).ToString()
            End If

            Return result

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Pressing Enter fills the description and unit from the typed code. Type 1 reads STKKART and
    ''' type 2 reads TURTRECKART. If nothing is found the fields keep their current values. With no
    ''' type selected the connection is opened and closed without any query.
    ''' </summary>
    Private Sub txtStkKod_KeyDown(sender As Object, e As KeyEventArgs) Handles txtStkKod.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtStkKod.Text.Trim <> "" Then
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Baglan.Open()
                    Dim Komut As New SqlClient.SqlCommand
                    Komut.Connection = Baglan
                    If txtBilesenTipi.EditValue = 1 Then
                        Komut.CommandText = "SELECT STKCINSI,STKBIRIM FROM " & Islemler.SirketName & "..STKKART WHERE STKKOD=@StkKod"
                        Komut.Parameters.AddWithValue("@StkKod", txtStkKod.Text.Trim)
                        Dim dr As SqlDataReader = Komut.ExecuteReader
                        If dr.Read Then
                            txtStkCins.Text = dr("STKCINSI").ToString
                            txtBirim.Text = dr("STKBIRIM").ToString
                            dr.Close()
                        Else
                            dr.Close()
                        End If

                    ElseIf txtBilesenTipi.EditValue = 2 Then

                        Komut.CommandText = "SELECT URTRECACIKLAMA,URTRECMAMBRM FROM " & Islemler.SirketName & "..TURTRECKART WHERE URTRECKOD=@RecKod"
                        Komut.Parameters.AddWithValue("@RecKod", txtStkKod.Text.Trim)
                        Dim dr As SqlDataReader = Komut.ExecuteReader
                        If dr.Read Then
                            txtStkCins.Text = dr("URTRECACIKLAMA").ToString
                            txtBirim.Text = dr("URTRECMAMBRM").ToString
                            dr.Close()
                        Else
                            dr.Close()
                        End If


                    End If
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()

                End If
            End If


        Catch ex As Exception
            ' Lookup errors are only shown. The Finally block still closes the connection.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, "Hata", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Sub
End Class
