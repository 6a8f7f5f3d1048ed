' Stand-in for DevExpress (DevExpress.Utils, DevExpress.LookAndFeel, DevExpress.Data): the appearance,
' format and enum types the forms set. Plain values; the controls read the few that matter. The grid's and the tree's
' print preview and column chooser are plain windows.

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

    Public Enum VertAlignment
        [Default]
        Top
        Center
        Bottom
    End Enum

    Public Enum WordWrap
        [Default]
        Wrap
        NoWrap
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
        Public Property VAlignment As VertAlignment
        Public Property WordWrap As WordWrap
    End Class

    Public Class AppearanceObject
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property BaselineColor As Color
        Public Property ProgressColor As Color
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

    Public Class PointFloat
        Public Sub New(x As Single, y As Single)
            Me.X = x
            Me.Y = y
        End Sub
        Public Property X As Single
        Public Property Y As Single
    End Class

    Public Class ImageCollectionStreamer
    End Class

    Public Class ImageCollectionImages
        Inherits List(Of Image)
        ''' <summary>
        ''' Empty in this stub, so key names are dropped and images can be reached only by index.
        ''' DevExpress stores the name with the image.
        ''' </summary>
        Public Sub SetKeyName(index As Integer, name As String)
        End Sub
    End Class

    Public Class ImageCollection
        Inherits ComponentModel.Component
        Implements ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub

        Public Sub New(container As ComponentModel.IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>
        ''' Setting ImageStream loads nothing here, so Images stays empty unless images are added to
        ''' it directly. In DevExpress the stream fills the collection.
        ''' </summary>
        Public Property ImageStream As ImageCollectionStreamer
        Public ReadOnly Property Images As New ImageCollectionImages

        Public Sub BeginInit() Implements ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class ToolTipItemImageOptions
        Public Property Image As Image
    End Class

    Public Class ToolTipItem
        Public Property Text As String = ""
        Public Property AllowHtmlText As DefaultBoolean
        Public ReadOnly Property ImageOptions As New ToolTipItemImageOptions
    End Class

    Public Class ToolTipItemCollection
        Inherits List(Of ToolTipItem)
    End Class

    Public Class SuperToolTip
        Public ReadOnly Property Items As New ToolTipItemCollection
    End Class

    ''' <summary>Types a report layout may deserialize; the stand-in's layouts hold no types, so registering is accepted and kept no further.</summary>
    Public NotInheritable Class DeserializationSettings
        Public Shared Sub RegisterTrustedClass(tur As Type)
        End Sub
    End Class

    Public Class KeyShortcut
        Public Sub New(key As Keys)
            Me.Key = key
        End Sub
        Public ReadOnly Property Key As Keys
    End Class

    ''' <summary>The plain windows of the grid and the tree: print preview and column chooser.</summary>
    Friend Module Pencereler

        ''' <summary>Print preview: a window with the given column captions and rows as texts.</summary>
        Friend Sub OnizlemeGoster(basliklar As IEnumerable(Of String), satirlar As IEnumerable(Of Object()))
            Dim g As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .Name = "gridRapor"}
            For Each b In basliklar : g.Columns.Add(b, b) : Next
            If g.Columns.Count > 0 Then
                For Each r In satirlar : g.Rows.Add(r) : Next
            End If
            Dim f As New Form With {.Text = "Baskı Önizleme", .Size = New Size(900, 650), .StartPosition = FormStartPosition.CenterScreen}
            f.Controls.Add(g)
            f.Show()
        End Sub

        ''' <summary>Column chooser: a window listing the columns (GridColumn or TreeListColumn) by caption; ticking one shows or hides it.</summary>
        Friend Sub SutunSecimiGoster(sahip As Control, sutunlar As IEnumerable(Of Object))
            Dim liste As New CheckedListBox With {.Dock = DockStyle.Fill, .CheckOnClick = True, .DisplayMember = "Caption"}
            For Each c In sutunlar
                If c.OptionsColumn.ShowInCustomizationForm Then liste.Items.Add(c, CBool(c.Visible))
            Next
            AddHandler liste.ItemCheck, Sub(s, e) liste.Items(e.Index).Visible = (e.NewValue = CheckState.Checked)
            Dim f As New Form With {.Text = "Sütun Seçimi", .Size = New Size(240, 360), .FormBorderStyle = FormBorderStyle.SizableToolWindow, .StartPosition = FormStartPosition.CenterParent}
            f.Controls.Add(liste)
            f.Show(sahip.FindForm())
        End Sub
    End Module

End Namespace

Namespace DevExpress.Utils.Drawing

    Public Class IndicatorObjectInfoArgs
        Public Property IsRowIndicator As Boolean = True
        Public Property DisplayText As String = ""
        Public ReadOnly Property Appearance As New AppearanceObject
    End Class

    ''' <summary>Draws on the Graphics of a paint event.</summary>
    Public Class GraphicsCache
        Public Sub New(graphics As Graphics)
            Me.Graphics = graphics
        End Sub

        Public ReadOnly Property Graphics As Graphics

        Public Sub FillRectangle(color As Color, rect As RectangleF)
            Using b As New SolidBrush(color)
                Graphics.FillRectangle(b, rect)
            End Using
        End Sub

        Public Sub DrawRectangle(x As Single, y As Single, width As Single, height As Single, color As Color, thickness As Single)
            Using p As New Pen(color, thickness)
                Graphics.DrawRectangle(p, x, y, width, height)
            End Using
        End Sub
    End Class

End Namespace

Namespace DevExpress.LookAndFeel

    ''' <summary>
    ''' These are fixed colors in this stub. DevExpress gives them from the active skin, so they
    ''' change when the skin changes.
    ''' </summary>
    Public Class DXSkinColors
        Public Class ForeColors
            Public Shared ReadOnly Property Question As Color = Color.RoyalBlue
            Public Shared ReadOnly Property WindowText As Color = SystemColors.WindowText
            Public Shared ReadOnly Property Critical As Color = Color.Firebrick
            Public Shared ReadOnly Property DisabledText As Color = SystemColors.GrayText
            Public Shared ReadOnly Property Information As Color = Color.SteelBlue
        End Class

        Public Class FillColors
            Public Shared ReadOnly Property Primary As Color = Color.FromArgb(0, 120, 215)
            Public Shared ReadOnly Property Success As Color = Color.FromArgb(76, 175, 80)
            Public Shared ReadOnly Property Danger As Color = Color.FromArgb(229, 57, 53)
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
