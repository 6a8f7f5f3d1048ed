' Stand-in for DevExpress (DevExpress.XtraTreeList): TreeList builds its nodes from the rows of DataSource by
' KeyFieldName/ParentFieldName and shows the expanded ones in a DataGridView, indented by level; a click on the
' first cell of a node with children opens or closes it. NodeCellStyle colours the cells.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports System.Globalization
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraTreeList.Nodes

Namespace DevExpress.XtraTreeList

    Public Enum DrawFocusRectStyle
        None
        CellFocus
        RowFocus
        RowFullFocus
    End Enum

    Public Enum RowImagesShowMode
        [Default]
        InIndent
        InCell
    End Enum

    Public Class TreeListOptionsBehavior
        Public Property Editable As Boolean = True
        Public Property AutoPopulateColumns As Boolean = True
        Public Property PopulateServiceColumns As Boolean
    End Class

    Public Class TreeListOptionsCustomization
        Public Property AllowSort As Boolean = True
    End Class

    Public Class TreeListOptionsSelection
        Public Property MultiSelect As Boolean
    End Class

    Public Class TreeListOptionsView
        Public Property AutoWidth As Boolean = True
        Public Property ColumnHeaderAutoHeight As DefaultBoolean = DefaultBoolean.Default
        Public Property EnableAppearanceOddRow As Boolean
        Public Property FocusRectStyle As DrawFocusRectStyle
        Public Property RowImagesShowMode As RowImagesShowMode
        Public Property ShowAutoFilterRow As Boolean
        Public Property ShowIndentAsRowStyle As Boolean
        Public Property ShowSummaryFooter As Boolean
    End Class

    Public Class TreeListAppearanceCollection
        Public ReadOnly Property HeaderPanel As New AppearanceObject
        Public ReadOnly Property OddRow As New AppearanceObject
    End Class

    Public Class GetCustomNodeCellStyleEventArgs
        Inherits EventArgs
        Public Sub New(node As TreeListNode, column As TreeListColumn)
            Me.Node = node
            Me.Column = column
        End Sub
        Public ReadOnly Property Node As TreeListNode
        Public ReadOnly Property Column As TreeListColumn
        Public ReadOnly Property Appearance As New AppearanceObject
    End Class

    Public Class TreeList
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly Grid As New DataGridView
        Private ReadOnly _fonts As New Dictionary(Of FontStyle, Font)
        Private _dataSource As Object
        Private _focused As TreeListNode
        Private _initializing As Boolean

        Public Event NodeCellStyle(sender As Object, e As GetCustomNodeCellStyleEventArgs)

        Public Sub New()
            Columns = New TreeListColumnCollection(Me)
            Nodes = New TreeListNodes(Me, Nothing)
            Grid.Dock = DockStyle.Fill
            Grid.AllowUserToAddRows = False
            Grid.AllowUserToDeleteRows = False
            Grid.AllowUserToResizeRows = False
            Grid.ReadOnly = True
            Grid.RowHeadersVisible = False
            Grid.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            Grid.BackgroundColor = SystemColors.Window
            Controls.Add(Grid)
            AddHandler Grid.CellFormatting, AddressOf HucreBicimi
            AddHandler Grid.CellClick, AddressOf HucreTiklandi
            Size = New Size(400, 200)
        End Sub

        Public ReadOnly Property Columns As TreeListColumnCollection
        Public ReadOnly Property Nodes As TreeListNodes
        Public ReadOnly Property RepositoryItems As New RepositoryItemCollection
        Public ReadOnly Property Appearance As New TreeListAppearanceCollection
        Public ReadOnly Property OptionsBehavior As New TreeListOptionsBehavior
        Public ReadOnly Property OptionsCustomization As New TreeListOptionsCustomization
        Public ReadOnly Property OptionsSelection As New TreeListOptionsSelection
        Public ReadOnly Property OptionsView As New TreeListOptionsView
        Public Property ColumnPanelRowHeight As Integer = -1
        Public Property KeyFieldName As String = "ID"
        Public Property ParentFieldName As String = "ParentID"

        ''' <summary>A DataTable or DataView; each row becomes a node under the node whose key is the row's parent value.</summary>
        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                DugumleriKur()
            End Set
        End Property

        ''' <summary>There is no filter row or find panel here, so there is no filter to clear.</summary>
        Public Sub ClearColumnsFilter()
        End Sub

        Public Sub ClearFindFilter()
        End Sub

        Public Sub ExpandAll()
            AcKapat(True)
        End Sub

        Public Sub CollapseAll()
            AcKapat(False)
        End Sub

        ''' <summary>Writes the visible columns (captions, then one line per node in tree order, lookups as their text) to an xlsx file.</summary>
        Public Sub ExportToXlsx(filePath As String)
            Dim cols = GorunenSutunlar()
            Using book As New ClosedXML.Excel.XLWorkbook()
                Dim sheet = book.Worksheets.Add("Sheet1")
                For c = 0 To cols.Count - 1
                    sheet.Cell(1, c + 1).Value = cols(c).Caption
                Next
                Dim r = 2
                For Each node In TumDugumler()
                    For c = 0 To cols.Count - 1
                        Dim v = Gosterim(cols(c), node.GetValue(cols(c).FieldName))
                        sheet.Cell(r, c + 1).Value = If(v Is Nothing OrElse v Is DBNull.Value, "", v)
                    Next
                    r += 1
                Next
                book.SaveAs(filePath)
            End Using
        End Sub

        Private Sub AcKapat(acik As Boolean)
            For Each node In TumDugumler()
                node.AcikDurum = acik
            Next
            SatirlariGoster()
        End Sub

        ''' <summary>All nodes, parents before their children.</summary>
        Friend Function TumDugumler() As List(Of TreeListNode)
            Dim liste As New List(Of TreeListNode)
            Dim ekle As Action(Of TreeListNodes) = Sub(nodes)
                                                       For Each n In nodes
                                                           liste.Add(n)
                                                           ekle(n.Nodes)
                                                       Next
                                                   End Sub
            ekle(Nodes)
            Return liste
        End Function

        Private Shared Function Anahtar(value As Object) As String
            If value Is Nothing OrElse value Is DBNull.Value Then Return Nothing
            Return Convert.ToString(value, CultureInfo.InvariantCulture).Trim()
        End Function

        Private Sub DugumleriKur()
            Nodes.Temizle()
            Dim rows As IList = If(_dataSource Is Nothing, New List(Of Object), ListOf(_dataSource))
            Dim hepsi As New List(Of TreeListNode)
            Dim anahtarlar As New Dictionary(Of String, TreeListNode)
            For i = 0 To rows.Count - 1
                Dim node As New TreeListNode(Me, i, rows(i))
                hepsi.Add(node)
                Dim k = Anahtar(node.GetValue(KeyFieldName))
                If k IsNot Nothing AndAlso Not anahtarlar.ContainsKey(k) Then anahtarlar.Add(k, node)
            Next
            For Each node In hepsi
                Dim ust As TreeListNode = Nothing
                Dim k = Anahtar(node.GetValue(ParentFieldName))
                If k IsNot Nothing AndAlso anahtarlar.TryGetValue(k, ust) AndAlso ust IsNot node Then ust.Nodes.Ekle(node) Else Nodes.Ekle(node)
            Next
            _focused = If(Nodes.Count > 0, Nodes(0), Nothing)
            SatirlariGoster()
        End Sub

        Private Function GorunenSutunlar() As List(Of TreeListColumn)
            Return Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.VisibleIndex).ToList()
        End Function

        ''' <summary>Shows the visible columns and one grid row per node whose parents are all open.</summary>
        Friend Sub SatirlariGoster()
            If _initializing Then Return
            Grid.Rows.Clear()
            Grid.Columns.Clear()
            Grid.AutoSizeColumnsMode = If(OptionsView.AutoWidth, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
            For Each col In GorunenSutunlar()
                Dim c As New DataGridViewTextBoxColumn With {.HeaderText = col.Caption, .Tag = col, .Width = Math.Max(col.Width, 5),
                                                             .SortMode = DataGridViewColumnSortMode.NotSortable}
                If col.Format.FormatString <> "" Then c.DefaultCellStyle.Format = col.Format.FormatString
                Grid.Columns.Add(c)
            Next
            If Grid.Columns.Count = 0 Then Return
            Dim ekle As Action(Of TreeListNodes) = Sub(nodes)
                                                       For Each n In nodes
                                                           Dim i = Grid.Rows.Add(Grid.Columns.Cast(Of DataGridViewColumn).Select(Function(c) n.GetValue(DirectCast(c.Tag, TreeListColumn).FieldName)).ToArray())
                                                           Grid.Rows(i).Tag = n
                                                           If n.Expanded Then ekle(n.Nodes)
                                                       Next
                                                   End Sub
            ekle(Nodes)
            OdagiGoster()
        End Sub

        Private Sub OdagiGoster()
            For Each r As DataGridViewRow In Grid.Rows
                If r.Tag Is _focused Then Grid.CurrentCell = r.Cells(0) : Return
            Next
        End Sub

        Private Shared Function Gosterim(col As TreeListColumn, value As Object) As Object
            If TypeOf col.ColumnEdit Is RepositoryItemLookUpEdit Then Return DirectCast(col.ColumnEdit, RepositoryItemLookUpEdit).DisplayText(value)
            If TypeOf col.ColumnEdit Is RepositoryItemCheckedComboBoxEdit Then Return DirectCast(col.ColumnEdit, RepositoryItemCheckedComboBoxEdit).DisplayText(value)
            Return value
        End Function

        Private Sub HucreBicimi(sender As Object, e As DataGridViewCellFormattingEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim node = DirectCast(Grid.Rows(e.RowIndex).Tag, TreeListNode)
            Dim col = DirectCast(Grid.Columns(e.ColumnIndex).Tag, TreeListColumn)
            Dim v = Gosterim(col, e.Value)
            If e.ColumnIndex = 0 Then
                If TypeOf v Is IFormattable AndAlso e.CellStyle.Format <> "" Then v = DirectCast(v, IFormattable).ToString(e.CellStyle.Format, Nothing)
                v = New String(" "c, node.Level * 4) & If(node.Nodes.Count = 0, "   ", If(node.Expanded, "▾ ", "▸ ")) & Convert.ToString(v)
            End If
            If v IsNot e.Value Then e.Value = v : e.FormattingApplied = True
            Dim stil As New GetCustomNodeCellStyleEventArgs(node, col)
            RaiseEvent NodeCellStyle(Me, stil)
            If Not stil.Appearance.BackColor.IsEmpty Then e.CellStyle.BackColor = stil.Appearance.BackColor
            If Not stil.Appearance.ForeColor.IsEmpty Then e.CellStyle.ForeColor = stil.Appearance.ForeColor
            If stil.Appearance.FontStyleDelta <> FontStyle.Regular Then
                If Not _fonts.ContainsKey(stil.Appearance.FontStyleDelta) Then _fonts(stil.Appearance.FontStyleDelta) = New Font(Grid.Font, stil.Appearance.FontStyleDelta)
                e.CellStyle.Font = _fonts(stil.Appearance.FontStyleDelta)
            End If
        End Sub

        Private Sub HucreTiklandi(sender As Object, e As DataGridViewCellEventArgs)
            If e.RowIndex < 0 Then Return
            Dim node = DirectCast(Grid.Rows(e.RowIndex).Tag, TreeListNode)
            _focused = node
            If e.ColumnIndex = 0 AndAlso node.Nodes.Count > 0 Then node.Expanded = Not node.Expanded
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            SatirlariGoster()
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraTreeList.Nodes

    ''' <summary>A node: one row of the tree's data source, with its child nodes.</summary>
    Public Class TreeListNode
        Private ReadOnly _row As Object
        Friend AcikDurum As Boolean

        Friend Sub New(tree As TreeList, id As Integer, row As Object)
            TreeList = tree
            Me.Id = id
            _row = row
            Nodes = New TreeListNodes(tree, Me)
        End Sub

        Public ReadOnly Property TreeList As TreeList
        Public ReadOnly Property Id As Integer
        Public ReadOnly Property Nodes As TreeListNodes
        Public Property ParentNode As TreeListNode

        Public ReadOnly Property Level As Integer
            Get
                Return If(ParentNode Is Nothing, 0, ParentNode.Level + 1)
            End Get
        End Property

        Public Property Expanded As Boolean
            Get
                Return AcikDurum
            End Get
            Set(value As Boolean)
                AcikDurum = value
                TreeList.SatirlariGoster()
            End Set
        End Property

        ''' <summary>The value of a field (by name or TreeListColumn) of the node's row.</summary>
        Public Function GetValue(column As Object) As Object
            Dim field = If(TypeOf column Is TreeListColumn, DirectCast(column, TreeListColumn).FieldName, Convert.ToString(column))
            Return FieldOf(_row, field)
        End Function

        Default Public ReadOnly Property Item(column As Object) As Object
            Get
                Return GetValue(column)
            End Get
        End Property
    End Class

    Public Class TreeListNodes
        Inherits ReadOnlyCollection(Of TreeListNode)

        Friend Sub New(tree As TreeList, parent As TreeListNode)
            MyBase.New(New List(Of TreeListNode))
            TreeList = tree
            ParentNode = parent
        End Sub

        Public ReadOnly Property TreeList As TreeList
        Public ReadOnly Property ParentNode As TreeListNode

        Friend Sub Ekle(node As TreeListNode)
            node.ParentNode = ParentNode
            Items.Add(node)
        End Sub

        Friend Sub Temizle()
            Items.Clear()
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraTreeList.Columns

    Public Class TreeListOptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property AllowFocus As Boolean = True
        Public Property AllowSort As Boolean = True
        Public Property ShowInCustomizationForm As Boolean = True
    End Class

    Public Class TreeListColumn
        Inherits Component
        Public Property Name As String
        Public Property Caption As String = ""
        Public Property FieldName As String = ""
        Public Property Visible As Boolean
        Public Property VisibleIndex As Integer = -1
        Public Property Width As Integer = 75
        Public Property ColumnEdit As RepositoryItem
        Public ReadOnly Property Format As New FormatInfo
        Public ReadOnly Property OptionsColumn As New TreeListOptionsColumn
    End Class

    Public Class TreeListColumnCollection
        Inherits Collection(Of TreeListColumn)
        Private ReadOnly _tree As TreeList

        Friend Sub New(tree As TreeList)
            _tree = tree
        End Sub

        Public Sub AddRange(columns As TreeListColumn())
            For Each c In columns
                Items.Add(c)
            Next
            _tree.SatirlariGoster()
        End Sub

        Public Function ColumnByFieldName(fieldName As String) As TreeListColumn
            Return Items.FirstOrDefault(Function(c) c.FieldName = fieldName)
        End Function

        Default Public Overloads ReadOnly Property Item(fieldName As String) As TreeListColumn
            Get
                Return ColumnByFieldName(fieldName)
            End Get
        End Property
    End Class

End Namespace
