' Stand-in for DevExpress (DevExpress.XtraPivotGrid, DevExpress.XtraSplashScreen): the pivot grid is an empty
' panel keeping its fields; a splash screen is a small top-most window with a title and a caption.
Imports System.ComponentModel
Imports System.Collections.ObjectModel

Namespace DevExpress.XtraPivotGrid

    Public Enum PivotArea
        RowArea
        ColumnArea
        FilterArea
        DataArea
    End Enum

    Public Enum PivotDataProcessingEngine
        [Default]
        Legacy
        LegacyOptimized
        Optimized
    End Enum

    Public Class DataSourceColumnBinding
    End Class

    Public Class PivotGridFieldSortBySummaryInfo
        Public Property FieldName As String = ""
    End Class

    Public Class PivotGridField
        Inherits Component
        Public Property Name As String = ""
        Public Property Caption As String = ""
        Public Property Area As PivotArea = PivotArea.FilterArea
        Public Property AreaIndex As Integer
        Public Property Width As Integer = 100
        Public Property DataBinding As DataSourceColumnBinding
        Public ReadOnly Property SortBySummaryInfo As New PivotGridFieldSortBySummaryInfo
    End Class

    Public Class PivotGridFieldCollection
        Inherits Collection(Of PivotGridField)

        Public Sub AddRange(fields As PivotGridField())
            For Each f In fields
                Add(f)
            Next
        End Sub
    End Class

    Public Class PivotGridOptionsData
        Public Property DataProcessingEngine As PivotDataProcessingEngine
    End Class

    ''' <summary>
    ''' Only a blank Panel: Fields and OptionsData are stored but nothing draws them, where the
    ''' DevExpress control renders a pivot table from its fields.
    ''' </summary>
    Public Class PivotGridControl
        Inherits Panel
        Implements ISupportInitialize

        Public ReadOnly Property Fields As New PivotGridFieldCollection
        Public ReadOnly Property OptionsData As New PivotGridOptionsData
        Public Property MenuManager As Object

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraSplashScreen

    Public NotInheritable Class SplashScreenManager
        Private Shared _form As Form

        Private Sub New()
        End Sub

        ''' <summary>Shows a small top-most window with the title and caption until CloseForm.</summary>
        Public Shared Sub ShowSkinSplashScreen(title As String, subtitle As String, Optional footer As String = Nothing, Optional loading As String = Nothing,
                                               Optional parentForm As Form = Nothing, Optional useFadeIn As Boolean = True, Optional useFadeOut As Boolean = True)
            ' footer, loading, parentForm and both fade flags are ignored, and the window opens at
            ' once with no fade-in, unlike DevExpress.
            CloseForm()
            _form = New Form With {.FormBorderStyle = FormBorderStyle.FixedSingle, .ControlBox = False, .ShowInTaskbar = False, .TopMost = True,
                                   .StartPosition = FormStartPosition.CenterScreen, .Size = New Size(360, 120), .Text = title, .Name = "SplashScreen"}
            _form.Controls.Add(New Label With {.Text = title & vbCrLf & subtitle, .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter})
            _form.Show()
            _form.Refresh()
        End Sub

        Public Shared Sub CloseForm()
            If _form Is Nothing Then Return
            _form.Close()
            _form.Dispose()
            _form = Nothing
        End Sub
    End Class

End Namespace
