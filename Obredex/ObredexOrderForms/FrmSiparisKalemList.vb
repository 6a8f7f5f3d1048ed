' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Imports System.Data.SqlClient
Imports ObredexCommon

Namespace ObredexOrderForms

    ''' <summary>Sipariş kalemi seçimi: açık (SIPHARAKFLAG=1) ve verilen yöndeki SIPHAR satırlarını listeler; seçilen kalem IResult'a eklenir.</summary>
    Public Class FrmSiparisKalemList
        Inherits ObredexForms.FrmSecimListesi

        Public IResult As New List(Of Kalem)

        ''' <summary>Siparişin yönü (SIPHARGCFLAG).</summary>
        Public Enum GC
            Giden = 2
            Satis = 2
        End Enum

        Public Enum TeslimTipi
            Müşteri = 1
            DahilDegil = 0
        End Enum

        Public Class Kalem
            Public Property TakipNo As String
            Public Property RefNo As Integer
            Public Property StkKod As String
            Public Property Miktar As Decimal
        End Class

        ''' <param name="teslim">Listede etkisi yok: teslim tipi tabloda tutulmuyor.</param>
        ''' <param name="bekleyenler">True: yalnız teslim edilmemiş miktarı kalan kalemler.</param>
        Public Sub New(gc As GC, teslim As TeslimTipi, bekleyenler As Boolean)
            MyBase.New("Sipariş Kalemleri", "SELECT T1.SIPHARTAKIPNO, T1.SIPHARREFNO, T1.SIPHARTAR, T2.SIPFISCARKOD, T2.SIPFISCARUNVAN, T1.SIPHARSTKKOD, T1.SIPHARMIKTAR, T1.SIPHARTESMIKTAR, T1.SIPHARTESSONTAR, T1.SIPHARACIKLAMA1 FROM " &
                       Islemler.SirketName & "..SIPHAR T1 WITH(NOLOCK) LEFT JOIN " & Islemler.SirketName & "..SIPFIS T2 WITH(NOLOCK) ON T1.SIPHARREFNO=T2.SIPFISREFNO WHERE T1.SIPHARAKFLAG=1 AND T1.SIPHARGCFLAG=@GC" &
                       If(bekleyenler, " AND T1.SIPHARMIKTAR>T1.SIPHARTESMIKTAR", "") & " ORDER BY T1.SIPHARTAR, T1.SIPHARTAKIPNO",
                       "SIPHARTAKIPNO", "Takip No", "SIPHARREFNO", "Sipariş No", "SIPHARTAR", "Tarih", "SIPFISCARKOD", "Cari Kodu", "SIPFISCARUNVAN", "Cari Ünvanı",
                       "SIPHARSTKKOD", "Stok Kodu", "SIPHARMIKTAR", "Miktar", "SIPHARTESMIKTAR", "Teslim Miktarı", "SIPHARTESSONTAR", "Teslim Tarihi", "SIPHARACIKLAMA1", "Açıklama")
            Parametreler.Add(New SqlParameter("@GC", CInt(gc)))
        End Sub

        Protected Overrides Sub Secildi(satir As DataRow)
            IResult.Add(New Kalem With {.TakipNo = satir("SIPHARTAKIPNO").ToString.Trim, .RefNo = CInt(satir("SIPHARREFNO")),
                                        .StkKod = satir("SIPHARSTKKOD").ToString.Trim, .Miktar = CDec(satir("SIPHARMIKTAR"))})
        End Sub
    End Class

End Namespace
