' Sets the serial-number rules for a production order. It turns a quantity into the number of
' serials required, checks a serial list against that number, and tops up saved serials with
' generated ones. SeriNoKayitAdediGetir combines the first two steps, and SeriNoTamamla ends with
' the same list check. Generated serials are the prefix plus a four-digit counter that starts
' after the highest counter found in the saved serials. The constructor sets the form's fields
' before the designer setup, then loads data and attaches grid handlers.
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports ObredexCommon.Obredex.Enums

Partial Public Class FrmUretimEmri
    Inherits DevExpress.XtraEditors.XtraForm

    Public Shared Function SeriNoAdetGetir(miktar As Decimal) As Integer
        ' Rejects zero, negative and fractional amounts such as 2.5, and amounts above
        ' Integer.MaxValue, so the ToInt32 conversion never rounds or overflows.
        If miktar <= 0 OrElse miktar <> Decimal.Truncate(miktar) OrElse miktar > Integer.MaxValue Then
            Throw New ArgumentException("Seri numarası için üretim miktarı pozitif bir tam sayı olmalıdır.")
        End If

        Return System.Convert.ToInt32(miktar)
    End Function

    Public Shared Sub SeriNoListeyiDogrula(seriler As IList(Of String), adet As Integer)
        ' The count must match exactly: a quantity of 5 with 4 serials fails here.
        If seriler.Count <> adet Then
            Throw New ArgumentException($"Üretim miktarı {adet}, seri numarası sayısı {seriler.Count}. Seri listesini miktara göre tamamlayınız.")
        End If

        If seriler.Any(Function(s) String.IsNullOrWhiteSpace(s) OrElse s.Length > 30) Then
            Throw New ArgumentException("Seri numaraları boş, tekrarlı veya 30 karakterden uzun olamaz.")
        End If

        ' Duplicates are compared case-insensitively, so "ab1" and "AB1" count as one serial; this
        ' check and the blank or length check share one message.
        If seriler.Distinct(StringComparer.OrdinalIgnoreCase).Count() <> seriler.Count Then
            Throw New ArgumentException("Seri numaraları boş, tekrarlı veya 30 karakterden uzun olamaz.")
        End If
    End Sub

    Public Shared Function SeriNoKayitAdediGetir(seriler As IList(Of String), miktar As Decimal, receteTipi As ReceteType) As Integer
        If miktar <= 0 Then
            Throw New ArgumentException("Üretim miktarı sıfırdan büyük olmalıdır.")
        End If

        ' For any recipe type except BasitMaliyetleme, an empty list means no serial records and
        ' returns 0 without checking the quantity. With BasitMaliyetleme, an empty list fails the
        ' count check below.
        If receteTipi <> ReceteType.BasitMaliyetleme AndAlso seriler.Count = 0 Then
            Return 0
        End If

        Dim adet = SeriNoAdetGetir(miktar)
        SeriNoListeyiDogrula(seriler, adet)
        Return adet
    End Function

    Public Shared Function SeriNoTamamla(kayitli As IEnumerable(Of String), adet As Integer,
                                         onEk As String, sonSayac As Integer) As List(Of String)
        ' Works on a copy so the caller's sequence is untouched, and saved serials stay first in
        ' their original order.
        Dim sonTamamlananListe = New List(Of String)(kayitli)

        ' The list can't shrink: a saved count above the quantity throws and nothing is removed.
        If sonTamamlananListe.Count > adet Then
            Throw New ArgumentException("Üretim miktarı kaydedilmiş seri sayısından az olamaz. Kayıtlı seri numaraları silinmedi.")
        End If

        If sonTamamlananListe.Count < adet Then
            ' The prefix is checked only when serials must be added: exactly 4 uppercase letters
            ' or digits, then 9 digits.
            If Not Regex.IsMatch(onEk, "\A[A-Z0-9]{4}[0-9]{9}\z") Then
                Throw New ArgumentException("Seri numarası ön eki geçersiz.")
            End If

            For Each seriNumarasi In sonTamamlananListe
                Dim sayaç As Integer
                ' Only serials exactly 4 characters longer than the prefix that start with it and
                ' end in an integer raise the counter; prefix & "0042" with sonSayac 10 makes it
                ' 42.
                If seriNumarasi.Length = onEk.Length + 4 AndAlso
                   seriNumarasi.StartsWith(onEk, StringComparison.OrdinalIgnoreCase) AndAlso
                   Integer.TryParse(seriNumarasi.Substring(onEk.Length), sayaç) Then
                    sonSayac = Math.Max(sonSayac, sayaç)
                End If
            Next

            Dim eklenecek = adet - sonTamamlananListe.Count
            ' With sonSayac 9995, adding 4 gives 9996 through 9999, while adding 5 throws.
            If sonSayac < 0 OrElse sonSayac > 9999 OrElse eklenecek > 9999 - sonSayac Then
                Throw New ArgumentException("Bu kod ve tarih için kalan 4 haneli sayaç aralığı üretim miktarına yetmiyor.")
            End If

            For i = 1 To eklenecek
                ' Zero-padded in the invariant culture, so counter 7 becomes prefix & "0007".
                sonTamamlananListe.Add(onEk & (sonSayac + i).ToString("0000", CultureInfo.InvariantCulture))
            Next
        End If

        ' Re-checks the merged list, which catches blank, overlong or duplicate serials among the
        ' saved ones.
        SeriNoListeyiDogrula(sonTamamlananListe, adet)
        Return sonTamamlananListe
    End Function

    ''' <summary>
    ''' Collections, the SQL connection and command, flags and Gantt caches are set before
    ''' InitializeComponent runs.
    ''' </summary>
    Public Sub New()
        _seriNolari = New List(Of String)()
        _kayitliSeriNolari = New List(Of String)()
        _seriDetaylari = New List(Of MdlUretimSeriNo)()
        Baglan = New System.Data.SqlClient.SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)
        Msg = New ObredexCommon.Obredex.Editors.Messages(ObredexCommon.Islemler.ApplicationName)
        Bekle = False
        Komut = New System.Data.SqlClient.SqlCommand()
        dtDepoList = New DataTable()
        YanBekle = True
        IsEmriYanBekle = False
        StokDt = New List(Of ObredexCommon.Obredex.Data.Eta.Models.ModelStokGrup.STKHAR)()
        con = New ObredexCommon.Obredex.Convert()
        UretimEmriFisTipNo = 0
        AlternatifStokKullan = 1
        TerminTarihiHesapla = 1
        StoklarOperasyonuBitinceBeklemeDepoyaAktarilsin = 1
        alternatifStoklar = New Dictionary(Of String, Boolean)()
        lockedRowsDepodanTuketilecek = New List(Of String)()
        lockedRowsSatinalma = New List(Of String)()
        lockedRowsIsEmirleri = New List(Of Integer)()
        SelectedOprIds = New HashSet(Of String)()
        isInternalSelection = False
        MachineWorkingHoursCache = New Dictionary(Of String, Tuple(Of TimeSpan, TimeSpan))()
        MachineBreaksCache = New Dictionary(Of String, List(Of (TimeSpan, TimeSpan)))()
        dtGanttData = New DataTable()
        MachineAvailability = New Dictionary(Of String, DateTime)()
        MachineSchedule = New Dictionary(Of String, List(Of Tuple(Of DateTime, DateTime)))()
        MachineNames = New Dictionary(Of String, String)()
        OperationNames = New Dictionary(Of String, String)()
        _CalculationTime = DateTime.Now
        GerceklesenGanttYukleniyor = False
        GerceklesenGanttSonRefNo = 0
        GerceklesenGanttIlkGorunum = True
        InitializeComponent()
        ' Runs after InitializeComponent, so the Gantt reset, Doldur and the handler wiring see
        ' the designer-created controls.
        GerceklesenGanttTemizle()
        Doldur()
        ' Events of UserTopluTalep1 are routed to the GridViewSatTalepTop handlers.
        AddHandler UserTopluTalep1.DataSourceChanged, AddressOf GridViewSatTalepTop_DataSourceChanged
        AddHandler UserTopluTalep1.SelectionChanged, AddressOf GridViewSatTalepTop_SelectionChanged
        AddHandler UserTopluTalep1.RowCellStyle, AddressOf GridViewSatTalepTop_RowCellStyle
        AddHandler UserTopluTalep1.ShowingEditor, AddressOf GridViewSatTalepTop_ShowingEditor
    End Sub
End Class
