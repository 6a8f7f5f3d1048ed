' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Imports ObredexCommon.Obredex.Enums

Namespace ObredexCommon.Obredex.Data.TTech.Models

    ''' <summary>Depo talep fişi (TDEPTALFIS) ve satırı (TDEPTALHAR).</summary>
    Public Class ModelDepoTalep
        ''' <summary>
        ''' CreateDepoTalep inserts this header when TALFISID is 0 and updates it otherwise.
        ''' </summary>
        Public Class TDEPTALFIS
            Public Property TALFISID As Integer
            ''' <summary>
            ''' Date.Today is taken when the instance is created, so the header date defaults to
            ''' midnight of that day.
            ''' </summary>
            Public Property TALFISTAR As Date = Date.Today
            Public Property TALFISEVRNO As String = ""
            ''' <summary>
            ''' When left unset this is 0, which matches no named Moduller member, and it is written
            ''' to the table as 0.
            ''' </summary>
            Public Property TALFISKAYNAK As Moduller
            ''' <summary>
            ''' An empty value here is parsed as 0 by CreateDepoTalep. The user's number is
            ''' substituted only when this property is Nothing.
            ''' </summary>
            Public Property TALFISSEVNO As String = ""
            Public Property TALFISCARKOD As String = ""
            Public Property TALFISCARUNVAN As String = ""
            Public Property TALFISOZKOD1 As String = ""
            Public Property TALFISOZKOD2 As String = ""
            Public Property TALFISOZKOD3 As String = ""
            ''' <summary>
            ''' Each header gets its own list, and its lines are written in list order.
            ''' </summary>
            Public Property HAREKET As New List(Of TDEPTALHAR)
        End Class

        Public Class TDEPTALHAR
            Public Property TALHARSTKKOD As String = ""
            Public Property TALHARSTKCINS As String = ""
            Public Property TALHARSTKBRM As String = ""
            Public Property TALHARSTKMIKTAR As Decimal
            Public Property TALHARTALTAR As Date = Date.Today
            Public Property TALHARACIKLAMA As String = ""
            Public Property TALHARKAYNAKREF As Integer
            Public Property TALHARDEPO As String = ""
            Public Property TALHARONDEPO As String = ""
            Public Property TALHARKAYNAK As Moduller
            Public Property TALHARTAKIPNO As String = ""
        End Class
    End Class

End Namespace
