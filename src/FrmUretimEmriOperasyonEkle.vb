' Adds a new production operation row to TURTEMRISOPR by copying the work order, recipe, stock and
' unit fields of an existing operation, and places it in sequence before a chosen following
' operation or after the last one. On save it checks that the sequence-number columns exist, reads
' the route rows for both entered codes and the source operation, asks for confirmation, computes
' a sequence number, inserts the row, then writes a log and a notification. All of these share one
' SqlCommand on one connection. Computing the sequence number may renumber every sibling operation
' in steps of 10, in both TURTEMRISOPR and TURTISHAR.
Imports ObredexCommon.ToOpenCheakBilgi
Imports ObredexCommon.Obredex.Data.Eta.Models
Imports ObredexCommon.Obredex.Data.PrileZo.Manage
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Enums
Imports ObredexCommon
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Controls
Imports ObredexCommon.Obredex.Model
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon.Obredex.Data.Eta

Public Class FrmUretimEmriOperasyonEkle
    ''' <summary>
    ''' Id of the existing TURTEMRISOPR row that supplies the work order, recipe and stock fields of
    ''' the new row; 0 until the constructor sets it.
    ''' </summary>
    Dim OperasyonId As Integer = 0
    ''' <summary>
    ''' One connection per form, opened at the start of each save and closed on the success path or
    ''' on an early exit.
    ''' </summary>
    Dim Baglan As SqlConnection = New SqlConnection(Islemler.Command.Connection.ConnectionString)
    Dim Msg As Obredex.Editors.Messages = New Obredex.Editors.Messages(Islemler.ApplicationName)
    Dim IsFisTipGenel As Obredex.Data.Eta.Models.MdlFisTip.UretimGenel
    Dim IsFisTip As Obredex.Data.Eta.Models.MdlFisTip.Uretim
    ''' <summary>
    ''' Formats the date and quantity as strings that are concatenated straight into the INSERT
    ''' text.
    ''' </summary>
    Dim con As New ObredexCommon.Obredex.Convert

    ''' <summary>
    ''' The caller passes the id of the operation row to copy; the form does nothing else with it
    ''' until save.
    ''' </summary>
    Public Sub New(ByVal _OperasyonId As Integer)
        ' Bu çağrı tasarımcı tarafından gereklidir.
        InitializeComponent()

        ' Bu çağrıdan sonra InitializeComponent() ekleyin.
        OperasyonId = _OperasyonId

    End Sub

    Private Sub btnKaydet_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKaydet.ItemClick
        Try
            If txtOperasyonKodu.Text.Trim() = "" Then
                Msg.Mesaj("Lütfen Operasyon Kodu Giriniz ...", True)
                txtOperasyonKodu.Focus()
                Exit Sub
            End If

            ' Closing first lets Open succeed on a retry, because the catch below leaves the
            ' connection as it was when the exception happened.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim komut As SqlCommand
            komut = New SqlCommand
            komut.Connection = Baglan

            ' Runs before any reads so a database without the sequence columns stops here, not
            ' later at the INSERT or the renumbering UPDATEs.
            If OperasyonSiraNoKolonlariHazirMi(komut) = False Then
                Msg.Mesaj("Operasyon sıra no altyapısı hazır değil. Lütfen 20260922_OperasyonSiraNo.sql scriptini çalıştırınız ...", True)
                Baglan.Close()
                Exit Sub
            End If

            komut.Parameters.Clear()
            ' Route row of the operation being added; row 0 is read later without a count check,
            ' so a code with no route ends in the catch and its error message.
            komut.CommandText = "SELECT TOP 1 * FROM " & Islemler.SirketName & "..TURTROTA WHERE URTROTAKOD=@OperasyonKodu"
            komut.Parameters.AddWithValue("@OperasyonKodu", txtOperasyonKodu.Text.Trim)
            Dim URTROTA As New DataTable
            Dim dr As SqlDataAdapter = New SqlDataAdapter(komut)
            dr.Fill(URTROTA)

            Dim URTROTASON As New DataTable
            komut.Parameters.Clear()
            ' Same query for the following operation; a blank code returns no rows, which later
            ' code treats as having no following operation.
            komut.CommandText = "SELECT TOP 1 * FROM " & Islemler.SirketName & "..TURTROTA WHERE URTROTAKOD=@OperasyonKodu"
            komut.Parameters.AddWithValue("@OperasyonKodu", txtSonrakiOperasyonKodu.Text.Trim)
            Dim dr1 As SqlDataAdapter = New SqlDataAdapter(komut)
            dr1.Fill(URTROTASON)

            komut.Parameters.Clear()
            ' Source operation row whose order, recipe and stock values are copied and whose
            ' siblings are sequenced.
            komut.CommandText = "SELECT TOP 1 * FROM " & Islemler.SirketName & "..TURTEMRISOPR WITH(NOLOCK)" & " WHERE URTEMRISOPRID =" & OperasyonId & ""
            Dim URTEMRISOPR As New DataTable
            Dim adp As SqlDataAdapter = New SqlDataAdapter(komut)
            adp.Fill(URTEMRISOPR)

            ' Only OK continues; any other answer closes the connection and leaves without writing
            ' anything.
            If Msg.Sor(URTEMRISOPR(0)("URTEMRISOPRBILKOD") & " Kodlu Stok İçin Yeniden Operasyon Eklemek İstediğinie Emin Misiniz ...", False) = Windows.Forms.DialogResult.OK Then
            Else
                Baglan.Close()
                Exit Sub
            End If


            Dim URTEMRISOPRISFISID As Integer = URTEMRISOPR(0)("URTEMRISOPRISFISID")
            Dim URTEMRISOPREMRID As Integer = URTEMRISOPR(0)("URTEMRISOPREMRID")
            Dim URTEMRISOPRISEMRNO As String = URTEMRISOPR(0)("URTEMRISOPRISEMRNO")
            Const URTEMRISOPRTAKIPNO As String = ""
            Dim URTEMRISOPRTAR As String = con.DateToSting(Now)
            Dim URTEMRISOPRDEPOKOD As String
            ' Depot choice: the following route's depot if it has a non-blank one, an empty string
            ' if it has a null or blank one, and only when no following route row exists, the
            ' product depot of the source row's work order.
            If URTROTASON.Rows.Count > 0 Then
                If Not IsDBNull(URTROTASON(0)("URTROTADEPO")) Then
                    If URTROTASON(0)("URTROTADEPO").ToString.Trim = "" Then
                        URTEMRISOPRDEPOKOD = "" 'Market Emir Fişinde Depo Yoksa Depo Kodu Aktarılmıyor.
                    Else
                        URTEMRISOPRDEPOKOD = URTROTASON(0)("URTROTADEPO")
                    End If
                Else
                    URTEMRISOPRDEPOKOD = "" 'Market Emir Fişinde Depo Yoksa Depo Kodu Aktarılmıyor.
                End If
            Else
                ' TURTEMRFIS has no company prefix, so it resolves in the connection's current
                ' database; if no row is found, ExecuteScalar gives Nothing, which the If at the
                ' @DEPOKOD parameter turns into an empty string.
                komut.CommandText = "SELECT TOP 1 URTEMRMAMDEPO FROM TURTEMRFIS WHERE URTEMRID=(SELECT URTEMRISOPREMRID FROM " & Islemler.SirketName & "..TURTEMRISOPR WITH(NOLOCK)
                    WHERE URTEMRISOPRID=" & OperasyonId & ")"
                URTEMRISOPRDEPOKOD = komut.ExecuteScalar
            End If

            Dim URTEMRISOPRRECKOD As String = URTEMRISOPR(0)("URTEMRISOPRRECKOD")
            Dim URTEMRISOPRUSTRECKOD As String = URTEMRISOPR(0)("URTEMRISOPRUSTRECKOD")
            Dim URTEMRISOPRBILKOD As String = URTEMRISOPR(0)("URTEMRISOPRBILKOD")
            Dim URTEMRISOPRBILCINS As String = URTEMRISOPR(0)("URTEMRISOPRBILCINS")
            Dim URTEMRISOPRBILBRM As String = URTEMRISOPR(0)("URTEMRISOPRBILBRM")
            ' Quantity is formatted by the converter and placed unquoted in VALUES.
            Dim URTEMRISOPRMIKTAR As String = con.DecimalToSting(CDec(URTEMRISOPR(0)("URTEMRISOPRMIKTAR")))
            ' Station and operation code come from the entered route, not from the copied row.
            Dim URTEMRISOPRISTASYON As String = URTROTA(0)("URTROTAVARSAYILANIST")
            Dim URTEMRISOPROPERASYON As String = URTROTA(0)("URTROTAKOD")
            Dim URTEMRISOPRSONOPERASYON As String
            ' A following operation code is kept only when its route row exists and the code is
            ' non-blank; an empty result makes the sequence number go after the last sibling.
            If URTROTASON.Rows.Count > 0 Then
                If Not IsDBNull(URTROTASON(0)("URTROTAKOD")) Then
                    If URTROTASON(0)("URTROTAKOD").ToString.Trim = "" Then
                        URTEMRISOPRSONOPERASYON = ""
                    Else
                        URTEMRISOPRSONOPERASYON = URTROTASON(0)("URTROTAKOD")
                    End If
                Else
                    URTEMRISOPRSONOPERASYON = ""
                End If
            Else
                URTEMRISOPRSONOPERASYON = ""
            End If

            Dim URTEMRISOPRACIKLAMA As String = txtAciklama.Text.Trim
            ' Must run before the INSERT: it reads the existing siblings and may issue UPDATEs on
            ' the same command, which clears the parameters the INSERT needs.
            Dim URTEMRISOPRSIRANO As Integer = YeniOperasyonSiraNoGetir(komut, URTEMRISOPR.Rows(0), URTEMRISOPRSONOPERASYON)

            komut.Parameters.Clear()
            ' SCOPE_IDENTITY returns the new row's id; start, end and duration columns are filled
            ' with empty strings.
            komut.CommandText = "INSERT INTO " & Islemler.SirketName & "..TURTEMRISOPR (URTEMRISOPRISFISID, URTEMRISOPREMRID, URTEMRISOPRTAKIPNO, URTEMRISOPRISEMRNO, 
           URTEMRISOPRTAR, URTEMRISOPRDEPOKOD, URTEMRISOPRRECKOD, URTEMRISOPRUSTRECKOD,
           URTEMRISOPRBILKOD, URTEMRISOPRBILCINS, URTEMRISOPRBILBRM, URTEMRISOPRMIKTAR,
           URTEMRISOPRISTASYON, URTEMRISOPROPERASYON, URTEMRISOPRSONOPERASYON, URTEMRISOPRACIKLAMA,
           URTEMRISOPRBASTAR, URTEMRISOPRBITTAR, URTEMRISOPRSURE, URTEMRISOPREKSURE, URTEMRISOPRSIRANO)
           VALUES ('" & URTEMRISOPRISFISID & "','" & URTEMRISOPREMRID & "', '" & URTEMRISOPRTAKIPNO & "', @ISEMRNO,
           '" & URTEMRISOPRTAR & "', @DEPOKOD, @RECKOD, @USTRECKOD,
            @BILKOD, @BILCINS, @BILBRM, " & URTEMRISOPRMIKTAR & ",
            @ISTASYON, @OPERASYON, @SONOPERASYON, @ACIKLAMA,
             '', '', '', '', " & URTEMRISOPRSIRANO & ") Select SCOPE_IDENTITY()"
            ' If(x, "") sends an empty string instead of Nothing, so AddWithValue gets a value it
            ' can type.
            komut.Parameters.AddWithValue("@ISEMRNO", If(URTEMRISOPRISEMRNO, ""))
            komut.Parameters.AddWithValue("@DEPOKOD", If(URTEMRISOPRDEPOKOD, ""))
            komut.Parameters.AddWithValue("@RECKOD", If(URTEMRISOPRRECKOD, ""))
            komut.Parameters.AddWithValue("@USTRECKOD", If(URTEMRISOPRUSTRECKOD, ""))
            komut.Parameters.AddWithValue("@BILKOD", If(URTEMRISOPRBILKOD, ""))
            komut.Parameters.AddWithValue("@BILCINS", If(URTEMRISOPRBILCINS, ""))
            komut.Parameters.AddWithValue("@BILBRM", If(URTEMRISOPRBILBRM, ""))
            komut.Parameters.AddWithValue("@ISTASYON", If(URTEMRISOPRISTASYON, ""))
            komut.Parameters.AddWithValue("@OPERASYON", If(URTEMRISOPROPERASYON, ""))
            komut.Parameters.AddWithValue("@SONOPERASYON", If(URTEMRISOPRSONOPERASYON, ""))
            komut.Parameters.AddWithValue("@ACIKLAMA", If(URTEMRISOPRACIKLAMA, ""))

            ' New operation id, used as the record reference in the log entry.
            Dim Id As Integer = komut.ExecuteScalar
            komut.Parameters.Clear()

            'Loglama
            '----------------------------------------------------------
            Dim IsFisTipLog As New Obredex.Data.PrileZo.Manage.ManageUretim(komut, Islemler.MasterName, Islemler.KulKod, Islemler.SirketName)

            'İşlem Loglaması
            IsFisTipLog.InsertUrtLog(Now, Obredex.Enums.UrtLogKonu.HamYarımamulDepoTransfer,
                                     URTEMRISOPRBILKOD, "", URTEMRISOPREMRID, Id, Islemler.KulKod,
                                     URTEMRISOPRISEMRNO & " İş Emri Numaralı Yarı Mamül İçin Yeni Operasyon Eklendi.", "", "",
                                     "", "", 0, 0, 0, 0, 0, "")
            'İşlem Bildirimi
            '------------------------------------------------------------------------------------------
            Dim Bildirim = New ManageBildirim(komut, Islemler.MasterName, Islemler.KulKod, Islemler.KulAdi, Islemler.SirketName)
            ' Log and notification reuse the open command after the INSERT has already run on its
            ' own, so an exception here reaches the catch with the new row saved.
            Bildirim.BildirimYaz(BildirimIslem.Uretim, 3, NotifyType.BaskaKonu, URTEMRISOPRBILKOD, URTEMRISOPREMRID, "")
            '-------------------------------------------------------------------------------------------

            DialogResult = System.Windows.Forms.DialogResult.OK
            ' DialogResult OK tells the caller a row was added; the connection is closed only on
            ' this path.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' True only when both URTEMRISOPRSIRANO and URTISHARSIRANO exist, since COL_LENGTH gives NULL
    ''' for a missing column; the catch rethrows unchanged.
    ''' </summary>
    Private Function OperasyonSiraNoKolonlariHazirMi(komut As SqlCommand) As Boolean
        Try
            komut.Parameters.Clear()
            komut.CommandText = "SELECT CASE WHEN COL_LENGTH('" & Islemler.SirketName & "..TURTEMRISOPR','URTEMRISOPRSIRANO') IS NOT NULL AND COL_LENGTH('" & Islemler.SirketName & "..TURTISHAR','URTISHARSIRANO') IS NOT NULL THEN 1 ELSE 0 END"
            Return CInt(komut.ExecuteScalar()) = 1
        Catch
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Siblings are rows sharing order id, recipe, parent recipe, stock code, kind and unit with
    ''' the source row, ordered by sequence with zero or negative values last, then by id. The
    ''' result falls midway between the following operation and the sibling just before it, or is 10
    ''' past the largest sequence when there is no following operation.
    ''' </summary>
    Private Function YeniOperasyonSiraNoGetir(komut As SqlCommand, isEmriSatiri As DataRow, sonrakiOperasyonKodu As String) As Integer
        Dim operasyonlar As New DataTable
        komut.Parameters.Clear()
        komut.CommandText = "SELECT URTEMRISOPRID,URTEMRISOPROPERASYON,ISNULL(URTEMRISOPRSIRANO,0) AS URTEMRISOPRSIRANO" &
                " FROM " & Islemler.SirketName & "..TURTEMRISOPR WITH(NOLOCK) WHERE URTEMRISOPREMRID=@EmirId" &
                " AND URTEMRISOPRRECKOD=@ReceteKodu AND URTEMRISOPRUSTRECKOD=@UstReceteKodu" &
                " AND URTEMRISOPRBILKOD=@StokKodu AND URTEMRISOPRBILCINS=@StokCinsi" &
                " AND URTEMRISOPRBILBRM=@Birim ORDER BY CASE WHEN ISNULL(URTEMRISOPRSIRANO,0)<=0 THEN 2147483647 ELSE URTEMRISOPRSIRANO END,URTEMRISOPRID"
        komut.Parameters.AddWithValue("@EmirId", Convert.ToInt32(isEmriSatiri("URTEMRISOPREMRID")))
        komut.Parameters.AddWithValue("@ReceteKodu", Convert.ToString(isEmriSatiri("URTEMRISOPRRECKOD")))
        komut.Parameters.AddWithValue("@UstReceteKodu", Convert.ToString(isEmriSatiri("URTEMRISOPRUSTRECKOD")))
        komut.Parameters.AddWithValue("@StokKodu", Convert.ToString(isEmriSatiri("URTEMRISOPRBILKOD")))
        komut.Parameters.AddWithValue("@StokCinsi", Convert.ToString(isEmriSatiri("URTEMRISOPRBILCINS")))
        komut.Parameters.AddWithValue("@Birim", Convert.ToString(isEmriSatiri("URTEMRISOPRBILBRM")))

        Dim dr As New SqlDataAdapter(komut)
        dr.Fill(operasyonlar)

        ' With no matching siblings the first sequence number is 10.
        If operasyonlar.Rows.Count = 0 Then Return 10

        Dim siraNolari As New HashSet(Of Integer)()
        Dim siraNoGecersizVeyaCakisiyor As Boolean = False
        For Each operasyonSatiri As DataRow In operasyonlar.Rows
            Dim operasyonSiraNosu As Integer = Convert.ToInt32(operasyonSatiri("URTEMRISOPRSIRANO"))
            ' HashSet.Add returns False on a repeat, so a zero, negative or duplicate number stops
            ' the scan and triggers renumbering.
            If operasyonSiraNosu <= 0 OrElse Not siraNolari.Add(operasyonSiraNosu) Then
                siraNoGecersizVeyaCakisiyor = True
                Exit For
            End If
        Next

        If siraNoGecersizVeyaCakisiyor Then
            ' Example: ids 1, 2, 3 with numbers 10, 0, 10 are ordered 1, 3, 2 by the query and
            ' become 10, 20, 30.
            OperasyonSiraNumaralariniYenidenDuzenle(komut, operasyonlar, Convert.ToInt32(isEmriSatiri("URTEMRISOPREMRID")))
        End If

        Dim seciliOperasyonId As Integer = Convert.ToInt32(isEmriSatiri("URTEMRISOPRID"))
        Dim seciliOperasyonSiraNosu As Integer = OperasyonSiraNoBul(operasyonlar, seciliOperasyonId)
        ' The following operation is found by code, preferring a match placed after the source
        ' operation.
        Dim sonrakiOperasyonSiraNosu As Integer = OperasyonSiraNoBul(operasyonlar, sonrakiOperasyonKodu, seciliOperasyonSiraNosu)

        ' Finds the largest sibling number below the following operation; 0 when the following
        ' operation is first.
        If sonrakiOperasyonSiraNosu > 0 Then
            Dim siradakiOnceOperasyonNosu As Integer = 0
            For Each operasyonSatiri As DataRow In operasyonlar.Rows
                Dim operasyonSiraNosu As Integer = Convert.ToInt32(operasyonSatiri("URTEMRISOPRSIRANO"))
                If operasyonSiraNosu < sonrakiOperasyonSiraNosu AndAlso operasyonSiraNosu > siradakiOnceOperasyonNosu Then
                    siradakiOnceOperasyonNosu = operasyonSiraNosu
                End If
            Next
            ' A gap of 1 or less leaves no integer between, e.g. 20 and 21; renumbering to
            ' multiples of 10 and repeating the search makes room.
            If sonrakiOperasyonSiraNosu - siradakiOnceOperasyonNosu <= 1 Then
                OperasyonSiraNumaralariniYenidenDuzenle(komut, operasyonlar, Convert.ToInt32(isEmriSatiri("URTEMRISOPREMRID")))
                seciliOperasyonSiraNosu = OperasyonSiraNoBul(operasyonlar, seciliOperasyonId)
                sonrakiOperasyonSiraNosu = OperasyonSiraNoBul(operasyonlar, sonrakiOperasyonKodu, seciliOperasyonSiraNosu)
                siradakiOnceOperasyonNosu = 0
                For Each operasyonSatiri As DataRow In operasyonlar.Rows
                    Dim operasyonSiraNosu As Integer = Convert.ToInt32(operasyonSatiri("URTEMRISOPRSIRANO"))
                    If operasyonSiraNosu < sonrakiOperasyonSiraNosu AndAlso operasyonSiraNosu > siradakiOnceOperasyonNosu Then
                        siradakiOnceOperasyonNosu = operasyonSiraNosu
                    End If
                Next
            End If

            ' Midpoint, e.g. 20 + (30 - 20) \ 2 = 25; if the following operation is first at 10,
            ' then 0 + 10 \ 2 = 5.
            Return siradakiOnceOperasyonNosu + ((sonrakiOperasyonSiraNosu - siradakiOnceOperasyonNosu) \ 2)
        End If

        ' No following operation: append after the largest number, e.g. 10, 20, 30 gives 40.
        Dim enBuyukSiraNo As Integer = 0
        For Each operasyonSatiri As DataRow In operasyonlar.Rows
            enBuyukSiraNo = Math.Max(enBuyukSiraNo, Convert.ToInt32(operasyonSatiri("URTEMRISOPRSIRANO")))
        Next
        Return enBuyukSiraNo + 10
    End Function
    ''' <summary>
    ''' Blank code gives 0; otherwise returns the first match above minimumSiraNo, else the first
    ''' match at any position. Example: code at 10 and 40 with minimum 20 gives 40; with minimum 50
    ''' gives 10.
    ''' </summary>
    Private Function OperasyonSiraNoBul(operasyonlar As DataTable, operasyonKodu As String, minimumSiraNo As Integer) As Integer
        If String.IsNullOrWhiteSpace(operasyonKodu) Then Return 0

        Dim ilkSiraNo As Integer = 0
        For Each operasyonSatiri As DataRow In operasyonlar.Rows
            If String.Equals(Convert.ToString(operasyonSatiri("URTEMRISOPROPERASYON")).Trim(), operasyonKodu.Trim(), StringComparison.OrdinalIgnoreCase) Then
                Dim operasyonSiraNosu As Integer = Convert.ToInt32(operasyonSatiri("URTEMRISOPRSIRANO"))
                If ilkSiraNo = 0 Then ilkSiraNo = operasyonSiraNosu
                If operasyonSiraNosu > minimumSiraNo Then Return operasyonSiraNosu
            End If
        Next
        Return ilkSiraNo
    End Function
    ''' <summary>
    ''' Looks up a row's sequence number by id; 0 when the id is not among the siblings.
    ''' </summary>
    Private Function OperasyonSiraNoBul(operasyonlar As DataTable, operasyonId As Integer) As Integer
        For Each operasyonSatiri As DataRow In operasyonlar.Rows
            If Convert.ToInt32(operasyonSatiri("URTEMRISOPRID")) = operasyonId Then Return Convert.ToInt32(operasyonSatiri("URTEMRISOPRSIRANO"))
        Next
        Return 0
    End Function
    ''' <summary>
    ''' Numbers each row by its position in the table, 10, 20, 30 and so on, keeping the query's
    ''' order, and writes the same number to the matching TURTISHAR rows of that order.
    ''' </summary>
    Private Sub OperasyonSiraNumaralariniYenidenDuzenle(komut As SqlCommand, operasyonlar As DataTable, emirId As Integer)
        For i As Integer = 0 To operasyonlar.Rows.Count - 1
            Dim operasyonId As Integer = Convert.ToInt32(operasyonlar.Rows(i)("URTEMRISOPRID"))
            Dim siraNo As Integer = (i + 1) * 10

            komut.Parameters.Clear()
            komut.Parameters.Add("@SiraNo", SqlDbType.Int).Value = siraNo
            komut.Parameters.Add("@OperasyonId", SqlDbType.Int).Value = operasyonId
            komut.Parameters.Add("@EmirId", SqlDbType.Int).Value = emirId
            komut.CommandText = "UPDATE " & Islemler.SirketName & "..TURTEMRISOPR SET URTEMRISOPRSIRANO=@SiraNo" &
                " WHERE URTEMRISOPRID=@OperasyonId; UPDATE " & Islemler.SirketName & "..TURTISHAR SET URTISHARSIRANO=@SiraNo" &
                " WHERE URTISHAROPRID=@OperasyonId AND URTISHARURTEMRID=@EmirId;"
            komut.ExecuteNonQuery()

            ' Updating the in-memory row lets the following lookups see the new numbers without
            ' querying again; the rows stay in ascending order because numbers grow with the
            ' index.
            operasyonlar.Rows(i)("URTEMRISOPRSIRANO") = siraNo
        Next
    End Sub

    ''' <summary>
    ''' Closes without setting a result; exceptions are swallowed.
    ''' </summary>
    Private Sub btnKapat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shared picker for both code fields; the late-bound sender name decides which code and name
    ''' pair receives the first selected route.
    ''' </summary>
    Private Sub txtOperasyon_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles txtSonrakiOperasyonKodu.ButtonClick, txtOperasyonKodu.ButtonClick
        Try
            Dim frm As New FrmListOperasyon
            If frm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                If sender.name = txtOperasyonKodu.Name Then
                    txtOperasyonKodu.Text = frm.Result(0).URTROTAKOD
                    txtOperasyonAdi.Text = frm.Result(0).URTROTAACIKLAMA
                ElseIf sender.name = txtSonrakiOperasyonKodu.Name Then
                    txtSonrakiOperasyonKodu.Text = frm.Result(0).URTROTAKOD
                    txtSonrakiOperasyonAdi.Text = frm.Result(0).URTROTAACIKLAMA
                End If


            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Clears the shown operation name when its code is blanked; typing a code does not fill the
    ''' name.
    ''' </summary>
    Private Sub txtOperasyonKodu_TextChanged(sender As Object, e As EventArgs) Handles txtSonrakiOperasyonKodu.TextChanged, txtOperasyonKodu.TextChanged
        Try
            If sender.name = txtOperasyonKodu.Name Then
                If txtOperasyonKodu.Text.Trim() = "" Then
                    txtOperasyonAdi.Text = ""
                End If
            ElseIf sender.name = txtSonrakiOperasyonKodu.Name Then
                If txtSonrakiOperasyonKodu.Text.Trim() = "" Then
                    txtSonrakiOperasyonAdi.Text = ""
                End If
            End If

        Catch ex As Exception

        End Try

    End Sub


End Class
