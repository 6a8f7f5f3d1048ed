' Stand-in for DevExpress (DevExpress.XtraReports, XtraPrinting, Drawing, DataAccess.Sql): no report engine. A report
' keeps its bands, controls and parameters; LoadLayout reads the parameters of a .repx file if there is one, and its
' bands of labels and its SQL data source (queries and their parameters, not run) when it has them; the preview is a
' window listing the parameters, the header's and each data row's bound label texts and the data rows; Print prints
' those lines as text.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports System.Drawing.Printing
Imports DevExpress.Drawing
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting

Namespace DevExpress.Drawing

    <Flags>
    Public Enum DXFontStyle
        Regular = 0
        Bold = 1
        Italic = 2
        Underline = 4
        Strikeout = 8
    End Enum

    Public Class DXFont
        Public Sub New(name As String, size As Single)
            Me.New(name, size, DXFontStyle.Regular)
        End Sub

        Public Sub New(name As String, size As Single, style As DXFontStyle)
            Me.Name = name
            Me.Size = size
            Me.Style = style
        End Sub

        Public ReadOnly Property Name As String
        Public ReadOnly Property Size As Single
        Public ReadOnly Property Style As DXFontStyle
    End Class

    Public Class DXMargins
        Public Sub New(left As Single, right As Single, top As Single, bottom As Single)
            Me.Left = left
            Me.Right = right
            Me.Top = top
            Me.Bottom = bottom
        End Sub

        Public Property Left As Single
        Public Property Right As Single
        Public Property Top As Single
        Public Property Bottom As Single
    End Class

End Namespace

Namespace DevExpress.Drawing.Printing

    Public Enum DXPaperKind
        Custom = 0
        Letter = 1
        A3 = 8
        A4 = 9
        A5 = 11
    End Enum

End Namespace

Namespace DevExpress.XtraPrinting

    Public Enum TextAlignment
        TopLeft
        TopCenter
        TopRight
        MiddleLeft
        MiddleCenter
        MiddleRight
        BottomLeft
        BottomCenter
        BottomRight
    End Enum

    Public Class PaddingInfo
        Public Sub New(left As Integer, right As Integer, top As Integer, bottom As Integer, dpi As Single)
            Me.Left = left
            Me.Right = right
            Me.Top = top
            Me.Bottom = bottom
            Me.Dpi = dpi
        End Sub

        Public Property Left As Integer
        Public Property Right As Integer
        Public Property Top As Integer
        Public Property Bottom As Integer
        Public Property Dpi As Single
    End Class

End Namespace

Namespace DevExpress.XtraPrinting.BarCode

    Public Enum QRCodeCompactionMode
        AlphaNumeric
        Numeric
        [Byte]
    End Enum

    Public Enum QRCodeErrorCorrectionLevel
        L
        M
        Q
        H
    End Enum

    Public Class QRCodeGenerator
        Public Property CompactionMode As QRCodeCompactionMode
        Public Property ErrorCorrectionLevel As QRCodeErrorCorrectionLevel
    End Class

End Namespace

Namespace DevExpress.XtraPrinting.Drawing

    Public Class Watermark
        Public Property Id As String = ""
    End Class

End Namespace

Namespace DevExpress.DataAccess.Sql

    Public Class QueryParameter
        Public Property Name As String = ""
        Public Property Value As Object
    End Class

    ''' <summary>A query given as SQL text, with its parameters.</summary>
    Public Class CustomSqlQuery
        Public Property Name As String = ""
        Public Property Sql As String = ""
        Public ReadOnly Property Parameters As New List(Of QueryParameter)
    End Class

    ''' <summary>A report's SQL data source as its layout saves it; whoever holds the connection runs the queries.</summary>
    Public Class SqlDataSource
        Inherits Component
        Public Property Name As String = ""
        Public ReadOnly Property Queries As New List(Of CustomSqlQuery)
    End Class

End Namespace

Namespace DevExpress.XtraReports.Parameters

    Public Class Parameter
        Inherits Component
        Public Property Name As String = ""
        Public Property Description As String = ""
        Public Property Value As Object
    End Class

    ''' <summary>The report's parameters, also by name.</summary>
    Public Class ParameterCollection
        Inherits Collection(Of Parameter)

        Default Public Overloads ReadOnly Property Item(name As String) As Parameter
            Get
                Return Me.FirstOrDefault(Function(p) String.Equals(p.Name, name, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property

        Public Sub AddRange(parameters As Parameter())
            For Each p In parameters
                Add(p)
            Next
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraReports.UI

    Public Enum PageBreak
        None
        BeforeBand
        AfterBand
        BeforeBandExceptFirstEntry
        AfterBandExceptLastEntry
    End Enum

    Public Enum ReportUnit
        HundredthsOfAnInch
        TenthsOfAMillimeter
        Pixels
    End Enum

    Public Enum TextFitMode
        None
        GrowOnly
        ShrinkOnly
        ShrinkAndGrow
    End Enum

    Public Class StylePriority
        Public Property UseFont As Boolean = True
        Public Property UseTextAlignment As Boolean = True
    End Class

    ''' <summary>Binds a property of a control to an expression; "[FIELD]" is read from the data row.</summary>
    Public Class ExpressionBinding
        Public Sub New(eventName As String, propertyName As String, expression As String)
            Me.EventName = eventName
            Me.PropertyName = propertyName
            Me.Expression = expression
        End Sub

        Public ReadOnly Property EventName As String
        Public ReadOnly Property PropertyName As String
        Public ReadOnly Property Expression As String
    End Class

    Public Class ExpressionBindingCollection
        Inherits Collection(Of ExpressionBinding)

        Public Sub AddRange(bindings As ExpressionBinding())
            For Each b In bindings
                Add(b)
            Next
        End Sub
    End Class

    Public Class XRControlCollection
        Inherits Collection(Of XRControl)

        Public Sub AddRange(controls As XRControl())
            For Each c In controls
                Add(c)
            Next
        End Sub
    End Class

    Public Class XRControl
        Inherits Component
        Public Property Name As String = ""
        Public Property Text As String = ""
        Public Property Dpi As Single = 100
        Public Property Font As DXFont
        Public Property LocationFloat As PointFloat
        Public Property SizeF As SizeF
        Public Property Padding As PaddingInfo
        Public Property TextAlignment As TextAlignment
        Public Property CanGrow As Boolean = True
        Public Property Multiline As Boolean
        Public Property TextFitMode As TextFitMode
        Public Property KeepTogether As Boolean
        Public ReadOnly Property StylePriority As New StylePriority
        Public ReadOnly Property ExpressionBindings As New ExpressionBindingCollection
        Public ReadOnly Property Controls As New XRControlCollection

        Public Property WidthF As Single
            Get
                Return SizeF.Width
            End Get
            Set(value As Single)
                SizeF = New SizeF(value, SizeF.Height)
            End Set
        End Property

        Public Property HeightF As Single
            Get
                Return SizeF.Height
            End Get
            Set(value As Single)
                SizeF = New SizeF(SizeF.Width, value)
            End Set
        End Property

        ''' <summary>The text shown for one data row: the bound field's value for "[FIELD]", else Text.</summary>
        Friend Function TextFor(row As Object) As String
            For Each b In ExpressionBindings
                ' Only a Text binding whose whole expression is bracketed is read, and everything
                ' between the outer brackets is taken as one field name. The real engine evaluates
                ' its full expression language, while here any other expression leaves the static
                ' Text.
                If b.PropertyName = "Text" AndAlso b.Expression.StartsWith("[") AndAlso b.Expression.EndsWith("]") Then
                    Return Convert.ToString(XtraReport.FieldOf(row, b.Expression.Trim("["c, "]"c)))
                End If
            Next
            Return Text
        End Function
    End Class

    Public Class XRLabel
        Inherits XRControl
    End Class

    Public Class XRBarCode
        Inherits XRControl
        Public Property Alignment As TextAlignment
        Public Property AutoModule As Boolean
        Public Property ShowText As Boolean = True
        Public Property Symbology As Object
    End Class

    ''' <summary>Another report printed inside this one.</summary>
    Public Class XRSubreport
        Inherits XRControl
        Public Property ReportSource As XtraReport
        Public Property GenerateOwnPages As Boolean
    End Class

    ''' <summary>The pages of a PDF document printed in the report.</summary>
    Public Class XRPdfContent
        Inherits XRControl
    End Class

    Public Class Band
        Inherits XRControl
        Public Property PageBreak As PageBreak
    End Class

    Public Class DetailBand
        Inherits Band
    End Class

    Public Class TopMarginBand
        Inherits Band
    End Class

    Public Class BottomMarginBand
        Inherits Band
    End Class

    Public Class ReportFooterBand
        Inherits Band
    End Class

    Public Class ReportHeaderBand
        Inherits Band
    End Class

    Public Class BandCollection
        Inherits Collection(Of Band)

        Public Sub AddRange(bands As Band())
            For Each b In bands
                Add(b)
            Next
        End Sub
    End Class

    Public Class XRWatermark
        Inherits DevExpress.XtraPrinting.Drawing.Watermark
    End Class

    Public Class XRWatermarkCollection
        Inherits Collection(Of DevExpress.XtraPrinting.Drawing.Watermark)

        Public Sub AddRange(watermarks As DevExpress.XtraPrinting.Drawing.Watermark())
            For Each w In watermarks
                Add(w)
            Next
        End Sub
    End Class

    ''' <summary>A report: bands of controls over DataSource, with parameters. Shown as text lines and a grid of the rows.</summary>
    Public Class XtraReport
        Inherits Component
        Implements ISupportInitialize

        Public Property DataSource As Object
        Public Property Dpi As Single = 100
        Public Property Font As DXFont
        Public Property Margins As DXMargins
        ''' <summary>
        ''' These are fixed defaults. Setting PaperKind does not change PageWidth or PageHeight
        ''' here, whereas the real report derives them from the paper kind.
        ''' </summary>
        Public Property PageHeight As Integer = 1100
        Public Property PageWidth As Integer = 850
        Public Property PaperKind As DevExpress.Drawing.Printing.DXPaperKind
        Public Property ReportUnit As ReportUnit
        Public Property RequestParameters As Boolean = True
        Public Property SnapGridSize As Single
        Public Property Version As String = ""
        Public ReadOnly Property Bands As New BandCollection
        Public ReadOnly Property Watermarks As New XRWatermarkCollection
        Public ReadOnly Property Parameters As New DevExpress.XtraReports.Parameters.ParameterCollection

        ''' <summary>Reads the parameter names and values saved in a .repx (XML) layout; a missing or unreadable file keeps the defaults.</summary>
        Public Sub LoadLayout(fileName As String)
            If String.IsNullOrEmpty(fileName) OrElse Not IO.File.Exists(fileName) Then Return
            Try
                Dim doc = Xml.Linq.XDocument.Load(fileName)
                For Each el In doc.Descendants().Where(Function(x) x.Parent IsNot Nothing AndAlso x.Parent.Name.LocalName = "Parameters" AndAlso x.Attribute("Name") IsNot Nothing)
                    Dim p = Parameters(el.Attribute("Name").Value)
                    If p Is Nothing Then
                        p = New DevExpress.XtraReports.Parameters.Parameter With {.Name = el.Attribute("Name").Value}
                        Parameters.Add(p)
                    End If
                    If el.Attribute("Description") IsNot Nothing Then p.Description = el.Attribute("Description").Value
                    ' ValueInfo is kept as its raw string rather than converted to the parameter's
                    ' type as the real report does. A value already set before loading is not
                    ' overwritten.
                    If p.Value Is Nothing AndAlso el.Attribute("ValueInfo") IsNot Nothing Then p.Value = el.Attribute("ValueInfo").Value
                Next
                Dim bandList = doc.Root.Element("Bands")
                If bandList IsNot Nothing Then
                    ' Every control read from the layout becomes an XRLabel, and every band other
                    ' than a report header or detail band becomes a plain Band. The real
                    ' LoadLayout restores the saved control and band types with all their
                    ' properties.
                    Bands.Clear()
                    For Each b In bandList.Elements()
                        Dim band As Band = If(b.Attribute("ControlType")?.Value = "ReportHeaderBand", New ReportHeaderBand,
                                              If(b.Attribute("ControlType")?.Value = "DetailBand", New DetailBand, New Band))
                        band.Name = If(b.Attribute("Name")?.Value, "")
                        For Each c In b.Elements("Controls").Elements()
                            Dim label As New XRLabel With {.Name = If(c.Attribute("Name")?.Value, ""), .Text = If(c.Attribute("Text")?.Value, "")}
                            For Each x In c.Elements("ExpressionBindings").Elements()
                                label.ExpressionBindings.Add(New ExpressionBinding(x.Attribute("EventName")?.Value, x.Attribute("PropertyName")?.Value, x.Attribute("Expression")?.Value))
                            Next
                            band.Controls.Add(label)
                        Next
                        Bands.Add(band)
                    Next
                End If
                Dim sqlSource = doc.Descendants("SqlDataSource").FirstOrDefault()
                If sqlSource IsNot Nothing Then
                    Dim source As New DevExpress.DataAccess.Sql.SqlDataSource With {.Name = If(sqlSource.Attribute("Name")?.Value, "")}
                    For Each q In sqlSource.Elements("Query")
                        Dim query As New DevExpress.DataAccess.Sql.CustomSqlQuery With {.Name = If(q.Attribute("Name")?.Value, ""), .Sql = If(q.Element("Sql")?.Value, "")}
                        For Each x In q.Elements("Parameter")
                            query.Parameters.Add(New DevExpress.DataAccess.Sql.QueryParameter With {.Name = If(x.Attribute("Name")?.Value, ""), .Value = x.Value})
                        Next
                        source.Queries.Add(query)
                    Next
                    DataSource = source
                End If
            Catch
            End Try
        End Sub

        Public Sub ShowPreview()
            PreviewForm().Show()
        End Sub

        Public Sub ShowPreviewDialog()
            Using f = PreviewForm()
                f.ShowDialog()
            End Using
        End Sub

        ''' <summary>Prints the report's lines as text on the named printer (the default one when empty); nothing when there is no such printer.</summary>
        Public Sub Print(Optional printerName As String = "")
            Dim text = Lines()
            Dim printers As List(Of String)
            Try
                printers = PrinterSettings.InstalledPrinters.Cast(Of String)().ToList()
            Catch
                Return
            End Try
            ' The real Print renders the report's laid-out pages. This draws each of Lines() as
            ' one unwrapped Arial 9 string, as many as fit between the margins per page. It
            ' returns silently when the printer list can't be read or the printer isn't found.
            If If(String.IsNullOrEmpty(printerName), printers.Count = 0, Not printers.Contains(printerName)) Then Return
            Using doc As New PrintDocument
                If Not String.IsNullOrEmpty(printerName) Then doc.PrinterSettings.PrinterName = printerName
                Dim i = 0
                AddHandler doc.PrintPage, Sub(s, e)
                                              Dim y As Single = e.MarginBounds.Top
                                              Using f As New Font("Arial", 9)
                                                  While i < text.Count AndAlso y + f.Height <= e.MarginBounds.Bottom
                                                      e.Graphics.DrawString(text(i), f, Brushes.Black, e.MarginBounds.Left, y)
                                                      y += f.Height
                                                      i += 1
                                                  End While
                                              End Using
                                              e.HasMorePages = i < text.Count
                                          End Sub
                doc.Print()
            End Using
        End Sub

        Friend Shared Function FieldOf(row As Object, field As String) As Object
            If TypeOf row Is DataRowView Then row = DirectCast(row, DataRowView).Row
            If TypeOf row Is DataRow Then
                Dim r = DirectCast(row, DataRow)
                Return If(r.Table.Columns.Contains(field), r(field), Nothing)
            End If
            If row Is Nothing Then Return Nothing
            Dim p = TypeDescriptor.GetProperties(row).Find(field, True)
            Return If(p Is Nothing, Nothing, p.GetValue(row))
        End Function

        Private Function Rows() As IList
            Dim source = DataSource
            If TypeOf source Is DataSet AndAlso DirectCast(source, DataSet).Tables.Count > 0 Then source = DirectCast(source, DataSet).Tables(0)
            If TypeOf source Is DataTable Then Return DirectCast(source, DataTable).DefaultView
            If TypeOf source Is IListSource Then Return DirectCast(source, IListSource).GetList()
            If TypeOf source Is IList Then Return DirectCast(source, IList)
            Return New List(Of Object)
        End Function

        ''' <summary>The parameters, the report header's texts for the first data row, then per data row the texts of the detail band's controls, then the subreports' lines.</summary>
        Friend Function Lines() As List(Of String)
            Dim list As New List(Of String)
            For Each p In Parameters
                list.Add(If(p.Description <> "", p.Description, p.Name) & ": " & Convert.ToString(p.Value))
            Next
            Dim header = Bands.OfType(Of ReportHeaderBand)().SelectMany(Function(b) b.Controls).ToList()
            If header.Count > 0 Then
                Dim first = Rows().Cast(Of Object)().FirstOrDefault()
                list.Add(String.Join(" | ", header.Select(Function(c) c.TextFor(first)).Where(Function(t) t <> "")))
            End If
            Dim detail = Bands.OfType(Of DetailBand)().SelectMany(Function(b) b.Controls).ToList()
            Dim labels = detail.Where(Function(c) Not TypeOf c Is XRSubreport AndAlso Not TypeOf c Is XRPdfContent).ToList()
            For Each row In Rows()
                If labels.Count > 0 Then
                    list.Add(String.Join(" | ", labels.Select(Function(c) c.TextFor(row)).Where(Function(t) t <> "")))
                End If
            Next
            For Each sr In Bands.SelectMany(Function(b) b.Controls).OfType(Of XRSubreport)().Where(Function(s) s.ReportSource IsNot Nothing)
                list.Add("")
                list.AddRange(sr.ReportSource.Lines())
            Next
            Return list
        End Function

        Private Function PreviewForm() As Form
            Dim f As New Form With {.Text = [GetType]().Name, .Size = New Size(900, 650), .StartPosition = FormStartPosition.CenterScreen}
            Dim text As New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both, .Dock = DockStyle.Top, .Height = 250,
                                          .Text = String.Join(vbCrLf, Lines()), .Name = "txtRapor"}
            Dim grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .Name = "gridRapor", .DataSource = Rows()}
            f.Controls.Add(grid)
            f.Controls.Add(text)
            Return f
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
