Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexCommon.Obredex.Editors
Imports ObredexForms

Public Class FrmOperatorKart

    ''' <summary>
    ''' Set True by any edit in the three text boxes or the status control. Yeni, a successful save
    ''' and a successful Eski load reset it to False. FormClosing and the grid double-click read it.
    ''' </summary>
    Dim Bekle As Boolean
    Dim Msg As New Messages
    ''' <summary>
    ''' Shared by Liste, Eski, Kaydet and Sil. Each one closes it if it is open before opening it
    ''' again, so a connection left open by an earlier path does not make Open throw.
    ''' </summary>
    Dim Baglan As New SqlConnection(Islemler.Command.Connection.ConnectionString)


    Private Sub btnYeni_ItemClick(sender As System.Object, e As System.EventArgs) Handles btnYeni.ItemClick
        Try
            Yeni()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Puts the form in insert mode by clearing the fields, setting status to True and unlocking
    ''' the code box so a new code can be typed.
    ''' </summary>
    Public Sub Yeni()
        Try
            txtAdiSoyadi.Text = "" : txtKod.Text = "" : txtSifre.Text = ""

            chkDurum.EditValue = True
            txtKod.Properties.ReadOnly = False

            ' This must come after the field assignments above, because clearing the text boxes
            ' fires TextChanged, which sets Bekle back to True.
            Bekle = False
            txtKod.Focus()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnKaydet_ItemClick(sender As System.Object, e As System.EventArgs) Handles btnKaydet.ItemClick
        Try
            ' An editable code box means a new record, as after Yeni. A locked box means a record
            ' loaded by Eski or already saved, so the code becomes the key of an update.
            Dim Insert As Boolean = If(txtKod.Properties.ReadOnly = False, True, False)
            If txtKod.Text = "" Then
                Msg.Mesaj("Lütfen Operatör Kodu Giriniz ...", True) : Exit Sub
            End If
            If txtAdiSoyadi.Text.Trim = "" Then
                Msg.Mesaj("Lütfen Operatör Adı ve Soyadını Giriniz ...", True) : Exit Sub
            End If
            ' Any answer other than OK abandons the save with nothing written.
            If Msg.Sor(Msg.AskSave, False) = Windows.Forms.DialogResult.OK Then
            Else
                Exit Sub
            End If
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Komut As New SqlCommand
            Komut.Connection = Baglan
            Komut.Parameters.AddWithValue("@OPRKOD", txtKod.Text.Trim)
            Komut.Parameters.AddWithValue("@OPRADISOYADI", txtAdiSoyadi.Text.Trim)
            Komut.Parameters.AddWithValue("@OPRSIFRE", txtSifre.Text.Trim)
            ' The Boolean status is stored as text, for example True becomes "True". Eski turns it
            ' back with CBool on that same text.
            Komut.Parameters.AddWithValue("@OPRDURUM", CStr(chkDurum.EditValue))
            If Insert = True Then
                ' A code that already exists blocks the insert. The reader has to be closed before
                ' the same command and connection run the INSERT, since the connection cannot run
                ' another command while a reader is open on it.
                Komut.CommandText = "select * from " & Islemler.SirketName & "..TOPERATOR WHERE OPRKOD=@OPRKOD"
                Dim dr As SqlDataReader = Komut.ExecuteReader
                If dr.Read Then
                    Msg.Mesaj("Belirtmiş Olduğunuz Operatör Kodu Daha Önce Tanımlanmış ...", True)
                    dr.Close() : If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Exit Sub
                Else
                    dr.Close()
                End If
                Komut.CommandText = "INSERT INTO " & Islemler.SirketName & "..TOPERATOR(OPRKOD,OPRADISOYADI,OPRSIFRE,OPRDURUM)" & vbCrLf & "VALUES(@OPRKOD,@OPRADISOYADI,@OPRSIFRE,@OPRDURUM)"
            Else
                ' The update is keyed on OPRKOD. The code itself cannot change here because the
                ' box is locked in this mode.
                Komut.CommandText = "update " & Islemler.SirketName & "..TOPERATOR set" & vbCrLf & "OPRADISOYADI=@OPRADISOYADI,OPRSIFRE=@OPRSIFRE,OPRDURUM=@OPRDURUM" & vbCrLf & "where OPRKOD=@OPRKOD"
            End If
            Komut.ExecuteNonQuery()
            ' Locking the code box makes the next save of this same record an update instead of a
            ' second insert.
            txtKod.Properties.ReadOnly = True
            ' Liste closes the shared connection and opens it again, which also releases the
            ' connection opened for this save.
            Liste()
            Msg.Mesaj(Msg.Saved, False)
            Bekle = False
        Catch x As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(x)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads every operator ordered by code into a new DataTable and rebinds the grid to it. The
    ''' adapter uses the connection already opened here and leaves it open, so it is closed
    ''' explicitly afterwards.
    ''' </summary>
    Public Sub Liste()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Komut As New SqlCommand
            Komut.Connection = Baglan
            Komut.CommandText = "select * from " & Islemler.SirketName & "..TOPERATOR order by OPRKOD"
            Dim ad As New SqlDataAdapter(Komut)
            Dim dt As New DataTable
            ad.Fill(dt)
            GridControl1.DataSource = dt
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnKapat_ItemClick(sender As System.Object, e As System.EventArgs) Handles btnKapat.ItemClick
        Try
            Close()
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' One handler serves all three text boxes, so any typing marks the form as having unsaved
    ''' changes.
    ''' </summary>
    Private Sub txtSifre_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtSifre.TextChanged, txtAdiSoyadi.TextChanged, txtKod.TextChanged
        Try
            Bekle = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub chkDurum_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles chkDurum.SelectedIndexChanged
        Try
            Bekle = True
        Catch ex As Exception
        End Try
    End Sub

    Public Sub indicator(sender As System.Object, e As RowIndicatorCustomDrawEventArgs) Handles GridView1.CustomDrawRowIndicator
        Try
            ' Only data rows get a number, and it is one-based. For example, RowHandle 0 shows
            ' "1". Negative handles keep their default text.
            If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
                e.Info.DisplayText = (e.RowHandle + 1).ToString
                Dim Onay As Boolean = False
                e.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
            End If
        Catch ex As Exception
            Msg.Mesaj(ex.Message, True)
        End Try
    End Sub

    Private Sub FrmOperatorKart_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' The close is cancelled only when there are unsaved edits and the answer is not OK.
            If Bekle = True Then
                If Msg.Sor("Ekrandaki Bilgi Kayıt Edilmemiş." & vbCrLf & "Yinede Pencereyi Kapatmak İstediğinizden Emin misiniz ...", True) = Windows.Forms.DialogResult.OK Then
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

    Private Sub GroupControl1_CustomButtonClick(sender As Object, e As BaseButtonEventArgs) Handles GroupControl1.CustomButtonClick
        Try
            ' The export dialog receives the grid view and the form caption.
            Dim frm As FrmExport = New FrmExport(GridView1, Text)
            frm.ShowDialog()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As System.Object, e As System.EventArgs) Handles GridControl1.DoubleClick
        Try
            ' A negative handle means no data row is focused, for example when the grid is empty,
            ' so nothing is loaded.
            If GridView1.FocusedRowHandle < 0 Then
                Exit Sub
            End If
            If Bekle = True Then
                If Msg.Sor("Ekrandaki Bilgi Kayıt Edilmemiş." & vbCrLf & "Yinede Kaydı Açmak İstediğinizden Emin misiniz ...", False) = Windows.Forms.DialogResult.OK Then
                Else
                    Exit Sub
                End If
            End If
            Eski(GridView1.GetFocusedRowCellValue("OPRKOD").ToString)
        Catch x As Exception
            Msg.Hata(x)
        End Try
    End Sub

    ''' <summary>
    ''' Loads one operator by code into the editors and locks the code box so a later save updates
    ''' it. If no row matches, a message is shown and the editors keep their previous contents.
    ''' </summary>
    Public Sub Eski(ByVal Kod As String)
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Komut As New SqlCommand
            Komut.Connection = Baglan
            Komut.CommandText = "select TOP 1 * FROM " & Islemler.SirketName & "..TOPERATOR WITH(NOLOCK) WHERE OPRKOD=@OPRKOD"
            ' Nothing is passed as an empty string, so the parameter always has a value.
            Komut.Parameters.AddWithValue("@OPRKOD", If(Kod, ""))
            Dim dr As SqlDataReader = Komut.ExecuteReader
            If dr.Read Then
                txtKod.Text = dr("OPRKOD").ToString.Trim
                txtAdiSoyadi.Text = dr("OPRADISOYADI").ToString.Trim
                txtSifre.Text = dr("OPRSIFRE").ToString.Trim
                chkDurum.EditValue = CBool(dr("OPRDURUM").ToString)
                txtKod.Properties.ReadOnly = True
                ' This is reset after the assignments above, because those assignments fire
                ' TextChanged and set Bekle to True.
                Bekle = False
                dr.Close()
            Else
                dr.Close()
                Msg.Mesaj("Operatör Tabloda Bulunamadı ...", True)
            End If
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            txtKod.Focus()
        Catch x As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(x)
        End Try
    End Sub

    Private Sub FrmOperatorKart_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' The grid is filled first, and then the layout object is attached to GridView1 under
            ' this form's name.
            Liste()
            Dim D As New SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            D.EventObject(GridView1, MyBase.Name)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the row whose code is in the code box, but only after confirmation.
    ''' </summary>
    Private Sub btnSil_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSil.ItemClick
        Try
            If Msg.Sor(Msg.AskDelete, False) = Windows.Forms.DialogResult.OK Then
            Else
                Exit Sub
            End If
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Komut As New SqlCommand
            Komut.Connection = Baglan
            Komut.CommandText = "DELETE FROM " & Islemler.SirketName & "..TOPERATOR WHERE OPRKOD=@OPRKOD"
            Komut.Parameters.AddWithValue("@OPRKOD", txtKod.Text.Trim)
            Komut.ExecuteNonQuery()
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            ' Yeni clears the editors of the deleted record, and Liste then refreshes the grid so
            ' it no longer shows that record.
            Yeni()
            Liste()
            Msg.Mesaj(Msg.Deleted, False)
        Catch x As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(x)
        End Try
    End Sub


End Class
