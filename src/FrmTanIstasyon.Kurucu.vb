' Sets up a station definition form: the constructor fills the operator lookup from active
' operator records, then sets the captions of the custom code and custom description labels for
' the production module. Both loaders catch exceptions and report them through the shared message
' helper, so the form still opens when a query fails. The close bar button only closes the form.
Imports ObredexCommon.Islemler
Imports ObredexCommon.Locate
Imports ObredexCommon.Obredex
Imports ObredexCommon.Obredex.Data
Imports ObredexCommon.Obredex.Forms
Imports System.Data.SqlClient
Imports ObredexCommon.Obredex.Editors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTab
Imports DevExpress.XtraGrid.Views
Imports ObredexCommon.Obredex.Enums
Imports DevExpress.XtraBars

Partial Public Class FrmTanIstasyon
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents secSure As DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit
    Public WithEvents secSaat As DevExpress.XtraEditors.Repository.RepositoryItemTimeSpanEdit

    Private DtOperator As New DataTable
    Private DtMakineOpr As New DataTable
    Private Bekle As Boolean = False
    ''' <summary>
    ''' Shared by the data loaders and built from the common command's connection string.
    ''' </summary>
    Dim Baglan As New SqlConnection(Command.Connection.ConnectionString)
    Dim Msg As New Editors.Messages
    Dim con As New ObredexCommon.Obredex.Convert

    Public Sub New()
        InitializeComponent()
        ' Operators load before the captions; each loader handles its own errors.
        OperatorList()
        BaslikGetir()
    End Sub
    Public Sub OperatorList()
        Try

            ' Closing first keeps Open from throwing on a connection left open.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = Baglan
            ' Reads from the database named by SirketName, keeping only operators whose status is
            ' 1, sorted by full name.
            cmd.CommandText = "select * from " & SirketName & "..TOPERATOR WITH(NOLOCK) WHERE OPRDURUM=1 ORDER BY OPRADISOYADI"
            Dim da = New SqlClient.SqlDataAdapter(cmd)
            ' Clearing first lets a repeat call reload the list instead of adding duplicate rows.
            DtOperator.Rows.Clear()
            da.Fill(DtOperator)
            txtOperator.Properties.DataSource = DtOperator
            ' The lookup stores the operator code and shows the full name.
            txtOperator.Properties.ValueMember = "OPRKOD"
            txtOperator.Properties.DisplayMember = "OPRADISOYADI"
            If Baglan.State = ConnectionState.Open Then Baglan.Close()

        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Sub
    Public Sub BaslikGetir()
        Try
            ' One Titles object serves both queries, and each result fills five labels.
            Dim Veriler As New Eta.Titles(Command, Moduller.Uretim)

            ' ÖZEL KODLARI ÇEKELİM.
            Dim Data As Eta.Titles.IResult = Veriler.Islem(Eta.Titles.Type.OzelKod)
            lblOzKod1.Text = Data.Saha1
            lblOzKod2.Text = Data.Saha2
            lblOzKod3.Text = Data.Saha3
            lblOzKod4.Text = Data.Saha4
            lblOzKod5.Text = Data.Saha5

            ' ÖZEL AÇIKLAMALARI ÇEKELİM.
            Data = Veriler.Islem(Eta.Titles.Type.ozelAciklama)
            lblAcik1.Text = Data.Saha1
            lblAcik2.Text = Data.Saha2
            lblAcik3.Text = Data.Saha3
            lblAcik4.Text = Data.Saha4
            lblAcik5.Text = Data.Saha5
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem9_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

End Class
