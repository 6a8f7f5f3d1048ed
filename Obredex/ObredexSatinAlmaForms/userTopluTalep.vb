' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon
Imports ObredexCommon.Obredex.Data
Imports ObredexCommon.Obredex.Editors

Namespace ObredexSatinAlmaForms

    ''' <summary>
    ''' Toplu satınalma talebi: SATTALEP sütunlarıyla talep satırları. VeriGiris açıkken satırlar
    ''' düzenlenir, stok eklenir ya da silinir; Kaydet satırları tek talep numarasıyla SATTALEP'e yazar.
    ''' </summary>
    Public Class userTopluTalep
        Inherits UserControl

        ''' <summary>
        ''' GridControl1 shows the DataTable that Yeni builds, and Talep reads it back from
        ''' DataSource, so any other kind of source makes Talep return Nothing.
        ''' </summary>
        Public WithEvents GridControl1 As New GridControl
        Public WithEvents GridViewSatTalepTop As New GridView
        Public WithEvents btnStokEkle As New SimpleButton
        Public WithEvents btnSatirSil As New SimpleButton
        ''' <summary>
        ''' Toolbar panel that holds the two buttons; VeriGiris shows or hides it together with grid
        ''' editing.
        ''' </summary>
        Dim Arac As New Panel With {.Dock = DockStyle.Top, .Height = 32, .Padding = New Padding(2)}
        ''' <summary>
        ''' Window that owns the stock picker dialog; when it is never set, Stok Ekle falls back to
        ''' the form that hosts this control.
        ''' </summary>
        Dim BildirimOwner As Form
        Dim _veriGiris As Boolean = True
        Dim Msg As New Messages

        ''' <summary>
        ''' These four events re-raise the grid view's events of the same names with the view's
        ''' sender and arguments unchanged, so a host can subscribe without reaching into
        ''' GridViewSatTalepTop.
        ''' </summary>
        Public Event DataSourceChanged As EventHandler
        Public Event SelectionChanged(sender As Object, e As DevExpress.Data.SelectionChangedEventArgs)
        Public Event RowCellStyle(sender As Object, e As RowCellStyleEventArgs)
        Public Event ShowingEditor As System.ComponentModel.CancelEventHandler

        Public Sub New()
            ' After the grid and view, the arguments alternate field name and caption, which gives
            ' ten SATTALEP columns.
            ObredexForms.FrmSecimListesi.Izgara(GridControl1, GridViewSatTalepTop, "TALSTKKOD", "Stok Kodu", "TALSTKCINS", "Stok Adı", "TALSTKBRM", "Birim",
                                                "TALMIKTAR", "Miktar", "TALDEPO", "Depo", "TALTALEPTAR", "Talep Tarihi", "TALACIKLAMA", "Açıklama",
                                                "TALNO", "Talep No", "TALTAKIPNO", "Takip No")
            ' Check-box selection lets several rows be ticked and reports them through
            ' SelectionChanged, while Satır Sil removes only the focused row.
            GridViewSatTalepTop.OptionsSelection.MultiSelect = True
            GridViewSatTalepTop.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect
            btnStokEkle.Text = "Stok Ekle" : btnStokEkle.Dock = DockStyle.Left
            btnSatirSil.Text = "Satır Sil" : btnSatirSil.Dock = DockStyle.Left
            ' Both buttons dock left, and WinForms docks the later-added control first, so Stok
            ' Ekle sits at the far left with Satır Sil to its right.
            Arac.Controls.AddRange(New Control() {btnSatirSil, btnStokEkle})
            Controls.Add(GridControl1)
            Controls.Add(Arac)
            ' Runs the property setter so the toolbar and grid editability start in step with the
            ' field's default of True.
            VeriGiris = True
        End Sub

        ''' <summary>True: satırlar düzenlenebilir ve araç çubuğu görünür.</summary>
        Public Property VeriGiris As Boolean
            Get
                Return _veriGiris
            End Get
            Set(value As Boolean)
                _veriGiris = value
                ' Hiding the panel removes Stok Ekle and Satır Sil along with cell editing.
                Arac.Visible = value
                GridViewSatTalepTop.OptionsBehavior.Editable = value
            End Set
        End Property

        ''' <summary>Miktar sütununa şirketin miktar biçimini uygular.</summary>
        Public Sub Ozellikler()
            ' Looking up a column by field name gives Nothing when the grid has no such column,
            ' hence the check.
            Dim Sutun = GridViewSatTalepTop.Columns("TALMIKTAR")
            If Sutun IsNot Nothing Then
                Sutun.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                Sutun.DisplayFormat.FormatString = Islemler.HaneBoy.Miktar
            End If
        End Sub

        ''' <summary>
        ''' Must be called before the user presses Stok Ekle for the picker to be owned by that
        ''' form.
        ''' </summary>
        Public Sub BildirimOwnerAyarla(owner As Form)
            BildirimOwner = owner
        End Sub

        ''' <summary>Boş talep açar.</summary>
        Public Sub Yeni()
            ' WHERE 1=0 returns no rows but the full SATTALEP schema, so the empty table's columns
            ' match the INSERT that Kaydet builds from them.
            Dim Tablo = DataFill.Datatable(New SqlCommand("SELECT * FROM " & Islemler.SirketName & "..SATTALEP WITH(NOLOCK) WHERE 1=0", Islemler.Command.Connection))
            ' Defaults for new rows from the grid or Stok Ekle: dates get the current time, every
            ' other non-string type gets 0, and strings get an empty string.
            For Each Sutun As DataColumn In Tablo.Columns
                If Sutun.DataType Is GetType(Date) Then
                    Sutun.DefaultValue = Now
                ElseIf Sutun.DataType IsNot GetType(String) Then
                    Sutun.DefaultValue = 0
                Else
                    Sutun.DefaultValue = ""
                End If
            Next
            ' Set after the loop so these two values replace the generic defaults; if either
            ' column were missing from SATTALEP, Columns would return Nothing and this line would
            ' throw.
            Tablo.Columns("TALTALEPEDEN").DefaultValue = Islemler.KulKod
            Tablo.Columns("TALDURUM").DefaultValue = 1
            GridControl1.DataSource = Tablo
        End Sub

        ''' <summary>Talebi verilen satırlarla açar; satırların SATTALEP sütunlarıyla aynı adlı özellikleri alınır (ModelSatinalmaGrup.TALEP).</summary>
        Public Sub Yeni(talepler As IEnumerable)
            ' Starts from a fresh empty table, so any rows already on screen are discarded.
            Yeni()
            Dim Tablo = Talep()
            ' For each row, every column is filled from a public property, or failing that a
            ' public field, with the same name; reflection matches names case-sensitively here.
            For Each Satir In talepler
                Dim r = Tablo.NewRow
                For Each Sutun As DataColumn In Tablo.Columns
                    Dim Deger As Object = Nothing
                    Dim Ozellik = Satir.GetType.GetProperty(Sutun.ColumnName)
                    Dim Alan = Satir.GetType.GetField(Sutun.ColumnName)
                    If Ozellik IsNot Nothing Then Deger = Ozellik.GetValue(Satir, Nothing) Else If Alan IsNot Nothing Then Deger = Alan.GetValue(Satir)
                    ' A missing or Nothing value keeps the column default, and so does a blank
                    ' string meant for a non-string column, so TALMIKTAR = " " stays 0.
                    If Deger Is Nothing OrElse (TypeOf Deger Is String AndAlso Sutun.DataType IsNot GetType(String) AndAlso CStr(Deger).Trim = "") Then Continue For
                    ' Enum values are stored as their integer, so a member with value 2 is written
                    ' as 2.
                    r(Sutun) = If(TypeOf Deger Is [Enum], CInt(Deger), Deger)
                Next
                Tablo.Rows.Add(r)
            Next
        End Sub

        ''' <summary>Ekrandaki talep satırları.</summary>
        Public Function Talep() As DataTable
            ' Nothing until Yeni has run, or when some other type was assigned as the data source.
            Return TryCast(GridControl1.DataSource, DataTable)
        End Function

        ''' <summary>Stok kodu dolu satırları tek talep numarasıyla SATTALEP'e yazar; yazılan satır sayısını döner.</summary>
        Public Function Kaydet() As Integer
            ' Commits the cell being edited so its value is in the DataTable before the rows are
            ' read.
            GridViewSatTalepTop.CloseEditor()
            Dim Tablo = Talep()
            If Tablo Is Nothing Then Return 0
            ' RowState is tested first because reading a column of a deleted row throws; for
            ' example, three rows with one deleted and one with an empty code give one insert and
            ' a return of 1.
            Dim Satirlar = Tablo.Rows.Cast(Of DataRow).Where(Function(r) r.RowState <> DataRowState.Deleted AndAlso r("TALSTKKOD").ToString.Trim <> "").ToList
            If Satirlar.Count = 0 Then Return 0
            ' TALID is left out of the insert, and every other column of the loaded table is sent.
            Dim Alanlar = Tablo.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName).Where(Function(a) a <> "TALID").ToList
            ' A separate connection is opened from the shared command's connection string, so the
            ' transaction never involves that shared connection.
            Using Baglan As New SqlConnection(Islemler.Command.Connection.ConnectionString)
                Baglan.Open()
                Dim Tra = Baglan.BeginTransaction
                ' The new talep number is one above the highest TALID: if the highest is 41, TalNo
                ' is "42", and an empty table gives "1".
                Dim Komut As New SqlCommand("SELECT ISNULL(MAX(TALID),0)+1 FROM " & Islemler.SirketName & "..SATTALEP", Baglan, Tra)
                Dim TalNo = Komut.ExecuteScalar.ToString
                ' Parameter names mirror column names, and the loop below binds them under the
                ' same names for each row.
                Komut.CommandText = "INSERT INTO " & Islemler.SirketName & "..SATTALEP (" & String.Join(", ", Alanlar) & ") VALUES (" & String.Join(", ", Alanlar.Select(Function(a) "@" & a)) & ")"
                For Each r In Satirlar
                    ' Rows that already have a talep number keep it; only blank ones take TalNo,
                    ' and the value is written back into the DataTable shown on screen.
                    If r("TALNO").ToString.Trim = "" Then r("TALNO") = TalNo
                    ' Parameters are rebuilt for each row because AddWithValue infers each type
                    ' from that row's value.
                    Komut.Parameters.Clear()
                    For Each a In Alanlar
                        Komut.Parameters.AddWithValue("@" & a, r(a))
                    Next
                    Komut.ExecuteNonQuery()
                Next
                ' If any insert throws, Commit is never reached, AcceptChanges is skipped and the
                ' exception goes to the caller; Using still closes the connection.
                Tra.Commit()
            End Using
            ' Marks the surviving rows unchanged and drops deleted rows from the table.
            Tablo.AcceptChanges()
            Return Satirlar.Count
        End Function

        Private Sub btnStokEkle_Click(sender As Object, e As EventArgs) Handles btnStokEkle.Click
            Try
                ' Creates an empty talep first so the new row has a table to go into.
                If Talep() Is Nothing Then Yeni()
                Dim Liste As New ObredexStokForms.FrmListStk(True)
                ' Any result other than OK, such as closing the picker, adds nothing.
                If Liste.ShowDialog(If(BildirimOwner, FindForm())) <> DialogResult.OK Then Exit Sub
                ' Only the first picked stock is used; the other columns take the defaults Yeni
                ' set, such as TALDURUM 1.
                Dim r = Talep().NewRow
                r("TALSTKKOD") = Liste.Result(0).StkKod
                r("TALSTKCINS") = Liste.Result(0).StkCinsi1
                r("TALSTKBRM") = Liste.Result(0).StkBirim
                Talep().Rows.Add(r)
            Catch ex As Exception
                ' Errors from the picker or from creating the row are reported here instead of
                ' leaving the click handler.
                Msg.Hata(ex)
            End Try
        End Sub

        Private Sub btnSatirSil_Click(sender As Object, e As EventArgs) Handles btnSatirSil.Click
            ' A negative handle means the focus is not on a data row, for example in an empty
            ' grid, so nothing is deleted.
            If GridViewSatTalepTop.FocusedRowHandle >= 0 Then GridViewSatTalepTop.DeleteRow(GridViewSatTalepTop.FocusedRowHandle)
        End Sub

        Private Sub GridViewSatTalepTop_DataSourceChanged(sender As Object, e As EventArgs) Handles GridViewSatTalepTop.DataSourceChanged
            RaiseEvent DataSourceChanged(sender, e)
        End Sub

        Private Sub GridViewSatTalepTop_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles GridViewSatTalepTop.RowCellStyle
            RaiseEvent RowCellStyle(sender, e)
        End Sub

        Private Sub GridViewSatTalepTop_ShowingEditor(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles GridViewSatTalepTop.ShowingEditor
            RaiseEvent ShowingEditor(sender, e)
        End Sub

        Private Sub GridViewSatTalepTop_SelectionChanged(sender As Object, e As DevExpress.Data.SelectionChangedEventArgs) Handles GridViewSatTalepTop.SelectionChanged
            RaiseEvent SelectionChanged(sender, e)
        End Sub
    End Class

End Namespace
