' Maintains fault definitions in the company database's TARIZATAN table, along with the machines
' each fault applies to, which are stored as rows in TARIZAIST. The constructor fills the
' machine-type lookup and the machine grid, and the Load handler lists the existing faults.
' Double-clicking a fault copies it into the edit fields and selects its linked machines. Saving
' writes the description and rewrites the links from the current grid selection inside one
' transaction. All methods share the Baglan connection and open it when it is closed; only the
' constructor closes it afterwards.
Imports ObredexCommon

Public Class FrmTanimAriza

    ''' <summary>
    ''' Holds the machine rows shown in GridControl2; its MAKKOD column is the key compared when
    ''' links are saved and loaded.
    ''' </summary>
    Dim DtIstasyon As New DataTable
    Dim Msg As New Obredex.Editors.Messages(Islemler.ApplicationName)
    Dim Baglan As New SqlClient.SqlConnection(Islemler.Command.Connection.ConnectionString)

    Public Sub New()
        InitializeComponent()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim CmdIstasyonTipi As New SqlClient.SqlCommand
            CmdIstasyonTipi.Connection = Baglan
            CmdIstasyonTipi.CommandText = "select * from " & Islemler.SirketName & "..MAKTIP WITH(NOLOCK)"
            Dim DtaIstasyonTipi As New SqlClient.SqlDataAdapter(CmdIstasyonTipi)
            Dim dtIstasyonTipi As New DataTable
            DtaIstasyonTipi.Fill(dtIstasyonTipi)
            secIstasyonTipi.DataSource = dtIstasyonTipi
            secIstasyonTipi.ValueMember = "MAKTIPID"
            secIstasyonTipi.DisplayMember = "MAKTIPACIKLAMA"

            ' The adapter keeps CmdIstasyonTipi as its select command, so changing the text here
            ' makes the next Fill read TMAKINE instead of MAKTIP.
            CmdIstasyonTipi.CommandText = "select * from " & Islemler.SirketName & "..TMAKINE WITH(NOLOCK) ORDER BY MAKKOD"
            DtaIstasyonTipi.Fill(DtIstasyon)
            GridControl2.DataSource = DtIstasyon

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
            ' Closing is deferred to the Shown event, so a form whose lookups failed closes as
            ' soon as it is displayed.
            AddHandler Me.Shown, Sub() Me.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Clears the edit fields and the machine selection; an empty txtId is what makes the next save
    ''' insert a new fault instead of updating one.
    ''' </summary>
    Sub yeni()
        Try
            txtAciklama.Text = ""
            txtId.Text = ""
            For i As Integer = 0 To GridView2.DataRowCount - 1
                GridView2.UnselectRow(i)
            Next
            GridView2.FocusedRowHandle = -1
            txtId.Focus()
        Catch ex As Exception
        End Try
    End Sub


    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeni.ItemClick
        Try
            yeni()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reloads every TARIZATAN row into GridControl1 through a new DataTable, opening the shared
    ''' connection if needed and leaving it open.
    ''' </summary>
    Sub Liste()
        Try
            If Baglan.State = ConnectionState.Closed Then Baglan.Open()
            Dim cmdAriza As New SqlClient.SqlCommand
            cmdAriza.Connection = Baglan
            cmdAriza.CommandText = "select * from " & Islemler.SirketName & "..TARIZATAN"
            Dim daAriza As New SqlClient.SqlDataAdapter(cmdAriza)
            Dim dtAriza As New DataTable
            daAriza.Fill(dtAriza)
            GridControl1.DataSource = dtAriza
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKaydet.ItemClick
        Try
            ' Validation and the confirmation prompt come before any database work, so a blank
            ' description or a declined prompt changes nothing.
            If txtAciklama.Text.Trim = "" Then
                Msg.Mesaj("Lütfen Arıza Tanımı Giriniz ...", True)
                txtAciklama.Focus()
                Exit Sub
            End If
            If Msg.Sor(Msg.AskSave, False) = DialogResult.OK Then
            Else
                Exit Sub
            End If
            If Baglan.State = ConnectionState.Closed Then Baglan.Open()
            Dim Cmd As New SqlClient.SqlCommand
            Cmd.Connection = Baglan
            Dim st As SqlClient.SqlTransaction = Baglan.BeginTransaction
            Cmd.Transaction = st
            Try
                ' An empty id marks a new record; non-numeric text makes CInt throw inside the
                ' transaction block, which rolls back and reports the error.
                Dim Id As Integer = If(txtId.Text.Trim = "", 0, CInt(txtId.Text.Trim))
                If Id = 0 Then
                    Cmd.CommandText = "INSERT INTO " & Islemler.SirketName & "..TARIZATAN(ARTANACIKLAMA) VALUES(@ACIKLAMA)" & vbNewLine &
                        "SELECT SCOPE_IDENTITY()"
                    Cmd.Parameters.AddWithValue("@ACIKLAMA", txtAciklama.Text.Trim)
                    ' SCOPE_IDENTITY returns the id generated by this insert. For example, with
                    ' txtId blank the new row might get 7: links are then written with ARISTARID 7
                    ' and txtId becomes "7", so a second save updates that row rather than
                    ' inserting again.
                    Id = Cmd.ExecuteScalar
                Else
                    Cmd.CommandText = "update " & Islemler.SirketName & "..TARIZATAN SET ARTANACIKLAMA=@ACIKLAMA" & vbNewLine &
                    "WHERE ARTANID=@ID"
                    Cmd.Parameters.AddWithValue("@ACIKLAMA", txtAciklama.Text.Trim)
                    Cmd.Parameters.AddWithValue("@ID", txtId.Text.Trim)
                    Cmd.ExecuteNonQuery()
                    ' Existing links are deleted so the grid selection fully replaces them; the
                    ' @ID parameter added above is still on the command for this statement.
                    Cmd.CommandText = "DELETE FROM " & Islemler.SirketName & "..TARIZAIST WHERE ARISTARID=@ID"
                    Cmd.ExecuteNonQuery()
                End If
                For j As Integer = 0 To GridView2.DataRowCount - 1
                    If GridView2.IsRowSelected(j) Then
                        ' Parameters are cleared because the command still carries those from the
                        ' insert or update.
                        Cmd.Parameters.Clear()
                        Cmd.CommandText = "INSERT INTO " & Islemler.SirketName & "..TARIZAIST([ARISTARID],[ARISTMAKKOD])" & vbNewLine &
                            "VALUES(@ARID,@MAKKOD)"
                        Cmd.Parameters.AddWithValue("@ARID", CStr(Id))
                        Cmd.Parameters.AddWithValue("@MAKKOD", GridView2.GetRowCellValue(j, "MAKKOD").ToString.Trim)
                        Cmd.ExecuteNonQuery()
                    End If
                Next
                ' Commit runs only after every link insert succeeds, so a failure anywhere undoes
                ' the fault row and its links together.
                st.Commit()
                txtId.Text = CStr(Id)
                Msg.Mesaj("Kayıt İşlemi Başarıyla Tamamlandı ...", False)
                Liste()
            Catch ex As Exception
                Try
                    ' The rollback is wrapped so a failure there does not replace the original
                    ' error reported next.
                    st.Rollback()
                Catch
                End Try
                Msg.Hata(ex)
            End Try
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' A negative handle means no data row is focused, for example after a double-click on
            ' an empty area of the grid.
            If GridView1.FocusedRowHandle < 0 Then Exit Sub
            Dim Dr As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
            Dim ArizaKodu As Integer = CInt(Dr.Item("ARTANID").ToString.Trim)
            txtId.Text = ArizaKodu
            txtAciklama.Text = Dr.Item("ARTANACIKLAMA").ToString.Trim
            ' Clearing first ensures that only the loaded fault's machines end up selected.
            For i As Integer = 0 To GridView2.DataRowCount - 1
                GridView2.UnselectRow(i)
            Next
            If Baglan.State = ConnectionState.Closed Then Baglan.Open()
            Dim Cmd As New SqlClient.SqlCommand
            Cmd.Connection = Baglan
            Cmd.CommandText = "select * from " & Islemler.SirketName & "..TARIZAIST WITH(NOLOCK) WHERE ARISTARID='" & ArizaKodu & "'"
            Dim Daq As New SqlClient.SqlDataAdapter(Cmd)
            Dim Dtq As New DataTable
            Daq.Fill(Dtq)
            ' Each link row is compared with every grid row by trimmed machine code and the
            ' matches are selected, so saving right away keeps the same links.
            For i As Integer = 0 To Dtq.Rows.Count - 1
                Dim mCode As String = Dtq(i)("ARISTMAKKOD").ToString.Trim
                For j As Integer = 0 To GridView2.DataRowCount - 1
                    Dim lCode As String = GridView2.GetRowCellValue(j, "MAKKOD").ToString.Trim
                    If mCode = lCode Then
                        GridView2.SelectRow(j)
                    End If
                Next
            Next
            txtAciklama.Focus()
        Catch ex As Exception
            Msg.Hata(ex)
            ' After an error the fields are cleared, so a following save inserts a new fault
            ' rather than updating the one that failed to load.
            yeni()
        End Try
    End Sub

    Private Sub FrmArizaTan_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Errors from Liste are already reported inside it.
            Liste()
        Catch ex As Exception
        End Try
    End Sub
End Class
