' Maintains the TURTDURTAN definition records and the machine links stored for each of them in
' TURTDURIST. The constructor loads the MAKTIP lookup and the TMAKINE machine list, and Load fills
' the definition grid. Double-clicking a definition copies it into the edit fields and selects its
' linked machines in GridView2. Saving inserts or updates the definition and then rewrites its
' links inside one transaction. Every method uses the single Baglan connection, opening it when
' its state is closed or needs a reset.
Imports ObredexCommon
Imports ObredexCommon.Obredex.Editors
Imports System.Data.SqlClient


Public Class FrmTanimDurus
    ''' <summary>
    ''' Holds the TMAKINE rows bound to GridControl2, so the save and double-click handlers can
    ''' match grid rows to links by MAKKOD.
    ''' </summary>
    Dim DtIstasyon As New DataTable
    Dim Msg As Messages = New Messages(Islemler.ApplicationName)
    ''' <summary>
    ''' One connection shared by every method here, built from the connection string of the common
    ''' Islemler command.
    ''' </summary>
    Dim Baglan As New SqlConnection(Islemler.Command.Connection.ConnectionString)
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Try
            ' Closing first lets Open run whether or not another caller left the connection open.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim sorgu As SqlCommand = New SqlCommand
            sorgu.Connection = Baglan
            'Sorgular
            sorgu.CommandText = "select * from " & Islemler.SirketName & "..MAKTIP WITH(NOLOCK)"
            'Sorgular
            Dim adp As SqlDataAdapter = New SqlDataAdapter(sorgu)
            Dim dt As DataTable = New DataTable
            adp.Fill(dt)
            'Listeleme
            secIstasyonTipi.DataSource = dt
            secIstasyonTipi.ValueMember = "MAKTIPID"
            secIstasyonTipi.DisplayMember = "MAKTIPACIKLAMA"

            ' The adapter wraps this same command object, so changing CommandText makes the next
            ' Fill read TMAKINE instead of MAKTIP.
            sorgu.CommandText = "select * from " & Islemler.SirketName & "..TMAKINE WITH(NOLOCK) ORDER BY MAKKOD"
            adp.Fill(DtIstasyon)
            GridControl2.DataSource = DtIstasyon
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
            ' Closing is deferred to the Shown event, so a form whose lists failed to load shuts
            ' itself as soon as it appears.
            AddHandler Me.Shown, Sub() Me.Close()
        End Try
        


    End Sub

    ''' <summary>
    ''' Fills the definition grid, then applies the layout saved for GridView1 under this form name
    ''' and user; any error is ignored.
    ''' </summary>
    Private Sub Frm_Durus_Tanim_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            liste()
            Dim gl As New SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            gl.EventObject(Me.GridView1, Me.Name)

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Reloads every TURTDURTAN row ordered by code into GridControl1, and is called again after
    ''' each save. It leaves the connection open, which the other methods tolerate by checking its
    ''' state.
    ''' </summary>
    Sub liste()
        Try
            If Baglan.State = ConnectionState.Closed Then Baglan.Open()
            Dim sorgu As SqlCommand = New SqlCommand
            sorgu.Connection = Baglan
            'Sorgular
            sorgu.CommandText = "select * FROM " & Islemler.SirketName & "..TURTDURTAN WITH(NOLOCK) ORDER BY URTDURTANKOD"
            'Sorgular
            Dim dt As DataTable = New DataTable
            Dim adp As SqlDataAdapter = New SqlDataAdapter(sorgu)
            adp.Fill(dt)
            'Listeleme
            GridControl1.DataSource = dt

        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Resets the edit fields; the empty txtid makes the next save an INSERT rather than an UPDATE.
    ''' </summary>
    Sub yeni_durus()
        Try
            txtad.Text = ""
            txtid.Text = ""
            txtkod.Text = ""
            txtDurusTipi.SelectedItem = "İstasyon"

            ' Deselects every machine row so no links from a previously loaded record are carried
            ' into the new one.
            For i = 0 To GridView2.DataRowCount - 1
                GridView2.UnselectRow(i)
            Next
            GridView2.FocusedRowHandle = 0


            txtkod.Focus()
        Catch ex As Exception

            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            yeni_durus()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Requires code, name and type, asks for confirmation, then writes the record and its machine
    ''' links in one transaction.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            If txtkod.Text.Trim = "" Then
                Msg.Mesaj("Lütfen Duruş Kodu Giriniz ...", True)
                txtkod.Focus()
                Exit Sub
            ElseIf txtad.Text.Trim = "" Then
                Msg.Mesaj("Lütfen Duruş Tanımı Giriniz ...", True)
                txtad.Focus()
                Exit Sub
            ElseIf txtDurusTipi.SelectedIndex = -1 Then
                Msg.Mesaj("Lütfen Duruş Tipi Tanımlayınız ...", True)
                txtDurusTipi.Focus()
                Exit Sub
            End If
            ' Any answer other than OK abandons the save.
            If Msg.Sor("Ekrandaki Bilgiyi Kayıt Etmek İstediğinizden Emin misiniz ...", False) = DialogResult.OK Then
            Else
                Exit Sub
            End If


            GridView2.FocusedRowHandle = -1
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim sorgu As SqlCommand = New SqlCommand
            sorgu.Connection = Baglan

            ' 0 means a new record. A non-empty txtid is converted implicitly to Integer, so
            ' non-numeric text throws and lands in the outer handler.
            Dim kayitid As Integer = If(txtid.Text.Trim = "", 0, txtid.Text.Trim) 'islemtipi ID yoksa o anki ID çekiliyor
            Dim Trans As SqlTransaction = Baglan.BeginTransaction() 'Transaciton başlatıldı...
            sorgu.Transaction = Trans
            'Sorgular
            Try
                If kayitid = 0 Then
                    ' SCOPE_IDENTITY returns the new URTDURTANID from the same batch;
                    ' ExecuteScalar passes it back into kayitid for the link inserts.
                    sorgu.CommandText = "INSERT INTO " & Islemler.SirketName & "..TURTDURTAN(URTDURTANKOD, URTDURTANADI,URTDURTANTIPI)" & vbCrLf &
                    "VALUES(@kod,@ad,@tip ) select SCOPE_IDENTITY()"
                    sorgu.Parameters.AddWithValue("@kod", txtkod.Text.Trim)
                    sorgu.Parameters.AddWithValue("@ad", txtad.Text.Trim)
                    sorgu.Parameters.AddWithValue("@tip", txtDurusTipi.SelectedItem.ToString.Trim)
                    kayitid = sorgu.ExecuteScalar()
                Else
                    sorgu.CommandText = "UPDATE " & Islemler.SirketName & "..TURTDURTAN " & vbCrLf &
                    "SET URTDURTANKOD=@kod,URTDURTANADI=@ad,URTDURTANTIPI=@tip WHERE URTDURTANID=@id"
                    sorgu.Parameters.AddWithValue("@kod", txtkod.Text.Trim)
                    sorgu.Parameters.AddWithValue("@ad", txtad.Text.Trim)
                    sorgu.Parameters.AddWithValue("@tip", txtDurusTipi.SelectedItem.ToString.Trim)
                    sorgu.Parameters.AddWithValue("@id", kayitid)
                    sorgu.ExecuteNonQuery()
                    ' Parameters must be cleared before reusing the command, or adding @id a
                    ' second time would fail.
                    sorgu.Parameters.Clear()
                    ' Removing the old links lets the current grid selection replace them instead
                    ' of being added on top.
                    sorgu.CommandText = "DELETE FROM " & Islemler.SirketName & "..TURTDURIST WHERE URTDURISTDURID=@id"
                    sorgu.Parameters.AddWithValue("@id", kayitid)
                    sorgu.ExecuteNonQuery()

                End If
                If GridView2.SelectedRowsCount <> 0 Then
                    ' Each selected data row becomes one link row; for example, with rows 0 and 2
                    ' selected, two INSERTs run with those rows' MAKKOD values.
                    For i = 0 To GridView2.DataRowCount - 1
                        If GridView2.IsRowSelected(i) Then
                            sorgu.Parameters.Clear()
                            sorgu.CommandText = "INSERT INTO " & Islemler.SirketName & "..TURTDURIST(URTDURISTDURID,URTDURISTMAKKOD)" & vbCrLf &
                                "VALUES(@durid,@makkod)"
                            sorgu.Parameters.AddWithValue("@durid", CStr(kayitid))
                            sorgu.Parameters.AddWithValue("@makkod", GridView2.GetRowCellValue(i, "MAKKOD").ToString)
                            sorgu.ExecuteNonQuery()
                        End If
                    Next
                End If

                ' Committing only after all statements succeed keeps the record and its links
                ' consistent. Storing the id in txtid makes a repeat save update the same record.
                Trans.Commit()
                txtid.Text = kayitid.ToString.Trim
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Msg.Mesaj("Kayıt İşlemi Başarıyla Tamamlandı ...", False)
                liste()


            Catch ex As Exception
                Try
                    ' The rollback has its own Try so that a failed rollback does not hide the
                    ' original error reported next.
                    Trans.Rollback() 'Bir hata oluşursa tüm işlemleri geri alıyora
                Catch : End Try
                Msg.Hata(ex)
            End Try
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Copies the focused definition into the edit fields, then selects in GridView2 exactly the
    ''' machines linked to it.
    ''' </summary>
    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            txtid.Text = GridView1.GetFocusedRowCellValue("URTDURTANID").ToString.Trim
            txtad.Text = GridView1.GetFocusedRowCellValue("URTDURTANADI").ToString.Trim
            txtkod.Text = GridView1.GetFocusedRowCellValue("URTDURTANKOD").ToString.Trim
            txtDurusTipi.SelectedItem = GridView1.GetFocusedRowCellValue("URTDURTANTIPI").ToString.Trim

            If Baglan.State = ConnectionState.Closed Then Baglan.Open()
            Dim sorgu As SqlCommand = New SqlCommand
            sorgu.Connection = Baglan
            'Sorgular
            sorgu.CommandText = "select * from " & Islemler.SirketName & "..TURTDURIST WHERE URTDURISTDURID=@id"
            sorgu.Parameters.AddWithValue("@id", txtid.Text.Trim)
            'Sorgular
            Dim dt As DataTable = New DataTable
            Dim adp As SqlDataAdapter = New SqlDataAdapter(sorgu)
            adp.Fill(dt)
            'Listeleme
            For i = 0 To GridView2.DataRowCount - 1
                GridView2.UnselectRow(i)
            Next

            ' For each linked MAKKOD, scans every grid row and selects those with an equal trimmed
            ' code.
            For j = 0 To dt.Rows.Count - 1
                Dim isd = dt(j).Item("URTDURISTMAKKOD").ToString.Trim

                For i = 0 To GridView2.DataRowCount - 1

                    Dim isd2 = GridView2.GetRowCellValue(i, "MAKKOD").ToString.Trim
                    If isd = isd2 Then
                        GridView2.SelectRow(i)
                    End If
                Next
            Next

            ' Marks all machine table rows as unchanged after the selection pass.
            DtIstasyon.AcceptChanges()
            txtkod.Focus()
        Catch ex As Exception

            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem5_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        Try
            ' Opens the export dialog for the definition grid, titled with the list name.
            Dim export As New ObredexForms.FrmExport(GridView1, "Duruş Listesi")
            export.ShowDialog()
        Catch ex As Exception
        End Try
    End Sub

End Class
