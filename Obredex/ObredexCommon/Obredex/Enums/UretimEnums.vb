' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Imports System.ComponentModel

Namespace ObredexCommon.Obredex.Enums

    ''' <summary>Üretim günlüğünün (TURTLOG.LOGKONU) ve bildirimlerin konuları.</summary>
    Public Enum UrtLogKonu
        ''' <summary>
        ''' The numeric values are what gets stored, so renumbering a member changes the meaning of
        ''' rows already written. The Description text is the caption shown to users.
        ''' </summary>
        <Description("Fiş Silindi")> FışSil = 3
        <Description("Üretim Emri Malzeme Silindi")> UretimEmriMalzemeSil = 101
        <Description("Ekstrem Parametre Değişti")> EkstremParamDegisti = 102
        <Description("Üretim Emri Reçete Silindi")> UretimEmriReceteSil = 103
        <Description("Operasyon Silindi")> OperasyonSil = 202
        <Description("İş Emri İptal")> IsEmriIptal = 203
        <Description("İş Emri Operasyon Yayından Kaldırıldı")> IsEmriOperasyonYayindanKaldir = 204
        <Description("Üretim Yazdırma")> UretimYazdirma = 208
        <Description("Yeni Girdi")> YeniGirdi = 300
        <Description("Satınalma Talebi Yayınlandı")> SatinalmaTalebiYayinla = 301
        <Description("Satınalma Talebi Eklendi")> SatinalmaTalep_Ekle = 302
        <Description("Ham / Yarımamul Depo Transferi")> HamYarımamulDepoTransfer = 303
        <Description("Reçete Tanımı")> ReceteTanim = 501
    End Enum

    ''' <summary>Reçete tipi (TURTRECKART.URTRECTIPI); Master/Sub satır tipleridir.</summary>
    Public Enum ReceteType
        ''' <summary>
        ''' Tumu = 0 gives the "all" choice a value outside the concrete types 1 to 6.
        ''' </summary>
        <Description("Tümü")> Tumu = 0
        <Description("Mamul")> Uretim = 1
        <Description("Yarı Mamul")> Model = 2
        <Description("Mamul / Yarı Mamul")> Ikisi = 3
        <Description("Basit Maliyetleme")> BasitMaliyetleme = 4
        <Description("Normal")> Normal = 5
        <Description("Operasyon")> Operasyon = 6
        ''' <summary>
        ''' Master and Sub reuse the values 1 and 2. ReceteType.Master = ReceteType.Uretim is
        ''' therefore True, and turning 1 back into a name or Description cannot tell the two apart.
        ''' </summary>
        <Description("Ana Reçete")> Master = 1
        <Description("Alt Reçete")> [Sub] = 2
    End Enum

    Public Enum UretimEmriDurum
        ''' <summary>
        ''' Open is 0 and closed is 1.
        ''' </summary>
        <Description("Açık")> Acik = 0
        <Description("Kapalı")> Kapali = 1
    End Enum

    ''' <summary>İş emri satırının kaynağı (URTISHARBASFLAG).</summary>
    Public Enum FisKaynak
        ''' <summary>
        ''' A line's URTISHARBASFLAG of 0 maps to Ayri and 1 to Toplu.
        ''' </summary>
        Ayri = 0
        Toplu = 1
    End Enum

    ''' <summary>Makine hareketinin durumu (TMAKINEAKT.MAKAKTDURUM).</summary>
    Public Enum MakinaAktDurFlagi
        ''' <summary>
        ''' Because Tamamlandi is 0, an activity whose MAKAKTDURUM was never set reads as completed.
        ''' </summary>
        <Description("Tamamlandı")> Tamamlandi = 0
        <Description("Çalışıyor")> Calisiyor = 1
        <Description("Duraklama")> Duraklama = 2
        <Description("Arıza")> Arizalanma = 3
    End Enum

    Public Enum NotifyType
        ''' <summary>
        ''' The values start at 1, so 0 matches no member.
        ''' </summary>
        Bilgi = 1
        Uyari = 2
        BaskaKonu = 3
    End Enum

    ''' <summary>Bildirimin geldiği işlem (modül).</summary>
    Public Enum BildirimIslem
        ''' <summary>
        ''' Uretim has the same value, 7, as Moduller.Uretim.
        ''' </summary>
        SatınAlma = 5
        Uretim = 7
    End Enum

End Namespace

Namespace ObredexCommon.Obredex.Enums.Eta

    Public Enum AkFlag
        ''' <summary>
        ''' This flag uses 1 for open and 2 for closed; 0 matches no member.
        ''' </summary>
        Acik = 1
        Kapali = 2
    End Enum

    ''' <summary>Üretim genel fiş tipleri (URTGENFISTIP.URTGENFTTIP).</summary>
    Public Enum UrtFisTip
        ''' <summary>
        ''' These numbers identify the fiş types stored in URTGENFTTIP.
        ''' </summary>
        IsEmri = 1
        OperasyonKapama = 2
    End Enum

End Namespace

Namespace ObredexCommon.Obredex.Enums.Satinalma

    ''' <summary>Sipariş satırının açık/kapalı bayrağı (SIPHARAKFLAG).</summary>
    Public Enum Fark1Tip
        ''' <summary>
        ''' Open is 1 and closed is 2, matching the numbering of AkFlag.
        ''' </summary>
        Acik = 1
        Kapali = 2
    End Enum

    ''' <summary>Sipariş satırının kapalılık bayrağı (SIPHARGCFLAG).</summary>
    Public Enum Fark2Tip
        ''' <summary>
        ''' Only 0 and 2 are named here, so a stored 1 matches no member.
        ''' </summary>
        Kapalidegil = 0
        Kapali = 2
    End Enum

End Namespace
