Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Testlerin ortamı: programın başlangıcı (Baslangic.OturumAc) ve ana menü, bütün ekranların çalıştığı tek bir arayüz
''' iş parçacığında kurulur. Açılan mesaj kutuları sıradaki cevapla (yoksa varsayılan düğmeyle) kapatılır; metinleri
''' Mesajlar'da toplanır. Bekletilen diyalog işleri, o türde bir pencere açılınca yapılır.
''' </summary>
Public Module Ortam

    ''' <summary>
    ''' Hidden form created on the test UI thread. Only its handle is used, as the target of Invoke,
    ''' and a value other than Nothing means the environment has already started.
    ''' </summary>
    Private Arayuz As Form
    Private AnaMenu As MivaNia.FrmAnaMenu
    ''' <summary>
    ''' Answers are taken first in, first out, one per message box. Nothing in this module empties
    ''' the queue, so an answer that no box consumes goes to the next box, even one raised in a
    ''' later test.
    ''' </summary>
    Public ReadOnly Cevaplar As New Queue(Of DialogResult)
    ''' <summary>
    ''' Collects message box texts, unexpected window titles and UI errors in the order they occur.
    ''' Tests clear it before steps whose messages they check by position.
    ''' </summary>
    Public ReadOnly Mesajlar As New List(Of String)
    ''' <summary>
    ''' Each entry runs at most once and is removed when a visible window of its type is found. When
    ''' several entries match, the one registered earliest wins.
    ''' </summary>
    Private ReadOnly Diyaloglar As New List(Of KeyValuePair(Of Type, Action(Of Form)))

    ''' <summary>
    ''' Starts the UI thread on first use and blocks until login and the main menu are ready; later
    ''' calls return at once. The assembly attribute turns off test parallelization, so tests call
    ''' into this module one at a time.
    ''' </summary>
    Private Sub Baslat()
        If Arayuz IsNot Nothing Then Exit Sub
        ' Set after setup whether it succeeded or failed, so the waiting test thread is always
        ' released before the message loop starts.
        Dim Hazir As New ManualResetEvent(False)
        Dim Hata As Exception = Nothing
        Dim Parcacik As New Thread(Sub()
                                       Try
                                           Arayuz = New Form
                                           ' Reading Handle creates the window handle on this
                                           ' thread, so other threads can marshal work here with
                                           ' Invoke without the form ever being shown.
                                           Dim h = Arayuz.Handle
                                           ' A Windows Forms timer ticks through this thread's
                                           ' message loop, so it also fires while a modal dialog
                                           ' runs its own loop. That is how dialogs opened inside
                                           ' Calistir get answered instead of blocking it.
                                           Dim Zamanlayici As New Windows.Forms.Timer With {.Interval = 50}
                                           AddHandler Zamanlayici.Tick, AddressOf DiyaloglariCevapla
                                           ' Exceptions left unhandled in UI event handlers are
                                           ' recorded as "Hata: ..." messages instead of ending
                                           ' the thread.
                                           AddHandler Application.ThreadException, Sub(s, ev) Mesajlar.Add("Hata: " & ev.Exception.Message)
                                           Zamanlayici.Start()
                                           MivaNia.Baslangic.OturumAc()
                                           AnaMenu = New MivaNia.FrmAnaMenu
                                           AnaMenu.Show()
                                       Catch ex As Exception
                                           Hata = ex
                                       End Try
                                       Hazir.Set()
                                       ' Run without a form keeps the message loop alive
                                       ' indefinitely. The background flag lets the process exit
                                       ' without stopping it.
                                       Application.Run()
                                   End Sub)
        ' Windows Forms and the Clipboard need a single-threaded apartment; the tree test pastes
        ' from the clipboard on this thread.
        Parcacik.SetApartmentState(ApartmentState.STA)
        Parcacik.IsBackground = True
        Parcacik.Start()
        Hazir.WaitOne()
        If Hata IsNot Nothing Then Throw New Exception("Başlangıç yapılamadı: " & Hata.Message, Hata)
    End Sub

    ''' <summary>Verilen işi arayüz iş parçacığında çalıştırır; işin hatası testin hatası olur.</summary>
    Public Function Calistir(Of T)(isi As Func(Of T)) As T
        ' Invoke blocks until the work finishes on the UI thread, including any modal dialogs the
        ' work opens, which the timer closes. An error is caught there and rethrown on the
        ' caller's thread with the same message and the original as inner exception.
        Baslat()
        Dim Sonuc As T
        Dim Hata As Exception = Nothing
        Arayuz.Invoke(New MethodInvoker(Sub()
                                            Try
                                                Sonuc = isi()
                                            Catch ex As Exception
                                                Hata = ex
                                            End Try
                                        End Sub))
        If Hata IsNot Nothing Then Throw New Exception(Hata.Message, Hata)
        Return Sonuc
    End Function

    ''' <summary>
    ''' Wraps the action as a function with a dummy result, so both overloads share the same
    ''' marshalling and error handling.
    ''' </summary>
    Public Sub Calistir(isi As Action)
        Calistir(Function()
                     isi()
                     Return True
                 End Function)
    End Sub

    ''' <summary>Koşul arayüz iş parçacığında doğru olana dek (en çok 30 saniye) bekler; bu arada arayüz işlerini sürdürür.</summary>
    Public Sub Bekle(kosul As Func(Of Boolean))
        ' The condition is re-evaluated on the UI thread every 50 ms, while the sleep leaves that
        ' thread free to pump messages. A condition that is still false after 30 seconds raises
        ' TimeoutException.
        Dim Son = Date.Now.AddSeconds(30)
        Do Until Calistir(kosul)
            If Date.Now > Son Then Throw New TimeoutException("Beklenen durum gelmedi")
            Thread.Sleep(50)
        Loop
    End Sub

    ''' <summary>Ana menüden verilen girişe tıklar ve açılan ekranı döner.</summary>
    Public Function Ac(Of T As Form)(giris As String) As T
        ' Searches one level below each top-level menu entry and clicks the first item whose text
        ' matches exactly. The last open form of type T is returned, so an older form of that type
        ' does not hide the new one; if none is open, Last throws.
        Return Calistir(Function()
                            For Each Ust As ToolStripMenuItem In AnaMenu.MainMenuStrip.Items
                                For Each Oge As ToolStripItem In Ust.DropDownItems
                                    If Oge.Text = giris Then
                                        Oge.PerformClick()
                                        Return Application.OpenForms.OfType(Of T).Last
                                    End If
                                Next
                            Next
                            Throw New Exception("Menüde yok: " & giris)
                        End Function)
    End Function

    ''' <summary>Sıradaki mesaj kutularına verilecek cevapları bekletir.</summary>
    Public Sub Cevapla(ParamArray cevap As DialogResult())
        SyncLock Cevaplar
            For Each c In cevap : Cevaplar.Enqueue(c) : Next
        End SyncLock
    End Sub

    ''' <summary>Verilen türde bir pencere açıldığında (modal olsa da) onunla yapılacak işi bekletir.</summary>
    Public Sub DiyalogdaYap(Of T As Form)(isi As Action(Of T))
        SyncLock Diyaloglar
            Diyaloglar.Add(New KeyValuePair(Of Type, Action(Of Form))(GetType(T), Sub(f) isi(DirectCast(f, T))))
        End SyncLock
    End Sub

    ''' <summary>
    ''' On each tick, all visible message boxes are answered first, then at most one pending action
    ''' runs. The check for stray modal windows happens only on ticks where no action matched.
    ''' </summary>
    Private Sub DiyaloglariCevapla(sender As Object, e As EventArgs)
        ' Snapshot of the visible forms, taken before any box is clicked, because clicking closes
        ' forms and changes OpenForms.
        Dim Acik = Application.OpenForms.OfType(Of Form).Where(Function(f) f.Visible).ToList
        For Each Kutu In Acik.OfType(Of DevExpress.XtraEditors.XtraMessageBoxForm)
            Mesajlar.Add(Kutu.Message)
            ' With an empty queue, the box gets the DialogResult of its accept button.
            Dim Cevap = Kutu.AcceptButton.DialogResult
            SyncLock Cevaplar
                If Cevaplar.Count > 0 Then Cevap = Cevaplar.Dequeue()
            End SyncLock
            Kutu.PerformClick(Cevap)
        Next
        Dim Bekleyen As KeyValuePair(Of Type, Action(Of Form)) = Nothing
        Dim Pencere As Form = Nothing
        ' Takes the first pending entry, in registration order, that has a visible window of its
        ' type, and uses the last such window in the snapshot. The entry is removed before its
        ' action runs. Because of this, ticks that fire while the action shows a modal window
        ' cannot run it a second time, and the action may register new entries.
        SyncLock Diyaloglar
            For Each d In Diyaloglar
                Pencere = Acik.LastOrDefault(Function(f) d.Key.IsInstanceOfType(f))
                If Pencere IsNot Nothing Then Bekleyen = d : Exit For
            Next
            If Pencere IsNot Nothing Then Diyaloglar.Remove(Bekleyen)
        End SyncLock
        If Pencere IsNot Nothing Then
            Try
                Bekleyen.Value.Invoke(Pencere)
            Catch ex As Exception
                Mesajlar.Add("Hata: " & ex.Message)
                ' A failing action on a modal window cancels that window, so ShowDialog returns
                ' and the blocked Calistir call can finish. The error text stays in Mesajlar.
                If Pencere.Modal Then Pencere.DialogResult = DialogResult.Cancel
            End Try
            Exit Sub
        End If
        ' Beklenmeyen ve 10 saniyedir açık kalan kalıcı pencere kapatılır ki test takılmasın; test onun yüzünden düşer.
        For Each f In Acik.Where(Function(x) x.Modal AndAlso Not TypeOf x Is DevExpress.XtraEditors.XtraMessageBoxForm)
            ' The 10 seconds count from the first tick that saw the window: a window first seen at
            ' t is cancelled on the first tick after t + 10 s.
            If Not Acilis.ContainsKey(f) Then Acilis(f) = Date.Now
            If Date.Now - Acilis(f) > TimeSpan.FromSeconds(10) Then
                Mesajlar.Add("Beklenmeyen pencere: " & f.Text)
                f.DialogResult = DialogResult.Cancel
            End If
        Next
    End Sub

    Private ReadOnly Acilis As New Dictionary(Of Form, Date)

    ''' <summary>Verilen ön ekle benzersiz bir kod üretir.</summary>
    Public Function Benzersiz(onEk As String) As String
        ' Appends the first 8 hex digits of a new GUID in upper case, so "IST" yields an
        ' 11-character code. Codes are therefore very unlikely to repeat across tests and runs.
        Return onEk & Guid.NewGuid.ToString("N").Substring(0, 8).ToUpper
    End Function

    ''' <summary>Izgarada alanı verilen değeri taşıyan satırın tutamacını döner.</summary>
    Public Function Satir(view As DevExpress.XtraGrid.Views.Grid.GridView, alan As String, deger As String) As Integer
        ' Scans row handles 0 to DataRowCount - 1 and returns the first row whose trimmed cell
        ' text equals the value, so a padded "D1  " still matches "D1". If nothing matches, it
        ' throws.
        For i = 0 To view.DataRowCount - 1
            If view.GetRowCellValue(i, alan).ToString.Trim = deger Then Return i
        Next
        Throw New Exception(deger & " listede yok")
    End Function

    ''' <summary>Şirket veritabanına etkin, birinci tipte bir istasyon ekler ve kodunu döner.</summary>
    Public Function IstasyonEkle() As String
        Dim Kod = Benzersiz("IST")
        Sorgu("INSERT INTO {db}..TMAKINE (MAKKOD, MAKADI, MAKDURUM, MAKTIPI) VALUES (@p0, @p1, 'Aktif', 1)", Kod, Kod & " Adı")
        Return Kod
    End Function

    ''' <summary>Şirket veritabanında tek değerli bir sorgu çalıştırır ({db} şirketin adıdır).</summary>
    Public Function Sorgu(sql As String, ParamArray degerler As Object()) As Object
        ' Baslat runs first, so startup, including Baslangic.OturumAc, has finished before the
        ' connection string and company name are read.
        Baslat()
        Using Baglan As New SqlClient.SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)
            Baglan.Open()
            ' Each {db} is replaced as plain text, while values bind by position: degerler(i)
            ' becomes @p{i}, whatever order the statement names them in.
            Dim Komut As New SqlClient.SqlCommand(sql.Replace("{db}", ObredexCommon.Islemler.SirketName), Baglan)
            For i = 0 To degerler.Length - 1
                Komut.Parameters.AddWithValue("@p" & i, degerler(i))
            Next
            ' ExecuteScalar returns the first column of the first row. It returns Nothing when
            ' there is no row, including for INSERT and UPDATE, and DBNull.Value for a SQL NULL.
            Return Komut.ExecuteScalar()
        End Using
    End Function

End Module
