''' <summary>Üretim emrinin bir seri numarası (TURTEMRSERINO).</summary>
Public Class MdlUretimSeriNo
    Public Property SIRANO As Integer
    Public Property SERINO As String
    Public Property KULLANILDI As Boolean
End Class
