' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon.Obredex.Editors

Namespace ObredexForms

    ''' <summary>
    ''' Izgarayı Excel dosyasına aktarır. Dosya yolu txtDosya'dadır (Gözat ile seçilebilir);
    ''' Kaydet dosyayı yazar ve pencereyi OK ile kapatır.
    ''' </summary>
    Public Class FrmExport
        Inherits XtraForm

        ''' <summary>
        ''' Holds the target path. The constructor pre-fills it, Gözat can replace it, and Kaydet
        ''' reads its trimmed text.
        ''' </summary>
        Public txtDosya As New TextEdit
        Public WithEvents btnGozat As New SimpleButton
        Public WithEvents btnKaydet As New SimpleButton
        ''' <summary>
        ''' Only one of View and Agac is set, depending on which public constructor was used. Kaydet
        ''' exports Agac when it is set and View otherwise.
        ''' </summary>
        Dim View As GridView
        Dim Agac As DevExpress.XtraTreeList.TreeList
        Dim Msg As New Messages

        Public Sub New(view As GridView, baslik As String)
            Me.New(baslik)
            Me.View = view
        End Sub

        Public Sub New(agac As DevExpress.XtraTreeList.TreeList, baslik As String)
            Me.New(baslik)
            Me.Agac = agac
        End Sub

        ''' <summary>
        ''' Shared setup that both public constructors run before they store their grid or tree.
        ''' </summary>
        Private Sub New(baslik As String)
            Text = "Dışa Aktar - " & baslik
            ClientSize = New Size(520, 80)
            StartPosition = FormStartPosition.CenterParent
            FormBorderStyle = FormBorderStyle.FixedDialog
            MaximizeBox = False
            MinimizeBox = False
            ' Splitting on invalid file-name characters and joining with "_" turns a title like
            ' "Stok/Liste" into "Stok_Liste". A null title is treated as "".
            Dim Ad = String.Join("_", If(baslik, "").Split(IO.Path.GetInvalidFileNameChars())).Trim
            ' A title that leaves no usable name falls back to "Liste", giving a path like
            ' Documents\Liste.xlsx.
            txtDosya.Text = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), If(Ad = "", "Liste", Ad) & ".xlsx")
            Dim Etiket As New Label With {.Text = "Dosya", .Location = New Point(10, 13), .AutoSize = True}
            txtDosya.Location = New Point(60, 10) : txtDosya.Width = 370
            btnGozat.Text = "..." : btnGozat.Location = New Point(440, 9) : btnGozat.Width = 70
            btnKaydet.Text = "Kaydet" : btnKaydet.Location = New Point(420, 45) : btnKaydet.Width = 90
            Controls.AddRange(New Control() {Etiket, txtDosya, btnGozat, btnKaydet})
        End Sub

        Private Sub btnGozat_Click(sender As Object, e As EventArgs) Handles btnGozat.Click
            ' The dialog opens on the current path so the proposed name is shown. Cancelling
            ' leaves the text unchanged.
            Using Pencere As New SaveFileDialog With {.Filter = "Excel Dosyası (*.xlsx)|*.xlsx", .FileName = txtDosya.Text}
                If Pencere.ShowDialog(Me) = DialogResult.OK Then txtDosya.Text = Pencere.FileName
            End Using
        End Sub

        Private Sub btnKaydet_Click(sender As Object, e As EventArgs) Handles btnKaydet.Click
            ' A blank path shows a message, and the form stays open.
            If txtDosya.Text.Trim = "" Then
                Msg.Mesaj("Lütfen Dosya Adı Giriniz ...", True)
                Exit Sub
            End If
            Try
                If Agac IsNot Nothing Then Agac.ExportToXlsx(txtDosya.Text.Trim) Else View.ExportToXlsx(txtDosya.Text.Trim)
                ' This is reached only when the export did not throw. On an exception the error is
                ' shown and the dialog stays open so another path can be tried.
                DialogResult = DialogResult.OK
                Close()
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub
    End Class

End Namespace
