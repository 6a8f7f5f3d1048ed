' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Imports DevExpress.XtraEditors

Namespace ObredexForms

    ''' <summary>İçe aktarılacak Excel dosyasını seçtirir; Tamam dosya varsa pencereyi OK ile kapatır.</summary>
    Public Class FrmImport
        Inherits XtraForm

        ''' <summary>
        ''' The caller reads this path after the dialog returns OK.
        ''' </summary>
        Public txtDosya As New TextEdit
        Public WithEvents btnGozat As New SimpleButton
        Public WithEvents btnTamam As New SimpleButton

        Public Sub New()
            Text = "İçe Aktar"
            ClientSize = New Size(520, 80)
            StartPosition = FormStartPosition.CenterParent
            FormBorderStyle = FormBorderStyle.FixedDialog
            txtDosya.Location = New Point(10, 10) : txtDosya.Width = 420
            btnGozat.Text = "..." : btnGozat.Location = New Point(440, 9) : btnGozat.Width = 70
            btnTamam.Text = "Tamam" : btnTamam.Location = New Point(420, 45) : btnTamam.Width = 90
            Controls.AddRange(New Control() {txtDosya, btnGozat, btnTamam})
        End Sub

        Private Sub btnGozat_Click(sender As Object, e As EventArgs) Handles btnGozat.Click
            ' Both .xlsx and .xls files can be picked.
            Using Pencere As New OpenFileDialog With {.Filter = "Excel Dosyası (*.xlsx;*.xls)|*.xlsx;*.xls"}
                If Pencere.ShowDialog(Me) = DialogResult.OK Then txtDosya.Text = Pencere.FileName
            End Using
        End Sub

        Private Sub btnTamam_Click(sender As Object, e As EventArgs) Handles btnTamam.Click
            ' Only an existing file sets OK, which closes the modal form. For a missing path
            ' nothing happens and the dialog stays open.
            If IO.File.Exists(txtDosya.Text.Trim) Then DialogResult = DialogResult.OK
        End Sub
    End Class

End Namespace
