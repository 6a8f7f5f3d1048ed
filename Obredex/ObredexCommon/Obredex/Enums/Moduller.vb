' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Namespace ObredexCommon.Obredex.Enums

    ''' <summary>Modüller; sayısal değerleri veritabanına yazılır.</summary>
    Public Enum Moduller
        Stok = 1
        Uretim = 7
        Recete = 8
        DepoTalep = 9
        ÜretimEmri = 7
        UretimModul = 11
        IsEmirJet = 12
    End Enum

End Namespace

Namespace ObredexCommon.Obredex.Enums.Design

    ''' <summary>Dizayn (rapor tasarımı) modülleri.</summary>
    Public Enum Moduller
        ReceteTanim = 1
        ÜretimEmri = 2
    End Enum

End Namespace
