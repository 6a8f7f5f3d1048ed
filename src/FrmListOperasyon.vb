Imports System.Data.SqlClient
Imports ObredexCommon.Islemler

''' <summary>
''' Operasyon seçici. Çift tıklanan ya da Enter'a basılan operasyon Result'a eklenir ve form OK ile kapanır.
''' </summary>
Public Class FrmListOperasyon
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents GridControl1 As New DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewOperasyonList As New DevExpress.XtraGrid.Views.Grid.GridView
    Dim Msg As New ObredexCommon.Obredex.Editors.Messages

    Public Result As New List(Of IResultOperasyon)

    Public Class IResultOperasyon
        Public Property URTROTAKOD As String
        Public Property URTROTAACIKLAMA As String
    End Class

    Public Sub New()
        Text = "Operasyon Listesi"
        Size = New Size(600, 450)
        StartPosition = FormStartPosition.CenterParent
        GridControl1.Dock = DockStyle.Fill
        GridControl1.MainView = GridViewOperasyonList
        GridViewOperasyonList.GridControl = GridControl1
        GridViewOperasyonList.OptionsBehavior.Editable = False
        GridViewOperasyonList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {
            New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = "URTROTAKOD", .Caption = "Operasyon Kodu", .Visible = True, .Width = 150},
            New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = "URTROTAACIKLAMA", .Caption = "Operasyon Adı", .Visible = True, .Width = 400}})
        Controls.Add(GridControl1)
    End Sub

    Private Sub FrmListOperasyon_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Using Baglan As New SqlConnection(Command.Connection.ConnectionString)
                Dim dt As New DataTable
                Call New SqlDataAdapter("SELECT URTROTAKOD, URTROTAACIKLAMA FROM " & SirketName & "..TURTROTA WITH(NOLOCK) ORDER BY URTROTAKOD", Baglan).Fill(dt)
                GridControl1.DataSource = dt
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        If GridViewOperasyonList.FocusedRowHandle < 0 Then Exit Sub
        Result.Add(New IResultOperasyon With {
            .URTROTAKOD = GridViewOperasyonList.GetFocusedRowCellValue("URTROTAKOD").ToString.Trim,
            .URTROTAACIKLAMA = GridViewOperasyonList.GetFocusedRowCellValue("URTROTAACIKLAMA").ToString.Trim})
        DialogResult = DialogResult.OK
    End Sub

    Private Sub GridControl1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        If e.KeyCode = Keys.Escape Then Close()
        If e.KeyCode = Keys.Return Then GridControl1_DoubleClick(sender, e)
    End Sub

End Class
