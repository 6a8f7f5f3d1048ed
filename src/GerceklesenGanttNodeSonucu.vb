''' <summary>Gerçekleşen Gantt'ta bir düğümün planlanan ve gerçekleşen aralığı, gecikmesi ve operasyon durumu.</summary>
Public Class GerceklesenGanttNodeSonucu
    Public Property Baslangic As DateTime
    Public Property Bitis As DateTime
    Public Property GercekBaslangic As DateTime?
    Public Property GercekBitis As DateTime?
    Public Property EnBuyukGecikmeDakika As Double
    Public Property GecikmeKaynagi As String = ""
    Public Property OperasyonVar As Boolean
    Public Property TumOperasyonlarTamamlandi As Boolean
End Class
