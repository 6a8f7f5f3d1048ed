' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Imports DevExpress.XtraEditors

Namespace ObredexPreview

    ''' <summary>PDF önizleme: dosyanın adını gösterir; Aç düğmesi dosyayı sistemin PDF görüntüleyicisiyle açar.</summary>
    Public Class userObredexPreviewPdf
        Inherits UserControl

        Public lblDosya As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}
        Public WithEvents btnAc As New SimpleButton With {.Text = "Aç", .Dock = DockStyle.Bottom}
        Public ReadOnly Property PdfPath As String = ""

        Public Sub New()
            Controls.Add(lblDosya)
            Controls.Add(btnAc)
            btnAc.Enabled = False
        End Sub

        Public Sub New(pdfPath As String)
            Me.New()
            _PdfPath = If(pdfPath, "")
            Dim Var = IO.File.Exists(_PdfPath)
            lblDosya.Text = If(Var, IO.Path.GetFileName(_PdfPath), "Dosya Bulunamadı : " & _PdfPath)
            btnAc.Enabled = Var
        End Sub

        Private Sub btnAc_Click(sender As Object, e As EventArgs) Handles btnAc.Click
            System.Diagnostics.Process.Start(PdfPath)
        End Sub
    End Class

End Namespace
