' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Imports ObredexCommon.Obredex.Enums

Namespace ObredexCommon.Obredex.Data.PrileZo.Models

    ''' <summary>Reçete kartı (TURTRECKART) ve ağaç satırları.</summary>
    Public Class ModelUretimGrup
        ''' <summary>
        ''' String properties start as empty strings rather than Nothing, so they can be written or
        ''' shown without a null check.
        ''' </summary>
        Public Class TURTRECKART
            Public Property URTRECKOD As String = ""
            Public Property URTRECACIKLAMA As String = ""
            Public Property URTRECACIKLAMA2 As String = ""
            Public Property URTRECACIKLAMA3 As String = ""
            ''' <summary>Reçete satırları (URTRECKEY, URTRECPARENT ... sütunlarıyla).</summary>
            Public Property TURTRECDETAY As New DataTable
        End Class
    End Class

    ''' <summary>Satınalma talebi satırı (SATTALEP).</summary>
    Public Class ModelSatinalmaGrup
        Public Class TALEP
            ''' <summary>
            ''' Each of the three date properties starts as today's date, with the time part at
            ''' midnight.
            ''' </summary>
            Public Property TALTAR As Date = Date.Today
            Public Property TALTALEPTAR As Date = Date.Today
            Public Property TALSATONTAR As Date = Date.Today
            ''' <summary>
            ''' String properties default to empty strings, so a new TALEP carries no Nothing text
            ''' values.
            ''' </summary>
            Public Property TALNO As String = ""
            Public Property TALTALEPEDEN As String = ""
            Public Property TALBIRIMAMIRI As String = ""
            Public Property TALSTKKOD As String = ""
            Public Property TALSTKCINS As String = ""
            Public Property TALSTKBRM As String = ""
            Public Property TALSTKBRM2 As String = ""
            Public Property TALDOVTUR As String = ""
            Public Property TALDEPO As String = ""
            Public Property TALCARKOD As String = ""
            Public Property TALCARUNVAN As String = ""
            Public Property TALACIKLAMA As String = ""
            Public Property TALACIKLAMA1 As String = ""
            Public Property TALACIKLAMA2 As String = ""
            Public Property TALACIKLAMA3 As String = ""
            Public Property TALOZKOD1 As String = ""
            Public Property TALMLZMATERYAL As String = ""
            Public Property TALMLZSEKLI As String = ""
            Public Property TALMLZMEKANIK As String = ""
            Public Property TALONCARKOD As String = ""
            Public Property TALONCARUNVAN As String = ""
            Public Property TALONCARTIP As String = ""
            Public Property TALTAKIPNO As String = ""
            ''' <summary>
            ''' This is typed as the Moduller enum, the same enum that Genel.GetEtaEvrakNo and
            ''' Titles convert with CInt into the integer module numbers they store and query.
            ''' </summary>
            Public Property TALKAYNAK As Moduller
            ''' <summary>
            ''' The integer fields default to 0 until they are set.
            ''' </summary>
            Public Property TALKODTIP As Integer
            Public Property TALKAYNAKID As Integer
            Public Property TALSIRKET As Integer
            Public Property TALMLZMARKA As Integer
            Public Property TALMLZKALITE As Integer
            Public Property TALDURUM As Integer
            ''' <summary>
            ''' The decimal quantity, price and measure fields all default to 0 until they are set.
            ''' </summary>
            Public Property TALMIKTAR As Decimal
            Public Property TALMIKTAR2 As Decimal
            Public Property TALFIYAT As Decimal
            Public Property TALMLZOZKUTLE As Decimal
            Public Property TALEBT0 As Decimal
            Public Property TALEBT1 As Decimal
            Public Property TALEBT2 As Decimal
            Public Property TALEBT3 As Decimal
            Public Property TALTOPBRMAGR As Decimal
            Public Property TALTOPAGR As Decimal
        End Class
    End Class

End Namespace
