' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Namespace ObredexCommon.Obredex.Data.TTech.Models

    ''' <summary>İş emri fişi (TURTISFIS), satırı (TURTISHAR) ve makine hareketi (TMAKINEAKT).</summary>
    Public Class ModelUretimGrup
        ''' <summary>
        ''' A work order header whose lines are held in ISHAREKET.
        ''' </summary>
        Public Class TURTISFIS
            Public Property URTISID As Integer
            Public Property URTISTIPNO As Integer
            ''' <summary>
            ''' URTISTAR is set to midnight of the creation day, whereas URTISILKTAR and URTISSONTAR
            ''' below also carry the time of day.
            ''' </summary>
            Public Property URTISTAR As Date = Date.Today
            Public Property URTISNO As String = ""
            Public Property URTISNO2 As String = ""
            Public Property URTISACIKLAMA As String = ""
            Public Property URTISOZKOD1 As String = ""
            Public Property URTISOZKOD2 As String = ""
            Public Property URTISOZKOD3 As String = ""
            Public Property URTISILKKULKOD As String = ""
            Public Property URTISSONKULKOD As String = ""
            ''' <summary>
            ''' Both URTISILKTAR and URTISSONTAR default to the moment the instance is created, so a
            ''' new header starts with the two values equal or nearly equal.
            ''' </summary>
            Public Property URTISILKTAR As Date = Now
            Public Property URTISSONTAR As Date = Now
            ''' <summary>İşaretliyse kapamada bileşen stoğu tüketilmez.</summary>
            Public Property STOKTUKETIMIKAPALI As Boolean
            Public Property PARTITUKETIMIKAPALI As Boolean
            ''' <summary>
            ''' Each header gets its own list, so lines are never shared between instances.
            ''' </summary>
            Public Property ISHAREKET As New List(Of TURTISHAR)
        End Class

        ''' <summary>
        ''' A work order line, with its stoppages and breakdowns kept as machine activity records.
        ''' </summary>
        Public Class TURTISHAR
            Public Property URTISHARFISID As Integer
            Public Property URTISHAROPRID As Integer
            Public Property URTISHARURTEMRID As Integer
            Public Property URTISHARURTEMRHARID As Integer
            Public Property URTISHARPARENT As Integer
            Public Property URTISHARRECKEY As Integer
            Public Property URTISHARTAR As Date = Date.Today
            ''' <summary>
            ''' URTISHARBASTAR and URTISHARBITTAR both default to the creation time, so an untouched
            ''' line has a start and end at essentially the same instant.
            ''' </summary>
            Public Property URTISHARBASTAR As Date = Now
            Public Property URTISHARBITTAR As Date = Now
            Public Property URTISHARMIKTAR As Decimal
            Public Property URTISHARISTASYON As String = ""
            Public Property URTISHARACIKLAMA As String = ""
            Public Property URTISHARRECKOD As String = ""
            Public Property URTISHARUSTRECKOD As String = ""
            Public Property URTISHARSTKKOD As String = ""
            Public Property URTISHARSTKCINS As String = ""
            Public Property URTISHARSTKBRM As String = ""
            Public Property URTISHAROPERASYON As String = ""
            Public Property URTISHARSONRAKIOPR As String = ""
            Public Property URTISHARDEPOKOD As String = ""
            Public Property URTISHAROPRTAKIPNO As String = ""
            Public Property URTISHARISEMRNO As String = ""
            Public Property URTISHAROPERATORKOD As String = ""
            Public Property URTISHAREKSURE As String = ""
            Public Property URTISHARSURE As String = ""
            ''' <summary>
            ''' Holds the number of a FisKaynak value. The default of 0 reads as FisKaynak.Ayri.
            ''' </summary>
            Public Property URTISHARBASFLAG As Integer
            ''' <summary>
            ''' Stoppages and breakdowns use the same record type but separate lists, and each line
            ''' creates both lists fresh.
            ''' </summary>
            Public Property ISHARDURUSLAR As New List(Of TMAKINEAKT)
            Public Property ISHARARIZALAR As New List(Of TMAKINEAKT)
        End Class

        Public Class TMAKINEAKT
            ''' <summary>
            ''' With no initializer this defaults to Date.MinValue, unlike the Today and Now
            ''' defaults used in the other classes.
            ''' </summary>
            Public Property MAKAKTTAR As Date
            Public Property MAKAKTKOD As String = ""
            ''' <summary>
            ''' Holds a MakinaAktDurFlagi number. The default of 0 reads as Tamamlandi.
            ''' </summary>
            Public Property MAKAKTDURUM As Integer
            Public Property MAKAKTISLKOD As String = ""
            Public Property MAKAKTISLACIK As String = ""
            Public Property MAKAKTNEDEN As String = ""
            Public Property MAKAKTOPRID As Integer
            Public Property MAKAKTOPRKOD As String = ""
            Public Property MAKAKTPCNAME As String = ""
        End Class
    End Class

End Namespace
