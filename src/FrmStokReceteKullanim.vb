' Finds every production recipe that uses a given stock code, directly or through nested
' sub-recipes, and shows the selected recipe's breakdown down to the matched lines. A search runs
' KullanimlariOku on a worker thread, keeps the result in bulunan, and ListeyiGoster binds a
' filtered view of it to the recipe grid. Focusing a recipe runs KirilimiOku, which reads that
' recipe's tree and trims it with KullanimKirilimi to the paths that reach the searched stock. The
' two background loads are tracked by separate CancellationTokenSource fields, and every clear or
' new request cancels older work so that late results are dropped.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Threading
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraTreeList
Imports ObredexCommon

Public Class FrmStokReceteKullanim
    ''' <summary>
    ''' Token source of the search that is running; it is set to Nothing in AraAsync's Finally only
    ''' while that search still owns it, so a non-Nothing value means a search is in progress.
    ''' </summary>
    Private aramaIptal As CancellationTokenSource
    ''' <summary>
    ''' Token source of the breakdown load that is running, owned by KirilimiGetirAsync in the same
    ''' way as aramaIptal.
    ''' </summary>
    Private detayIptal As CancellationTokenSource
    ''' <summary>
    ''' Recipe table from the last successful search; ListeyiGoster filters it locally, so the
    ''' checkbox for product recipes never queries the database again.
    ''' </summary>
    Private bulunan As DataTable
    ''' <summary>
    ''' Stock code of the last successful search; while it is empty, KirilimiGetirAsync loads
    ''' nothing, and the export titles use it.
    ''' </summary>
    Private arananStok As String = ""
    ''' <summary>
    ''' Recipe whose breakdown is shown or loading; KirilimiGetirAsync compares against it so the
    ''' same recipe is not fetched twice.
    ''' </summary>
    Private detayReceteKod As String = ""
    ''' <summary>
    ''' True while the grid's data source is being replaced, so the FocusedRowChanged events raised
    ''' by rebinding do not start breakdown loads.
    ''' </summary>
    Private listeYukleniyor As Boolean

    Public Sub New()
        InitializeComponent()

        ' Two-row ID/NAME table used as the data source of the secBilesenTipi editor.
        Dim tip As New DataTable()
        tip.Columns.Add("ID", GetType(Integer))
        tip.Columns.Add("NAME", GetType(String))
        tip.Rows.Add(1, "Malzeme")
        tip.Rows.Add(2, "Reçete")
        secBilesenTipi.DataSource = tip
    End Sub

    Private Sub Form_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode <> Keys.Escape Then Return
        e.Handled = True
        e.SuppressKeyPress = True
        Close()
    End Sub

    ''' <summary>
    ''' Escape is handled here, before the focused control sees the key, so it closes the form from
    ''' any editor; all other keys go on to normal processing.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        If keyData <> Keys.Escape Then
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
        Close()
        Return True
    End Function

    Private Sub FrmStokReceteKullanim_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The grid setup and number formatting need runtime settings, so they are skipped in the
        ' designer.
        If DesignMode OrElse LicenseManager.UsageMode = LicenseUsageMode.Designtime Then Return
        Dim liste As New Obredex.Views.Grid(GridViewReceteler)
        liste.ListeAyar(100, True)
        GridViewReceteler.OptionsBehavior.Editable = False
        Dim treeYazi As New Obredex.Views.Grid(TreeListKullanim)
        treeYazi.ListeAyar(100, True)
        TreeListKullanim.OptionsBehavior.Editable = False

        Dim miktar = Islemler.HaneBoy.Miktar
        ' Falls back to the standard numeric format "n5" (five decimals) when the shared quantity
        ' setting is blank.
        If String.IsNullOrWhiteSpace(miktar) Then miktar = "n5"
        Obredex.Editors.HaneBoy.Column(colMiktar, miktar, Obredex.Editors.HaneBoy.ButtonType.None)
    End Sub

    Private Sub txtStokKod_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles txtStokKod.ButtonClick
        Try
            Dim form As New ObredexStokForms.FrmListStk(True)
            ' Only the first selected stock is used. Setting txtStokKod.Text raises AramaDegisti
            ' and clears old results, so the name is set after that clear.
            If form.ShowDialog(Me) = DialogResult.OK AndAlso form.Result.Count > 0 Then
                txtStokKod.Text = form.Result(0).StkKod
                txtStokAdi.Text = form.Result(0).StkCinsi1
            End If
        Catch ex As Exception
            HataGoster(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Any change to the stock code or the active-only box invalidates the shown results, so the
    ''' running search is cancelled and everything is cleared until Ara is pressed again.
    ''' </summary>
    Private Sub AramaDegisti(sender As Object, e As EventArgs) Handles txtStokKod.TextChanged, chkAktif.CheckedChanged
        If aramaIptal IsNot Nothing Then aramaIptal.Cancel()
        SonucuTemizle()
    End Sub

    ''' <summary>
    ''' Clears the search result and the breakdown. The grid's source is cleared under
    ''' listeYukleniyor so that the focus change it causes does not start a load.
    ''' </summary>
    Private Sub SonucuTemizle()
        If detayIptal IsNot Nothing Then detayIptal.Cancel()
        bulunan = Nothing
        arananStok = ""
        txtStokAdi.Text = ""
        lblOzet.Text = "Stok kodunu girip Ara düğmesine basınız."
        listeYukleniyor = True
        Try
            GridControlReceteler.DataSource = Nothing
        Finally
            listeYukleniyor = False
        End Try
        KirilimiTemizle()
    End Sub

    ''' <summary>
    ''' Resetting detayReceteKod is needed so that KirilimiGetirAsync does not skip the next request
    ''' for the same recipe after a clear.
    ''' </summary>
    Private Sub KirilimiTemizle()
        detayReceteKod = ""
        TreeListKullanim.DataSource = Nothing
        grpKullanim.Text = "Seçili Reçetede Kullanım Kırılımı"
        btnTumunuAc.Enabled = False
        btnTumunuKapat.Enabled = False
        btnDisaVer.Enabled = False
    End Sub

    Private Shared Function MamulMu(tip As Integer) As Boolean
        Return tip = 1 OrElse tip = 3
    End Function

    ''' <summary>
    ''' Rebinds the grid to a fresh view of bulunan and empties the breakdown, since the focused
    ''' recipe may change; callers then call KirilimiGetirAsync themselves for the new focus.
    ''' </summary>
    Private Sub ListeyiGoster()
        If detayIptal IsNot Nothing Then detayIptal.Cancel()
        KirilimiTemizle()
        listeYukleniyor = True
        Try
            ' Return inside the Try still runs the Finally, so listeYukleniyor is always reset.
            If bulunan Is Nothing Then Return
            Dim gorunum As New DataView(bulunan)
            If chkSadeceMamul.Checked Then gorunum.RowFilter = String.Format("URTRECTIPI IN ({0},{1})", 1, 3)
            ' Old column and find filters are cleared so that the whole new view is visible.
            GridViewReceteler.ClearColumnsFilter()
            GridViewReceteler.ClearFindFilter()
            GridControlReceteler.DataSource = gorunum
        Finally
            listeYukleniyor = False
        End Try
    End Sub

    Private Sub TreeListKullanim_NodeCellStyle(sender As Object, e As GetCustomNodeCellStyleEventArgs) Handles TreeListKullanim.NodeCellStyle
        ' Only rows where KullanimKirilimi found the searched stock itself are highlighted; the
        ' ancestor rows on their paths stay plain.
        If Equals(e.Node.GetValue("Eslesen"), True) Then
            e.Appearance.BackColor = Color.LightGoldenrodYellow
            e.Appearance.ForeColor = Color.DarkRed
            e.Appearance.FontStyleDelta = FontStyle.Bold
        End If
    End Sub

    Private Sub btnTumunuAc_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnTumunuAc.ItemClick
        TreeListKullanim.ExpandAll()
    End Sub

    Private Sub btnTumunuKapat_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnTumunuKapat.ItemClick
        TreeListKullanim.CollapseAll()
    End Sub

    Private Sub btnDisaVer_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnDisaVer.ItemClick
        Try
            ' Nothing is exported while no breakdown is loaded.
            If TreeListKullanim.DataSource Is Nothing Then Return
            Dim form As New ObredexForms.FrmExport(TreeListKullanim, Text & " - " & arananStok)
            form.ShowDialog(Me)
        Catch ex As Exception
            HataGoster(ex)
        End Try
    End Sub

    Private Sub grpReceteler_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles grpReceteler.CustomButtonClick
        Try
            ' DataRowCount counts the rows left after the view's filters, so an empty filtered
            ' grid is not exported.
            If GridViewReceteler.DataRowCount = 0 Then Return
            Dim form As New ObredexForms.FrmExport(GridViewReceteler, Text & " - " & arananStok)
            form.ShowDialog(Me)
        Catch ex As Exception
            HataGoster(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Cancelling both loads on close makes their continuations skip all UI work, and TabloOku
    ''' aborts any query still running.
    ''' </summary>
    Private Sub FrmStokReceteKullanim_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        If aramaIptal IsNot Nothing Then aramaIptal.Cancel()
        If detayIptal IsNot Nothing Then detayIptal.Cancel()
    End Sub

    Private Sub HataGoster(ex As Exception)
        DevExpress.XtraEditors.XtraMessageBox.Show(Me, ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    ''' <summary>
    ''' Runs on a worker thread and touches no controls. It first checks that the stock exists, then
    ''' runs one batch that returns every recipe using it, with category columns added.
    ''' </summary>
    Private Shared Function KullanimlariOku(baglanti As String, stok As String, sadeceAktif As Boolean, iptal As CancellationToken) As DataSet
        Dim ds As New DataSet()
        Using con As New SqlConnection(baglanti), com As New SqlCommand()
            com.Connection = con
            con.Open()
            com.CommandText = "SELECT STKKOD,STKCINSI FROM " & Islemler.SirketName & "..STKKART WHERE STKKOD=@stok"
            com.Parameters.Add("@stok", SqlDbType.VarChar, 40).Value = stok
            Dim stokTablo = TabloOku(com, "Stok", iptal)
            ' Throwing here makes AraAsync report a missing stock as an error, and it lets
            ' AraAsync read Stok row 0 without checking.
            If stokTablo.Rows.Count = 0 Then Throw New InvalidOperationException("Stok bulunamadı: " & stok)
            ds.Tables.Add(stokTablo)

            ' The batch collects distinct links (recipe, stock, line type 1 or 2) from detail
            ' lines whose parent is not '0'. It seeds #Bulunan with recipes holding the stock at
            ' Seviye 1 and Dogrudan 1. The loop then adds recipes with a type 2 line whose stock
            ' code equals a found recipe code, at the lowest parent level + 1, until an insert
            ' adds no rows. Example: stock X sits in R1 (level 1) and R1 is a type 2 line of R2,
            ' so R2 gets level 2 and is marked not direct. NOT EXISTS adds each recipe once, so
            ' cyclic links still end. The category CTEs walk group parents up to Seviye 9 and
            ' pivot so that KATEGORI1 is the top-most ancestor: for C→B→A, MaxSeviye is 2, so A
            ' goes to KATEGORI1, B to KATEGORI2 and C to KATEGORI3.
            Dim sql = "SET NOCOUNT ON;
SELECT DISTINCT RTRIM(URTRECKOD) AS ReceteKod, RTRIM(URTRECSTKKOD) AS StokKod, URTRECSATIRTIP AS SatirTipi
INTO #Baglar FROM " & Islemler.SirketName & "..TURTRECDETAY
WHERE URTRECPARENT<>'0' AND URTRECSATIRTIP IN (1,2);
CREATE UNIQUE CLUSTERED INDEX IX_Baglar ON #Baglar(StokKod,ReceteKod,SatirTipi);
SELECT TOP 0 ReceteKod,CAST(0 AS bit) AS Dogrudan,CAST(0 AS int) AS Seviye INTO #Bulunan FROM #Baglar;
CREATE UNIQUE CLUSTERED INDEX IX_Bulunan ON #Bulunan(ReceteKod);
INSERT INTO #Bulunan SELECT DISTINCT ReceteKod,1,1 FROM #Baglar WHERE StokKod=@stok;
WHILE @@ROWCOUNT>0
BEGIN
    INSERT INTO #Bulunan
    SELECT B.ReceteKod,0,MIN(A.Seviye)+1
    FROM #Baglar B INNER JOIN #Bulunan A ON A.ReceteKod=B.StokKod
    WHERE B.SatirTipi=2 AND NOT EXISTS (SELECT 1 FROM #Bulunan X WHERE X.ReceteKod=B.ReceteKod)
    GROUP BY B.ReceteKod;
END;
WITH FiltreliStoklar AS
(
    SELECT DISTINCT T1.STKGRUPKOD
    FROM #Bulunan B
    INNER JOIN " & Islemler.SirketName & "..TURTRECKART K ON K.URTRECKOD=B.ReceteKod
    INNER JOIN " & Islemler.SirketName & "..STKKART T1 ON T1.STKKOD=K.URTRECMAMKOD
    WHERE (@aktif=0 OR K.URTRECCALFLAG=1)
),
BaslangicKategoriler AS
(
    SELECT DISTINCT S.STKGRUPKOD AS BaslangicKod
    FROM FiltreliStoklar S
    WHERE ISNULL(S.STKGRUPKOD,'')<>''
),
TumKategoriler AS
(
    SELECT G.STKGRPKOD,G.STKGRPUSTKOD,G.STKGRPADI,B.BaslangicKod,0 AS Seviye
    FROM BaslangicKategoriler B
    INNER JOIN " & Islemler.SirketName & "..TSTKGRUP G WITH(NOLOCK) ON G.STKGRPKOD=B.BaslangicKod
    UNION ALL
    SELECT G.STKGRPKOD,G.STKGRPUSTKOD,G.STKGRPADI,T.BaslangicKod,T.Seviye+1
    FROM TumKategoriler T
    INNER JOIN " & Islemler.SirketName & "..TSTKGRUP G WITH(NOLOCK) ON G.STKGRPKOD=T.STKGRPUSTKOD
    WHERE T.Seviye<9
),
SeviyeHesapla AS
(
    SELECT BaslangicKod,STKGRPKOD,STKGRPADI,Seviye,
           MAX(Seviye) OVER(PARTITION BY BaslangicKod) AS MaxSeviye
    FROM TumKategoriler
),
KategoriPivot AS
(
    SELECT BaslangicKod,
           MAX(CASE WHEN MaxSeviye-Seviye+1=1 THEN STKGRPADI END) AS KATEGORI1,
           MAX(CASE WHEN MaxSeviye-Seviye+1=2 THEN STKGRPADI END) AS KATEGORI2,
           MAX(CASE WHEN MaxSeviye-Seviye+1=3 THEN STKGRPADI END) AS KATEGORI3,
           MAX(CASE WHEN MaxSeviye-Seviye+1=4 THEN STKGRPADI END) AS KATEGORI4,
           MAX(CASE WHEN MaxSeviye-Seviye+1=5 THEN STKGRPADI END) AS KATEGORI5,
           MAX(CASE WHEN MaxSeviye-Seviye+1=6 THEN STKGRPADI END) AS KATEGORI6,
           MAX(CASE WHEN MaxSeviye-Seviye+1=7 THEN STKGRPADI END) AS KATEGORI7,
           MAX(CASE WHEN MaxSeviye-Seviye+1=8 THEN STKGRPADI END) AS KATEGORI8,
           MAX(CASE WHEN MaxSeviye-Seviye+1=9 THEN STKGRPADI END) AS KATEGORI9,
           MAX(CASE WHEN MaxSeviye-Seviye+1=10 THEN STKGRPADI END) AS KATEGORI10
    FROM SeviyeHesapla
    GROUP BY BaslangicKod
)
SELECT K.URTRECKOD,K.URTRECACIKLAMA,K.URTRECMAMKOD,K.URTRECMAMCINS,K.URTRECTIPI,K.URTRECCALFLAG,
ISNULL(T1.STKGRUPKOD,'') AS STKGRUPKOD,
ISNULL(KAT.KATEGORI1,'') AS KATEGORI1,ISNULL(KAT.KATEGORI2,'') AS KATEGORI2,
ISNULL(KAT.KATEGORI3,'') AS KATEGORI3,ISNULL(KAT.KATEGORI4,'') AS KATEGORI4,
ISNULL(KAT.KATEGORI5,'') AS KATEGORI5,ISNULL(KAT.KATEGORI6,'') AS KATEGORI6,
ISNULL(KAT.KATEGORI7,'') AS KATEGORI7,ISNULL(KAT.KATEGORI8,'') AS KATEGORI8,
ISNULL(KAT.KATEGORI9,'') AS KATEGORI9,ISNULL(KAT.KATEGORI10,'') AS KATEGORI10,
B.Dogrudan,B.Seviye,
CASE WHEN B.Dogrudan=1 THEN N'Doğrudan' ELSE N'Alt reçete üzerinden' END AS KullanimTipi,
CASE WHEN K.URTRECTIPI=@mamul THEN N'Mamul' WHEN K.URTRECTIPI=@ikisi THEN N'Mamul / Yarı mamul' ELSE N'Yarı mamul' END AS ReceteTipi,
CASE WHEN K.URTRECCALFLAG=1 THEN N'Aktif' ELSE N'Kapalı' END AS Durum
FROM #Bulunan B INNER JOIN " & Islemler.SirketName & "..TURTRECKART K ON K.URTRECKOD=B.ReceteKod
LEFT JOIN " & Islemler.SirketName & "..STKKART T1 ON T1.STKKOD=K.URTRECMAMKOD
LEFT JOIN KategoriPivot KAT ON KAT.BaslangicKod=T1.STKGRUPKOD
WHERE (@aktif=0 OR K.URTRECCALFLAG=1)
ORDER BY CASE WHEN K.URTRECTIPI IN (@mamul,@ikisi) THEN 0 ELSE 1 END,K.URTRECKOD;"
            com.CommandText = sql
            ' The stock lookup's @stok parameter is removed and added again together with the
            ' batch's parameters on the same command and connection.
            com.Parameters.Clear()
            com.Parameters.Add("@stok", SqlDbType.VarChar, 40).Value = stok
            com.Parameters.Add("@aktif", SqlDbType.Bit).Value = sadeceAktif
            com.Parameters.Add("@mamul", SqlDbType.Int).Value = 1
            com.Parameters.Add("@ikisi", SqlDbType.Int).Value = 3
            ds.Tables.Add(TabloOku(com, "Receteler", iptal))
        End Using
        Return ds
    End Function

    ''' <summary>
    ''' Reads the recipe's full tree through TRECETEIZLE, ordered by level and sequence, trims it to
    ''' the usage paths, and then loads the operation list on the same connection.
    ''' </summary>
    Private Shared Function KirilimiOku(baglanti As String, recete As String, stok As String, iptal As CancellationToken) As DataSet
        Dim ds As New DataSet()
        Using con As New SqlConnection(baglanti), com As New SqlCommand()
            com.Connection = con
            con.Open()
            com.CommandText = "SELECT * FROM " & Islemler.SirketName & "..TRECETEIZLE(@recete) ORDER BY SEVIYE,SIRA"
            com.Parameters.Add("@recete", SqlDbType.VarChar, 40).Value = recete
            ds.Tables.Add(KullanimKirilimi(TabloOku(com, "Detay", iptal), stok))
            com.Parameters.Clear()
            com.CommandText = "SELECT URTROTAKOD,URTROTAACIKLAMA FROM " & Islemler.SirketName & "..TURTROTA ORDER BY URTROTAKOD"
            ds.Tables.Add(TabloOku(com, "Operasyonlar", iptal))
        End Using
        Return ds
    End Function

    ''' <summary>
    ''' Shared fill helper. It fails at once if already cancelled and gives each query a 120-second
    ''' timeout. It also registers SqlCommand.Cancel on the token so that a query already running on
    ''' the server is aborted, not just ignored.
    ''' </summary>
    Private Shared Function TabloOku(komut As SqlCommand, ad As String, iptal As CancellationToken) As DataTable
        iptal.ThrowIfCancellationRequested()
        komut.CommandTimeout = 120
        Using kayit = iptal.Register(Sub() komut.Cancel())
            Using adaptor As New SqlDataAdapter(komut)
                Try
                    Dim tablo As New DataTable(ad)
                    adaptor.Fill(tablo)
                    ' A cancel that arrives just as Fill ends is still reported as a cancellation,
                    ' not as a result.
                    iptal.ThrowIfCancellationRequested()
                    Return tablo
                Catch ex As SqlException When iptal.IsCancellationRequested
                    Throw New OperationCanceledException("Sorgu iptal edildi.", ex, iptal)
                End Try
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Keeps only the rows on paths from the tree's roots to lines that hold the stock. Example:
    ''' root A, child B, and under B a line C whose stock code is the searched one; C is marked
    ''' Eslesen, and A, B and C are kept while B's other children are dropped. Empty or repeated IDs
    ''' throw, because the parent lookups need unique keys.
    ''' </summary>
    Private Shared Function KullanimKirilimi(kaynak As DataTable, stok As String) As DataTable
        Dim satirlar As New Dictionary(Of String, DataRow)(StringComparer.Ordinal)
        Dim birebir As New HashSet(Of String)(StringComparer.Ordinal)
        Dim dogrudan As New HashSet(Of String)(StringComparer.Ordinal)
        For Each satir As DataRow In kaynak.Rows
            Dim id = satir("ID").ToString().Trim()
            If id = "" OrElse satirlar.ContainsKey(id) Then Throw New InvalidOperationException("Reçete kırılımında geçersiz veya tekrarlanan öğe: " & id)
            satirlar.Add(id, satir)
            ' Rows at SEVIYE 1 are never counted as matches. The stock code comparison ignores
            ' case, while IDs are compared exactly.
            If Convert.ToInt32(satir("SEVIYE")) > 1 AndAlso String.Equals(satir("URTRECSTKKOD").ToString().Trim(), stok, StringComparison.OrdinalIgnoreCase) Then
                dogrudan.Add(id)
            End If
        Next
        ' Each matched row walks up through PARENTID until a parent ID is not in the map, and
        ' every row it visits is kept. The yol set is per walk, so a repeated ID means the parent
        ' links form a loop, which would otherwise never end.
        For Each baslangic In dogrudan
            Dim yol As New HashSet(Of String)(StringComparer.Ordinal)
            Dim satir As DataRow = satirlar(baslangic)
            Do
                Dim id = satir("ID").ToString().Trim()
                If Not yol.Add(id) Then Throw New InvalidOperationException("Reçete kırılımında döngü bulundu: " & id)
                birebir.Add(id)
            Loop While satirlar.TryGetValue(satir("PARENTID").ToString().Trim(), satir)
        Next
        ' Clone copies only the schema, so the result can take the two extra columns; ImportRow
        ' keeps the source row order.
        Dim sonuc = kaynak.Clone()
        sonuc.TableName = "Kullanim"
        sonuc.Columns.Add("Eslesen", GetType(Boolean))
        sonuc.Columns.Add("UstKod", GetType(String))
        For Each satir As DataRow In kaynak.Rows
            Dim id = satir("ID").ToString().Trim()
            If Not birebir.Contains(id) Then Continue For
            sonuc.ImportRow(satir)
            Dim kopya = sonuc.Rows(sonuc.Rows.Count - 1)
            kopya("Eslesen") = dogrudan.Contains(id)
            Dim ust As DataRow = Nothing
            ' UstKod is the parent row's stock code, or empty for a root row.
            kopya("UstKod") = If(satirlar.TryGetValue(satir("PARENTID").ToString().Trim(), ust), ust("URTRECSTKKOD").ToString().Trim(), "")
        Next
        Return sonuc
    End Function

    Private Sub grpReceteler_Paint(sender As Object, e As PaintEventArgs) Handles grpReceteler.Paint

    End Sub

    Private Async Sub btnAra_Click(sender As Object, e As EventArgs) Handles btnAra.Click
        Await AraAsync()
    End Sub

    Private Async Sub txtStokKod_KeyDown(sender As Object, e As KeyEventArgs) Handles txtStokKod.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            e.SuppressKeyPress = True
            Await AraAsync()
        End If
    End Sub

    ''' <summary>
    ''' Switching the product filter only refilters the rows already loaded, and then loads the
    ''' breakdown of whichever row now has focus.
    ''' </summary>
    Private Async Sub chkSadeceMamul_CheckedChanged(sender As Object, e As EventArgs) Handles chkSadeceMamul.CheckedChanged
        ListeyiGoster()
        Await KirilimiGetirAsync()
    End Sub

    ''' <summary>
    ''' Runs a search on the UI thread. The previous search is cancelled first, and this run's token
    ''' source is stored so that later actions can cancel it.
    ''' </summary>
    Private Async Function AraAsync() As Task
        Dim stok = txtStokKod.Text.Trim()
        If stok = "" Then
            txtStokKod.Focus()
            Return
        End If
        If aramaIptal IsNot Nothing Then aramaIptal.Cancel()
        SonucuTemizle()
        Dim iptal As New CancellationTokenSource()
        aramaIptal = iptal
        ' The inputs stay disabled while the search runs, so its text and box values cannot change
        ' before the result is shown.
        btnAra.Enabled = False
        txtStokKod.Enabled = False
        chkAktif.Enabled = False
        lblOzet.Text = "Reçeteler aranıyor..."
        Try
            ' The connection string and box value are read on the UI thread before Task.Run,
            ' because the worker must not touch shared objects or controls.
            Dim baglanti = Islemler.Command.Connection.ConnectionString
            Dim sadeceAktif = chkAktif.Checked
            Dim ds = Await Task.Run(Function() KullanimlariOku(baglanti, stok, sadeceAktif, iptal.Token), iptal.Token)
            ' After the await, a closed form or a newer request means the result is out of date,
            ' so it is dropped without touching the UI.
            If IsDisposed OrElse iptal.IsCancellationRequested Then Return
            arananStok = stok
            txtStokAdi.Text = ds.Tables("Stok").Rows(0)("STKCINSI").ToString().Trim()
            bulunan = ds.Tables("Receteler")
            ' Counts for the summary label: all recipes, the direct ones (Dogrudan), and those
            ' whose type is 1 or 3.
            Dim dogrudanSayisi = bulunan.AsEnumerable().Count(Function(row) CBool(row("Dogrudan")))
            Dim mamulSayisi = bulunan.AsEnumerable().Count(Function(row) MamulMu(CInt(row("URTRECTIPI"))))
            lblOzet.Text = String.Format("{0} reçete  |  {1} doğrudan  |  {2} mamul reçetesi", bulunan.Rows.Count, dogrudanSayisi, mamulSayisi)
            ListeyiGoster()
            Await KirilimiGetirAsync()
        Catch ex As Exception
            ' Errors are only shown for a search that was still current; cancellation, including
            ' OperationCanceledException from TabloOku, passes silently.
            If Not IsDisposed AndAlso Not iptal.IsCancellationRequested Then
                SonucuTemizle()
                lblOzet.Text = "Arama tamamlanamadı."
                HataGoster(ex)
            End If
        Finally
            ' Only the search that still owns aramaIptal re-enables the inputs, so a superseded
            ' search cannot unlock the controls during a newer one.
            If aramaIptal Is iptal Then
                aramaIptal = Nothing
                If Not IsDisposed Then
                    btnAra.Enabled = True
                    txtStokKod.Enabled = True
                    chkAktif.Enabled = True
                End If
            End If
            iptal.Dispose()
        End Try
    End Function

    Private Async Sub GridViewReceteler_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles GridViewReceteler.FocusedRowChanged
        ' Events raised while ListeyiGoster or SonucuTemizle rebinds the grid are ignored, because
        ' those paths start any needed load themselves.
        If listeYukleniyor OrElse Not GridViewReceteler.IsDataRow(e.FocusedRowHandle) Then Return
        Await KirilimiGetirAsync()
    End Sub

    ''' <summary>
    ''' Loads the breakdown of the focused recipe for the last searched stock. Nothing is done
    ''' without a focused data row or a completed search.
    ''' </summary>
    Private Async Function KirilimiGetirAsync() As Task
        If Not GridViewReceteler.IsDataRow(GridViewReceteler.FocusedRowHandle) Then Return
        Dim secili = GridViewReceteler.GetFocusedDataRow()
        If secili Is Nothing OrElse arananStok = "" Then Return
        Dim recete = secili("URTRECKOD").ToString().Trim()
        Dim stok = arananStok
        ' A request is skipped if the same recipe is already loading (a token source exists) or is
        ' already shown (the tree has data).
        If recete = detayReceteKod AndAlso (detayIptal IsNot Nothing OrElse TreeListKullanim.DataSource IsNot Nothing) Then Return
        If detayIptal IsNot Nothing Then detayIptal.Cancel()
        KirilimiTemizle()
        detayReceteKod = recete
        Dim iptal As New CancellationTokenSource()
        detayIptal = iptal
        grpKullanim.Text = recete & " - Kırılım yükleniyor..."
        Try
            Dim baglanti = Islemler.Command.Connection.ConnectionString
            ' The worker is handed the recipe and stock copied here, so a later focus change
            ' cannot alter the query while it runs.
            Dim ds = Await Task.Run(Function() KirilimiOku(baglanti, recete, stok, iptal.Token), iptal.Token)
            If IsDisposed OrElse iptal.IsCancellationRequested Then Return
            ' The operation list is reloaded with each breakdown and filled with code and
            ' description pairs.
            secOperasyon.Items.Clear()
            For Each operasyon As DataRow In ds.Tables("Operasyonlar").Rows
                secOperasyon.Items.Add(operasyon("URTROTAKOD").ToString().Trim(), operasyon("URTROTAACIKLAMA").ToString().Trim())
            Next
            Dim kullanim = ds.Tables("Kullanim")
            TreeListKullanim.ClearColumnsFilter()
            TreeListKullanim.ClearFindFilter()
            TreeListKullanim.DataSource = kullanim
            ' The tree is fully expanded so that every matched line is visible at once.
            TreeListKullanim.ExpandAll()
            Dim eslesenSayisi = kullanim.AsEnumerable().Count(Function(satir) CBool(satir("Eslesen")))
            grpKullanim.Text = String.Format("{0} - {1} - {2} kullanım", recete, secili("URTRECACIKLAMA").ToString().Trim(), eslesenSayisi)
            ' The tree buttons stay disabled when no line of this recipe holds the stock.
            btnTumunuAc.Enabled = kullanim.Rows.Count > 0
            btnTumunuKapat.Enabled = kullanim.Rows.Count > 0
            btnDisaVer.Enabled = kullanim.Rows.Count > 0
        Catch ex As Exception
            If Not IsDisposed AndAlso Not iptal.IsCancellationRequested Then
                grpKullanim.Text = recete & " - Kırılım getirilemedi."
                HataGoster(ex)
            End If
        Finally
            If detayIptal Is iptal Then detayIptal = Nothing
            iptal.Dispose()
        End Try
    End Function
End Class
