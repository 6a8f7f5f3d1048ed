' Maintains production operation (route) definitions in the TURTROTA table and the machines linked
' to each one in TURTROTAIST. All database work in the form runs through the one connection field,
' which every method closes if open, reopens and closes again when it is done. The form loads
' active machines into a check grid, fills lookups for quality control, previous and next
' operations and the default station, and binds the operation list through liste. Double-clicking
' a list row loads a record and locks its code, and the save handler uses that lock to choose
' between UPDATE and INSERT. The bekle flag records unsaved edits and is checked before the form's
' contents are replaced.
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex.Editors
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraEditors.Controls
Imports ObredexSatinAlmaForms
Imports ObredexCommon
Imports DevExpress.XtraBars

Public Class FrmOperasyon
    ''' <summary>
    ''' Unsaved-change flag: the TextChanged handler for code and name sets it, and save, Yeni,
    ''' delete and record load clear it; the new-record and double-click handlers ask for
    ''' confirmation while it is True.
    ''' </summary>
    Dim bekle As Boolean = False
    ''' <summary>
    ''' Machine rows plus the MAKCHECK tick column that the grid edits; Yeni, the double-click
    ''' loader and the station button read or reset those ticks, and the station button can replace
    ''' the table.
    ''' </summary>
    Dim dtIstasyon As New DataTable
    ''' <summary>
    ''' Shared by every method here; each one closes it if it is open before opening it, so a
    ''' connection left open by an earlier failure does not block the next call.
    ''' </summary>
    Dim Baglan As New SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)
    Dim Msg As New Messages
    Sub New()
        InitializeComponent()
        If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Baglan.Open()
        Dim cmd As New SqlCommand
        cmd.Connection = Baglan
        ' CAST(0 AS BIT) AS MAKCHECK adds an unchecked boolean column to every machine row, so the
        ' grid shows a check box that starts cleared; only Aktif machines of type 1 are loaded.
        cmd.CommandText = "select CAST(0 AS BIT) AS MAKCHECK,* from " & ObredexCommon.Islemler.SirketName & "..TMAKINE WHERE MAKDURUM='Aktif' AND MAKTIPI=1 ORDER BY MAKDURUM,MAKKOD"
        Dim da As New SqlDataAdapter(cmd)
        da.Fill(dtIstasyon)
        GridControl2.DataSource = dtIstasyon

        ' The adapter keeps a reference to cmd, so changing CommandText here makes the next
        ' da.Fill run the machine-type query.
        cmd.CommandText = "SELECT * FROM " & ObredexCommon.Islemler.SirketName & "..MAKTIP WITH(NOLOCK)  ORDER BY MAKTIPID"
        Dim dt_makinetipi As New DataTable
        da.Fill(dt_makinetipi)

        secIstasyonTipi.DataSource = dt_makinetipi
        secIstasyonTipi.ValueMember = "MAKTIPID"
        secIstasyonTipi.DisplayMember = "MAKTIPACIKLAMA"

        ' KaliteGetir closes and reopens Baglan on its own, and the constructor closes it again
        ' afterwards.
        KaliteGetir()
        If Baglan.State = ConnectionState.Open Then Baglan.Close()
    End Sub
    ''' <summary>
    ''' Binds one result set to both the header editor and the grid's repository editor, so they
    ''' store GRPID and show GRUPACIK alike; errors are reported, not thrown.
    ''' </summary>
    Public Sub KaliteGetir()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = Baglan
            cmd.CommandText = "select GRPID,GRUPACIK from " & ObredexCommon.Islemler.SirketName & "..TKALTANKONT WITH(NOLOCK) "
            Dim dt As New DataTable
            Dim da As New SqlDataAdapter(cmd)
            da.Fill(dt)

            txtKaliteKontrol.Properties.DataSource = dt
            txtKaliteKontrol.Properties.ValueMember = "GRPID"
            txtKaliteKontrol.Properties.DisplayMember = "GRUPACIK"

            secKalKont.DataSource = dt
            secKalKont.ValueMember = "GRPID"
            secKalKont.DisplayMember = "GRUPACIK"
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub BarButtonItem6_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shared by two save buttons; after the commit the clicked item's name decides whether the
    ''' record stays on screen (BarButtonItem1) or the form is cleared for the next entry.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick, BarButtonItem1.ItemClick
        Try
            ' Code, name, kind and depot are required; the first empty one gets a message and
            ' focus, and the save stops.
            If txtoprkod.Text.Trim = "" Then
                Msg.Mesaj("Lütfen Operasyon Kodu Giriniz ...", True)
                txtoprkod.Focus()
                Exit Sub
            End If
            If txtopradi.Text.Trim = "" Then
                Msg.Mesaj("Lütfen Operasyon Adı Giriniz ...", True)
                txtopradi.Focus()
                Exit Sub
            End If
            If txtoprcins.Text.Trim = "" Then
                Msg.Mesaj("Lütfen Operasyon Cinsi Giriniz ...", True)
                txtoprcins.Focus()
                Exit Sub
            End If
            If txtDepo.Text.Trim = "" Then
                Msg.Mesaj("Lütfen Depo Giriniz ...", True)
                txtDepo.Focus()
                Exit Sub
            End If

            ' Clearing the column and find filters makes DataRowCount cover every bound row rather
            ' than only the filtered ones, so the check loop below sees every machine.
            GridViewMakineler.ClearColumnsFilter()
            GridViewMakineler.ClearFindFilter()
            GridViewMakineler.FocusedRowHandle = -1
            txtoprkod.Focus()

            Dim Sayac As Integer = 0
            For a = 0 To GridViewMakineler.DataRowCount - 1
                ' A ticked MAKCHECK converts to the string "True", so a row with a True check
                ' passes and a False or unchecked one is skipped; Sayac counts the ticked rows.
                If GridViewMakineler.GetRowCellValue(a, "MAKCHECK").ToString.Trim = "True" Then
                    If GridViewMakineler.GetRowCellValue(a, "MAKDURUM").ToString.Trim = "Pasif" Then
                        Msg.Mesaj("Pasif Durumdaki Makine Seçimi Yapılamaz ...", True)
                        TabbedControlGroup1.SelectedTabPage = LayoutControlGroup3
                        GridViewMakineler.FocusedRowHandle = a
                        Exit Sub
                    End If
                    Sayac += 1
                End If
            Next
            ' With no machine ticked the user may still go on; any answer other than OK ends the
            ' save before anything is written.
            If Sayac = 0 Then
                If Msg.Sor("Makine Seçimi Yapılmamış." & vbNewLine & "Yinede Kayıt İşlemine Devam Etmek İstediğinizden Emin misiniz...", True) = DialogResult.OK Then
                Else
                    Exit Sub
                End If
            End If

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim CMD As New SqlCommand
            CMD.Connection = Baglan
            If txtDepo.Text.Trim <> "" Then
                ' The depot must already exist in DEPO; the reader is closed in both branches
                ' because the same command is reused for later statements on this connection.
                CMD.CommandText = "SELECT top 1 * FROM " & ObredexCommon.Islemler.SirketName & "..DEPO WITH(NOLOCK) WHERE DEPKOD=@DEPKOD"
                CMD.Parameters.Clear()
                CMD.Parameters.AddWithValue("@DEPKOD", txtDepo.Text.Trim)
                Dim dtr_depo As SqlDataReader = CMD.ExecuteReader
                If dtr_depo.Read() Then
                    dtr_depo.Close()
                Else
                    dtr_depo.Close()
                    Msg.Mesaj("Belirtmiş Olduğunuz Depo Tabloda Kayıtlı Değil ...", True)
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    txtDepo.Text.Trim()
                    Exit Sub
                End If
            End If

            ' The confirmation comes after every check, so declining closes the connection before
            ' the transaction is opened.
            If Msg.Sor(Msg.AskSave, False) = DialogResult.OK Then
            Else
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Exit Sub
            End If

            GridViewMakineler.FocusedRowHandle = -1
            GridViewMakineler.ClearColumnsFilter()
            ' Once the connection has a pending transaction, SqlClient requires each command on it
            ' to carry that transaction, so it is set on CMD before any statement below.
            Dim trns As SqlTransaction = Baglan.BeginTransaction
            CMD.Transaction = trns
            Try
                Dim dtr As SqlDataReader
                ' The code box is read-only only after a record was loaded or saved, so read-only
                ' here means the code already exists and the row is updated.
                If txtoprkod.Properties.ReadOnly = True Then
                    'EĞER TxtOperasyon CONTROLÜ ReadOnly DURUMDA İSE ÜRÜN VARDIR, GÜNCELLEME YAPILACAK

                    CMD.CommandText = "UPDATE TURTROTA
                    SET URTROTAACIKLAMA=@ACIKLAMA,
                    URTROTAISLCINS=@ISLCINS,
                    URTROTAKISAKOD=@KISAKOD,
                    URTROTAGUNCELLEYEN=@GUNCELLEYEN,
                    URTROTAGUNCELLEMETAR=@GUNCELLEMETAR,
                    URTROTADEPO=@DEPO,
                    URTROTAVARSAYILANIST=@VARSAYILANIST,
                    URTROTAKALKONT=@KALKONT,URTROTAONCEKIOPR=@ONCEKIOPR,URTROTASONRAKIOPR=@SONRAKIOPR
                    WHERE URTROTAKOD=@KOD" '''GÜNCELLEME SORGUSU
                    CMD.Parameters.Clear()
                    CMD.Parameters.AddWithValue("@ACIKLAMA", txtopradi.Text.Trim)
                    CMD.Parameters.AddWithValue("@ISLCINS", txtoprcins.Text.Trim)
                    CMD.Parameters.AddWithValue("@KISAKOD", txtKisaKod.Text.Trim)
                    CMD.Parameters.AddWithValue("@GUNCELLEYEN", "" & ObredexCommon.Islemler.KulKod)
                    ' The timestamp is passed as text in yyyyMMdd HH:mm:ss form rather than as a
                    ' DateTime parameter.
                    CMD.Parameters.AddWithValue("@GUNCELLEMETAR", Now.ToString("yyyyMMdd HH:mm:ss"))
                    CMD.Parameters.AddWithValue("@DEPO", txtDepo.Text.Trim)
                    ' Concatenating with "" turns an empty (Nothing) EditValue into an empty
                    ' string, so an unset lookup is stored as "" rather than NULL.
                    CMD.Parameters.AddWithValue("@VARSAYILANIST", "" & txtVarsayilanIstasyon.EditValue)
                    CMD.Parameters.AddWithValue("@KALKONT", "" & txtKaliteKontrol.EditValue)
                    CMD.Parameters.AddWithValue("@ONCEKIOPR", "" & txtOncekiOperasyon.EditValue)
                    CMD.Parameters.AddWithValue("@SONRAKIOPR", "" & txtSonrakiOperasyon.EditValue)
                    CMD.Parameters.AddWithValue("@KOD", txtoprkod.Text.Trim)

                    CMD.ExecuteNonQuery()
                    ' All station links for the code are removed here and rebuilt by the insert
                    ' loop below, so the saved links end up matching the grid rows that loop
                    ' reads.
                    CMD.CommandText = "delete from " & ObredexCommon.Islemler.SirketName & "..TURTROTAIST WHERE URTROTAROTAKOD=@KOD" '''GÜNCELLEME SORGUSU
                    CMD.Parameters.Clear()
                    CMD.Parameters.AddWithValue("@KOD", txtoprkod.Text.Trim)
                    CMD.ExecuteNonQuery()
                Else
                    ''''''EĞER TxtOperasyon readonly DEĞİLSE RECORD EKLENECEK
                    CMD.CommandText = "select * from " & ObredexCommon.Islemler.SirketName & "..TURTROTA where URTROTAKOD=@KOD" '''BURADA TxtOperasyon KODU SERVERDE VAR MI YOK MU KONTROL EDİYORUM EĞER VARSA KULLANICIYA HATA MESAJI GÖNDERİYORUM
                    ' A new code that already exists stops the save: the reader and connection are
                    ' closed and a message is shown.
                    CMD.Parameters.Clear()
                    CMD.Parameters.AddWithValue("@KOD", txtoprkod.Text.Trim())
                    dtr = CMD.ExecuteReader
                    If dtr.Read() Then
                        dtr.Close()
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                        Msg.Mesaj("Belirtmiş Olduğunuz Operasyon Kodu Daha Önce Tanımlanmış ...", True)
                        Exit Sub
                    Else
                        dtr.Close()
                        ' On insert, the creating and updating user and both timestamps get the
                        ' same values.
                        CMD.CommandText = "INSERT INTO TURTROTA(URTROTAKOD, URTROTAACIKLAMA,URTROTAISLCINS,URTROTAKISAKOD, 
URTROTAEKLEYEN, URTROTAGUNCELLEYEN, URTROTAEKLEMETAR, URTROTAGUNCELLEMETAR,URTROTADEPO,URTROTAVARSAYILANIST,URTROTAKALKONT,URTROTAONCEKIOPR,URTROTASONRAKIOPR)
VALUES(@KOD,@ACIKLAMA,@ISLCINS,
@KISAKOD,@EKLEYEN,@GUNCELLEYEN,
@EKLEMETAR,@GUNCELLEMETAR,@DEPO,
@VARSAYILANIST,@KALKONT,@ONCEKIOPR,@SONRAKIOPR)"
                        CMD.Parameters.Clear()
                        CMD.Parameters.AddWithValue("@KOD", txtoprkod.Text.Trim)
                        CMD.Parameters.AddWithValue("@ACIKLAMA", txtopradi.Text.Trim)
                        CMD.Parameters.AddWithValue("@ISLCINS", txtoprcins.Text.Trim)
                        CMD.Parameters.AddWithValue("@KISAKOD", txtKisaKod.Text.Trim)
                        CMD.Parameters.AddWithValue("@EKLEYEN", "" & ObredexCommon.Islemler.KulKod)
                        CMD.Parameters.AddWithValue("@GUNCELLEYEN", "" & ObredexCommon.Islemler.KulKod)
                        CMD.Parameters.AddWithValue("@EKLEMETAR", Now.ToString("yyyyMMdd HH:mm:ss"))
                        CMD.Parameters.AddWithValue("@GUNCELLEMETAR", Now.ToString("yyyyMMdd HH:mm:ss"))
                        CMD.Parameters.AddWithValue("@DEPO", txtDepo.Text.Trim)
                        CMD.Parameters.AddWithValue("@VARSAYILANIST", "" & txtVarsayilanIstasyon.EditValue)
                        CMD.Parameters.AddWithValue("@KALKONT", "" & txtKaliteKontrol.EditValue)
                        CMD.Parameters.AddWithValue("@ONCEKIOPR", "" & txtOncekiOperasyon.EditValue)
                        CMD.Parameters.AddWithValue("@SONRAKIOPR", "" & txtSonrakiOperasyon.EditValue)
                        CMD.ExecuteNonQuery()
                    End If
                End If

                ' Writes one TURTROTAIST row for each row handle that GetSelectedRows returns,
                ' linking the operation code to that row's MAKKOD inside the same transaction.
                For Each i As Integer In GridViewMakineler.GetSelectedRows()
                    CMD.CommandText = "INSERT INTO TURTROTAIST([URTROTAROTAKOD],[URTROTAISTKOD])
VALUES(@KOD,@ISTKOD)"
                    CMD.Parameters.Clear()
                    CMD.Parameters.AddWithValue("@KOD", txtoprkod.Text.Trim)
                    CMD.Parameters.AddWithValue("@ISTKOD", GridViewMakineler.GetRowCellValue(i, "MAKKOD").ToString.Trim)
                    CMD.ExecuteNonQuery()
                Next

                For a = 0 To GridViewMakineler.DataRowCount - 1
                Next

                ' The commit makes the header write, the link deletion and the link inserts
                ' permanent together.
                trns.Commit()
                'Eğer bir hata oluşmadıysa hazırlanan tüm komutlar veritabanına işleniyor ve trans sonlanıyor.
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                ' Compares the clicked item's Name with BarButtonItem1's Name; a match keeps the
                ' record, locks its code and enables delete.
                If e.Item.Name.ToString.Trim = BarButtonItem1.Name Then ''KAYDET KISMINDAN İSE KAYDET && YENİ KISMINDA İSE FALSE
                    Msg.Mesaj(Msg.Saved, False)
                    txtoprkod.Properties.ReadOnly = True
                    BarButtonItem4.Enabled = True
                Else
                    ' Clearing these fields raises TextChanged, which sets bekle to True; the
                    ' reset below after this branch leaves the form marked clean.
                    txtopradi.Text = ""
                    txtoprkod.Text = ""
                    txtKisaKod.Text = ""
                    txtoprcins.Text = ""
                    txtDepo.Text = ""
                    txtSonrakiOperasyon.Text = ""
                    txtOncekiOperasyon.Text = ""
                    txtVarsayilanIstasyon.Text = ""
                    txtKaliteKontrol.Text = ""
                    ' The ticks are cleared through the grid here, while Yeni clears them directly
                    ' in dtIstasyon.
                    For a = 0 To GridViewMakineler.DataRowCount - 1
                        GridViewMakineler.SetRowCellValue(a, "MAKCHECK", False)
                    Next
                    txtoprkod.Properties.ReadOnly = False
                End If
                bekle = False
            Catch ex As Exception
                ' The rollback has its own empty handler, so a failing rollback does not hide the
                ' original error, whose message and stack trace are shown next.
                Try
                    trns.Rollback() 'Yapılan komutlardan biri hata meydana getirdiyse tüm yaptıkları iptal edilmek amacı ile tarnsaksiyon geri alınıyor.
                Catch
                End Try
                Msg.Mesaj(ex.Message & vbNewLine & ex.StackTrace, True)
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
            End Try
            ' The list refreshes after both a commit and a rolled-back failure, but not after the
            ' early exits above.
            liste()
        Catch ex As Exception
            Msg.Hata(ex)
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Asks for confirmation only while there are unsaved edits, then clears the form through Yeni.
    ''' </summary>
    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Try
            If bekle = True Then
                If Msg.Sor("Ekrandaki Bilgi Kayıt Edilmemiş." & vbNewLine & "Yinede Yeni Kayıt Açmak İstediğinizden Emin misiniz ...", True) = DialogResult.OK Then
                Else
                    Exit Sub
                End If
            End If
            Yeni()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Clears every header field and tick, unlocks the code box so the next save inserts, and
    ''' disables delete; bekle is reset last because clearing the text sets it to True.
    ''' </summary>
    Public Sub Yeni()
        Try
            txtopradi.Text = ""
            txtoprkod.Text = ""
            txtoprcins.Text = ""
            txtKisaKod.Text = ""
            txtDepo.Text = ""
            txtOncekiOperasyon.Text = ""
            txtSonrakiOperasyon.Text = ""
            txtKaliteKontrol.Text = ""
            txtVarsayilanIstasyon.Text = ""
            ' Writing to dtIstasyon directly updates every machine row, whatever filter the grid
            ' has.
            For h = 0 To dtIstasyon.Rows.Count - 1
                dtIstasyon(h)("MAKCHECK") = False
            Next
            txtoprkod.Properties.ReadOnly = False
            BarButtonItem4.Enabled = False
            bekle = False
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Runs only while the code box is locked, that is for a loaded or saved record; it removes the
    ''' TURTROTA row by code after confirmation, then unlocks the code box and refreshes the list.
    ''' </summary>
    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Try
            If txtoprkod.Properties.ReadOnly = True Then
                If Msg.Sor("Ekrandaki Bilgiyi Silmek İstediğinizden Emin misiniz ...", True) = DialogResult.OK Then
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()

                    Baglan.Open()
                    Dim cmd As New SqlCommand
                    cmd.Connection = Baglan

                    cmd.CommandText = "delete FROM " & ObredexCommon.Islemler.SirketName & "..TURTROTA WHERE URTROTAKOD=@KOD"
                    cmd.Parameters.AddWithValue("@KOD", txtoprkod.Text.Trim)
                    cmd.ExecuteNonQuery()
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Msg.Mesaj("Ekrandaki Bilgi Başarıyla Silindi ...", False)
                    txtopradi.Text = ""
                    txtoprkod.Text = ""
                    txtDepo.Text = ""
                    txtoprkod.Properties.ReadOnly = False
                    bekle = False
                    liste()
                End If
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Exports the operation list grid under the title "Operasyon Listesi".
    ''' </summary>
    Private Sub LayoutControlGroup2_CustomButtonClick(sender As Object, e As BaseButtonEventArgs) Handles LayoutControlGroup2.CustomButtonClick
        Try
            Dim frm As New ObredexForms.FrmExport(GridViewOperasyonTanim, "Operasyon Listesi")
            frm.ShowDialog()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Loads the focused operation into the form, ticks its linked machines and limits the
    ''' default-station lookup to those machines; it asks first if there are unsaved edits.
    ''' </summary>
    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            If bekle = True Then
                If Msg.Sor("Ekrandaki Bilgi Kayıt Edilmemiş." & vbNewLine & "Yinede Kaydı Açmak İstediğinizden Emin misiniz ...", True) = DialogResult.OK Then
                Else
                    Exit Sub
                End If
            End If
            ' The code is read from the focused list row, so a double click loads whichever row
            ' has focus.
            Dim secilenkod As String = GridViewOperasyonTanim.GetFocusedRowCellValue("URTROTAKOD").ToString.Trim
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = Baglan
            cmd.CommandText = "SELECT * FROM " & ObredexCommon.Islemler.SirketName & "..TURTROTA WHERE URTROTAKOD=@KOD"
            cmd.Parameters.AddWithValue("@KOD", secilenkod)
            Dim dtr As SqlDataReader = cmd.ExecuteReader()
            If dtr.Read Then
                txtoprkod.Text = secilenkod
                txtopradi.Text = dtr("URTROTAACIKLAMA").ToString.Trim
                txtoprcins.Text = dtr("URTROTAISLCINS").ToString.Trim
                txtKisaKod.Text = dtr("URTROTAKISAKOD").ToString.Trim
                txtDepo.Text = dtr("URTROTADEPO").ToString.Trim
                ' These lookups take the stored codes as EditValue; previous and next match
                ' URTROTAKOD from liste, quality control matches GRPID.
                txtVarsayilanIstasyon.EditValue = dtr("URTROTAVARSAYILANIST").ToString.Trim
                txtKaliteKontrol.EditValue = dtr("URTROTAKALKONT").ToString.Trim
                txtOncekiOperasyon.EditValue = dtr("URTROTAONCEKIOPR").ToString.Trim
                txtSonrakiOperasyon.EditValue = dtr("URTROTASONRAKIOPR").ToString.Trim

                dtr.Close()

                ' The adapter reuses cmd, which still holds the @KOD parameter, so the link query
                ' filters by the same code.
                cmd.CommandText = "SELECT * FROM " & ObredexCommon.Islemler.SirketName & "..TURTROTAIST WITH(NOLOCK) WHERE URTROTAROTAKOD=@KOD"
                Dim dt As New DataTable
                Dim da As New SqlDataAdapter(cmd)
                da.Fill(dt)
                ' All ticks are cleared before the loaded links are applied, so ticks from the
                ' previously shown record do not remain.
                For i As Integer = 0 To Me.dtIstasyon.Rows.Count - 1
                    Me.dtIstasyon(i)("MAKCHECK") = False
                Next
                ' This local table hides the dtIstasyon field inside the method; Me.dtIstasyon is
                ' the grid's table, and the local one only feeds the default-station lookup.
                Dim dtIstasyon As New DataTable
                dtIstasyon.Columns.Add("MAKKOD", GetType(String))
                dtIstasyon.Columns.Add("MAKADI", GetType(String))

                ' For each link the first machine with the same trimmed MAKKOD is ticked and
                ' copied into the lookup, e.g. links M01 and M05 with grid rows M01 to M03 tick
                ' and list only M01.
                For k As Integer = 0 To dt.Rows.Count - 1
                    Dim strDt As String
                    strDt = dt(k)("URTROTAISTKOD").ToString.Trim

                    For m = 0 To Me.dtIstasyon.Rows.Count - 1
                        Dim idsdt As String = Me.dtIstasyon(m)("MAKKOD").ToString.Trim
                        If strDt = idsdt Then
                            Me.dtIstasyon(m)("MAKCHECK") = True
                            dtIstasyon.Rows.Add(Me.dtIstasyon(m)("MAKKOD"), Me.dtIstasyon(m)("MAKADI"))
                            Exit For
                        End If
                    Next
                Next
                txtoprkod.Properties.ReadOnly = True
                txtVarsayilanIstasyon.Properties.DataSource = dtIstasyon
                txtVarsayilanIstasyon.Properties.ValueMember = "MAKKOD"
                txtVarsayilanIstasyon.Properties.DisplayMember = "MAKADI"
            Else
                dtr.Close()
            End If

            ' These run whether or not the code was found, so the code box is locked and delete is
            ' enabled in either case.
            bekle = False
            txtoprkod.Properties.ReadOnly = True
            BarButtonItem4.Enabled = True

            txtoprkod.Focus()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the operation list and lookups, then registers both grid views with SaveRestore under
    ''' the form's Name, using LayoutPath and KulKod.
    ''' </summary>
    Private Sub frm_uretim_rota_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            liste()
            ' LayoutSave
            Dim save As New SaveRestore(ObredexCommon.Islemler.LayoutPath, ObredexCommon.Islemler.KulKod)
            save.EventObject(GridViewOperasyonTanim, Name)
            save.EventObject(GridViewMakineler, Name)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Writes 1-based row numbers in the row indicator, e.g. row handle 0 shows "1"; negative
    ''' handles are left as they are.
    ''' </summary>
    Public Sub indicator(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles GridViewOperasyonTanim.CustomDrawRowIndicator
        Try
            Dim view As GridView = CType(sender, GridView)
            If e.Info.IsRowIndicator = True And e.RowHandle >= 0 Then
                e.Info.DisplayText = (e.RowHandle + 1).ToString()
                Dim kont As Boolean = False
                e.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
            End If
        Catch ex As Exception
            Msg.Mesaj(ex.Message, True)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the operation list and the previous and next operation lookups.
    ''' </summary>
    Public Sub liste()
        Try
            ' This query runs on the shared command from ObredexCommon, not on Baglan. The same
            ' query fills the list grid and both the previous and next operation lookups.
            ObredexCommon.Islemler.Command.CommandText = "select * from " & ObredexCommon.Islemler.SirketName & "..TURTROTA WITH(NOLOCK) ORDER BY URTROTAKOD ASC"
            GridControl1.DataSource = ObredexCommon.Obredex.Data.DataFill.Datatable(ObredexCommon.Islemler.Command)
            txtOncekiOperasyon.Properties.DataSource = ObredexCommon.Obredex.Data.DataFill.Datatable(ObredexCommon.Islemler.Command)
            txtSonrakiOperasyon.Properties.DataSource = ObredexCommon.Obredex.Data.DataFill.Datatable(ObredexCommon.Islemler.Command)

            ' Both lookups show the operation description and keep URTROTAKOD, which the save
            ' handler stores in ONCEKIOPR and SONRAKIOPR.
            txtOncekiOperasyon.Properties.DisplayMember = "URTROTAACIKLAMA"
            txtOncekiOperasyon.Properties.ValueMember = "URTROTAKOD"

            txtSonrakiOperasyon.Properties.DisplayMember = "URTROTAACIKLAMA"
            txtSonrakiOperasyon.Properties.ValueMember = "URTROTAKOD"
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Any change to the code or name marks the form unsaved and forces upper case; ToUpper follows
    ''' the current culture, so under a Turkish culture "i" becomes "İ".
    ''' </summary>
    Private Sub txtopradi_TextChanged(sender As Object, e As EventArgs) Handles txtopradi.TextChanged, txtoprkod.TextChanged
        Try
            bekle = True
            Dim txt As DevExpress.XtraEditors.TextEdit
            txt = TryCast(sender, DevExpress.XtraEditors.TextEdit)
            txt.Text = txt.Text.ToUpper()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Rows whose MAKDURUM is Pasif get the skin's critical background and white text; negative
    ''' handles are skipped because they are not data rows.
    ''' </summary>
    Private Sub GridView2_RowStyle(sender As Object, e As RowStyleEventArgs) Handles GridViewMakineler.RowStyle
        Try
            If e.RowHandle >= 0 Then
                If GridViewMakineler.GetRowCellValue(e.RowHandle, "MAKDURUM").ToString.Trim = "Pasif" Then
                    e.Appearance.BackColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Critical
                    e.Appearance.ForeColor = Color.White
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the station definition form in new-record mode as a modal dialog.
    ''' </summary>
    Private Sub BarButtonItem5_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        Try
            Dim frm As New FrmTanIstasyon
            frm.yeni()
            frm.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Rebinds the machine grid to a fresh query result without losing the user's ticks.
    ''' </summary>
    Private Sub btnVarsayilanİstasyon_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtVarsayilanIstasyon.ButtonClick
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = Baglan
            ' This loads a fresh machine table into the grid and carries over the current
            ' machine checks.
            cmd.CommandText = "select CAST(0 AS BIT) AS MAKCHECK,* from " & ObredexCommon.Islemler.SirketName & "..TMAKINE WHERE MAKDURUM='Aktif' AND MAKTIPI=1 ORDER BY MAKDURUM,MAKKOD"
            Dim da As New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            da.Fill(dt)
            ' A tick is carried over when the trimmed MAKKOD matches; machines missing from the
            ' new result lose their tick, and new machines start unchecked.
            For Each eskiSatir As DataRow In dtIstasyon.Rows
                If eskiSatir("MAKCHECK").ToString.Trim = "True" Then
                    For Each yeniSatir As DataRow In dt.Rows
                        If yeniSatir("MAKKOD").ToString.Trim = eskiSatir("MAKKOD").ToString.Trim Then yeniSatir("MAKCHECK") = True
                    Next
                End If
            Next
            ' The field now points to the new table, so Yeni and the double-click loader work on
            ' the rebound rows.
            dtIstasyon = dt
            GridControl2.DataSource = dtIstasyon
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the depot picker and, on OK, copies the first result's DepKod into the depot box.
    ''' </summary>
    Private Sub txtDepo_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtDepo.ButtonClick
        Try
            Dim FrmDepo As New ObredexForms.FrmListDepo(True)
            If FrmDepo.ShowDialog = DialogResult.OK Then
                txtDepo.Text = FrmDepo.Result(0).DepKod
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Exports the operation list grid using the form's title.
    ''' </summary>
    Private Sub btnOprListDisaVer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOprListDisaVer.ItemClick
        Try
            Dim frm As New ObredexForms.FrmExport(GridViewOperasyonTanim, Me.Text)
            frm.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Exports the machine grid using the form's title.
    ''' </summary>
    Private Sub btnMakListDisaVer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMakListDisaVer.ItemClick
        Try
            Dim frm As New ObredexForms.FrmExport(GridViewMakineler, Me.Text)
            frm.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub
End Class
