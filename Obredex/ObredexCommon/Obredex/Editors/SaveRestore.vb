' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Imports DevExpress.XtraGrid.Views.Grid

Namespace ObredexCommon.Obredex.Editors

    ''' <summary>
    ''' Izgara, ağaç ve bölme düzenlerini kullanıcıya göre saklar: EventObject kayıtlı düzeni hemen yükler,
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

        ''' <summary>Izgara görünümü ve ağaç sütunlarını, bölme kontrolü ayırıcının konumunu saklar; başka kontroller atlanır.</summary>
        Public Sub EventObject(kontrol As Object, anahtar As String)
            Dim View = TryCast(kontrol, GridView)
            Dim Agac = TryCast(kontrol, DevExpress.XtraTreeList.TreeList)
            Dim Bolme = TryCast(kontrol, DevExpress.XtraEditors.SplitContainerControl)
            If View Is Nothing AndAlso Agac Is Nothing AndAlso Bolme Is Nothing Then Exit Sub
            Dim Denetim As Control = If(View IsNot Nothing, View.GridControl, kontrol)
            Dim Dosya = DosyaAdi(anahtar, If(View IsNot Nothing, View.Name, Denetim.Name))
            If IO.File.Exists(Dosya) Then
                If View IsNot Nothing Then View.RestoreLayoutFromXml(Dosya)
                If Agac IsNot Nothing Then Agac.RestoreLayoutFromXml(Dosya)
                If Bolme IsNot Nothing Then Bolme.SplitterPosition = CInt(Xml.Linq.XElement.Load(Dosya))
            End If
            Dim Pencere = Denetim.FindForm()
            AddHandler Pencere.FormClosed, Sub()
                                               Dim Klasoru = IO.Path.GetDirectoryName(Dosya)
                                               If Klasoru <> "" Then IO.Directory.CreateDirectory(Klasoru)
                                               If View IsNot Nothing Then View.SaveLayoutToXml(Dosya)
                                               If Agac IsNot Nothing Then Agac.SaveLayoutToXml(Dosya)
                                               If Bolme IsNot Nothing Then Call New Xml.Linq.XElement("SplitterPosition", Bolme.SplitterPosition).Save(Dosya)
                                           End Sub
        End Sub
    End Class

End Namespace
