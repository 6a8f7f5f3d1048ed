''' <summary>İş emrine yayınlanacak bir operasyon satırı.</summary>
Public Class MdlIsEmri
    Public Property URTISHARRECKOD As String
    Public Property URTISHARUSTRECKOD As String
    Public Property URTISHARSTKKOD As String
    Public Property URTISHARSTKCINS As String
    Public Property URTISHARSTKBRM As String
    ''' <summary>
    ''' The one Integer field; the other five are strings and stay Nothing until set.
    ''' </summary>
    Public Property URTISHARSIRANO As Integer
End Class
