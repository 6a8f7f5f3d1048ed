' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Namespace ObredexCommon.Obredex.Params

    ''' <summary>Şirket parametreleri; programın başlangıcı doldurur.</summary>
    Public NotInheritable Class ParamList
        Private Sub New()
        End Sub

        Public Shared Depo As New DepoParametreleri
        Public Shared Uretim As New UretimParametreleri

        Public Class DepoParametreleri
            ''' <summary>Varsayılan ana depo.</summary>
            Public KAnaDepoKodu As String = "MERKEZ"
            ''' <summary>Depo talebi takip numarası serisi (0: tanımsız).</summary>
            Public GDepoTalepTakipNo As Integer = 1
        End Class

        Public Class UretimParametreleri
            ''' <summary>İş emri açılışının varsayılan fiş tipi.</summary>
            Public KIsEmriAcmaFisTipi As Integer = 1
        End Class
    End Class

End Namespace
