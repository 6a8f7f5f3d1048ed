' Looks up a recipe by code and computes how much of each component an order quantity needs,
' showing the result as a tree that can be expanded, collapsed and exported. A lookup by code
' reads only the recipe header and copies its base quantity into the order quantity. The calculate
' button runs ReceteOku on a worker task, which reads the header, the exploded component list and
' the route list over one connection and scales quantities through BilesenleriHesapla and
' SatirHesapla. The two Boolean fields are shared state: one blocks re-entry and resets while a
' load runs, the other records whether a computed tree is shown. Editing the code or quantity
' outside a load clears the tree and disables its buttons.
Imports System.ComponentModel
Imports System.Globalization
Imports DevExpress.XtraEditors
Imports ObredexCommon
Imports ObredexCommon.Obredex
Imports ObredexForms

Public Class FrmReceteIzle
    ''' <summary>
    ''' True only while the tree holds a computed, non-empty result for the current inputs; export
    ''' is refused when it is False.
    ''' </summary>
    Private hesaplanan As Boolean
    ''' <summary>
    ''' Set for the length of a background load; it stops a second load from starting and stops
    ''' quantity changes made by the load from clearing results.
    ''' </summary>
    Private yukleniyor As Boolean

    ''' <summary>
    ''' The component type lookup is filled here, before Load, so its data source exists as soon as
    ''' the controls do.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        BilesenTipleriniYukle()
    End Sub

    Private Sub Form_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode <> Keys.Escape Then Exit Sub
        e.Handled = True
        e.SuppressKeyPress = True
        Close()
    End Sub

    ''' <summary>
    ''' Catches Escape at the form level before the focused editor handles it, so the form closes
    ''' whichever control has focus.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        If keyData = Keys.Escape Then
            Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub FrmReceteIzle_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The designer also runs Load; grid setup and format lookups are skipped there.
        If DesignMode OrElse LicenseManager.UsageMode = LicenseUsageMode.Designtime Then Exit Sub
        Dim grid = New Views.Grid(TreeListBilesenler)
        grid.ListeAyar(100, True)
        TreeListBilesenler.OptionsBehavior.Editable = False

        Dim miktarFormat = Islemler.HaneBoy.Miktar
        ' Falls back to five decimal places when no quantity format is configured.
        If String.IsNullOrWhiteSpace(miktarFormat) Then miktarFormat = "n5"
        Editors.HaneBoy.Column(colURTRECRECMIKTAR, miktarFormat, Editors.HaneBoy.ButtonType.None)
        Editors.HaneBoy.Column(colURTRECMIKTAR2, miktarFormat, Editors.HaneBoy.ButtonType.None)
        Editors.HaneBoy.Column(colURTRECMIKTAR3, miktarFormat, Editors.HaneBoy.ButtonType.None)
        Editors.HaneBoy.Column(colURTRECEN, miktarFormat, Editors.HaneBoy.ButtonType.None)
        Editors.HaneBoy.Column(colURTRECBOY, miktarFormat, Editors.HaneBoy.ButtonType.None)
        Editors.HaneBoy.Column(colURTRECKALINLIK, miktarFormat, Editors.HaneBoy.ButtonType.None)
    End Sub

    ''' <summary>
    ''' Any quantity change makes the shown tree stale, so it is unbound and the buttons that need
    ''' it are disabled.
    ''' </summary>
    Private Sub txtMiktar_EditValueChanged(sender As Object, e As EventArgs) Handles txtMiktar.EditValueChanged
        If yukleniyor Then Exit Sub
        hesaplanan = False
        btnDisaVer.Enabled = False
        btnTumunuAc.Enabled = False
        btnTumunuKapat.Enabled = False
        TreeListBilesenler.DataSource = Nothing
    End Sub

    ''' <summary>
    ''' Also called from the error paths to blank every field tied to the code; zeroing txtMiktar
    ''' raises the reset above again, which is harmless.
    ''' </summary>
    Private Sub txtRecKod_TextChanged(sender As Object, e As EventArgs) Handles txtRecKod.TextChanged
        txtMiktar_EditValueChanged(sender, e)
        txtRecAciklama.Text = ""
        txtStkKod.Text = ""
        txtStkCinsi.Text = ""
        txtBirim.Text = ""

        txtRecMiktar.EditValue = 0D
        txtMiktar.EditValue = 0D
    End Sub

    ''' <summary>
    ''' Expects a row shaped like ReceteKartiniOku's result; a null base quantity is shown as 0.
    ''' </summary>
    Private Sub ReceteBilgileriniYaz(kart As DataRow)
        txtRecAciklama.Text = kart("URTRECACIKLAMA").ToString.Trim
        txtStkKod.Text = kart("URTRECMAMKOD").ToString.Trim
        txtStkCinsi.Text = kart("URTRECMAMCINS").ToString.Trim
        txtBirim.Text = kart("URTRECMAMBRM").ToString.Trim
        txtRecMiktar.EditValue = If(kart.IsNull("URTRECMAMMIKTAR"), 0D, kart("URTRECMAMMIKTAR"))
    End Sub

    ''' <summary>
    ''' Runs on a worker task, so it touches no controls. Tables come back in a fixed order that
    ''' btnHesapla_Click indexes by position: 0 is the header, 1 the computed components, 2 the
    ''' routes. Errors from any query propagate after the connection is closed.
    ''' </summary>
    Private Shared Function ReceteOku(baglanti As String, kod As String, miktar As Decimal) As DataSet
        Dim data As DataSet = New DataSet()
        Dim connection = New SqlClient.SqlConnection(baglanti)
        Dim command = New SqlClient.SqlCommand()
        command.Connection = connection

        Dim adapter As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter(command)

        Try
            connection.Open()

            data.Tables.Add(ReceteKartiniOku(connection, kod))

            ' BilesenleriHesapla does not depend on this ordering, since each row pulls in its
            ' parent recursively; it only gives a stable display order.
            command.CommandText = "SELECT * FROM " & Islemler.SirketName & "..TRECETEIZLE(@kod) ORDER BY SEVIYE,SIRA"
            command.CommandTimeout = 120
            command.Parameters.Add("@kod", SqlDbType.VarChar, 40).Value = kod

            Dim bilesenler = New DataTable("Bilesenler")
            adapter.Fill(bilesenler)
            data.Tables.Add(BilesenleriHesapla(bilesenler, miktar, kod))

            ' The same command is reused, so the code parameter must be removed; the route query
            ' takes none.
            command.Parameters.Clear()
            command.CommandText = "SELECT URTROTAKOD,URTROTAACIKLAMA FROM " & Islemler.SirketName & "..TURTROTA WITH(NOLOCK) ORDER BY URTROTAKOD"
            Dim operasyonlar = New DataTable("Operasyonlar")
            adapter.Fill(operasyonlar)
            data.Tables.Add(operasyonlar)
        Finally
            adapter.Dispose()
            command.Dispose()
            If connection.State <> ConnectionState.Closed Then connection.Close()
            connection.Dispose()
        End Try

        Return data
    End Function

    ''' <summary>
    ''' The caller must pass an open connection and keeps ownership of it. It throws when no recipe
    ''' matches or when URTRECCALFLAG, trimmed, is "0", and callers show that message.
    ''' </summary>
    Private Shared Function ReceteKartiniOku(connection As SqlClient.SqlConnection, kod As String) As DataTable
        Dim command = New SqlClient.SqlCommand()
        command.Connection = connection
        command.CommandText = "SELECT TOP 1 URTRECKOD,URTRECACIKLAMA,URTRECMAMKOD,URTRECMAMCINS,URTRECMAMBRM,URTRECMAMMIKTAR,URTRECCALFLAG FROM " & Islemler.SirketName & "..TURTRECKART WHERE URTRECKOD=@kod"

        Dim adapter = New SqlClient.SqlDataAdapter(command)
        Try
            command.CommandTimeout = 120
            command.Parameters.Add("@kod", SqlDbType.VarChar, 40).Value = kod

            Dim kart = New DataTable("Recete")
            adapter.Fill(kart)
            If kart.Rows.Count = 0 Then Throw New InvalidOperationException("Reçete bulunamadı: " & kod)
            If kart.Rows(0)("URTRECCALFLAG").ToString.Trim = "0" Then Throw New InvalidOperationException("Belirttiğiniz reçetenin çalışma durumu kapalı.")

            Return kart
        Finally
            adapter.Dispose()
            command.Dispose()
        End Try
    End Function

    Private Sub btnTumunuAc_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTumunuAc.ItemClick
        TreeListBilesenler.ExpandAll()
    End Sub

    Private Sub btnTumunuKapat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTumunuKapat.ItemClick
        TreeListBilesenler.CollapseAll()
    End Sub

    Private Sub btnDisaVer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDisaVer.ItemClick
        ' Guards against the toolbar firing while no result is shown; the export title joins the
        ' form text, the code and the quantity text.
        If Not hesaplanan Then Exit Sub

        Try
            Using form = New FrmExport(TreeListBilesenler, Text & " - " & txtRecKod.Text.Trim & " - " & txtMiktar.Text)
                form.ShowDialog(Me)
            End Using
        Catch ex As Exception
            HataGoster(ex)
        End Try
    End Sub

    Private Sub HataGoster(ex As Exception)
        XtraMessageBox.Show(Me, ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    ''' <summary>
    ''' Two fixed component types with IDs 1 and 2.
    ''' </summary>
    Private Sub BilesenTipleriniYukle()
        Dim bilesenTipleri = New DataTable()
        bilesenTipleri.Columns.Add("ID", GetType(Integer))
        bilesenTipleri.Columns.Add("NAME", GetType(String))
        bilesenTipleri.Rows.Add(1, "Malzeme")
        bilesenTipleri.Rows.Add(2, "Reçete")
        secBilesenTipi.DataSource = bilesenTipleri
    End Sub

    ''' <summary>
    ''' Rebuilt on each calculation, pairing each trimmed route code with its trimmed description.
    ''' </summary>
    Private Sub OperasyonList(operasyonlar As DataTable)
        secOperasyon.Items.Clear()
        For Each row As DataRow In operasyonlar.Rows
            secOperasyon.Items.Add(row("URTROTAKOD").ToString.Trim, row("URTROTAACIKLAMA").ToString.Trim)
        Next
    End Sub

    ''' <summary>
    ''' Works on a copy, so the adapter's table is left unchanged. It rejects a non-positive order
    ''' quantity and a missing required column, adds the three computed columns, then indexes rows
    ''' by trimmed ID, rejecting empty or repeated IDs before any row is computed.
    ''' </summary>
    Private Shared Function BilesenleriHesapla(kaynak As DataTable, emirMiktari As Decimal, receteKodu As String) As DataTable
        If emirMiktari <= 0D Then Throw New ArgumentOutOfRangeException(NameOf(emirMiktari), "Emir miktarı sıfırdan büyük olmalıdır.")

        Dim hesaplanan = kaynak.Copy
        For Each alan In {"ID", "PARENTID", "URTRECMIKTAR", "URTRECSTKKOD"}
            If Not hesaplanan.Columns.Contains(alan) Then Throw New InvalidOperationException("Reçete açılımında eksik alan: " & alan)
        Next

        hesaplanan.Columns.Add("URTRECRECMIKTAR", GetType(Decimal))
        hesaplanan.Columns.Add("URTEMRHAROGENO", GetType(String))
        hesaplanan.Columns.Add("URTEMRHARUSTKOD", GetType(String))

        ' Ordinal comparison, so IDs differing only in letter case count as different rows.
        Dim satirlar = New Dictionary(Of String, DataRow)(StringComparer.Ordinal)
        For Each satir As DataRow In hesaplanan.Rows
            Dim no = Metin(satir, "ID")
            If no = "" OrElse satirlar.ContainsKey(no) Then Throw New InvalidOperationException("Reçete açılımında geçersiz veya tekrarlanan öğe numarası: " & no)
            satirlar.Add(no, satir)
        Next

        Dim tamamlanan = New HashSet(Of String)(StringComparer.Ordinal)
        Dim ziyaret = New HashSet(Of String)(StringComparer.Ordinal)

        For Each satir As DataRow In hesaplanan.Rows
            SatirHesapla(satir, satirlar, tamamlanan, ziyaret, emirMiktari, receteKodu)
        Next

        Return hesaplanan
    End Function

    ''' <summary>
    ''' Depth-first with memoization: the parent is computed first, so its required quantity is
    ''' ready. A row is a root when its PARENTID, including an empty one, matches no ID. A root
    ''' receives the order quantity; a child gets the parent's result times its own URTRECMIKTAR.
    ''' Example with order 10: root R gets 10, child C with URTRECMIKTAR 2 gets 20, and grandchild G
    ''' with 0.5 under C gets 10.
    ''' </summary>
    Private Shared Sub SatirHesapla(satir As DataRow, satirlar As Dictionary(Of String, DataRow), tamamlanan As HashSet(Of String), ziyaret As HashSet(Of String), emirMiktari As Decimal, receteKodu As String)
        Dim no = Metin(satir, "ID")
        If tamamlanan.Contains(no) Then Exit Sub
        ' The visiting set holds only the rows on the current path, so meeting one again means the
        ' parent links form a loop.
        If Not ziyaret.Add(no) Then Throw New InvalidOperationException("Reçete açılımında döngü bulundu: " & no)

        Dim ustNo = Metin(satir, "PARENTID")
        Dim ust As DataRow = Nothing
        Dim ustKatsayi = emirMiktari
        Dim kokSatir = Not satirlar.TryGetValue(ustNo, ust)
        If Not kokSatir Then
            SatirHesapla(ust, satirlar, tamamlanan, ziyaret, emirMiktari, receteKodu)
            ustKatsayi = Sayi(ust, "URTRECRECMIKTAR")
        End If

        satir("URTRECRECMIKTAR") = If(kokSatir, emirMiktari, ustKatsayi * Sayi(satir, "URTRECMIKTAR"))
        satir("URTEMRHAROGENO") = no
        satir("URTEMRHARUSTKOD") = If(kokSatir, receteKodu, Metin(ust, "URTRECSTKKOD"))

        ' These optional quantities are scaled by the parent's coefficient, not by the row's own
        ' URTRECMIKTAR: with order 10, a root holding 3 becomes 30, and G above holding 1.5
        ' becomes 30 from C's 20.
        For Each alan In {"URTRECMIKTAR2", "URTRECMIKTAR3"}
            If satir.Table.Columns.Contains(alan) Then satir(alan) = Sayi(satir, alan) * ustKatsayi
        Next

        ' Leaving the path before marking the row done lets later rows reach it through the memo
        ' without a false loop report.
        ziyaret.Remove(no)
        tamamlanan.Add(no)
    End Sub

    ''' <summary>
    ''' Null becomes an empty string and values are trimmed, so " 5" and "5" address the same row in
    ''' the ID index.
    ''' </summary>
    Private Shared Function Metin(satir As DataRow, alan As String) As String
        Return If(satir.IsNull(alan), "", Convert.ToString(satir(alan), CultureInfo.InvariantCulture).Trim)
    End Function

    ''' <summary>
    ''' Null counts as zero; string values are parsed with the invariant culture, so the decimal
    ''' separator is a dot.
    ''' </summary>
    Private Shared Function Sayi(satir As DataRow, alan As String) As Decimal
        Return If(satir.IsNull(alan), 0D, Convert.ToDecimal(satir(alan), CultureInfo.InvariantCulture))
    End Function

    ''' <summary>
    ''' Loads only the header, without components, and puts the recipe's base quantity into the
    ''' order quantity. An empty code just returns focus to the code box.
    ''' </summary>
    Private Async Function ReceteBilgileriniGetirAsync() As Task
        If yukleniyor Then Exit Function
        txtMiktar_EditValueChanged(Me, EventArgs.Empty)

        Dim kod = txtRecKod.Text.Trim
        If kod = "" Then
            txtRecKod.Focus()
            Exit Function
        End If

        yukleniyor = True
        txtRecKod.Enabled = False
        txtMiktar.Enabled = False
        btnHesapla.Enabled = False
        UseWaitCursor = True
        Try
            ' The connection string is read on the UI thread, before the worker task starts.
            Dim baglanti = Islemler.Command.Connection.ConnectionString
            Dim kart = Await Task.Run(Function()
                                          Dim connection = New SqlClient.SqlConnection(baglanti)
                                          Try
                                              connection.Open()
                                              Return ReceteKartiniOku(connection, kod)
                                          Finally
                                              If connection.State <> ConnectionState.Closed Then connection.Close()
                                              connection.Dispose()
                                          End Try
                                      End Function)
            ' The form may have closed during the await; then no control is touched.
            If IsDisposed Then Exit Function

            ReceteBilgileriniYaz(kart.Rows(0))
            txtMiktar.EditValue = txtRecMiktar.EditValue
        Catch ex As Exception
            ' On failure the code-dependent fields are blanked before the message, so no partial
            ' header stays on screen.
            If Not IsDisposed Then
                txtRecKod_TextChanged(Me, EventArgs.Empty)
                HataGoster(ex)
            End If
        Finally
            yukleniyor = False
            If Not IsDisposed Then
                txtRecKod.Enabled = True
                txtMiktar.Enabled = True
                btnHesapla.Enabled = True
                UseWaitCursor = False
                txtMiktar.Focus()
            End If
        End Try
    End Function

    ''' <summary>
    ''' A null quantity converts to 0 and is rejected with the same message as a negative one.
    ''' </summary>
    Private Async Sub btnHesapla_Click(sender As Object, e As EventArgs) Handles btnHesapla.Click
        If yukleniyor Then Exit Sub
        txtMiktar_EditValueChanged(sender, e)

        Dim kod = txtRecKod.Text.Trim
        If kod = "" Then
            XtraMessageBox.Show(Me, "Lütfen reçete kodunu giriniz.", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtRecKod.Focus()
            Exit Sub
        End If

        Dim miktar = Convert.ToDecimal(txtMiktar.EditValue)
        If miktar <= 0D Then
            XtraMessageBox.Show(Me, "Emir miktarı sıfırdan büyük olmalıdır.", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtMiktar.Focus()
            Exit Sub
        End If

        yukleniyor = True
        txtRecKod.Enabled = False
        txtMiktar.Enabled = False
        btnHesapla.Enabled = False
        UseWaitCursor = True
        Try
            Dim baglanti = Islemler.Command.Connection.ConnectionString
            Dim data = Await Task.Run(Function() ReceteOku(baglanti, kod, miktar))
            If IsDisposed Then Exit Sub

            ReceteBilgileriniYaz(data.Tables(0).Rows(0))
            OperasyonList(data.Tables("Operasyonlar"))
            ' Filters left from an earlier result would otherwise hide rows of the new tree.
            TreeListBilesenler.ClearColumnsFilter()
            TreeListBilesenler.ClearFindFilter()
            TreeListBilesenler.DataSource = data.Tables(1)
            TreeListBilesenler.ExpandAll()

            ' An empty component list leaves export and expand or collapse disabled and is
            ' reported to the user.
            hesaplanan = data.Tables(1).Rows.Count > 0
            btnDisaVer.Enabled = hesaplanan
            btnTumunuAc.Enabled = hesaplanan
            btnTumunuKapat.Enabled = hesaplanan
            If Not hesaplanan Then
                XtraMessageBox.Show(Me, "Bu reçetede bileşen bulunamadı.", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            If Not IsDisposed Then
                txtRecKod_TextChanged(sender, e)
                HataGoster(ex)
            End If
        Finally
            yukleniyor = False
            If Not IsDisposed Then
                txtRecKod.Enabled = True
                txtMiktar.Enabled = True
                btnHesapla.Enabled = True
                UseWaitCursor = False
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Setting Text from the picker raises TextChanged, which clears the old header; only the first
    ''' selected recipe is used.
    ''' </summary>
    Private Async Sub txtRecKod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtRecKod.ButtonClick
        Try
            Using form = New FrmReceteList("", Enums.ReceteType.Tumu, True)
                If form.ShowDialog(Me) <> DialogResult.OK OrElse form.Result.Count = 0 Then Exit Sub
                txtRecKod.Text = form.Result(0).RecKod
            End Using
            Await ReceteBilgileriniGetirAsync()
        Catch ex As Exception
            HataGoster(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Enter loads the header; the key is suppressed so the editor does not process it as well.
    ''' </summary>
    Private Async Sub txtRecKod_KeyDown(sender As Object, e As KeyEventArgs) Handles txtRecKod.KeyDown
        If e.KeyCode <> Keys.Enter Then Exit Sub

        e.Handled = True
        e.SuppressKeyPress = True
        Await ReceteBilgileriniGetirAsync()
    End Sub

End Class
