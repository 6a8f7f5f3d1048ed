' Manages the serial numbers of a production order on this form, and colours the recipe tree
' cells. Stored serials are loaded from TURTEMRSERINO, or from one legacy serial if none exist.
' The user can regenerate them in a dialog, the grid rows are rebuilt, and the list is validated
' and inserted during a save. _seriNolari holds the serial strings, _seriDetaylari holds the
' parallel row models with their SIRANO, and _kayitliSeriNolari is the stored baseline that the
' count may not drop below.
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports ObredexCommon
Imports ObredexCommon.Obredex
Imports ObredexCommon.Obredex.Utils
Imports DevExpress.XtraReports.UI
Imports ObredexCommon.Obredex.Forms
Imports ObredexCommon.Obredex.Printing
Imports ObredexCommon.Obredex.Data
Imports ObredexCommon.Obredex.Data.PrileZo.Manage
Imports ObredexCommon.Obredex.Reporting
Imports ObredexCommon.Obredex.Editors
Imports DevExpress.Utils.Menu
Imports System.Text
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTab
Imports System.Data
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraGrid.Columns


Partial Public Class FrmUretimEmri
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Works out the required serial count from the quantity and checks that the serial column
    ''' exists, using a short-lived connection. It then opens the generation dialog with the current
    ''' and stored lists. Only an OK result replaces the list and rebuilds the grid.
    ''' </summary>
    Private Sub btnSeriNoOlustur_Click(sender As Object, e As EventArgs) Handles btnSeriNoOlustur.Click
        Try
            Dim adet As Integer = SeriNoAdetGetir(Convert.ToDecimal(txtMiktar.EditValue))
            ' For example, if 3 serials are stored and the quantity yields 2, this throws; equal
            ' counts are allowed.
            If adet < _kayitliSeriNolari.Count Then
                Throw New ArgumentException("Üretim miktarı kaydedilmiş seri sayısından az olamaz.")
            End If

            ' A SqlConnection throws if Open is called while it is already open, so it is closed
            ' first. The Finally block closes it again, so no connection is held while the dialog
            ' is shown.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim komut As New SqlCommand
            komut.Connection = Baglan
            Try
                If Not UretimEmriSeriNoKolonuHazirMi(komut) Then
                    Throw New InvalidOperationException("Şirket veritabanında 20260925_UretimEmriCokluSeriNo.sql scriptini çalıştırınız.")
                End If
            Finally
                komut.Dispose()
                Baglan.Close()
            End Try

            Using seriNoFrm As New FrmSeriNoOlustur(_seriNolari, _kayitliSeriNolari, adet)
                If seriNoFrm.ShowDialog(Me) = DialogResult.OK Then
                    _seriNolari = seriNoFrm.OlusturulanSeriNolari
                    SeriNoGridiniGuncelle()
                    XtraTabControl1.SelectedTabPage = XtraTabPage4
                End If
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub SeriNoGridiniGuncelle()
        ' The dictionary is keyed case-insensitively, so a serial that reappears in different case
        ' keeps its stored SIRANO and KULLANILDI. Duplicate SERINO values in _seriDetaylari would
        ' make ToDictionary throw.
        Dim kayitlar As Dictionary(Of String, MdlUretimSeriNo) = _seriDetaylari.ToDictionary(Function(s) s.SERINO, StringComparer.OrdinalIgnoreCase)
        ' New serials are numbered after the highest existing SIRANO. For example, with rows 1, 2
        ' and 5, two new serials get 6 and 7. Rows dropped from the list do not lower that
        ' maximum.
        Dim sira As Integer = If(_seriDetaylari.Count = 0, 0, _seriDetaylari.Max(Function(s) s.SIRANO))
        Dim radyolar As New List(Of MdlUretimSeriNo)()
        For Each seriNo As String In _seriNolari
            Dim kayit As MdlUretimSeriNo = Nothing
            If Not kayitlar.TryGetValue(seriNo, kayit) Then
                sira += 1
                kayit = New MdlUretimSeriNo() With {
                    .SIRANO = sira,
                    .SERINO = seriNo,
                    .KULLANILDI = False
                }
            End If
            radyolar.Add(kayit)
        Next
        ' From here _seriDetaylari matches _seriNolari in count and order, and
        ' UretimEmriSeriNolariniKaydet pairs them by index.
        _seriDetaylari = radyolar
        GridControlSeriNo.DataSource = _seriDetaylari
        SeriNoAdetBilgisiniGuncelle()
    End Sub

    Private Sub SeriNoAdetBilgisiniGuncelle() Handles txtMiktar.EditValueChanged
        ' Also fires on quantity edits, so it returns early when the label has not been created.
        If lblSeriNoAdet Is Nothing Then Return
        lblSeriNoAdet.Text = String.Format("Uretim miktari: {0} | Seri sayisi: {1}", txtMiktar.Text, _seriNolari.Count)
    End Sub

    ''' <summary>
    ''' Fills both lists from the stored rows in SIRANO order, but only when the serial column check
    ''' passes. The result becomes the stored baseline, and command parameters are left cleared for
    ''' the caller.
    ''' </summary>
    Private Sub UretimEmriSeriNolariniYukle(ByVal komut As SqlCommand, ByVal id As Integer, ByVal eskiSeri As String)
        _seriNolari.Clear()
        _seriDetaylari.Clear()
        If UretimEmriSeriNoKolonuHazirMi(komut) Then
            komut.Parameters.Clear()
            komut.Parameters.Add("@EmirId", SqlDbType.Int).Value = id
            komut.CommandText = "SELECT SIRANO,SERINO,KULLANILDI FROM " & Islemler.SirketName & ".dbo.TURTEMRSERINO WHERE URTEMRID=@EmirId ORDER BY SIRANO"
            Using rdr As SqlDataReader = komut.ExecuteReader()
                While rdr.Read()
                    Dim seriNo As String = rdr.GetString(1).Trim()
                    _seriNolari.Add(seriNo)
                    _seriDetaylari.Add(New MdlUretimSeriNo() With {
                        .SIRANO = rdr.GetInt32(0),
                        .SERINO = seriNo,
                        .KULLANILDI = rdr.GetBoolean(2)
                    })
                End While
            End Using
        End If
        ' The fallback serial has no detail row, so the grid rebuild gives it SIRANO 1: the
        ' maximum of the empty list is 0, plus 1.
        If _seriNolari.Count = 0 AndAlso Not String.IsNullOrWhiteSpace(eskiSeri) Then
            _seriNolari.Add(eskiSeri.Trim())
        End If
        ' This is a copy, so later edits to _seriNolari do not move the baseline that the click
        ' handler compares against.
        _kayitliSeriNolari = New List(Of String)(_seriNolari)
        komut.Parameters.Clear()
        SeriNoGridiniGuncelle()
    End Sub

    Private Sub UretimEmriSeriNolariniKontrolEt(ByVal komut As SqlCommand, ByVal id As Integer, ByVal adet As Integer)
        SeriNoListeyiDogrula(_seriNolari, adet)
        komut.Parameters.Clear()
        ' Because the lock owner is the transaction, the command must run inside one, and
        ' concurrent saves on this resource wait until it ends. A negative return, after up to 15
        ' seconds, is raised as error 50001. Any ] in the database name is doubled so the
        ' bracketed name stays valid.
        komut.CommandText = "DECLARE @Sonuc INT; EXEC @Sonuc = [" & Islemler.SirketName.Replace("]", "]]") & "].sys.sp_getapplock @Resource=N'TURTEMRSERINO', @LockMode='Exclusive', @LockOwner='Transaction', @LockTimeout=15000; IF @Sonuc<0 THROW 50001, 'Seri numarasi kayit kilidi alinamadi. Tekrar deneyiniz.', 1;"
        komut.ExecuteNonQuery()
        komut.Parameters.Add("@EmirId", SqlDbType.Int).Value = id
        ' Reads every serial stored for the order, from both the serial table and the order header
        ' column. UPDLOCK with HOLDLOCK keeps these rows locked until commit. A stored serial that
        ' is missing from the current list means it was removed, and that is refused.
        komut.CommandText = "SELECT SERINO FROM " & Islemler.SirketName & ".dbo.TURTEMRSERINO WITH(UPDLOCK,HOLDLOCK) WHERE URTEMRID=@EmirId UNION ALL SELECT URTEMRSERINO FROM " & Islemler.SirketName & "..TURTEMRFIS WITH(UPDLOCK,HOLDLOCK) WHERE URTEMRID=@EmirId AND ISNULL(URTEMRSERINO,'')<>''"
        Using kayitli As SqlDataReader = komut.ExecuteReader()
            While kayitli.Read()
                If Not _seriNolari.Contains(kayitli.GetString(0).Trim(), StringComparer.OrdinalIgnoreCase) Then
                    Throw New InvalidOperationException("Kayıtlı seri listesi değişmiş. Üretim emrini yeniden açınız; kayıtlı numaralar silinemez.")
                End If
            End While
        End Using
        ' Each serial is passed to UretimEmriSeriNoMusaitMi with the order id, in case-insensitive
        ' sorted order rather than list order.
        For Each seriNo As String In _seriNolari.OrderBy(Function(s) s, StringComparer.OrdinalIgnoreCase)
            If Not UretimEmriSeriNoMusaitMi(komut, seriNo, id) Then
                Throw New InvalidOperationException(seriNo & " başka bir üretim emrinde kullanılmış. Seri oluşturma ekranından tekrar oluşturunuz.")
            End If
        Next
        komut.Parameters.Clear()
    End Sub

    Private Sub UretimEmriSeriNolariniKaydet(ByVal komut As SqlCommand, ByVal id As Integer, ByVal adet As Integer)
        ' Rows already stored for this order are skipped, so re-saving inserts only new serials
        ' and does not update the SIRANO of existing rows. New rows start with KULLANILDI = 0.
        For i As Integer = 0 To _seriNolari.Count - 1
            komut.Parameters.Clear()
            komut.Parameters.Add("@EmirId", SqlDbType.Int).Value = id
            komut.Parameters.Add("@Sira", SqlDbType.Int).Value = _seriDetaylari(i).SIRANO
            komut.Parameters.Add("@SeriNo", SqlDbType.VarChar, 30).Value = _seriNolari(i)
            komut.CommandText = "IF NOT EXISTS (SELECT 1 FROM " & Islemler.SirketName & ".dbo.TURTEMRSERINO WHERE URTEMRID=@EmirId AND SERINO=@SeriNo) INSERT INTO " & Islemler.SirketName & ".dbo.TURTEMRSERINO (URTEMRID,SIRANO,SERINO,KULLANILDI) VALUES (@EmirId,@Sira,@SeriNo,0)"
            komut.ExecuteNonQuery()
        Next
        komut.Parameters.Clear()
        komut.Parameters.Add("@EmirId", SqlDbType.Int).Value = id
        komut.CommandText = "SELECT COUNT(*) FROM " & Islemler.SirketName & ".dbo.TURTEMRSERINO WHERE URTEMRID=@EmirId"
        ' The stored row count must equal adet. For example, adet 5 with 5 rows passes. Duplicate
        ' serials in the list are inserted only once, so they also fail this check.
        If CInt(komut.ExecuteScalar()) <> adet Then
            Throw New InvalidOperationException("Kaydedilen seri sayısı üretim miktarıyla eşleşmiyor.")
        End If
        komut.Parameters.Clear()
    End Sub

    'Renklendirme kısmı (Tamamlanan ve Alternatif Olan)
    Private Sub TreeList1_NodeCellStyle(sender As Object, e As GetCustomNodeCellStyleEventArgs) Handles TreeListUretimEmri.NodeCellStyle
        ' Every error is swallowed, so a failed lookup leaves the cell with its default look
        ' instead of breaking painting.
        Try
            If e.Node Is Nothing Then Return
            If e.Node.Nodes Is Nothing Then Return

            ' The depot quantity cell turns Success-coloured when it matches the recipe quantity
            ' as text.
            If e.Column.FieldName = "URTRECDEPMIKTAR" Then
                If e.Node IsNot Nothing Then
                    Dim depMiktar As String = If(IsDBNull(e.Node("URTRECDEPMIKTAR")), "", e.Node("URTRECDEPMIKTAR")).ToString().Trim()
                    Dim recMiktar As String = If(IsDBNull(e.Node("URTRECMIKTAR")), "", e.Node("URTRECMIKTAR")).ToString().Trim()
                    ' This is a text comparison, so "5" and "5.00" do not match. If both values
                    ' are null, both become empty and the cell is not coloured.
                    If depMiktar <> "" AndAlso depMiktar = recMiktar Then
                        e.Appearance.BackColor = DevExpress.LookAndFeel.DXSkinColors.FillColors.Success
                        e.Appearance.ForeColor = Color.White
                    End If
                End If
            ElseIf e.Column.FieldName = "URTRECSTKKOD" Then
                ' A Nothing value makes ToString throw, which is caught, so the cell stays
                ' uncoloured. Only codes mapped to True in alternatifStoklar are coloured.
                Dim stokKod As String = e.Node.GetValue("URTRECSTKKOD").ToString()
                If alternatifStoklar.ContainsKey(stokKod) AndAlso alternatifStoklar(stokKod) = True Then
                    e.Appearance.BackColor = DevExpress.LookAndFeel.DXSkinColors.FillColors.Primary   ' Alternatif satırları renklendir
                    e.Appearance.ForeColor = Color.White
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub TreeListUretimEmri_CustomDrawNodeCell(sender As Object, e As CustomDrawNodeCellEventArgs) Handles TreeListUretimEmri.CustomDrawNodeCell
        Try
            ' This runs on every draw of a STKKOD cell, and each call runs a database query
            ' through AlternatifStokVarMi.
            If e.Column.FieldName = "STKKOD" Then
                Dim stokKod As String = e.Node.GetValue("STKKOD").ToString()
                If AlternatifStokVarMi(stokKod) Then
                    e.Appearance.BackColor = Color.Blue
                    e.Appearance.ForeColor = Color.White
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True as soon as any alternative code linked to the stock (STKDETAY rows with
    ''' STKDETTIP 100) has a positive net balance across the depots in dtDepoList. No rows, or any
    ''' exception, yields False.
    ''' </summary>
    Private Function AlternatifStokVarMi(stokKod As String) As Boolean
        Try
            Dim komut As New SqlCommand
            komut.Connection = Baglan
            komut.CommandText = "SELECT T1.STKDETBKOD FROM " & Islemler.SirketName & "..STKDETAY T1 " & _
                                "WHERE T1.STKDETTIP='" & 100 & "'" & _
                                " AND T1.STKDETSKOD=@StokKod"
            komut.Parameters.Add("@StokKod", SqlDbType.NVarChar).Value = stokKod

            Dim statement As String = ""
            For i As Integer = 0 To dtDepoList.Rows.Count - 1
                ' Builds a quoted, comma-separated depot list. For example, D1 and D2 give
                ' 'D1','D2'.
                statement += If(statement = "", "", ",") & "'" & dtDepoList(i)("DEPKOD") & "'"
            Next
            Dim idx As ManageUretim = New ManageUretim(komut, Islemler.MasterName, Islemler.KulKod, Islemler.SirketName)

            Dim dt As New DataTable
            Dim da As New SqlDataAdapter(komut)
            da.Fill(dt)

            ' @StokKod is removed before the command is reused for NetBakiyeGetir.
            komut.Parameters.Clear()
            For i As Integer = 0 To dt.Rows.Count - 1
                Dim detBkod As String = dt(i)("STKDETBKOD").ToString.Trim()
                Dim nBakiye As Integer = idx.NetBakiyeGetir(komut, detBkod, statement)
                If nBakiye > 0 Then
                    Return True
                End If
            Next
        Catch ex As Exception
            Return False
        End Try
    End Function

End Class
