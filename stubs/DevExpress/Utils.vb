' Stand-in for DevExpress (DevExpress.Utils, DevExpress.LookAndFeel, DevExpress.Data): the appearance,
' format and enum types the forms set. Plain values; the controls read the few that matter.

Namespace DevExpress.Utils

    Public Enum DefaultBoolean
        [True]
        [False]
        [Default]
    End Enum

    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum

    Public Enum FormatType
        None
        Numeric
        DateTime
        Custom
    End Enum

    Public Enum ToolTipAnchor
        [Default]
        [Object]
        Cursor
    End Enum

    Public Enum GroupElementLocation
        [Default]
        BeforeText
        AfterText
    End Enum

    Public Enum GroupStyle
        [Default]
        Light
        Title
        Inherited
        Card
    End Enum

    ''' <summary>Display/edit format: FormatType with a .NET format string.</summary>
    Public Class FormatInfo
        Public Property FormatType As FormatType
        Public Property FormatString As String = ""

        Friend Function Format(value As Object) As String
            If value Is Nothing OrElse value Is DBNull.Value Then Return ""
            If FormatString <> "" AndAlso TypeOf value Is IFormattable Then
                Try
                    Return If(FormatString.Contains("{"), String.Format(FormatString, value), DirectCast(value, IFormattable).ToString(FormatString, Nothing))
                Catch
                End Try
            End If
            Return value.ToString()
        End Function
    End Class

    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseBackColor As Boolean
        Public Property UseTextOptions As Boolean
        Public Property UseBorderColor As Boolean
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
    End Class

    Public Class AppearanceObject
        Public Property BackColor As Color
        Public Property ForeColor As Color
        Public Property BorderColor As Color
        Public Property Font As Font
        Public Property FontStyleDelta As FontStyle
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions
    End Class

    Public Class SerializableAppearanceObject
        Inherits AppearanceObject
    End Class

    Public Class KeyShortcut
        Public Sub New(key As Keys)
            Me.Key = key
        End Sub
        Public ReadOnly Property Key As Keys
    End Class

End Namespace

Namespace DevExpress.Utils.Drawing

    Public Class IndicatorObjectInfoArgs
        Public Property IsRowIndicator As Boolean = True
        Public Property DisplayText As String = ""
    End Class

End Namespace

Namespace DevExpress.LookAndFeel

    Public Class DXSkinColors
        Public Class ForeColors
            Public Shared ReadOnly Property Question As Color = Color.RoyalBlue
            Public Shared ReadOnly Property WindowText As Color = SystemColors.WindowText
            Public Shared ReadOnly Property Critical As Color = Color.Firebrick
        End Class
    End Class

End Namespace

Namespace DevExpress.Data

    Public Enum SummaryItemType
        Sum
        Min
        Max
        Count
        Average
        Custom
        None
    End Enum

    Public Enum ColumnSortOrder
        None
        Ascending
        Descending
    End Enum

    Public Class SelectionChangedEventArgs
        Inherits EventArgs
        Public Sub New(action As ComponentModel.CollectionChangeAction, controllerRow As Integer)
            Me.Action = action
            Me.ControllerRow = controllerRow
        End Sub
        Public ReadOnly Property Action As ComponentModel.CollectionChangeAction
        Public ReadOnly Property ControllerRow As Integer
    End Class

End Namespace

Namespace DevExpress.Data.Mask

    Public Class SimpleMaskManager
    End Class

    Public Class NumericMaskManager
    End Class

End Namespace
