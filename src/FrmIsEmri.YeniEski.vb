' Builds and shows the movement rows of a production work order in a grid, and loads a saved
' record back into the form. HarColumn defines the columns of DtHareket. Ekle and Yeni(list) then
' fill DtHareket from TURTISHAR items, while Eski binds the grid to a separate table read from the
' database. Every loader works on the single shared connection Baglan, which it closes if open and
' then reopens. Each loader reloads FisTipGenel and FisTip through ManageFisTip for the type
' number in use. Successful loads reset Bekle and GridDegisim to False.
Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexCommon.Obredex.Data
Imports ObredexCommon.Obredex.Data.Eta
Imports ObredexCommon.Obredex.Data.Eta.Manage
Imports ObredexCommon.Obredex.Data.Eta.Models
Imports ObredexCommon.Obredex.Data.Eta.Repository
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Enums
Imports ObredexCommon.Obredex.Params
Imports ObredexCommon.Obredex.Data.TTech.Models

Partial Public Class FrmIsEmri
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Public WithEvents txtDepo As DevExpress.XtraEditors.ButtonEdit
    Public WithEvents txtMakine As DevExpress.XtraEditors.ButtonEdit

    ''' <summary>
    ''' Ekle adds rows by position, so the order here must match the order of its values. A second
    ''' call on the same table throws on the first duplicate column name. The empty Catch swallows
    ''' that error, so the columns already added stay as they are.
    ''' </summary>
    Public Sub HarColumn()
        Try
            DtHareket.Columns.Add("URTISHARURTEMRID", GetType(Int32))
            DtHareket.Columns.Add("URTISHAROPRID", GetType(Int32))
            DtHareket.Columns.Add("URTISHAROPERASYON", GetType(String))
            DtHareket.Columns.Add("URTISHARSONRAKIOPR", GetType(String))
            DtHareket.Columns.Add("URTISHARRECKOD", GetType(String))
            DtHareket.Columns.Add("URTISHARUSTRECKOD", GetType(String))
            DtHareket.Columns.Add("URTISHARSTKKOD", GetType(String))
            DtHareket.Columns.Add("URTISHARSTKCINS", GetType(String))
            DtHareket.Columns.Add("URTISHARMIKTAR", GetType(Decimal))
            DtHareket.Columns.Add("URTISHARISTASYON", GetType(String))
            DtHareket.Columns.Add("URTISHARBASTAR", GetType(Date))
            DtHareket.Columns.Add("URTISHARBITTAR", GetType(Date))
            DtHareket.Columns.Add("URTISHARACIKLAMA", GetType(String))
            DtHareket.Columns.Add("URTISHARSURE", GetType(String))
            DtHareket.Columns.Add("URTISHARSTKBRM", GetType(String))
            DtHareket.Columns.Add("URTISHARDEPOKOD", GetType(String))
            DtHareket.Columns.Add("URTISHARURTEMRHARID", GetType(Int32))

            ' Neither Ekle nor Yeni writes these two columns, so they stay DBNull in rows built
            ' here.
            DtHareket.Columns.Add("URTOPRRECKEY", GetType(Int32))
            DtHareket.Columns.Add("URTOPRPARENT", GetType(Int32))

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Values map onto the first sixteen columns in order, and the sixteenth, URTISHARDEPOKOD,
    ''' always gets the main depot code rather than anything from Hareket. AcceptChanges marks the
    ''' new row Unchanged, so it does not count as a pending insert. On a table with no columns yet,
    ''' Rows.Add throws and Msg.Hata reports it.
    ''' </summary>
    Public Sub Ekle(ByVal Hareket As ModelUretimGrup.TURTISHAR)
        Try
            DtHareket.Rows.Add(Hareket.URTISHARURTEMRID, Hareket.URTISHAROPRID, Hareket.URTISHAROPERASYON, Hareket.URTISHARSONRAKIOPR, Hareket.URTISHARRECKOD, Hareket.URTISHARUSTRECKOD, Hareket.URTISHARSTKKOD, Hareket.URTISHARSTKCINS, Hareket.URTISHARMIKTAR, Hareket.URTISHARISTASYON, Hareket.URTISHARBASTAR, Hareket.URTISHARBITTAR, Hareket.URTISHARACIKLAMA, Hareket.URTISHARSURE, Hareket.URTISHARSTKBRM, ParamList.Depo.KAnaDepoKodu)
            DtHareket.AcceptChanges()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' One command is reused for every id, with its parameters cleared on each pass. The database
    ''' name is joined into the text from Islemler.SirketName, while the id is sent as a string
    ''' parameter.
    ''' </summary>
    Public Sub HarValue(ByVal List As List(Of Integer))
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmd = New SqlCommand()
            cmd.Connection = Baglan
            Dim r As SqlDataReader = Nothing
            For Each Id In List
                cmd.CommandText = "select top 1 * from " & Islemler.SirketName & "..TURTEMROPR WITH(NOLOCK) WHERE URTOPRID=@Id"
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@Id", CStr(Id))
                r = cmd.ExecuteReader()
                If r.Read() Then
                    ' These conversions rely on late binding from string. An empty or non-numeric
                    ' value throws, and the Catch then ends the whole loop.
                    Dim URTOPREMRID As Int32 = r("URTOPREMRID").ToString.Trim
                    Dim URTOPREMRHARID As Int32 = r("URTOPREMRHARID").ToString.Trim
                    Dim URTOPRID As Int32 = r("URTOPRID").ToString.Trim
                    Dim URTOPRKOD As String = r("URTOPRKOD").ToString.Trim
                    Dim URTOPRSONRAKIKOD As String = r("URTOPRSONRAKIKOD").ToString.Trim
                    Dim URTOPRSTKKOD As String = r("URTOPRSTKKOD").ToString.Trim
                    Dim URTOPRSTKCINS As String = r("URTOPRSTKCINS").ToString.Trim
                    Dim URTOPRSTKBRM As String = r("URTOPRSTKBRM").ToString.Trim
                    Dim URTOPRRECKOD As String = r("URTOPRRECKOD").ToString.Trim
                    Dim URTOPRUSTRECKOD As String = r("URTOPRUSTRECKOD").ToString.Trim
                    Dim URTOPRMIKTAR As Decimal = r("URTOPRMIKTAR").ToString.Trim
                    ' The text is parsed to Decimal first, using the current culture, and then
                    ' rounded by CInt with banker's rounding. For example, "2.5" gives 2 and "3.5"
                    ' gives 4.
                    Dim URTOPRRECKEY As Integer = CInt(CDec(r("URTOPRRECKEY").ToString.Trim))
                    Dim URTOPRPARENT As Integer = CInt(CDec(r("URTOPRPARENT").ToString.Trim))
                    Dim Miktar As Decimal = URTOPRMIKTAR

                    ' The reader is closed in both branches because the connection allows only one
                    ' open reader. Without this, the next ExecuteReader in the loop would fail.
                    r.Close()
                Else
                    r.Close()
                End If
            Next
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub
    Dim Bekle As Boolean = False
    ''' <summary>
    ''' A single connection is shared by HarValue, Yeni and Eski. It is built from the connection
    ''' string of Islemler.Command, so it stays independent of that command's own connection.
    ''' </summary>
    Dim Baglan As New SqlClient.SqlConnection(Islemler.Command.Connection.ConnectionString)
    Dim Msg As New Messages
    Dim Con As New Obredex.Convert
    Dim Lay As New SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
    ''' <summary>
    ''' The table name "Fis" matters because Yeni looks the table up again by this name after moving
    ''' it into a DataSet.
    ''' </summary>
    Dim DtHareket As New DataTable("Fis")
    ''' <summary>
    ''' Yeni refills this table with the TURTEMROPR rows that match each item, and GridControl3
    ''' shows it.
    ''' </summary>
    Dim DtBilesen As New DataTable("Hareket")
    Public YanBekle As Boolean = False
    Dim GridDegisim As Boolean = False
    ''' <summary>
    ''' HarColumn must run before the grid is bound and before HarValue, so the bound table already
    ''' has its columns.
    ''' </summary>
    Sub New(ByVal _List As List(Of Integer))
        InitializeComponent()
        List = _List
        HarColumn()
        GridControl1.DataSource = DtHareket
        HarValue(List)
        OperasyonList()
        Dim _DepoLookGrid = New DepoLookGrid(Islemler.Command)
        colDepo.ColumnEdit = _DepoLookGrid
    End Sub
    ''' <summary>
    ''' This constructor does not call HarColumn. DtHareket stays without columns until Yeni(list)
    ''' adds them.
    ''' </summary>
    Sub New()

        InitializeComponent()
        OperasyonList()
        Dim _DepoLookGrid = New DepoLookGrid(Islemler.Command)
        colDepo.ColumnEdit = _DepoLookGrid


    End Sub
    ''' <summary>
    ''' Each column gets its own UrtIslemler.Operasyon instance instead of sharing one editor.
    ''' </summary>
    Public Sub OperasyonList()
        Try
            GridColumn1.ColumnEdit = New UrtIslemler.Operasyon
            GridColumn18.ColumnEdit = New UrtIslemler.Operasyon
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Clears the header fields and unbinds the grid by setting DataSource to an empty string. It
    ''' also empties List if one was given, so the form starts a blank record.
    ''' </summary>
    Public Sub Yeni(ByVal FisTipNo As Integer)
        Try
            txtId.Text = ""
            txtAciklama.Text = ""
            txtEvrakNo.Text = ""
            txtOzkod1.Text = ""
            txtOzkod2.Text = ""
            txtOzkod3.Text = ""
            txtTarih.EditValue = Islemler.CalismaTarihi
            Dim Sorgu As New ManageFisTip(New SqlClient.SqlCommand() With {.Connection = Baglan}, FisTipNo, Moduller.Uretim, Islemler.MasterName)
            FisTipGenel = Sorgu.ParamFisTip.UretimGenel
            FisTip = Sorgu.ParamFisTip.Uretim
            txtTarih.Focus()

            GridControl1.DataSource = ""
            If List IsNot Nothing Then List.Clear()
            Bekle = False
            GridDegisim = False
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Each item becomes one row of DtHareket, and its matching operation rows are gathered into
    ''' DtBilesen. Both tables are cleared first, so repeated calls do not pile up rows.
    ''' </summary>
    Sub Yeni(ByVal IsEmri As List(Of ModelUretimGrup.TURTISHAR), ByVal FisTipNo As Integer)

        Try
            txtId.Text = ""
            txtAciklama.Text = ""
            txtEvrakNo.Text = ""
            txtOzkod1.Text = ""
            txtOzkod2.Text = ""
            txtOzkod3.Text = ""
            ' This sets the working date. The caption is set from FisTipGenel just below.
            txtTarih.EditValue = Islemler.CalismaTarihi
            txtTarih.Focus()

            HarColumn()
            GridControl1.DataSource = DtHareket

            Dim Sorgu As New ManageFisTip(New SqlClient.SqlCommand() With {.Connection = Baglan}, FisTipNo, Moduller.Uretim, Islemler.MasterName)
            FisTipGenel = Sorgu.ParamFisTip.UretimGenel
            FisTip = Sorgu.ParamFisTip.Uretim
            Me.Text = FisTipGenel.URTGENFTACIKLAMA
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim cmd As New SqlClient.SqlCommand()
            cmd.Connection = Baglan

            Dim DtArtik As New SqlClient.SqlDataAdapter()
            DtArtik.SelectCommand = cmd
            Dim Sayi As Integer = 0
            DtHareket.Rows.Clear()
            DtBilesen.Clear()
            For Each Fis In IsEmri
                ' Start, end and duration are left unset on these rows, so they stay DBNull.
                Dim Yeni As DataRow = DtHareket.NewRow
                Yeni.Item("URTISHAROPERASYON") = Fis.URTISHAROPERASYON
                Yeni.Item("URTISHARSONRAKIOPR") = Fis.URTISHARSONRAKIOPR
                Yeni.Item("URTISHARSTKKOD") = Fis.URTISHARSTKKOD
                Yeni.Item("URTISHARRECKOD") = Fis.URTISHARRECKOD
                Yeni.Item("URTISHARUSTRECKOD") = Fis.URTISHARUSTRECKOD
                Yeni.Item("URTISHARSTKCINS") = Fis.URTISHARSTKCINS
                Yeni.Item("URTISHARSTKBRM") = Fis.URTISHARSTKBRM
                Yeni.Item("URTISHARMIKTAR") = Fis.URTISHARMIKTAR
                Yeni.Item("URTISHARISTASYON") = Fis.URTISHARISTASYON
                Yeni.Item("URTISHARACIKLAMA") = Fis.URTISHARACIKLAMA
                Yeni.Item("URTISHARURTEMRID") = Fis.URTISHARURTEMRID
                Yeni.Item("URTISHARURTEMRHARID") = Fis.URTISHARURTEMRHARID
                Yeni.Item("URTISHAROPRID") = Fis.URTISHAROPRID
                Yeni.Item("URTISHARDEPOKOD") = ParamList.Depo.KAnaDepoKodu

                ' DtHareket was cleared above, so Sayi always equals the current row count.
                ' Inserting at Sayi therefore appends and keeps the list's order. For example, the
                ' third item goes in at index 2.
                DtHareket.Rows.InsertAt(Yeni, Sayi)
                cmd.CommandText = "SELECT * FROM " & Islemler.SirketName & "..TURTEMROPR WITH(NOLOCK) 
WHERE URTOPRRECKOD=@RecKod
AND URTOPRRECKEY=@RecKey AND URTOPRKOD=@OprKod
and URTOPREMRID=@EmrId"
                cmd.Parameters.Clear()
                ' Appending "" turns a Nothing string into an empty string, so AddWithValue never
                ' receives Nothing. The parent value is matched against URTOPRRECKEY.
                cmd.Parameters.AddWithValue("@RecKod", Fis.URTISHARRECKOD & "")
                cmd.Parameters.AddWithValue("@RecKey", CStr(Fis.URTISHARPARENT) & "")
                cmd.Parameters.AddWithValue("@OprKod", Fis.URTISHAROPERASYON & "")
                cmd.Parameters.AddWithValue("@EmrId", CStr(Fis.URTISHARURTEMRID) & "")
                ' Fill appends to DtBilesen on every pass. It ends up holding the matches for all
                ' items together, not only for the last one.
                DtArtik.Fill(DtBilesen)

                Sayi += 1
            Next

            For Each COL As DevExpress.XtraGrid.Columns.GridColumn In GridView1.Columns
                GridView2.Columns.Add(COL)
            Next


            Dim Ds As New DataSet()
            ' A DataTable can belong to only one DataSet, and adding it to a second one throws. On
            ' a repeat call, the table is first taken out of the DataSet from the previous call.
            If DtHareket.DataSet IsNot Nothing Then DtHareket.DataSet.Tables.Remove(DtHareket)
            Ds.Tables.Add(DtHareket)
            ' The lookup by the name "Fis" returns DtHareket itself, now a member of Ds.
            GridControl1.DataSource = Ds.Tables("Fis")
            GridControl3.DataSource = DtBilesen

            Bekle = False
            GridDegisim = False
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the header from TURTISFIS and then its movement rows. Those rows go into a new local
    ''' table that shadows the field DtHareket, so the field table is left untouched.
    ''' </summary>
    Public Sub Eski(ByVal FisId As Integer)
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim cmd As New SqlClient.SqlCommand()
            cmd.Connection = Baglan
            cmd.CommandText = "SELECT TOP 1 * FROM " & Islemler.SirketName & "..TURTISFIS WITH(NOLOCK) WHERE URTISID=@FisId"
            cmd.Parameters.AddWithValue("@FisId", CStr(FisId))
            Dim r As SqlClient.SqlDataReader = cmd.ExecuteReader()
            If r.Read Then
                txtId.Text = FisId.ToString.Trim
                txtAciklama.Text = r("URTISACIKLAMA").ToString.Trim
                txtEvrakNo.Text = r("URTISNO").ToString.Trim

                txtOzkod1.Text = r("URTISOZKOD1").ToString.Trim
                txtOzkod2.Text = r("URTISOZKOD2").ToString.Trim
                txtOzkod3.Text = r("URTISOZKOD3").ToString.Trim

                ' The date is round-tripped through text, so parsing follows the current culture.
                txtTarih.EditValue = CDate(r("URTISTAR").ToString.Trim)
                txtEvrakNo2.Text = r("URTISNO2").ToString.Trim
                ' A DBNull type number makes this conversion throw, and the Catch reports it.
                Dim FisTipNo As Integer = r("URTISTIPNO")
                ' Setting this text raises txtFisTipNo_TextChanged, which loads the parameters and
                ' sets the caption before the rest of Eski runs.
                txtFisTipNo.Text = FisTipNo.ToString
                ' The reader must close before the adapter reuses cmd on Baglan, because a
                ' connection allows only one open reader.
                r.Close()

                ' The join repeats the header columns on every row. Rows are ordered by URTISHARID
                ' so the grid shows them in their stored order.
                cmd.CommandText = "select * from " & Islemler.SirketName & "..TURTISHAR WITH(NOLOCK)," & Islemler.SirketName & "..TURTISFIS WITH(NOLOCK) 
WHERE TURTISHAR.URTISHARFISID=TURTISFIS.URTISID AND URTISHARFISID=@FisId ORDER BY URTISHARID"

                Dim DtKIRIS As New SqlClient.SqlDataAdapter(cmd)
                Dim DtHareket As New DataTable()
                DtKIRIS.Fill(DtHareket)
                ' From here the grid is bound to the local table, so the cell edits below change
                ' that table and not the field DtHareket.
                GridControl1.DataSource = DtHareket
                For RowHandle As Integer = 0 To GridView1.DataRowCount - 1
                    ' Dates stored as the year-1900 default are shown as empty cells. Cells that do
                    ' not hold a date are left as they are.
                    If IsDate(GridView1.GetRowCellValue(RowHandle, "URTISHARBASTAR")) AndAlso CDate(GridView1.GetRowCellValue(RowHandle, "URTISHARBASTAR").ToString).Year = 1900 Then
                        GridView1.SetRowCellValue(RowHandle, "URTISHARBASTAR", Nothing)
                    End If
                    If IsDate(GridView1.GetRowCellValue(RowHandle, "URTISHARBITTAR")) AndAlso CDate(GridView1.GetRowCellValue(RowHandle, "URTISHARBITTAR").ToString).Year = 1900 Then
                        GridView1.SetRowCellValue(RowHandle, "URTISHARBITTAR", Nothing)
                    End If
                Next
                Dim Sorgu As New ManageFisTip(New SqlClient.SqlCommand() With {.Connection = Baglan}, FisTipNo, Moduller.Uretim, Islemler.MasterName)
                FisTipGenel = Sorgu.ParamFisTip.UretimGenel
                FisTip = Sorgu.ParamFisTip.Uretim
                txtTarih.Focus()
                Bekle = False
                GridDegisim = False
                ' The button is enabled only on this path. The not-found branch leaves it as it
                ' was.
                BarButtonItem4.Enabled = True
            Else
                r.Close()
                ' When the record is not found, the header fields and the grid keep their previous
                ' contents.
                Msg.Mesaj("Belirtmiş Olduğunuz İş Emri Bulunamadı ...", True)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub txtFisTipNo_TextChanged(sender As Object, e As EventArgs) Handles txtFisTipNo.TextChanged
        Try
            ' An empty or zero number skips the lookup. Text that is not a number makes CInt
            ' throw, and Msg.Hata shows the error.
            If txtFisTipNo.Text.Trim = "" Or txtFisTipNo.Text.Trim = "0" Then Exit Sub
            ' Eski sets the number while its reader still holds Baglan, so the parameters are read on a connection of their own.
            Dim Sorgu As New ManageFisTip(New SqlClient.SqlCommand() With {.Connection = New SqlClient.SqlConnection(Islemler.Command.Connection.ConnectionString)}, CInt(txtFisTipNo.Text), Moduller.Uretim, Islemler.MasterName)
            FisTipGenel = Sorgu.ParamFisTip.UretimGenel
            FisTip = Sorgu.ParamFisTip.Uretim
            Me.Text = FisTipGenel.URTGENFTACIKLAMA
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the focused row only after the user confirms with OK. Errors here are swallowed
    ''' without any message.
    ''' </summary>
    Private Sub BarButtonItem7_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSatirSil.ItemClick
        Try
            If Msg.Sor("Satırı Silmek İstediğinizden Emin misiniz ...", True) = System.Windows.Forms.DialogResult.OK Then

            Else
                Return
            End If

            GridView1.DeleteRow(GridView1.FocusedRowHandle)
        Catch ex As Exception
        End Try
    End Sub
End Class
