''' <summary>
''' Hosts the MRP records user control and wires its toolbar: the constructor binds the warehouse
''' selector to a repository built on the shared command, Load sets up grid display and layout
''' saving for the current user, and buttons close the form, list records through the control, or
''' export the same grid.
''' </summary>
Public Class FrmMrpKayitlari
    Dim Msg As New ObredexCommon.Obredex.Editors.Messages
    Public Sub New()
        InitializeComponent()
        Dim dal As New ObredexCommon.Obredex.Data.Eta.Repository.Depo(ObredexCommon.Islemler.Command)
        ' The repository object is itself the lookup's data source, and it is assigned before Load
        ' runs.
        UserMRPKayitlari1.txtDepoSecim.Properties.DataSource = dal
    End Sub
    Private Sub FrmMrpKayitlari_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Dim grid As New ObredexCommon.Obredex.Views.Grid(UserMRPKayitlari1.GridViewMRP)
            grid.ListeAyar(60, True)

            ' Layout storage is built from the shared layout path and the current user code.
            Dim layout As ObredexCommon.Obredex.Editors.SaveRestore = New ObredexCommon.Obredex.Editors.SaveRestore(ObredexCommon.Islemler.LayoutPath, ObredexCommon.Islemler.KulKod)
            ' The grid view is passed along with the form's Name.
            layout.EventObject(UserMRPKayitlari1.GridViewMRP, Me.Name)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnKapat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnListele_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnListele.ItemClick
        Try
            UserMRPKayitlari1.Listele()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub btnDisaVer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDisaVer.ItemClick
        Try
            ' Using disposes the export form once the modal dialog closes; the form's caption is
            ' passed along with the grid.
            Using frm As New ObredexForms.FrmExport(UserMRPKayitlari1.GridViewMRP, Text)
                frm.ShowDialog()
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

End Class
