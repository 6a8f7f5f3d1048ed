' Shows recipe component rows from the company database in two views, a flat grid and a tree, and
' opens the related recipe or stock card for the focused row. On load, the operation combo is
' filled first. List then queries recipe headers joined with their detail rows and stock cards,
' and binds one DataTable to both views. List opens and closes the shared connection field, while
' OperasyonList opens its own connection from the same connection string. Toolbar buttons reload
' the data, export the view on the visible tab, and expand, collapse, fit or customize the tree.
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Base
Imports ObredexCommon
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Views
Imports ObredexForms
Imports ObredexStokForms

Public Class FrmReceteBilesen
    ''' <summary>
    ''' List opens this connection for each call, and OperasyonList copies its connection string to
    ''' build a separate connection.
    ''' </summary>
    Dim Baglan As New SqlClient.SqlConnection(Islemler.Command.Connection.ConnectionString)
    Dim Msg As New Messages
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.


        Dim BilesenTipList As New DataTable()
        ' Fixed lookup for the component type editor: ID is the stored value and NAME is the
        ' displayed text, so choosing "Reçete" yields 2.
        BilesenTipList.Columns.Add("ID", GetType(Integer))
        BilesenTipList.Columns.Add("NAME", GetType(String))
        BilesenTipList.Rows.Add(1, "Malzeme")
        BilesenTipList.Rows.Add(2, "Reçete")
        secBilesenTipi.DataSource = BilesenTipList
        secBilesenTipi.ValueMember = "ID"
        secBilesenTipi.DisplayMember = "NAME"
    End Sub
    Public Sub List()
        Try
            ' Opening a connection that is already open throws, so any open state is closed first;
            ' this lets the refresh button call List repeatedly.
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
            Baglan.Open()
            Dim Komut As New SqlCommand
            Komut.Connection = Baglan
            ' Both computed columns prefix a key with the header's URTRECID and a dot, so keys
            ' from different recipes cannot collide; URTRECID 5 with URTRECKEY 3 gives RPARENT
            ' "5.3". Detail rows whose stock code equals their own recipe code are excluded. Only
            ' TURTRECKART is qualified with the company database name.
            Komut.CommandText = "select CAST(TBL.URTRECID AS VARCHAR) + '.'+ CAST(URTRECKEY AS VARCHAR) as RPARENT,
CAST(TBL.URTRECID AS VARCHAR) + '.'+ CAST(URTRECPARENT AS VARCHAR) as RKEY,* from " & Islemler.SirketName & "..TURTRECKART TBL,TURTRECDETAY 
LEFT JOIN STKKART ON STKKOD=URTRECSTKKOD 
WHERE TBL.URTRECKOD=TURTRECDETAY.URTRECKOD  AND TURTRECDETAY.URTRECKOD<>TURTRECDETAY.URTRECSTKKOD
ORDER BY RKEY,RPARENT"
            Dim DataAdapter As New SqlDataAdapter(Komut)
            Dim Tablo As New DataTable
            DataAdapter.Fill(Tablo)
            ' The grid and the tree share this one table, so both show the same rows. If the query
            ' fails, neither data source is replaced.
            TreeList1.DataSource = Tablo
            GridControl1.DataSource = Tablo
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub FrmReceteBilesen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Both list methods report their own errors, and this handler ignores any failure in
            ' the grid setup, so the form still opens.
            OperasyonList()
            List()

            Dim GridView1 As New Grid(GridViewReceteBilesenList)
            GridView1.ListeAyar(50, True)

            ' Layout saving is built from the layout path and user code and attached to the grid
            ' view under this form's Name.
            Dim GridLayoutSave As New SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            GridLayoutSave.EventObject(GridViewReceteBilesenList, Name)
        Catch ex As Exception

        End Try
    End Sub

    Sub OperasyonList()
        Try
            Using Baglan2 As New SqlClient.SqlConnection(Baglan.ConnectionString)
            If Baglan2.State = ConnectionState.Open Then
                Baglan2.Close()
            End If
            Baglan2.Open()
            Dim Komut As New SqlCommand
            Komut.Connection = Baglan2
            ' The combo is cleared before refilling so that repeated calls do not duplicate
            ' operations.
            comboOperasyon.Items.Clear()
            Komut.CommandText = "select *,URTROTAACIKLAMA as name,URTROTAKOD as id,
URTROTAKISAKOD FROM " & Islemler.SirketName & "..TURTROTA WITH(NOLOCK) ORDER BY URTROTAKOD"
            Dim DataAdapter As New SqlDataAdapter(Komut)
            Dim DtsCari As New DataTable
            DataAdapter.Fill(DtsCari)
            For Each Rows As DataRow In DtsCari.Rows
                ' Each item stores the trimmed operation code as its value and the trimmed
                ' description as its text. The name and id aliases in the query are not read.
                comboOperasyon.Items.Add(Rows("URTROTAKOD").ToString.Trim, Rows("URTROTAACIKLAMA").ToString.Trim)
            Next
            If Baglan2.State = ConnectionState.Open Then
                Baglan2.Close()
            End If
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            List()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Try
            ' The export target follows the visible tab: the first page holds the grid, and any
            ' other page means the tree.
            If XtraTabControl1.SelectedTabPage.Name = XtraTabPage1.Name Then
                Dim Export As New ObredexForms.FrmExport(GridViewReceteBilesenList, Text)
                Export.ShowDialog()
            Else
                Dim Export As New ObredexForms.FrmExport(TreeList1, Text)
                Export.ShowDialog()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves three buttons, and the clicked item picks the column: btnRecete reads
    ''' URTRECKOD, btnMamKart reads URTRECMAMKOD, and btnStok reads URTRECSTKKOD. Only the recipe
    ''' button opens FrmRecete; the other two open the stock card with the code.
    ''' </summary>
    Private Sub btnRecete_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnRecete.ItemClick, btnStok.ItemClick, btnMamKart.ItemClick
        Try
            ' The guard checks the grid's focused handle even when the tree tab is active, and
            ' then the code is read from the tree.
            If GridViewReceteBilesenList.FocusedRowHandle >= 0 Then
                Dim Kod As String = ""
                Dim Kod_Stok As String = ""
                If e.Item.Name = btnRecete.Name Then
                    Kod_Stok = "URTRECKOD"
                ElseIf e.Item.Name = btnMamKart.Name Then
                    Kod_Stok = "URTRECMAMKOD"
                Else
                    Kod_Stok = "URTRECSTKKOD"
                End If
                If XtraTabControl1.SelectedTabPage.Name = XtraTabPage1.Name Then
                    Kod = GridViewReceteBilesenList.GetFocusedRowCellValue(Kod_Stok).ToString.Trim
                Else
                    Kod = TreeList1.GetFocusedRowCellValue(Kod_Stok).ToString.Trim
                End If
                If e.Item.Name = "btnRecete" Then
                    Dim Recete As New FrmRecete
                    Recete.EskiRecete(Kod)
                    Recete.ShowDialog()
                Else
                    Dim Stok As New ObredexStokForms.FrmStkKart
                    Stok.Eski_stok(Kod)
                    Stok.ShowDialog()
                End If
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridView1_FocusedRowObjectChanged(sender As Object, e As FocusedRowObjectChangedEventArgs) Handles GridViewReceteBilesenList.FocusedRowObjectChanged
        Try
            ' Data rows have handles of zero or more, so the recipe button is disabled on negative
            ' handles such as group rows.
            If e.FocusedRowHandle >= 0 Then
                btnRecete.Enabled = True
            Else
                btnRecete.Enabled = False

            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Try
            TreeList1.ExpandAll()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem5_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        Try
            TreeList1.CollapseAll()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem6_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        Try
            TreeList1.BestFitColumns()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem7_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem7.ItemClick
        Try
            TreeList1.ColumnsCustomization()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Double-click always reads the grid's focused recipe code and opens the recipe without
    ''' blocking (Show, not ShowDialog). Errors are ignored silently.
    ''' </summary>
    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            Dim RecNo As String
            RecNo = CStr(GridViewReceteBilesenList.GetFocusedRowCellValue("URTRECKOD"))
            Dim recete As New FrmRecete
            recete.EskiRecete(RecNo)
            recete.Show()
        Catch ex As Exception
        End Try
    End Sub
End Class
