' Stand-in for Microsoft SQL Server: the TDS 7.4 wire format (packets, tokens, value encodings) that
' System.Data.SqlClient speaks. Only what Mono's client sends and reads is here.
Imports System.IO
Imports System.Numerics
Imports System.Text

''' <summary>
''' Reads TDS request messages from the client by joining packets until the end-of-message bit,
''' decodes RPC parameter values with TdsOkuyucu, and builds replies token by token in a TdsYazici
''' buffer that MesajGonder cuts into type-4 packets.
''' </summary>
Friend Module TdsPaket
    ' Turkish_CI_AS: LCID 0x041F, IgnoreCase|IgnoreKana|IgnoreWidth, code page 1254
    Public ReadOnly Harmanlama As Byte() = {&H1F, &H4, &HD0, 0, 0}
    Public Kod1254 As Encoding

    Private Function TamOku(s As Stream, n As Integer) As Byte()
        Dim b(n - 1) As Byte, i = 0
        While i < n
            Dim k = s.Read(b, i, n - i)
            If k <= 0 Then Return Nothing
            i += k
        End While
        Return b
    End Function

    ''' <summary>One whole request message (packets joined until EOM). Nothing when the client went away.</summary>
    Public Function MesajOku(s As Stream, ByRef tip As Byte, ByRef durum As Byte) As Byte()
        Dim ms As New MemoryStream, ilk = True
        Do
            Dim h = TamOku(s, 8)
            If h Is Nothing Then Return Nothing
            Dim boy = h(2) * 256 + h(3)
            Dim veri = If(boy > 8, TamOku(s, boy - 8), New Byte() {})
            If veri Is Nothing Then Return Nothing
            If ilk Then tip = h(0) : durum = h(1) : ilk = False
            ms.Write(veri, 0, veri.Length)
            If (h(1) And 1) <> 0 Then Exit Do
        Loop
        Return ms.ToArray()
    End Function

    ''' <summary>Sends a reply (type 4) cut into packets of the negotiated size.</summary>
    Public Sub MesajGonder(s As Stream, veri As Byte(), paketBoy As Integer)
        Dim yer = paketBoy - 8, i = 0, no As Byte = 1
        Do
            Dim n = Math.Min(yer, veri.Length - i)
            Dim son = i + n >= veri.Length
            Dim p(n + 7) As Byte
            ' Bytes 4-5 (the SPID) and byte 7 (the window) stay zero here, while SQL Server fills
            ' the SPID with the session's process id.
            p(0) = 4 : p(1) = If(son, 1, 0) : p(2) = CByte((n + 8) >> 8) : p(3) = CByte((n + 8) And 255)
            p(6) = no : no = CByte((no + 1) Mod 256)
            Array.Copy(veri, i, p, 8, n)
            s.Write(p, 0, p.Length)
            i += n
            If son Then Exit Do
        Loop
        s.Flush()
    End Sub
End Module

''' <summary>Reads a request payload.</summary>
Friend Class TdsOkuyucu
    Public Buf As Byte(), Pos As Integer
    Public Sub New(b As Byte())
        Buf = b
    End Sub
    Public ReadOnly Property Bitti As Boolean
        Get
            Return Pos >= Buf.Length
        End Get
    End Property
    Public Function U8() As Integer
        Pos += 1 : Return Buf(Pos - 1)
    End Function
    Public Function U16() As Integer
        Pos += 2 : Return BitConverter.ToUInt16(Buf, Pos - 2)
    End Function
    Public Function I32() As Integer
        Pos += 4 : Return BitConverter.ToInt32(Buf, Pos - 4)
    End Function
    Public Function U64() As ULong
        Pos += 8 : Return BitConverter.ToUInt64(Buf, Pos - 8)
    End Function
    Public Function Bytes(n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Array.Copy(Buf, Pos, b, 0, n) : Pos += n
        Return b
    End Function
    Public Function Ucs(nKarakter As Integer) As String
        Dim s = Encoding.Unicode.GetString(Buf, Pos, nKarakter * 2)
        Pos += nKarakter * 2
        Return s
    End Function
    ''' <summary>Skips ALL_HEADERS (the transaction descriptor in it is not needed: one transaction per session).</summary>
    Public Sub BasliklariAtla()
        If Buf.Length >= 4 Then
            Dim n = BitConverter.ToInt32(Buf, 0)
            If n >= 4 AndAlso n <= Buf.Length Then Pos = n
        End If
    End Sub

    Private Function Plp() As Byte()
        Dim top = U64()
        If top = ULong.MaxValue Then Return Nothing
        Dim ms As New MemoryStream
        Do
            Dim n = I32()
            If n = 0 Then Exit Do
            ms.Write(Buf, Pos, n) : Pos += n
        Loop
        Return ms.ToArray()
    End Function

    ''' <summary>Reads a TYPE_INFO and the value that follows it (RPC parameters). DBNull for NULL.</summary>
    Public Function Deger() As Object
        Dim tip = U8()
        Select Case tip
            Case &H26, &H68, &H6D, &H6F, &H6E, &H24 ' INTN BITN FLTN DATETIMN MONEYN GUIDN
                U8()
                Dim n = U8()
                If n = 0 Then Return DBNull.Value
                Dim b = Bytes(n)
                Select Case tip
                    Case &H26 : Return If(n = 1, CLng(b(0)), If(n = 2, CLng(BitConverter.ToInt16(b, 0)), If(n = 4, CLng(BitConverter.ToInt32(b, 0)), BitConverter.ToInt64(b, 0))))
                    Case &H68 : Return b(0) <> 0
                    Case &H6D : Return If(n = 4, CDbl(BitConverter.ToSingle(b, 0)), BitConverter.ToDouble(b, 0))
                    Case &H6F : Return TarihCoz(b)
                    Case &H6E : Return If(n = 4, BitConverter.ToInt32(b, 0) / 10000D, (CLng(BitConverter.ToInt32(b, 0)) << 32 Or BitConverter.ToUInt32(b, 4)) / 10000D)
                    Case Else : Return New Guid(b)
                End Select
            Case &H6A, &H6C ' DECIMALN NUMERICN
                U8() : U8()
                Dim olcek = U8(), n = U8()
                If n = 0 Then Return DBNull.Value
                Dim isaret = U8()
                Dim m As New BigInteger(Bytes(n - 1).Concat(New Byte() {0}).ToArray())
                Dim s = BigInteger.Abs(m).ToString().PadLeft(olcek + 1, "0"c)
                If olcek > 0 Then s = s.Insert(s.Length - olcek, ".")
                Return New SayiMetni(If(isaret = 0, "-", "") & s)
            Case &HE7, &HEF, &HA7, &HAF, &HA5, &HAD ' (N)VARCHAR (N)CHAR VARBINARY BINARY
                Dim ust = U16()
                Dim metin = tip <> &HA5 AndAlso tip <> &HAD
                If metin Then Bytes(5)
                Dim b As Byte()
                If ust = &HFFFF Then
                    b = Plp()
                Else
                    Dim n = U16()
                    b = If(n = &HFFFF, Nothing, Bytes(n))
                End If
                If b Is Nothing Then Return DBNull.Value
                If Not metin Then Return b
                Return If(tip = &HE7 OrElse tip = &HEF, Encoding.Unicode.GetString(b), Kod1254.GetString(b))
            Case &H28 ' DATEN
                Dim n = U8()
                If n = 0 Then Return DBNull.Value
                Dim b = Bytes(3)
                Return New DateTime(1, 1, 1).AddDays(b(0) Or b(1) << 8 Or b(2) << 16)
            Case &H29, &H2A, &H2B ' TIMEN DATETIME2N DATETIMEOFFSETN
                Dim olcek = U8(), n = U8()
                If n = 0 Then Return DBNull.Value
                Dim b = Bytes(n)
                Dim zb = If(olcek <= 2, 3, If(olcek <= 4, 4, 5))
                Dim t As Long = 0
                For i = zb - 1 To 0 Step -1 : t = t * 256 + b(i) : Next
                Dim zaman = TimeSpan.FromTicks(t * CLng(Math.Pow(10, 7 - olcek)))
                If tip = &H29 Then Return New DateTime(1900, 1, 1).Add(zaman)
                ' For DATETIMEOFFSETN the offset bytes after the date are never read, so the value
                ' comes back as an unzoned DateTime, while SQL Server keeps the offset.
                Return New DateTime(1, 1, 1).AddDays(b(zb) Or b(zb + 1) << 8 Or b(zb + 2) << 16).Add(zaman)
            Case &H63, &H23, &H22 ' NTEXT TEXT IMAGE (a statement longer than 4000 characters comes as NTEXT)
                I32()
                If tip <> &H22 Then Bytes(5)
                Dim n = I32()
                If n = -1 Then Return DBNull.Value
                Dim b = Bytes(n)
                Return If(tip = &H63, Encoding.Unicode.GetString(b), If(tip = &H23, CObj(Kod1254.GetString(b)), b))
            Case &H38 : Return CLng(I32())
            Case &H34 : Pos += 2 : Return CLng(BitConverter.ToInt16(Buf, Pos - 2))
            Case &H30 : Return CLng(U8())
            Case &H7F : Pos += 8 : Return BitConverter.ToInt64(Buf, Pos - 8)
            Case &H32 : Return U8() <> 0
            Case &H3E : Pos += 8 : Return BitConverter.ToDouble(Buf, Pos - 8)
            Case &H3D : Return TarihCoz(Bytes(8))
            Case &H1F : Return DBNull.Value
            Case Else
                Throw New NotSupportedException("Parameter type 0x" & tip.ToString("X2") & " is not supported.")
        End Select
    End Function

    Private Shared Function TarihCoz(b As Byte()) As DateTime
        If b.Length = 4 Then Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(b, 0)).AddMinutes(BitConverter.ToUInt16(b, 2))
        Dim gun = BitConverter.ToInt32(b, 0), tik = BitConverter.ToUInt32(b, 4)
        Return New DateTime(1900, 1, 1).AddDays(gun).AddTicks(CLng(Math.Round(tik * 10000000.0 / 300)))
    End Function
End Class

''' <summary>A decimal parameter kept as invariant text, so no precision is lost on the way to PostgreSQL.</summary>
Friend Class SayiMetni
    Public ReadOnly Metin As String
    Public Sub New(m As String)
        Metin = m
    End Sub
End Class

''' <summary>How a result column goes on the wire.</summary>
Friend Class Sutun
    Public Ad As String
    Public Tip As Byte          ' 26 INTN, 6A DECIMALN, 68 BITN, 6D FLTN, 6F DATETIMN, E7 NVARCHAR, A5 VARBINARY, 24 GUIDN
    Public Boy As Integer       ' INTN/FLTN byte size
    Public Hassasiyet As Integer, Olcek As Integer
    Public Plp As Boolean       ' nvarchar(max) / varbinary(max)
End Class

''' <summary>Builds a reply: tokens in a buffer, sent at once.</summary>
Friend Class TdsYazici
    Public Ms As New MemoryStream
    Private sonDone As Long = -1

    Public Sub U8(v As Integer)
        Ms.WriteByte(CByte(v And 255))
    End Sub
    Public Sub U16(v As Integer)
        U8(v) : U8(v >> 8)
    End Sub
    Public Sub I32(v As Integer)
        Ms.Write(BitConverter.GetBytes(v), 0, 4)
    End Sub
    Public Sub U64(v As ULong)
        Ms.Write(BitConverter.GetBytes(v), 0, 8)
    End Sub
    Public Sub Yaz(b As Byte())
        Ms.Write(b, 0, b.Length)
    End Sub
    Public Sub BVarchar(s As String)
        U8(s.Length) : Yaz(Encoding.Unicode.GetBytes(s))
    End Sub
    Public Sub UsVarchar(s As String)
        U16(s.Length) : Yaz(Encoding.Unicode.GetBytes(s))
    End Sub

    ''' <summary>ENVCHANGE with B_VARBYTE/B_VARCHAR values already encoded (length byte included).</summary>
    Public Sub Env(tip As Integer, yeni As Byte(), eski As Byte())
        U8(&HE3) : U16(1 + yeni.Length + eski.Length) : U8(tip) : Yaz(yeni) : Yaz(eski)
    End Sub
    Public Shared Function BV(b As Byte()) As Byte()
        Return New Byte() {CByte(b.Length)}.Concat(b).ToArray()
    End Function
    Public Shared Function BS(s As String) As Byte()
        Return New Byte() {CByte(s.Length)}.Concat(Encoding.Unicode.GetBytes(s)).ToArray()
    End Function

    ''' <summary>DONE, written with MORE; Bitir clears MORE on the last one.</summary>
    Public Sub Done(durum As Integer, komut As Integer, sayi As Long)
        sonDone = Ms.Position
        U8(&HFD) : U16(durum Or 1) : U16(komut) : U64(CULng(Math.Max(sayi, 0)))
    End Sub
    Public Sub Bitir()
        If sonDone < 0 Then Done(0, 0, 0)
        Dim b = Ms.GetBuffer()
        b(CInt(sonDone) + 1) = CByte(b(CInt(sonDone) + 1) And &HFE)
    End Sub

    Public Sub Hata(no As Integer, mesaj As String, Optional sinif As Integer = 16, Optional token As Integer = &HAA)
        Dim ic As New TdsYazici
        ' The state is always 1, the server name always localhost, the procedure name empty and
        ' the line number 1, while SQL Server sends its real instance name and the line of the
        ' failing statement.
        ic.I32(no) : ic.U8(1) : ic.U8(sinif) : ic.UsVarchar(mesaj) : ic.BVarchar("localhost") : ic.BVarchar("") : ic.I32(1)
        U8(token) : U16(CInt(ic.Ms.Length)) : Yaz(ic.Ms.ToArray())
    End Sub

    Public Sub Sutunlar(cols As List(Of Sutun))
        U8(&H81) : U16(cols.Count)
        For Each c In cols
            ' UserType is always 0 and the flags are always 0x0009, so every column is reported
            ' nullable whatever its definition, while SQL Server sends each column's own flags.
            I32(0) : U16(&H9) : U8(c.Tip)
            Select Case c.Tip
                Case &H26, &H68, &H6D, &H6F, &H24 : U8(c.Boy)
                Case &H6A : U8(DecBoy(c.Hassasiyet)) : U8(c.Hassasiyet) : U8(c.Olcek)
                ' Every nvarchar column carries the fixed Turkish_CI_AS collation, while SQL
                ' Server sends the collation of each column.
                Case &HE7 : U16(If(c.Plp, &HFFFF, 8000)) : Yaz(Harmanlama)
                Case &HA5 : U16(If(c.Plp, &HFFFF, 8000))
            End Select
            BVarchar(c.Ad)
        Next
    End Sub

    Private Shared Function DecBoy(p As Integer) As Integer
        Return If(p <= 9, 5, If(p <= 19, 9, If(p <= 28, 13, 17)))
    End Function

    Public Sub Satir(cols As List(Of Sutun), vals As Object())
        U8(&HD1)
        For i = 0 To cols.Count - 1
            Dim c = cols(i), v = vals(i)
            Dim bos = v Is Nothing OrElse TypeOf v Is DBNull
            Select Case c.Tip
                Case &HE7, &HA5
                    Dim b As Byte() = Nothing
                    If Not bos Then b = If(c.Tip = &HA5, DirectCast(v, Byte()), Encoding.Unicode.GetBytes(CStr(v)))
                    If c.Plp Then
                        If bos Then U64(ULong.MaxValue) : Continue For
                        U64(CULng(b.Length))
                        If b.Length > 0 Then I32(b.Length) : Yaz(b)
                        I32(0)
                    ElseIf bos Then
                        U16(&HFFFF)
                    Else
                        U16(b.Length) : Yaz(b)
                    End If
                Case Else
                    If bos Then U8(0) : Continue For
                    Select Case c.Tip
                        Case &H26
                            U8(c.Boy)
                            Dim l = Convert.ToInt64(v)
                            For k = 0 To c.Boy - 1 : U8(CInt((l >> (8 * k)) And 255)) : Next
                        Case &H68 : U8(1) : U8(If(CBool(v), 1, 0))
                        Case &H6D : U8(8) : Yaz(BitConverter.GetBytes(Convert.ToDouble(v)))
                        Case &H24 : U8(16) : Yaz(DirectCast(v, Guid).ToByteArray())
                        Case &H6F
                            Dim d = CDate(v)
                            Dim gun = (d.Date - New DateTime(1900, 1, 1)).Days
                            Dim tik = CLng(Math.Round(d.TimeOfDay.Ticks / 10000.0 * 0.3))
                            If tik >= 25920000 Then gun += 1 : tik = 0
                            U8(8) : I32(gun) : I32(CInt(CUInt(tik)))
                        Case &H6A
                            Dim d = Math.Round(Convert.ToDecimal(v), c.Olcek, MidpointRounding.AwayFromZero)
                            Dim bits = Decimal.GetBits(d)
                            Dim mant = New BigInteger(BitConverter.GetBytes(bits(0)).Concat(BitConverter.GetBytes(bits(1))).Concat(BitConverter.GetBytes(bits(2))).Concat({CByte(0)}).ToArray())
                            mant *= BigInteger.Pow(10, c.Olcek - ((bits(3) >> 16) And 255))
                            Dim n = DecBoy(c.Hassasiyet) - 1
                            Dim mb = mant.ToByteArray()
                            U8(n + 1) : U8(If(d < 0, 0, 1))
                            For k = 0 To n - 1 : U8(If(k < mb.Length, mb(k), 0)) : Next
                    End Select
            End Select
        Next
    End Sub
End Class
