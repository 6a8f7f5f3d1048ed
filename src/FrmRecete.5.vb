Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Imports DevExpress.Data
Imports ObredexCommon.Obredex.Core
Imports DevExpress.XtraEditors.Filtering
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.XtraEditors.Repository

Partial Public Class FrmRecete
    Inherits DevExpress.XtraEditors.XtraForm


    Private Sub FrmRecete_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Only an OK answer lets the form close while there are unsaved changes. Any other
            ' answer cancels closing.
            If Bekle Then
                If Msg.Sor("Ekrandaki Bilgi Kayıt Edilmemiş." & vbNewLine &
                           "Yinede Pencereyi Kapatmak İstediğinizden Emin misiniz ...", True) = DialogResult.OK Then
                    e.Cancel = False
                Else
                    e.Cancel = True
                End If
            Else
                e.Cancel = False
            End If
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Any listed header field marks the form unsaved, including values set from code, such as the
    ''' drop handler and pickers. txtmamkod and tree edits are not in this list, so on their own
    ''' they leave Bekle unchanged.
    ''' </summary>
    Private Sub txtreckod_TextChanged(sender As Object, e As EventArgs) _
        Handles txtreckod.TextChanged, txtaciklama.TextChanged, txtaciklama2.TextChanged, txtDepoKodu.TextChanged, txtmamcins.TextChanged, txtmambrm.TextChanged, txtmiktar.TextChanged, txtOzKod1.TextChanged, txtOzKod2.TextChanged, txtOzKod3.TextChanged, txtOzKod4.TextChanged, txtOzKod5.TextChanged, txtaciklama3.TextChanged
        Try
            Bekle = True
        Catch
        End Try
    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Try
            ' Parent -1 adds a new root node with one empty value.
            treelistRecete.AppendNode(New Object() {""}, -1)
        Catch
        End Try
    End Sub

    Private Sub BarButtonItem12_ItemClick_1(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem12.ItemClick
        Try
            treelistRecete.BestFitColumns()
        Catch
        End Try
    End Sub

    Private Sub txtmamkod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtmamkod.ButtonClick
        Try
            Dim Ekle As New ObredexStokForms.FrmListStk(True)
            If Ekle.ShowDialog() = DialogResult.OK Then
                ' Only the first selected stock is used. The unit is matched against the combo's
                ' existing items.
                txtmamkod.Text = Ekle.Result(0).StkKod.Trim
                txtmamcins.Text = Ekle.Result(0).StkCinsi1.Trim
                txtmambrm.SelectedItem = Ekle.Result(0).StkBirim.Trim
            End If
        Catch
        End Try
    End Sub

    Private Sub secStkKod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles secStkKod.ButtonClick
        Try

            If Not treelistRecete.GetFocusedRow Is Nothing Then
                ' A DBNull type becomes 0, so a row with no type opens the stock picker below
                ' rather than the operation-recipe picker.
                Dim Tipi As String = If(IsDBNull(treelistRecete.GetFocusedRowCellValue(TreeListColumn11)), 0, treelistRecete.GetFocusedRowCellValue(TreeListColumn11))
                ' Only type "2" rows take an operation recipe. Those rows also get operation,
                ' station, operation time and setup time. Other rows get only code, name and unit,
                ' and their operation columns keep their old values.
                If Tipi = "2" Then
                    Dim Dlg As New FrmReceteList("", ObredexCommon.Obredex.Enums.ReceteType.Operasyon, True)
                    If Dlg.ShowDialog() = DialogResult.OK Then
                        treelistRecete.SetFocusedRowCellValue(colUrunKodu, Dlg.Result(0).RecKod.Trim)
                        treelistRecete.SetFocusedRowCellValue(colUrunCinsi, Dlg.Result(0).RecAdi)
                        treelistRecete.SetFocusedRowCellValue(colStkBrm, Dlg.Result(0).RecBirim)
                        treelistRecete.SetFocusedRowCellValue(colOperasyon, Dlg.Result(0).RecOperasyon)
                        treelistRecete.SetFocusedRowCellValue(colIstasyon, Dlg.Result(0).RecIstasyon)
                        treelistRecete.SetFocusedRowCellValue(colOprSure, Dlg.Result(0).RecOperasyonSure)
                        treelistRecete.SetFocusedRowCellValue(colSetupSure, Dlg.Result(0).RecSetupSure)
                    End If
                Else
                    Dim Ekle As New ObredexStokForms.FrmListStk(True)
                    If Ekle.ShowDialog() = DialogResult.OK Then
                        treelistRecete.SetFocusedRowCellValue(colUrunKodu, Ekle.Result(0).StkKod.Trim)
                        treelistRecete.SetFocusedRowCellValue(colUrunCinsi, Ekle.Result(0).StkCinsi1)
                        treelistRecete.SetFocusedRowCellValue(colStkBrm, Ekle.Result(0).StkBirim)
                    End If
                End If
            End If
        Catch
        End Try
    End Sub

    Private Sub txtRevizyonKodu_TextChanged(sender As Object, e As EventArgs) Handles txtRevizyonKodu.TextChanged
        Try
            Bekle = True
            ' The revision group is shown only while the revision code is non-blank after
            ' trimming.
            If txtRevizyonKodu.Text.Trim = "" Then
                grpRevizyon.Visible = False
            Else
                grpRevizyon.Visible = True
            End If
        Catch
        End Try
    End Sub

    Public Sub BtnGizle()
        Try
            ' The buttons are enabled only while the recipe code is read-only, that is, for a
            ' recipe that is not being newly entered.
            Dim Goster = txtreckod.ReadOnly
            btnRevizyon.Enabled = Goster
            btnSil.Enabled = Goster
            btnSonraki.Enabled = Goster
            btnOnceki.Enabled = Goster
            btnYazdir.Enabled = Goster
            btnKopyala.Enabled = Goster
        Catch
        End Try
    End Sub

    Private Sub BarButtonItem13_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem13.ItemClick
        Try
            treelistRecete.ExpandAll()
        Catch
        End Try
    End Sub

    Private Sub BarButtonItem15_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem15.ItemClick
        Try
            treelistRecete.CollapseAll()
        Catch
        End Try
    End Sub

    Private Sub TreeList1_BeforeDropNode(sender As Object, e As DevExpress.XtraTreeList.BeforeDropNodeEventArgs) Handles treelistRecete.BeforeDropNode
        Try
            ' Before a drop, the header product fields are filled from the first root node's code,
            ' name, unit and quantity. Null cells become "" or 0. If there is no root node, the
            ' lookup throws and the Catch leaves the header as it was.
            Dim Stok As String = If(IsDBNull(treelistRecete.GetRowCellValue(treelistRecete.Nodes(0), colUrunKodu)), "", treelistRecete.GetRowCellValue(treelistRecete.Nodes(0), colUrunKodu))
            Dim StokCinsi As String = If(IsDBNull(treelistRecete.GetRowCellValue(treelistRecete.Nodes(0), colUrunCinsi)), "", treelistRecete.GetRowCellValue(treelistRecete.Nodes(0), colUrunCinsi))
            Dim Birim As String = If(IsDBNull(treelistRecete.GetRowCellValue(treelistRecete.Nodes(0), colStkBrm)), "", treelistRecete.GetRowCellValue(treelistRecete.Nodes(0), colStkBrm))
            Dim Miktar As Decimal = If(IsDBNull(treelistRecete.GetRowCellValue(treelistRecete.Nodes(0), colURTRECMIKTAR)), 0, treelistRecete.GetRowCellValue(treelistRecete.Nodes(0), colURTRECMIKTAR))

            txtmamkod.Text = Stok
            txtmamcins.Text = StokCinsi
            txtmambrm.SelectedItem = Birim
            txtmiktar.EditValue = Miktar
        Catch
        End Try
    End Sub

    Private Sub BarButtonItem27_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeniTopluStokKarti.ItemClick
        Try
            treelistRecete.FocusedNode = Nothing
            Dim Liste As New List(Of ObredexStokForms.FrmTopluStokKarti.StokKartInfo)
            Dim Nodes = treelistRecete.GetNodeList
            Dim Number As Integer = 0

            ' At least two nodes are needed; an empty tree or a lone node only shows the prompt.
            If Nodes.Count <= 1 Then
                Msg.Mesaj("Lütfen Ürün Girişi Yapınız ...", True)
                treelistRecete.Focus()
                Exit Sub
            End If

            For Each nd As DevExpress.XtraTreeList.Nodes.TreeListNode In Nodes
                Dim Kod As String = If(IsDBNull(nd.Item("URTRECSTKKOD")), "", nd.Item("URTRECSTKKOD"))
                Dim Cins As String = If(IsDBNull(nd.Item("URTRECSTKCINS")), "", nd.Item("URTRECSTKCINS"))
                ' Null sizes become "0", which the implicit conversion turns into Decimal zero.
                ' Null text fields become "".
                Dim En As Decimal = If(IsDBNull(nd.Item("URTRECEN")), "0", nd.Item("URTRECEN"))
                Dim Boy As Decimal = If(IsDBNull(nd.Item("URTRECBOY")), "0", nd.Item("URTRECBOY"))
                Dim Kalinlik As Decimal = If(IsDBNull(nd.Item("URTRECKALINLIK")), "0", nd.Item("URTRECKALINLIK"))
                Dim Birim As String = If(IsDBNull(nd.Item("URTRECSTKBRM")), "", nd.Item("URTRECSTKBRM"))

                ' One entry is added per node in list order, so duplicate codes are passed on as
                ' duplicates.
                Liste.Add(New ObredexStokForms.FrmTopluStokKarti.StokKartInfo With {
                    .Kod = Kod, .Cinsi = Cins, .Kalinlik = Kalinlik, .En = En, .Boy = Boy, .Birim = Birim
                    })
            Next
            Dim Open As New ObredexStokForms.FrmTopluStokKarti(Liste)
            Open.Show()
        Catch ex As Exception
            ' Unlike the other handlers, failures here are reported to the user instead of being
            ' ignored.
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem25_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Me.Close()
        Catch
        End Try
    End Sub

    Private Sub BarButtonItem24_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnListe.ItemClick
        Try
            Dim Bul As New FrmReceteList("", ObredexCommon.Obredex.Enums.ReceteType.Tumu, True)
            If Bul.ShowDialog() = DialogResult.OK Then
                If Bekle Then
                    ' The confirmation comes after a recipe is picked. Cancelling keeps the
                    ' current screen and discards the pick.
                    If Msg.Sor(Msg.AskAdd, True) = DialogResult.OK Then
                        'Stay
                    Else
                        Exit Sub
                    End If
                End If
                ' Only the first selected result is loaded.
                EskiRecete(Bul.Result(0).RecKod.Trim)
            End If
        Catch
        End Try
    End Sub

    Private Sub BarButtonItem21_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnRevizyon.ItemClick
        Try
            If Bekle Then
                If Msg.Sor("Ekrandaki Bilgi Kayıt Edilmemiş.", True) = DialogResult.OK Then
                    'Stay
                Else
                    Exit Sub
                End If
            End If
            If Msg.Sor("Revizyon İşlemini Başlatmak İstediğinizden Emin misiniz ...", True) = DialogResult.OK Then
                ' An existing revision code is kept. Only a blank one takes the current recipe
                ' code, so repeated revisions stay tied to the first code.
                If txtRevizyonKodu.Text.Trim = "" Then txtRevizyonKodu.Text = txtreckod.Text.ToString.Trim
                txtRevizyonTar.EditValue = Now
                ' Clearing the code, and the revision fields above, raise TextChanged and set
                ' Bekle. So Bekle must be reset last, or a fresh revision would prompt as unsaved.
                txtreckod.Text = ""
                ' BtnGizle reads this ReadOnly state, so it must be set before the call. While the
                ' code is editable, revision, delete, navigation, print and copy stay disabled.
                txtreckod.Properties.ReadOnly = False
                BtnGizle()
                txtreckod.Focus()
                Bekle = False
            End If
        Catch
        End Try
    End Sub

    Private Sub BarButtonItem19_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeni.ItemClick
        Try
            ' Opening a new recipe over unsaved changes requires an OK answer.
            If Bekle Then
                If Msg.Sor("Ekrandaki Bilgi Kayıt Edilmemiş." & vbNewLine &
                           "Yinede Yeni Kayıt Açmak İstediğinizden Emin misiniz ...", True) = DialogResult.OK Then
                    'Stay
                Else
                    Exit Sub
                End If
            End If
            YeniRecete()
        Catch ex As Exception
        End Try
    End Sub

End Class
