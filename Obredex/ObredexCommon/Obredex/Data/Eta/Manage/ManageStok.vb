' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Imports System.Data.SqlClient
Imports ObredexCommon.Obredex.Data.Eta.Models

Namespace ObredexCommon.Obredex.Data.Eta.Manage

    ''' <summary>Stok fişlerini (STKFIS ve STKHAR satırları) şirket veritabanına yazar.</summary>
    Public Class ManageStok
        ''' <summary>
        ''' This command supplies the connection and transaction for every statement here. No
        ''' statement in this class opens the connection, so it must already be open.
        ''' </summary>
        Dim Komut As SqlCommand
        ''' <summary>
        ''' This is passed to ManageFisTip so that the general fiş-type row is read from the master
        ''' database.
        ''' </summary>
        Dim MasterName As String
        Dim KulKod As String

        ''' <summary>
        ''' One result is added per input fiş, in input order. It carries the reference number as it
        ''' stands after the write.
        ''' </summary>
        Public Class IResultStk
            Public Property RefNo As Integer
        End Class

        Public Sub New(komut As SqlCommand, masterName As String, kulKod As String)
            Me.Komut = komut
            Me.MasterName = masterName
            Me.KulKod = kulKod
        End Sub

        ''' <summary>
        ''' Fişleri yazar: STKFISREFNO 0 ise yeni fiş açılır, değilse fişin başlığı güncellenir ve
        ''' satırları yeniden yazılır. Giriş/çıkış bayrağı verilmemişse fiş tipinin genel satırından alınır.
        ''' </summary>
        Public Function InsertStokFis(sirketName As String, fisler As List(Of ModelStokGrup.STKFIS)) As List(Of IResultStk)
            Dim Sonuc As New List(Of IResultStk)
            ' If an exception occurs partway through, the fişler already processed stay written
            ' within the caller's transaction. Nothing is returned, so the caller decides whether
            ' to roll back.
            For Each Fis In fisler
                ' The fiş-type parameters are read again for each fiş, inside the same
                ' transaction. If no general row exists, Genel holds zeros, and the fallbacks
                ' below then write 0.
                Dim Genel = New ManageFisTip(Komut, Fis.STKFISTIPI, Enums.Moduller.Stok, MasterName, sirketName).ParamFisTip().StokGenel
                ' Zero means the flag was not given. For example, a fiş with STKFISGCFLAG 0 whose
                ' type has STKGENFTTIP 2 is written with 2. The chosen value is stored back into
                ' the caller's object, and the lines below reuse it.
                If Fis.STKFISGCFLAG = 0 Then Fis.STKFISGCFLAG = Genel.STKGENFTTIP
                If Fis.STKFISOZELFIS = 0 Then Fis.STKFISOZELFIS = Genel.STKGENFTOZELFIS
                ' The header command shares the caller's transaction, so the header and its lines
                ' commit or roll back together.
                Dim Sorgu As New SqlCommand("", Komut.Connection, Komut.Transaction)
                With Sorgu.Parameters
                    ' @REFNO is added for inserts too, where the SQL does not use it, so one
                    ' parameter set serves both branches.
                    .AddWithValue("@REFNO", Fis.STKFISREFNO)
                    .AddWithValue("@TAR", Fis.STKFISTAR)
                    .AddWithValue("@TIPI", Fis.STKFISTIPI)
                    .AddWithValue("@GCFLAG", Fis.STKFISGCFLAG)
                    .AddWithValue("@KAYNAK", Fis.STKFISKAYNAK)
                    ' Each If(value, "") turns Nothing into an empty string. AddWithValue would
                    ' otherwise get a null value, and SqlClient rejects that parameter as not
                    ' supplied.
                    .AddWithValue("@ISYKOD", If(Fis.STKFISISYKOD, "").ToString)
                    .AddWithValue("@SEVNO", Fis.STKFISSEVNO)
                    ' Val reads the leading numeric part of the depot text, so "12A" is written as
                    ' 12 and "" as 0.
                    .AddWithValue("@DEPO", CInt(Val(Fis.STKFISDEPO)))
                    .AddWithValue("@ANADEPO", If(Fis.STKFISANADEPO, ""))
                    .AddWithValue("@EVRAKNO2", If(Fis.STKFISEVRAKNO2, ""))
                    .AddWithValue("@EVRAKNO3", If(Fis.STKFISEVRAKNO3, ""))
                    .AddWithValue("@MASMER", If(Fis.STKFISMASMER, ""))
                    .AddWithValue("@KAYONC", Fis.STKFISKAYONC)
                    .AddWithValue("@IADE", Fis.STKFISIADE)
                    .AddWithValue("@OZELFIS", Fis.STKFISOZELFIS)
                    .AddWithValue("@OTVFLAG", Fis.STKFISOTVFLAG)
                    .AddWithValue("@ACIKLAMA1", If(Fis.STKFISACIKLAMA1, ""))
                    .AddWithValue("@ACIKLAMA2", If(Fis.STKFISACIKLAMA2, ""))
                    .AddWithValue("@ACIKLAMA3", If(Fis.STKFISACIKLAMA3, ""))
                    .AddWithValue("@OZKOD1", If(Fis.STKFISOZKOD1, ""))
                    .AddWithValue("@OZKOD2", If(Fis.STKFISOZKOD2, ""))
                    .AddWithValue("@OZKOD3", If(Fis.STKFISOZKOD3, ""))
                End With
                If Fis.STKFISREFNO = 0 Then
                    Sorgu.CommandText = "INSERT INTO " & sirketName & "..STKFIS (STKFISTAR, STKFISTIPI, STKFISGCFLAG, STKFISKAYNAK, STKFISISYKOD, STKFISSEVNO, STKFISDEPO, STKFISANADEPO,
STKFISEVRAKNO2, STKFISEVRAKNO3, STKFISMASMER, STKFISKAYONC, STKFISIADE, STKFISOZELFIS, STKFISOTVFLAG, STKFISACIKLAMA1, STKFISACIKLAMA2, STKFISACIKLAMA3,
STKFISOZKOD1, STKFISOZKOD2, STKFISOZKOD3) VALUES (@TAR, @TIPI, @GCFLAG, @KAYNAK, @ISYKOD, @SEVNO, @DEPO, @ANADEPO, @EVRAKNO2, @EVRAKNO3, @MASMER,
@KAYONC, @IADE, @OZELFIS, @OTVFLAG, @ACIKLAMA1, @ACIKLAMA2, @ACIKLAMA3, @OZKOD1, @OZKOD2, @OZKOD3)
SELECT SCOPE_IDENTITY()"
                    ' SCOPE_IDENTITY returns the identity created by this INSERT and comes back as
                    ' a numeric that CInt converts. Writing it into Fis lets the line inserts
                    ' below, and the caller, use the new number.
                    Fis.STKFISREFNO = CInt(Sorgu.ExecuteScalar())
                Else
                    Sorgu.CommandText = "UPDATE " & sirketName & "..STKFIS SET STKFISTAR=@TAR, STKFISTIPI=@TIPI, STKFISGCFLAG=@GCFLAG, STKFISKAYNAK=@KAYNAK, STKFISISYKOD=@ISYKOD,
STKFISSEVNO=@SEVNO, STKFISDEPO=@DEPO, STKFISANADEPO=@ANADEPO, STKFISEVRAKNO2=@EVRAKNO2, STKFISEVRAKNO3=@EVRAKNO3, STKFISMASMER=@MASMER, STKFISKAYONC=@KAYONC,
STKFISIADE=@IADE, STKFISOZELFIS=@OZELFIS, STKFISOTVFLAG=@OTVFLAG, STKFISACIKLAMA1=@ACIKLAMA1, STKFISACIKLAMA2=@ACIKLAMA2, STKFISACIKLAMA3=@ACIKLAMA3,
STKFISOZKOD1=@OZKOD1, STKFISOZKOD2=@OZKOD2, STKFISOZKOD3=@OZKOD3 WHERE STKFISREFNO=@REFNO"
                    Sorgu.ExecuteNonQuery()
                    ' On an update, every existing line is deleted and the whole STKHARLIST is
                    ' written again. A line left out of the list is therefore removed from the
                    ' fiş.
                    Sorgu.CommandText = "DELETE FROM " & sirketName & "..STKHAR WHERE STKHARREFNO=@REFNO"
                    Sorgu.ExecuteNonQuery()
                End If
                Dim Sira = 0
                ' A Nothing list is treated as empty: the header is still written, but no lines
                ' are.
                For Each Har In If(Fis.STKHARLIST, New List(Of ModelStokGrup.STKHAR))
                    Sira += 1
                    Dim Satir As New SqlCommand("INSERT INTO " & sirketName & "..STKHAR (STKHARREFNO, STKHARSIRANO, STKHARGCFLAG, STKHAROZELFIS, STKHARANADEPO, STKHARSTKKOD,
STKHARSTKCINS, STKHARSTKBRM, STKHARMIKTAR, STKHARMIKTAR2, STKHARMIKTAR3, STKHAREBTEN, STKHAREBTBOY, STKHAREBTYUK, STKHARACIKLAMA, STKHARACIKLAMA1,
STKHARACIKLAMA2, STKHARACIKLAMA3) VALUES (@REFNO, @SIRANO, @GCFLAG, @OZELFIS, @ANADEPO, @STKKOD, @STKCINS, @STKBRM, @MIKTAR, @MIKTAR2, @MIKTAR3,
@EN, @BOY, @YUK, @ACIKLAMA, @ACIKLAMA1, @ACIKLAMA2, @ACIKLAMA3)", Komut.Connection, Komut.Transaction)
                    With Satir.Parameters
                        .AddWithValue("@REFNO", Fis.STKFISREFNO)
                        ' A zero STKHARSIRANO takes the line's position in the list, so the third
                        ' line with 0 is numbered 3. A non-zero value is written as given.
                        .AddWithValue("@SIRANO", If(Har.STKHARSIRANO = 0, Sira, Har.STKHARSIRANO))
                        ' Lines take the entry/exit flag and OZELFIS from the header, after the
                        ' fiş-type defaults above have been applied.
                        .AddWithValue("@GCFLAG", Fis.STKFISGCFLAG)
                        .AddWithValue("@OZELFIS", Fis.STKFISOZELFIS)
                        ' An empty or Nothing line depot falls back to the header's STKFISANADEPO.
                        .AddWithValue("@ANADEPO", If(String.IsNullOrEmpty(Har.STKHARANADEPO), If(Fis.STKFISANADEPO, ""), Har.STKHARANADEPO))
                        .AddWithValue("@STKKOD", If(Har.STKHARSTKKOD, ""))
                        .AddWithValue("@STKCINS", If(Har.STKHARSTKCINS, ""))
                        .AddWithValue("@STKBRM", If(Har.STKHARSTKBRM, ""))
                        .AddWithValue("@MIKTAR", Har.STKHARMIKTAR)
                        .AddWithValue("@MIKTAR2", Har.STKHARMIKTAR2)
                        .AddWithValue("@MIKTAR3", Har.STKHARMIKTAR3)
                        .AddWithValue("@EN", Har.STKHAREBTEN)
                        .AddWithValue("@BOY", Har.STKHAREBTBOY)
                        .AddWithValue("@YUK", Har.STKHAREBTYUK)
                        .AddWithValue("@ACIKLAMA", If(Har.STKHARACIKLAMA, ""))
                        .AddWithValue("@ACIKLAMA1", If(Har.STKHARACIKLAMA1, ""))
                        .AddWithValue("@ACIKLAMA2", If(Har.STKHARACIKLAMA2, ""))
                        .AddWithValue("@ACIKLAMA3", If(Har.STKHARACIKLAMA3, ""))
                    End With
                    Satir.ExecuteNonQuery()
                Next
                Sonuc.Add(New IResultStk With {.RefNo = Fis.STKFISREFNO})
            Next
            Return Sonuc
        End Function
    End Class

End Namespace
