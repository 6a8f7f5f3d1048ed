' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Imports System.Data.SqlClient
Imports ObredexCommon.Obredex.Data.Eta.Models
Imports ObredexCommon.Obredex.Enums

Namespace ObredexCommon.Obredex.Data.Eta.Manage

    ''' <summary>
    ''' Bir fiş tipinin parametreleri: stok modülünde STKFISTIP (şirket) ve STKGENFISTIP (master),
    ''' öteki modüllerde TURTFISTIP (şirket) ve TURTGENFISTIP (master) satırı.
    ''' </summary>
    Public Class ManageFisTip
        ''' <summary>
        ''' This is filled once in the constructor. Only the two objects for the chosen module are
        ''' filled; the other two keep their default values.
        ''' </summary>
        Dim Sonuc As New Parametreler

        ''' <summary>
        ''' Each property starts as a new instance. A caller reading a section that was not filled,
        ''' or whose row was not found, gets zeros and empty strings instead of Nothing.
        ''' </summary>
        Public Class Parametreler
            Public Property Uretim As New MdlFisTip.Uretim
            Public Property UretimGenel As New MdlFisTip.UretimGenel
            Public Property Stok As New MdlFisTip.Stok
            Public Property StokGenel As New MdlFisTip.StokGenel
        End Class

        ''' <summary>
        ''' The company database comes from the session value Islemler.SirketName; the caller must
        ''' still supply the master database name.
        ''' </summary>
        Public Sub New(komut As SqlCommand, fisTipNo As Integer, modul As Moduller, masterName As String)
            Me.New(komut, fisTipNo, modul, masterName, Islemler.SirketName)
        End Sub

        Public Sub New(komut As SqlCommand, fisTipNo As Integer, modul As Moduller, masterName As String, sirketName As String)
            ' Moduller.Stok reads the STK tables. Every other module value reads the production
            ' TURT tables.
            If modul = Moduller.Stok Then
                Doldur(komut, sirketName & "..STKFISTIP", "STKFTNO", fisTipNo, Sonuc.Stok)
                Doldur(komut, masterName & "..STKGENFISTIP", "STKGENFTNO", fisTipNo, Sonuc.StokGenel)
            Else
                Doldur(komut, sirketName & "..TURTFISTIP", "URTFTNO", fisTipNo, Sonuc.Uretim)
                Doldur(komut, masterName & "..TURTGENFISTIP", "URTGENFTNO", fisTipNo, Sonuc.UretimGenel)
            End If
        End Sub

        Public Function ParamFisTip() As Parametreler
            Return Sonuc
        End Function

        ''' <summary>Tablonun ilk eşleşen satırını, aynı adlı özelliklere yazar.</summary>
        Private Shared Sub Doldur(komut As SqlCommand, tablo As String, anahtar As String, no As Integer, hedef As Object)
            ' The query runs on the caller's connection and transaction, so it sees rows already
            ' written earlier in that same transaction.
            Dim Sorgu As New SqlCommand("SELECT TOP 1 * FROM " & tablo & " WITH(NOLOCK) WHERE " & anahtar & "=@NO", komut.Connection, komut.Transaction)
            Sorgu.Parameters.AddWithValue("@NO", no)
            Dim Satirlar As New DataTable
            Using Adaptor As New SqlDataAdapter(Sorgu)
                Adaptor.Fill(Satirlar)
            End Using
            ' When no row matches, the target object is left exactly as it was, holding its
            ' defaults.
            If Satirlar.Rows.Count = 0 Then Exit Sub
            For Each Ozellik In hedef.GetType.GetProperties
                ' Columns are matched to property names without regard to case, because
                ' DataColumnCollection and the row indexer ignore case. NULL columns are skipped,
                ' so those properties keep their defaults.
                If Satirlar.Columns.Contains(Ozellik.Name) AndAlso Not IsDBNull(Satirlar.Rows(0)(Ozellik.Name)) Then
                    ' The value passes through its trimmed text, which removes char-column
                    ' padding, and is converted with the invariant culture. For example, " 3 "
                    ' becomes the Integer 3, while "1.50" into an Integer property throws.
                    Ozellik.SetValue(hedef, System.Convert.ChangeType(Satirlar.Rows(0)(Ozellik.Name).ToString.Trim, Ozellik.PropertyType, Globalization.CultureInfo.InvariantCulture))
                End If
            Next
        End Sub
    End Class

End Namespace
