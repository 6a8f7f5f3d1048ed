' Stand-in for Microsoft SQL Server: a TDS listener on 127.0.0.1 that runs the program's T-SQL on PostgreSQL.
' Every SQL Server database is a schema (its name in lower case) of one PostgreSQL database.
'   dotnet SqlServer.dll --port 14330 --pg "Host=...;Username=postgres;Database=postgres" --database-dir src/Database
'                        [--company MIVANIA] [--master MIVANIAMASTER]
' At start it installs pg-support.sql and creates each missing database from --database-dir
' (Sirket.sql → company, Master.sql → master, X.sql → X), batches split on GO lines; a batch whose first
' line is "-- postgresql" is PostgreSQL text, run as it is with {db} replaced by the schema name.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading
Imports Npgsql

Module Program
    Public PgBaglanti As String
    Public Sirket As String = "MIVANIA"
    Public Master As String = "MIVANIAMASTER"

    Function Main(args As String()) As Integer
        Encoding.RegisterProvider(CodePagesEncodingProvider.Instance)
        Kod1254 = Encoding.GetEncoding(1254)
        Dim port = 14330, klasor As String = Nothing
        For i = 0 To args.Length - 2
            Select Case args(i)
                Case "--port" : port = CInt(args(i + 1))
                Case "--pg" : PgBaglanti = args(i + 1)
                Case "--database-dir" : klasor = args(i + 1)
                Case "--company" : Sirket = args(i + 1)
                Case "--master" : Master = args(i + 1)
            End Select
        Next
        If PgBaglanti Is Nothing Then Console.Error.WriteLine("--pg is required") : Return 2
        Try
            Kur(klasor)
        Catch ex As Exception
            Console.Error.WriteLine(ex.Message)
            Return 1
        End Try
        ' Listens only on the loopback address, while SQL Server can accept connections on any
        ' interface it is configured for.
        Dim dinleyici As New TcpListener(IPAddress.Loopback, port)
        dinleyici.Start()
        Console.WriteLine("SQL Server stand-in listening on 127.0.0.1," & port)
        Do
            Dim istemci = dinleyici.AcceptTcpClient()
            Dim o As New Oturum(istemci)
            Dim t As New Thread(AddressOf o.Calis) With {.IsBackground = True}
            t.Start()
        Loop
    End Function

    ''' <summary>Installs the support objects and creates the databases that do not exist yet.</summary>
    Private Sub Kur(klasor As String)
        Using pg As New NpgsqlConnection(PgBaglanti)
            pg.Open()
            Using c As New NpgsqlCommand(File.ReadAllText(Path.Combine(AppContext.BaseDirectory, "pg-support.sql")), pg)
                c.ExecuteNonQuery()
            End Using
            If klasor Is Nothing OrElse Not Directory.Exists(klasor) Then Return
            For Each dosya In Directory.GetFiles(klasor, "*.sql").OrderBy(Function(x) x)
                Dim ad = Path.GetFileNameWithoutExtension(dosya)
                ad = If(ad.Equals("Sirket", StringComparison.OrdinalIgnoreCase), Sirket, If(ad.Equals("Master", StringComparison.OrdinalIgnoreCase), Master, ad))
                Dim sema = Cevirici.Sema(ad)
                Using c As New NpgsqlCommand("SELECT 1 FROM pg_namespace WHERE nspname = $1", pg)
                    c.Parameters.Add(New NpgsqlParameter With {.Value = Cevirici.Kucuk(ad)})
                    If c.ExecuteScalar() IsNot Nothing Then Continue For
                End Using
                Console.WriteLine("creating database " & ad & " from " & dosya)
                Dim tx = pg.BeginTransaction()
                Dim yigin As New StringBuilder, no = 0
                Dim calistir = Sub()
                                   Dim metin = yigin.ToString()
                                   yigin.Clear() : no += 1
                                   If metin.Trim() = "" Then Return
                                   Try
                                       If metin.TrimStart().StartsWith("-- postgresql", StringComparison.OrdinalIgnoreCase) Then
                                           Using k As New NpgsqlCommand(metin.Replace("{db}", sema), pg)
                                               k.ExecuteNonQuery()
                                           End Using
                                       Else
                                           Dim o As New Oturum(pg, ad)
                                           o.Kur(metin)
                                       End If
                                   Catch ex As Exception
                                       Throw New Exception(dosya & ", batch " & no & ": " & ex.Message & vbLf & metin, ex)
                                   End Try
                               End Sub
                Using k As New NpgsqlCommand("CREATE SCHEMA " & sema & "; SET LOCAL search_path TO " & sema & ", tsql, pg_catalog; SET LOCAL DateStyle TO 'ISO, DMY'", pg)
                    k.ExecuteNonQuery()
                End Using
                For Each satir In File.ReadAllLines(dosya)
                    If satir.Trim().Equals("GO", StringComparison.OrdinalIgnoreCase) Then calistir() Else yigin.AppendLine(satir)
                Next
                calistir()
                ' rows inserted with explicit identity values: the next identity follows them
                Dim kimlik As New List(Of (String, String))
                Using k As New NpgsqlCommand("SELECT table_name, column_name FROM information_schema.columns WHERE table_schema = $1 AND is_identity = 'YES'", pg)
                    k.Parameters.Add(New NpgsqlParameter With {.Value = Cevirici.Kucuk(ad)})
                    Using r = k.ExecuteReader()
                        While r.Read() : kimlik.Add((r.GetString(0), r.GetString(1))) : End While
                    End Using
                End Using
                For Each x In kimlik
                    Dim tablo = sema & "." & Cevirici.Tirnak(x.Item1), kolon = Cevirici.Tirnak(x.Item2)
                    Using k As New NpgsqlCommand("SELECT setval(pg_get_serial_sequence('" & tablo.Replace("'", "''") & "', '" & x.Item2 & "'), " &
                                                 "COALESCE((SELECT MAX(" & kolon & ") FROM " & tablo & "), 0) + 1, false)", pg)
                        k.ExecuteNonQuery()
                    End Using
                Next
                tx.Commit()
            Next
        End Using
    End Sub
End Module
