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
        ''' <summary>
        ''' Kept until Load rather than run here. A derived constructor adds to Parametreler only
        ''' after this base constructor returns.
        ''' </summary>
        Dim Sorgu As String
        Dim Msg As New Messages
        ''' <summary>Sorgunun parametreleri (açılıştan önce eklenir).</summary>
        Protected ReadOnly Parametreler As New List(Of SqlParameter)

        ''' <param name="sutunlar">Sırayla alan adı ve başlığı.</param>
        Protected Sub New(baslik As String, sorgu As String, ParamArray sutunlar As String())
            Me.Sorgu = sorgu
            Text = baslik
            Size = New Size(640, 480)
            StartPosition = FormStartPosition.CenterParent
            ' Lets the form's KeyDown see Enter and Escape even while the grid has focus.
            KeyPreview = True
            Izgara(GridControl1, GridView1, sutunlar)
            btnSec.Text = "Seç"
            btnSec.Dock = DockStyle.Right
            Dim Alt As New Panel With {.Dock = DockStyle.Bottom, .Height = 36, .Padding = New Padding(4)}
            Alt.Controls.Add(btnSec)
            ' The grid is added before the bottom panel so the panel claims its docked strip first
            ' and the grid fills the rest.
            Controls.Add(GridControl1)
            Controls.Add(Alt)
        End Sub

        ''' <summary>Izgarayı görünümüyle birleştirir, salt okunur sütunlarını (alan adı, başlık sırasıyla) ekler.</summary>
        Friend Shared Sub Izgara(grid As GridControl, view As GridView, ParamArray sutunlar As String())
            ' Walks the name/caption pairs. Four strings give i = 0 and 2, so VisibleIndex is 0
            ' and 1. An odd trailing string is ignored, and an empty array adds no columns.
            For i = 0 To sutunlar.Length - 2 Step 2
                view.Columns.Add(New GridColumn With {.FieldName = sutunlar(i), .Caption = sutunlar(i + 1), .Visible = True, .VisibleIndex = i \ 2})
            Next
            ' Read-only cells make a double-click or Enter select a row instead of starting an
            ' edit.
            view.OptionsBehavior.Editable = False
            view.GridControl = grid
            grid.MainView = view
            grid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {view})
            grid.Dock = DockStyle.Fill
        End Sub

        ''' <summary>Seçilen satırı sonuç listesine ekler.</summary>
        Protected MustOverride Sub Secildi(satir As DataRow)

        Private Sub FrmSecimListesi_Load(sender As Object, e As EventArgs) Handles Me.Load
            Try
                ' Runs on Load, after the derived constructor has filled Parametreler. On failure
                ' the error is shown and the grid stays empty.
                Dim Komut As New SqlCommand(Sorgu, Islemler.Command.Connection)
                Komut.Parameters.AddRange(Parametreler.ToArray)
                GridControl1.DataSource = DataFill.Datatable(Komut)
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub

        Private Sub Sec()
            ' A negative handle means no data row is focused, as in an empty grid, so nothing
            ' happens.
            If GridView1.FocusedRowHandle < 0 Then Exit Sub
            Secildi(GridView1.GetDataRow(GridView1.FocusedRowHandle))
            ' Secildi runs first so the subclass's result list is filled before setting
            ' DialogResult closes the modal form.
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
            ' Closes without OK, so the caller should not read a result.
            If e.KeyCode = Keys.Escape Then Close()
        End Sub
    End Class

End Namespace
