' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Namespace ObredexCommon.Obredex.Data.Eta.Models

    ''' <summary>Fiş tipi parametreleri: modüle özgü ve genel satırlar.</summary>
    Public Class MdlFisTip
        ''' <summary>
        ''' Property names must match the TURTFISTIP columns, because ManageFisTip fills them by
        ''' name; a property without a matching column stays at its default.
        ''' </summary>
        Public Class Uretim
            Public Property URTFTNO As Integer
            Public Property URTFTKOD As String = ""
            Public Property URTFTEVRAKNO As Integer
            Public Property URTFTSTKGIRFTNO As Integer
            Public Property URTFTSTKCIKFTNO As Integer
        End Class

        ''' <summary>
        ''' This is filled by name from the master TURTGENFISTIP row.
        ''' </summary>
        Public Class UretimGenel
            Public Property URTGENFTNO As Integer
            Public Property URTGENFTTIP As Integer
            Public Property URTGENFTACIKLAMA As String = ""
        End Class

        ''' <summary>
        ''' This is filled by name from the company STKFISTIP row.
        ''' </summary>
        Public Class Stok
            Public Property STKFTNO As Integer
            Public Property STKFTKOD As String = ""
            Public Property STKFTOTVFLAG As Integer
        End Class

        Public Class StokGenel
            Public Property STKGENFTNO As Integer
            ''' <summary>
            ''' InsertStokFis copies this into STKFISGCFLAG when the fiş leaves that flag at 0.
            ''' </summary>
            Public Property STKGENFTTIP As Integer
            Public Property STKGENFTDEPO As String = ""
            Public Property STKGENFTKAYONC As Integer
            Public Property STKGENFTIADE As Integer
            ''' <summary>
            ''' InsertStokFis copies this into STKFISOZELFIS when the fiş leaves that value at 0.
            ''' </summary>
            Public Property STKGENFTOZELFIS As Integer
        End Class
    End Class

End Namespace
