' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Namespace ObredexSatinAlmaForms

    ''' <summary>
    ''' Eksik bakiye uyarısı: çıkış deposunda yetmeyen stokları (STKKART listesi: bakiye, istenen, eksik) gösterir;
    ''' Devam OK ile, Vazgeç Cancel ile kapanır.
    ''' </summary>
    Public Class FrmSerbestEksikBakiye
        Inherits XtraForm

        Public GridControl1 As New GridControl
        Public GridView1 As New GridView
        Public btnDevam As New SimpleButton
        Public btnVazgec As New SimpleButton

        Public Sub New(depoKod As String)
            Text = "Eksik Bakiye - Depo: " & depoKod
            Size = New Size(700, 420)
            StartPosition = FormStartPosition.CenterParent
            KeyPreview = True
            ObredexForms.FrmSecimListesi.Izgara(GridControl1, GridView1, "STKKOD", "Stok Kodu", "STKCINSI", "Stok Adı", "STKBIRIM", "Birim",
                                                "STKBAKIYE", "Bakiye", "STKBAKIYE2", "Miktar", "STKBAKIYE3", "Eksik")
            btnDevam.Text = "Devam" : btnDevam.Dock = DockStyle.Right : btnDevam.DialogResult = DialogResult.OK
            btnVazgec.Text = "Vazgeç" : btnVazgec.Dock = DockStyle.Right : btnVazgec.DialogResult = DialogResult.Cancel
            Dim Alt As New Panel With {.Dock = DockStyle.Bottom, .Height = 36, .Padding = New Padding(4)}
            Alt.Controls.Add(btnDevam)
            Alt.Controls.Add(btnVazgec)
            Controls.Add(GridControl1)
            Controls.Add(Alt)
            AcceptButton = btnDevam
            CancelButton = btnVazgec
        End Sub
    End Class

End Namespace
