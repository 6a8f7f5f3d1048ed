Imports ObredexCommon

''' <summary>Üretim emri listesi: userUretimEmirList'i gösterir; seçim kipinde çift tıklanan ya da Enter'a basılan emri döner.</summary>
Public Class FrmUretimEmirList
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' When False, Sec returns at once, so the list can be browsed but never hands back a choice.
    ''' </summary>
    Dim FormDialog As Boolean
    Friend WithEvents UserUretimEmirList1 As New userUretimEmirList
    ''' <summary>
    ''' Sec appends one entry for each accepted choice, and nothing here clears the list.
    ''' </summary>
    Public Result As New List(Of IResult)

    Public Class IResult
        Public Property Id As Integer
    End Class

    Public Sub New(_FormDialog As Boolean)
        FormDialog = _FormDialog
        Text = "Üretim Emri Listesi"
        Size = New Size(1000, 600)
        StartPosition = FormStartPosition.CenterParent
        UserUretimEmirList1.Dock = DockStyle.Fill
        Controls.Add(UserUretimEmirList1)
        ' A double click on the grid and Enter in its view both lead to Sec.
        AddHandler UserUretimEmirList1.GridControl1.DoubleClick, AddressOf Sec
        AddHandler UserUretimEmirList1.GridViewUretimEmri.KeyDown, AddressOf GridViewUretimEmri_KeyDown
    End Sub

    Private Sub FrmUretimEmirList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        UserUretimEmirList1.Liste("")
    End Sub

    Private Sub GridViewUretimEmri_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then Sec(sender, e)
        ' Escape closes without adding to Result, so a modal caller gets Cancel rather than OK.
        If e.KeyCode = Keys.Escape Then Close()
    End Sub

    Private Sub Sec(sender As Object, e As EventArgs)
        ' Negative handles are not data rows, so they carry no order id.
        If Not FormDialog OrElse UserUretimEmirList1.GridViewUretimEmri.FocusedRowHandle < 0 Then Exit Sub
        Result.Add(New IResult With {.Id = CInt(UserUretimEmirList1.GridViewUretimEmri.GetFocusedRowCellValue("URTEMRID"))})
        ' On a form shown with ShowDialog, setting DialogResult closes it and returns OK to the
        ' caller.
        DialogResult = DialogResult.OK
    End Sub

End Class
