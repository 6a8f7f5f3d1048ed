' Maintains route groups, where a group code and name are tied to a list of route codes, each with
' three description fields, and each group/route pair is stored as one row in TURTROTAGRUP. Liste
' fills the master grid with distinct groups and links each group to its route rows for display as
' details. Double-clicking a group loads its rows into the editing grid, Yeni clears that grid for
' a new group, and the save button validates the input, checks for a duplicate code and rewrites
' the group's rows in one transaction. Every database step shares the connection Baglan. The Bekle
' flag records unsaved edits so that the new, open and close actions ask before discarding them.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports ObredexCommon
Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex.Editors

Public Class FrmOperasyonGrupTan
    ''' <summary>
    ''' Shared by every method; each one closes it if it is already open before reopening it, so a
    ''' connection left open by an earlier exception is reset instead of causing a failure.
    ''' </summary>
    Dim Baglan As New SqlClient.SqlConnection(Command.Connection.ConnectionString)
    ''' <summary>
    ''' Set by any text or grid cell change; Yeni, loading a group and a successful save clear it.
    ''' </summary>
    Dim Bekle As Boolean = False
    Dim Msg As New ObredexCommon.Obredex.Editors.Messages
    Public Sub Yeni()
        Try
            txtGrupAdi.Text = ""
            txtGrupKodu.Text = ""
            txtGrupKodu.Properties.ReadOnly = False
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Komut As New SqlClient.SqlCommand
            Komut.Connection = Baglan
            ' The condition 1=0 returns no rows, but the table still receives the real columns
            ' plus an empty GRUPADI column, giving the editing grid its schema.
            Komut.CommandText = "SELECT top 1 *,
'' GRUPADI 
FROM " & Islemler.SirketName & "..TURTROTAGRUP where 1=0"
            Dim da As New SqlClient.SqlDataAdapter(Komut)
            Dim ds As New DataTable
            da.Fill(ds)
            GridControl2.DataSource = ds
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            ' Adds 51 blank rows (0 to 50 inclusive) for typing route codes; the save skips rows
            ' whose route code stays empty.
            For item As Integer = 0 To 50
                GridView2.AddNewRow()
            Next
            GridView2.FocusedRowHandle = 0
            txtGrupKodu.Focus()
            ' Cleared last because emptying the text boxes above fires TextChanged, which sets it
            ' to True.
            Bekle = False
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub FrmOperasyonGrupTan_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            Liste()
            ' Registers layout persistence for all three grids under this form's name, using the
            ' layout path and the user code.
            Dim Kayit As New SaveRestore(ObredexCommon.Islemler.LayoutPath, ObredexCommon.Islemler.KulKod)
            Kayit.EventObject(GridView1, Me.Name)
            Kayit.EventObject(GridView2, Me.Name)
            Kayit.EventObject(GridView3, Me.Name)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub SimpleButton2_Click(sender As System.Object, e As System.EventArgs)
        Try
            If Bekle Then
                ' An OK answer falls through to Yeni; any other answer leaves the unsaved screen
                ' untouched.
                If Msg.Sor("Ekrandaki Bilgi Kayıt Edilmemiş." & vbCrLf & "Yinede Yeni Kayıt Açmak İstediğinizden Emin misiniz ...", True) = DialogResult.OK Then

                Else
                    Return
                End If
            End If
            Yeni()
        Catch ex As Exception

        End Try
    End Sub
    Public Sub Liste()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Komut As New SqlClient.SqlCommand
            Komut.Connection = Baglan
            ' The table holds one row per group/route pair, so grouping by code and name gives one
            ' master row per group.
            Komut.CommandText = "SELECT URTGRUPKOD,URTGRUPADI FROM " & Islemler.SirketName & "..TURTROTAGRUP GROUP BY URTGRUPKOD,URTGRUPADI ORDER BY URTGRUPKOD"
            Dim da As New SqlClient.SqlDataAdapter(Komut)
            Dim dss As New DataSet
            da.Fill(dss, "GRUP")

            ' Loads every route row of every group, with its description from TURTROTA or '' when
            ' the route code has no match.
            Komut.CommandText = "select URTGRUPKOD,URTGRUPROTAKOD,
ISNULL((SELECT TOP 1 URTROTAACIKLAMA FROM " & Islemler.SirketName & "..TURTROTA WITH(NOLOCK) WHERE URTROTAKOD=URTGRUPROTAKOD),'') GRUPADI from " & Islemler.SirketName & "..TURTROTAGRUP"
            da.Fill(dss, "ROTA")

            Dim UrtURTGRUPKOD As DataColumn = dss.Tables(0).Columns("URTGRUPKOD")
            Dim URTGRUPKOD As DataColumn = dss.Tables(1).Columns("URTGRUPKOD")
            ' Links each group row to its route rows by URTGRUPKOD. Passing False creates no
            ' constraints, so route rows without a matching parent do not throw.
            Dim relation As New DataRelation("Detay", UrtURTGRUPKOD, URTGRUPKOD, False)
            dss.Relations.Add(relation)

            GridControl1.DataSource = dss.Tables("GRUP")

            If Baglan.State = ConnectionState.Open Then Baglan.Close()

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub GridControl1_DoubleClick(sender As System.Object, e As System.EventArgs) Handles GridControl1.DoubleClick
        Try
            ' Acts only on a real data row, because negative handles are not data rows.
            If GridView1.FocusedRowHandle >= 0 Then
                If Bekle Then
                    If Msg.Sor("Ekrandaki Bilgi Kayıt Edilmemiş." & vbCrLf & "Yinede Kaydı Açmak İstediğinizden Emin misiniz ...", True) = DialogResult.OK Then

                    Else
                        Return
                    End If
                End If
                Dim GRUPKOD As String = GridView1.GetFocusedRowCellValue("URTGRUPKOD").ToString.Trim

                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                Dim Komut As New SqlClient.SqlCommand
                Komut.Connection = Baglan
                ' This table becomes the editing grid's source, so the existing routes come first
                ' and the 51 blank rows follow them.
                Komut.CommandText = "select *,ISNULL((SELECT TOP 1 URTROTAACIKLAMA FROM " & Islemler.SirketName & "..TURTROTA WHERE URTROTAKOD=URTGRUPROTAKOD),'') GRUPADI from " & Islemler.SirketName & "..TURTROTAGRUP where URTGRUPKOD=@KOD"
                Komut.Parameters.AddWithValue("@KOD", GRUPKOD)
                Dim da As New SqlClient.SqlDataAdapter(Komut)
                Dim ds As New DataTable
                da.Fill(ds)
                ' Code and name come from the first row; the save writes the same code and name
                ' into every row of a group.
                txtGrupKodu.Text = ds(0).Item("URTGRUPKOD").ToString.Trim
                txtGrupAdi.Text = ds(0).Item("URTGRUPADI").ToString.Trim

                ' A locked code marks an existing group; the save reads this flag to choose
                ' between only inserting and deleting first, then inserting.
                txtGrupKodu.Properties.ReadOnly = True
                GridControl2.DataSource = ds

                For item As Integer = 0 To 50
                    GridView2.AddNewRow()
                Next
                GridView2.FocusedRowHandle = 0
                txtGrupKodu.Focus()
                Bekle = False
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub GridView2_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView2.CellValueChanged
        Try
            Bekle = True
            ' Only a route code edit triggers a lookup; changes to other columns only mark the
            ' form as dirty.
            Select Case e.Column.FieldName
                Case "URTGRUPROTAKOD"
                    ' Clearing the route code also blanks the displayed description.
                    If e.Value = "" Then
                        GridView2.SetRowCellValue(e.RowHandle, "GRUPADI", "")
                    Else
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                        Baglan.Open()
                        Dim Komut As New SqlClient.SqlCommand
                        Komut.Connection = Baglan
                        Komut.CommandText = "select top 1 URTROTAACIKLAMA from " & Islemler.SirketName & "..TURTROTA WHERE URTROTAKOD=@KOD"
                        Komut.Parameters.AddWithValue("@KOD", e.Value.ToString)
                        Dim OP As SqlClient.SqlDataReader = Komut.ExecuteReader
                        ' Uses the first matching route's description; when no route matches, the
                        ' description cell is blanked.
                        If OP.Read Then
                            GridView2.SetRowCellValue(e.RowHandle, "GRUPADI", OP.Item("URTROTAACIKLAMA").ToString.Trim)
                            OP.Close()
                        Else
                            OP.Close()
                            GridView2.SetRowCellValue(e.RowHandle, "GRUPADI", "")
                        End If
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    End If
            End Select
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub GroupControl1_CustomButtonClick(sender As Object, e As BaseButtonEventArgs) Handles GroupControl1.CustomButtonClick
        Try
            ' Exports the master group grid, not the editing grid, with the form caption as the
            ' title.
            Dim frm = New ObredexForms.FrmExport(GridView1, Me.Text)
            frm.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub txtGrupKodu_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtGrupKodu.TextChanged, txtGrupAdi.TextChanged
        Try
            Bekle = True
        Catch ex As Exception

        End Try
    End Sub
    Private Sub FrmOperasyonGrupTan_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' The prompt appears only when there are unsaved edits; answering anything other than
            ' OK cancels the close.
            If Bekle Then

                If Msg.Sor("Ekrandaki Bilgi Kayıt Edilmemiş." & vbCrLf & "Yinede Pencereyi Kapatmak İstediğinizden Emin misiniz ...", True) = DialogResult.OK Then
                    e.Cancel = False
                Else
                    e.Cancel = True
                    Exit Sub
                End If
            Else
                e.Cancel = False
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub BarButtonItem3_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Try
            GridView2.BestFitColumns()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub BarButtonItem1_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            ' Removes the row only from the grid; the database changes on the next save, which
            ' rewrites all rows of the group.
            GridView2.DeleteRow(GridView2.FocusedRowHandle)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub BarButtonItem2_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            GridView2.AddNewRow()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub BarButtonItem7_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem7.ItemClick
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub BarButtonItem5_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        Try
            If Bekle Then

                If Msg.Sor("Ekrandaki Bilgi Kayıt Edilmemiş." & vbCrLf & "Yinede Yeni Kayıt Açmak İstediğinizden Emin misiniz ...", True) = DialogResult.OK Then
                Else
                    Return
                End If

            End If
            Yeni()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Save: validates code and name, asks for confirmation, checks for a duplicate code, then
    ''' writes the grid's routes within one transaction.
    ''' </summary>
    Private Sub BarButtonItem4_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Try
            If txtGrupKodu.Text.Trim = "" Then
                Msg.Mesaj("Lütfen Grup Kodu Giriniz ...", True)
                txtGrupKodu.Focus()
                Exit Sub
            ElseIf txtGrupAdi.Text.Trim = "" Then
                Msg.Mesaj("Lütfen Grup Açıklaması Giriniz ...", True)
                txtGrupAdi.Focus()
                Exit Sub
            End If
            ' True for a new group with an editable code; False for a group opened by
            ' double-click.
            Dim sart As Boolean = If(txtGrupKodu.Properties.ReadOnly, False, True)
            If Msg.Sor(Msg.AskSave, False) = DialogResult.OK Then

            Else
                Exit Sub
            End If
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Komut As New SqlClient.SqlCommand
            Dim OP As SqlClient.SqlDataReader = Nothing
            Komut.Connection = Baglan
            Komut.Parameters.AddWithValue("@KOD", txtGrupKodu.Text.Trim)
            If sart Then
                ' For a new group, any existing row with this code gives SAY >= 1 and blocks the
                ' save.
                Komut.CommandText = "select count(*) as SAY from " & Islemler.SirketName & "..TURTROTAGRUP WITH(NOLOCK)
WHERE URTGRUPKOD=@KOD"
            Else
                ' For an existing group, GROUP BY leaves at most one row, so SAY is 0 when the
                ' code exists (for example 3 rows grouped to 1, minus 1) and -1 when it does not.
                ' The check therefore never blocks an edit.
                Komut.CommandText = "SELECT COUNT(*)-1 SAY FROM (
select URTGRUPKOD from " & Islemler.SirketName & "..TURTROTAGRUP WITH(NOLOCK)
WHERE URTGRUPKOD=@KOD GROUP BY URTGRUPKOD)SS"
            End If
            OP = Komut.ExecuteReader
            If OP.Read Then
                ' The string is turned into an Integer by implicit conversion.
                Dim SAY As Integer = OP("SAY").ToString.Trim
                OP.Close()
                If SAY >= 1 Then
                    Msg.Mesaj("Grup Kodu Daha Önce Tanımlanmış ...", True)
                    txtGrupKodu.Focus()
                    Exit Sub
                End If
            Else
                OP.Close()
            End If

            ' The duplicate check above runs outside the transaction; only the delete and the
            ' inserts are inside it.
            Dim ts As SqlTransaction = Baglan.BeginTransaction
            Komut.Transaction = ts
            Try
                If sart Then

                Else
                    ' When editing, all stored rows of the code are removed before the grid is
                    ' written again, and a failure rolls back to the old rows.
                    Komut.CommandText = "DELETE FROM " & Islemler.SirketName & "..TURTROTAGRUP WHERE URTGRUPKOD=@KOD"
                    Komut.ExecuteNonQuery()
                End If
                Dim Maks As Integer = GridView2.DataRowCount - 1
                For i As Integer = 0 To Maks Step +1

                    Dim URTGRUPROTAKOD As String = GridView2.GetRowCellValue(i, "URTGRUPROTAKOD").ToString.Trim
                    Dim URTGRUPROTAACIK1 As String = GridView2.GetRowCellValue(i, "URTGRUPROTAACIK1").ToString.Trim
                    Dim URTGRUPROTAACIK2 As String = GridView2.GetRowCellValue(i, "URTGRUPROTAACIK2").ToString.Trim
                    Dim URTGRUPROTAACIK3 As String = GridView2.GetRowCellValue(i, "URTGRUPROTAACIK3").ToString.Trim
                    ' Empty route codes, including the blank padding rows, are skipped.
                    If URTGRUPROTAKOD = "" Then

                    Else
                        ' The same command serves both the lookup and the insert, so parameters
                        ' are rebuilt for each row. @KOD is added again because Clear removed the
                        ' one added before the check.
                        Komut.Parameters.Clear()
                        Komut.Parameters.AddWithValue("@KOD", txtGrupKodu.Text.Trim)
                        Komut.Parameters.AddWithValue("@ADI", txtGrupAdi.Text.Trim)
                        Komut.Parameters.AddWithValue("@ROTAKOD", URTGRUPROTAKOD)
                        Komut.Parameters.AddWithValue("@ACIK1", URTGRUPROTAACIK1)
                        Komut.Parameters.AddWithValue("@ACIK2", URTGRUPROTAACIK2)
                        Komut.Parameters.AddWithValue("@ACIK3", URTGRUPROTAACIK3)
                        ' A row is inserted only if its route code exists in TURTROTA; rows with
                        ' unknown codes are left out without a message.
                        Komut.CommandText = "select * from " & Islemler.SirketName & "..TURTROTA WITH(NOLOCK) WHERE URTROTAKOD=@ROTAKOD"
                        OP = Komut.ExecuteReader
                        If OP.Read Then
                            OP.Close()
                            Komut.CommandText = "INSERT INTO " & Islemler.SirketName & "..TURTROTAGRUP([URTGRUPKOD],[URTGRUPADI],[URTGRUPROTAKOD],[URTGRUPROTAACIK1],[URTGRUPROTAACIK2],[URTGRUPROTAACIK3])
VALUES(@KOD,@ADI,
@ROTAKOD,@ACIK1,
@ACIK2,@ACIK3)"
                            Komut.ExecuteNonQuery()
                        Else
                            OP.Close()
                        End If
                    End If
                Next
                ts.Commit()
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                ' After the commit the code is unlocked and the master list is reloaded; the
                ' editing grid keeps what it shows.
                txtGrupKodu.Properties.ReadOnly = False
                Liste()
                Msg.Mesaj(Msg.Saved, False)
                Bekle = False
            Catch ex As Exception
                Try
                    ' The rollback is wrapped so that its own failure does not hide the original
                    ' error shown below.
                    ts.Rollback()
                Catch ex2 As Exception

                End Try
                Msg.Hata(ex)
            End Try
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub secOperasyon_ButtonClick(sender As System.Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles secOperasyon.ButtonClick
        Try
            Dim frmOperasyon As New FrmListOperasyon
            If frmOperasyon.ShowDialog = DialogResult.OK Then
                ' Only the first selected route is used; its code and description are written into
                ' the focused row of the editing grid.
                GridView2.SetFocusedRowCellValue("URTGRUPROTAKOD", frmOperasyon.Result(0).URTROTAKOD)
                GridView2.SetFocusedRowCellValue("GRUPADI", frmOperasyon.Result(0).URTROTAACIKLAMA)
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
