Imports ObredexCommon
Imports ObredexCommon.Obredex.Editors
Imports DevExpress.XtraGrid.Columns

''' <summary>MRP kayıtları: üretim emirlerinin MRP satırları, emir no ve tarihiyle; seçilen depoya (mamul deposu) göre.</summary>
Public Class userMRPKayitlari
    Inherits System.Windows.Forms.UserControl

    Dim Msg As New Messages

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.txtDepoSecim = New DevExpress.XtraEditors.LookUpEdit()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewMRP = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.txtDepoSecim)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(988, 29)
        '
        'txtDepoSecim
        '
        Me.txtDepoSecim.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtDepoSecim.Name = "txtDepoSecim"
        Me.txtDepoSecim.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDepoSecim.Properties.NullText = "Depo Seçiniz ..."
        Me.txtDepoSecim.Properties.ValueMember = "DEPKOD"
        Me.txtDepoSecim.Properties.DisplayMember = "DEPADI"
        Me.txtDepoSecim.Size = New System.Drawing.Size(333, 27)
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.MainView = Me.GridViewMRP
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewMRP})
        '
        'GridViewMRP
        '
        Me.GridViewMRP.Columns.AddRange(New GridColumn() {
            New GridColumn With {.Caption = "Emir No", .FieldName = "URTEMRNO", .Visible = True, .VisibleIndex = 0},
            New GridColumn With {.Caption = "Emir Tarihi", .FieldName = "URTEMRTAR", .Visible = True, .VisibleIndex = 1},
            New GridColumn With {.Caption = "Mamül Depo", .FieldName = "URTEMRMAMDEPO", .Visible = True, .VisibleIndex = 2},
            New GridColumn With {.Caption = "Stok Kodu", .FieldName = "URTEMRMRPSTKKOD", .Visible = True, .VisibleIndex = 3},
            New GridColumn With {.Caption = "Stok Cinsi", .FieldName = "URTEMRMRPSTKCINS", .Visible = True, .VisibleIndex = 4},
            New GridColumn With {.Caption = "Birim", .FieldName = "URTEMRMRPSTKBRM", .Visible = True, .VisibleIndex = 5},
            New GridColumn With {.Caption = "Reçete İhtiyaç Miktarı", .FieldName = "URTEMRMRPRECMIKTAR", .Visible = True, .VisibleIndex = 6},
            New GridColumn With {.Caption = "Depodaki Stok Miktarı", .FieldName = "URTEMRMRPDEPBAKIYE", .Visible = True, .VisibleIndex = 7},
            New GridColumn With {.Caption = "Sinyal Seviyesi", .FieldName = "URTEMRMRPSTKSINYAL", .Visible = True, .VisibleIndex = 8},
            New GridColumn With {.Caption = "Açılmış Depo Talep Miktarı", .FieldName = "URTEMRMRPDEPOTALEPMIKTAR", .Visible = True, .VisibleIndex = 9},
            New GridColumn With {.Caption = "Açılmış İş Emri Miktarı", .FieldName = "URTEMRMRPISEMRIMIKTAR", .Visible = True, .VisibleIndex = 10},
            New GridColumn With {.Caption = "Açılmış Satınalma Sipariş Miktarı", .FieldName = "URTEMRMRPSATINALMASIPMIKTAR", .Visible = True, .VisibleIndex = 11},
            New GridColumn With {.Caption = "Açılmış Satış Sipariş Miktarı", .FieldName = "URTEMRMRPSATISSIPMIKTAR", .Visible = True, .VisibleIndex = 12},
            New GridColumn With {.Caption = "Açılmış Onaylı Satınalma Talep Miktarı", .FieldName = "URTEMRMRPONAYLITALMIKTAR", .Visible = True, .VisibleIndex = 13},
            New GridColumn With {.Caption = "Net Bakiye", .FieldName = "URTEMRMRPSANALBAKIYE", .Visible = True, .VisibleIndex = 14}})
        Me.GridViewMRP.GridControl = Me.GridControl1
        Me.GridViewMRP.Name = "GridViewMRP"
        Me.GridViewMRP.OptionsView.ShowGroupPanel = False
        '
        'userMRPKayitlari
        '
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "userMRPKayitlari"
        Me.Size = New System.Drawing.Size(988, 670)
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtDepoSecim As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewMRP As DevExpress.XtraGrid.Views.Grid.GridView

    ''' <summary>Seçilen depodaki üretim emirlerinin MRP satırlarını listeler; depo seçilmemişse hepsini.</summary>
    Public Sub Listele()
        Try
            ' With no depot chosen EditValue is Nothing, which becomes an empty string and lists
            ' the rows of every depot.
            Dim Depo As String = If(txtDepoSecim.EditValue, "").ToString.Trim
            ' A separate command on the shared connection and transaction, so Islemler.Command's
            ' text and parameters stay as they are.
            Dim CMD As New SqlClient.SqlCommand("", Islemler.Command.Connection, Islemler.Command.Transaction)
            CMD.CommandText = "SELECT F.URTEMRID, F.URTEMRNO, F.URTEMRTAR, F.URTEMRMAMDEPO, M.* FROM " & Islemler.SirketName & "..TURTEMRMRP M WITH(NOLOCK)" & vbCrLf &
                              "INNER JOIN " & Islemler.SirketName & "..TURTEMRFIS F WITH(NOLOCK) ON F.URTEMRID = M.URTEMRMRPEMRID"
            ' The depot goes in as a parameter; only the company name is concatenated into the
            ' SQL.
            If Depo <> "" Then
                CMD.CommandText &= " WHERE F.URTEMRMAMDEPO = @Depo"
                CMD.Parameters.AddWithValue("@Depo", Depo)
            End If
            ' Newest order date first; within one date by order number, then by stock code.
            CMD.CommandText &= " ORDER BY F.URTEMRTAR DESC, F.URTEMRNO, M.URTEMRMRPSTKKOD"
            GridControl1.DataSource = Obredex.Data.DataFill.Datatable(CMD)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

End Class
