' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Imports DevExpress.XtraEditors
Imports ObredexCommon.Obredex.Editors

Namespace ObredexSatinAlmaForms

    ''' <summary>Toplu satınalma talebi girişi: UserTopluTalep1'deki satırları Kaydet ile yazar ve pencereyi OK ile kapatır.</summary>
    Public Class FrmSatTalepGirisTop
        Inherits XtraForm

        ''' <summary>
        ''' Provides the editable talep table (Talep) and the save call (Kaydet), whose result is
        ''' checked in btnKaydet_Click.
        ''' </summary>
        Public UserTopluTalep1 As New userTopluTalep
        Public WithEvents btnKaydet As New SimpleButton
        ''' <summary>
        ''' Zero height keeps the base form without a header. A derived form enlarges it and places
        ''' its editors on it.
        ''' </summary>
        Protected Ust As New Panel With {.Dock = DockStyle.Top, .Height = 0}
        Protected Msg As New Messages

        Public Sub New()
            Text = "Satınalma Talebi"
            Size = New Size(900, 520)
            StartPosition = FormStartPosition.CenterParent
            ' Lets the form catch F2 and Escape wherever focus is.
            KeyPreview = True
            UserTopluTalep1.Dock = DockStyle.Fill
            UserTopluTalep1.BildirimOwnerAyarla(Me)
            btnKaydet.Text = "Kaydet" : btnKaydet.Dock = DockStyle.Right
            Dim Alt As New Panel With {.Dock = DockStyle.Bottom, .Height = 36, .Padding = New Padding(4)}
            Alt.Controls.Add(btnKaydet)
            Controls.Add(UserTopluTalep1)
            ' The add order makes the bottom and top panels dock before the editor fills the space
            ' left.
            Controls.Add(Ust)
            Controls.Add(Alt)
        End Sub

        ''' <summary>Kaydetmeden önce satırlara başlık bilgilerini yazar.</summary>
        Protected Overridable Sub BaslikYaz(talep As DataTable)
        End Sub

        Private Sub btnKaydet_Click(sender As Object, e As EventArgs) Handles btnKaydet.Click
            Try
                ' BaslikYaz must run before Kaydet so the header values are in the rows being
                ' saved. It is skipped when Talep returns Nothing.
                If UserTopluTalep1.Talep() IsNot Nothing Then BaslikYaz(UserTopluTalep1.Talep())
                ' A count of zero is treated as no rows entered: a message is shown and the form
                ' stays open.
                If UserTopluTalep1.Kaydet() = 0 Then
                    Msg.Mesaj("Lütfen Talep Satırı Giriniz ...", True)
                    Exit Sub
                End If
                DialogResult = DialogResult.OK
            Catch ex As Exception
                ' On an exception the error is shown and the form stays open without OK.
                Msg.Hata(ex)
            End Try
        End Sub

        Private Sub FrmSatTalepGirisTop_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
            ' F2 goes through PerformClick so it follows the same save path as the button.
            If e.KeyCode = Keys.F2 Then btnKaydet.PerformClick()
            If e.KeyCode = Keys.Escape Then Close()
        End Sub
    End Class

End Namespace
