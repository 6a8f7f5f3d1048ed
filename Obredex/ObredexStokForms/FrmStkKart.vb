' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports ObredexCommon
Imports ObredexCommon.Obredex.Data
Imports ObredexCommon.Obredex.Editors

Namespace ObredexStokForms

    ''' <summary>Stok kartı: Yeni_stok boş kart açar, Eski_stok kartı STKKART'tan okur; Kaydet kartı ekler ya da günceller.</summary>
    Public Class FrmStkKart
        Inherits XtraForm

        Public txtStkKod As New TextEdit
        Public txtStkCinsi As New TextEdit
        Public txtBirim As New ComboBoxEdit
        Public txtGrupKod As New TextEdit
        Public txtRafKodu As New TextEdit
        ''' <summary>
        ''' Five özel kod editors, in the same order as STKOZKOD1 to STKOZKOD5 in Alanlar.
        ''' </summary>
        Public txtOzKod As TextEdit() = {New TextEdit, New TextEdit, New TextEdit, New TextEdit, New TextEdit}
        Public WithEvents btnKaydet As New SimpleButton
        Dim Msg As New Messages
        ''' <summary>
        ''' Column names in the same order as the editors from Editorleri; the load and save loops
        ''' pair them by index i, so both lists must stay aligned and the same length.
        ''' </summary>
        Dim Alanlar As String() = {"STKKOD", "STKCINSI", "STKBIRIM", "STKGRUPKOD", "STKRAFKODU", "STKOZKOD1", "STKOZKOD2", "STKOZKOD3", "STKOZKOD4", "STKOZKOD5"}

        Public Sub New()
            Text = "Stok Kartı"
            ClientSize = New Size(440, 360)
            StartPosition = FormStartPosition.CenterParent
            ' Lets the form receive F2 and Escape before the focused editor does.
            KeyPreview = True
            Dim Basliklar = {"Stok Kodu", "Stok Adı", "Birim", "Grup Kodu", "Raf Kodu", "Özel Kod 1", "Özel Kod 2", "Özel Kod 3", "Özel Kod 4", "Özel Kod 5"}
            Dim Editorler = Editorleri()
            For i = 0 To Editorler.Length - 1
                Controls.Add(New Label With {.Text = Basliklar(i), .Location = New Point(10, 13 + i * 30), .AutoSize = True})
                Editorler(i).Location = New Point(110, 10 + i * 30) : Editorler(i).Width = 320
                Controls.Add(Editorler(i))
            Next
            btnKaydet.Text = "Kaydet" : btnKaydet.Location = New Point(340, 320) : btnKaydet.Width = 90
            Controls.Add(btnKaydet)
            Try
                ' The birim list is filled from STKBIRIM during construction; on failure the error
                ' is reported and the constructor still completes with an empty list.
                For Each r As DataRow In DataFill.Datatable(New SqlCommand("SELECT STKBIRIMKOD FROM " & Islemler.SirketName & "..STKBIRIM WITH(NOLOCK) ORDER BY STKBIRIMKOD", Islemler.Command.Connection)).Rows
                    txtBirim.Properties.Items.Add(r(0).ToString.Trim)
                Next
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub

        Private Function Editorleri() As BaseEdit()
            ' Fixed order: code, name, unit, group, shelf, then özel kod 1 to 5.
            Return New BaseEdit() {txtStkKod, txtStkCinsi, txtBirim, txtGrupKod, txtRafKodu}.Concat(txtOzKod).ToArray
        End Function

        Public Sub Yeni_stok()
            For Each Ed In Editorleri()
                Ed.Text = ""
            Next
            ' A new card's code can be typed; Eski_stok and a successful save lock it.
            txtStkKod.Properties.ReadOnly = False
        End Sub

        Public Sub Eski_stok(stkKod As String)
            ' Clearing first means that when no card is found, the form is left blank with the
            ' code editable.
            Yeni_stok()
            Dim Komut As New SqlCommand("SELECT * FROM " & Islemler.SirketName & "..STKKART WITH(NOLOCK) WHERE STKKOD=@Kod", Islemler.Command.Connection)
            Komut.Parameters.AddWithValue("@Kod", If(stkKod, "").Trim)
            Dim Dt = DataFill.Datatable(Komut)
            If Dt.Rows.Count = 0 Then
                Msg.Mesaj("Stok Kartı Bulunamadı ...", True)
                Exit Sub
            End If
            Dim Editorler = Editorleri()
            For i = 0 To Alanlar.Length - 1
                ' Editor i gets column Alanlar(i), trimmed; for example, editor index 5 (Özel Kod
                ' 1) gets STKOZKOD1.
                Editorler(i).Text = Dt.Rows(0)(Alanlar(i)).ToString.Trim
            Next
            txtStkKod.Properties.ReadOnly = True
        End Sub

        Private Sub btnKaydet_Click(sender As Object, e As EventArgs) Handles btnKaydet.Click
            If txtStkKod.Text.Trim = "" Then
                Msg.Mesaj("Lütfen Stok Kodu Giriniz ...", True)
                Exit Sub
            End If
            Try
                Dim Komut As New SqlCommand("SELECT COUNT(*) FROM " & Islemler.SirketName & "..STKKART WHERE STKKOD=@STKKOD", Islemler.Command.Connection)
                Dim Editorler = Editorleri()
                For i = 0 To Alanlar.Length - 1
                    ' Every field becomes a parameter named after its column; the COUNT uses only
                    ' @STKKOD, and the same parameters then serve the write.
                    Komut.Parameters.AddWithValue("@" & Alanlar(i), Editorler(i).Text.Trim)
                Next
                Dim Var = CInt(Komut.ExecuteScalar) > 0
                ' An existing code updates the nine other columns, because Skip(1) drops STKKOD
                ' from the SET list; otherwise all ten columns are inserted.
                Komut.CommandText = If(Var,
                    "UPDATE " & Islemler.SirketName & "..STKKART SET " & String.Join(", ", Alanlar.Skip(1).Select(Function(a) a & "=@" & a)) & " WHERE STKKOD=@STKKOD",
                    "INSERT INTO " & Islemler.SirketName & "..STKKART (" & String.Join(", ", Alanlar) & ") VALUES (" & String.Join(", ", Alanlar.Select(Function(a) "@" & a)) & ")")
                Komut.ExecuteNonQuery()
                ' Locking the code after a save makes the next save update the same card.
                txtStkKod.Properties.ReadOnly = True
                Msg.Mesaj(Msg.Saved)
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub

        Private Sub FrmStkKart_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
            ' F2 saves through the button's click handler, and Escape closes the form.
            If e.KeyCode = Keys.F2 Then btnKaydet.PerformClick()
            If e.KeyCode = Keys.Escape Then Close()
        End Sub
    End Class

End Namespace
