''' <summary>
''' Declares FrmMRP as a public class whose body defines no members.
''' </summary>
Public Class FrmMRP

End Class
