' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Imports DevExpress.XtraGrid.Views.Grid

Namespace ObredexCommon.Obredex.Editors

    ''' <summary>
    ''' Izgara düzenlerini kullanıcıya göre saklar: EventObject kayıtlı düzeni hemen yükler,
    ''' pencere kapanınca düzeni dosyasına yazar.
    ''' </summary>
    Public Class SaveRestore
        Dim Klasor As String
        Dim KulKod As String

        Public Sub New(layoutPath As String, kulKod As String)
            Klasor = If(layoutPath, "")
            Me.KulKod = If(kulKod, "")
        End Sub

        ''' <summary>Düzen dosyası: klasör, kullanıcı, anahtar (genelde form adı) ve kontrolün adı.</summary>
        Public Function DosyaAdi(anahtar As String, kontrolAdi As String) As String
            Dim Yol = Klasor
            If Yol <> "" AndAlso Not Yol.EndsWith("\") AndAlso Not Yol.EndsWith("/") Then Yol &= IO.Path.DirectorySeparatorChar
            Return Yol & KulKod & "_" & anahtar & "_" & kontrolAdi & ".xml"
        End Function

        Public Sub EventObject(kontrol As Object, anahtar As String)
            Dim View = TryCast(kontrol, GridView)
            If View Is Nothing Then Exit Sub
            Dim Dosya = DosyaAdi(anahtar, View.Name)
            If IO.File.Exists(Dosya) Then View.RestoreLayoutFromXml(Dosya)
            Dim Pencere = View.GridControl.FindForm()
            AddHandler Pencere.FormClosed, Sub()
                                               Dim Klasoru = IO.Path.GetDirectoryName(Dosya)
                                               If Klasoru <> "" Then IO.Directory.CreateDirectory(Klasoru)
                                               View.SaveLayoutToXml(Dosya)
                                           End Sub
        End Sub
    End Class

End Namespace
