' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexCommon.Obredex.Data
Imports ObredexCommon.Obredex.Editors

Namespace ObredexForms

    ''' <summary>
    ''' Dizayn seçimi: modülün DIZAYN satırlarını listeler; seçilen dizaynın dosyası Result'a eklenir, dizayn yüklenir,
    ''' sorgusu kaydın koduyla programın bağlantısında çalıştırılır ve raporun önizlemesi açılır.
    ''' </summary>
    Public Class FrmListDizaynTip
        Inherits FrmSecimListesi

        Public Result As New List(Of IResult)
        ''' <summary>Yazdırılacak kaydın kodu.</summary>
        Public ReadOnly Kod As String
        Dim Msg As New Messages

        Public Class IResult
            Public Property DizaynAdi As String
            ''' <summary>Dizayn klasöründeki dosyanın tam yolu.</summary>
            Public Property Dosya As String
        End Class

        ''' <param name="modul">Dizayn modülü (Enums.Design.Moduller).</param>
        Public Sub New(modul As Integer, kod As String, kod2 As String, kod3 As String)
            MyBase.New("Dizayn Listesi", "SELECT DIZADI, DIZDOSYA FROM " & Islemler.SirketName & "..DIZAYN WITH(NOLOCK) WHERE DIZMODUL=@Modul ORDER BY DIZADI",
                       "DIZADI", "Dizayn", "DIZDOSYA", "Dosya")
            Me.Kod = kod
            Parametreler.Add(New SqlParameter("@Modul", modul))
        End Sub

        Protected Overrides Sub Secildi(satir As DataRow)
            Result.Add(New IResult With {.DizaynAdi = satir("DIZADI").ToString.Trim, .Dosya = Islemler.Path.DizaynPath & satir("DIZDOSYA").ToString.Trim})
            Try
                Dim Rapor As New DevExpress.XtraReports.UI.XtraReport
                Rapor.LoadLayout(Result.Last.Dosya)
                Dim Kaynak = TryCast(Rapor.DataSource, DevExpress.DataAccess.Sql.SqlDataSource)
                If Kaynak IsNot Nothing AndAlso Kaynak.Queries.Count > 0 Then
                    Dim Komut As New SqlCommand(Kaynak.Queries(0).Sql, Islemler.Command.Connection)
                    For Each p In Kaynak.Queries(0).Parameters
                        Komut.Parameters.Add(New SqlParameter("@" & p.Name, Kod))
                    Next
                    Rapor.DataSource = DataFill.Datatable(Komut)
                End If
                Rapor.ShowPreview()
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub
    End Class

End Namespace
