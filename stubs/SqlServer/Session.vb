' Stand-in for Microsoft SQL Server: one client connection. It answers the TDS requests (login, SQL batch,
' sp_executesql RPC, transaction manager, attention) and runs each statement on its own PostgreSQL connection.
Imports System.Globalization
Imports System.Net.Sockets
Imports System.Text
Imports Npgsql
Imports NpgsqlTypes

''' <summary>An error the client gets as a SqlException with this number.</summary>
Friend Class TsqlHata
    Inherits Exception
    Public ReadOnly No As Integer
    Public Sub New(no As Integer, mesaj As String)
        MyBase.New(mesaj)
        Me.No = no
    End Sub
End Class

Friend Class Oturum
    Private ReadOnly ag As NetworkStream
    Private ReadOnly pg As NpgsqlConnection
    Private paketBoy As Integer = 4096
    Private girisDb As String, db As String
    Private islemNo As Long
    Private sayimYok As Boolean
    Private parametreler As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly degiskenler As New Dictionary(Of String, (Deger As Object, Tip As String))(StringComparer.OrdinalIgnoreCase)
    Public SatirSayisi As Long
    Public Islemde As Boolean

    Public Sub New(istemci As TcpClient)
        istemci.NoDelay = True
        ag = istemci.GetStream()
        pg = New NpgsqlConnection(Program.PgBaglanti & ";Include Error Detail=true")
    End Sub

    ''' <summary>For creating the databases at start: no client, statements run on the given connection.</summary>
    Public Sub New(baglanti As NpgsqlConnection, veritabani As String)
        pg = baglanti : db = veritabani : girisDb = veritabani
    End Sub

    Public Sub Calis()
        Try
            Do
                Dim tip As Byte, durum As Byte
                Dim m = MesajOku(ag, tip, durum)
                If m Is Nothing Then Exit Do
                Dim w As New TdsYazici
                Select Case tip
                    Case &H12 ' PRELOGIN: VERSION and ENCRYPTION = NOT_SUP
                        ' The PRELOGIN reply always says encryption is not supported, so no TLS is
                        ' ever negotiated, whereas SQL Server supports encrypted connections.
                        w.Yaz(New Byte() {0, 0, 11, 0, 6, 1, 0, 17, 0, 1, &HFF, &HF, 0, &H7, &HD0, 0, 0, 2})
                        MesajGonder(ag, w.Ms.ToArray(), paketBoy)
                        Continue Do
                    Case &H10
                        If Not Giris(m, w) Then MesajGonder(ag, w.Ms.ToArray(), paketBoy) : Exit Do
                    Case &H6 ' ATTENTION
                        ' The attention is acknowledged only after the current request has
                        ' finished, because requests run one at a time on this thread. Nothing
                        ' running is cancelled, unlike SQL Server, which stops the running batch.
                        w.U8(&HFD) : w.U16(&H20) : w.U16(0) : w.U64(0)
                        MesajGonder(ag, w.Ms.ToArray(), paketBoy)
                        Continue Do
                    Case Else
                        If (durum And &H8) <> 0 Then Sifirla()
                        Dim r As New TdsOkuyucu(m)
                        r.BasliklariAtla()
                        Try
                            Select Case tip
                                Case &H1 : Yigin(r.Ucs((m.Length - r.Pos) \ 2), Nothing, w)
                                Case &H3 : Rpc(r, w)
                                Case &HE : Islem(r, w)
                                Case Else : Throw New TsqlHata(50000, "Unsupported request type 0x" & tip.ToString("X2"))
                            End Select
                        Catch ex As Exception
                            HataYaz(ex, w)
                        End Try
                End Select
                w.Bitir()
                MesajGonder(ag, w.Ms.ToArray(), paketBoy)
            Loop
        Catch ex As Exception When TypeOf ex Is IO.IOException OrElse TypeOf ex Is SocketException OrElse TypeOf ex Is ObjectDisposedException
        Catch ex As Exception
            Console.Error.WriteLine("session: " & ex.ToString())
        Finally
            ag?.Close()
            pg.Dispose()
        End Try
    End Sub

    Private Sub Calistir(sql As String)
        Using c As New NpgsqlCommand(sql, pg)
            c.ExecuteNonQuery()
        End Using
    End Sub

    Private Function SemaVar(ad As String) As Boolean
        Using c As New NpgsqlCommand("SELECT 1 FROM pg_namespace WHERE nspname = $1", pg)
            c.Parameters.Add(New NpgsqlParameter With {.Value = Cevirici.Kucuk(ad)})
            Return c.ExecuteScalar() IsNot Nothing
        End Using
    End Function

    Private Sub YolAyarla()
        Calistir("SET search_path TO " & Sema(db) & ", tsql, pg_catalog")
    End Sub

    ' ------------------------------------------------------------ login
    Private Function Giris(m As Byte(), w As TdsYazici) As Boolean
        ' Only the database name and packet size are read from the login record. The user name and
        ' password are never checked, while SQL Server rejects a login whose credentials fail.
        Dim r As New TdsOkuyucu(m)
        Dim istenen = BitConverter.ToInt32(m, 4)
        r.Pos = BitConverter.ToUInt16(m, 68)
        Dim ad = r.Ucs(BitConverter.ToUInt16(m, 70))
        ' An empty database name falls back to the company database here. SQL Server uses the
        ' login's default database instead.
        If ad = "" Then ad = Program.Sirket
        pg.Open()
        If Not SemaVar(ad) Then
            w.Hata(4060, "Cannot open database """ & ad & """ requested by the login. The login failed.", 11)
            w.Done(2, 0, 0) : w.Bitir()
            Return False
        End If
        db = ad : girisDb = ad
        Calistir("SET DateStyle TO 'ISO, DMY'")
        YolAyarla()
        w.Env(1, TdsYazici.BS(ad), TdsYazici.BS("master"))
        w.Env(7, TdsYazici.BV(Harmanlama), {0})
        w.Env(2, TdsYazici.BS("us_english"), {0})
        Dim prog = Encoding.Unicode.GetBytes("Microsoft SQL Server")
        w.U8(&HAD) : w.U16(1 + 4 + 1 + prog.Length + 4) : w.U8(1) : w.Yaz({&H74, 0, 0, 4})
        w.U8(prog.Length \ 2) : w.Yaz(prog) : w.Yaz({&HF, 0, 7, &HD0})
        paketBoy = If(istenen >= 512 AndAlso istenen <= 32767, istenen, 4096)
        w.Env(4, TdsYazici.BS(paketBoy.ToString()), TdsYazici.BS("4096"))
        w.Done(0, 0, 0)
        Return True
    End Function

    ''' <summary>sp_reset_connection: back to the login database, no transaction, no temp tables.</summary>
    Private Sub Sifirla()
        If Islemde Then Calistir("ROLLBACK") : Islemde = False
        Calistir("DISCARD TEMP")
        db = girisDb : YolAyarla()
        sayimYok = False
    End Sub

    ' ------------------------------------------------------------ requests
    Private Sub Rpc(r As TdsOkuyucu, w As TdsYazici)
        Dim n = r.U16(), ad = ""
        If n = &HFFFF Then ad = If(r.U16() = 10, "sp_executesql", "?") Else ad = r.Ucs(n)
        r.U16()
        Dim liste As New List(Of (String, Object))
        While Not r.Bitti AndAlso r.Buf(r.Pos) <> &HFF AndAlso r.Buf(r.Pos) <> &H80
            Dim pad = r.Ucs(r.U8())
            r.U8()
            liste.Add((pad, r.Deger()))
        End While
        ' Only sp_executesql is accepted as an RPC. Other system procedures that SQL Server
        ' provides, such as sp_prepare or sp_execute, end with error 2812 here.
        If Not ad.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
            Throw New TsqlHata(2812, "Could not find stored procedure '" & ad & "'.")
        End If
        Dim p As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        For i = 2 To liste.Count - 1
            p(liste(i).Item1) = liste(i).Item2
        Next
        Yigin(CStr(liste(0).Item2), p, w)
    End Sub

    ''' <summary>Transaction manager requests: begin, commit, rollback, savepoints (ENVCHANGE 8/9/10).</summary>
    Private Sub Islem(r As TdsOkuyucu, w As TdsYazici)
        Dim tur = r.U16()
        Dim tanim = Function() BitConverter.GetBytes(islemNo)
        Select Case tur
            Case 5
                Dim iso = r.U8()
                ' Isolation levels other than 3 and 4 all begin as READ COMMITTED. SQL Server
                ' instead honours read uncommitted and snapshot, and keeps the current level on no
                ' change.
                Calistir("BEGIN ISOLATION LEVEL " & If(iso = 4, "SERIALIZABLE", If(iso = 3, "REPEATABLE READ", "READ COMMITTED")))
                Islemde = True : islemNo += 1
                w.Env(8, TdsYazici.BV(tanim()), {0})
            Case 7, 8
                Dim ad = Encoding.Unicode.GetString(r.Bytes(r.U8()))
                If ad <> "" Then
                    Calistir("ROLLBACK TO SAVEPOINT " & Tirnak(ad))
                Else
                    Calistir(If(tur = 7, "COMMIT", "ROLLBACK"))
                    Islemde = False
                    w.Env(If(tur = 7, 9, 10), {0}, TdsYazici.BV(tanim()))
                End If
            Case 9
                Calistir("SAVEPOINT " & Tirnak(Encoding.Unicode.GetString(r.Bytes(r.U8()))))
        End Select
        w.Done(0, 0, 0)
    End Sub

    ''' <summary>Runs a batch: its statements in order; the first error ends it.</summary>
    Private Sub Yigin(metin As String, p As Dictionary(Of String, Object), w As TdsYazici)
        sonSql = Nothing
        parametreler = If(p, New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase))
        degiskenler.Clear()
        Try
            Calistir(Bol(metin), w)
        Catch ex As DurErr
        End Try
    End Sub

    Private Class DurErr
        Inherits Exception
    End Class

    ''' <summary>Runs the statements of a schema file (no client); throws on the first error.</summary>
    Public Sub Kur(metin As String)
        Dim w As New TdsYazici
        Yigin(metin, Nothing, w)
    End Sub

    Private Sub HataYaz(ex As Exception, w As TdsYazici)
        Dim no = 50000, mesaj = ex.Message
        If TypeOf ex Is TsqlHata Then
            no = DirectCast(ex, TsqlHata).No
        ElseIf TypeOf ex Is PostgresException Then
            Dim pe = DirectCast(ex, PostgresException)
            mesaj = pe.MessageText & If(pe.Detail IsNot Nothing, " " & pe.Detail, "")
            Select Case pe.SqlState
                Case "23505" : no = 2627
                Case "42P01" : no = 208
                Case "42703" : no = 207
                Case "42883" : no = 195
                Case "22P02", "22007", "22008" : no = 245
                Case "23502" : no = 515
                Case "23503" : no = 547
                Case "42601" : no = 102
                Case "22012" : no = 8134
                Case "22003" : no = 8115
                Case "40P01" : no = 1205
                Case "55P03" : no = 1222
            End Select
        End If
        If ag Is Nothing Then Throw New Exception(mesaj, ex)   ' creating a database: stop there
        Console.Error.WriteLine("error " & no & ": " & If(no = 50000, ex.ToString(), mesaj) & If(sonSql IsNot Nothing, vbLf & "  in: " & sonSql, ""))
        w.Hata(no, mesaj)
        w.Done(2, 0, 0)
    End Sub

    Private Sub Calistir(liste As List(Of Ifade), w As TdsYazici)
        For Each f In liste
            Select Case f.Tur
                Case "BLOK" : Calistir(f.Govde, w)
                Case "IF"
                    Calistir(If(Kosul(f.Kosul), f.Govde, f.Degilse), w)
                Case "WHILE"
                    ' A WHILE loop is cut off with an error after 100000 iterations. SQL Server
                    ' places no such limit on loops.
                    Dim sinir = 100000
                    While Kosul(f.Kosul)
                        Calistir(f.Govde, w)
                        sinir -= 1
                        If sinir = 0 Then Throw New TsqlHata(50000, "WHILE loop did not end.")
                    End While
                Case Else
                    Try
                        Tek(f.Toks, w)
                    Catch ex As DurErr
                        Throw
                    Catch ex As Exception
                        HataYaz(ex, w)
                        Throw New DurErr()
                    End Try
            End Select
        Next
    End Sub

    Private Function Kosul(t As List(Of Tok)) As Boolean
        Dim l As New List(Of Tok) From {New Tok(TT.Kelime, "SELECT"), New Tok(TT.Ham, "CASE WHEN")}
        l.AddRange(t)
        l.Add(New Tok(TT.Ham, "THEN 1 ELSE 0 END"))
        Return CInt(Skaler(l)) = 1
    End Function

    Private Function Skaler(t As List(Of Tok)) As Object
        Dim q = Cevir(t, Me)
        Using c = Komut(q), r = c.ExecuteReader()
            Return If(r.Read(), r.GetValue(0), DBNull.Value)
        End Using
    End Function

    ''' <summary>Value of @name: a declared variable or an RPC parameter. pgTip is set for variables.</summary>
    Public Function Deger(ad As String, ByRef pgTip As String) As Object
        If degiskenler.ContainsKey(ad) Then pgTip = degiskenler(ad).Tip : Return degiskenler(ad).Deger
        If parametreler.ContainsKey(ad) Then Return parametreler(ad)
        Throw New TsqlHata(137, "Must declare the scalar variable """ & ad & """.")
    End Function

    Private sonSql As String

    Private Function Komut(q As Sorgu) As NpgsqlCommand
        sonSql = q.Sql
        If q.Bos.Count > 0 Then BosDoldur(q)
        Dim c As New NpgsqlCommand(q.Sql, pg)
        For Each v In q.Degerler
            Dim p As New NpgsqlParameter
            If TypeOf v Is Byte() Then
                p.NpgsqlDbType = NpgsqlDbType.Bytea : p.Value = v
            Else
                p.NpgsqlDbType = NpgsqlDbType.Unknown
                p.Value = If(v Is Nothing OrElse TypeOf v Is DBNull, DBNull.Value, CType(PgMetin(v), Object))
            End If
            c.Parameters.Add(p)
        Next
        Return c
    End Function

    Private Shared Function PgMetin(v As Object) As String
        If TypeOf v Is Boolean Then Return If(CBool(v), "1", "0")
        If TypeOf v Is DateTime Then Return CDate(v).ToString("yyyy-MM-dd HH:mm:ss.fff", CultureInfo.InvariantCulture)
        If TypeOf v Is SayiMetni Then Return DirectCast(v, SayiMetni).Metin
        If TypeOf v Is Double Then Return CDbl(v).ToString("R", CultureInfo.InvariantCulture)
        If TypeOf v Is Decimal Then Return CDec(v).ToString(CultureInfo.InvariantCulture)
        Return Convert.ToString(v, CultureInfo.InvariantCulture)
    End Function

    ''' <summary>'' takes the value T-SQL gives it in the type PostgreSQL infers there: 0, 1900-01-01, false or ''.</summary>
    Private Sub BosDoldur(q As Sorgu)
        Calistir("PREPARE tsql_tanim AS " & q.Sql)
        Dim tipler As String()
        Using c As New NpgsqlCommand("SELECT parameter_types::text[] FROM pg_prepared_statements WHERE name = 'tsql_tanim'", pg)
            tipler = CType(c.ExecuteScalar(), String())
        End Using
        Calistir("DEALLOCATE tsql_tanim")
        For Each i In q.Bos
            Dim t = tipler(i)
            If t.StartsWith("timestamp") OrElse t = "date" Then
                q.Degerler(i) = "1900-01-01"
            ElseIf {"integer", "bigint", "smallint", "numeric", "double precision", "real", "boolean"}.Contains(t) Then
                q.Degerler(i) = "0"
            End If
        Next
    End Sub

    ' ------------------------------------------------------------ statements
    Private Sub Tek(t As List(Of Tok), w As TdsYazici)
        Select Case t(0).Ust
            Case "SET"
                If t.Count >= 3 AndAlso t(1).Tur = TT.Param AndAlso t(2).Bu("=") Then
                    Dim ad = t(1).Metin
                    If Not degiskenler.ContainsKey(ad) Then Throw New TsqlHata(137, "Must declare the scalar variable """ & ad & """.")
                    degiskenler(ad) = (DegerHesapla(t.GetRange(3, t.Count - 3), degiskenler(ad).Tip), degiskenler(ad).Tip)
                ElseIf t.Count >= 3 AndAlso t(1).Bu("NOCOUNT") Then
                    sayimYok = t(2).Bu("ON")
                End If
                Return
            Case "DECLARE"
                Dim i = 1
                While i < t.Count
                    Dim ad = t(i).Metin, j As Integer
                    i += 1
                    If i < t.Count AndAlso t(i).Bu("AS") Then i += 1
                    If i >= t.Count OrElse t(i - 1).Tur <> TT.Param AndAlso Not t(i - 1).Bu("AS") Then Throw New TsqlHata(102, "Incorrect syntax near 'DECLARE'.")
                    Dim tip = Cevirici.Tip(t, i, j)
                    Dim deger As Object = DBNull.Value
                    If j < t.Count AndAlso t(j).Bu("=") Then
                        Dim e = j + 1, d = 0
                        While e < t.Count AndAlso Not (d = 0 AndAlso t(e).Bu(","))
                            If t(e).Bu("(") Then d += 1
                            If t(e).Bu(")") Then d -= 1
                            e += 1
                        End While
                        deger = DegerHesapla(t.GetRange(j + 1, e - j - 1), tip)
                        j = e
                    End If
                    degiskenler(ad) = (deger, tip)
                    i = j + 1
                End While
                Return
            Case "USE"
                Dim ad = t(1).Metin
                If Not SemaVar(ad) Then Throw New TsqlHata(911, "Database '" & ad & "' does not exist. Make sure that the name is entered correctly.")
                Dim eski = db
                db = ad : YolAyarla()
                w.Env(1, TdsYazici.BS(ad), TdsYazici.BS(eski))
                w.Done(0, 0, 0)
                Return
            Case "THROW", "RAISERROR"
                Dim m = t.FirstOrDefault(Function(x) x.Tur = TT.Metin)
                ' RAISERROR always gets number 50000 and is raised as an error whatever its
                ' severity, and its format arguments are ignored. SQL Server treats severity 10 or
                ' lower as an informational message, not an error.
                Dim no = If(t(0).Bu("THROW") AndAlso t(1).Tur = TT.Sayi, CInt(t(1).Metin), 50000)
                Throw New TsqlHata(no, If(m?.Metin, "Error"))
            ' PRINT sends nothing to the client, whereas SQL Server returns the text as an
            ' informational message.
            Case "PRINT", "RETURN"
                If t(0).Bu("RETURN") Then Throw New DurErr()
                Return
            Case "EXEC", "EXECUTE"
                Exec(t)
                Return
            Case "BEGIN", "COMMIT", "ROLLBACK", "SAVE"
                ' BEGIN TRAN / COMMIT / ROLLBACK written in the SQL text
                If t(0).Bu("BEGIN") Then
                    ' A BEGIN issued inside an open transaction does not nest here, and the next
                    ' COMMIT or ROLLBACK ends the whole transaction. In SQL Server a nested BEGIN
                    ' TRAN raises @@TRANCOUNT, and an inner COMMIT only lowers it.
                    Calistir("BEGIN") : Islemde = True : islemNo += 1 : w.Env(8, TdsYazici.BV(BitConverter.GetBytes(islemNo)), {0})
                ElseIf t(0).Bu("SAVE") Then
                    Calistir("SAVEPOINT " & Tirnak(t.Last().Metin))
                ElseIf t(0).Bu("ROLLBACK") AndAlso t.Count > 2 Then
                    Calistir("ROLLBACK TO SAVEPOINT " & Tirnak(t.Last().Metin))
                Else
                    Calistir(If(t(0).Bu("COMMIT"), "COMMIT", "ROLLBACK")) : Islemde = False
                    w.Env(If(t(0).Bu("COMMIT"), 9, 10), {0}, TdsYazici.BV(BitConverter.GetBytes(islemNo)))
                End If
                w.Done(0, 0, 0)
                Return
        End Select
        Sql(t, w)
    End Sub

    Private Function DegerHesapla(ifade As List(Of Tok), tip As String) As Object
        Dim l As New List(Of Tok) From {New Tok(TT.Kelime, "SELECT"), New Tok(TT.Ham, "CAST(")}
        l.AddRange(ifade)
        l.Add(New Tok(TT.Ham, "AS " & tip & ")"))
        Return Skaler(l)
    End Function

    ''' <summary>EXEC [@r =] db.sys.sp_getapplock @Resource = '...': a transaction-scoped advisory lock. Others are unknown.</summary>
    Private Sub Exec(t As List(Of Tok))
        Dim i = 1, sonuc As String = Nothing
        If t(i).Tur = TT.Param AndAlso t(i + 1).Bu("=") Then sonuc = t(i).Metin : i += 2
        Dim ad = t(i).Metin
        While i + 2 < t.Count AndAlso t(i + 1).Bu(".")
            i += 2 : ad = t(i).Metin
        End While
        If Not ad.Equals("sp_getapplock", StringComparison.OrdinalIgnoreCase) Then
            Throw New TsqlHata(2812, "Could not find stored procedure '" & ad & "'.")
        End If
        Dim kaynak = ""
        For k = i To t.Count - 3
            If t(k).Tur = TT.Param AndAlso t(k).Metin.Equals("@Resource", StringComparison.OrdinalIgnoreCase) Then
                Dim v = t(k + 2)
                Dim tmp As String = Nothing
                kaynak = If(v.Tur = TT.Param, PgMetin(Deger(v.Metin, tmp)), v.Metin)
            End If
        Next
        ' @LockMode, @LockOwner and @LockTimeout are ignored. The lock is always exclusive and
        ' transaction-scoped, and it waits with no timeout, unlike sp_getapplock, which honours
        ' those arguments.
        Using c As New NpgsqlCommand("SELECT pg_advisory_xact_lock(hashtext($1))", pg)
            c.Parameters.Add(New NpgsqlParameter With {.Value = kaynak})
            c.ExecuteNonQuery()
        End Using
        ' The return value is fixed at 0. SQL Server can also return 1 when the lock was granted
        ' after waiting, or a negative code on timeout, cancel or deadlock.
        If sonuc IsNot Nothing Then degiskenler(sonuc) = (0L, "integer")
    End Sub

    ''' <summary>A statement that PostgreSQL runs: its rows and/or its DONE with the row count.</summary>
    Private Sub Sql(t As List(Of Tok), w As TdsYazici)
        Dim q = Cevir(t, Me)
        Dim kayit = Islemde
        If kayit Then Calistir("SAVEPOINT tsql_ifade")
        Try
            Using c = Komut(q), r = c.ExecuteReader()
                If r.FieldCount > 0 Then
                    Dim cols As New List(Of Sutun), satirlar As New List(Of Object())
                    While r.Read()
                        Dim v(r.FieldCount - 1) As Object
                        For i = 0 To r.FieldCount - 1
                            Try
                                v(i) = r.GetValue(i)
                            Catch ex As Exception When TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException
                                v(i) = If(r.GetDataTypeName(i).StartsWith("numeric"), CType(r.GetDouble(i), Object), DBNull.Value)
                            End Try
                        Next
                        satirlar.Add(v)
                    End While
                    For i = 0 To r.FieldCount - 1
                        cols.Add(SutunYap(r.GetName(i), r.GetDataTypeName(i), satirlar, i, q))
                    Next
                    w.Sutunlar(cols)
                    For Each v In satirlar
                        w.Satir(cols, v)
                    Next
                    SatirSayisi = satirlar.Count
                    w.Done(If(sayimYok, 0, &H10), &HC1, satirlar.Count)
                Else
                    Dim kmt = 0
                    Select Case t(0).Ust
                        Case "INSERT" : kmt = &HC3
                        Case "UPDATE" : kmt = &HC5
                        Case "DELETE" : kmt = &HC4
                    End Select
                    SatirSayisi = Math.Max(0, r.RecordsAffected)
                    w.Done(If(sayimYok OrElse kmt = 0, 0, &H10), kmt, SatirSayisi)
                End If
            End Using
            If kayit Then Calistir("RELEASE SAVEPOINT tsql_ifade")
        Catch ex As Exception When kayit AndAlso pg.State = Data.ConnectionState.Open
            Calistir("ROLLBACK TO SAVEPOINT tsql_ifade")
            Calistir("RELEASE SAVEPOINT tsql_ifade")
            Throw
        End Try
    End Sub

    ''' <summary>The SQL Server type of a result column (sql-surface.md §3), from PostgreSQL's type.</summary>
    Private Shared Function SutunYap(ad As String, tip As String, satirlar As List(Of Object()), i As Integer, q As Sorgu) As Sutun
        Dim c As New Sutun
        If ad = "?column?" Then
            c.Ad = ""
        ElseIf q.Adlar.ContainsKey(ad) Then
            c.Ad = q.Adlar(ad)
        ElseIf q.Karisik.ContainsKey(ad) Then
            c.Ad = q.Karisik(ad)
        Else
            c.Ad = If(ad.Any(AddressOf Char.IsUpper), ad, ad.ToUpperInvariant())
        End If
        Select Case True
            Case tip = "integer" : c.Tip = &H26 : c.Boy = 4
            Case tip = "bigint" : c.Tip = &H26 : c.Boy = 8
            Case tip = "smallint" : c.Tip = &H26 : c.Boy = 2
            Case tip = "boolean" : c.Tip = &H68 : c.Boy = 1
            Case tip = "double precision", tip = "real" : c.Tip = &H6D : c.Boy = 8
            Case tip.StartsWith("timestamp"), tip = "date" : c.Tip = &H6F : c.Boy = 8
            Case tip = "uuid" : c.Tip = &H24 : c.Boy = 16
            Case tip = "bytea"
                c.Tip = &HA5
                c.Plp = satirlar.Any(Function(s) TypeOf s(i) Is Byte() AndAlso DirectCast(s(i), Byte()).Length > 8000)
            Case tip.StartsWith("numeric")
                c.Tip = &H6A
                Dim m = RegularExpressions.Regex.Match(tip, "\((\d+),\s*(\d+)\)")
                If m.Success Then
                    c.Hassasiyet = Math.Min(38, CInt(m.Groups(1).Value)) : c.Olcek = CInt(m.Groups(2).Value)
                Else
                    ' no typmod (SUM, arithmetic): decimal(38,s) with a scale that keeps every value
                    Dim olcek = 0, basamak = 1
                    For Each s In satirlar
                        If TypeOf s(i) Is Decimal Then
                            Dim d = CDec(s(i))
                            olcek = Math.Max(olcek, (Decimal.GetBits(d)(3) >> 16) And 255)
                            basamak = Math.Max(basamak, Decimal.Truncate(Math.Abs(d)).ToString(CultureInfo.InvariantCulture).Length)
                        End If
                    Next
                    c.Hassasiyet = 38 : c.Olcek = Math.Max(0, Math.Min(olcek, 28 - basamak))
                End If
            Case Else
                c.Tip = &HE7
                For Each s In satirlar
                    If Not (TypeOf s(i) Is DBNull OrElse TypeOf s(i) Is String) Then s(i) = Convert.ToString(s(i), CultureInfo.InvariantCulture)
                Next
                c.Plp = satirlar.Any(Function(s) TypeOf s(i) Is String AndAlso CStr(s(i)).Length > 4000)
        End Select
        Return c
    End Function
End Class
