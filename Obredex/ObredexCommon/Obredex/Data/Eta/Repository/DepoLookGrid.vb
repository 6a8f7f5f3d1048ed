' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Imports System.Data.SqlClient

Namespace ObredexCommon.Obredex.Data.Eta.Repository

    ''' <summary>Izgara sütunu için depo seçici (DEPKOD gösterir, DEPADI ile).</summary>
    Public Class DepoLookGrid
        Inherits DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit

        ''' <summary>
        ''' The DEPO query runs once, here, against Islemler.SirketName, so the list is a snapshot.
        ''' Depots added later appear only in a new instance.
        ''' </summary>
        Public Sub New(komut As SqlCommand)
            DataSource = New Depo(komut)
            ' Both the stored value and the shown text are DEPKOD; DEPADI is present only in the
            ' data source.
            ValueMember = "DEPKOD"
            DisplayMember = "DEPKOD"
        End Sub
    End Class

    ''' <summary>Ölçü birimleri (STKBIRIM) listesi.</summary>
    Friend Module Birimler
        ''' <summary>
        ''' Returns the trimmed unit codes in code order, or an empty list when the table has no
        ''' rows.
        ''' </summary>
        Function Getir(komut As SqlCommand) As List(Of String)
            Dim Liste As New List(Of String)
            Using Sorgu As New SqlCommand("SELECT STKBIRIMKOD FROM " & Islemler.SirketName & "..STKBIRIM WITH(NOLOCK) ORDER BY STKBIRIMKOD", komut.Connection, komut.Transaction)
                ' The connection is opened only if it was closed, and closed in Finally only in
                ' that case. A connection the caller already had open, with its transaction, is
                ' left as it was.
                Dim Acik = Sorgu.Connection.State = ConnectionState.Open
                If Not Acik Then Sorgu.Connection.Open()
                Try
                    Using Okuyucu = Sorgu.ExecuteReader()
                        While Okuyucu.Read()
                            Liste.Add(Okuyucu(0).ToString.Trim)
                        End While
                    End Using
                Finally
                    If Not Acik Then Sorgu.Connection.Close()
                End Try
            End Using
            Return Liste
        End Function
    End Module

    ''' <summary>Verilen açılır kutuyu ölçü birimleriyle doldurur.</summary>
    Public Class StkBirimCombo
        Public Sub New(komut As SqlCommand, kutu As DevExpress.XtraEditors.ComboBoxEdit)
            ' Existing items are cleared first, so building this again for the same box does not
            ' duplicate the units.
            kutu.Properties.Items.Clear()
            For Each Birim In Birimler.Getir(komut)
                kutu.Properties.Items.Add(Birim)
            Next
        End Sub
    End Class

    ''' <summary>Izgara sütunu için ölçü birimi açılır kutusu.</summary>
    Public Class StkBirimGrid
        Inherits DevExpress.XtraEditors.Repository.RepositoryItemComboBox

        ''' <summary>
        ''' Items are added to the new instance's empty list, so each instance holds one fresh read
        ''' of STKBIRIM.
        ''' </summary>
        Public Sub New(komut As SqlCommand)
            For Each Birim In Birimler.Getir(komut)
                Items.Add(Birim)
            Next
        End Sub
    End Class

End Namespace
