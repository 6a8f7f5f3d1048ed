' Stand-in for Microsoft SQL Server: splits a T-SQL batch into statements and rewrites each statement for
' PostgreSQL 15 (the rules of shared/notes/sql-surface.md §4.2). It covers the dialect this program sends;
' it is not a general T-SQL engine. PostgreSQL objects it relies on are in pg-support.sql.
Imports System.Globalization
Imports System.Text

Friend Enum TT
    Kelime      ' word: keyword or identifier ([x] too)
    Tirnakli    ' "x"
    Metin       ' 'x' and N'x'
    Sayi
    Param       ' @x
    Isaret      ' operator or punctuation
    Ham         ' PostgreSQL text written as it is
End Enum

Friend Class Tok
    Public Tur As TT, Metin As String, Koseli As Boolean
    Public Sub New(t As TT, m As String, Optional k As Boolean = False)
        Tur = t : Metin = m : Koseli = k
    End Sub
    Public ReadOnly Property Ust As String
        Get
            Return If(Tur = TT.Kelime AndAlso Not Koseli, Metin.ToUpperInvariant(), "")
        End Get
    End Property
    ''' <summary>True for a keyword (not a [bracketed] name) or an operator among s.</summary>
    Public Function Bu(ParamArray s() As String) As Boolean
        Dim x = If(Tur = TT.Isaret, Metin, Ust)
        Return x <> "" AndAlso s.Contains(x)
    End Function
    Public ReadOnly Property Ad As Boolean
        Get
            Return Tur = TT.Kelime OrElse Tur = TT.Tirnakli
        End Get
    End Property
End Class

''' <summary>A statement: plain tokens, or IF/WHILE with a condition, or a BEGIN...END block.</summary>
Friend Class Ifade
    Public Tur As String = ""
    Public Toks As List(Of Tok)
    Public Kosul As List(Of Tok)
    Public Govde As New List(Of Ifade), Degilse As New List(Of Ifade)
End Class

''' <summary>A translated statement: PostgreSQL text with $n parameters and what is needed to read its result.</summary>
Friend Class Sorgu
    Public Sql As String
    Public Degerler As New List(Of Object)
    Public Bos As New List(Of Integer)          ' parameters holding '' (converted by the type PostgreSQL infers)
    Public Adlar As New Dictionary(Of String, String)    ' alias spellings, by the name PostgreSQL returns
    Public Karisik As New Dictionary(Of String, String)  ' MixedCase identifiers written in the statement
End Class

Friend Module Cevirici
    Private ReadOnly Baslangic As String() = {"SELECT", "INSERT", "UPDATE", "DELETE", "SET", "DECLARE", "IF", "WHILE", "BEGIN",
        "EXEC", "EXECUTE", "PRINT", "THROW", "RETURN", "RAISERROR", "CREATE", "DROP", "ALTER", "TRUNCATE", "USE", "COMMIT",
        "ROLLBACK", "SAVE", "BREAK", "CONTINUE", "MERGE", "WITH"}
    Private ReadOnly Ipuclari As String() = {"NOLOCK", "UPDLOCK", "HOLDLOCK", "ROWLOCK", "PAGLOCK", "TABLOCK", "TABLOCKX", "XLOCK",
        "READPAST", "READUNCOMMITTED", "READCOMMITTED", "REPEATABLEREAD", "SERIALIZABLE", "NOWAIT", "NOEXPAND", "FORCESEEK", ","}
    Private ReadOnly SecimSonu As String() = {"FROM", "INTO", "WHERE", "GROUP", "ORDER", "HAVING", "UNION", "EXCEPT", "INTERSECT", "OPTION", "FOR", "WINDOW"}
    Private ReadOnly TakmaDegil As String() = {"AS", "AND", "OR", "NOT", "IS", "THEN", "ELSE", "WHEN", "CASE", "IN", "LIKE", "BETWEEN",
        "DISTINCT", "ALL", "SELECT", "END", "NULL", "EXISTS"}
    ' reserved in PostgreSQL but usable as names in T-SQL
    Private ReadOnly PgAyrilmis As String() = {"LIMIT", "OFFSET", "ANALYZE", "ANALYSE", "ARRAY", "DO", "ONLY", "SIMILAR", "VERBOSE", "WINDOW",
        "BOTH", "LEADING", "TRAILING", "PLACING", "FREEZE", "VARIADIC", "RETURNING", "SYMMETRIC", "ASYMMETRIC", "CONCURRENTLY",
        "INITIALLY", "OVERLAPS", "NOTNULL", "LOCALTIME", "ILIKE", "LATERAL"}

    ''' <summary>ASCII-only lower case, as PostgreSQL folds unquoted names.</summary>
    Public Function Kucuk(s As String) As String
        Dim c = s.ToCharArray()
        For i = 0 To c.Length - 1
            If c(i) >= "A"c AndAlso c(i) <= "Z"c Then c(i) = ChrW(AscW(c(i)) + 32)
        Next
        Return New String(c)
    End Function
    Public Function Tirnak(ad As String) As String
        Return """" & Kucuk(ad).Replace("""", """""") & """"
    End Function
    ''' <summary>The PostgreSQL schema of a SQL Server database name.</summary>
    Public Function Sema(db As String) As String
        Return Tirnak(db)
    End Function

    ' ---------------------------------------------------------------- tokens
    Public Function Parcala(s As String) As List(Of Tok)
        Dim l As New List(Of Tok), i = 0, n = s.Length
        While i < n
            Dim c = s(i)
            If Char.IsWhiteSpace(c) Then i += 1 : Continue While
            If c = "-"c AndAlso i + 1 < n AndAlso s(i + 1) = "-"c Then
                While i < n AndAlso s(i) <> vbLf
                    i += 1
                End While
                Continue While
            End If
            If c = "/"c AndAlso i + 1 < n AndAlso s(i + 1) = "*"c Then
                Dim d = 0
                Do
                    If i + 1 >= n Then i = n : Exit Do
                    If s(i) = "/"c AndAlso s(i + 1) = "*"c Then d += 1 : i += 2 : Continue Do
                    If s(i) = "*"c AndAlso s(i + 1) = "/"c Then d -= 1 : i += 2 : If d = 0 Then Exit Do Else Continue Do
                    i += 1
                Loop
                Continue While
            End If
            If c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso i + 1 < n AndAlso s(i + 1) = "'"c) Then
                If c <> "'"c Then i += 1
                Dim sb As New StringBuilder
                i += 1
                Do
                    If i >= n Then Throw New TsqlHata(105, "Unclosed quotation mark after the character string '" & sb.ToString() & "'.")
                    If s(i) = "'"c Then
                        If i + 1 < n AndAlso s(i + 1) = "'"c Then sb.Append("'"c) : i += 2 : Continue Do
                        i += 1 : Exit Do
                    End If
                    sb.Append(s(i)) : i += 1
                Loop
                l.Add(New Tok(TT.Metin, sb.ToString())) : Continue While
            End If
            If c = "["c OrElse c = """"c Then
                Dim son = If(c = "["c, "]"c, """"c), sb As New StringBuilder
                i += 1
                While i < n
                    If s(i) = son Then
                        If i + 1 < n AndAlso s(i + 1) = son Then sb.Append(son) : i += 2 : Continue While
                        Exit While
                    End If
                    sb.Append(s(i)) : i += 1
                End While
                i += 1
                l.Add(New Tok(If(c = "["c, TT.Kelime, TT.Tirnakli), sb.ToString(), True)) : Continue While
            End If
            If c = "0"c AndAlso i + 1 < n AndAlso (s(i + 1) = "x"c OrElse s(i + 1) = "X"c) Then
                Dim j = i + 2
                While j < n AndAlso Uri.IsHexDigit(s(j))
                    j += 1
                End While
                l.Add(New Tok(TT.Ham, "'\x" & s.Substring(i + 2, j - i - 2) & "'::bytea")) : i = j : Continue While
            End If
            If Char.IsDigit(c) OrElse (c = "."c AndAlso i + 1 < n AndAlso Char.IsDigit(s(i + 1)) AndAlso (l.Count = 0 OrElse Not l.Last().Ad)) Then
                Dim j = i
                While j < n AndAlso Char.IsDigit(s(j))
                    j += 1
                End While
                If j < n AndAlso s(j) = "."c Then
                    j += 1
                    While j < n AndAlso Char.IsDigit(s(j))
                        j += 1
                    End While
                End If
                If j + 1 < n AndAlso (s(j) = "e"c OrElse s(j) = "E"c) AndAlso (Char.IsDigit(s(j + 1)) OrElse s(j + 1) = "-"c OrElse s(j + 1) = "+"c) Then
                    j += 2
                    While j < n AndAlso Char.IsDigit(s(j))
                        j += 1
                    End While
                End If
                l.Add(New Tok(TT.Sayi, s.Substring(i, j - i))) : i = j : Continue While
            End If
            If c = "@"c OrElse Char.IsLetter(c) OrElse c = "_"c OrElse c = "#"c Then
                Dim j = i + 1
                If c = "@"c AndAlso j < n AndAlso s(j) = "@"c Then j += 1
                While j < n AndAlso (Char.IsLetterOrDigit(s(j)) OrElse s(j) = "_"c OrElse s(j) = "#"c OrElse s(j) = "$"c OrElse s(j) = "@"c)
                    j += 1
                End While
                Dim w = s.Substring(i, j - i)
                l.Add(New Tok(If(c = "@"c AndAlso Not w.StartsWith("@@"), TT.Param, TT.Kelime), w)) : i = j : Continue While
            End If
            Dim iki = If(i + 1 < n, s.Substring(i, 2), "")
            If {"<>", "!=", ">=", "<=", "!<", "!>", "::", "||", "+=", "-=", "*=", "/="}.Contains(iki) Then
                l.Add(New Tok(TT.Isaret, If(iki = "!<", ">=", If(iki = "!>", "<=", iki)))) : i += 2
            Else
                l.Add(New Tok(TT.Isaret, c.ToString())) : i += 1
            End If
        End While
        Return l
    End Function

    ' ---------------------------------------------------------------- statements
    ''' <summary>Splits a batch: on ';' and on statement keywords at the start of a statement (T-SQL needs neither).</summary>
    Public Function Bol(metin As String) As List(Of Ifade)
        Dim t = Parcala(metin), p = 0
        Return Blok(t, p, False)
    End Function

    Private Function Blok(t As List(Of Tok), ByRef p As Integer, sonEnd As Boolean) As List(Of Ifade)
        Dim l As New List(Of Ifade)
        While p < t.Count
            If t(p).Bu(";") Then p += 1 : Continue While
            If sonEnd AndAlso t(p).Bu("END") Then p += 1 : Return l
            l.Add(Tek(t, p))
        End While
        Return l
    End Function

    Private Function Tek(t As List(Of Tok), ByRef p As Integer) As Ifade
        While p < t.Count - 1 AndAlso t(p).Bu(";")
            p += 1
        End While
        Dim f As New Ifade
        If t(p).Bu("BEGIN") AndAlso Not (p + 1 < t.Count AndAlso t(p + 1).Bu("TRAN", "TRANSACTION", "DISTRIBUTED")) Then
            p += 1 : f.Tur = "BLOK" : f.Govde = Blok(t, p, True) : Return f
        End If
        If t(p).Bu("IF", "WHILE") Then
            f.Tur = t(p).Ust : p += 1
            f.Kosul = New List(Of Tok)
            Dim d = 0
            While p < t.Count
                If t(p).Bu("(") Then d += 1
                If t(p).Bu(")") Then d -= 1
                If d = 0 AndAlso f.Kosul.Count > 0 AndAlso t(p).Bu(Baslangic) Then Exit While
                f.Kosul.Add(t(p)) : p += 1
            End While
            If p >= t.Count Then Throw New TsqlHata(102, "Incorrect syntax near the end of the batch.")
            f.Govde.Add(Tek(t, p))
            Dim q = p
            While q < t.Count AndAlso t(q).Bu(";")
                q += 1
            End While
            If f.Tur = "IF" AndAlso q < t.Count AndAlso t(q).Bu("ELSE") Then p = q + 1 : f.Degilse.Add(Tek(t, p))
            Return f
        End If
        f.Toks = New List(Of Tok) From {t(p)}
        Dim ilk = t(p).Ust
        p += 1
        Dim derin = 0, vaka = 0, degerler = False, secim = False, ana = False, setVar = False
        While p < t.Count
            Dim k = t(p), onceki = f.Toks.Last()
            If k.Bu("(") Then derin += 1
            If k.Bu(")") Then derin -= 1
            If derin = 0 Then
                If k.Bu(";") Then p += 1 : Exit While
                If k.Bu("CASE") Then vaka += 1
                If k.Bu("END") Then
                    If vaka = 0 Then Exit While
                    vaka -= 1
                End If
                If k.Bu("ELSE") AndAlso vaka = 0 Then Exit While
                If k.Bu("VALUES") Then degerler = True
                If vaka = 0 AndAlso k.Bu(Baslangic) Then
                    Dim yeni = True
                    Select Case k.Ust
                        Case "SELECT"
                            If onceki.Bu("UNION", "ALL", "EXCEPT", "INTERSECT", "(", "AS") Then
                                yeni = False
                            ElseIf ilk = "INSERT" AndAlso Not degerler AndAlso Not secim Then
                                secim = True : yeni = False
                            ElseIf ilk = "WITH" AndAlso Not ana Then
                                ana = True : yeni = False
                            End If
                        Case "INSERT", "UPDATE", "DELETE", "MERGE"
                            If onceki.Bu("ON") Then
                                yeni = False
                            ElseIf ilk = "WITH" AndAlso Not ana Then
                                ana = True : yeni = False
                            End If
                        Case "SET"
                            If ilk = "UPDATE" AndAlso Not setVar Then setVar = True : yeni = False
                            If onceki.Bu("DELETE", "UPDATE") Then yeni = False
                        Case "WITH"
                            yeni = p + 2 < t.Count AndAlso t(p + 1).Ad AndAlso t(p + 2).Bu("AS", "(")
                        Case "DROP"
                            If ilk = "ALTER" Then yeni = False
                    End Select
                    If yeni Then Exit While
                End If
            End If
            f.Toks.Add(k) : p += 1
        End While
        Return f
    End Function

    ' ---------------------------------------------------------------- types
    ''' <summary>T-SQL type at t(i) (with its arguments) as a PostgreSQL type; j is the index after it.</summary>
    Public Function Tip(t As List(Of Tok), i As Integer, ByRef j As Integer, Optional ByRef metinMi As Boolean = False) As String
        Dim ad = t(i).Metin.ToUpperInvariant()
        Dim arg As New List(Of String)
        j = i + 1
        If j < t.Count AndAlso t(j).Bu("(") Then
            j += 1
            While j < t.Count AndAlso Not t(j).Bu(")")
                If Not t(j).Bu(",") Then arg.Add(t(j).Metin)
                j += 1
            End While
            j += 1
        End If
        metinMi = False
        Select Case ad
            Case "INT", "INTEGER" : Return "integer"
            Case "BIGINT" : Return "bigint"
            ' TINYINT becomes smallint, so negative values and values over 255 are accepted here,
            ' while SQL Server's tinyint takes only 0 to 255.
            Case "SMALLINT", "TINYINT" : Return "smallint"
            Case "BIT" : Return "boolean"
            Case "DECIMAL", "NUMERIC", "DEC"
                Return "numeric(" & If(arg.Count > 0, arg(0), "18") & "," & If(arg.Count > 1, arg(1), "0") & ")"
            Case "MONEY" : Return "numeric(19,4)"
            Case "SMALLMONEY" : Return "numeric(10,4)"
            Case "FLOAT", "DOUBLE" : Return "double precision"
            Case "REAL" : Return "real"
            ' Every date and time type except TIME becomes timestamp, unlike SQL Server. A DATE
            ' value can hold a time part, SMALLDATETIME keeps seconds instead of rounding to the
            ' minute, and DATETIMEOFFSET loses its offset.
            Case "DATETIME", "DATETIME2", "SMALLDATETIME", "DATE", "DATETIMEOFFSET" : Return "timestamp"
            Case "TIME" : Return "time"
            Case "UNIQUEIDENTIFIER" : Return "uuid"
            Case "VARBINARY", "BINARY", "IMAGE", "ROWVERSION", "TIMESTAMP" : Return "bytea"
            Case "XML" : Return "xml"
            Case Else
                metinMi = True
                ' Character types lose their declared length, so a longer value is stored whole
                ' instead of raising the truncation error SQL Server gives.
                Return "text"   ' char, nchar, varchar, nvarchar, text, ntext, sysname, sql_variant
        End Select
    End Function

    ' ---------------------------------------------------------------- helpers
    Private Function Kapanis(t As List(Of Tok), i As Integer) As Integer
        Dim d = 0
        For j = i To t.Count - 1
            If t(j).Bu("(") Then d += 1
            If t(j).Bu(")") Then
                d -= 1
                If d = 0 Then Return j
            End If
        Next
        Return t.Count - 1
    End Function
    Private Function H(s As String) As Tok
        Return New Tok(TT.Ham, s)
    End Function
    ''' <summary>End of the select (list) that starts after i: the closing parenthesis or the end, or a keyword in sonlar.</summary>
    Private Function Son(t As List(Of Tok), i As Integer, sonlar As String()) As Integer
        Dim d = 0
        For j = i To t.Count - 1
            If t(j).Bu("(") Then d += 1
            If t(j).Bu(")") Then
                d -= 1
                If d < 0 Then Return j
            End If
            If d = 0 AndAlso (t(j).Bu(sonlar) OrElse (t(j).Tur = TT.Ham AndAlso t(j).Metin.StartsWith("LIMIT"))) Then Return j
        Next
        Return t.Count
    End Function

    ' ---------------------------------------------------------------- translation
    Public Function Cevir(kaynak As List(Of Tok), o As Oturum) As Sorgu
        Dim t As New List(Of Tok)(kaynak), q As New Sorgu
        Dim ilk = t(0).Ust

        If ilk = "CREATE" AndAlso t.Count >= 6 AndAlso t(1).Bu("SYNONYM") Then
            Adlar(t) : Dim f = t.FindIndex(Function(x) x.Bu("FOR"))
            q.Sql = "CREATE VIEW " & Yaz(t.GetRange(2, f - 2), o, q, False) & " AS SELECT * FROM " & Yaz(t.GetRange(f + 1, t.Count - f - 1), o, q, False)
            Return q
        End If
        Adlar(t)
        If ilk = "CREATE" OrElse ilk = "ALTER" Then Tanim(t)
        Ipucu(t)
        ' OPTION (MAXRECURSION n) and the like
        For i = t.Count - 1 To 0 Step -1
            ' Query hints in OPTION (...) are dropped without effect, while SQL Server applies
            ' them; MAXRECURSION, for example, limits recursion depth there.
            If t(i).Bu("OPTION") AndAlso i + 1 < t.Count AndAlso t(i + 1).Bu("(") Then t.RemoveRange(i, Kapanis(t, i + 1) - i + 1)
        Next
        Ust(t)
        Secimler(t, q, ilk = "SELECT" OrElse ilk = "WITH")
        ' SELECT ... INTO #t → CREATE TEMP TABLE t AS SELECT ...
        If ilk = "SELECT" OrElse ilk = "WITH" Then
            Dim d = 0
            For i = 0 To t.Count - 2
                If t(i).Bu("(") Then d += 1
                If t(i).Bu(")") Then d -= 1
                If d = 0 AndAlso t(i).Bu("INTO") Then
                    Dim n = 1
                    While i + n + 2 < t.Count AndAlso t(i + n + 1).Bu(".")
                        n += 2
                    End While
                    Dim ad = t.GetRange(i + 1, n)
                    t.RemoveRange(i, n + 1)
                    t.InsertRange(0, ad)
                    t.Insert(0, H(If(ad(0).Metin.StartsWith("#"), "CREATE TEMP TABLE", "CREATE TABLE")))
                    t.Insert(n + 1, H("AS"))
                    Exit For
                End If
            Next
        End If
        If ilk = "WITH" Then
            Dim w = t.FindIndex(Function(x) x.Bu("WITH"))
            t(w) = H("WITH RECURSIVE")
        End If
        Ifadeler(t)
        q.Sql = Yaz(t, o, q, ilk = "SELECT" OrElse ilk = "INSERT" OrElse ilk = "UPDATE" OrElse ilk = "DELETE" OrElse ilk = "WITH")
        Return q
    End Function

    ''' <summary>Rule 1: db..T, db.dbo.T, [db]..T, db ..T → schema.T; dbo.T → T.</summary>
    Private Sub Adlar(t As List(Of Tok))
        Dim i = 0
        While i < t.Count - 2
            Dim onceNokta = i > 0 AndAlso t(i - 1).Bu(".")
            If t(i).Ad AndAlso Not onceNokta AndAlso t(i + 1).Bu(".") Then
                If t(i + 2).Bu(".") AndAlso i + 3 < t.Count AndAlso t(i + 3).Ad Then
                    t(i) = H(Sema(t(i).Metin)) : t.RemoveAt(i + 1)
                ElseIf i + 4 < t.Count AndAlso t(i + 2).Ad AndAlso t(i + 3).Bu(".") AndAlso t(i + 4).Ad AndAlso
                        t(i + 2).Metin.ToUpperInvariant() = "DBO" Then
                    t(i) = H(Sema(t(i).Metin)) : t.RemoveRange(i + 1, 2)
                ElseIf t(i).Metin.ToUpperInvariant() = "DBO" AndAlso t(i + 2).Ad Then
                    t.RemoveRange(i, 2)
                End If
            End If
            i += 1
        End While
    End Sub

    ''' <summary>Rule 4: WITH(NOLOCK) and other table hints, also (NOLOCK) without WITH.</summary>
    Private Sub Ipucu(t As List(Of Tok))
        ' Table hints are removed, so NOLOCK, UPDLOCK, HOLDLOCK and the rest change no locking or
        ' isolation here, as they do in SQL Server.
        For i = t.Count - 2 To 1 Step -1
            If i >= t.Count OrElse Not t(i).Bu("(") Then Continue For
            Dim j = Kapanis(t, i)
            If j = i + 1 Then Continue For
            Dim hepsi = True
            For k = i + 1 To j - 1
                If Not t(k).Bu(Ipuclari) Then hepsi = False : Exit For
            Next
            If Not hepsi Then Continue For
            If t(i - 1).Bu("WITH") Then
                t.RemoveRange(i - 1, j - i + 2)
            ElseIf t(i - 1).Ad AndAlso j = i + 2 Then
                t.RemoveRange(i, 3)
            End If
        Next
    End Sub

    ''' <summary>Rule 5: TOP n → LIMIT n at the end of that SELECT.</summary>
    Private Sub Ust(t As List(Of Tok))
        For i = t.Count - 2 To 1 Step -1
            If Not (t(i).Bu("TOP") AndAlso t(i - 1).Bu("SELECT", "DISTINCT", "ALL")) Then Continue For
            Dim n As String, j As Integer
            If t(i + 1).Bu("(") Then
                j = Kapanis(t, i + 1)
                n = String.Join(" ", t.GetRange(i + 2, j - i - 2).Select(Function(x) x.Metin))
            Else
                j = i + 1 : n = t(j).Metin
            End If
            ' PERCENT and WITH TIES are consumed and dropped, unlike SQL Server: TOP 10 PERCENT
            ' becomes LIMIT 10 rows, and tied rows past the limit are not returned.
            If j + 1 < t.Count AndAlso t(j + 1).Bu("PERCENT") Then j += 1
            If j + 2 < t.Count AndAlso t(j + 1).Bu("WITH") AndAlso t(j + 2).Bu("TIES") Then j += 2
            t.RemoveRange(i, j - i + 1)
            Dim s = i - 1
            While Not t(s).Bu("SELECT")
                s -= 1
            End While
            Dim e = Son(t, i, {"UNION", "EXCEPT", "INTERSECT"})
            Dim sar = (e < t.Count AndAlso t(e).Bu("UNION", "EXCEPT", "INTERSECT")) OrElse (s > 0 AndAlso t(s - 1).Bu("ALL", "UNION", "EXCEPT", "INTERSECT"))
            t.Insert(e, H("LIMIT " & n & If(sar, ")", "")))
            If sar Then t.Insert(s, H("("))
        Next
    End Sub

    ''' <summary>Rules 15-16 and column names: alias = expr, AS 'x', bare aliases; unnamed top-level columns stay unnamed.</summary>
    Private Sub Secimler(t As List(Of Tok), q As Sorgu, ustSecim As Boolean)
        Dim d = 0
        Dim derinlik(t.Count - 1) As Integer
        For i = 0 To t.Count - 1
            If t(i).Bu(")") Then d -= 1
            derinlik(i) = d
            If t(i).Bu("(") Then d += 1
        Next
        Dim into = t.Any(Function(x) x.Bu("INTO")) AndAlso Not t(0).Bu("INSERT")
        For s = t.Count - 1 To 0 Step -1
            If Not t(s).Bu("SELECT") Then Continue For
            Dim a = s + 1
            While a < t.Count AndAlso t(a).Bu("DISTINCT", "ALL")
                a += 1
            End While
            Dim e = Son(t, a, SecimSonu)
            Dim ogeler As New List(Of (Integer, Integer)), b = a, dd = 0
            For k = a To e - 1
                If t(k).Bu("(") Then dd += 1
                If t(k).Bu(")") Then dd -= 1
                If dd = 0 AndAlso t(k).Bu(",") Then ogeler.Add((b, k - 1)) : b = k + 1
            Next
            If e > b Then ogeler.Add((b, e - 1))
            For x = ogeler.Count - 1 To 0 Step -1
                Dim i1 = ogeler(x).Item1, i2 = ogeler(x).Item2, boy = i2 - i1 + 1
                If boy >= 3 AndAlso (t(i1).Tur = TT.Kelime OrElse t(i1).Tur = TT.Tirnakli OrElse t(i1).Tur = TT.Metin) AndAlso t(i1 + 1).Bu("=") Then
                    Dim ad = t(i1).Metin
                    t.RemoveRange(i1, 2) : t.Insert(i2 - 1, H("AS " & Tirnak(ad))) : Kaydet(q, ad)
                ElseIf boy >= 3 AndAlso t(i2 - 1).Bu("AS") AndAlso (t(i2).Ad OrElse t(i2).Tur = TT.Metin) Then
                    Kaydet(q, t(i2).Metin) : t(i2) = H(Tirnak(t(i2).Metin))
                ElseIf boy >= 2 AndAlso Takma(t, i2) Then
                    Kaydet(q, t(i2).Metin) : t(i2) = H("AS " & Tirnak(t(i2).Metin))
                ElseIf ustSecim AndAlso Not into AndAlso derinlik(s) = 0 Then
                    Dim basit = (boy = 1 AndAlso (t(i1).Ad OrElse t(i1).Bu("*"))) OrElse
                        (boy = 3 AndAlso t(i1).Ad AndAlso t(i1 + 1).Bu(".") AndAlso (t(i1 + 2).Ad OrElse t(i1 + 2).Bu("*")))
                    If Not basit Then t.Insert(i2 + 1, H("AS ""?column?"""))
                End If
            Next
        Next
    End Sub

    ''' <summary>Is t(i) an alias written without AS (expr alias)?</summary>
    Private Function Takma(t As List(Of Tok), i As Integer) As Boolean
        Dim k = t(i), o = t(i - 1)
        If Not k.Ad OrElse k.Bu(TakmaDegil) Then Return False
        Select Case o.Tur
            Case TT.Metin, TT.Sayi, TT.Param, TT.Tirnakli : Return True
            Case TT.Isaret : Return o.Bu(")")
            Case TT.Kelime : Return Not o.Bu(TakmaDegil) OrElse o.Bu("END", "NULL")
        End Select
        Return False
    End Function

    Private Sub Kaydet(q As Sorgu, ad As String)
        q.Adlar(Kucuk(ad)) = ad
    End Sub

    ''' <summary>CREATE TABLE / ALTER TABLE ADD: column types, IDENTITY, text columns with the Turkish CI collation.</summary>
    Private Sub Tanim(t As List(Of Tok))
        For i = t.Count - 1 To 0 Step -1
            If t(i).Bu("CLUSTERED", "NONCLUSTERED", "ROWGUIDCOL") Then t.RemoveAt(i)
        Next
        For i = t.Count - 2 To 0 Step -1   ' WITH (PAD_INDEX = OFF, ...), ON [PRIMARY], TEXTIMAGE_ON [PRIMARY]
            If t(i).Bu("WITH") AndAlso t(i + 1).Bu("(") AndAlso t(0).Bu("CREATE") AndAlso t(1).Bu("TABLE", "INDEX", "UNIQUE") Then
                t.RemoveRange(i, Kapanis(t, i + 1) - i + 1)
            ElseIf (t(i).Bu("ON", "TEXTIMAGE_ON")) AndAlso t(i + 1).Koseli AndAlso t(i + 1).Metin.ToUpperInvariant() = "PRIMARY" Then
                t.RemoveRange(i, 2)
            End If
        Next
        Dim idx = t.FindIndex(Function(x) x.Bu("INDEX"))
        If t(0).Bu("CREATE") AndAlso idx > 0 AndAlso idx + 3 < t.Count AndAlso t(idx + 2).Bu("ON") AndAlso t(idx + 3).Metin.StartsWith("#") Then
            t.RemoveAt(idx + 1)   ' index names on temp tables repeat; PostgreSQL picks its own
        End If
        Dim tablo = t.Count > 3 AndAlso t(1).Bu("TABLE")
        If Not tablo Then Return
        t.RemoveAll(Function(x) x.Bu("ASC"))
        Dim basla As Integer
        If t(0).Bu("CREATE") Then
            basla = t.FindIndex(Function(x) x.Bu("(")) + 1
            If basla = 0 Then Return
        Else
            basla = t.FindIndex(Function(x) x.Bu("ADD")) + 1
            If basla = 0 Then Return
            If t(basla).Bu("COLUMN") Then t.RemoveAt(basla)
        End If
        Dim p = basla
        While p < t.Count
            If Not t(p).Bu("CONSTRAINT", "PRIMARY", "UNIQUE", "FOREIGN", "CHECK", "INDEX") AndAlso t(p).Ad AndAlso p + 1 < t.Count AndAlso t(p + 1).Ad Then
                Dim j As Integer, metin As Boolean
                Dim pg = Tip(t, p + 1, j, metin)
                t.RemoveRange(p + 1, j - p - 1)
                t.Insert(p + 1, H(pg & If(metin, " COLLATE tsql.ci", "")))
                If p + 3 < t.Count AndAlso t(p + 2).Bu("IDENTITY") Then
                    Dim bas = "1", art = "1", e = p + 3
                    If t(p + 3).Bu("(") Then
                        e = Kapanis(t, p + 3)
                        Dim args = t.GetRange(p + 4, e - p - 4).Where(Function(x) Not x.Bu(",")).ToList()
                        If args.Count = 2 Then bas = args(0).Metin : art = args(1).Metin
                        e += 1
                    End If
                    t.RemoveRange(p + 2, e - p - 2)
                    ' SQL Server refuses an explicit value for an IDENTITY column unless
                    ' IDENTITY_INSERT is ON, but GENERATED BY DEFAULT accepts one at any time.
                    t.Insert(p + 2, H("GENERATED BY DEFAULT AS IDENTITY (START WITH " & bas & " INCREMENT BY " & art & ")"))
                End If
            End If
            Dim d = 0   ' to the next column at this level
            While p < t.Count
                If t(p).Bu("(") Then d += 1
                If t(p).Bu(")") Then d -= 1
                p += 1
                If d = 0 AndAlso p < t.Count AndAlso t(p - 1).Bu(",") Then Exit While
                If d < 0 Then p = t.Count
            End While
        End While
    End Sub

    ''' <summary>Rules 6-9, 21 and others inside expressions: CAST/CONVERT types, TRY_*, COUNT, date units, LIKE, APPLY.</summary>
    Private Sub Ifadeler(t As List(Of Tok))
        For i = t.Count - 1 To 0 Step -1
            Dim k = t(i)
            Dim cagri = i + 1 < t.Count AndAlso t(i + 1).Bu("(") AndAlso k.Tur = TT.Kelime AndAlso Not k.Koseli
            Select Case If(cagri, k.Ust, "")
                Case "CAST", "TRY_CAST"
                    Dim j = Kapanis(t, i + 1), a = j - 1
                    While a > i AndAlso Not t(a).Bu("AS")
                        a -= 1
                    End While
                    If a <= i Then Continue For
                    Dim pgTip = Tip(t, a + 1, 0)
                    Dim ifade = t.GetRange(i + 2, a - i - 2)
                    t.RemoveRange(i, j - i + 1)
                    t.InsertRange(i, CastYap(ifade, pgTip, k.Ust = "TRY_CAST"))
                Case "CONVERT", "TRY_CONVERT"
                    ' Only the type and the expression are kept. A third style argument after v2
                    ' is dropped, so CONVERT(varchar, d, 104) ignores the style SQL Server formats
                    ' with.
                    Dim j = Kapanis(t, i + 1), dd = 0, v1 = -1, v2 = j
                    For x = i + 2 To j - 1
                        If t(x).Bu("(") Then dd += 1
                        If t(x).Bu(")") Then dd -= 1
                        If dd = 0 AndAlso t(x).Bu(",") Then
                            If v1 < 0 Then v1 = x Else v2 = x : Exit For
                        End If
                    Next
                    If v1 < 0 Then Continue For
                    Dim pgTip = Tip(t, i + 2, 0)
                    Dim ifade = t.GetRange(v1 + 1, v2 - v1 - 1)
                    t.RemoveRange(i, j - i + 1)
                    t.InsertRange(i, CastYap(ifade, pgTip, k.Ust = "TRY_CONVERT"))
                Case "DATEADD", "DATEDIFF", "DATEPART", "DATENAME"
                    If t(i + 2).Tur = TT.Kelime Then t(i + 2) = New Tok(TT.Metin, t(i + 2).Metin.ToLowerInvariant())
                    ' DATENAME becomes datepart and gives the numeric part, while SQL Server
                    ' returns text such as a month or weekday name.
                    If k.Ust = "DATENAME" Then t(i) = H("datepart")
                Case "COUNT", "COUNT_BIG"
                    Dim j = Kapanis(t, i + 1)
                    If k.Ust = "COUNT" AndAlso Not (j + 1 < t.Count AndAlso t(j + 1).Bu("OVER")) Then
                        t.Insert(j + 1, H("AS integer)")) : t.Insert(i, H("CAST("))
                    End If
                    If k.Ust = "COUNT_BIG" Then t(i) = H("count")
                Case "ISNULL"   ' ISNULL(x, 0): overloads for bit, datetime and text in pg-support.sql
                    Dim j = Kapanis(t, i + 1)
                    If t(j - 1).Tur = TT.Sayi AndAlso Not t(j - 1).Metin.Contains(".") AndAlso
                        (t(j - 2).Bu(",") OrElse (t(j - 2).Bu("-") AndAlso t(j - 3).Bu(","))) Then t(i) = H("isnull_n")
                Case "IIF"
                    Dim j = Kapanis(t, i + 1), dd = 0, v As New List(Of Integer)
                    For x = i + 2 To j - 1
                        If t(x).Bu("(") Then dd += 1
                        If t(x).Bu(")") Then dd -= 1
                        If dd = 0 AndAlso t(x).Bu(",") Then v.Add(x)
                    Next
                    If v.Count <> 2 Then Continue For
                    t(j) = H("END") : t(v(1)) = H("ELSE") : t(v(0)) = H("THEN") : t(i + 1) = H("WHEN") : t(i) = H("CASE")
            End Select
            If k.Bu("LIKE") Then   ' pg-support.sql: Turkish case-insensitive LIKE with [ ] classes
                If i > 0 AndAlso t(i - 1).Bu("NOT") Then t(i) = H("!~~~") : t.RemoveAt(i - 1) Else t(i) = H("~~~")
            ElseIf k.Bu("APPLY") AndAlso i > 0 AndAlso t(i - 1).Bu("CROSS") Then
                t(i) = H("JOIN LATERAL")
            ElseIf k.Bu("COLLATE") AndAlso i + 1 < t.Count Then
                ' COLLATE and the collation name after it are dropped, so the named collation has
                ' no effect here, unlike SQL Server.
                t.RemoveRange(i, 2)
            End If
        Next
    End Sub

    Private Function CastYap(ifade As List(Of Tok), tip As String, dene As Boolean) As List(Of Tok)
        Dim l As New List(Of Tok)
        If dene Then
            l.Add(H("try_cast(CAST(")) : l.AddRange(ifade) : l.Add(H("AS text), NULL::" & tip & ")"))
        Else
            l.Add(H("CAST(")) : l.AddRange(ifade) : l.Add(H("AS " & tip & ")"))
        End If
        Return l
    End Function

    ''' <summary>Writes the tokens as PostgreSQL text; @params and (in DML) '' become $n parameters.</summary>
    Public Function Yaz(t As List(Of Tok), o As Oturum, q As Sorgu, dml As Boolean) As String
        Dim sb As New StringBuilder
        For i = 0 To t.Count - 1
            Dim k = t(i)
            If sb.Length > 0 Then sb.Append(" "c)
            Select Case k.Tur
                Case TT.Ham, TT.Sayi, TT.Isaret
                    sb.Append(k.Metin)
                Case TT.Tirnakli
                    sb.Append(Tirnak(k.Metin))
                Case TT.Metin
                    If dml AndAlso k.Metin = "" Then
                        q.Degerler.Add("") : q.Bos.Add(q.Degerler.Count - 1)
                        sb.Append("$" & q.Degerler.Count)
                    Else
                        sb.Append("'" & k.Metin.Replace("'", "''") & "'")
                    End If
                Case TT.Param
                    Dim pgTip As String = Nothing
                    Dim v = o.Deger(k.Metin, pgTip)
                    q.Degerler.Add(v)
                    If TypeOf v Is String AndAlso CStr(v) = "" Then q.Bos.Add(q.Degerler.Count - 1)
                    Dim p = "$" & q.Degerler.Count
                    If pgTip IsNot Nothing Then
                        sb.Append("CAST(" & p & " AS " & pgTip & ")")
                    Else
                        sb.Append(If(i + 1 < t.Count AndAlso t(i + 1).Bu("IS"), p & "::text", p))
                    End If
                Case Else
                    Dim m = k.Metin
                    If k.Koseli OrElse m.StartsWith("#") OrElse PgAyrilmis.Contains(k.Ust) Then
                        sb.Append(Tirnak(m))
                    ElseIf m.StartsWith("@@") Then
                        Select Case k.Ust
                            ' @@ROWCOUNT is written as a constant taken from the session when the
                            ' statement is translated, not read when it runs as in SQL Server.
                            Case "@@ROWCOUNT" : sb.Append(o.SatirSayisi)
                            Case "@@IDENTITY" : sb.Append("scope_identity()")
                            ' @@TRANCOUNT is only 0 or 1 here, while SQL Server counts nested
                            ' BEGIN TRAN levels.
                            Case "@@TRANCOUNT" : sb.Append(If(o.Islemde, 1, 0))
                            Case "@@SPID" : sb.Append("pg_backend_pid()")
                            Case "@@VERSION" : sb.Append("'Microsoft SQL Server (stand-in on PostgreSQL)'")
                            ' Any other @@ function, such as @@ERROR or @@SERVERNAME, reads as 0
                            ' here instead of the value SQL Server returns.
                            Case Else : sb.Append("0")
                        End Select
                    Else
                        sb.Append(m)
                    End If
                    If m.Any(AddressOf Char.IsLower) AndAlso m.Any(AddressOf Char.IsUpper) AndAlso Not q.Karisik.ContainsKey(Kucuk(m)) Then q.Karisik(Kucuk(m)) = m
            End Select
        Next
        Return sb.ToString()
    End Function
End Module
