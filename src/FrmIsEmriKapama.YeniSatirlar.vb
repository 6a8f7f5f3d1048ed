' Fills in and edits the line grid of a job-order closing form. Yeni binds GridControl1 to an
' empty table shaped like TURTISHAR and seeds blank rows. Later edits to a line's station, start,
' end or extra time run YanTopla, which clamps the times to the station's shift from TMAKINEMESAI,
' asks ManageUretim for working time and writes an "HH:mm" duration into URTISHARSURE. Stoppage
' and breakdown rows in two more grids are tied to a line by MAKAKTOPRID: adding one subtracts its
' minutes from that line's duration, and deleting one with a nonzero duration adds them back. All
' queries share the connection Baglan, and the yanbekle flag is raised around programmatic cell
' writes so CellValueChanged does not recurse into YanTopla.
Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports ObredexCommon
Imports ObredexCommon.Obredex
Imports ObredexCommon.Obredex.Constants
Imports ObredexCommon.Obredex.Data
Imports ObredexCommon.Obredex.Data.Db
Imports ObredexCommon.Obredex.Data.TTech
Imports ObredexCommon.Obredex.Data.TTech.Manage
Imports ObredexCommon.Obredex.Enums
Imports ObredexForms

Partial Public Class FrmIsEmriKapama
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Resets the form for a new document of type fistipno. It rebinds the line grid to a fresh
    ''' empty table and clears the header fields.
    ''' </summary>
    Public Sub Yeni(fistipno As Integer)
        Try

            ' Baglan is shared by every query in this class. Each query closes it if it is already
            ' open and then reopens it, so the query always starts on a freshly opened connection.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim cmd As New SqlCommand
            cmd.Connection = Baglan
            ' WHERE 1=0 returns no rows but still gives the table the full TURTISHAR column set.
            ' Three computed columns are prepended, typed NUMERIC(28,9), NUMERIC(28,9) and
            ' VARCHAR(40), so the grid can hold quantities and an operator code that the table
            ' itself lacks.
            cmd.CommandText = "SELECT CAST(0 AS NUMERIC(28,9)) AS URTISHARKALMIKTAR,CAST(0 AS NUMERIC(28,9)) AS URTISHARKAPMIKTAR,CAST('' AS VARCHAR(40)) AS URTISHAROPERATORKOD,* FROM " & Islemler.SirketName & "..TURTISHAR WITH(NOLOCK) WHERE 1=0"
            Dim adt As New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            adt.Fill(dt)
            ' Binding replaces any rows left from a previous document, because dt is a new, empty
            ' table.
            GridControl1.DataSource = dt

            ' The header starts dated at the current time, and all free-text and code fields are
            ' blanked.
            txtTarih.EditValue = Now
            txtAciklama1.Text = ""
            txtOzkod1.Text = ""
            txtOzkod2.Text = ""
            txtOzkod3.Text = ""
            txtEvrakNo.Text = ""
            txtEvrakNo2.Text = ""
            ' A new document starts with id and order ref no at "0", and the passed document type.
            txtId.Text = "0"
            txtUrtEmrRefNo.Text = "0"
            txtFisTipNo.Text = fistipno.ToString

            ' The loop runs from 0 to 50 inclusive, so the grid starts with 51 empty lines for the
            ' user to fill.
            For i As Integer = 0 To 50
                GridViewIsEmri.AddNewRow()
            Next
        Catch ex As Exception
            ' Any failure, such as the connection not opening, is handed to Msg.Hata, and the form
            ' keeps whatever state it had reached.
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Any exception raised by Close is caught and ignored, so this handler never reports an error.
    ''' </summary>
    Private Sub btnKapat_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all three code editors. The editor's Tag must hold an integer, which is
    ''' passed to FrmListOzkod to select which code list to show.
    ''' </summary>
    Private Sub txtIsEmriOzKod1_ButtonClick(sender As Object, e As ButtonPressedEventArgs) _
                Handles txtOzkod3.ButtonClick, txtOzkod2.ButtonClick, txtOzkod1.ButtonClick
        Try
            Dim frm As New FrmListOzkod(CInt(TryCast(sender, ButtonEdit).Tag), Enums.Moduller.IsEmirJet)
            If frm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                ' Only the first entry of frm.Result is used. Its OzKod is trimmed and written
                ' into the editor that raised the click.
                TryCast(sender, ButtonEdit).Text = frm.Result(0).OzKod.Trim
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the stoppage-reason list each time the dropdown opens. This keeps the choices
    ''' matched to the station of the currently focused line.
    ''' </summary>
    Private Sub txtDurus_QueryPopUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtDurus.QueryPopUp
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim cmd As New SqlCommand
            cmd.Connection = Baglan
            Dim makkod As String = GridViewIsEmri.GetFocusedRowCellValue("URTISHARISTASYON").ToString
            ' The two tables are joined on URTDURISTDURID = URTDURTANID. Only reasons listed for
            ' the station @makkod are kept, sorted by name.
            cmd.CommandText = "SELECT * FROM " & Islemler.SirketName & "..TURTDURTAN WITH(NOLOCK), " & Islemler.SirketName & "..TURTDURIST  WITH(NOLOCK)
                WHERE URTDURISTDURID = URTDURTANID AND URTDURISTMAKKOD = @makkod ORDER BY URTDURTANADI ASC"
            cmd.Parameters.AddWithValue("@makkod", makkod)
            Dim dt As New DataTable
            Dim adt As New SqlDataAdapter(cmd)
            adt.Fill(dt)
            txtDurus.Properties.DataSource = dt
            txtDurus.Properties.DisplayMember = "URTDURTANADI"
            ' The reason's URTDURTANKOD becomes the editor's value, and AktiviteEkle later stores
            ' it as MAKAKTISLKOD. The name shown to the user is what goes into MAKAKTISLACIK.
            txtDurus.Properties.ValueMember = "URTDURTANKOD"
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the breakdown-reason list each time the dropdown opens, filtered to the focused
    ''' line's station. This follows the same pattern as the stoppage list.
    ''' </summary>
    Private Sub txtAriza_QueryPopUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtAriza.QueryPopUp
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim cmd As New SqlCommand
            cmd.Connection = Baglan
            Dim makkod As String = GridViewIsEmri.GetFocusedRowCellValue("URTISHARISTASYON").ToString
            cmd.CommandText = "SELECT * FROM " & Islemler.SirketName & "..TARIZATAN WITH(NOLOCK)," & Islemler.SirketName & "..TARIZAIST WITH(NOLOCK)
                WHERE ARTANID=ARISTARID AND ARISTMAKKOD=@makkod ORDER BY ARTANACIKLAMA"
            cmd.Parameters.AddWithValue("@makkod", makkod)
            Dim dt As New DataTable
            Dim adt As New SqlDataAdapter(cmd)
            adt.Fill(dt)
            txtAriza.Properties.DataSource = dt
            txtAriza.Properties.DisplayMember = "ARTANACIKLAMA"
            ' Unlike the stoppage list, the breakdown editor's value is the numeric ARTANID rather
            ' than a code.
            txtAriza.Properties.ValueMember = "ARTANID"
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' When yanbekle is True the change came from code inside this class, so the recalculation is
    ''' skipped to avoid re-entering YanTopla.
    ''' </summary>
    Private Sub GridViewIsEmri_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridViewIsEmri.CellValueChanged
        Try
            If Not yanbekle Then
                YanTopla(e)
            End If
        Catch ex As Exception
            ' A failure inside YanTopla can leave yanbekle raised and Baglan open. Both are reset
            ' here, so later edits are recalculated again.
            yanbekle = False
            Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Recalculates one line's duration after one of its cells changes. The steps are: clamp start
    ''' and end to the station's shift, add working time and extra time, then subtract that line's
    ''' stoppages and breakdowns.
    ''' </summary>
    Sub YanTopla(e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs)
        ' Only changes to start, end, station or extra time go on. Edits to any other column
        ' return at once.
        If e.Column.FieldName <> "URTISHARBASTAR" AndAlso e.Column.FieldName <> "URTISHARBITTAR" AndAlso e.Column.FieldName <> "URTISHARISTASYON" Then
            If e.Column.FieldName = "URTISHAREKSURE" Then
            Else
                Return
            End If
        End If

        Dim IsEmriMakKod As Object = GridViewIsEmri.GetRowCellValue(e.RowHandle, "URTISHARISTASYON")
        Dim baslangicTarihi As Object = GridViewIsEmri.GetRowCellValue(e.RowHandle, "URTISHARBASTAR")
        Dim bitisTarihi As Object = GridViewIsEmri.GetRowCellValue(e.RowHandle, "URTISHARBITTAR")
        Dim eksure As Object = GridViewIsEmri.GetRowCellValue(e.RowHandle, "URTISHAREKSURE")

        ' All three of station, start and end must be present and parseable as dates. Otherwise
        ' nothing is computed and the line is left unchanged.
        If IsEmriMakKod Is Nothing OrElse IsDBNull(IsEmriMakKod) Then Return
        If baslangicTarihi Is Nothing OrElse IsDBNull(baslangicTarihi) Then Return
        If bitisTarihi Is Nothing OrElse IsDBNull(bitisTarihi) Then Return

        Dim makKod As String = IsEmriMakKod.ToString()
        Dim baslangic As DateTime
        If Not DateTime.TryParse(baslangicTarihi.ToString(), baslangic) Then Return

        Dim bitis As DateTime
        If Not DateTime.TryParse(bitisTarihi.ToString(), bitis) Then Return

        If Baglan.State = ConnectionState.Open Then
            Baglan.Close()
        End If
        Baglan.Open()

        Dim cmd As New SqlCommand()
        cmd.Connection = Baglan
        cmd.CommandText = "SELECT MAKMESBASSAAT,MAKMESBITSAAT FROM " & Islemler.SirketName & "..TMAKINEMESAI WITH(NOLOCK) WHERE MAKMESMAKKOD=@makkod"
        cmd.Parameters.AddWithValue("@makkod", makKod)
        Dim dr As SqlDataReader = cmd.ExecuteReader()

        Dim mesaiBas As TimeSpan = TimeSpan.Zero
        Dim mesaiBit As TimeSpan = TimeSpan.Zero

        ' Only the first shift row for the station is read. If there is no row, or a value fails
        ' to parse, that bound stays at TimeSpan.Zero.
        If dr.Read Then
            Dim mesaiBasStr As String = dr("MAKMESBASSAAT").ToString
            Dim mesaiBitStr As String = dr("MAKMESBITSAAT").ToString
            TimeSpan.TryParse(mesaiBasStr, mesaiBas)
            TimeSpan.TryParse(mesaiBitStr, mesaiBit)
        End If

        dr.Close()
        ' This leaves the command without parameters before the same SqlCommand is passed on to
        ' ManageUretim.
        cmd.Parameters.Clear()

        Dim baslangicSaat As TimeSpan = baslangic.TimeOfDay
        Dim bitisSaat As TimeSpan = bitis.TimeOfDay

        ' Only the time of day is compared, and the date is kept. With a shift of 08:00–17:00, a
        ' start of 06:30 becomes 08:00 on the same day, and an end of 18:15 becomes 17:00.
        If baslangicSaat < mesaiBas Then
            Dim dTarih As DateTime = baslangic.Date + mesaiBas
            ' SetRowCellValue raises CellValueChanged again. The flag makes that nested event skip
            ' YanTopla, and baslangic is updated locally so the rest of the calculation uses the
            ' clamped value.
            yanbekle = True
            GridViewIsEmri.SetRowCellValue(e.RowHandle, "URTISHARBASTAR", dTarih)
            baslangic = dTarih
            yanbekle = False
            Msg.Mesaj("Başlangıç Tarihinde Saat Bölümü Mesai Saatleri Dışında Olduğu İçin Mesai Saati Başlangıcı Olarak Düzenlendi ...", False)
        End If

        If bitisSaat > mesaiBit Then
            Dim dTarih As DateTime = bitis.Date + mesaiBit
            yanbekle = True
            GridViewIsEmri.SetRowCellValue(e.RowHandle, "URTISHARBITTAR", dTarih)
            bitis = dTarih
            yanbekle = False
            Msg.Mesaj("Bitiş Tarihinde Saat Bölümü Mesai Saatleri Dışında Olduğu İçin Mesai Saati Bitişi Olarak Düzenlendi ...", False)
        End If

        Dim eksurets As TimeSpan = TimeSpan.Zero
        Dim eksureHours As Decimal = 0

        ' Extra time is read as "H:mm" with exactly two numeric parts, so "1:30" gives 1.5 hours.
        ' Any other shape leaves it at zero.
        If eksure IsNot Nothing AndAlso Not IsDBNull(eksure) Then
            Dim eksureStr As String = CStr(eksure)
            Dim parts As String() = eksureStr.Split(":"c)

            If parts.Length = 2 Then
                Dim hours As Integer
                Dim minutes As Integer

                If Integer.TryParse(parts(0), hours) AndAlso Integer.TryParse(parts(1), minutes) Then
                    eksurets = New TimeSpan(hours, minutes, 0)
                    eksureHours = CDec(eksurets.TotalHours)
                End If
            End If
        End If

        ' ManageUretim is built on cmd, so it runs its queries over the open Baglan connection.
        Dim mUretim As New ManageUretim(cmd, Islemler.MasterName, Islemler.KulKod, Islemler.SirketName)

        ' If start is not before end, no duration is written and the line's existing values stay
        ' as they are.
        If baslangic < bitis Then
            ' The result is added to the extra hours and passed to TimeSpan.FromHours, so it is
            ' treated as hours. For example, 6.25 plus "0:45" gives 7.0, which is written as
            ' "07:00".
            Dim calismaS As Decimal = mUretim.IstasyonCalismaSuresiHesapla(makKod, baslangic, bitis)
            Dim toplam As Decimal = calismaS + eksureHours

            Dim eksureSaat As Integer = CInt(Math.Floor(eksurets.TotalHours))
            Dim eksureDakika As Integer = eksurets.Minutes
            ' The extra time is written back in normalized form, with unpadded hours and two-digit
            ' minutes, for example "1:05".
            Dim formatStr1 As String = $"{eksureSaat}:{eksureDakika:00}"

            Dim totalTs As TimeSpan = TimeSpan.FromHours(Convert.ToDouble(toplam))
            ' TotalHours is floored rather than taking the Hours component. This keeps durations
            ' of a day or more, so 26.5 hours becomes "26:30".
            Dim totalHours As Integer = CInt(Math.Floor(totalTs.TotalHours))
            Dim totalMinutes As Integer = totalTs.Minutes

            Dim formatStr2 As String = $"{totalHours:00}:{totalMinutes:00}"

            yanbekle = True
            GridViewIsEmri.SetRowCellValue(e.RowHandle, "URTISHARSURE", formatStr2)
            GridViewIsEmri.SetRowCellValue(e.RowHandle, "URTISHAREKSURE", formatStr1)

            ' URTISHAROPRID links this line to its stoppage and breakdown rows. Rows in the other
            ' two grids count against this line only when their MAKAKTOPRID matches it as text.
            Dim curRefId As String = GridViewIsEmri.GetRowCellValue(e.RowHandle, "URTISHAROPRID").ToString
            Dim toplamDakika As Integer = totalHours * 60 + totalMinutes

            For i As Integer = 0 To GridViewDuruslar.RowCount - 1
                Dim taskRefId As String = GridViewDuruslar.GetRowCellValue(i, "MAKAKTOPRID").ToString
                If taskRefId = curRefId Then
                    Dim duration As String = GridViewDuruslar.GetRowCellValue(i, "MAKAKTDURSURE").ToString
                    ' Rows of "00:00" are skipped. Any other duration must be in "H:mm" form, or
                    ' CInt raises an error that the CellValueChanged handler catches.
                    If duration <> "00:00" Then
                        Dim parts As String() = duration.Split(":"c)
                        Dim hours As Integer = CInt(parts(0))
                        Dim minutes As Integer = CInt(parts(1))
                        Dim durationInMinutes As Integer = hours * 60 + minutes
                        toplamDakika -= durationInMinutes
                    End If
                End If
            Next

            ' Continuing the example, subtracting a stoppage of "01:10" and a breakdown of "00:20"
            ' from 420 minutes leaves 330. The second write then turns "07:00" into "05:30".
            For i As Integer = 0 To GridViewArizalar.RowCount - 1
                Dim taskRefId As String = GridViewArizalar.GetRowCellValue(i, "MAKAKTOPRID").ToString
                If taskRefId = curRefId Then
                    Dim duration As String = GridViewArizalar.GetRowCellValue(i, "MAKAKTARZSURE").ToString
                    If duration <> "00:00" Then
                        Dim parts As String() = duration.Split(":"c)
                        Dim hours As Integer = CInt(parts(0))
                        Dim minutes As Integer = CInt(parts(1))
                        Dim durationInMinutes As Integer = hours * 60 + minutes
                        toplamDakika -= durationInMinutes
                    End If
                End If
            Next

            ' The minute total is split back into hours and minutes. This second write to
            ' URTISHARSURE replaces the gross value written above.
            Dim newHours As Double = Math.Floor(toplamDakika / 60)
            Dim newMinutes As Integer = toplamDakika Mod 60
            formatStr2 = String.Format("{0:00}:{1:00}", (newHours), (newMinutes))
            GridViewIsEmri.SetRowCellValue(e.RowHandle, "URTISHARSURE", formatStr2)

            ' Both the flag and the connection are released only on this path. On an early return
            ' before the query, the connection has not been opened.
            yanbekle = False
            Baglan.Close()
        End If
    End Sub

    ''' <summary>
    ''' Removes the focused breakdown row. If its duration is nonzero, the minutes are first given
    ''' back to the linked line's URTISHARSURE, which reverses the subtraction made by AktiviteEkle.
    ''' </summary>
    Private Sub btnArizaSatirSil_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnArizaSatirSil.ItemClick
        Try
            If GridViewArizalar.FocusedRowHandle >= 0 Then
                Dim duration As String = GridViewArizalar.GetFocusedRowCellValue("MAKAKTARZSURE").ToString
                ' A "00:00" row never reduced any duration, so it is deleted without looking for
                ' its line.
                If duration = "00:00" Then
                    GridViewArizalar.DeleteRow(GridViewArizalar.FocusedRowHandle)
                    Exit Sub
                End If
                Dim taskRefId As String = GridViewArizalar.GetFocusedRowCellValue("MAKAKTOPRID").ToString
                Dim satirToplamaIndex As Integer = -1
                ' Only the first line whose URTISHAROPRID matches is used. If the breakdown lies
                ' outside that line's start and end, the method returns and the row is kept.
                For i As Integer = 0 To GridViewIsEmri.RowCount - 1
                    If GridViewIsEmri.GetRowCellValue(i, "URTISHAROPRID").ToString = taskRefId Then
                        Dim ArizaBas As Date = CDate(GridViewArizalar.GetFocusedRowCellValue("MAKAKTARZBASTAR"))
                        Dim ArizaBit As Date = CDate(GridViewArizalar.GetFocusedRowCellValue("MAKAKTARZBITTAR"))
                        Dim iEmriBas As Date = CDate(GridViewIsEmri.GetRowCellValue(i, "URTISHARBASTAR"))
                        Dim iEmriBit As Date = CDate(GridViewIsEmri.GetRowCellValue(i, "URTISHARBITTAR"))
                        If ArizaBas < iEmriBas OrElse ArizaBit > iEmriBit Then
                            Msg.Mesaj("Arıza süresi iş emri başlangıç ve bitiş tarihleri arasında olmalıdır!", True)
                            Return
                        End If
                        satirToplamaIndex = i
                        Exit For
                    End If
                Next

                ' If no line matches, nothing is added back, but the row is still deleted below.
                If satirToplamaIndex >= 0 Then
                    Dim toplamDuration As String = GridViewIsEmri.GetRowCellValue(satirToplamaIndex, "URTISHARSURE").ToString
                    Dim parts1 As String() = toplamDuration.Split(":"c)
                    Dim parts2 As String() = duration.Split(":"c)
                    Dim hours1 As Integer = CInt(parts1(0))
                    Dim hours2 As Integer = CInt(parts2(0))
                    Dim minutes1 As Integer = CInt(parts1(1))
                    Dim minutes2 As Integer = CInt(parts2(1))
                    Dim totalMinutes1 As Integer = hours1 * 60 + minutes1
                    Dim totalMinutes2 As Integer = hours2 * 60 + minutes2
                    ' Line and breakdown minutes are summed and reformatted. For example, "05:30"
                    ' plus "01:10" is 330 + 70 = 400 minutes, which is written as "06:40".
                    Dim totalMinutes As Integer = totalMinutes1 + totalMinutes2
                    Dim newHours As Double = Math.Floor(totalMinutes / 60)
                    Dim newMinutes As Integer = totalMinutes Mod 60
                    Dim newDuration As String = String.Format("{0:00}:{1:00}", (newHours), (newMinutes))
                    ' The flag keeps this write from triggering YanTopla, which would recompute
                    ' the duration from scratch.
                    yanbekle = True
                    GridViewIsEmri.SetRowCellValue(satirToplamaIndex, "URTISHARSURE", newDuration)
                    yanbekle = False
                End If
                GridViewArizalar.DeleteRow(GridViewArizalar.FocusedRowHandle)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Removes the focused stoppage row. If its duration is nonzero, the minutes are returned to
    ''' the matching line after the same date-range check, mirroring the breakdown deletion.
    ''' </summary>
    Private Sub btnDurusSatirSil_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnDurusSatirSil.ItemClick
        Try
            If GridViewDuruslar.FocusedRowHandle >= 0 Then
                Dim duration As String = GridViewDuruslar.GetFocusedRowCellValue("MAKAKTDURSURE").ToString
                If duration = "00:00" Then
                    GridViewDuruslar.DeleteRow(GridViewDuruslar.FocusedRowHandle)
                    Exit Sub
                End If
                Dim taskRefId As String = GridViewDuruslar.GetFocusedRowCellValue("MAKAKTOPRID").ToString
                Dim satirToplamaIndex As Integer = -1
                For i As Integer = 0 To GridViewIsEmri.RowCount - 1
                    If GridViewIsEmri.GetRowCellValue(i, "URTISHAROPRID").ToString = taskRefId Then
                        Dim durusBas As Date = CDate(GridViewDuruslar.GetFocusedRowCellValue("MAKAKTDURBASTAR"))
                        Dim durusBit As Date = CDate(GridViewDuruslar.GetFocusedRowCellValue("MAKAKTDURBITTAR"))
                        Dim iEmriBas As Date = CDate(GridViewIsEmri.GetRowCellValue(i, "URTISHARBASTAR"))
                        Dim iEmriBit As Date = CDate(GridViewIsEmri.GetRowCellValue(i, "URTISHARBITTAR"))
                        ' An out-of-range stoppage stops the whole operation, so the row stays in
                        ' the grid and no duration changes.
                        If durusBas < iEmriBas OrElse durusBit > iEmriBit Then
                            Msg.Mesaj("Duruş süresi iş emri başlangıç ve bitiş tarihleri arasında olmalıdır!", True)
                            Return
                        End If
                        satirToplamaIndex = i
                        Exit For
                    End If
                Next

                If satirToplamaIndex >= 0 Then
                    Dim toplamDuration As String = GridViewIsEmri.GetRowCellValue(satirToplamaIndex, "URTISHARSURE").ToString
                    Dim parts1 As String() = toplamDuration.Split(":"c)
                    Dim parts2 As String() = duration.Split(":"c)
                    Dim hours1 As Integer = CInt(parts1(0))
                    Dim hours2 As Integer = CInt(parts2(0))
                    Dim minutes1 As Integer = CInt(parts1(1))
                    Dim minutes2 As Integer = CInt(parts2(1))
                    Dim totalMinutes1 As Integer = hours1 * 60 + minutes1
                    Dim totalMinutes2 As Integer = hours2 * 60 + minutes2
                    ' For example, a line at "07:45" plus a stoppage of "00:30" gives 465 + 30 =
                    ' 495 minutes, which is written as "08:15".
                    Dim totalMinutes As Integer = totalMinutes1 + totalMinutes2
                    Dim newHours As Double = Math.Floor(totalMinutes / 60)
                    Dim newMinutes As Integer = totalMinutes Mod 60
                    Dim newDuration As String = String.Format("{0:00}:{1:00}", (newHours), (newMinutes))
                    yanbekle = True
                    GridViewIsEmri.SetRowCellValue(satirToplamaIndex, "URTISHARSURE", newDuration)
                    yanbekle = False
                End If
                GridViewDuruslar.DeleteRow(GridViewDuruslar.FocusedRowHandle)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnDurusEkle_Click(sender As Object, e As EventArgs) Handles btnDurusEkle.Click
        ' "MAKAKTDUR" is the column prefix, so the new row's start, end and duration are filled
        ' into MAKAKTDURBASTAR, MAKAKTDURBITTAR and MAKAKTDURSURE.
        AktiviteEkle(dtDuruslar, txtDurus, txtDurusAciklama, txtDurBasTar, txtDurBitTar, txtDurSure, "MAKAKTDUR", "Duruş")
    End Sub

    Private Sub btnArizaEkle_Click(sender As Object, e As EventArgs) Handles btnArizaEkle.Click
        ' This uses the same routine as stoppages with the "MAKAKTARZ" prefix, so the columns
        ' filled are MAKAKTARZBASTAR, MAKAKTARZBITTAR and MAKAKTARZSURE.
        AktiviteEkle(dtArizalar, txtAriza, txtArizaAciklama, txtArizaBasTar, txtArizaBitTar, txtArizaSure, "MAKAKTARZ", "Arıza")
    End Sub

    ''' <summary>
    ''' Adds a stoppage or breakdown row for the focused line and takes its minutes off the line's duration: the inverse
    ''' of btnDurusSatirSil/btnArizaSatirSil, with the same rule that it lies inside the line's start and end.
    ''' </summary>
    Private Sub AktiviteEkle(tablo As DataTable, neden As LookUpEdit, aciklama As MemoEdit, bas As DateEdit, bit As DateEdit, sure As TextEdit, onEk As String, ad As String)
        Try
            Dim satir As Integer = GridViewIsEmri.FocusedRowHandle
            ' A line counts as selected only if it has a non-blank URTISHARSTKKOD. This rules out
            ' the blank seed rows added by Yeni.
            If satir < 0 OrElse System.Convert.ToString(GridViewIsEmri.GetRowCellValue(satir, "URTISHARSTKKOD")).Trim = "" Then
                Msg.Mesaj("Lütfen " & ad & " Eklenecek İş Emri Satırını Seçiniz ...", True)
                Exit Sub
            End If
            If neden.EditValue Is Nothing OrElse IsDBNull(neden.EditValue) OrElse neden.EditValue.ToString = "" Then
                Msg.Mesaj("Lütfen " & ad & " Nedeni Seçiniz ...", True)
                Exit Sub
            End If
            ' The duration box is filled by SureMetni, and only when both dates are set and the
            ' end is later. An empty box therefore also rejects reversed or missing dates.
            If sure.Text = "" Then
                Msg.Mesaj("Lütfen " & ad & " Başlangıç Ve Bitiş Tarihlerini Giriniz ...", True)
                Exit Sub
            End If
            Dim iEmriBas As Object = GridViewIsEmri.GetRowCellValue(satir, "URTISHARBASTAR")
            Dim iEmriBit As Object = GridViewIsEmri.GetRowCellValue(satir, "URTISHARBITTAR")
            If iEmriBas Is Nothing OrElse IsDBNull(iEmriBas) OrElse iEmriBit Is Nothing OrElse IsDBNull(iEmriBit) OrElse
               CDate(bas.EditValue) < CDate(iEmriBas) OrElse CDate(bit.EditValue) > CDate(iEmriBit) Then
                Msg.Mesaj(ad & " süresi iş emri başlangıç ve bitiş tarihleri arasında olmalıdır!", True)
                Exit Sub
            End If
            Dim yeni As DataRow = tablo.NewRow
            ' The new row copies the line's station, operator code and URTISHAROPRID. The delete
            ' handlers and YanTopla later use that copied id to match the row back to this line.
            yeni("MAKAKTKOD") = System.Convert.ToString(GridViewIsEmri.GetRowCellValue(satir, "URTISHARISTASYON"))
            yeni("MAKAKTOPRKOD") = System.Convert.ToString(GridViewIsEmri.GetRowCellValue(satir, "URTISHAROPERATORKOD"))
            yeni("MAKAKTOPRID") = GridViewIsEmri.GetRowCellValue(satir, "URTISHAROPRID")
            yeni("MAKAKTISLKOD") = neden.EditValue.ToString
            yeni("MAKAKTISLACIK") = neden.Text
            yeni("MAKAKTNEDEN") = aciklama.Text
            yeni(onEk & "BASTAR") = CDate(bas.EditValue)
            yeni(onEk & "BITTAR") = CDate(bit.EditValue)
            yeni(onEk & "SURE") = sure.Text
            tablo.Rows.Add(yeni)

            ' Example: "09:00" less a stoppage of "00:45" leaves 495 minutes, written as "08:15".
            Dim toplam As String = System.Convert.ToString(GridViewIsEmri.GetRowCellValue(satir, "URTISHARSURE"))
            ' A duration without a colon, for example one still blank, is treated as "00:00"
            ' before the activity's minutes are subtracted.
            Dim parts1 As String() = If(toplam.Contains(":"), toplam, "00:00").Split(":"c)
            Dim parts2 As String() = sure.Text.Split(":"c)
            Dim totalMinutes As Integer = CInt(parts1(0)) * 60 + CInt(parts1(1)) - (CInt(parts2(0)) * 60 + CInt(parts2(1)))
            yanbekle = True
            GridViewIsEmri.SetRowCellValue(satir, "URTISHARSURE", String.Format("{0:00}:{1:00}", Math.Floor(totalMinutes / 60), totalMinutes Mod 60))
            yanbekle = False

            ' Clearing the start date fires the date-change handler, and SureMetni then empties
            ' the duration box. The form is left ready for the next entry.
            neden.EditValue = Nothing
            aciklama.Text = ""
            bas.EditValue = Nothing
            bit.EditValue = Nothing
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Both date editors share this handler, so the stoppage duration is recomputed whenever either
    ''' date changes, including when they are cleared in code.
    ''' </summary>
    Private Sub txtDurTar_EditValueChanged(sender As Object, e As EventArgs) Handles txtDurBasTar.EditValueChanged, txtDurBitTar.EditValueChanged
        txtDurSure.Text = SureMetni(txtDurBasTar.EditValue, txtDurBitTar.EditValue)
    End Sub

    ''' <summary>
    ''' This keeps the breakdown duration text in step with its two dates, in the same way as the
    ''' stoppage handler above.
    ''' </summary>
    Private Sub txtArizaTar_EditValueChanged(sender As Object, e As EventArgs) Handles txtArizaBasTar.EditValueChanged, txtArizaBitTar.EditValueChanged
        txtArizaSure.Text = SureMetni(txtArizaBasTar.EditValue, txtArizaBitTar.EditValue)
    End Sub

    ''' <summary>"HH:mm" from start to end when both are set and the end is later; otherwise empty.</summary>
    Private Function SureMetni(bas As Object, bit As Object) As String
        ' Equal or reversed dates give an empty string, which AktiviteEkle rejects.
        If bas Is Nothing OrElse bit Is Nothing OrElse IsDBNull(bas) OrElse IsDBNull(bit) OrElse CDate(bit) <= CDate(bas) Then Return ""
        ' Partial minutes are dropped and hours are not capped at 24. For example, 08:10 to 09:35
        ' is 85 minutes, shown as "01:25", and a 26-hour span is shown as "26:00".
        Dim dakika As Integer = CInt(Math.Floor((CDate(bit) - CDate(bas)).TotalMinutes))
        Return String.Format("{0:00}:{1:00}", dakika \ 60, dakika Mod 60)
    End Function
End Class
