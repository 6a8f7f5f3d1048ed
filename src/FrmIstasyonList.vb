' Shows a pickable grid of active machines, read from TMAKINE and optionally limited to one
' machine type, with type codes displayed through a lookup filled from MAKTIP. Which constructor
' was used decides where the chosen MAKKOD goes. It can be added to Result for a dialog caller,
' written into a passed button editor, or handed to a FrmTanIstasyon through its eski method. One
' shared connection is opened and closed around each query.
Imports System.Data.SqlClient
Imports ObredexCommon.Islemler

Public Class FrmIstasyonList
    Dim maktipi As String
    Dim btn As Object
    Dim frmmakine As FrmTanIstasyon
    ''' <summary>
    ''' Shared by the load and list queries, so each query closes it first if it is still open
    ''' before reopening.
    ''' </summary>
    Private Baglan As New SqlConnection(Command.Connection.ConnectionString)

    Private formDialog As Boolean = False

    Public Sub New(ByVal fmaktip As String, ByVal fbtn As Object)
        InitializeComponent()
        maktipi = fmaktip
        btn = fbtn
    End Sub

    Public Sub New(ByVal ffrmmakine As FrmTanIstasyon)
        InitializeComponent()
        frmmakine = ffrmmakine
    End Sub

    ''' <summary>
    ''' formDialog is assigned before InitializeComponent, so it is already set when the designer
    ''' code runs.
    ''' </summary>
    Public Sub New(_formDialog As Boolean)
        formDialog = _formDialog
        InitializeComponent()
    End Sub


    Sub New()
        InitializeComponent()
    End Sub

    Private Sub frm_makine_list_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Try
            GridViewIstasyonList.OptionsBehavior.Editable = False
            Try
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                Dim CMB As New SqlCommand
                CMB.Connection = Baglan
                ' SirketName is joined in as the database prefix, so the query reads MAKTIP from
                ' the database it names.
                CMB.CommandText = "SELECT * FROM " & SirketName & "..MAKTIP order by MAKTIPID ASC"
                Dim AD As New SqlDataAdapter(CMB)
                Dim DT1 As New DataTable
                AD.Fill(DT1)
                RepositoryItemLookUpEdit1.DataSource = DT1
                RepositoryItemLookUpEdit1.ValueMember = "MAKTIPID"
                RepositoryItemLookUpEdit1.DisplayMember = "MAKTIPACIKLAMA"
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Catch ex As Exception
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
            End Try
            ' The inner Try swallows lookup failures, so the machine list is still loaded when the
            ' type lookup cannot be filled.
            liste()
        Catch ex As Exception

        End Try
    End Sub

    Sub liste()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim CMB As New SqlCommand
            Dim AD As SqlDataAdapter
            CMB.Connection = Baglan
            ' A Nothing type and an empty type both take the unfiltered branch below.
            Dim strMAKTIPI = If(maktipi Is Nothing, "", maktipi)

            If strMAKTIPI = "" Then
                ' MAKTIPI=MAKTIPI compares the column with itself, so it keeps every type except
                ' rows whose MAKTIPI is NULL, since NULL never equals NULL in SQL.
                CMB.CommandText = "SELECT * FROM " & SirketName & "..TMAKINE WHERE MAKDURUM='Aktif' and MAKTIPI=MAKTIPI ORDER BY MAKKOD ASC"
            Else
                CMB.CommandText = "SELECT * FROM " & SirketName & "..TMAKINE WHERE MAKDURUM='Aktif' and MAKTIPI=@MAKTIPI ORDER BY MAKKOD ASC"
                CMB.Parameters.AddWithValue("@MAKTIPI", strMAKTIPI)
            End If

            AD = New SqlDataAdapter(CMB)
            Dim DT1 As New DataTable : AD.Fill(DT1)
            GridControl1.DataSource = DT1
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub


    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' Negative row handles, such as when no row is focused, select nothing.
            If GridViewIstasyonList.FocusedRowHandle >= 0 Then

                Dim MakKod As String = (TryCast(GridViewIstasyonList.GetFocusedRowCellValue("MAKKOD"), System.Object).ToString.Trim())

                ' Targets are tried in a fixed order: dialog mode first, then the passed button,
                ' then the owner form.
                If formDialog Then
                    Result.Add(New IResultIstasyon With {.MakKod = MakKod})
                    Me.DialogResult = DialogResult.OK
                Else
                    If btn IsNot Nothing Then

                        TryCast(btn, DevExpress.XtraEditors.ButtonEdit).Text = MakKod
                        Me.Close()

                    Else

                        If frmmakine IsNot Nothing Then
                            frmmakine.eski(MakKod)
                        Else
                            TryCast(btn, DevExpress.XtraEditors.ButtonEdit).Text = MakKod
                        End If
                        Me.Close()

                    End If
                End If


            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridControl1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Me.Close()
            End If
            If e.KeyCode = Keys.Return Then
                ' Enter reuses the double-click path, so keyboard and mouse selection behave the
                ' same.
                GridControl1_DoubleClick(sender, e)
            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Only filled in dialog mode, and the caller reads it after DialogResult becomes OK.
    ''' </summary>
    Public Result As New List(Of IResultIstasyon)

    Public Class IResultIstasyon
        Public Property MakKod As String
    End Class

End Class
