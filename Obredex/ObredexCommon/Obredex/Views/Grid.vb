' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Imports DevExpress.XtraGrid.Views.Grid

Namespace ObredexCommon.Obredex.Views

    ''' <summary>Izgaralara hazır ayarlar uygular.</summary>
    Public Class Grid
        ''' <summary>
        ''' Only one of these is set, depending on the constructor used. The setup methods check
        ''' Agac first and fall back to View.
        ''' </summary>
        Dim View As GridView
        Dim Agac As DevExpress.XtraTreeList.TreeList

        Public Sub New(view As GridView)
            Me.View = view
        End Sub

        Public Sub New(agac As DevExpress.XtraTreeList.TreeList)
            Me.Agac = agac
        End Sub

        ''' <summary>Araç çubuğu verilen liste; çubuk burada kullanılmaz.</summary>
        Public Sub New(view As GridView, cubuk As DevExpress.XtraBars.Bar)
            Me.View = view
        End Sub

        Public Sub New(view As GridView, yonetici As DevExpress.XtraBars.BarManager)
            Me.View = view
        End Sub

        ''' <summary>Veri girişi ızgarası: düzenlenebilir, satır numaralı gösterge.</summary>
        Public Sub VeriListeAyar(gostergeGenisligi As Integer)
            ' A tree only gets editing turned on; the row-number indicator is a grid-only feature
            ' here.
            If Agac IsNot Nothing Then
                Agac.OptionsBehavior.Editable = True
                Exit Sub
            End If
            View.OptionsBehavior.Editable = True
            View.OptionsView.ShowIndicator = True
            View.IndicatorWidth = gostergeGenisligi
            ' Every call adds another handler. Calling VeriListeAyar or ListeAyar and then
            ' Indicator attaches SatirNumarasi twice, and each call writes the same text.
            AddHandler View.CustomDrawRowIndicator, AddressOf SatirNumarasi
        End Sub

        ''' <summary>Liste ızgarası: salt okunur, satır numaralı gösterge; istenirse filtre satırı.</summary>
        Public Sub ListeAyar(gostergeGenisligi As Integer, Optional filtreSatiri As Boolean = False)
            ' The tree branch sets only editability and the filter row.
            If Agac IsNot Nothing Then
                Agac.OptionsBehavior.Editable = False
                Agac.OptionsView.ShowAutoFilterRow = filtreSatiri
                Exit Sub
            End If
            View.OptionsBehavior.Editable = False
            View.OptionsView.ShowIndicator = True
            View.OptionsView.ShowAutoFilterRow = filtreSatiri
            View.IndicatorWidth = gostergeGenisligi
            AddHandler View.CustomDrawRowIndicator, AddressOf SatirNumarasi
        End Sub

        ''' <summary>Hücre düzenlemeyi açar.</summary>
        Public Sub EditSettings()
            If Agac IsNot Nothing Then Agac.OptionsBehavior.Editable = True Else View.OptionsBehavior.Editable = True
        End Sub

        ''' <summary>Yalnız satır numaralı gösterge.</summary>
        Public Sub Indicator(gostergeGenisligi As Integer)
            ' This uses View without checking, so the instance must have been built with a
            ' GridView.
            View.OptionsView.ShowIndicator = True
            View.IndicatorWidth = gostergeGenisligi
            AddHandler View.CustomDrawRowIndicator, AddressOf SatirNumarasi
        End Sub

        ''' <summary>Odaktaki satırı bir yukarı taşır (değerlerini öncekiyle değiştirir).</summary>
        Public Sub UpRow()
            SatirTasi(-1)
        End Sub

        Public Sub DownRow()
            SatirTasi(1)
        End Sub

        ''' <summary>
        ''' Swaps the two rows' values rather than their positions, so the view's rows must be
        ''' backed by DataRow objects. With the focus on handle 3 and yon -1 the target is 2. Moving
        ''' up from row 0 gives -1, and moving down from the last row reaches DataRowCount; both
        ''' exit without changes.
        ''' </summary>
        Private Sub SatirTasi(yon As Integer)
            Dim Satir = View.FocusedRowHandle, Hedef = View.FocusedRowHandle + yon
            If Satir < 0 OrElse Hedef < 0 OrElse Hedef >= View.DataRowCount Then Exit Sub
            Dim A = View.GetDataRow(Satir), B = View.GetDataRow(Hedef)
            ' The values are copied out before A is overwritten, so they can then be given to B.
            Dim Degerler = A.ItemArray
            A.ItemArray = B.ItemArray
            B.ItemArray = Degerler
            ' The focus follows the moved values to the target row.
            View.FocusedRowHandle = Hedef
        End Sub

        Private Sub SatirNumarasi(sender As Object, e As RowIndicatorCustomDrawEventArgs)
            ' Row handles start at 0 while the numbers shown start at 1, so handle 0 displays "1".
            ' Negative handles, such as group rows, keep their default text.
            If e.Info.IsRowIndicator AndAlso e.RowHandle >= 0 Then e.Info.DisplayText = (e.RowHandle + 1).ToString
        End Sub
    End Class

End Namespace
