' Lists production recipes from the company database and shows the component rows of whichever
' recipe has focus. The list is filtered by the product code and recipe type given to the
' constructor, and by a free-text search. liste() fills the upper grid, and a change of focus
' there loads the lower grid and re-reads the operation lookups. Opening a row (double click,
' Enter or a bar button) does one of two things: in dialog mode it returns the recipe header and
' its matching detail row through Result with DialogResult OK; otherwise it opens FrmRecete on
' that recipe. Baglan is closed before and after each query that uses it, while OperasyonList
' opens its own connection from the same connection string.
Imports System.Data.SqlClient
Imports System.Linq
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.SearchLookUpEdit
Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Enums
Imports ObredexCommon.Obredex.Views

Public Class FrmReceteList
    ''' <summary>
    ''' Product code filter; an empty string means liste() adds no product condition.
    ''' </summary>
    Private MamKod As String = ""
    Dim Btn
    Dim Msg As New Messages
    ''' <summary>
    ''' Shared by liste, the open-row handler and the focus-change handler; each closes it first if
    ''' it was left open, so an earlier failure does not make the next Open throw.
    ''' </summary>
    Dim Baglan As New SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)
    ''' <summary>
    ''' When True, opening a row fills Result and ends the dialog with OK instead of opening the
    ''' recipe editor.
    ''' </summary>
    Dim FormDialog As Boolean = False
    ''' <summary>
    ''' The caller reads this after the dialog closes; each opening appends one entry, and nothing
    ''' in this form clears the list.
    ''' </summary>
    Public Result As New List(Of IResult)
    ''' <summary>
    ''' Recipe type filter applied in liste(); see the Select Case there for how each value maps to
    ''' a condition.
    ''' </summary>
    Dim Tip As ReceteType
    ''' <summary>
    ''' Only stores the filters and the mode; the first query runs in Load, after the grids and
    ''' lookups are set up.
    ''' </summary>
    Sub New(_MamKod As String, _tip As ReceteType, _FormDialog As Boolean)
        InitializeComponent()
        MamKod = _MamKod
        FormDialog = _FormDialog
        Tip = _tip
    End Sub

    ''' <summary>
    ''' One returned recipe: the header fields come from the focused list row, and operation,
    ''' station and the two times come from the detail row whose stock code equals the product code.
    ''' </summary>
    Public Class IResult
        Public Property RecKod As String
        Public Property RecAdi As String
        Public Property RecBirim As String
        Public Property RecMiktar As Decimal
        Public Property RecStkKod As String
        Public Property RecStkCinsi As String
        Public Property RecOperasyon As String
        Public Property RecIstasyon As String
        Public Property RecOperasyonSure As String
        Public Property RecSetupSure As String
    End Class
    ''' <summary>
    ''' OperasyonList and the lookups are filled before liste() so the first load shows names, not
    ''' codes. Any error here is reported. Layouts are saved per user under the form name.
    ''' </summary>
    Private Sub FrmReceteList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            OperasyonList()
            secKullanici.DataSource = ObredexCommon.Islemler.DtKullanicilar
            secKullanici.ValueMember = "KULKOD"
            secKullanici.DisplayMember = "KULADI"

            Dim GridView As New Grid(GridViewReceteList)
            Dim GridKalemView As New Grid(GridViewReceteKalemList)
            GridView.ListeAyar(50, True)
            GridKalemView.ListeAyar(50, True)
            GridViewReceteList.OptionsView.EnableAppearanceEvenRow = False

            Dim SaveRestore As New SaveRestore(ObredexCommon.Islemler.LayoutPath, ObredexCommon.Islemler.KulKod)
            SaveRestore.EventObject(GridViewReceteList, Me.Name)
            SaveRestore.EventObject(GridViewReceteKalemList, Me.Name)
            SaveRestore.EventObject(SplitContainerControl1, Me.Name)

            ' Applies the quantity decimal-place setting to the recipe quantity column.
            ObredexCommon.Obredex.Editors.HaneBoy.Column(colURTRECMIKTAR, ObredexCommon.Islemler.HaneBoy.Miktar, ObredexCommon.Obredex.Editors.HaneBoy.ButtonType.None)
            Dim Enums As New ObredexCommon.Obredex.Convert
            ' The recipe-type column lookup is built from the ReceteType enum, bound by ID and
            ' shown by NAME.
            secRecete.DataSource = Enums.EnumToDatatable(GetType(ObredexCommon.Obredex.Enums.ReceteType))
            secRecete.ValueMember = "ID"
            secRecete.DisplayMember = "NAME"
            liste()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Sub liste()
        Try
            Dim MamulKod As String
            ' MamulKod collects extra WHERE text; the product code itself is passed as the @MamKod
            ' parameter, not spliced into the SQL.
            If MamKod = "" Then
                MamulKod = ""
            Else
                MamulKod = "and URTRECMAMKOD=@MamKod"
            End If

            ' Tip 0, and any value other than uretim or model, adds no type condition; uretim and
            ' model each also accept recipes of type ikisi, because the enum values are written
            ' into an IN list.
            Select Case Tip
                Case 0

                Case ReceteType.uretim
                    MamulKod += " and URTRECTIPI IN (" & ReceteType.uretim & "," & ReceteType.ikisi & ")"
                Case ReceteType.model
                    MamulKod += " and URTRECTIPI IN (" & ReceteType.model & "," & ReceteType.ikisi & ")"
            End Select
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Command As New SqlCommand
            Command.Connection = Baglan
            ' The search concatenates the upper-cased code and three descriptions and matches @Ara
            ' anywhere in them; the LEFT JOIN takes only detail rows whose stock code equals the
            ' recipe code, to add URTRECOPR.
            Command.CommandText = "SELECT T1.*,T2.URTRECOPR FROM " & ObredexCommon.Islemler.SirketName & "..TURTRECKART T1 WITH(NOLOCK)
LEFT JOIN " & ObredexCommon.Islemler.SirketName & "..TURTRECDETAY T2 ON(T1.URTRECKOD=T2.URTRECKOD AND T1.URTRECKOD=T2.URTRECSTKKOD)
WHERE 1=1 " & MamulKod & "  AND (UPPER(T1.URTRECKOD) + ' ' + UPPER(T1.URTRECACIKLAMA) + ' ' + UPPER(T1.URTRECACIKLAMA2) + ' ' + UPPER(T1.URTRECACIKLAMA3) " &
" LIKE '%' + @Ara + '%')
ORDER BY URTRECKOD"
            ' @MamKod is added only when the fragment above references it.
            If MamKod <> "" Then Command.Parameters.AddWithValue("@MamKod", MamKod)
            ' Example: typing " ab*cd " gives "AB%CD", and the query wraps it as '%AB%CD%'; an
            ' empty box gives '%%'.
            Command.Parameters.AddWithValue("@Ara", txtAra.Text.Trim.Replace("*", "%").ToUpper)
            Dim DA As New SqlDataAdapter(Command)
            Dim DT As New DataTable
            DA.Fill(DT)
            ' Replacing the data source moves focus, which triggers the detail load in the
            ' focus-change handler.
            GridControl1.DataSource = DT
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' A negative handle means no data row is focused, for example in an empty grid.
            If GridViewReceteList.FocusedRowHandle < 0 Then Exit Sub
            Dim RecKod As String = GridViewReceteList.GetFocusedRowCellValue("URTRECKOD").ToString.Trim
            Dim RecAdi As String = GridViewReceteList.GetFocusedRowCellValue("URTRECACIKLAMA").ToString.Trim
            Dim RecBirim As String = GridViewReceteList.GetFocusedRowCellValue("URTRECMAMBRM").ToString.Trim
            Dim RecStkKod As String = GridViewReceteList.GetFocusedRowCellValue("URTRECMAMKOD").ToString.Trim
            Dim RecStkCinsi As String = GridViewReceteList.GetFocusedRowCellValue("URTRECMAMCINS").ToString.Trim
            ' The trimmed text is converted to Decimal implicitly; a non-numeric value throws and
            ' the Catch reports it.
            Dim RecMiktar As Decimal = GridViewReceteList.GetFocusedRowCellValue("URTRECMAMMIKTAR").ToString.Trim

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Command As New SqlCommand
            Command.Connection = Baglan
            ' Fetches the detail row keyed by recipe code and product code; its operation, station
            ' and times complete the result.
            Command.CommandText = "SELECT * FROM " & ObredexCommon.Islemler.SirketName & "..TURTRECDETAY WHERE URTRECKOD=@RecKod AND URTRECSTKKOD=@RecStkKod"
            Command.Parameters.AddWithValue("@RecKod", RecKod)
            Command.Parameters.AddWithValue("@RecStkKod", RecStkKod)
            Dim DT As New DataTable
            Dim DA As New SqlDataAdapter(Command)
            DA.Fill(DT)
            ' At least one detail row must match. With none, DT(0) throws, the Catch
            ' reports it, and nothing is returned or opened.
            Dim RecOperasyon As String = DT(0)("URTRECOPR").ToString
            Dim RecIstasyon As String = DT(0)("URTRECISTASYON").ToString
            Dim RecOperasyonSure As String = DT(0)("URTRECOPRSURE").ToString
            Dim RecSetupSure As String = DT(0)("URTRECSETUPSURE").ToString
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            ' Dialog mode returns the row to the caller and closes this form through DialogResult;
            ' otherwise a new editor is opened modeless on the recipe code.
            If FormDialog Then
                Result.Add(New IResult With {.RecKod = RecKod, .RecAdi = RecAdi, .RecBirim = RecBirim, .RecMiktar = RecMiktar, .RecStkCinsi = RecStkCinsi, .RecStkKod = RecStkKod, .RecOperasyon = RecOperasyon, .RecIstasyon = RecIstasyon, .RecOperasyonSure = RecOperasyonSure, .RecSetupSure = RecSetupSure})
                DialogResult = DialogResult.OK
            Else
                Dim Form As New FrmRecete
                Form.EskiRecete(RecKod)
                Form.Show()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Enter takes the same path as a double click, and Escape closes the form; exceptions here are
    ''' ignored.
    ''' </summary>
    Private Sub GridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridViewReceteList.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                GridControl1_DoubleClick(sender, e)
            End If
            If e.KeyCode = Keys.Escape Then
                Close()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Try
            Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnReceteListDisaVer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnReceteListDisaVer.ItemClick
        Try
            Dim F As New ObredexForms.FrmExport(GridViewReceteList, Text)
            F.Show()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reuses the double-click path, so dialog mode behaves the same from this button.
    ''' </summary>
    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            GridControl1_DoubleClick(sender, e)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens an empty editor through YeniRecete; the list is not refreshed afterwards.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeniRecete.ItemClick
        Try
            Dim Form As New FrmRecete
            Form.YeniRecete()
            Form.Show()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Rows whose URTRECCALFLAG converts to False are painted white on red. A value CBool cannot
    ''' convert throws, and the empty Catch leaves default colors.
    ''' </summary>
    Private Sub GridView1_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles GridViewReceteList.RowStyle
        Try
            If e.RowHandle < 0 Then Exit Sub
            If Not CBool(GridViewReceteList.GetRowCellValue(e.RowHandle, "URTRECCALFLAG").ToString) Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Re-runs the query with the current search text and the constructor filters.
    ''' </summary>
    Private Sub BarButtonItem5_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        Try
            liste()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The editor receives the focused recipe's data, but with the code and revision date blank and
    ''' the code field editable and focused, so a new code must be typed.
    ''' </summary>
    Private Sub BarButtonItem6_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        Try
            If GridViewReceteList.FocusedRowHandle < 0 Then Exit Sub
            Dim Frm As New FrmRecete
            Frm.EskiRecete(GridViewReceteList.GetFocusedRowCellValue("URTRECKOD").ToString)
            Frm.txtRevizyonTar.EditValue = ""
            Frm.txtreckod.Text = ""
            Frm.txtreckod.ReadOnly = False
            Frm.BtnGizle()
            Frm.txtreckod.Focus()
            Frm.Bekle = False
            Frm.Show()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' An empty grid or no focused data row clears the lower grid; otherwise it shows the recipe's
    ''' components, meaning detail rows whose stock code differs from the recipe code, in detail-id
    ''' order.
    ''' </summary>
    Private Sub GridViewReceteList_FocusedRowObjectChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowObjectChangedEventArgs) Handles GridViewReceteList.FocusedRowObjectChanged
        Try
            If GridViewReceteList.FocusedRowHandle < 0 Then
                GridControl2.DataSource = ""
            Else
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                Dim Command As New SqlCommand
                Command.Connection = Baglan
                Command.CommandText = "SELECT * FROM " & ObredexCommon.Islemler.SirketName & "..TURTRECDETAY 
WHERE URTRECKOD=@RecKod AND URTRECSTKKOD<>@RecKod ORDER BY URTRECDETID"
                Command.Parameters.AddWithValue("@RecKod", GridViewReceteList.GetFocusedRowCellValue("URTRECKOD").ToString)
                Dim DA As New SqlDataAdapter(Command)
                Dim DT As New DataTable
                DA.Fill(DT)
                GridControl2.DataSource = DT
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                ' The operation list is re-read on every focus change, one extra query per row
                ' move.
                OperasyonList()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Fills both checked-combo editors with the same operations, valued by URTROTAKOD and shown by
    ''' URTROTAACIKLAMA, in code order. Using disposes the separate connection even when a step
    ''' fails.
    ''' </summary>
    Sub OperasyonList()
        Try
            Using DbConn As New SqlClient.SqlConnection(Baglan.ConnectionString)
            If DbConn.State = ConnectionState.Open Then DbConn.Close()
            DbConn.Open()
            Dim CommandGetir As New SqlClient.SqlCommand
            CommandGetir.Connection = DbConn
            ' Clearing first keeps repeated calls from duplicating entries; if the query then
            ' fails, both editors stay empty.
            Me.RepositoryItemCheckedComboBoxEdit1.Items.Clear()
            Me.RepositoryItemCheckedComboBoxEdit2.Items.Clear()
            CommandGetir.CommandText = "select *,URTROTAACIKLAMA as name,URTROTAKOD as id,
URTROTAKISAKOD FROM " & ObredexCommon.Islemler.SirketName & "..TURTROTA WITH(NOLOCK) ORDER BY URTROTAKOD"
            Dim DaGetir As New SqlClient.SqlDataAdapter(CommandGetir)
            Dim DtGetir As New DataTable
            DaGetir.Fill(DtGetir)
            For Each item As DataRow In DtGetir.Rows
                Me.RepositoryItemCheckedComboBoxEdit1.Items.Add(item("URTROTAKOD").ToString.Trim, item("URTROTAACIKLAMA").ToString.Trim)
                Me.RepositoryItemCheckedComboBoxEdit2.Items.Add(item("URTROTAKOD").ToString.Trim, item("URTROTAACIKLAMA").ToString.Trim)
            Next
            If DbConn.State = ConnectionState.Open Then DbConn.Close()
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


    Private Sub btnReecteKalemListDisaVer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnReecteKalemListDisaVer.ItemClick
        Try
            Dim F As New ObredexForms.FrmExport(GridViewReceteKalemList, Text)
            F.Show()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Button 0 clears the search and reloads the unfiltered list; other buttons do nothing here.
    ''' </summary>
    Private Sub txtAra_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtAra.ButtonClick
        Try
            If e.Button.Index = 0 Then
                txtAra.Text = ""
                liste()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtAra_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAra.KeyDown
        Try
            ' Down or PageDown moves focus into the grid, so the keyboard can go straight from
            ' search to rows.
            If e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Down Then
                GridViewReceteList.Focus()
            End If
            ' Button 0 shows Redo after an empty search and Undo after a non-empty one, and then
            ' the list is reloaded.
            If e.KeyCode = Keys.Enter Then
                If txtAra.Text.Trim = "" Then
                    txtAra.Properties.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Redo
                Else
                    txtAra.Properties.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Undo
                End If
                liste()
            End If
            If e.KeyCode = Keys.Escape Then
                Close()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
End Class
