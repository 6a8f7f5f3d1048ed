' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Imports System.Data.SqlClient
Imports ObredexCommon.Obredex.Data.TTech.Models

Namespace ObredexCommon.Obredex.Data.TTech.Manage

    ''' <summary>Depo talep fişlerini (TDEPTALFIS, TDEPTALHAR) yazar.</summary>
    Public Class ManageDepoTalep
        ''' <summary>
        ''' All statements in CreateDepoTalep run on this command's connection and transaction, so
        ''' one rollback by the caller undoes the whole batch of headers and lines.
        ''' </summary>
        Dim Komut As SqlCommand
        Dim KulKod As String
        ''' <summary>
        ''' This is the fallback for TALFISSEVNO, but it is used only when that property is Nothing.
        ''' </summary>
        Dim KulSevNo As Integer

        Public Sub New(komut As SqlCommand, kulKod As String, kulSevNo As Integer)
            Me.Komut = komut
            Me.KulKod = kulKod
            Me.KulSevNo = kulSevNo
        End Sub

        ''' <summary>TALFISID 0 olan fişleri açar, öbürlerinin başlığını günceller ve satırlarını yeniden yazar; fiş numaralarını döner.</summary>
        Public Function CreateDepoTalep(fisler As List(Of ModelDepoTalep.TDEPTALFIS)) As List(Of Integer)
            ' Holds one ID per input header, in input order, for updated headers as well as newly
            ' inserted ones.
            Dim Sonuc As New List(Of Integer)
            Dim Db = Islemler.SirketName
            For Each Fis In fisler
                ' The parameters are bound once and only CommandText is switched afterwards, so
                ' the INSERT, UPDATE and DELETE statements all read the same values.
                Dim Sorgu As New SqlCommand("", Komut.Connection, Komut.Transaction)
                With Sorgu.Parameters
                    .AddWithValue("@ID", Fis.TALFISID)
                    .AddWithValue("@TAR", Fis.TALFISTAR)
                    .AddWithValue("@EVRNO", If(Fis.TALFISEVRNO, ""))
                    ' The Moduller value is stored as its number, so DepoTalep is written as 9.
                    .AddWithValue("@KAYNAK", CInt(Fis.TALFISKAYNAK))
                    ' Val reads the leading numeric part of the string, so "12A" gives 12. An
                    ' empty string, which is the model's default, gives 0 rather than KulSevNo.
                    .AddWithValue("@SEVNO", CInt(Val(If(Fis.TALFISSEVNO, KulSevNo.ToString))))
                    .AddWithValue("@CARKOD", If(Fis.TALFISCARKOD, ""))
                    .AddWithValue("@CARUNVAN", If(Fis.TALFISCARUNVAN, ""))
                    .AddWithValue("@OZKOD1", If(Fis.TALFISOZKOD1, ""))
                    .AddWithValue("@OZKOD2", If(Fis.TALFISOZKOD2, ""))
                    .AddWithValue("@OZKOD3", If(Fis.TALFISOZKOD3, ""))
                End With
                ' A TALFISID of 0 marks a header that has not been saved yet.
                If Fis.TALFISID = 0 Then
                    Sorgu.CommandText = "INSERT INTO " & Db & "..TDEPTALFIS (TALFISTAR, TALFISEVRNO, TALFISKAYNAK, TALFISSEVNO, TALFISCARKOD, TALFISCARUNVAN, TALFISOZKOD1, TALFISOZKOD2, TALFISOZKOD3)
VALUES (@TAR, @EVRNO, @KAYNAK, @SEVNO, @CARKOD, @CARUNVAN, @OZKOD1, @OZKOD2, @OZKOD3)
SELECT SCOPE_IDENTITY()"
                    ' SCOPE_IDENTITY returns the identity created by this insert. Writing it back
                    ' onto the model gives the caller the new ID and lets the line inserts below
                    ' reference it.
                    Fis.TALFISID = CInt(Sorgu.ExecuteScalar())
                Else
                    Sorgu.CommandText = "UPDATE " & Db & "..TDEPTALFIS SET TALFISTAR=@TAR, TALFISEVRNO=@EVRNO, TALFISKAYNAK=@KAYNAK, TALFISSEVNO=@SEVNO, TALFISCARKOD=@CARKOD,
TALFISCARUNVAN=@CARUNVAN, TALFISOZKOD1=@OZKOD1, TALFISOZKOD2=@OZKOD2, TALFISOZKOD3=@OZKOD3 WHERE TALFISID=@ID"
                    Sorgu.ExecuteNonQuery()
                    ' The existing lines are deleted and every line in HAREKET is inserted again.
                    ' Lines dropped from the list therefore disappear from the table, and kept
                    ' lines get new rows.
                    Sorgu.CommandText = "DELETE FROM " & Db & "..TDEPTALHAR WHERE TALHARFISID=@ID"
                    Sorgu.ExecuteNonQuery()
                End If
                ' A Nothing HAREKET is treated as an empty list. For an existing header this
                ' leaves it with no lines at all.
                For Each Har In If(Fis.HAREKET, New List(Of ModelDepoTalep.TDEPTALHAR))
                    Dim Satir As New SqlCommand("INSERT INTO " & Db & "..TDEPTALHAR (TALHARFISID, TALHARKAYNAK, TALHARKAYNAKREF, TALHARSTKKOD, TALHARSTKCINS, TALHARSTKBRM, TALHARSTKMIKTAR,
TALHARTALTAR, TALHARDEPO, TALHARONDEPO, TALHARTAKIPNO, TALHARACIKLAMA) VALUES (@FISID, @KAYNAK, @KAYNAKREF, @STKKOD, @STKCINS, @STKBRM, @MIKTAR, @TALTAR, @DEPO,
@ONDEPO, @TAKIPNO, @ACIKLAMA)", Komut.Connection, Komut.Transaction)
                    With Satir.Parameters
                        ' This is either the header's original ID or the one just assigned by the
                        ' insert above.
                        .AddWithValue("@FISID", Fis.TALFISID)
                        .AddWithValue("@KAYNAK", CInt(Har.TALHARKAYNAK))
                        .AddWithValue("@KAYNAKREF", Har.TALHARKAYNAKREF)
                        .AddWithValue("@STKKOD", If(Har.TALHARSTKKOD, ""))
                        .AddWithValue("@STKCINS", If(Har.TALHARSTKCINS, ""))
                        .AddWithValue("@STKBRM", If(Har.TALHARSTKBRM, ""))
                        .AddWithValue("@MIKTAR", Har.TALHARSTKMIKTAR)
                        .AddWithValue("@TALTAR", Har.TALHARTALTAR)
                        .AddWithValue("@DEPO", If(Har.TALHARDEPO, ""))
                        .AddWithValue("@ONDEPO", If(Har.TALHARONDEPO, ""))
                        .AddWithValue("@TAKIPNO", If(Har.TALHARTAKIPNO, ""))
                        .AddWithValue("@ACIKLAMA", If(Har.TALHARACIKLAMA, ""))
                    End With
                    Satir.ExecuteNonQuery()
                Next
                Sonuc.Add(Fis.TALFISID)
            Next
            Return Sonuc
        End Function
    End Class

End Namespace
