' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Namespace ObredexCommon.Obredex.Data.Eta.Models

    ''' <summary>Stok fişi (STKFIS), satırı (STKHAR) ve stok kartı bakiyesi.</summary>
    Public Class ModelStokGrup
        ''' <summary>
        ''' InsertStokFis treats STKFISREFNO 0 as a new fiş and writes the generated number back
        ''' here; a non-zero value updates that fiş.
        ''' </summary>
        Public Class STKFIS
            Public Property STKFISREFNO As Integer
            Public Property STKFISTAR As Date = Date.Today
            Public Property STKFISTIPI As Integer
            ''' <summary>
            ''' 0 means "take the value from the fiş type", as InsertStokFis applies it.
            ''' </summary>
            Public Property STKFISGCFLAG As Integer
            Public Property STKFISKAYNAK As Integer
            Public Property STKFISISYKOD As String = ""
            Public Property STKFISSEVNO As Integer
            ''' <summary>
            ''' Although this is text, InsertStokFis writes it through Val as an integer, so
            ''' non-numeric text ends up as 0.
            ''' </summary>
            Public Property STKFISDEPO As String = ""
            Public Property STKFISANADEPO As String = ""
            Public Property STKFISEVRAKNO2 As String = ""
            Public Property STKFISEVRAKNO3 As String = ""
            Public Property STKFISMASMER As String = ""
            Public Property STKFISKAYONC As Integer
            Public Property STKFISIADE As Integer
            ''' <summary>
            ''' 0 means "take the value from the fiş type", as InsertStokFis applies it.
            ''' </summary>
            Public Property STKFISOZELFIS As Integer
            Public Property STKFISOTVFLAG As Integer
            Public Property STKFISACIKLAMA1 As String = ""
            Public Property STKFISACIKLAMA2 As String = ""
            Public Property STKFISACIKLAMA3 As String = ""
            Public Property STKFISOZKOD1 As String = ""
            Public Property STKFISOZKOD2 As String = ""
            Public Property STKFISOZKOD3 As String = ""
            ''' <summary>
            ''' This starts as an empty list, so a header with no lines is valid and writes no
            ''' STKHAR rows.
            ''' </summary>
            Public Property STKHARLIST As New List(Of STKHAR)
        End Class

        ''' <summary>
        ''' The reference number, entry/exit flag and OZELFIS of each line are taken from the header
        ''' when it is written, so they have no property here.
        ''' </summary>
        Public Class STKHAR
            ''' <summary>
            ''' 0 lets InsertStokFis number the line by its position in the list.
            ''' </summary>
            Public Property STKHARSIRANO As Integer
            Public Property STKHARSTKKOD As String = ""
            Public Property STKHARSTKCINS As String = ""
            Public Property STKHARSTKBRM As String = ""
            Public Property STKHARMIKTAR As Decimal
            Public Property STKHARMIKTAR2 As Decimal
            Public Property STKHARMIKTAR3 As Decimal
            ''' <summary>
            ''' When empty, InsertStokFis writes the header's STKFISANADEPO for this line.
            ''' </summary>
            Public Property STKHARANADEPO As String = ""
            Public Property STKHARACIKLAMA As String = ""
            Public Property STKHARACIKLAMA1 As String = ""
            Public Property STKHARACIKLAMA2 As String = ""
            Public Property STKHARACIKLAMA3 As String = ""
            Public Property STKHAREBTEN As Decimal
            Public Property STKHAREBTBOY As Decimal
            Public Property STKHAREBTYUK As Decimal
        End Class

        Public Class STKKART
            Public Property STKKOD As String = ""
            Public Property STKCINSI As String = ""
            Public Property STKBIRIM As String = ""
            Public Property STKBAKIYE As Decimal
            Public Property STKBAKIYE2 As Decimal
            Public Property STKBAKIYE3 As Decimal
        End Class
    End Class

End Namespace
