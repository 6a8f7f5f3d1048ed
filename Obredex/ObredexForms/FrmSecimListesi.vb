' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon
Imports ObredexCommon.Obredex.Data
Imports ObredexCommon.Obredex.Editors

Namespace ObredexForms

    ''' <summary>
    ''' Seçim listelerinin ortak penceresi: açılışta sorgunun satırlarını gösterir; çift tıklama,
    ''' Enter ya da Seç düğmesi odaktaki satırı Secildi'ye verir ve pencereyi OK ile kapatır.
    ''' </summary>
    Public MustInherit Class FrmSecimListesi
        Inherits DevExpress.XtraEditors.XtraForm

        Public WithEvents GridControl1 As New GridControl
        Public GridView1 As New GridView
        Public WithEvents btnSec As New DevExpress.XtraEditors.SimpleButton
        Dim Sorgu As String
        Dim Msg As New Messages

        ''' <param name="sutunlar">Sırayla alan adı ve başlığı.</param>
        Protected Sub New(baslik As String, sorgu As String, ParamArray sutunlar As String())
            Me.Sorgu = sorgu
            Text = baslik
            Size = New Size(640, 480)
            StartPosition = FormStartPosition.CenterParent
            KeyPreview = True
            For i = 0 To sutunlar.Length - 2 Step 2
                GridView1.Columns.Add(New GridColumn With {.FieldName = sutunlar(i), .Caption = sutunlar(i + 1), .Visible = True, .VisibleIndex = i \ 2})
            Next
            GridView1.OptionsBehavior.Editable = False
            GridView1.GridControl = GridControl1
            GridControl1.MainView = GridView1
            GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {GridView1})
            GridControl1.Dock = DockStyle.Fill
            btnSec.Text = "Seç"
            btnSec.Dock = DockStyle.Right
            Dim Alt As New Panel With {.Dock = DockStyle.Bottom, .Height = 36, .Padding = New Padding(4)}
            Alt.Controls.Add(btnSec)
            Controls.Add(GridControl1)
            Controls.Add(Alt)
        End Sub

        ''' <summary>Seçilen satırı sonuç listesine ekler.</summary>
        Protected MustOverride Sub Secildi(satir As DataRow)

        Private Sub FrmSecimListesi_Load(sender As Object, e As EventArgs) Handles Me.Load
            Try
                GridControl1.DataSource = DataFill.Datatable(New SqlCommand(Sorgu, Islemler.Command.Connection))
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub

        Private Sub Sec()
            If GridView1.FocusedRowHandle < 0 Then Exit Sub
            Secildi(GridView1.GetDataRow(GridView1.FocusedRowHandle))
            DialogResult = DialogResult.OK
        End Sub

        Private Sub btnSec_Click(sender As Object, e As EventArgs) Handles btnSec.Click
            Sec()
        End Sub

        Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
            Sec()
        End Sub

        Private Sub FrmSecimListesi_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
            If e.KeyCode = Keys.Enter Then Sec()
            If e.KeyCode = Keys.Escape Then Close()
        End Sub
    End Class

End Namespace
