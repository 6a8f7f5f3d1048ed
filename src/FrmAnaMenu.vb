''' <summary>
''' Üretim modülünün ana penceresi: her ekran için bir menü girişi.
''' </summary>
Public Class FrmAnaMenu
    Inherits Form

    Dim AnaMenu As New MenuStrip

    Public Sub New()
        ' The title uses the company and user name that OturumAc stored in Islemler.
        Text = "MivaNia Üretim - " & ObredexCommon.Islemler.SirketName & " / " & ObredexCommon.Islemler.KulAdi
        Size = New Size(900, 600)
        Dim Tanimlar As New ToolStripMenuItem("Tanımlar")
        ' Each entry passes Ac a lambda that runs the screen's setup call on the new form before
        ' it is shown. Entries that pass Nothing show the form without setup.
        Tanimlar.DropDownItems.Add("Operasyon Tanımları", Nothing, Sub() Ac(Sub(f As FrmOperasyon) f.Yeni()))
        Tanimlar.DropDownItems.Add("Operasyon Grup Tanımları", Nothing, Sub() Ac(Sub(f As FrmOperasyonGrupTan) f.Yeni()))
        Tanimlar.DropDownItems.Add("İstasyon Tanımlama", Nothing, Sub() Ac(Sub(f As FrmTanIstasyon) f.yeni()))
        Tanimlar.DropDownItems.Add("Operatör Tanımları", Nothing, Sub() Ac(Sub(f As FrmOperatorKart) f.Yeni()))
        Tanimlar.DropDownItems.Add("Arıza Tanımları", Nothing, Sub() Ac(Of FrmTanimAriza)(Nothing))
        Tanimlar.DropDownItems.Add("Duruş Tanımları", Nothing, Sub() Ac(Of FrmTanimDurus)(Nothing))
        Dim Uretim As New ToolStripMenuItem("Üretim")
        Uretim.DropDownItems.Add("Üretim Emri", Nothing, Sub()
                                                          Dim EmriTip As New ObredexForms.FrmUrtFisTipList
                                                          ' The document type list is modal. Only on OK is the
                                                          ' work order form opened, with the first selected
                                                          ' type's FisTipNo. Cancelling opens nothing.
                                                          If EmriTip.ShowDialog = DialogResult.OK Then Ac(Sub(f As FrmUretimEmri) f.Yeni(EmriTip.Result(0).FisTipNo))
                                                      End Sub)
        Uretim.DropDownItems.Add("Üretim Emri Operasyon Listesi", Nothing, Sub() Ac(Of FrmUretimEmriOperasyon)(Nothing))
        Uretim.DropDownItems.Add("İş Emri MRP", Nothing, Sub() Ac(Of FrmOnIsEmri)(Nothing))
        ' These lists take an open or closed flag in their constructor, so they are created
        ' directly instead of through Ac, which needs a parameterless constructor.
        Uretim.DropDownItems.Add("Açık İş Emri Listesi", Nothing, Sub() Call New FrmIsEmriHarList(ObredexCommon.Obredex.Enums.Eta.AkFlag.Acik).Show())
        Uretim.DropDownItems.Add("Kapalı İş Emri Listesi", Nothing, Sub() Call New FrmIsEmriHarList(ObredexCommon.Obredex.Enums.Eta.AkFlag.Kapali).Show())
        Uretim.DropDownItems.Add("MRP Kayıtları", Nothing, Sub() Ac(Of FrmMrpKayitlari)(Nothing))
        Dim Recete As New ToolStripMenuItem("Reçete")
        Recete.DropDownItems.Add("Reçete Tanımları", Nothing, Sub() Ac(Sub(f As FrmRecete) f.YeniRecete()))
        ' FrmReceteList also takes constructor arguments: an empty code, all recipe types and
        ' False.
        Recete.DropDownItems.Add("Reçete Listesi", Nothing, Sub() Call New FrmReceteList("", ObredexCommon.Obredex.Enums.ReceteType.Tumu, False).Show())
        Recete.DropDownItems.Add("Genel Reçete Bileşen Listesi", Nothing, Sub() Ac(Of FrmReceteBilesen)(Nothing))
        Recete.DropDownItems.Add("Reçete İzleme", Nothing, Sub() Ac(Of FrmReceteIzle)(Nothing))
        Recete.DropDownItems.Add("Stok Reçete Kullanımı", Nothing, Sub() Ac(Of FrmStokReceteKullanim)(Nothing))
        Recete.DropDownItems.Add("Serbest Reçete", Nothing, Sub() Ac(Sub(f As FrmSerbestRecete) f.Yeni()))
        Recete.DropDownItems.Add("Serbest Reçete Listesi", Nothing, Sub() Ac(Of FrmListSerbestRecete)(Nothing))
        ' The menu bar shows items in the order they are added here: Reçete, Üretim, Tanımlar.
        AnaMenu.Items.Add(Recete)
        AnaMenu.Items.Add(Uretim)
        AnaMenu.Items.Add(Tanimlar)
        Controls.Add(AnaMenu)
        MainMenuStrip = AnaMenu
    End Sub

    ''' <summary>Ekranı oluşturur, açılışta çağrılması gereken hazırlığı yapar ve gösterir.</summary>
    Private Sub Ac(Of T As {Form, New})(hazirla As Action(Of T))
        ' The New constraint allows this construction, and the Form constraint allows Show.
        Dim frm As New T
        If hazirla IsNot Nothing Then hazirla(frm)
        ' Show is modeless, so each click opens another instance and the menu stays usable.
        frm.Show()
    End Sub

End Class
