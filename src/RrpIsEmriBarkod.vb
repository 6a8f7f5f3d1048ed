''' <summary>
''' Its only logic is a constructor that runs InitializeComponent when an instance is created.
''' </summary>
Public Class RrpIsEmriBarkod

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
