' Üreticinin kitaplığından bu modülün çağırdığı parça yerine yazılmış çalışan karşılık; kitaplığın kendisi elde edilemiyor.
Imports DevExpress.Utils

Namespace ObredexCommon.Obredex.Editors

    ''' <summary>Sayı alanlarına Islemler.HaneBoy biçimlerini uygular.</summary>
    Public NotInheritable Class HaneBoy
        ''' <summary>
        ''' The private constructor leaves only the shared methods usable.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>Sütunun yanında düğme istenip istenmediği (burada sütunlar düğmesizdir).</summary>
        Public Enum ButtonType
            None
            Small
        End Enum

        ''' <summary>
        ''' Sets the tree column to numeric formatting with the given .NET format string; for
        ''' example, "n2" shows 1234.5 as 1,234.50 under the current culture.
        ''' </summary>
        Public Shared Sub Column(sutun As DevExpress.XtraTreeList.Columns.TreeListColumn, bicim As String, Optional dugme As ButtonType = ButtonType.None)
            sutun.Format.FormatType = FormatType.Numeric
            sutun.Format.FormatString = bicim
        End Sub

        ''' <summary>
        ''' For grid columns only DisplayFormat is set, so the text shown while a cell is being
        ''' edited keeps its default format.
        ''' </summary>
        Public Shared Sub Column(sutun As DevExpress.XtraGrid.Columns.GridColumn, bicim As String, Optional dugme As ButtonType = ButtonType.None)
            sutun.DisplayFormat.FormatType = FormatType.Numeric
            sutun.DisplayFormat.FormatString = bicim
        End Sub

        ''' <summary>
        ''' Both the display and the edit formats are set, so the value keeps the same pattern while
        ''' the user types.
        ''' </summary>
        Public Shared Sub CalcEdit(editor As DevExpress.XtraEditors.CalcEdit, bicim As String)
            With editor.Properties
                .DisplayFormat.FormatType = FormatType.Numeric
                .DisplayFormat.FormatString = bicim
                .EditFormat.FormatType = FormatType.Numeric
                .EditFormat.FormatString = bicim
            End With
        End Sub
    End Class

End Namespace
