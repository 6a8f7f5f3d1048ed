' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Imports System.Data.SqlClient
Imports ObredexCommon.Obredex.Data.TTech.Models.ModelUretimGrup
Imports ObredexCommon.Obredex.Data.TTech.Models.ModelUretimGrup.URTISHAR
Imports ObredexCommon.Obredex.Enums

Namespace ObredexCommon.Obredex.Data.TTech.Manage
    ''' <summary>
    ''' Closes production operations in a SQL Server company database and can undo such a closing.
    ''' IsEmriKapama saves each work-order header and its movement rows, checks each operation's
    ''' open quantity and depot balances, logs machine activity, and posts one stock exit slip for
    ''' consumed material and one stock entry slip for produced stock through ManageStok.
    ''' OperasyonGeriAl undoes a closing by matching the fiş number, date and description text that
    ''' IsEmriKapama writes on those stock lines, so the two must stay in step. The other members
    ''' compute open quantities, net depot balances, recipe components (optionally filtered by
    ''' operation) and a station's working hours from its shift and break tables, and write log
    ''' rows. The constructor opens the connection of the SqlCommand it receives. The write, undo
    ''' and working-time methods run on that command or on new commands bound to its connection and
    ''' transaction, while the balance and recipe helpers work through the command passed to them.
    ''' </summary>
    Public Class ManageUretim
        Inherits ObredexCommon.Obredex.Data.TTech.Models.ModelUretimGrup

        ''' <summary>
        ''' Result of closing one work-order fiş: its document number, its database id (the new
        ''' identity when the header was inserted) and the movement summaries collected for it.
        ''' </summary>
        Public Class IResultUretim
            Public Property IsEmriEvrNo As String = ""
            Public Property IsEmriId As Integer = 0
            Public Property Hareketler As List(Of IResultUretimHar) = New List(Of IResultUretimHar)
        End Class

        ''' <summary>
        ''' Summary of one closed movement: DepoKodu is the route depot of the operation read from
        ''' URTROTA, SonrakiDepoKodu is the movement's own depot, and Operasyon and SonrakiOperasyon
        ''' are the current and next operation codes.
        ''' </summary>
        Public Class IResultUretimHar
            Public Property DepoKodu As String = ""
            Public Property SonrakiDepoKodu As String = ""
            Public Property Operasyon As String = ""
            Public Property SonrakiOperasyon As String = ""
        End Class

        ''' <summary>
        ''' Shared by IsEmriKapama, AcikIsEmriMiktari and, through its connection and transaction,
        ''' by the log, undo and working-time methods. Each query overwrites CommandText, so calls
        ''' on one instance must not run at the same time.
        ''' </summary>
        Private Command As SqlCommand
        ''' <summary>
        ''' Database name used for the URTGENFISTIP lookup in AcikIsEmriMiktari and passed to
        ''' ManageFisTip.
        ''' </summary>
        Private MasterName As String
        ''' <summary>
        ''' Fallback user code that InsertUrtLog writes when it gets no LogKulKod.
        ''' </summary>
        Private KulKod As String
        ''' <summary>
        ''' Database prefix for most table names. DepoBakiyeGetir and several queries in
        ''' IsEmriKapama use ObredexCommon.Islemler.SirketName instead, so one call reads two
        ''' databases if the two values differ.
        ''' </summary>
        Private SirketName As String
        Private Msg As ObredexCommon.Obredex.Editors.Messages = New ObredexCommon.Obredex.Editors.Messages
        ''' <summary>
        ''' Turns dates and decimals into text for the concatenated SQL statements below.
        ''' </summary>
        Private Con As ObredexCommon.Obredex.Convert = New ObredexCommon.Obredex.Convert
        Private General As ObredexCommon.Obredex.Data.Eta.Genel
        ''' <summary>
        ''' Throws at once when the connection has no connection string, and opens a closed
        ''' connection so later ExecuteScalar and ExecuteNonQuery calls need no state check.
        ''' </summary>
        Public Sub New(ByVal _Command As SqlCommand, ByVal _MasterName As String, ByVal _KulKod As String, ByVal _SirketName As String)
            Command = _Command
            If Command.Connection.ConnectionString = "" Then
                Throw New Exception("Sql Connection String Özelliği Başlatılmamış ...")
            End If
            If Not Command.Connection.State = ConnectionState.Open Then
                Command.Connection.Open()
            End If
            MasterName = _MasterName
            KulKod = _KulKod
            SirketName = _SirketName
            General = New ObredexCommon.Obredex.Data.Eta.Genel(Command)
        End Sub

        ''' <summary>
        ''' Prepares a value for a single-quoted SQL literal by doubling apostrophes, so O'Neil
        ''' becomes O''Neil. Nothing becomes an empty string, which lets callers pass unset model
        ''' fields.
        ''' </summary>
        Private Function SqlMetin(ByVal Deger As String) As String
            If Deger Is Nothing Then Return ""
            Return Deger.Replace("'", "''")
        End Function

        ''' <summary>
        ''' Net stock (entries with flag 1 minus exits with flag 2, special fişler excluded) for one
        ''' stock code. Depolar goes through SqlMetin as one quoted literal, so the IN list holds
        ''' exactly one depot code. NetBakiyeGetir accepts several depots.
        ''' </summary>
        Private Function DepoBakiyeGetir(ByVal komut As SqlCommand, ByVal StkKod As String, ByVal Depolar As String) As Decimal
            Try
                komut.CommandText = "WITH STOK_BAKIYE AS (
                                        SELECT 
                                            ISNULL(SUM(CASE WHEN T1.STKHARGCFLAG = 1 THEN T1.STKHARMIKTAR ELSE 0 END), 0) AS GIRIS,
                                            ISNULL(SUM(CASE WHEN T1.STKHARGCFLAG = 2 THEN T1.STKHARMIKTAR ELSE 0 END), 0) AS CIKIS
                                        FROM " & ObredexCommon.Islemler.SirketName & "..STKHAR T1 WITH(NOLOCK)
                                       WHERE T1.STKHARSTKKOD = '" & SqlMetin(StkKod) & "' AND T1.STKHARANADEPO IN ('" & SqlMetin(Depolar) & "') AND T1.STKHAROZELFIS = 0
                                    )
                                    SELECT 
                                        (ISNULL(SUM(SB.GIRIS), 0) - ISNULL(SUM(SB.CIKIS), 0)) 
                                    FROM STOK_BAKIYE SB;"
                ' Both ISNULLs make the result 0 when no rows match, and the scalar converts
                ' implicitly to Decimal. For example, entries of 50 and exits of 20 give 30.
                Return komut.ExecuteScalar()
            Catch ex As Exception
                Throw
            End Try
        End Function

        ''' <summary>
        ''' Processes the fişler in list order. For each one it saves the header, then for each
        ''' movement it validates quantities, writes the URTISHAR row, collects stock lines and
        ''' writes machine activity, and at the end it posts one exit slip and one entry slip. The
        ''' first failed check throws and stops the loop. Nothing here commits or rolls back, so
        ''' earlier writes depend on the transaction of Command.
        ''' </summary>
        Public Function IsEmriKapama(ByVal IsEmri As List(Of TURTISFIS)) As List(Of IResultUretim)
            Try
                Dim lst As List(Of IResultUretim) = New List(Of IResultUretim)
                ' Created once for the whole call and handed to every result, so each result's
                ' Hareketler holds the movement summaries of all fişler processed in this call.
                Dim HareketInsert As List(Of IResultUretimHar) = New List(Of IResultUretimHar)
                ' These four values carry over between movements. A movement without a stock code
                ' does not update them, so its summary repeats the previous movement's depots and
                ' operations.
                Dim DepoKodu As String = ""
                Dim SonrakiDepoKodu As String = ""
                Dim CalisilanOperasyon As String = ""
                Dim CalisilanSonrakiOperasyon As String = ""
                ' Spans every fiş in the call. Each product consumption is added here so that
                ' later balance checks for the same stock code subtract it from the depot balance.
                Dim UEmrHarList As List(Of ObredexCommon.Obredex.Data.Eta.Models.ModelStokGrup.STKHAR) = New List(Of ObredexCommon.Obredex.Data.Eta.Models.ModelStokGrup.STKHAR)
                For Each itm In IsEmri
                    ' Loads three fiş-type parameter sets: the production type named by the fiş,
                    ' and the stock entry and exit types that the production type points to. They
                    ' supply numbering, depots and flags for the two slips built at the end.
                    Dim FisTipUretim As ObredexCommon.Obredex.Data.Eta.Manage.ManageFisTip = New ObredexCommon.Obredex.Data.Eta.Manage.ManageFisTip(Command, itm.URTISTIPNO, Moduller.Uretim, MasterName, SirketName)
                    Dim ParamUretim As ObredexCommon.Obredex.Data.Eta.Models.MdlFisTip.UretimGenel = FisTipUretim.ParamFisTip().UretimGenel
                    Dim ParamUretimFis As ObredexCommon.Obredex.Data.Eta.Models.MdlFisTip.Uretim = FisTipUretim.ParamFisTip().Uretim
                    Dim FisTipStokGiris As ObredexCommon.Obredex.Data.Eta.Manage.ManageFisTip = New ObredexCommon.Obredex.Data.Eta.Manage.ManageFisTip(Command, ParamUretimFis.URTFTSTKGIRFTNO, Moduller.Stok, MasterName, SirketName)
                    Dim ParamStokGirisGenel As ObredexCommon.Obredex.Data.Eta.Models.MdlFisTip.StokGenel = FisTipStokGiris.ParamFisTip().StokGenel
                    Dim ParamStokGiris As ObredexCommon.Obredex.Data.Eta.Models.MdlFisTip.Stok = FisTipStokGiris.ParamFisTip().Stok
                    Dim FisTipStokCikis As ObredexCommon.Obredex.Data.Eta.Manage.ManageFisTip = New ObredexCommon.Obredex.Data.Eta.Manage.ManageFisTip(Command, ParamUretimFis.URTFTSTKCIKFTNO, Moduller.Stok, MasterName, SirketName)
                    Dim ParamStokCikisGenel As ObredexCommon.Obredex.Data.Eta.Models.MdlFisTip.StokGenel = FisTipStokCikis.ParamFisTip().StokGenel
                    Dim ParamStokCikis As ObredexCommon.Obredex.Data.Eta.Models.MdlFisTip.Stok = FisTipStokCikis.ParamFisTip().Stok
                    Dim ManageStok As ObredexCommon.Obredex.Data.Eta.Manage.ManageStok = New ObredexCommon.Obredex.Data.Eta.Manage.ManageStok(Command, MasterName, ObredexCommon.Islemler.KulKod)
                    Dim HesaplanacakStokFis As List(Of ObredexCommon.Obredex.Data.Eta.Models.ModelStokGrup.STKFIS) = New List(Of ObredexCommon.Obredex.Data.Eta.Models.ModelStokGrup.STKFIS)
                    Dim HesaplanacakStokHar As List(Of ObredexCommon.Obredex.Data.Eta.Models.ModelStokGrup.STKHAR) = New List(Of ObredexCommon.Obredex.Data.Eta.Models.ModelStokGrup.STKHAR)
                    Dim HesaplanacakStokFisYM As List(Of ObredexCommon.Obredex.Data.Eta.Models.ModelStokGrup.STKFIS) = New List(Of ObredexCommon.Obredex.Data.Eta.Models.ModelStokGrup.STKFIS)
                    Dim HesaplanacakStokHarYM As List(Of ObredexCommon.Obredex.Data.Eta.Models.ModelStokGrup.STKHAR) = New List(Of ObredexCommon.Obredex.Data.Eta.Models.ModelStokGrup.STKHAR)

                    ' A number is generated only when URTISNO is empty and the production type has
                    ' numbering configured. If URTFTEVRAKNO is 0, URTISNO stays empty.
                    If itm.URTISNO = "" Then
                        If ParamUretimFis.URTFTEVRAKNO = 0 Then
                        Else
                            itm.URTISNO = ObredexCommon.Obredex.Data.Eta.Genel.GetEtaEvrakNo(Moduller.Uretim, ParamUretimFis.URTFTEVRAKNO, Command, SirketName)
                        End If
                    End If

                    ' An id of 0 means a new header. It is inserted and SCOPE_IDENTITY is stored
                    ' back into URTISID, so the movement rows and the result point to it.
                    ' Otherwise the header is updated, leaving URTISNO2, the creator fields and
                    ' URTISTIPNO unchanged.
                    If itm.URTISID = 0 Then
                        Command.CommandText = "INSERT INTO " & SirketName & "..URTISFIS(URTISTAR,URTISNO,URTISNO2,URTISACIKLAMA,URTISOZKOD1,URTISOZKOD2,URTISOZKOD3,URTISILKKULKOD,
URTISSONKULKOD,URTISILKTAR,URTISSONTAR,URTISTIPNO) 
VALUES('" & Con.DateToSting(itm.URTISTAR) & "','" & SqlMetin(itm.URTISNO) & "','" & SqlMetin(itm.URTISNO2) & "','" & SqlMetin(itm.URTISACIKLAMA) & "','" & SqlMetin(itm.URTISOZKOD1) & "','" & SqlMetin(itm.URTISOZKOD2) & "','" & SqlMetin(itm.URTISOZKOD3) & "',
'" & SqlMetin(itm.URTISILKKULKOD) & "','" & SqlMetin(itm.URTISSONKULKOD) & "','" & Con.DateToSting(itm.URTISILKTAR) & "','" & Con.DateToSting(itm.URTISSONTAR) & "','" & itm.URTISTIPNO & "')
                    SELECT SCOPE_IDENTITY()"
                        itm.URTISID = Command.ExecuteScalar
                    Else
                        Command.CommandText = "UPDATE " & SirketName & "..URTISFIS SET 
                        URTISTAR ='" & Con.DateToSting(itm.URTISTAR) & "',URTISNO='" & SqlMetin(itm.URTISNO) & "',URTISACIKLAMA='" & SqlMetin(itm.URTISACIKLAMA) & "',
                        URTISOZKOD1 ='" & SqlMetin(itm.URTISOZKOD1) & "',URTISOZKOD2='" & SqlMetin(itm.URTISOZKOD2) & "',URTISOZKOD3='" & SqlMetin(itm.URTISOZKOD3) & "',
                        URTISSONKULKOD ='" & SqlMetin(itm.URTISSONKULKOD) & "',URTISSONTAR='" & Con.DateToSting(itm.URTISSONTAR) & "' WHERE URTISID='" & itm.URTISID & "'"
                        Command.ExecuteNonQuery()
                    End If

                    For i = 0 To itm.ISHAREKET.Count - 1
                        Dim Hareket As TURTISHAR = itm.ISHAREKET(i)
                        ' A movement without a stock code skips validation, the URTISHAR insert
                        ' and all stock lines, but still gets its machine-activity rows below.
                        If Hareket.URTISHARSTKKOD <> "" Then
                            ' The open quantity is read before this movement's own row is
                            ' inserted, so rows inserted earlier in the same call already reduce
                            ' it. For example, an open quantity of 10 with a movement of 12 throws
                            ' an error that reports 10.
                            Dim OpMiktar As Decimal = AcikIsEmriMiktari(Hareket.URTISHAROPRTAKIPNO)
                            If OpMiktar <= 0 Then
                                Throw New Exception(Hareket.URTISHAROPRTAKIPNO & " Takip Numaralı Operasyon Zaten Kapatılmış ...")
                            Else
                                If Hareket.URTISHARMIKTAR > OpMiktar Then
                                    Throw New Exception(Hareket.URTISHAROPRTAKIPNO & " Takip Numaralı Operasyon İçin Kapatılabilecek Miktar : " & OpMiktar & " ...")
                                End If
                            End If
                            ' Stores the movement under the header id set above. The start and end
                            ' times are formatted with the time part included.
                            Command.CommandText = "INSERT INTO " & SirketName & "..URTISHAR(URTISHARFISID,URTISHAROPRID,URTISHARURTEMRID,URTISHAROPRTAKIPNO,
                            URTISHARISEMRNO,URTISHARTAR,URTISHARDEPOKOD,URTISHARRECKOD,
                            URTISHARUSTRECKOD,URTISHARSTKKOD,URTISHARSTKCINS,URTISHARSTKBRM,URTISHARMIKTAR,
                            URTISHARISTASYON,URTISHAROPERATORKOD,URTISHAROPERASYON,URTISHARSONRAKIOPR,URTISHARACIKLAMA,
                            URTISHARBASTAR,URTISHARBITTAR,URTISHAREKSURE,URTISHARBASFLAG,URTISHARSURE,
                            URTISHARRECKEY,URTISHARPARENT)
                            VALUES('" & itm.URTISID & "','" & Hareket.URTISHAROPRID & "','" & Hareket.URTISHARURTEMRID & "','" & SqlMetin(Hareket.URTISHAROPRTAKIPNO) & "',
                            '" & SqlMetin(Hareket.URTISHARISEMRNO) & "','" & Con.DateToSting(Hareket.URTISHARTAR) & "','" & SqlMetin(Hareket.URTISHARDEPOKOD) & "','" & SqlMetin(Hareket.URTISHARRECKOD) & "',
                            '" & SqlMetin(Hareket.URTISHARUSTRECKOD) & "','" & SqlMetin(Hareket.URTISHARSTKKOD) & "','" & SqlMetin(Hareket.URTISHARSTKCINS) & "','" & SqlMetin(Hareket.URTISHARSTKBRM) & "','" & Con.DecimalToSting(Hareket.URTISHARMIKTAR) & "',
                            '" & SqlMetin(Hareket.URTISHARISTASYON) & "','" & SqlMetin(Hareket.URTISHAROPERATORKOD) & "','" & SqlMetin(Hareket.URTISHAROPERASYON) & "','" & SqlMetin(Hareket.URTISHARSONRAKIOPR) & "','" & SqlMetin(Hareket.URTISHARACIKLAMA) & "',
                            '" & Con.DateToSting(Hareket.URTISHARBASTAR, True) & "','" & Con.DateToSting(Hareket.URTISHARBITTAR, True) & "','" & SqlMetin(Hareket.URTISHAREKSURE) & "','" & Hareket.URTISHARBASFLAG & "','" & SqlMetin(Hareket.URTISHARSURE) & "',
                            '" & Hareket.URTISHARRECKEY & "','" & Hareket.URTISHARPARENT & "')"
                            Command.ExecuteNonQuery()

                            ' The operation's route depot is where consumption is checked and
                            ' taken from. It stays Nothing when the operation has no route row.
                            Command.CommandText = "SELECT TOP 1 ISNULL(URTROTADEPO,'') FROM " & SirketName & "..URTROTA WITH(NOLOCK) WHERE URTROTAKOD='" & SqlMetin(Hareket.URTISHAROPERASYON) & "'"
                            DepoKodu = Command.ExecuteScalar
                            CalisilanOperasyon = Hareket.URTISHAROPERASYON
                            CalisilanSonrakiOperasyon = Hareket.URTISHARSONRAKIOPR
                            Dim UrtMiktar As Decimal = Hareket.URTISHARMIKTAR

                            'Önce Ürün İçin Takip Nolu Üst Varmı Diye Bakalım 
                            Dim UstTakipNoId As Integer
                            Dim UstIsEmriEvrNoId As Integer
                            Dim RecCalisdimi As Integer = 0
                            ' Compares the first URTISHAR row of this tracking number with the
                            ' first row of the work order. They are equal only when this tracking
                            ' number holds the work order's earliest row. In that case the recipe
                            ' components are consumed, and otherwise the movement's own stock code
                            ' is consumed in the fallback below.
                            Command.CommandText = "SELECT TOP 1 URTISHARID FROM " & ObredexCommon.Islemler.SirketName & " ..URTISHAR With(NOLOCK) WHERE URTISHAROPRTAKIPNO = '" & SqlMetin(Hareket.URTISHAROPRTAKIPNO) & "' ORDER BY URTISHARID ASC"
                            UstTakipNoId = Command.ExecuteScalar()

                            Command.CommandText = "SELECT TOP 1 URTISHARID FROM " & ObredexCommon.Islemler.SirketName & "..URTISHAR WITH(NOLOCK) WHERE URTISHARISEMRNO = '" & SqlMetin(Hareket.URTISHARISEMRNO) & "' ORDER BY URTISHARID ASC"
                            UstIsEmriEvrNoId = Command.ExecuteScalar

                            ' Skipped entirely when the fiş disables stock consumption.
                            If UstTakipNoId = UstIsEmriEvrNoId And Not itm.STOKTUKETIMIKAPALI Then
                                ' For each child component of the movement's stock code, computes
                                ' a per-unit ratio: the summed KARSILA if it is positive,
                                ' otherwise the summed MIKTAR, divided by the parent's summed
                                ' quantity. For example, a parent total of 10 and a component
                                ' MIKTAR total of 25 give 2.5. A parent total of 0 gives NULL, and
                                ' HAVING drops those rows.
                                Command.CommandText = "WITH UstRecete AS (
                                SELECT 
                                    T1.URTEMRHARSTKKOD,
                                SUM(T1.URTEMRHARMIKTAR) as UST_RECETE_MIKTAR
                                FROM " & SirketName & "..URTEMRHAR T1 WITH(NOLOCK)
                                WHERE T1.URTEMRHARFISID = '" & Hareket.URTISHARURTEMRID & "' 
                                AND T1.URTEMRHARSTKKOD = '" & SqlMetin(Hareket.URTISHARSTKKOD) & "'  -- Ana reçete stok kodu
                                GROUP BY T1.URTEMRHARSTKKOD
                            )
                            SELECT 
                                T1.URTEMRHARSTKKOD AS URTRECSTKKOD,
                                T1.URTEMRHARSTKCINS AS URTRECSTKCINS,
                                T1.URTEMRHARSTKBRM AS URTRECSTKBRM,
                                CASE 
                                    WHEN SUM(T1.URTEMRHARKARSILA) > 0 THEN 
                                        SUM(T1.URTEMRHARKARSILA) / NULLIF(UR.UST_RECETE_MIKTAR, 0)
                                    ELSE 
                                        SUM(T1.URTEMRHARMIKTAR) / NULLIF(UR.UST_RECETE_MIKTAR, 0)
                                END AS URTRECMIKTAR
                            FROM " & ObredexCommon.Islemler.SirketName & "..URTEMRHAR T1 WITH(NOLOCK)
                            CROSS JOIN UstRecete UR
                            WHERE T1.URTEMRHARFISID = '" & Hareket.URTISHARURTEMRID & "'
                            AND T1.URTEMRHARUSTKOD = '" & SqlMetin(Hareket.URTISHARSTKKOD) & "'  -- Üst reçeteye bağlı olanları getir
                            AND T1.URTEMRHARSTKKOD<>'" & SqlMetin(Hareket.URTISHARSTKKOD) & "'
                            GROUP BY 
                                T1.URTEMRHARSTKKOD,
                                T1.URTEMRHARSTKCINS,
                                T1.URTEMRHARSTKBRM,
                                UR.UST_RECETE_MIKTAR
                            HAVING 
                                CASE 
                                    WHEN SUM(T1.URTEMRHARKARSILA) > 0 THEN 
                                        SUM(T1.URTEMRHARKARSILA) / NULLIF(UR.UST_RECETE_MIKTAR, 0)
                                    ELSE 
                                        SUM(T1.URTEMRHARMIKTAR) / NULLIF(UR.UST_RECETE_MIKTAR, 0)
                                END IS NOT NULL"
                                Dim UDTG As New SqlDataAdapter(Command)
                                Dim UDT As New DataTable
                                UDTG.Fill(UDT)

                                For j = 0 To UDT.Rows.Count - 1
                                    ' Counts component rows. Any count above zero suppresses the
                                    ' fallback consumption of the movement's own stock code.
                                    RecCalisdimi = RecCalisdimi + 1
                                    Dim URTRECSTKKOD As String = UDT.Rows(j).Item("URTRECSTKKOD").ToString.Trim
                                    ' Reads the balance in the route depot. A positive balance is
                                    ' reduced by earlier consumptions in UEmrHarList that carry
                                    ' the movement's stock code, not the component's. A balance of
                                    ' zero or below becomes 0, so any positive need throws.
                                    Dim RecBakiye As Decimal = DepoBakiyeGetir(Command, URTRECSTKKOD, DepoKodu)
                                    If RecBakiye > 0 Then
                                        For Each ItmHar In UEmrHarList
                                            If ItmHar.STKHARSTKKOD = Hareket.URTISHARSTKKOD And ItmHar.STKHARANADEPO <> "" Then
                                                RecBakiye = RecBakiye - ItmHar.STKHARMIKTAR
                                            End If
                                        Next
                                    Else
                                        RecBakiye = 0
                                    End If

                                    Dim URTRECSTKBRM As String = UDT.Rows(j).Item("URTRECSTKBRM").ToString.Trim
                                    Dim URTRECSTKCINS As String = UDT.Rows(j).Item("URTRECSTKCINS").ToString.Trim
                                    ' The requirement is the ratio times the movement quantity.
                                    ' For example, a ratio of 2.5 with a movement of 4 needs 10,
                                    ' so a remaining balance of 8 throws.
                                    Dim URTRECMIKTAR As Decimal = CDec(UDT.Rows(j).Item("URTRECMIKTAR")) * Hareket.URTISHARMIKTAR

                                    If URTRECMIKTAR > RecBakiye Then
                                        Throw New Exception(DepoKodu & " Kodlu Depoda " & URTRECSTKKOD & " Kodlu Stok Bakiyesi " & Hareket.URTISHAROPRTAKIPNO & " Takip Numaralı Operasyonu Kapatmak İçin Yetersiz ...")
                                    End If

                                    ' Component lines are numbered j+1 and carry the
                                    ' tracking-number description that OperasyonGeriAl later
                                    ' matches exactly.
                                    If URTRECSTKKOD <> "" Then
                                        HesaplanacakStokHar.Add(New ObredexCommon.Obredex.Data.Eta.Models.ModelStokGrup.STKHAR With {
                                        .STKHARSTKKOD = URTRECSTKKOD,
                                        .STKHARACIKLAMA = Hareket.URTISHAROPRTAKIPNO & " Takip Numaralı Operasyon İçin Oluşturulmuştur.",
                                        .STKHARACIKLAMA1 = Hareket.URTISHARISEMRNO & " Takip Numaralı İş Emri İçin Oluşturulmuştur.",
                                        .STKHARACIKLAMA2 = "",
                                        .STKHARACIKLAMA3 = "",
                                        .STKHARANADEPO = DepoKodu,
                                        .STKHARMIKTAR = URTRECMIKTAR,
                                        .STKHARSTKBRM = URTRECSTKBRM,
                                        .STKHARSTKCINS = URTRECSTKCINS,
                                        .STKHARSIRANO = j + 1})
                                    End If
                                Next
                            End If

                            ' Runs when no components were consumed, either because this is not
                            ' the work order's first operation or because the recipe query
                            ' returned no rows. The movement's own stock code is then taken from
                            ' the route depot.
                            If RecCalisdimi = 0 And Not itm.STOKTUKETIMIKAPALI Then
                                Dim StkBakiye As Decimal = DepoBakiyeGetir(Command, Hareket.URTISHARSTKKOD, DepoKodu)
                                If StkBakiye > 0 Then
                                    For Each ItmHar In UEmrHarList
                                        If ItmHar.STKHARSTKKOD = Hareket.URTISHARSTKKOD And ItmHar.STKHARANADEPO <> "" Then
                                            StkBakiye = StkBakiye - ItmHar.STKHARMIKTAR
                                        End If
                                    Next
                                Else
                                    StkBakiye = 0
                                End If

                                ' The movement quantity must fit in the remaining balance. For
                                ' example, a balance of 30 with 12 already recorded in UEmrHarList
                                ' leaves 18, so a movement of 20 throws.
                                If Hareket.URTISHARMIKTAR > StkBakiye Then
                                    Throw New Exception(DepoKodu & " Kodlu Depoda " & Hareket.URTISHARSTKKOD & " Kodlu Stok Bakiyesi " & Hareket.URTISHAROPRTAKIPNO & " Takip Numaralı Operasyonu Kapatmak İçin Yetersiz ...")
                                Else

                                    HesaplanacakStokHar.Add(New ObredexCommon.Obredex.Data.Eta.Models.ModelStokGrup.STKHAR With {
                                    .STKHARSTKKOD = Hareket.URTISHARSTKKOD,
                                    .STKHARACIKLAMA = Hareket.URTISHAROPRTAKIPNO & " Takip Numaralı Operasyon İçin Oluşturulmuştur.",
                                    .STKHARACIKLAMA1 = Hareket.URTISHARISEMRNO & " Takip Numaralı İş Emri İçin Oluşturulmuştur.",
                                    .STKHARACIKLAMA2 = "",
                                    .STKHARACIKLAMA3 = "",
                                    .STKHARANADEPO = DepoKodu,
                                    .STKHARMIKTAR = Hareket.URTISHARMIKTAR,
                                    .STKHARSTKBRM = Hareket.URTISHARSTKBRM,
                                    .STKHARSTKCINS = Hareket.URTISHARSTKCINS,
                                    .STKHARSIRANO = 1})
                                    ' Records this consumption so that later movements in the same
                                    ' call see a balance reduced by it.
                                    UEmrHarList.Add(New ObredexCommon.Obredex.Data.Eta.Models.ModelStokGrup.STKHAR With {
                                    .STKHARSTKKOD = Hareket.URTISHARSTKKOD,
                                    .STKHARSTKCINS = Hareket.URTISHARSTKCINS,
                                    .STKHARSTKBRM = Hareket.URTISHARSTKBRM,
                                    .STKHARMIKTAR = Hareket.URTISHARMIKTAR,
                                    .STKHARACIKLAMA = Hareket.URTISHAROPRTAKIPNO & " Takip Numaralı Operasyon İçin Oluşturulmuştur.",
                                    .STKHARANADEPO = DepoKodu})
                                End If
                            End If

                            ' The movement's own depot becomes the destination for the produced
                            ' quantity.
                            SonrakiDepoKodu = Hareket.URTISHARDEPOKOD

                            ' Adds the entry line only when the stock code and unit are set and
                            ' the quantity is not zero. The produced quantity goes into the
                            ' movement's depot and the line is numbered i+1.
                            If Hareket.URTISHARSTKKOD <> "" And Hareket.URTISHARSTKBRM <> "" And Hareket.URTISHARMIKTAR <> 0 Then
                                HesaplanacakStokHarYM.Add(New ObredexCommon.Obredex.Data.Eta.Models.ModelStokGrup.STKHAR With {
                                    .STKHARSTKKOD = Hareket.URTISHARSTKKOD,
                                    .STKHARACIKLAMA = Hareket.URTISHAROPRTAKIPNO & " Takip Numaralı Operasyon İçin Oluşturulmuştur.",
                                    .STKHARACIKLAMA1 = Hareket.URTISHARISEMRNO & " Takip Numaralı İş Emri İçin Oluşturulmuştur.",
                                    .STKHARACIKLAMA2 = "",
                                    .STKHARACIKLAMA3 = "",
                                    .STKHARANADEPO = Hareket.URTISHARDEPOKOD,
                                    .STKHARMIKTAR = Hareket.URTISHARMIKTAR,
                                    .STKHARSTKBRM = Hareket.URTISHARSTKBRM,
                                    .STKHARSTKCINS = Hareket.URTISHARSTKCINS,
                                    .STKHARSIRANO = i + 1})
                            End If
                        End If

                        'Makine Aktlarına Eklenecek Kayıtlar
                        Dim BastakiMakAkt As DateTime = Hareket.URTISHARBASTAR
                        ' Writes the start record with status 1 at the movement's start time,
                        ' using the fixed process code and the local machine name.
                        Command.CommandText = "INSERT INTO " & ObredexCommon.Islemler.SirketName & "..MAKINEAKT(MAKAKTTAR,MAKAKTKOD,MAKAKTDURUM,
                        MAKAKTISLKOD,MAKAKTISLACIK,MAKAKTNEDEN,MAKAKTOPRID,
                        MAKAKTOPRKOD,MAKAKTPCNAME)
                        VALUES('" & Con.DateToSting(BastakiMakAkt, True) & "','" & SqlMetin(Hareket.URTISHARISTASYON) & "','" & 1 & "',
                        '136200','Operasyon Başladı','','" & Hareket.URTISHAROPRID & "',
                        '" & SqlMetin(Hareket.URTISHAROPERATORKOD) & "','" & SqlMetin(Environment.MachineName.ToString.Trim) & "')"
                        Command.ExecuteNonQuery()

                        ' Stop records and then fault records are written exactly as given. A
                        ' Nothing list is skipped.
                        For Each DurusListesi In {Hareket.ISHARDURUSLAR, Hareket.ISHARARIZALAR}
                        If Not DurusListesi Is Nothing Then
                            For j = 0 To DurusListesi.Count - 1
                                Command.CommandText = "INSERT INTO " & ObredexCommon.Islemler.SirketName & "..MAKINEAKT(MAKAKTTAR,MAKAKTKOD,MAKAKTDURUM,
                                MAKAKTISLKOD,MAKAKTISLACIK,MAKAKTNEDEN,MAKAKTOPRID,
                                MAKAKTOPRKOD,MAKAKTPCNAME)
                                VALUES('" & Con.DateToSting(DurusListesi(j).MAKAKTTAR, True) & "','" & SqlMetin(DurusListesi(j).MAKAKTKOD) & "','" & DurusListesi(j).MAKAKTDURUM & "',
                                '" & SqlMetin(DurusListesi(j).MAKAKTISLKOD) & "','" & SqlMetin(DurusListesi(j).MAKAKTISLACIK) & "','" & SqlMetin(DurusListesi(j).MAKAKTNEDEN) & "',
                                '" & DurusListesi(j).MAKAKTOPRID & "','" & SqlMetin(DurusListesi(j).MAKAKTOPRKOD) & "','" & SqlMetin(DurusListesi(j).MAKAKTPCNAME) & "')"
                                Command.ExecuteNonQuery()
                            Next
                        End If
                        Next

                        Dim SonkiMakAkt As DateTime = Hareket.URTISHARBITTAR
                        ' Writes the closing record with status 0 at the movement's end time, so
                        ' each operation has a start and an end in MAKINEAKT. OperasyonGeriAl
                        ' deletes this time window.
                        Command.CommandText = "INSERT INTO " & ObredexCommon.Islemler.SirketName & "..MAKINEAKT(MAKAKTTAR,MAKAKTKOD,MAKAKTDURUM,
                        MAKAKTISLKOD,MAKAKTISLACIK,MAKAKTNEDEN,MAKAKTOPRID,
                        MAKAKTOPRKOD,MAKAKTPCNAME)
                        VALUES('" & Con.DateToSting(SonkiMakAkt, True) & "','" & SqlMetin(Hareket.URTISHARISTASYON) & "','" & 0 & "',
                        '136200','Operasyon Tamamlandı','','" & Hareket.URTISHAROPRID & "',
                        '" & SqlMetin(Hareket.URTISHAROPERATORKOD) & "','" & SqlMetin(Environment.MachineName.ToString.Trim) & "')"

                        Command.ExecuteNonQuery()

                        ' Adds one summary per movement, including movements without a stock code.
                        HareketInsert.Add(New IResultUretimHar With {.DepoKodu = DepoKodu, .SonrakiDepoKodu = SonrakiDepoKodu, .Operasyon = CalisilanOperasyon, .SonrakiOperasyon = CalisilanSonrakiOperasyon})
                    Next



                    ' Builds the exit slip for all component and product consumptions. It is dated
                    ' to the fiş date without its time, and takes its type, depot and flags from
                    ' the exit fiş type. EVRAKNO2 holds the work-order number, which
                    ' OperasyonGeriAl uses to find these slips.
                    HesaplanacakStokFis.Add(New ObredexCommon.Obredex.Data.Eta.Models.ModelStokGrup.STKFIS With {
                            .STKFISTAR = itm.URTISTAR.Date,
                            .STKFISACIKLAMA1 = itm.URTISNO & " Nolu İş Emri Fişi İçin Oluşturulmuştur.",
                            .STKFISACIKLAMA2 = "",
                            .STKFISACIKLAMA3 = "",
                            .STKFISKAYNAK = Moduller.Uretim,
                            .STKFISTIPI = ParamStokCikisGenel.STKGENFTNO,
                            .STKFISISYKOD = ObredexCommon.Islemler.Ozellikler.IsyeriKodu,
                            .STKFISSEVNO = ObredexCommon.Islemler.KulSevNo,
                            .STKHARLIST = HesaplanacakStokHar,
                            .STKFISDEPO = ParamStokCikisGenel.STKGENFTDEPO,
                            .STKFISEVRAKNO2 = itm.URTISNO,
                            .STKFISEVRAKNO3 = itm.URTISNO2,
                            .STKFISMASMER = ObredexCommon.Islemler.Ozellikler.MasrafMerkezi,
                            .STKFISGCFLAG = ParamStokCikisGenel.STKGENFTTIP,
                            .STKFISKAYONC = ParamStokCikisGenel.STKGENFTKAYONC,
                            .STKFISIADE = ParamStokCikisGenel.STKGENFTIADE,
                            .STKFISOZELFIS = ParamStokCikisGenel.STKGENFTOZELFIS,
                            .STKFISOTVFLAG = ParamStokCikis.STKFTOTVFLAG
                            })

                    ' Builds the entry slip for the produced quantities from the entry fiş type,
                    ' with the same date, descriptions and EVRAKNO2 as the exit slip.
                    HesaplanacakStokFisYM.Add(New ObredexCommon.Obredex.Data.Eta.Models.ModelStokGrup.STKFIS With {
                            .STKFISTAR = itm.URTISTAR.Date,
                            .STKFISACIKLAMA1 = itm.URTISNO & " Nolu İş Emri Fişi İçin Oluşturulmuştur.",
                            .STKFISACIKLAMA2 = "",
                            .STKFISACIKLAMA3 = "",
                            .STKFISKAYNAK = Moduller.Uretim,
                            .STKFISTIPI = ParamStokGirisGenel.STKGENFTNO,
                            .STKFISISYKOD = ObredexCommon.Islemler.Ozellikler.IsyeriKodu,
                            .STKFISSEVNO = ObredexCommon.Islemler.KulSevNo,
                            .STKHARLIST = HesaplanacakStokHarYM,
                            .STKFISDEPO = ParamStokGirisGenel.STKGENFTDEPO,
                            .STKFISEVRAKNO2 = itm.URTISNO,
                            .STKFISEVRAKNO3 = itm.URTISNO2,
                            .STKFISMASMER = ObredexCommon.Islemler.Ozellikler.MasrafMerkezi,
                            .STKFISGCFLAG = ParamStokGirisGenel.STKGENFTTIP,
                            .STKFISKAYONC = ParamStokGirisGenel.STKGENFTKAYONC,
                            .STKFISIADE = ParamStokGirisGenel.STKGENFTIADE,
                            .STKFISOZELFIS = ParamStokGirisGenel.STKGENFTOZELFIS,
                            .STKFISOTVFLAG = ParamStokGiris.STKFTOTVFLAG
                            })

                    Dim StokEvrTur As New List(Of ObredexCommon.Obredex.Data.Eta.Manage.ManageStok.IResultStk)
                    ' Both slips are passed to InsertStokFis even when their line lists are empty.
                    StokEvrTur = ManageStok.InsertStokFis(ObredexCommon.Islemler.SirketName, HesaplanacakStokFis)

                    Dim StokEvrTurYM As New List(Of ObredexCommon.Obredex.Data.Eta.Manage.ManageStok.IResultStk)
                    StokEvrTurYM = ManageStok.InsertStokFis(ObredexCommon.Islemler.SirketName, HesaplanacakStokFisYM)

                    ' The id is the inserted identity or the existing id.
                    lst.Add(New IResultUretim With {.IsEmriEvrNo = itm.URTISNO, .IsEmriId = itm.URTISID, .Hareketler = HareketInsert})
                Next
                ' Each result's Hareketler refers to the same list described above.
                Return lst
            Catch ex As Exception
                Throw ex
            End Try
        End Function

        ''' <summary>
        ''' The open quantity of a tracking number is the summed movement quantity on fişler whose
        ''' type has URTGENFTTIP 1, minus the sum on fişler whose type has URTGENFTTIP 2. For
        ''' example, 100 minus 60 gives 40. Rows whose fiş has another type kind, or no fiş, count
        ''' on neither side, because the WHERE on T2 excludes them from the LEFT JOIN.
        ''' </summary>
        Public Function AcikIsEmriMiktari(ByVal OperasyonTakipNo As String) As Decimal
            Try

                Command.CommandText = "SELECT (SELECT ISNULL(SUM(URTISHARMIKTAR),0) FROM " & SirketName & "..URTISHAR T1 WITH(NOLOCK) 
                        LEFT JOIN " & SirketName & "..URTISFIS T2 WITH(NOLOCK) ON(T1.URTISHARFISID=T2.URTISID)
                        WHERE URTISHAROPRTAKIPNO='" & SqlMetin(OperasyonTakipNo) & "' AND  T2.URTISTIPNO IN (
                        SELECT URTGENFTNO FROM " & MasterName & "..URTGENFISTIP WITH(NOLOCK)
                        WHERE URTGENFTTIP = '" & 1 & "')) - (SELECT ISNULL(SUM(URTISHARMIKTAR),0) FROM " & SirketName & "..URTISHAR T1 WITH(NOLOCK) 
                        LEFT JOIN " & SirketName & "..URTISFIS T2 WITH(NOLOCK) ON(T1.URTISHARFISID=T2.URTISID)
                        WHERE URTISHAROPRTAKIPNO='" & SqlMetin(OperasyonTakipNo) & "' AND  T2.URTISTIPNO IN (
                        SELECT URTGENFTNO FROM " & MasterName & "..URTGENFISTIP WITH(NOLOCK)
                        WHERE URTGENFTTIP = '" & 2 & "'))"

                ' Converts implicitly to Decimal. Both ISNULLs make an unknown tracking number
                ' return 0, which IsEmriKapama treats as already closed.
                Return Command.ExecuteScalar
            Catch ex As Exception
                Throw ex
            End Try
        End Function

        ''' <summary>
        ''' Lists the child components of stkkod in the production order, excluding the parent
        ''' itself and rows with no quantity. The quantity is MIKTAR when it is positive, otherwise
        ''' KARSILA, which is the reverse of the priority in IsEmriKapama's query. RECETEMIKTARI
        ''' divides it by miktar, so miktar must not be zero. SIRA numbers rows by component code,
        ''' and RAFKODU comes from the stock card when one exists.
        ''' </summary>
        Public Function UretimEmriReceteBilesenGetir(ByVal stkkod As String, ByVal urtEmrId As Integer, ByVal miktar As Decimal, ByVal komut As SqlCommand) As DataTable
            Try
                komut.CommandText = "SELECT T2.STKRAFKODU AS RAFKODU,
ROW_NUMBER() OVER (ORDER BY T1.URTEMRHARSTKKOD) AS SIRA,
T1.URTEMRHARSTKKOD AS URTRECSTKKOD,
T1.URTEMRHARSTKCINS AS URTRECSTKCINS,
(CASE WHEN T1.URTEMRHARMIKTAR>0 THEN T1.URTEMRHARMIKTAR WHEN T1.URTEMRHARKARSILA>0 THEN T1.URTEMRHARKARSILA ELSE 0 END) as URTRECMIKTAR,
(CASE WHEN T1.URTEMRHARMIKTAR>0 THEN T1.URTEMRHARMIKTAR WHEN T1.URTEMRHARKARSILA>0 THEN T1.URTEMRHARKARSILA ELSE 0 END)/" & Con.DecimalToSting(miktar) & "  as RECETEMIKTARI,
T1.URTEMRHARSTKBRM AS URTRECSTKBRM 
FROM " & ObredexCommon.Islemler.SirketName & "..URTEMRHAR T1
LEFT JOIN " & ObredexCommon.Islemler.SirketName & "..STKKART T2 ON(T1.URTEMRHARSTKKOD=T2.STKKOD)
WHERE URTEMRHARUSTKOD='" & SqlMetin(stkkod) & "' AND URTEMRHARSTKKOD<>'" & SqlMetin(stkkod) & "' AND URTEMRHARFISID='" & urtEmrId & "' AND (URTEMRHARMIKTAR>0 OR URTEMRHARKARSILA>0)"

                ' Only the returned table carries the result; komut keeps this CommandText
                ' afterwards.
                Dim AdtRecBilesen As New SqlDataAdapter(komut)
                Dim dtRecBilesen As New DataTable
                AdtRecBilesen.Fill(dtRecBilesen)

                Return dtRecBilesen
            Catch ex As Exception
                Throw ex
            End Try
        End Function

        ''' <summary>Üretim günlüğüne (TURTLOG) bir satır yazar: konu, kayıt kodu, üretim emri, kullanıcı, açıklamalar, takip no.</summary>
        Public Sub InsertUrtLog(ByVal Tarih As DateTime, ByVal Konu As UrtLogKonu, Optional ByVal KayitKod As String = "", Optional ByVal KayitKod2 As String = "",
                                Optional ByVal RefNo As Integer = 0, Optional ByVal IslemRefNo As Integer = 0, Optional ByVal LogKulKod As String = "",
                                Optional ByVal Aciklama1 As String = "", Optional ByVal Aciklama2 As String = "", Optional ByVal Aciklama3 As String = "",
                                Optional ByVal Aciklama4 As String = "", Optional ByVal Aciklama5 As String = "", Optional ByVal Miktar1 As Decimal = 0,
                                Optional ByVal Miktar2 As Decimal = 0, Optional ByVal Miktar3 As Decimal = 0, Optional ByVal Miktar4 As Decimal = 0,
                                Optional ByVal Miktar5 As Decimal = 0, Optional ByVal TakipNo As String = "", Optional ByVal TakipNo2 As String = "")
            ' Runs on the connection and transaction of Command, so log rows commit or roll back
            ' together with the work they describe. Only the listed columns are written.
            Dim Sorgu As New SqlCommand("INSERT INTO " & SirketName & "..TURTLOG (LOGTAR, LOGKONU, LOGREFNO, LOGKYTKOD, LOGKULKOD, LOGTAKIPNO, LOGACIK1, LOGACIK2, LOGACIK3, LOGACIK4, LOGACIK5)
VALUES (@TAR, @KONU, @REFNO, @KYTKOD, @KULKOD, @TAKIPNO, @ACIK1, @ACIK2, @ACIK3, @ACIK4, @ACIK5)", Command.Connection, Command.Transaction)
            With Sorgu.Parameters
                .AddWithValue("@TAR", Tarih)
                .AddWithValue("@KONU", CInt(Konu))
                .AddWithValue("@REFNO", RefNo)
                .AddWithValue("@KYTKOD", If(KayitKod, ""))
                ' An empty or missing LogKulKod falls back to the user code given to the
                ' constructor.
                .AddWithValue("@KULKOD", If(String.IsNullOrEmpty(LogKulKod), KulKod, LogKulKod))
                ' TakipNo takes precedence over TakipNo2, and an empty string is written when both
                ' are missing.
                .AddWithValue("@TAKIPNO", If(String.IsNullOrEmpty(TakipNo), If(TakipNo2, ""), TakipNo))
                .AddWithValue("@ACIK1", If(Aciklama1, ""))
                .AddWithValue("@ACIK2", If(Aciklama2, ""))
                .AddWithValue("@ACIK3", If(Aciklama3, ""))
                .AddWithValue("@ACIK4", If(Aciklama4, ""))
                .AddWithValue("@ACIK5", If(Aciklama5, ""))
            End With
            Sorgu.ExecuteNonQuery()
        End Sub

        ''' <summary>
        ''' Bir operasyon kapamasını geri alır: fişin o operasyona ait satırlarını, başlangıç-bitiş arasındaki
        ''' makine hareketlerini ve kapamanın stok fişi satırlarını siler. Düzeltmede fiş başlığı kalır
        ''' (IsEmriKapama onu günceller); değilse satırı kalmayan fiş de silinir.
        ''' </summary>
        Public Sub OperasyonGeriAl(ByVal FisId As Integer, ByVal OprId As Integer, ByVal BasTar As String, ByVal BitTar As String, Optional ByVal Duzeltme As Boolean = False)
            ' One command holds all five parameters and is reused for the reads and deletes below,
            ' inside the caller's transaction.
            Dim Sorgu As New SqlCommand("", Command.Connection, Command.Transaction)
            Sorgu.Parameters.AddWithValue("@FISID", FisId)
            Sorgu.Parameters.AddWithValue("@OPRID", OprId)
            Sorgu.Parameters.AddWithValue("@BASTAR", TarihCoz(BasTar))
            Sorgu.Parameters.AddWithValue("@BITTAR", TarihCoz(BitTar))
            Sorgu.Parameters.AddWithValue("@KAYNAK", CInt(Moduller.Uretim))
            ' Reads the tracking number, fiş number and fiş date of each row of this operation.
            ' This must run before TURTISHAR is deleted further down, because those values are
            ' what locate the stock lines.
            Sorgu.CommandText = "SELECT T1.URTISHAROPRTAKIPNO, ISNULL(T2.URTISNO,'') AS URTISNO, T2.URTISTAR FROM " & SirketName & "..TURTISHAR T1 WITH(NOLOCK)
INNER JOIN " & SirketName & "..TURTISFIS T2 WITH(NOLOCK) ON T1.URTISHARFISID=T2.URTISID WHERE T1.URTISHARFISID=@FISID AND T1.URTISHAROPRID=@OPRID"
            Dim Satirlar As New DataTable
            Using Adaptor As New SqlDataAdapter(Sorgu)
                Adaptor.Fill(Satirlar)
            End Using
            For Each Satir As DataRow In Satirlar.Rows
                ' The description must equal the text IsEmriKapama puts on stock lines character
                ' for character. The source, date and EVRAKNO2 restrict the delete to this work
                ' order's slips. Changing the text in either method breaks the undo.
                Dim Stok As New SqlCommand("DELETE FROM " & SirketName & "..STKHAR WHERE STKHARACIKLAMA=@ACIKLAMA AND STKHARREFNO IN (SELECT STKFISREFNO FROM " & SirketName & "..STKFIS
WHERE STKFISKAYNAK=@KAYNAK AND STKFISTAR=@TAR AND ISNULL(STKFISEVRAKNO2,'')=@EVRAKNO)", Command.Connection, Command.Transaction)
                Stok.Parameters.AddWithValue("@ACIKLAMA", Satir("URTISHAROPRTAKIPNO").ToString.Trim & " Takip Numaralı Operasyon İçin Oluşturulmuştur.")
                Stok.Parameters.AddWithValue("@KAYNAK", CInt(Moduller.Uretim))
                Stok.Parameters.AddWithValue("@TAR", Satir("URTISTAR"))
                Stok.Parameters.AddWithValue("@EVRAKNO", Satir("URTISNO").ToString.Trim)
                Stok.ExecuteNonQuery()
            Next
            ' Removes production slips of this fiş number that have no lines left. It reads
            ' URTISNO from TURTISFIS, so it must run before the header delete.
            Sorgu.CommandText = "DELETE FROM " & SirketName & "..STKFIS WHERE STKFISKAYNAK=@KAYNAK AND NOT EXISTS (SELECT 1 FROM " & SirketName & "..STKHAR WHERE STKHARREFNO=STKFISREFNO)
AND STKFISEVRAKNO2 IN (SELECT URTISNO FROM " & SirketName & "..TURTISFIS WHERE URTISID=@FISID)"
            Sorgu.ExecuteNonQuery()
            ' The time window is inclusive at both ends, so it catches the start and end records
            ' IsEmriKapama writes at exactly BasTar and BitTar, plus any stop records between
            ' them.
            Sorgu.CommandText = "DELETE FROM " & SirketName & "..TMAKINEAKT WHERE MAKAKTOPRID=@OPRID AND MAKAKTTAR>=@BASTAR AND MAKAKTTAR<=@BITTAR"
            Sorgu.ExecuteNonQuery()
            Sorgu.CommandText = "DELETE FROM " & SirketName & "..TURTISHAR WHERE URTISHARFISID=@FISID AND URTISHAROPRID=@OPRID"
            Sorgu.ExecuteNonQuery()
            ' A correction keeps the header even when it has no rows left, so IsEmriKapama can
            ' update it by its id.
            If Not Duzeltme Then
                Sorgu.CommandText = "DELETE FROM " & SirketName & "..TURTISFIS WHERE URTISID=@FISID AND NOT EXISTS (SELECT 1 FROM " & SirketName & "..TURTISHAR WHERE URTISHARFISID=@FISID)"
                Sorgu.ExecuteNonQuery()
            End If
        End Sub

        ''' <summary>
        ''' Tries the current culture first and falls back to the invariant culture. If both fail,
        ''' DateTime.Parse throws a FormatException.
        ''' </summary>
        Private Shared Function TarihCoz(ByVal Deger As String) As DateTime
            Dim Sonuc As DateTime
            If DateTime.TryParse(Deger, Globalization.CultureInfo.CurrentCulture, Globalization.DateTimeStyles.None, Sonuc) Then Return Sonuc
            Return DateTime.Parse(Deger, Globalization.CultureInfo.InvariantCulture)
        End Function

        ''' <summary>
        ''' İstasyonun iki an arasındaki çalışma süresi (saat): her gün mesai aralıkları (TMAKINEMESAI) ile
        ''' kesişen süreden molalar (TMAKINEMOLA) düşülür. Mesai tanımlı değilse aradaki süre tamamen sayılır.
        ''' </summary>
        Public Function IstasyonCalismaSuresiHesapla(ByVal MakKod As String, ByVal Baslangic As DateTime, ByVal Bitis As DateTime) As Decimal
            ' An empty or reversed interval returns 0 before any query runs.
            If Bitis <= Baslangic Then Return 0D
            Dim Mesailer = Araliklar("SELECT MAKMESBASSAAT, MAKMESBITSAAT FROM " & SirketName & "..TMAKINEMESAI WITH(NOLOCK) WHERE MAKMESMAKKOD=@MAKKOD", MakKod)
            Dim Molalar = Araliklar("SELECT MAKMOLABASSAAT, MAKMOLABITSAAT FROM " & SirketName & "..TMAKINEMOLA WITH(NOLOCK) WHERE MAKMOLAMAKKOD=@MAKKOD", MakKod)
            ' With no shift rows, the whole interval counts and breaks are ignored. For example,
            ' 08:00 to 10:30 gives 2.5.
            If Mesailer.Count = 0 Then Return CDec((Bitis - Baslangic).TotalHours)
            Dim Dakika As Double = 0
            ' Starting one day before the start date picks up an overnight shift that began the
            ' previous evening and runs into the interval.
            Dim Gun = Baslangic.Date.AddDays(-1)
            While Gun <= Bitis.Date
                For Each Mesai In Mesailer
                    Dim MBas = Gun + Mesai.Item1, MBit = Gun + Mesai.Item2
                    ' An end at or before the start marks an overnight shift, so 22:00 to 06:00
                    ' ends at 06:00 the next day.
                    If MBit <= MBas Then MBit = MBit.AddDays(1)
                    ' Clips the shift to the interval. For example, a shift of 08:00 to 17:00 with
                    ' an interval of 10:00 to 15:00 counts 300 minutes.
                    Dim Bas = If(MBas > Baslangic, MBas, Baslangic), Bit = If(MBit < Bitis, MBit, Bitis)
                    If Bit <= Bas Then Continue For
                    Dakika += (Bit - Bas).TotalMinutes
                    For Each Mola In Molalar
                        ' Each break is also tried on the next day, so a 02:00 break falls inside
                        ' a 22:00 to 06:00 shift that started the day before.
                        For Each Kayma In {0, 1}
                            Dim OBas = Gun.AddDays(Kayma) + Mola.Item1, OBit = Gun.AddDays(Kayma) + Mola.Item2
                            If OBit <= OBas Then OBit = OBit.AddDays(1)
                            ' Only the part of a break inside the clipped shift is subtracted. A
                            ' 12:00 to 13:00 break in the 10:00 to 15:00 window removes 60,
                            ' leaving 240 minutes, which is 4 hours.
                            Dim KBas = If(OBas > Bas, OBas, Bas), KBit = If(OBit < Bit, OBit, Bit)
                            If KBit > KBas Then Dakika -= (KBit - KBas).TotalMinutes
                        Next
                    Next
                Next
                Gun = Gun.AddDays(1)
            End While
            ' Negative totals become 0, and the hours are rounded to four decimals. For example,
            ' 250 minutes gives 4.1667.
            Return CDec(Math.Round(Math.Max(Dakika, 0) / 60, 4))
        End Function

        ''' <summary>"SS:dd" metinli başlangıç/bitiş saatlerini okur.</summary>
        Private Function Araliklar(ByVal Metin As String, ByVal MakKod As String) As List(Of Tuple(Of TimeSpan, TimeSpan))
            ' Runs on Command's connection and transaction, with the station code as @MAKKOD and
            ' Nothing sent as an empty string.
            Dim Liste As New List(Of Tuple(Of TimeSpan, TimeSpan))
            Dim Sorgu As New SqlCommand(Metin, Command.Connection, Command.Transaction)
            Sorgu.Parameters.AddWithValue("@MAKKOD", If(MakKod, ""))
            Dim Tablo As New DataTable
            Using Adaptor As New SqlDataAdapter(Sorgu)
                Adaptor.Fill(Tablo)
            End Using
            For Each Satir As DataRow In Tablo.Rows
                Dim Bas, Bit As TimeSpan
                ' Rows where either column fails TimeSpan.TryParse are skipped without error. A
                ' bare number such as 8 parses as days, not hours.
                If TimeSpan.TryParse(Satir(0).ToString.Trim, Bas) AndAlso TimeSpan.TryParse(Satir(1).ToString.Trim, Bit) Then Liste.Add(Tuple.Create(Bas, Bit))
            Next
            Return Liste
        End Function

        ''' <summary>Stoğun verilen depolardaki net bakiyesi (giriş - çıkış); Depolar "'A','B'" biçiminde bir listedir.</summary>
        Public Function NetBakiyeGetir(ByVal komut As SqlCommand, ByVal StkKod As String, ByVal Depolar As String) As Decimal
            ' Splits on commas and strips spaces and apostrophes, so 'A', 'B' becomes A and B.
            ' Empty entries are dropped, and an empty or Nothing list returns 0 without a query.
            Dim Kodlar = (If(Depolar, "")).Split(","c).Select(Function(d) d.Trim.Trim("'"c)).Where(Function(d) d <> "").ToList
            If Kodlar.Count = 0 Then Return 0D
            Dim Sorgu As New SqlCommand("", komut.Connection, komut.Transaction)
            Sorgu.Parameters.AddWithValue("@STKKOD", If(StkKod, ""))
            Dim Adlar As New List(Of String)
            For i = 0 To Kodlar.Count - 1
                Adlar.Add("@DEPO" & i)
                Sorgu.Parameters.AddWithValue("@DEPO" & i, Kodlar(i))
            Next
            ' Builds one parameter per depot (@DEPO0, @DEPO1 and so on) into the IN list. Entries
            ' with flag 1 add, exits with flag 2 subtract, and special fişler are excluded. Only
            ' the connection and transaction of komut are used.
            Sorgu.CommandText = "SELECT ISNULL(SUM(CASE WHEN STKHARGCFLAG=1 THEN STKHARMIKTAR WHEN STKHARGCFLAG=2 THEN -STKHARMIKTAR ELSE 0 END),0) FROM " & SirketName & "..STKHAR WITH(NOLOCK)
WHERE STKHARSTKKOD=@STKKOD AND STKHAROZELFIS=0 AND STKHARANADEPO IN (" & String.Join(",", Adlar) & ")"
            Return CDec(Sorgu.ExecuteScalar())
        End Function

        ''' <summary>Takip numaralı operasyonun malzeme listesi: operasyonu tanımlı bileşenlerden yalnız o operasyonunkiler.</summary>
        Public Function UretimEmriReceteBilesenGetir(ByVal stkkod As String, ByVal urtEmrId As Integer, ByVal miktar As Decimal, ByVal komut As SqlCommand, ByVal OprTakipNo As String) As DataTable
            ' Starts from the unfiltered component list and removes components whose defined
            ' operations exclude the tracking number's operation.
            Dim Tablo = UretimEmriReceteBilesenGetir(stkkod, urtEmrId, miktar, komut)
            Dim Sorgu As New SqlCommand("SELECT TOP 1 ISNULL(URTISHAROPERASYON,'') FROM " & SirketName & "..TURTISHAR WITH(NOLOCK) WHERE URTISHAROPRTAKIPNO=@TAKIPNO", komut.Connection, komut.Transaction)
            Sorgu.Parameters.AddWithValue("@TAKIPNO", If(OprTakipNo, ""))
            ' An unknown tracking number or an empty operation returns the unfiltered table.
            Dim Operasyon = If(Sorgu.ExecuteScalar(), "").ToString.Trim
            If Operasyon = "" Then Return Tablo
            ' Each component's operation column may list several operations separated by
            ' semicolons.
            Sorgu.CommandText = "SELECT URTEMRHARSTKKOD, ISNULL(URTEMRHAROPERASYON,'') FROM " & SirketName & "..TURTEMRHAR WITH(NOLOCK) WHERE URTEMRHARFISID=@EMRID AND URTEMRHARUSTKOD=@STKKOD"
            Sorgu.Parameters.AddWithValue("@EMRID", urtEmrId)
            Sorgu.Parameters.AddWithValue("@STKKOD", If(stkkod, ""))
            Dim Oprlar As New DataTable
            Using Adaptor As New SqlDataAdapter(Sorgu)
                Adaptor.Fill(Oprlar)
            End Using
            ' Select() returns a snapshot array, so rows can be deleted while iterating.
            For Each Satir In Tablo.Select()
                For Each Bilesen In Oprlar.Select()
                    Dim Liste = Bilesen(1).ToString.Split(";"c).Select(Function(o) o.Trim).Where(Function(o) o <> "").ToList
                    ' A row is removed only when a matching component has a non-empty operation
                    ' list without this operation, and the comparison is case-sensitive. For
                    ' example, a list of OP1;OP2 removes the row for OP3 and keeps it for OP2.
                    ' Components with no list or no matching entry stay.
                    If Bilesen(0).ToString.Trim = Satir("URTRECSTKKOD").ToString.Trim AndAlso Liste.Count > 0 AndAlso Not Liste.Contains(Operasyon) Then
                        Satir.Delete()
                        ' Leaves the inner loop at once, because the deleted row's fields can no
                        ' longer be read.
                        Exit For
                    End If
                Next
            Next
            ' Drops the deleted rows for good. SIRA is not renumbered, so it can have gaps.
            Tablo.AcceptChanges()
            Return Tablo
        End Function
    End Class

End Namespace
