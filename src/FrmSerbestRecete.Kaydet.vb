Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes
Imports ObredexCommon
Imports ObredexCommon.Obredex.Data.Eta.Manage
Imports ObredexCommon.Obredex.Data.Eta.Models.ModelStokGrup
Imports ObredexSatinAlmaForms

Partial Public Class FrmSerbestRecete
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            If txtTarih.EditValue Is Nothing Then
                txtTarih.EditValue = DateTime.Now
            Else
                If txtTarih.EditValue.ToString() = "" Then
                    txtTarih.EditValue = DateTime.Now
                Else
                    If CDate(txtTarih.EditValue).ToString("yyyyMMdd") < DateTime.Now.ToString("yyyyMMdd") Then
                        If Msg.Sor("Dikkat Fiş Tarihi Bugünden Küçük." + vbCrLf +
                               "Yinede Kayıt İşlemine Devam Etmek İstediğinizden Emin misiniz ...", True) = DialogResult.OK Then
                        Else
                            Exit Sub
                        End If
                    End If
                End If
            End If
            If GridView3.DataRowCount = 0 Then
                Msg.Mesaj("Lütfen Reçete Giriniz ...", True)
                XtraTabControl1.SelectedTabPage = XtraTabPage1
                GridView3.FocusedRowHandle = 0
                Exit Sub
            End If
            Dim RecKod As String
            Dim MamKod As String
            Dim MamMiktar As String
            For i = 0 To GridView3.DataRowCount - 1
                RecKod = GridView3.GetRowCellValue(i, "URTSRECKOD").ToString().Trim()
                MamKod = GridView3.GetRowCellValue(i, "URTSRECMAMKOD").ToString().Trim()
                MamMiktar = If(GridView3.GetRowCellValue(i, "URTSRECMIKTAR").ToString().Trim() = "", 0, CType(GridView3.GetRowCellValue(i, "URTSRECMIKTAR").ToString().Trim(), Decimal))
                If RecKod <> "" And CType(MamMiktar, Double) <= 0 Then
                    Msg.Mesaj("Lütfen Miktar Girişi Yapınız ...", True)
                    GridView3.Focus()
                    GridView3.FocusedRowHandle = i
                    Exit Sub
                End If
                If RecKod = "" And CType(MamMiktar, Double) <> 0 Then
                    Msg.Mesaj("Lütfen Reçete Seçimi Yapınız ...", True)
                    GridView3.Focus()
                    GridView3.FocusedRowHandle = i
                    Exit Sub
                End If
                If RecKod <> "" And MamKod = "" Then
                    Msg.Mesaj("Lütfen Mamül Seçimi Yapınız ...", True)
                    GridView3.Focus()
                    GridView3.FocusedRowHandle = i
                    Exit Sub
                End If
            Next

            'girdi depo
            If txtMamDepo.Text.Trim() = "" Then
                Msg.Mesaj("Lütfen Mamül Depo Seçimi Yapınız ...", True)
                XtraTabControl1.SelectedTabPage = XtraTabPage1
                txtMamDepo.Focus()
                Exit Sub
            End If
            'giriş fis tip
            If txtMamFisTip.EditValue Is Nothing Then
                Msg.Mesaj("Lütfen Mamül Giriş Fiş Tipi Seçimi Yapınız ...", True)
                txtMamFisTip.Focus()
                Exit Sub
            End If

            'çıkış  depo
            If txtCikisDepo.Text.Trim() = "" Then
                Msg.Mesaj("Lütfen Mamül Depo Seçimi Yapınız ...", True)
                XtraTabControl1.SelectedTabPage = XtraTabPage1
                txtCikisDepo.Focus()
                Exit Sub
            End If
            'cikis fıs tip
            If txtcikisFisTip.EditValue Is Nothing Then
                Msg.Mesaj("Lütfen Çıkış Fiş Tipi Seçimi Yapınız ...", True)
                txtcikisFisTip.Focus()
                Exit Sub
            End If

            Dim nodes As List(Of TreeListNode) = treelistSerbestRecete.GetNodeList()

            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
            Baglan.Open()
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = Baglan

            Dim Id As Integer = If(txtId.Text.Trim() = "", 0, txtId.Text.Trim())

            '****eksi bakiye kontrol mamül olmayanlar
            Dim dtGrid As New List(Of STKKART)
            Dim strStokKod As String
            Dim strStokCins As String
            Dim strStokBirim As String
            Dim dBakiye As Decimal
            Dim dMiktar As Decimal
            Dim dKullanilan As New Dictionary(Of String, Decimal)
            For Each node As TreeListNode In nodes
                If node.Nodes.Count = 0 Then
                    strStokKod = If(IsDBNull(node.Item("URTSRECHARSTKKOD")), "", node.Item("URTSRECHARSTKKOD"))
                    strStokCins = If(IsDBNull(node.Item("URTSRECHARSTKCINS")), "", node.Item("URTSRECHARSTKCINS"))
                    strStokBirim = If(IsDBNull(node.Item("URTSRECHARSTKBRM")), "", node.Item("URTSRECHARSTKBRM"))
                    If strStokKod <> "" Then
                        cmd.Parameters.Clear()
                        cmd.CommandText = "select ISNULL(SUM(CASE WHEN STKHARGCFLAG=1 THEN STKHARMIKTAR ELSE 0 END),0) -ISNULL(SUM(CASE WHEN STKHARGCFLAG=2 THEN STKHARMIKTAR ELSE 0 END),0) BAKIYE 
from STKHAR WHERE STKHARSTKKOD=@StokKod AND STKHAROZELFIS=0 AND STKHARANADEPO=@Depo 
AND STKHARREFNO<>@RefNo"
                        cmd.Parameters.AddWithValue("@StokKod", strStokKod)
                        cmd.Parameters.AddWithValue("@Depo", txtCikisDepo.EditValue.ToString())
                        cmd.Parameters.AddWithValue("@RefNo", CStr(If(txtStkCikId.Text.Trim() = "", 0, CInt(txtStkCikId.Text.Trim()))))
                        dBakiye = cmd.ExecuteScalar()
                        dMiktar = If(IsDBNull(node.Item("URTSRECHARMIKTAR")), 0, node.Item("URTSRECHARMIKTAR"))
                        If dKullanilan.ContainsKey(strStokKod) Then dMiktar += dKullanilan(strStokKod)
                        dKullanilan(strStokKod) = dMiktar
                        If (dBakiye - dMiktar) < 0 Then
                            dtGrid.RemoveAll(Function(x) x.STKKOD = strStokKod)
                            dtGrid.Add(New STKKART() With {.STKKOD = strStokKod, .STKCINSI = strStokCins, .STKBIRIM = strStokBirim,
                                                                        .STKBAKIYE = dBakiye, .STKBAKIYE2 = dMiktar, .STKBAKIYE3 = (dBakiye - dMiktar) * (-1)})
                        End If
                    End If
                End If
            Next

            For i = 0 To GridView3.DataRowCount - 1
            Next

            If dtGrid.Count > 0 Then
                Dim f As New FrmSerbestEksikBakiye(txtCikisDepo.EditValue.ToString())
                f.GridControl1.DataSource = dtGrid
                If f.ShowDialog() = DialogResult.OK Then
                Else
                    If Baglan.State = ConnectionState.Open Then
                        Baglan.Close()
                    End If
                    Exit Sub
                End If
            End If

            If Msg.Sor(Msg.AskSave, False) = DialogResult.OK Then
            Else
                If Baglan.State = ConnectionState.Open Then
                    Baglan.Close()
                End If
                Exit Sub
            End If

            Dim tr = Baglan.BeginTransaction()
            cmd.Transaction = tr

            Try
                'Ortak Deger
                Dim strEvrakNo As String = ""
                Dim strSiparisNo As String = txtSiparisNo.Text.Trim()
                Dim strAciklama1 As String = txtAciklama1.Text.Trim()
                Dim strAciklama2 As String = txtAciklama2.Text.Trim()
                Dim strAciklama3 As String = txtAciklama3.Text.Trim()

                Dim strOzKod1 As String = txtOzKod1.Text.Trim()
                Dim strOzKod2 As String = txtOzkod2.Text.Trim()
                Dim strOzKod3 As String = txtOzkod3.Text.Trim()

                Dim iMamulFisTip As Integer = txtMamFisTip.EditValue
                Dim iCikisFisTip As Integer = txtcikisFisTip.EditValue

                Dim strGirisDepo As String = txtMamDepo.EditValue.Trim()
                Dim strCikisDepo As String = txtCikisDepo.EditValue.Trim()

                Dim strStokFiyatFis As String = txtStkFiyTip.Text.Trim()

                Dim iStokGirId As Integer = If(txtStkGirId.Text = "", 0, txtStkGirId.Text.Trim())
                Dim iStokCikId As Integer = If(txtStkCikId.Text = "", 0, txtStkCikId.Text.Trim())

                Dim SRF As New ObredexCommon.Obredex.Convert
                Dim CS As New ObredexCommon.Obredex.Data.Eta.Manage.ManageStok(cmd, ObredexCommon.Islemler.MasterName, ObredexCommon.Islemler.KulKod)

                '***STOK FİŞİ
                Dim stkHarList As List(Of STKHAR) = New List(Of STKHAR)
                Dim Sira As Integer = 1

                Dim GirisRecKod As String
                Dim MamulKod As String
                Dim Aciklama As String
                Dim Birim As String
                Dim GirisMiktar As Decimal
                'GİRİŞ FİŞ
                For i = 0 To GridView3.DataRowCount - 1
                    GirisRecKod = GridView3.GetRowCellValue(i, "URTSRECKOD").ToString().Trim()
                    MamulKod = GridView3.GetRowCellValue(i, "URTSRECMAMKOD").ToString().Trim()
                    Aciklama = GridView3.GetRowCellValue(i, "URTSRECACIKLAMA").ToString().Trim()
                    Birim = GridView3.GetRowCellValue(i, "URTSRECBIRIM").ToString()
                    GirisMiktar = If(GridView3.GetRowCellValue(i, "URTSRECMIKTAR").ToString() = "", 0, CType(GridView3.GetRowCellValue(i, "URTSRECMIKTAR").ToString(), Decimal))

                    If GirisRecKod <> "" Then
                        stkHarList.Add(New STKHAR() With {.STKHARSTKKOD = MamulKod, .STKHARSTKCINS = Aciklama, .STKHARMIKTAR = GirisMiktar, .STKHARSTKBRM = Birim,
                                                    .STKHARANADEPO = strGirisDepo, .STKHARSIRANO = Sira})
                        Sira += 1
                    End If
                Next
                '***ÇIKIŞ FİŞ
                Dim _stkHarList As List(Of STKHAR) = New List(Of STKHAR)

                Dim strEsasStkKod As String
                Dim Reckod1 As String
                Dim RecMamulKod1 As String
                Dim aciklama1 As String
                Dim aciklama2 As String
                Dim Birim1 As String
                Dim Miktar As String
                Dim Miktar2 As String
                Dim Miktar3 As String
                Dim kalınlıkEn As String
                Dim kalınlıkBoy As String
                Dim kalınlıkYuk As String

                '***STOK FİŞİ
                For Each node As TreeListNode In nodes
                    If node.Nodes.Count = 0 Then
                        strEsasStkKod = If(Not IsNothing(node) AndAlso Not IsNothing(node.ParentNode) AndAlso Not IsDBNull(node.ParentNode.Item("URTSRECHARSTKKOD")), node.ParentNode.Item("URTSRECHARSTKKOD").ToString(), "")
                        Reckod1 = If(IsDBNull(node.Item("URTRECSATIRTIP")), "", node.Item("URTRECSATIRTIP"))
                        RecMamulKod1 = If(IsDBNull(node.Item("URTSRECHARSTKKOD")), "", node.Item("URTSRECHARSTKKOD"))
                        aciklama1 = If(IsDBNull(node.Item("URTSRECHARSTKCINS")), "", node.Item("URTSRECHARSTKCINS"))
                        Birim1 = If(IsDBNull(node.Item("URTSRECHARSTKBRM")), "", node.Item("URTSRECHARSTKBRM"))
                        aciklama2 = If(IsDBNull(node.Item("URTRECACIKLAMA")), "", node.Item("URTRECACIKLAMA"))
                        Miktar = SRF.StringToDecimal(If(IsDBNull(node.Item("URTSRECHARMIKTAR")), "", node.Item("URTSRECHARMIKTAR")))
                        Miktar2 = SRF.StringToDecimal(If(IsDBNull(node.Item("URTSRECHARMIKTAR2")), "", node.Item("URTSRECHARMIKTAR2")))
                        Miktar3 = SRF.StringToDecimal(If(IsDBNull(node.Item("URTSRECHARMIKTAR3")), "", node.Item("URTSRECHARMIKTAR3")))
                        kalınlıkEn = SRF.StringToDecimal(If(IsDBNull(node.Item("URTSRECHAREN")), "", node.Item("URTSRECHAREN")))
                        kalınlıkBoy = SRF.StringToDecimal(If(IsDBNull(node.Item("URTSRECHARBOY")), "", node.Item("URTSRECHARBOY")))
                        kalınlıkYuk = SRF.StringToDecimal(If(IsDBNull(node.Item("URTSRECHARKALINLIK")), "", node.Item("URTSRECHARKALINLIK")))
                        _stkHarList.Add(New STKHAR() With {.STKHARSTKKOD = RecMamulKod1, .STKHARSTKCINS = aciklama1, .STKHARSTKBRM = Birim1,
                            .STKHARMIKTAR = Miktar, .STKHARACIKLAMA = strEsasStkKod, .STKHARACIKLAMA1 = aciklama2,
                            .STKHARMIKTAR2 = Miktar2, .STKHARMIKTAR3 = Miktar3, .STKHAREBTEN = kalınlıkEn, .STKHAREBTBOY = kalınlıkBoy, .STKHAREBTYUK = kalınlıkYuk, .STKHARANADEPO = strCikisDepo})
                    End If
                Next

                Dim stkFisList As List(Of STKFIS) = New List(Of STKFIS)
                stkFisList.Add(New STKFIS() With {.STKFISACIKLAMA1 = strAciklama1, .STKFISACIKLAMA2 = strAciklama2, .STKFISACIKLAMA3 = strAciklama3,
                               .STKFISANADEPO = strGirisDepo, .STKFISREFNO = iStokGirId, .STKFISEVRAKNO2 = strEvrakNo,
                               .STKFISKAYNAK = ObredexCommon.Obredex.Enums.Moduller.Uretim, .STKFISISYKOD = ObredexCommon.Islemler.Ozellikler.IsyeriKodu, .STKFISOZKOD1 = txtOzKod1.Text.Trim(),
                               .STKFISOZKOD2 = txtOzkod2.Text.Trim(), .STKFISOZKOD3 = txtOzkod3.Text.Trim(), .STKFISSEVNO = ObredexCommon.Islemler.KulSevNo,
                               .STKFISTAR = txtTarih.EditValue, .STKFISTIPI = iMamulFisTip, .STKHARLIST = stkHarList})

                Dim stkFisList1 As List(Of STKFIS) = New List(Of STKFIS)
                stkFisList1.Add(New STKFIS() With {.STKFISACIKLAMA1 = strAciklama1, .STKFISACIKLAMA2 = strAciklama2, .STKFISACIKLAMA3 = strAciklama3,
                               .STKFISANADEPO = strCikisDepo, .STKFISREFNO = iStokCikId, .STKFISEVRAKNO2 = strEvrakNo,
                               .STKFISKAYNAK = ObredexCommon.Obredex.Enums.Moduller.Uretim, .STKFISISYKOD = ObredexCommon.Islemler.Ozellikler.IsyeriKodu, .STKFISOZKOD1 = txtOzKod1.Text.Trim(),
                               .STKFISOZKOD2 = txtOzkod2.Text.Trim(), .STKFISOZKOD3 = txtOzkod3.Text.Trim(), .STKFISSEVNO = ObredexCommon.Islemler.KulSevNo,
                               .STKFISTAR = txtTarih.EditValue, .STKFISTIPI = iCikisFisTip, .STKHARLIST = _stkHarList})

                cmd.Parameters.Clear()
                iStokGirId = CS.InsertStokFis(ObredexCommon.Islemler.SirketName, stkFisList)(0).RefNo
                iStokCikId = CS.InsertStokFis(ObredexCommon.Islemler.SirketName, stkFisList1)(0).RefNo

                If Id <> 0 Then
                    cmd.Parameters.Clear()
                    cmd.CommandText = "delete from TURTSRECHAR WHERE URTSRECHARFISID=@FisId"
                    cmd.Parameters.AddWithValue("@FisId", Id.ToString())
                    cmd.ExecuteNonQuery()

                    cmd.Parameters.Clear()
                    cmd.CommandText = "DELETE from TURTSREC WHERE URTSRECFISID=@FisId"
                    cmd.Parameters.AddWithValue("@FisId", Id.ToString())
                    cmd.ExecuteNonQuery()

                    cmd.Parameters.Clear()
                    cmd.CommandText = "UPDATE TURTSRECFIS
            SET URTSRECFISTAR=@Tarih,
            URTSRECFISEVRAKNO=@EvrakNo,
            URTSRECFISSIPNO=@SipNo,
            URTSRECFISGIRISDEPO=@GirisDepo,
            URTSRECFISGIRISFISTIP=@GirisFisTip,URTSRECFISCIKISDEPO=@CikisDepo,
            URTSRECFISCIKISFISTIP=@CikisFisTip,URTSRECFISSTKFIYTIP=@StkFiyTip,
            URTSRECFISACIKLAMA1=@Aciklama1,URTSRECFISACIKLAMA2=@Aciklama2,
            URTSRECFISACIKLAMA3=@Aciklama3,URTSRECFISOZKOD1=@OzKod1,
            URTSRECFISOZKOD2=@OzKod2,URTSRECFISOZKOD3=@OzKod3,
            URTSRECFISGIRREFNO=@GirRefNo,URTSRECFISCIKREFNO=@CikRefNo
            WHERE URTSRECFISID=@FisId"
                    cmd.Parameters.AddWithValue("@Tarih", SRF.DateToSting(txtTarih.EditValue.ToString()))
                    cmd.Parameters.AddWithValue("@EvrakNo", strEvrakNo)
                    cmd.Parameters.AddWithValue("@SipNo", strSiparisNo)
                    cmd.Parameters.AddWithValue("@GirisDepo", strGirisDepo)
                    cmd.Parameters.AddWithValue("@GirisFisTip", iMamulFisTip.ToString())
                    cmd.Parameters.AddWithValue("@CikisDepo", strCikisDepo)
                    cmd.Parameters.AddWithValue("@CikisFisTip", iCikisFisTip.ToString())
                    cmd.Parameters.AddWithValue("@StkFiyTip", strStokFiyatFis)
                    cmd.Parameters.AddWithValue("@Aciklama1", strAciklama1)
                    cmd.Parameters.AddWithValue("@Aciklama2", strAciklama2)
                    cmd.Parameters.AddWithValue("@Aciklama3", strAciklama3)
                    cmd.Parameters.AddWithValue("@OzKod1", strOzKod1)
                    cmd.Parameters.AddWithValue("@OzKod2", strOzKod2)
                    cmd.Parameters.AddWithValue("@OzKod3", strOzKod3)
                    cmd.Parameters.AddWithValue("@GirRefNo", iStokGirId.ToString())
                    cmd.Parameters.AddWithValue("@CikRefNo", iStokCikId.ToString())
                    cmd.Parameters.AddWithValue("@FisId", Id.ToString())
                    cmd.ExecuteNonQuery()
                Else
                    cmd.Parameters.Clear()
                    cmd.CommandText = "INSERT INTO TURTSRECFIS(URTSRECFISTAR,URTSRECFISEVRAKNO,URTSRECFISSIPNO,
            URTSRECFISGIRISDEPO,URTSRECFISGIRISFISTIP,
            URTSRECFISCIKISDEPO,
            URTSRECFISCIKISFISTIP,URTSRECFISSTKFIYTIP,URTSRECFISACIKLAMA1,URTSRECFISACIKLAMA2,URTSRECFISACIKLAMA3,URTSRECFISOZKOD1,
            URTSRECFISOZKOD2,
            URTSRECFISOZKOD3,URTSRECFISGIRREFNO,URTSRECFISCIKREFNO)
            VALUES(@Tarih,@EvrakNo,
            @SipNo,
            @GirisDepo,
            @GirisFisTip,@CikisDepo,
            @CikisFisTip,
            @StkFiyTip,@Aciklama1,@Aciklama2,
            @Aciklama3,@OzKod1,@OzKod2,@OzKod3,@GirRefNo,@CikRefNo)
            SELECT SCOPE_IDENTITY()"
                    cmd.Parameters.AddWithValue("@Tarih", SRF.DateToSting(txtTarih.EditValue.ToString()))
                    cmd.Parameters.AddWithValue("@EvrakNo", strEvrakNo)
                    cmd.Parameters.AddWithValue("@SipNo", strSiparisNo)
                    cmd.Parameters.AddWithValue("@GirisDepo", strGirisDepo)
                    cmd.Parameters.AddWithValue("@GirisFisTip", iMamulFisTip.ToString())
                    cmd.Parameters.AddWithValue("@CikisDepo", strCikisDepo)
                    cmd.Parameters.AddWithValue("@CikisFisTip", iCikisFisTip.ToString())
                    cmd.Parameters.AddWithValue("@StkFiyTip", strStokFiyatFis)
                    cmd.Parameters.AddWithValue("@Aciklama1", strAciklama1)
                    cmd.Parameters.AddWithValue("@Aciklama2", strAciklama2)
                    cmd.Parameters.AddWithValue("@Aciklama3", strAciklama3)
                    cmd.Parameters.AddWithValue("@OzKod1", strOzKod1)
                    cmd.Parameters.AddWithValue("@OzKod2", strOzKod2)
                    cmd.Parameters.AddWithValue("@OzKod3", strOzKod3)
                    cmd.Parameters.AddWithValue("@GirRefNo", iStokGirId.ToString())
                    cmd.Parameters.AddWithValue("@CikRefNo", iStokCikId.ToString())
                    Id = cmd.ExecuteScalar()
                End If
                For Each node As TreeListNode In nodes
                    Dim RecSatirTip As String = If(IsDBNull(node.Item("URTSRECHARSATIRTIP")), "", node.Item("URTSRECHARSATIRTIP"))
                    Dim RecHarMamulKod As String = If(IsDBNull(node.Item("URTSRECHARSTKKOD")), "", node.Item("URTSRECHARSTKKOD"))
                    Dim RecHarAciklama As String = If(IsDBNull(node.Item("URTSRECHARSTKCINS")), "", node.Item("URTSRECHARSTKCINS"))
                    Dim RecHarBirim As String = If(IsDBNull(node.Item("URTSRECHARSTKBRM")), "", node.Item("URTSRECHARSTKBRM"))
                    Dim RecHarMiktar As String = SRF.StringToDecimal(If(IsDBNull(node.Item("URTSRECHARMIKTAR")), "", node.Item("URTSRECHARMIKTAR")))
                    Dim RecHarMiktar2 As String = SRF.StringToDecimal(If(IsDBNull(node.Item("URTSRECHARMIKTAR2")), "", node.Item("URTSRECHARMIKTAR2")))
                    Dim RecHarMiktar3 As String = SRF.StringToDecimal(If(IsDBNull(node.Item("URTSRECHARMIKTAR3")), "", node.Item("URTSRECHARMIKTAR3")))
                    Dim RecHarEn As String = SRF.StringToDecimal(If(IsDBNull(node.Item("URTSRECHAREN")), "", node.Item("URTSRECHAREN")))
                    Dim RecHarBoy As String = SRF.StringToDecimal(If(IsDBNull(node.Item("URTSRECHARBOY")), "", node.Item("URTSRECHARBOY")))
                    Dim RecHarKalınlık As String = SRF.StringToDecimal(If(IsDBNull(node.Item("URTSRECHARKALINLIK")), "", node.Item("URTSRECHARKALINLIK")))

                    ' Anahtarlar "0", "0.1" gibi metindir (sütunlar da metin): sayıya çevrilmeden yazılır, yoksa tr-TR'de nokta binlik ayırıcı sayılıp "0.1" 1 olur.
                    Dim RecHarKey As String = If(IsDBNull(node.Item("URTSRECKEY")), "", node.Item("URTSRECKEY"))
                    Dim RecHarParent As String = If(IsDBNull(node.Item("URTSRECPARENT")), "", node.Item("URTSRECPARENT"))

                    cmd.Parameters.Clear()
                    cmd.CommandText = "
            INSERT INTO TURTSRECHAR(URTSRECHARFISID,URTSRECHARSATIRTIP,
            URTSRECHARSTKKOD,URTSRECHARSTKCINS,URTSRECHARSTKBRM,
            URTSRECHARMIKTAR,URTSRECHARMIKTAR2,URTSRECHARMIKTAR3,
            URTSRECHAREN,URTSRECHARBOY,URTSRECHARKALINLIK,
            URTSRECKEY,URTSRECPARENT)
            VALUES(@FisId,
            @SatirTip,@StkKod,
            @StkCins,@StkBrm,
            @Miktar,
            @Miktar2,
            @Miktar3,
            @En,
            @Boy,
            @Kalinlik,
            @Key,@Parent)"
                    cmd.Parameters.AddWithValue("@FisId", Id.ToString())
                    cmd.Parameters.AddWithValue("@SatirTip", RecSatirTip)
                    cmd.Parameters.AddWithValue("@StkKod", RecHarMamulKod)
                    cmd.Parameters.AddWithValue("@StkCins", RecHarAciklama)
                    cmd.Parameters.AddWithValue("@StkBrm", RecHarBirim)
                    cmd.Parameters.AddWithValue("@Miktar", SRF.DecimalToSting(RecHarMiktar))
                    cmd.Parameters.AddWithValue("@Miktar2", SRF.DecimalToSting(RecHarMiktar2))
                    cmd.Parameters.AddWithValue("@Miktar3", SRF.DecimalToSting(RecHarMiktar3))
                    cmd.Parameters.AddWithValue("@En", SRF.DecimalToSting(RecHarEn))
                    cmd.Parameters.AddWithValue("@Boy", SRF.DecimalToSting(RecHarBoy))
                    cmd.Parameters.AddWithValue("@Kalinlik", SRF.DecimalToSting(RecHarKalınlık))
                    cmd.Parameters.AddWithValue("@Key", RecHarKey.ToString())
                    cmd.Parameters.AddWithValue("@Parent", RecHarParent.ToString())

                    cmd.ExecuteNonQuery()
                Next

                For i = 0 To GridView3.DataRowCount - 1
                    Dim Reckod2 As String = GridView3.GetRowCellValue(i, "URTSRECKOD").ToString().Trim()
                    Dim MamulKod2 As String = GridView3.GetRowCellValue(i, "URTSRECMAMKOD").ToString().Trim()
                    If Reckod2.Trim() <> "" And MamulKod2.Trim() <> "" Then
                        Dim RecAciklama As String = GridView3.GetRowCellValue(i, "URTSRECACIKLAMA").ToString().Trim()
                        Dim RecMiktar As Decimal = GridView3.GetRowCellValue(i, "URTSRECMIKTAR")
                        Dim Birim2 As String = GridView3.GetRowCellValue(i, "URTSRECBIRIM").ToString().Trim()
                        cmd.Parameters.Clear()
                        cmd.CommandText = "INSERT INTO TURTSREC(URTSRECFISID,URTSRECKOD,URTSRECACIKLAMA,URTSRECMIKTAR,URTSRECBIRIM,URTSRECMAMKOD) 
                                        VALUES(@FisId,@RecKod,@Aciklama,@Miktar,@Birim,@MamKod)"
                        cmd.Parameters.AddWithValue("@FisId", Id)
                        cmd.Parameters.AddWithValue("@RecKod", Reckod2)
                        cmd.Parameters.AddWithValue("@Aciklama", RecAciklama)
                        cmd.Parameters.AddWithValue("@Miktar", SRF.DecimalToSting((RecMiktar)))
                        cmd.Parameters.AddWithValue("@Birim", Birim2)
                        cmd.Parameters.AddWithValue("@MamKod", MamulKod2)
                        cmd.ExecuteNonQuery()
                    End If
                Next

                txtId.Text = Id.ToString()
                txtStkGirId.Text = iStokGirId
                txtStkCikId.Text = iStokCikId
                txtEvrakNo.Text = strEvrakNo

                tr.Commit()
                If Baglan.State = ConnectionState.Open Then
                    Baglan.Close()
                End If
                Msg.Mesaj(Msg.Saved, False)
            Catch ex As Exception
                Try
                    tr.Rollback()
                Catch ex1 As Exception
                End Try
                If Baglan.State = ConnectionState.Open Then
                    Baglan.Close()
                End If
                Msg.Hata(ex)
            End Try

        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
            Msg.Hata(ex)
        End Try
    End Sub

End Class
