' Edits one station record and its detail data in the TMAKINE tables, and handles saving it. On
' load, the form sets up the break grid and fills the station-type lookup. yeni clears every
' editor for a new entry, and eski fills the editors from an existing station code. Both leave the
' break grid with eleven blank rows for typing. Save validates the input, asks for confirmation,
' then rewrites the main row and all of its detail rows by delete-then-insert inside one
' transaction. Every method shares the form-level connection Baglan: each closes any open state,
' reopens it, and closes it again on success or error.
Imports DevExpress.XtraEditors
Imports System.Math
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon.Obredex.Et
Imports ObredexCommon
Imports ObredexForms.DIENTEGRASYON
Imports ObredexStokForms
Partial Public Class FrmTanIstasyon
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Save handler. Setting the focused row to -1 moves focus off the break grid's current row,
    ''' and clearing the find filter makes DataRowCount cover every row. Both are needed so the
    ''' loops further down see the pending edit and the rows a search would otherwise hide.
    ''' </summary>
    Private Sub BarButtonItem4_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKaydet.ItemClick
        Try
            GridViewMola.FocusedRowHandle = -1
            GridViewMola.ClearFindFilter()
            ' Code and name are the only required fields, and they are checked before any database
            ' work. An empty value stops the save and puts focus back on the missing editor.
            If txtmakinekodu.Text.Trim = "" Then
                Msg.Mesaj("Lütfen İstasyon Kodu Belirtiniz ...", True)
                txtmakinekodu.Focus()
                Exit Sub
            End If
            If txtmakineadi.Text.Trim = "" Then
                Msg.Mesaj("Lütfen İstasyon Adı Giriniz ...", True)
                txtmakineadi.Focus()
                Exit Sub
            End If

            ' Any answer other than OK cancels the save without touching the database.
            If Not Msg.Sor(Msg.AskSave, False) = Windows.Forms.DialogResult.OK Then
                Exit Sub
            End If


            ' The connection is always reopened fresh, so the transaction below starts on a known,
            ' newly opened connection.
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
            Baglan.Open()
            Dim comm As New SqlClient.SqlCommand(), sqlOkuyucusu As SqlClient.SqlDataReader
            comm.Connection = Baglan
            Dim trans As SqlClient.SqlTransaction = Baglan.BeginTransaction
            comm.Transaction = trans

            Try
                ' @MAKKOD is the trimmed code. It is the key for every DELETE and detail INSERT
                ' below, and it stays on the command for the whole method, which is why later
                ' parameters are added rather than the collection being cleared.
                comm.Parameters.AddWithValue("@MAKKOD", txtmakinekodu.Text.Trim)
                ' An editable code field means a new record, because yeni and the not-found branch
                ' of eski unlock it and a found record locks it. Only new records are checked for
                ' duplicates. On a hit, the reader is closed and the transaction is rolled back
                ' before the early exit.
                If txtmakinekodu.Properties.ReadOnly = False Then
                    comm.CommandText = "select TOP 1 MAKKOD from " + Islemler.SirketName + "..TMAKINE WITH(NOLOCK) WHERE MAKKOD=@MAKKOD "
                    sqlOkuyucusu = comm.ExecuteReader()
                    If sqlOkuyucusu.Read Then
                        sqlOkuyucusu.Close()
                        trans.Rollback()
                        If Baglan.State = ConnectionState.Open Then
                            Baglan.Close()
                        End If
                        Msg.Mesaj("İstasyon Kodu Daha Önce Tanımlanmış ...", True)
                        Exit Sub
                    End If
                    sqlOkuyucusu.Close()
                End If
                ' The main row is replaced by deleting it and inserting it again. For a new code
                ' the DELETE matches nothing. MAKKAPASITE is always written as 0 by this
                ' statement.
                comm.CommandText = "DELETE FROM " + Islemler.SirketName + "..TMAKINE WHERE MAKKOD=@MAKKOD"
                comm.ExecuteNonQuery()
                comm.CommandText = "INSERT INTO " + Islemler.SirketName + "..TMAKINE(MAKKOD,MAKDURUM,MAKADI,MAKMARKA,MAKMODEL,MAKSERINO," + vbCrLf + "MAKCALISAN,MAKPERIYOD,MAKSURESI,MAKALIMTAR,MAKTIPI,MAKISCILIKMALIYET,MAKGENELURTMALIYET," + vbCrLf + "MAKACIKLAMA1,MAKACIKLAMA2,MAKACIKLAMA3,MAKACIKLAMA4,MAKACIKLAMA5," + vbCrLf + "MAKOZKOD1,MAKOZKOD2,MAKOZKOD3,MAKOZKOD4,MAKOZKOD5,MAKKAPASITE)" + vbCrLf +
                    "VALUES(@YENIMAKKOD,@MAKDURUM,@MAKADI,@MAKMARKA,@MAKMODEL,@MAKSERINO,@MAKCALISAN,@MAKPERIYOD," & vbCrLf &
                    "@MAKSURESI,@MAKALIMTAR,@MAKTIPI," & vbCrLf &
                     "@MAKISCILIKMALIYET,@MAKGENELURTMALIYET," & vbCrLf &
                     "@MAKACIKLAMA1,@MAKACIKLAMA2,@MAKACIKLAMA3,@MAKACIKLAMA4,@MAKACIKLAMA5," & vbCrLf &
                     "@MAKOZKOD1,@MAKOZKOD2,@MAKOZKOD3,@MAKOZKOD4,@MAKOZKOD5,0)"
                comm.Parameters.AddWithValue("@YENIMAKKOD", Convert.ToString(txtmakinekodu.EditValue))
                comm.Parameters.AddWithValue("@MAKDURUM", txtdurumu.Text.Trim)
                comm.Parameters.AddWithValue("@MAKADI", txtmakineadi.Text.Trim)
                comm.Parameters.AddWithValue("@MAKMARKA", txtmarka.Text.Trim)
                comm.Parameters.AddWithValue("@MAKMODEL", txtmodel.Text.Trim)
                comm.Parameters.AddWithValue("@MAKSERINO", txtserino.Text.Trim)
                comm.Parameters.AddWithValue("@MAKCALISAN", txtcalisansayisi.Text.Trim)
                comm.Parameters.AddWithValue("@MAKPERIYOD", con.DecimalToSting(txtperiyod.EditValue))
                comm.Parameters.AddWithValue("@MAKSURESI", con.DecimalToSting(txtsure.EditValue))
                ' A blank purchase date is stored as 01.01.1900. eski turns that value back into a
                ' blank field, so an empty date survives a save and reload. The converted date's
                ' default string has any leading or trailing 'y' characters trimmed off.
                comm.Parameters.AddWithValue("@MAKALIMTAR", CDate(If(txtalimtar.Text.Trim = "", "01.01.1900", txtalimtar.Text.Trim)).ToString.Trim("y"c))
                ' A lookup with no selection is sent as an empty string.
                comm.Parameters.AddWithValue("@MAKTIPI", If(txtmaktip.EditValue Is Nothing, "", txtmaktip.EditValue.ToString.Trim))
                comm.Parameters.AddWithValue("@MAKISCILIKMALIYET", con.DecimalToSting(txtIscilikMaliyeti.EditValue))
                comm.Parameters.AddWithValue("@MAKGENELURTMALIYET", con.DecimalToSting(txtGenUrtMaliyeti.EditValue))
                comm.Parameters.AddWithValue("@MAKACIKLAMA1", txtAciklama1.Text.Trim)
                comm.Parameters.AddWithValue("@MAKACIKLAMA2", txtAciklama2.Text.Trim)
                comm.Parameters.AddWithValue("@MAKACIKLAMA3", txtAciklama3.Text.Trim)
                comm.Parameters.AddWithValue("@MAKACIKLAMA4", txtAciklama4.Text.Trim)
                comm.Parameters.AddWithValue("@MAKACIKLAMA5", txtAciklama5.Text.Trim)
                comm.Parameters.AddWithValue("@MAKOZKOD1", txtOzKod1.Text.Trim)
                comm.Parameters.AddWithValue("@MAKOZKOD2", txtOzKod2.Text.Trim)
                comm.Parameters.AddWithValue("@MAKOZKOD3", txtOzKod3.Text.Trim)
                comm.Parameters.AddWithValue("@MAKOZKOD4", txtOzKod4.Text.Trim)
                comm.Parameters.AddWithValue("@MAKOZKOD5", txtOzKod5.Text.Trim)
                comm.ExecuteNonQuery()

                'Makine-Operator Detaylar Kaydediliyor.----------
                comm.CommandText = "delete from " + Islemler.SirketName + "..TMAKINEOPR  WHERE MAKOPRMAKKOD=@MAKKOD"
                comm.ExecuteNonQuery()
                Dim j, i As Integer, _oprkod As String
                ' The parameter is added once and only its Value changes inside the loop, because
                ' adding @OPRKOD again on each pass would duplicate the name on the same command.
                comm.Parameters.AddWithValue("@OPRKOD", "")
                ' With an empty grid, j is -1 and the loop body never runs, so the station ends up
                ' with no operator rows.
                j = GridView2.DataRowCount - 1
                For i = 0 To j
                    _oprkod = GridView2.GetRowCellValue(i, "MAKOPROPRKOD").ToString.Trim
                    comm.CommandText = "INSERT INTO " + Islemler.SirketName + "..TMAKINEOPR([MAKOPRMAKKOD],[MAKOPROPRKOD])" + vbCrLf +
                    "VALUES(@MAKKOD,@OPRKOD)"
                    comm.Parameters("@OPRKOD").Value = _oprkod
                    comm.ExecuteNonQuery()
                Next

                'Makine-Pc Name Detaylar Kaydediliyor.----------
                comm.CommandText = "DELETE FROM " + Islemler.SirketName + "..TMAKINEPC  WHERE MAKPCMAKKOD=@MAKKOD"
                comm.ExecuteNonQuery()
                comm.Parameters.AddWithValue("@PCNAME", "")
                For Each _pcname As String In Me.ListBoxControl1.Items
                    comm.CommandText = "INSERT INTO " + Islemler.SirketName + "..TMAKINEPC([MAKPCMAKKOD], [MAKPCNAME])" + vbCrLf +
                    "VALUES(@MAKKOD,@PCNAME)"
                    comm.Parameters("@PCNAME").Value = _pcname.Trim
                    comm.ExecuteNonQuery()
                Next

                'Makine-Mesai Detaylar Kaydediliyor.----------
                comm.CommandText = "DELETE FROM " + Islemler.SirketName + "..TMAKINEMESAI WHERE MAKMESMAKKOD=@MAKKOD"
                comm.ExecuteNonQuery()
                ' Exactly one shift row is written per save, keyed by @YENIMAKKOD, which was added
                ' for the main insert. The raw editor text is stored even when it is empty.
                comm.CommandText = "INSERT INTO " + Islemler.SirketName + "..TMAKINEMESAI(MAKMESMAKKOD,MAKMESBASSAAT,MAKMESBITSAAT) VALUES(@YENIMAKKOD,@MESBASSAAT,@MESBITSAAT)"
                comm.Parameters.AddWithValue("@MESBASSAAT", txtMesaiBasSaat.Text)
                comm.Parameters.AddWithValue("@MESBITSAAT", txtMesaiBitSaat.Text)
                comm.ExecuteNonQuery()

                'Makine-Mola Detaylar Kaydediliyor.----------
                comm.CommandText = "DELETE FROM " + Islemler.SirketName + "..TMAKINEMOLA WHERE MAKMOLAMAKKOD=@MAKKOD"
                comm.ExecuteNonQuery()
                Dim MolaAciklama, MolaBasSaat, MolaBitSaat As String
                Dim j2 As Integer
                comm.Parameters.AddWithValue("@MOLAACIKLAMA", "")
                comm.Parameters.AddWithValue("@MOLABASSAAT", "")
                comm.Parameters.AddWithValue("@MOLABITSAAT", "")
                j2 = GridViewMola.DataRowCount - 1
                For i2 As Integer = 0 To j2
                    MolaAciklama = GridViewMola.GetRowCellValue(i2, "MAKMOLAACIKLAMA").ToString
                    MolaBasSaat = GridViewMola.GetRowCellValue(i2, "MAKMOLABASSAAT").ToString
                    MolaBitSaat = GridViewMola.GetRowCellValue(i2, "MAKMOLABITSAAT").ToString
                    ' A row is inserted only when description, start and end are all non-empty.
                    ' This skips the eleven blank rows that yeni and eski append for data entry,
                    ' along with any half-filled row.
                    If MolaAciklama <> "" And MolaBasSaat <> "" And MolaBitSaat <> "" Then
                        comm.CommandText = "INSERT INTO " + Islemler.SirketName + "..TMAKINEMOLA(MAKMOLAMAKKOD,MAKMOLAACIKLAMA,MAKMOLABASSAAT,MAKMOLABITSAAT) VALUES(@MAKKOD,@MOLAACIKLAMA,@MOLABASSAAT,@MOLABITSAAT)"
                        comm.Parameters("@MOLAACIKLAMA").Value = MolaAciklama
                        comm.Parameters("@MOLABASSAAT").Value = MolaBasSaat
                        comm.Parameters("@MOLABITSAAT").Value = MolaBitSaat
                        comm.ExecuteNonQuery()
                    End If
                Next
                ' Commit happens only after every statement has succeeded. Any exception before
                ' this point jumps to the catch, where closing the connection discards the
                ' uncommitted transaction.
                trans.Commit()
                If Baglan.State = ConnectionState.Open Then
                    Baglan.Close()
                End If
                Msg.Mesaj(Msg.Saved, False)
                Bekle = False
            Catch ex As Exception
                If Baglan.State = ConnectionState.Open Then
                    Baglan.Close()
                End If
                Msg.Hata(ex)
            End Try
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
            Msg.Hata(ex)
        End Try

    End Sub

    ''' <summary>
    ''' New button: asks for confirmation before calling yeni. Any exception is swallowed silently.
    ''' </summary>
    Private Sub BarButtonItem5_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeni.ItemClick

        Try
            If Msg.Sor("Yeni İstasyon Kaydı Açmak İstediğinizden Emin misiniz ...", False) = Windows.Forms.DialogResult.OK Then
                yeni()
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Resets the form for a new station. The code field is unlocked, which makes Save run its
    ''' duplicate-code check. Status defaults to Aktif, the type lookup to -1, and the numeric
    ''' editors to 0.
    ''' </summary>
    Sub yeni()
        Try
            txtmakinekodu.Text = "" : txtmakinekodu.Properties.ReadOnly = False
            txtmakineadi.Text = ""
            txtmarka.Text = ""
            txtmodel.Text = ""
            txtserino.Text = ""
            txtdurumu.Text = "Aktif"
            txtmaktip.EditValue = -1
            txtcalisansayisi.Text = ""
            txtperiyod.EditValue = 0
            txtsure.EditValue = 0
            txtGenUrtMaliyeti.EditValue = 0
            txtIscilikMaliyeti.EditValue = 0
            txtalimtar.EditValue = ""
            txtOperator.EditValue = Nothing : txtPcName.Text = ""
            txtMesaiBasSaat.EditValue = Nothing : txtMesaiBitSaat.EditValue = Nothing
            '----- Açıklama Alanları
            txtAciklama1.Text = "" : txtAciklama2.Text = "" : txtAciklama3.Text = "" : txtAciklama4.Text = "" : txtAciklama5.Text = ""
            txtOzKod1.Text = "" : txtOzKod2.Text = "" : txtOzKod3.Text = "" : txtOzKod4.Text = "" : txtOzKod5.Text = ""
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
            Baglan.Open()

            Dim comm As New SqlClient.SqlCommand()
            comm.Connection = Baglan
            ' WHERE 1=0 returns no rows, so Fill only gives DtMakineOpr the same columns that
            ' eski's operator query produces. Its existing rows are cleared first.
            comm.CommandText = "SELECT OPRKOD AS MAKOPROPRKOD,OPRADISOYADI,OPRDURUM FROM " + Islemler.SirketName + "..TOPERATOR," + Islemler.SirketName + "..TMAKINEOPR WHERE 1=0 AND MAKOPROPRKOD=OPRKOD"
            Dim da As New SqlClient.SqlDataAdapter(comm)
            DtMakineOpr.Rows.Clear() : da.Fill(DtMakineOpr) : GridControl2.DataSource = DtMakineOpr


            ' Same schema-only technique for the break grid. A fresh DataTable shaped like
            ' TMAKINEMOLA is bound.
            comm.CommandText = "SELECT * FROM " + Islemler.SirketName + "..TMAKINEMOLA WHERE 1=0"
            Dim Dtm As New DataTable, dam As SqlClient.SqlDataAdapter
            dam = New SqlClient.SqlDataAdapter(comm)
            dam.Fill(Dtm) : GridControl3.DataSource = Dtm

            ' The loop tests after each add. y goes 1, 2 … 11, and the test fails at 11, so eleven
            ' blank break rows are added.
            Dim y As Integer = 0
            Do
                GridViewMola.AddNewRow() : y += 1
            Loop While y <= 10



            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If

            ' The PC list is emptied last, after the connection is closed, since it needs no
            ' database data.
            ListBoxControl1.Items.Clear()
            Bekle = False
            txtmakinekodu.Focus()

        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the station with the given code into the form. A Nothing code is queried as an empty
    ''' string. When no row matches, the form is cleared but keeps an editable code. The shift and
    ''' break queries run whether or not the station was found.
    ''' </summary>
    Sub eski(ByVal makine_kodu As String)
        Try
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
            Baglan.Open()

            Dim comm As New SqlClient.SqlCommand() : comm.Connection = Baglan
            comm.Parameters.AddWithValue("@MAKKOD", If(makine_kodu, ""))
            comm.CommandText = "SELECT top 1 * FROM " + Islemler.SirketName + "..TMAKINE WHERE MAKKOD=@MAKKOD"
            Dim sqlOkuyucusu As SqlClient.SqlDataReader = comm.ExecuteReader()
            ' Found: the code is shown read-only, so a later save skips the duplicate check and
            ' replaces this station's rows.
            If sqlOkuyucusu.Read Then
                txtmakinekodu.Text = sqlOkuyucusu("MAKKOD").ToString.Trim : txtmakinekodu.Properties.ReadOnly = True
                txtmakineadi.Text = sqlOkuyucusu("MAKADI").ToString.Trim
                txtmarka.Text = sqlOkuyucusu("MAKMARKA").ToString.Trim
                txtmodel.Text = sqlOkuyucusu("MAKMODEL").ToString.Trim
                txtserino.Text = sqlOkuyucusu("MAKSERINO").ToString.Trim
                txtdurumu.Text = sqlOkuyucusu("MAKDURUM").ToString.Trim
                txtmaktip.EditValue = CInt(sqlOkuyucusu("MAKTIPI").ToString.Trim)
                ' Empty numeric columns are shown as 0. Otherwise the text is converted, for
                ' example "12.5" to 12.5 with CDec under the current culture.
                txtcalisansayisi.Text = If(sqlOkuyucusu("MAKCALISAN").ToString.Trim = "", 0, CInt(sqlOkuyucusu("MAKCALISAN").ToString.Trim))
                txtperiyod.EditValue = If(sqlOkuyucusu("MAKPERIYOD").ToString.Trim = "", 0D, CDec(sqlOkuyucusu("MAKPERIYOD").ToString.Trim))
                txtsure.EditValue = If(sqlOkuyucusu("MAKSURESI").ToString.Trim = "", 0D, CDec(sqlOkuyucusu("MAKSURESI").ToString.Trim))
                txtIscilikMaliyeti.EditValue = If(sqlOkuyucusu("MAKISCILIKMALIYET").ToString.Trim = "", 0D, CDec(sqlOkuyucusu("MAKISCILIKMALIYET").ToString.Trim))
                txtGenUrtMaliyeti.EditValue = If(sqlOkuyucusu("MAKGENELURTMALIYET").ToString.Trim = "", 0D, CDec(sqlOkuyucusu("MAKGENELURTMALIYET").ToString.Trim))
                ' The 01.01.1900 value that Save writes for a blank date is shown as an empty
                ' field. Any other date is shown as dd.MM.yyyy.
                txtalimtar.EditValue = If(CDate(sqlOkuyucusu("MAKALIMTAR").ToString.Trim).ToString("dd.MM.yyyy") = "01.01.1900", "", CDate(sqlOkuyucusu("MAKALIMTAR").ToString.Trim).ToString("dd.MM.yyyy"))
                '----- Açıklama Alanları
                txtAciklama1.Text = sqlOkuyucusu("MAKACIKLAMA1").ToString.Trim : txtAciklama2.Text = sqlOkuyucusu("MAKACIKLAMA2").ToString.Trim : txtAciklama3.Text = sqlOkuyucusu("MAKACIKLAMA3").ToString.Trim : txtAciklama4.Text = sqlOkuyucusu("MAKACIKLAMA4").ToString.Trim : txtAciklama5.Text = sqlOkuyucusu("MAKACIKLAMA5").ToString.Trim
                txtOzKod1.Text = sqlOkuyucusu("MAKOZKOD1").ToString.Trim : txtOzKod2.Text = sqlOkuyucusu("MAKOZKOD2").ToString.Trim : txtOzKod3.Text = sqlOkuyucusu("MAKOZKOD3").ToString.Trim : txtOzKod4.Text = sqlOkuyucusu("MAKOZKOD4").ToString.Trim : txtOzKod5.Text = sqlOkuyucusu("MAKOZKOD5").ToString.Trim
                ' The reader has to be closed before the same command and connection run the next
                ' query.
                sqlOkuyucusu.Close()

                '-3- Makine Opr Detaylar Okunuyor.--------- 
                DtMakineOpr.Rows.Clear()
                ' @KOD carries the code as shown in the editor, and it keys both the operator and
                ' PC-name queries below.
                comm.Parameters.AddWithValue("@KOD", txtmakinekodu.Text.Trim)
                comm.CommandText = "SELECT OPRKOD AS MAKOPROPRKOD,OPRADISOYADI,OPRDURUM FROM " + Islemler.SirketName + "..TOPERATOR," + Islemler.SirketName + "..TMAKINEOPR " & vbCrLf &
                                   "WHERE MAKOPRMAKKOD=@KOD AND MAKOPROPRKOD=OPRKOD" & vbCrLf &
                                   "ORDER BY OPRADISOYADI"
                Dim da As New SqlClient.SqlDataAdapter(comm)
                ' DtMakineOpr was cleared just above, so Fill leaves only this station's
                ' operators, sorted by operator name.
                da.Fill(DtMakineOpr) : GridControl2.DataSource = DtMakineOpr

                '-3'- Makine PC Name Detaylar Okunuyor.--------- 
                comm.CommandText = "SELECT * FROM " + Islemler.SirketName + "..TMAKINEPC WHERE MAKPCMAKKOD=@KOD"
                ListBoxControl1.Items.Clear()
                sqlOkuyucusu = comm.ExecuteReader()
                Do While sqlOkuyucusu.Read
                    ListBoxControl1.Items.Add(sqlOkuyucusu("MAKPCNAME").ToString.Trim)
                Loop
                sqlOkuyucusu.Close()

            Else
                ' Not found: the editors are cleared much as in yeni, but the code is unlocked so
                ' a save with this code is treated as a new station. The operator table and the PC
                ' list are emptied here as well.
                sqlOkuyucusu.Close()
                txtmakinekodu.Text = "" : txtmakinekodu.Properties.ReadOnly = False
                txtmakineadi.Text = ""
                txtmarka.Text = ""
                txtmodel.Text = ""
                txtserino.Text = ""
                txtdurumu.Text = "Aktif"
                txtmaktip.EditValue = -1
                txtcalisansayisi.Text = ""
                txtperiyod.Text = ""
                txtsure.Text = ""
                txtIscilikMaliyeti.EditValue = 0
                txtGenUrtMaliyeti.EditValue = 0
                DtMakineOpr.Rows.Clear() : ListBoxControl1.Items.Clear()
                txtalimtar.EditValue = ""
                txtOperator.EditValue = Nothing
                '----- Açıklama Alanları
                txtAciklama1.Text = "" : txtAciklama2.Text = "" : txtAciklama3.Text = "" : txtAciklama4.Text = "" : txtAciklama5.Text = ""
                txtOzKod1.Text = "" : txtOzKod2.Text = "" : txtOzKod3.Text = "" : txtOzKod4.Text = "" : txtOzKod5.Text = ""

            End If
            sqlOkuyucusu.Close()
            '3/3 Makine Mesai Detaylar Okunuyor.--------- 

            comm.CommandText = "SELECT * FROM " + Islemler.SirketName + "..TMAKINEMESAI WHERE MAKMESMAKKOD=@MAKKOD"
            sqlOkuyucusu = comm.ExecuteReader()
            If sqlOkuyucusu.Read Then
                txtMesaiBasSaat.EditValue = sqlOkuyucusu("MAKMESBASSAAT")
                txtMesaiBitSaat.EditValue = sqlOkuyucusu("MAKMESBITSAAT")
                sqlOkuyucusu.Close()
            Else
                txtMesaiBasSaat.EditValue = Nothing
                txtMesaiBitSaat.EditValue = Nothing
            End If
            sqlOkuyucusu.Close()

            ' The break grid is rebound to this station's saved breaks. Eleven blank rows are then
            ' appended in the same way as in yeni, and Save ignores them while they stay
            ' incomplete.
            comm.CommandText = "SELECT * FROM " + Islemler.SirketName + "..TMAKINEMOLA WHERE MAKMOLAMAKKOD=@MAKKOD"
            Dim dtm As New DataTable, dam As New SqlClient.SqlDataAdapter(comm)
            dam.Fill(dtm)
            GridControl3.DataSource = dtm
            Dim y As Integer = 0
            Do
                GridViewMola.AddNewRow()
                y = y + 1
            Loop While y <= 10
            ' Focus is placed on the first grid row after the blank rows have been appended.
            GridViewMola.FocusedRowHandle = 0
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
            Bekle = False
            txtmakinekodu.Focus()

        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' On load, layout saving and restoring is set up for the break grid by passing it
    ''' Islemler.LayoutPath and Islemler.KulKod, together with the form's name. The
    ''' Islemler.HaneBoy.Fiyat setting is applied to the four numeric editors.
    ''' </summary>
    Private Sub frm_makine_kart_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            Dim gr As New Obredex.Views.Grid(GridViewMola) : gr.VeriListeAyar(50)
            Dim _sr As New Obredex.Editors.SaveRestore(Islemler.LayoutPath, Islemler.KulKod) : _sr.EventObject(GridViewMola, Me.Name)
            Obredex.Editors.HaneBoy.CalcEdit(txtGenUrtMaliyeti, Islemler.HaneBoy.Fiyat)
            Obredex.Editors.HaneBoy.CalcEdit(txtIscilikMaliyeti, Islemler.HaneBoy.Fiyat)
            Obredex.Editors.HaneBoy.CalcEdit(txtperiyod, Islemler.HaneBoy.Fiyat)
            Obredex.Editors.HaneBoy.CalcEdit(txtsure, Islemler.HaneBoy.Fiyat)
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
            Baglan.Open()
            Dim comm As New SqlClient.SqlCommand()
            comm.Connection = Baglan

            ' The station-type lookup is filled from MAKTIP, ordered by MAKTIPID. The lookup
            ' stores MAKTIPID as its value and shows MAKTIPACIKLAMA. The stored ID is what Save
            ' writes into MAKTIPI and what eski reads back with CInt.
            comm.CommandText = "SELECT * FROM " + Islemler.SirketName + "..MAKTIP order by MAKTIPID ASC"
            Dim da As New SqlClient.SqlDataAdapter(comm)
            Dim dt As New DataTable
            da.Fill(dt)
            txtmaktip.Properties.DataSource = dt
            txtmaktip.Properties.ValueMember = "MAKTIPID"
            txtmaktip.Properties.DisplayMember = "MAKTIPACIKLAMA"
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
            Msg.Hata(ex)
        End Try
    End Sub
End Class
