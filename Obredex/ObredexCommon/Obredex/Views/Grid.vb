' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Imports DevExpress.XtraGrid.Views.Grid

Namespace ObredexCommon.Obredex.Views

    ''' <summary>Izgaralara hazır ayarlar uygular.</summary>
    Public Class Grid
        Dim View As GridView
        Dim Agac As DevExpress.XtraTreeList.TreeList

        Public Sub New(view As GridView)
            Me.View = view
        End Sub

        Public Sub New(agac As DevExpress.XtraTreeList.TreeList)
            Me.Agac = agac
        End Sub

        ''' <summary>Veri girişi ızgarası: düzenlenebilir, satır numaralı gösterge.</summary>
        Public Sub VeriListeAyar(gostergeGenisligi As Integer)
            View.OptionsBehavior.Editable = True
            View.OptionsView.ShowIndicator = True
            View.IndicatorWidth = gostergeGenisligi
            AddHandler View.CustomDrawRowIndicator, AddressOf SatirNumarasi
        End Sub

        ''' <summary>Liste ızgarası: salt okunur, satır numaralı gösterge; istenirse filtre satırı.</summary>
        Public Sub ListeAyar(gostergeGenisligi As Integer, Optional filtreSatiri As Boolean = False)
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

        Private Sub SatirNumarasi(sender As Object, e As RowIndicatorCustomDrawEventArgs)
            If e.Info.IsRowIndicator AndAlso e.RowHandle >= 0 Then e.Info.DisplayText = (e.RowHandle + 1).ToString
        End Sub
    End Class

End Namespace
