' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Imports DevExpress.XtraEditors
Imports ObredexCommon.Obredex.Editors

Namespace ObredexComponents

    ''' <summary>
    ''' Kaydın belgeleri: Getir klasördeki dosyaları listeler (boş klasör adı listeyi temizler);
    ''' Ekle seçilen dosyayı klasöre kopyalar, çift tıklama dosyayı açar.
    ''' </summary>
    Public Class userDocument
        Inherits UserControl

        ''' <summary>
        ''' The list holds bare file names; the full path is rebuilt from Klasor when a file is
        ''' opened.
        ''' </summary>
        Public WithEvents lstDosyalar As New ListBox With {.Dock = DockStyle.Fill}
        Public WithEvents btnEkle As New SimpleButton With {.Text = "Ekle", .Dock = DockStyle.Left}
        ''' <summary>
        ''' This stays empty until Getir is first called.
        ''' </summary>
        Dim Klasor As String = ""
        Dim Msg As New Messages

        ''' <summary>
        ''' Arac is added after the fill list, so it takes the top strip first and the list fills
        ''' the remaining space.
        ''' </summary>
        Public Sub New()
            Dim Arac As New Panel With {.Dock = DockStyle.Top, .Height = 30, .Padding = New Padding(2)}
            Arac.Controls.Add(btnEkle)
            Controls.Add(lstDosyalar)
            Controls.Add(Arac)
        End Sub

        Public Sub Getir(klasor As String)
            Me.Klasor = If(klasor, "").Trim
            lstDosyalar.Items.Clear()
            ' A folder that is named but does not exist yet still enables Ekle, because adding a
            ' file creates the folder.
            btnEkle.Enabled = Me.Klasor <> ""
            If Me.Klasor = "" OrElse Not IO.Directory.Exists(Me.Klasor) Then Exit Sub
            ' Every entry shares the same folder prefix, so sorting the full paths orders the list
            ' by file name.
            For Each Dosya In IO.Directory.GetFiles(Me.Klasor).OrderBy(Function(d) d)
                lstDosyalar.Items.Add(IO.Path.GetFileName(Dosya))
            Next
        End Sub

        Private Sub btnEkle_Click(sender As Object, e As EventArgs) Handles btnEkle.Click
            Try
                Using Pencere As New OpenFileDialog
                    If Pencere.ShowDialog(FindForm()) <> DialogResult.OK Then Exit Sub
                    ' This does nothing if the folder already exists. It is needed because Getir
                    ' accepts a folder that is not there yet.
                    IO.Directory.CreateDirectory(Klasor)
                    ' Passing True overwrites an existing file of the same name without asking.
                    IO.File.Copy(Pencere.FileName, IO.Path.Combine(Klasor, IO.Path.GetFileName(Pencere.FileName)), True)
                End Using
                ' The list is refreshed after the dialog is disposed, so the copied file appears
                ' in it.
                Getir(Klasor)
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub

        Private Sub lstDosyalar_DoubleClick(sender As Object, e As EventArgs) Handles lstDosyalar.DoubleClick
            Try
                ' The full path is built from Klasor and the selected name; failures such as a
                ' file removed in the meantime are shown through Msg.Hata.
                If lstDosyalar.SelectedItem IsNot Nothing Then System.Diagnostics.Process.Start(IO.Path.Combine(Klasor, lstDosyalar.SelectedItem.ToString))
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub
    End Class

End Namespace
