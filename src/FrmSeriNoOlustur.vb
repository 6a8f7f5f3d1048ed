' A dialog that builds serial numbers from a two-character company code, a two-character machine
' code, today's date as yyMMdd, a three-digit code and a four-digit counter. The constructor fills
' the inputs from the first existing serial. Each input edit then shows a placeholder preview and
' restarts a timer. On each tick the timer reads the highest counter already stored for that
' prefix and lists the resulting serials. The create button repeats that query with warnings
' enabled, passes the list to FrmUretimEmri.SeriNoListeyiDogrula, keeps it and closes with OK,
' after which callers read OlusturulanSeriNolari.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports ObredexCommon.Islemler

Public Class FrmSeriNoOlustur
    Inherits XtraForm

    ''' <summary>
    ''' Opened and closed around each counter query; the constructor adds it to components so it is
    ''' disposed with the form's other components.
    ''' </summary>
    Private Baglan As New SqlConnection(Command.Connection.ConnectionString)
    Private _olusturulanSeriNolari As New List(Of String)
    Private ReadOnly _kayitliSeriler As List(Of String)
    Private ReadOnly _adet As Integer
    ''' <summary>
    ''' Stays False while the constructor writes default texts, so GirisDegisti does not start
    ''' previews before the list and labels are set up.
    ''' </summary>
    Private _formHazir As Boolean

    Public ReadOnly Property OlusturulanSeriNolari As List(Of String)
        Get
            ' Hands out a copy, so callers cannot change the form's own list.
            Return New List(Of String)(_olusturulanSeriNolari)
        End Get
    End Property

    Public Sub New(ByVal mevcutSeriler As IEnumerable(Of String), ByVal kayitliSeriler As IEnumerable(Of String), ByVal adet As Integer)

        InitializeComponent()
        components.Add(Baglan)

        _adet = FrmUretimEmri.SeriNoAdetGetir(adet)
        _kayitliSeriler = New List(Of String)(kayitliSeriler)
        _olusturulanSeriNolari = New List(Of String)(mevcutSeriler)

        ' FirstOrDefault gives Nothing on an empty list, which VarsayilanlariYukle treats as an
        ' empty string.
        VarsayilanlariYukle(_olusturulanSeriNolari.FirstOrDefault)
        lblAdet.Text = $"Üretim miktarı: {_adet} | Kayıtlı seri: {_kayitliSeriler.Count}"
        lstSeriNolari.Items.AddRange(_olusturulanSeriNolari.Cast(Of Object).ToArray)

        _formHazir = True
        OnizlemeyiPlanla()
    End Sub

    Private Sub VarsayilanlariYukle(ByVal mevcutSeriNo As String)

        txtSirketKodu.Text = ""
        txtUcHaneliKod.Text = ""
        ' For example, "AB12240315007" followed by "0042" yields company AB, machine 12 and code
        ' 007; the stored date and counter are discarded because a new prefix always uses today's
        ' date.
        Dim parcalar = System.Text.RegularExpressions.Regex.Match(
            (If(mevcutSeriNo, String.Empty).Trim.ToUpperInvariant),
            "^(?<sirket>[A-Z0-9]{2})(?<makine>[A-Z0-9]{2})[0-9]{6}(?<kod>[0-9]{3})(?<sayac>[0-9]{4})$")
        If Not parcalar.Success Then Return

        txtSirketKodu.Text = parcalar.Groups("sirket").Value
        txtMakineKodu.Text = parcalar.Groups("makine").Value
        txtUcHaneliKod.Text = parcalar.Groups("kod").Value
    End Sub

    Private Sub GirisDegisti(sender As Object, e As EventArgs) Handles txtSirketKodu.EditValueChanged, txtMakineKodu.EditValueChanged, txtUcHaneliKod.EditValueChanged
        If Not _formHazir Then Return
        OnizlemeyiPlanla()
    End Sub

    Private Sub FrmSeriNoOlustur_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        txtSirketKodu.Focus()
        txtSirketKodu.SelectAll()
    End Sub

    Private Sub OnizlemeyiPlanla()
        ' Stopping and restarting the timer means a burst of edits leads to only one database
        ' query, after the last edit.
        onizlemeZamanlayicisi.Stop()
        Dim onEk = OnEkOlustur(False)
        ' Until the tick runs, four question marks stand in for the unknown counter.
        txtOnizleme.Text = If(onEk = "", "", onEk & "????")
        lblDurum.Text = ""
        lblDurum.Appearance.ForeColor = Color.FromArgb(60, 110, 70)
        If onEk <> "" Then onizlemeZamanlayicisi.Start()
    End Sub

    Private Sub FrmSeriNoOlustur_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        onizlemeZamanlayicisi.Stop()
    End Sub

    Private Sub OnizlemeZamanlayicisi_Tick(sender As Object, e As EventArgs) Handles onizlemeZamanlayicisi.Tick
        ' Stops first so each planned preview queries only once.
        onizlemeZamanlayicisi.Stop()
        Try
            Dim seriNolari = SonrakiSeriNolariGetir(False)
            If seriNolari Is Nothing Then Return
            txtOnizleme.Text = seriNolari(0)
            lstSeriNolari.Items.Clear()
            lstSeriNolari.Items.AddRange(seriNolari.Cast(Of Object).ToArray)
            lblDurum.Text = $"{seriNolari.Count} adet seri hazır. Aktarmak için düğmeye basın."
        Catch ex As Exception
            lblDurum.Text = "Sayaç okunamadı: " & ex.Message
            lblDurum.Appearance.ForeColor = Color.Firebrick
        End Try
    End Sub

    Private Sub BtnOlustur_Click(sender As Object, e As EventArgs) Handles btnOlustur.Click
        Try
            onizlemeZamanlayicisi.Stop()
            Dim seriNolari = SonrakiSeriNolariGetir(True)
            ' Nothing means the prefix was invalid; the warning has already been shown because
            ' hataGoster is True.
            If seriNolari Is Nothing Then Return

            ' If this throws, the catch below shows the message and the form stays open with the
            ' previous list.
            FrmUretimEmri.SeriNoListeyiDogrula(seriNolari, _adet)
            _olusturulanSeriNolari = seriNolari
            DialogResult = DialogResult.OK
            Me.Close()
        Catch exp As Exception
            XtraMessageBox.Show(Me, "Seri numarası oluşturulamadı." & Environment.NewLine & exp.Message,
                                "Seri Numarası", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Function SonrakiSeriNolariGetir(ByVal hataGoster As Boolean) As List(Of String)
        ' When enough serials are already saved, no prefix or query is needed, so an empty prefix
        ' and a counter of 0 are passed.
        If _kayitliSeriler.Count >= _adet Then
            Return FrmUretimEmri.SeriNoTamamla(_kayitliSeriler, _adet, "", 0)
        End If

        Dim onEk = OnEkOlustur(hataGoster)
        If onEk = "" Then Return Nothing

        ' Doubling ] keeps the company name valid inside the square-bracket database identifier.
        Dim sirketAdi = SirketName.Replace("]", "]]")
        ' Takes the highest trailing four-digit number from both tables, counting only values that
        ' are exactly the prefix plus four digits. For example, a stored AB122403150070042 gives
        ' 42, and ISNULL turns "no rows" into 0.
        Dim sayacSql = "SELECT ISNULL(MAX(Sayac),0) FROM (" &
            "SELECT TRY_CONVERT(INT, RIGHT(RTRIM(URTEMRSERINO),4)) AS Sayac FROM [" _
            & sirketAdi & "]..TURTEMRFIS WHERE URTEMRSERINO LIKE @Prefix + '[0-9][0-9][0-9][0-9]' AND LEN(RTRIM(URTEMRSERINO))=LEN(@Prefix)+4 " &
            "UNION ALL SELECT TRY_CONVERT(INT,RIGHT(SERINO,4)) FROM [" _
            & sirketAdi & "].dbo.TURTEMRSERINO WHERE SERINO LIKE @Prefix + '[0-9][0-9][0-9][0-9]' AND LEN(SERINO)=LEN(@Prefix)+4" &
            ") S"

        If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Dim komut As New SqlCommand()
        komut.Connection = Baglan
        komut.CommandText = sayacSql
        komut.CommandTimeout = 15
        ' The length of 13 matches the prefix: 2 + 2 + 6 date digits + 3.
        komut.Parameters.Add("@Prefix", SqlDbType.VarChar, 13).Value = onEk

        Dim sonSayac As Integer
        Try
            Baglan.Open()
            sonSayac = Convert.ToInt32(komut.ExecuteScalar(), Globalization.CultureInfo.InvariantCulture)
        Finally
            komut.Dispose()
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
        Return FrmUretimEmri.SeriNoTamamla(_kayitliSeriler, _adet, onEk, sonSayac)
    End Function

    Private Function OnEkOlustur(ByVal hataGoster As Boolean) As String
        Dim sirketKodu = KodTemizle(txtSirketKodu.Text, 2, False)
        Dim makineKodu = KodTemizle(txtMakineKodu.Text, 2, False)
        Dim ucHaneliKod = KodTemizle(txtUcHaneliKod.Text, 3, True)

        Dim hataMesaji As String = ""
        Dim hataKontrol As TextEdit = Nothing
        If sirketKodu.Length <> 2 Then
            hataMesaji = "Şirket kısa kodu 2 karakter olmalıdır."
            hataKontrol = txtSirketKodu
        ElseIf makineKodu.Length <> 2 Then
            hataMesaji = "Makine kısa kodu 2 karakter olmalıdır."
            hataKontrol = txtMakineKodu
        ElseIf ucHaneliKod.Length <> 3 Then
            hataMesaji = "Seri kodu 3 rakam olmalıdır."
            hataKontrol = txtUcHaneliKod
        End If

        If hataMesaji <> "" Then
            If hataGoster Then
                XtraMessageBox.Show(Me, hataMesaji, "Seri Numarası", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ' Is never Nothing here, because every branch that sets a message also sets the
                ' control.
                hataKontrol.Focus()
                hataKontrol.SelectAll()
            End If
            Return ""
        End If

        ' Uses the local clock, so the prefix changes at midnight.
        Return sirketKodu & makineKodu & Date.Today.ToString("yyMMdd", Globalization.CultureInfo.InvariantCulture) & ucHaneliKod
    End Function

    ''' <summary>
    ''' Uppercases the input, strips disallowed characters and truncates it. For example, " a-b9 "
    ''' becomes "AB9" and then "AB", and with digits only, "12x3" becomes "123".
    ''' </summary>
    Private Shared Function KodTemizle(ByVal deger As String, ByVal uzunluk As Integer, ByVal sadeceRakam As Boolean) As String
        Dim filtre = If(sadeceRakam, "[^0-9]", "[^A-Z0-9]")
        Dim temiz = System.Text.RegularExpressions.Regex.Replace((If(deger, String.Empty)).Trim.ToUpperInvariant, filtre, String.Empty)
        Return If(temiz.Length <= uzunluk, temiz, temiz.Substring(0, uzunluk))
    End Function
End Class
