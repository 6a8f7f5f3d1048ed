' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Imports System.Data.SqlClient

Namespace ObredexCommon.Obredex.Data.TTech.Manage

    ''' <summary>Kullanıcılara bildirim kaydı (TBILDIRIM) yazar.</summary>
    Public Class ManageBildirim
        ''' <summary>
        ''' The notification insert borrows this command's Connection and Transaction, so the new
        ''' TBILDIRIM row commits or rolls back together with the caller's work.
        ''' </summary>
        Dim Komut As SqlCommand
        Dim MasterName As String
        Dim KulKod As String
        Dim KulAdi As String
        Dim SirketName As String

        ''' <summary>
        ''' SirketName is used as the database prefix of the target table, so a value of X writes to
        ''' X..TBILDIRIM.
        ''' </summary>
        Public Sub New(komut As SqlCommand, masterName As String, kulKod As String, kulAdi As String, sirketName As String)
            Me.Komut = komut
            Me.MasterName = masterName
            Me.KulKod = kulKod
            Me.KulAdi = kulAdi
            Me.SirketName = sirketName
        End Sub

        ''' <summary>İşlem (modül), konu, tip, kayıt kodu ve referans numarasıyla bir bildirim yazar.</summary>
        Public Sub BildirimYaz(islem As Integer, konu As Integer, tip As Integer, kod As Object, refNo As Object, Optional aciklama As String = "")
            ' BILOKUNDU is written as the constant 0 for every new row; only the other columns
            ' come from parameters.
            Dim Sorgu As New SqlCommand("INSERT INTO " & SirketName & "..TBILDIRIM (BILTAR, BILISLEM, BILKONU, BILTIP, BILKOD, BILREFNO, BILACIKLAMA, BILKULKOD, BILKULADI, BILOKUNDU)
VALUES (@TAR, @ISLEM, @KONU, @TIP, @KOD, @REFNO, @ACIKLAMA, @KULKOD, @KULADI, 0)", Komut.Connection, Komut.Transaction)
            With Sorgu.Parameters
                ' Now is the local time at the moment of the call, not a value supplied by the
                ' caller.
                .AddWithValue("@TAR", Now)
                .AddWithValue("@ISLEM", islem)
                .AddWithValue("@KONU", konu)
                .AddWithValue("@TIP", tip)
                ' Nothing and DBNull both become an empty string; any other value is converted
                ' with ToString and trimmed, so 42 becomes "42" and " A1 " becomes "A1".
                .AddWithValue("@KOD", If(kod Is Nothing OrElse IsDBNull(kod), "", kod.ToString.Trim))
                .AddWithValue("@REFNO", If(refNo Is Nothing OrElse IsDBNull(refNo), "", refNo.ToString.Trim))
                ' This guards an explicit Nothing, which the optional default does not cover.
                .AddWithValue("@ACIKLAMA", If(aciklama, ""))
                .AddWithValue("@KULKOD", If(KulKod, ""))
                .AddWithValue("@KULADI", If(KulAdi, ""))
            End With
            ' Any database error propagates to the caller, who decides whether to roll back the
            ' shared transaction.
            Sorgu.ExecuteNonQuery()
        End Sub
    End Class

End Namespace
