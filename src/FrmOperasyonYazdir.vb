Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex.Data.PrileZo.Manage

''' <summary>
''' Prints one operation of a work order (opened from FrmIsEmriHarList "Operasyon Yazdır" with the line's fields): lists
''' the components of that operation; the user marks the ones to print (none marked prints all), then previews or prints.
''' </summary>
Public Class FrmOperasyonYazdir
    Inherits XtraForm

    Dim Msg As New ObredexCommon.Obredex.Editors.Messages(ApplicationName)
    ''' <summary>
    ''' These values are stored by the constructor and then read by Load, for the component query,
    ''' and by Rapor, for the report parameters and the window title.
    ''' </summary>
    Dim StkKod, StkCins, StkBrm, Operasyon, OperasyonAck, SonrakiOpr, DepoKod, IsTar, Aciklama, OprTakipNo, IsEmrNo, UrtEmrNo, RecKod, UstRecKod As String
    Dim Miktar, KalMiktar As Decimal
    Dim FisId, UrtEmrId As Integer
    Public WithEvents GridControl1 As New DevExpress.XtraGrid.GridControl With {.Dock = DockStyle.Fill}
    Public WithEvents GridViewBilesenler As New DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents btnOnizle As New SimpleButton With {.Text = "Önizle", .Dock = DockStyle.Left, .Width = 120}
    Public WithEvents btnYazdir As New SimpleButton With {.Text = "Yazdır", .Dock = DockStyle.Left, .Width = 120}
    Public WithEvents btnKapat As New SimpleButton With {.Text = "Kapat", .Dock = DockStyle.Right, .Width = 120}

    Public Sub New(_StkKod As String, _StkCins As String, _StkBrm As String, _Operasyon As String, _OperasyonAck As String, _SonrakiOpr As String,
                   _DepoKod As String, _Miktar As Decimal, _IsTar As String, _Aciklama As String, _OprTakipNo As String, _IsEmrNo As String,
                   _UrtEmrNo As String, _RecKod As String, _FisId As Integer, _UrtEmrId As Integer, _KalMiktar As Decimal, _UstRecKod As String)
        StkKod = _StkKod : StkCins = _StkCins : StkBrm = _StkBrm : Operasyon = _Operasyon : OperasyonAck = _OperasyonAck
        SonrakiOpr = _SonrakiOpr : DepoKod = _DepoKod : Miktar = _Miktar : IsTar = _IsTar : Aciklama = _Aciklama
        OprTakipNo = _OprTakipNo : IsEmrNo = _IsEmrNo : UrtEmrNo = _UrtEmrNo : RecKod = _RecKod : FisId = _FisId
        UrtEmrId = _UrtEmrId : KalMiktar = _KalMiktar : UstRecKod = _UstRecKod
        Text = "Operasyon Yazdır - " & OprTakipNo & " " & Operasyon
        Size = New Size(800, 450)
        StartPosition = FormStartPosition.CenterParent
        GridControl1.MainView = GridViewBilesenler
        GridViewBilesenler.OptionsSelection.MultiSelect = True
        GridViewBilesenler.OptionsBehavior.Editable = False
        Dim Alt As New PanelControl With {.Dock = DockStyle.Bottom, .Height = 32}
        ' Docked controls that are added later dock first. Önizle therefore sits at the far left
        ' with Yazdır to its right, and Kapat sits on the right.
        Alt.Controls.AddRange({btnKapat, btnYazdir, btnOnizle})
        ' The grid is added before the bottom panel, so it docks last and fills the space left
        ' above the panel.
        Controls.Add(GridControl1)
        Controls.Add(Alt)
    End Sub

    Private Sub FrmOperasyonYazdir_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' A separate connection is opened from the shared connection string and closed by
            ' Using. If this load fails, the grid keeps no DataSource, Rapor's Clone throws, and
            ' the button handlers report that error.
            Using Baglan As New SqlConnection(Command.Connection.ConnectionString)
                Baglan.Open()
                Dim komut As New SqlCommand With {.Connection = Baglan}
                GridControl1.DataSource = New ManageUretim(komut, MasterName, KulKod, SirketName).UretimEmriReceteBilesenGetir(StkKod, UrtEmrId, Miktar, komut, OprTakipNo)
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>The operation's sheet, as FrmIsEmriHarList.btnYazdir builds it, over the marked components.</summary>
    Public Function Rapor() As RprIsEmri
        ' This marks DataTable as a type the .repx layouts are allowed to deserialize. The layouts
        ' are loaded on the next lines.
        DevExpress.Utils.DeserializationSettings.RegisterTrustedClass(GetType(DataTable))
        Dim rpr As New RprIsEmri
        rpr.LoadLayout(Path.DizaynPath & "RprIsEmri.repx")
        Dim rprSubMlzList As New RprMalzemeListesi
        rprSubMlzList.LoadLayout(Path.DizaynPath & "RprMalzemeListesi.repx")
        ' Clone copies only the columns, so rows from the grid can be imported into a table of the
        ' same shape.
        Dim Bilesenler As DataTable = CType(GridControl1.DataSource, DataTable).Clone
        ' Negative handles, such as group rows, are dropped. For example, if handles 0 and 2 are
        ' selected out of 4 data rows, only rows 0 and 2 are imported. If none are selected, all 4
        ' are imported.
        Dim Secili = GridViewBilesenler.GetSelectedRows.Where(Function(r) r >= 0).ToList
        For i = 0 To GridViewBilesenler.DataRowCount - 1
            If Secili.Count = 0 OrElse Secili.Contains(i) Then Bilesenler.ImportRow(GridViewBilesenler.GetDataRow(i))
        Next
        ' The main report and the material-list subreport get the same parameter values and the
        ' same filtered table.
        For Each r As DevExpress.XtraReports.UI.XtraReport In {rpr, rprSubMlzList}
            Dim Degerler As New Dictionary(Of String, Object) From {{"StkKod", StkKod}, {"StkCinsi", StkCins}, {"IsEmriRefNo", FisId}, {"Aciklama", Aciklama},
                {"operasyon", Operasyon & " / " & OperasyonAck}, {"sonrakiOpr", SonrakiOpr & " / " & DepoKod}, {"IsEmriTarihi", IsTar},
                {"OperasyontakipNo", OprTakipNo}, {"IsEmriNo", IsEmrNo}, {"stkmiktar", KalMiktar}, {"Miktar", Miktar}, {"stkbirim", StkBrm},
                {"EvrakNo", UrtEmrNo & " / " & RecKod}}
            For Each p In r.Parameters
                ' A parameter is set only when its name matches a key exactly, because the
                ' dictionary compares names with case sensitivity. Other parameters keep their
                ' values from the layout. For example, "EvrakNo" becomes UrtEmrNo & " / " &
                ' RecKod.
                If Degerler.ContainsKey(p.Name) Then p.Value = Degerler(p.Name)
            Next
            r.DataSource = Bilesenler
            r.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.A4
        Next
        ' The prepared material list becomes the source of the main report's subreport and lays
        ' out its own pages.
        rpr.XrSubreport1.GenerateOwnPages = True
        rpr.XrSubreport1.ReportSource = rprSubMlzList
        Return rpr
    End Function

    Private Sub btnOnizle_Click(sender As Object, e As EventArgs) Handles btnOnizle.Click
        Try
            ' A new report is built on every click, so a selection changed since the last click is
            ' used.
            Rapor().ShowPreview()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnYazdir_Click(sender As Object, e As EventArgs) Handles btnYazdir.Click
        Try
            Dim printDialog1 As New PrintDialog()
            ' Only the chosen printer name is passed to Print. Other settings from the dialog are
            ' not used, and cancelling the dialog builds no report.
            If printDialog1.ShowDialog() = DialogResult.OK Then Rapor().Print(printDialog1.PrinterSettings.PrinterName)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnKapat_Click(sender As Object, e As EventArgs) Handles btnKapat.Click
        Close()
    End Sub

End Class
