' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Namespace ObredexCommon.Obredex.Enums

    ''' <summary>Modüller; sayısal değerleri veritabanına yazılır.</summary>
    Public Enum Moduller
        Uretim = 7
    End Enum

End Namespace
