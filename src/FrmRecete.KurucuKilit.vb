' Locks recipe records through a shared lock table and fills a new recipe from a given model.
' KayitKontrolEt, TabloKilit and TabloKilitSil each count, add or remove TTABLOKILIT rows matched
' on record code and module, in the company database named by Islemler.SirketName. All three reuse
' the one Baglan connection. Each closes it if it is already open, opens it, and closes it again
' in Finally. The model constructor loads lists and an empty recipe before copying the model's
' fields into the editors.
Imports ObredexCommon
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Enums.PrileZo
Imports ObredexCommon.Obredex.Data.PrileZo.Models.ModelUretimGrup
Partial Public Class FrmRecete
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents treelistRecete As DevExpress.XtraTreeList.TreeList
    Public WithEvents txtaciklama As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtreckod As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtReceteTip As DevExpress.XtraEditors.LookUpEdit
    Public WithEvents txtaciklama3 As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtaciklama2 As DevExpress.XtraEditors.TextEdit

    Public Bekle As Boolean = False
    Dim dt3 As New DataTable
    ''' <summary>
    ''' Built once from the connection string of Islemler.Command and shared by every lock method,
    ''' which opens and closes it on each call.
    ''' </summary>
    Dim Baglan As New SqlClient.SqlConnection(Islemler.Command.Connection.ConnectionString)
    Dim Msg As New ObredexCommon.Obredex.Editors.Messages(Islemler.ApplicationName)
    Dim DtRecDet As New DataTable
    Dim Bosluk As Char = Chr(10)
    Dim con As New Obredex.Convert
    Dim operasyonYanBekle As Boolean = False

    Public Sub New()
        InitializeComponent()
        ListeleriHazirla()
    End Sub

    ''' <summary>
    ''' Returns True when any lock row exists for the code and module. A count of 2 still gives
    ''' True. Errors are rethrown after Finally closes the connection.
    ''' </summary>
    Function KayitKontrolEt(modul As Obredex.Enums.Moduller, KayitKodu As String) As Boolean
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Cmd As New SqlClient.SqlCommand
            Cmd.Connection = Baglan
            Cmd.CommandText = "SELECT COUNT(*) FROM " & Islemler.SirketName & "..TTABLOKILIT WHERE KYTKOD=@KYTKOD AND MODUL='" & modul & "'"
            ' A Nothing code is sent as an empty string, so it matches only rows stored under an
            ' empty code.
            Cmd.Parameters.AddWithValue("@KYTKOD", If(KayitKodu, ""))

            Dim reader As Integer = Cmd.ExecuteScalar
            KayitKontrolEt = False

            If reader > 0 Then
                KayitKontrolEt = True
            End If

            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If

        Catch ex As Exception
            Throw
        Finally
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Function
    ''' <summary>
    ''' Inserts without checking for an existing row, so two calls for the same record leave two
    ''' rows and KayitKontrolEt still reports True.
    ''' </summary>
    Sub TabloKilit(modul As Obredex.Enums.Moduller, KayitKodu As String)
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Cmd As New SqlClient.SqlCommand
            Cmd.Connection = Baglan
            Cmd.CommandText = "INSERT INTO " & Islemler.SirketName & "..TTABLOKILIT(KYTKOD,MODUL) VALUES(@KYTKOD,'" & modul & "')"
            Cmd.Parameters.AddWithValue("@KYTKOD", If(KayitKodu, ""))
            Cmd.ExecuteNonQuery()
            If Baglan.State = ConnectionState.Open Then Baglan.Close()

        Catch ex As Exception
            Throw ex
        Finally
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Deletes every row for the code and module at once, which also clears duplicates left by
    ''' repeated TabloKilit calls.
    ''' </summary>
    Sub TabloKilitSil(modul As Obredex.Enums.Moduller, KayitKodu As String)
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Cmd As New SqlClient.SqlCommand
            Cmd.Connection = Baglan
            Cmd.CommandText = "DELETE FROM " & Islemler.SirketName & "..TTABLOKILIT WHERE KYTKOD=@KYTKOD AND MODUL='" & modul & "'"
            Cmd.Parameters.AddWithValue("@KYTKOD", If(KayitKodu, ""))
            Cmd.ExecuteNonQuery()
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Throw ex
        Finally
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Starts a new recipe from a given model. ListeleriHazirla and YeniRecete run before the model's
    ''' values are copied in, so the assignments below are what the editors show.
    ''' </summary>
    Sub New(ByVal Recete As TURTRECKART)
        InitializeComponent()
        ListeleriHazirla()
        YeniRecete()
        Me.treelistRecete.DataSource = Recete.TURTRECDETAY
        ' The tree finds each row's parent by matching its URTRECKEY value against the other rows'
        ' URTRECPARENT values.
        Me.treelistRecete.KeyFieldName = "URTRECPARENT"
        Me.treelistRecete.ParentFieldName = "URTRECKEY"
        Me.txtreckod.Text = Recete.URTRECKOD
        Me.txtaciklama.Text = Recete.URTRECACIKLAMA
        Me.txtaciklama2.Text = Recete.URTRECACIKLAMA2
        Me.txtaciklama3.Text = Recete.URTRECACIKLAMA3
        ' The recipe type is always 1 here, whatever the model holds.
        Me.txtReceteTip.EditValue = 1
        ' The product code and description repeat the recipe code and description, and the
        ' quantity starts at one.
        Me.txtmamkod.Text = Recete.URTRECKOD
        Me.txtmamcins.Text = Recete.URTRECACIKLAMA
        Me.txtmambrm.Text = "ADET" '1004046 Tanımlı olmayabilir hata verebilir
        Me.txtmiktar.Text = "1"

    End Sub


End Class
