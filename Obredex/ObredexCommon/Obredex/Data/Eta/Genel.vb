' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Imports System.Data.SqlClient
Imports ObredexCommon.Obredex.Enums

Namespace ObredexCommon.Obredex.Data.Eta

    ''' <summary>Evrak numaralandırma: TEVRAKSERI tablosundaki serilerden sıradaki numara.</summary>
    Public Class Genel
        Dim Komut As SqlCommand

        Public Sub New(komut As SqlCommand)
            Me.Komut = komut
        End Sub

        ''' <summary>Serinin son numarasını bir artırır ve ön ekiyle döner; seri yoksa 1'den başlatır. Çağıranın işlemi içinde çalışır.</summary>
        Public Shared Function GetEtaEvrakNo(modul As Moduller, seriNo As Integer, komut As SqlCommand, Optional sirketName As String = Nothing) As String
            Dim Tablo = If(String.IsNullOrEmpty(sirketName), Islemler.SirketName, sirketName) & "..TEVRAKSERI"
            Dim Sorgu As New SqlCommand("", komut.Connection, komut.Transaction)
            Sorgu.Parameters.AddWithValue("@MODUL", CInt(modul))
            Sorgu.Parameters.AddWithValue("@SERI", seriNo)
            Sorgu.CommandText = "UPDATE " & Tablo & " SET EVRSONNO=EVRSONNO+1 WHERE EVRMODUL=@MODUL AND EVRSERINO=@SERI"
            If Sorgu.ExecuteNonQuery() = 0 Then
                Sorgu.CommandText = "INSERT INTO " & Tablo & " (EVRMODUL, EVRSERINO, EVRONEK, EVRHANE, EVRSONNO) VALUES (@MODUL, @SERI, '', 8, 1)"
                Sorgu.ExecuteNonQuery()
            End If
            Sorgu.CommandText = "SELECT TOP 1 ISNULL(EVRONEK,''), EVRHANE, EVRSONNO FROM " & Tablo & " WHERE EVRMODUL=@MODUL AND EVRSERINO=@SERI"
            Using Okuyucu = Sorgu.ExecuteReader()
                Okuyucu.Read()
                Dim OnEk = Okuyucu.GetString(0).Trim
                Return OnEk & CInt(Okuyucu(2)).ToString.PadLeft(Math.Max(CInt(Okuyucu(1)) - OnEk.Length, 1), "0"c)
            End Using
        End Function
    End Class

End Namespace
