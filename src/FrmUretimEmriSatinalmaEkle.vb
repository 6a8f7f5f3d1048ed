' A dialog that re-issues a purchase request for the stock item behind an existing request row,
' found by the tracking number passed to the constructor. On save it checks the entered quantity
' and asks for confirmation. It then reads the source row from the company database and inserts a
' copy with the new quantity, a price scaled from the source's unit price, fresh dates and blank
' numbering fields. The new row's identity feeds a production log entry and a notification, which
' reuse the same command and open connection, before the form reports OK to its caller.
Imports System.Data.SqlClient
Imports System.Net.Mime.MediaTypeNames
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports DevExpress.XtraEditors.Mask
Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex.Data.Eta.Models
Imports ObredexCommon.Obredex.Data.TTech.Manage
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Enums


Public Class FrmUretimEmriSatinalmaEkle
    ''' <summary>
    ''' Tracking number of the source request row; it is used only as the filter of the save-time
    ''' SELECT.
    ''' </summary>
    Dim TalTakipNo As String = ""

    ''' <summary>
    ''' One connection shared by the SELECT, the INSERT, the log write and the notification; it is
    ''' opened on each save and closed in the Finally block.
    ''' </summary>
    Dim Baglan As New SqlConnection(Command.Connection.ConnectionString)
    Dim Msg As New Messages(ApplicationName)
    Dim IsFisTipGenel As MdlFisTip.UretimGenel
    Dim IsFisTip As MdlFisTip.Uretim
    Dim con As New ObredexCommon.Obredex.Convert

    Public Sub New(ByVal TalTakipNo As String)
        InitializeComponent()
        Me.TalTakipNo = TalTakipNo
    End Sub

    Private Sub FrmUretimEmriSatinalmaEkle_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Applies the price-precision setting to the quantity editor's decimal places; any
            ' failure is swallowed, so the form still opens.
            ObredexCommon.Obredex.Editors.HaneBoy.CalcEdit(txtMiktar, ObredexCommon.Islemler.HaneBoy.Fiyat)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnKapat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnKaydet_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKaydet.ItemClick
        Try
            ' A zero or negative quantity is rejected and the form stays open for correction,
            ' without touching the database.
            If txtMiktar.EditValue <= 0 Then
                Msg.Mesaj("Geçersiz Miktar Girişi ...", True)
                txtMiktar.Focus()
                Exit Sub
            End If

            ' Only an OK answer continues; any other answer leaves before a connection is opened.
            If Msg.Sor(txtStokKodu.Text.Trim + " Kodlu Stok İçin Yeniden Satınalma Talebi Eklemek İstediğinie Emin Misiniz ...", False) = DialogResult.OK Then

            Else
                Exit Sub
            End If



            ' Closing first keeps Open from failing if the shared connection was left open.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim KodCommand As New SqlCommand
            KodCommand.Connection = Baglan

            ' FIYAT derives the unit price: a stored total of 150 over a quantity of 10 gives 15,
            ' and a stored price of 0 or less gives 0. TARIH adds the stock's reserve-day count to
            ' today; when no reserve row exists, DATEADD yields NULL and ISNULL falls back to
            ' today.
            KodCommand.CommandText = "SELECT *,(CASE WHEN URTEMRTALFIYAT>0 THEN URTEMRTALFIYAT/URTEMRTALMIKTAR ELSE 0 END) FIYAT,
ISNULL(DATEADD(DAY,(SELECT STKREZGIRSIPTEMGUN FROM STKREZERV WHERE STKREZSTKKOD=TURTEMRSATTALEP.URTEMRTALSTKKOD),GETDATE()),GETDATE()) AS TARIH
FROM " & SirketName & "..TURTEMRSATTALEP WHERE URTEMRTALTAKIPNO=@TALTAKIPNO"
            KodCommand.Parameters.AddWithValue("@TALTAKIPNO", TalTakipNo)

            Dim spKontrol As New SqlDataAdapter(KodCommand)
            Dim dtKontrol = New DataTable
            spKontrol.Fill(dtKontrol)

            ' The same command object runs the INSERT, so the SELECT's @TALTAKIPNO parameter must
            ' be cleared before the insert parameters are added.
            KodCommand.Parameters.Clear()
            ' Every copied value comes from the first returned row; with no matching row this
            ' indexing throws, and the exception reaches the caller.
            KodCommand.Parameters.AddWithValue("@URTEMRTALEMRID", dtKontrol(0)("URTEMRTALEMRID"))
            ' Request number, request id and tracking number are written blank, so the new row
            ' carries no numbering of its own.
            KodCommand.Parameters.AddWithValue("@URTEMRTALTALNO", "")
            KodCommand.Parameters.AddWithValue("@URTEMRTALTALID", "")
            KodCommand.Parameters.AddWithValue("@URTEMRTALTAR", con.DateToSting(Now))
            KodCommand.Parameters.AddWithValue("@URTEMRTALEPTAR", con.DateToSting(Now))
            ' The planned purchase date is the TARIH value computed by the SELECT, not the current
            ' time.
            KodCommand.Parameters.AddWithValue("@URTEMRTALSATONTAR", con.DateToSting(dtKontrol(0)("TARIH"), False))
            KodCommand.Parameters.AddWithValue("@URTEMRTALTALEPEDEN", dtKontrol(0)("URTEMRTALTALEPEDEN"))
            KodCommand.Parameters.AddWithValue("@URTEMRTALBIRIMAMIRI", dtKontrol(0)("URTEMRTALBIRIMAMIRI"))
            KodCommand.Parameters.AddWithValue("@URTEMRTALKODTIP", dtKontrol(0)("URTEMRTALKODTIP"))
            KodCommand.Parameters.AddWithValue("@URTEMRTALSTKKOD", dtKontrol(0)("URTEMRTALSTKKOD"))
            KodCommand.Parameters.AddWithValue("@URTEMRTALSTKCINS", dtKontrol(0)("URTEMRTALSTKCINS"))
            KodCommand.Parameters.AddWithValue("@URTEMRTALSTKBRM", dtKontrol(0)("URTEMRTALSTKBRM"))
            ' The new quantity is the user's entry, replacing the source quantity.
            KodCommand.Parameters.AddWithValue("@URTEMRTALMIKTAR", con.DecimalToSting(txtMiktar.EditValue))
            ' The total price is scaled to the new quantity: a unit price of 15 with an entry of 4
            ' stores 60.
            KodCommand.Parameters.AddWithValue("@URTEMRTALFIYAT", con.DecimalToSting((dtKontrol(0)("FIYAT") * txtMiktar.EditValue)))
            KodCommand.Parameters.AddWithValue("@URTEMRTALDEPOKOD", dtKontrol(0)("URTEMRTALDEPOKOD"))
            KodCommand.Parameters.AddWithValue("@URTEMRTALCARKOD", dtKontrol(0)("URTEMRTALCARKOD"))
            KodCommand.Parameters.AddWithValue("@URTEMRTALCARUNVAN", dtKontrol(0)("URTEMRTALCARUNVAN"))
            KodCommand.Parameters.AddWithValue("@URTEMRTALACIKLAMA", dtKontrol(0)("URTEMRTALACIKLAMA"))
            KodCommand.Parameters.AddWithValue("@URTEMRTALACIKLAMA1", dtKontrol(0)("URTEMRTALACIKLAMA1"))
            KodCommand.Parameters.AddWithValue("@URTEMRTALACIKLAMA2", dtKontrol(0)("URTEMRTALACIKLAMA2"))
            KodCommand.Parameters.AddWithValue("@URTEMRTALACIKLAMA3", dtKontrol(0)("URTEMRTALACIKLAMA3"))
            KodCommand.Parameters.AddWithValue("@URTEMRTALKAYNAK", dtKontrol(0)("URTEMRTALKAYNAK"))
            KodCommand.Parameters.AddWithValue("@URTEMRTALKAYNAKREFNO", dtKontrol(0)("URTEMRTALKAYNAKREFNO"))
            KodCommand.Parameters.AddWithValue("@URTEMRTALTEDTIP", dtKontrol(0)("URTEMRTALTEDTIP"))
            KodCommand.Parameters.AddWithValue("@URTEMRTALTEDKOD", dtKontrol(0)("URTEMRTALTEDKOD"))
            KodCommand.Parameters.AddWithValue("@URTEMRTALTEDUNVAN", dtKontrol(0)("URTEMRTALTEDUNVAN"))
            KodCommand.Parameters.AddWithValue("@URTEMRTALOZKOD1", dtKontrol(0)("URTEMRTALOZKOD1"))
            KodCommand.Parameters.AddWithValue("@URTEMRTALOZKOD2", dtKontrol(0)("URTEMRTALOZKOD2"))
            KodCommand.Parameters.AddWithValue("@URTEMRTALOZKOD3", dtKontrol(0)("URTEMRTALOZKOD3"))
            KodCommand.Parameters.AddWithValue("@URTEMRTALTAKIPNO", "")
            ' SELECT SCOPE_IDENTITY() appended after the INSERT returns the identity of the row
            ' just inserted in this scope, which ExecuteScalar reads.
            KodCommand.CommandText = "INSERT INTO " & SirketName & "..TURTEMRSATTALEP 
                            (URTEMRTALEMRID, URTEMRTALTALNO,URTEMRTALTALID, URTEMRTALTAR,URTEMRTALEPTAR,URTEMRTALSATONTAR, URTEMRTALTALEPEDEN, 
                             URTEMRTALBIRIMAMIRI, URTEMRTALKODTIP, URTEMRTALSTKKOD, URTEMRTALSTKCINS,   
                             URTEMRTALSTKBRM, URTEMRTALMIKTAR, URTEMRTALFIYAT, 
                             URTEMRTALDEPOKOD, URTEMRTALCARKOD, URTEMRTALCARUNVAN, 
                             URTEMRTALACIKLAMA, URTEMRTALACIKLAMA1, URTEMRTALACIKLAMA2, 
                             URTEMRTALACIKLAMA3, URTEMRTALKAYNAK, URTEMRTALKAYNAKREFNO, 
                             URTEMRTALTEDTIP, URTEMRTALTEDKOD, URTEMRTALTEDUNVAN, 
                             URTEMRTALOZKOD1, URTEMRTALOZKOD2, URTEMRTALOZKOD3,URTEMRTALTAKIPNO)
                             VALUES 
                             (@URTEMRTALEMRID, @URTEMRTALTALNO,@URTEMRTALTALID, @URTEMRTALTAR,@URTEMRTALEPTAR,@URTEMRTALSATONTAR, @URTEMRTALTALEPEDEN, 
                             @URTEMRTALBIRIMAMIRI, @URTEMRTALKODTIP, @URTEMRTALSTKKOD, @URTEMRTALSTKCINS, 
                             @URTEMRTALSTKBRM, @URTEMRTALMIKTAR, @URTEMRTALFIYAT, 
                             @URTEMRTALDEPOKOD, @URTEMRTALCARKOD, @URTEMRTALCARUNVAN, 
                             @URTEMRTALACIKLAMA, @URTEMRTALACIKLAMA1, @URTEMRTALACIKLAMA2, 
                             @URTEMRTALACIKLAMA3, @URTEMRTALKAYNAK, @URTEMRTALKAYNAKREFNO, 
                             @URTEMRTALTEDTIP, @URTEMRTALTEDKOD, @URTEMRTALTEDUNVAN, 
                             @URTEMRTALOZKOD1, @URTEMRTALOZKOD2, @URTEMRTALOZKOD3 ,@URTEMRTALTAKIPNO) SELECT SCOPE_IDENTITY()"

            ' The identity comes back as a numeric value and is narrowed to Integer for the log
            ' call below.
            Dim URTEMRTALOODS As Integer = KodCommand.ExecuteScalar


            ' Passing the same command means the log and notification writes run on the already
            ' open connection.
            Dim managerUretim As New ManageUretim(KodCommand, MasterName, KulKod, SirketName)
            ' The log entry links the production order id from the source row to the new request's
            ' identity.
            managerUretim.InsertUrtLog(Now, UrtLogKonu.SatinalmaTalep_Ekle, dtKontrol(0)("URTEMRTALSTKKOD").ToString.Trim, "", dtKontrol(0)("URTEMRTALEMRID"), URTEMRTALOODS, KulKod, dtKontrol(0)("URTEMRTALSTKKOD").ToString.Trim + " Kodlu Stok İçin Yeniden Satınalma Talebi Oluşturuldu.", "", "", "", "", 0D, 0D, 0D, 0D, 0D, "")

            Dim managerBildirim As New ManageBildirim(KodCommand, MasterName, KulKod, KulAdi, SirketName)
            ' The notification is keyed by the stock code and production order id of the source
            ' row.
            managerBildirim.BildirimYaz(BildirimIslem.SatınAlma, UrtLogKonu.SatinalmaTalep_Ekle, NotifyType.BaskaKonu, dtKontrol(0)("URTEMRTALSTKKOD"), dtKontrol(0)("URTEMRTALEMRID"), "")

            ' Setting DialogResult closes a modally shown form and tells the caller that a request
            ' was added.
            Me.DialogResult = DialogResult.OK


            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            ' Errors go to the caller, and the Finally block still closes the connection.
            Throw ex
        Finally
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Sub

End Class
