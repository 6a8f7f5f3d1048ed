' Stand-in for DevExpress (DevExpress.XtraTreeList): TreeList builds its nodes from the rows of DataSource by
' KeyFieldName/ParentFieldName (or holds nodes added by AppendNode) and shows the expanded ones in a DataGridView,
' indented by level; a click on the arrow of a node with children opens or closes it. Edits in the cells and
' SetValue/SetRowCellValue write to the node's row and raise CellValueChanged; the tree follows its DataTable's changes.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports System.Globalization
Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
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

    Public Enum DragNodesMode
        None
        [Single]
        Multiple
    End Enum

    Public Enum SummaryItemType
        None
        Sum
        Min
        Max
        Count
        Average
        Custom
    End Enum

    Public Class TreeListOptionsBehavior
        Public Property Editable As Boolean = True
        Public Property [ReadOnly] As Boolean
        Public Property AutoPopulateColumns As Boolean = True
        Public Property PopulateServiceColumns As Boolean
    End Class

    Public Class TreeListOptionsCustomization
        Public Property AllowSort As Boolean = True
    End Class

    Public Class TreeListOptionsSelection
        Public Property MultiSelect As Boolean
    End Class

    Public Class TreeListOptionsDragAndDrop
        Public Property DragNodesMode As DragNodesMode
        Public Property ExpandNodeOnDrag As Boolean = True
    End Class

    Public Class TreeListOptionsNavigation
        Public Property EnterMovesNextColumn As Boolean
    End Class

    Public Class TreeListOptionsView
        Public Property AutoWidth As Boolean = True
        Public Property AllowBandColumnsMultiRow As Boolean
        Public Property ColumnHeaderAutoHeight As DefaultBoolean = DefaultBoolean.Default
        ''' <summary>
        ''' This stub never reads EnableAppearanceOddRow or Appearance.OddRow, so odd rows keep the
        ''' grid's normal colours. DevExpress paints odd rows with the OddRow appearance when this
        ''' option is on.
        ''' </summary>
        Public Property EnableAppearanceOddRow As Boolean
        Public Property FocusRectStyle As DrawFocusRectStyle
        Public Property RowImagesShowMode As RowImagesShowMode
        Public Property ShowAutoFilterRow As Boolean
        Public Property ShowIndentAsRowStyle As Boolean
        ''' <summary>
        ''' This stub never reads ShowSummaryFooter or the columns' SummaryFooter and
        ''' RowFooterSummary settings, so no footer or totals ever appear. DevExpress shows a footer
        ''' with each column's summary when this option is on.
        ''' </summary>
        Public Property ShowSummaryFooter As Boolean
    End Class

    Public Class TreeListAppearanceCollection
        Public ReadOnly Property Caption As New AppearanceObject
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

    Public Class CustomDrawNodeCellEventArgs
        Inherits GetCustomNodeCellStyleEventArgs
        Public Sub New(node As TreeListNode, column As TreeListColumn)
            MyBase.New(node, column)
        End Sub
        ''' <summary>
        ''' Handled is never read in this stub, and the arguments carry no graphics or bounds to
        ''' draw with. Only the Appearance colours and font style that a handler sets are applied to
        ''' the cell. In DevExpress a handler draws the cell itself, and Handled set to True skips
        ''' the default painting.
        ''' </summary>
        Public Property Handled As Boolean
    End Class

    Public Class CellValueChangedEventArgs
        Inherits EventArgs
        Public Sub New(node As TreeListNode, column As TreeListColumn, value As Object)
            Me.Node = node
            Me.Column = column
            Me.Value = value
        End Sub
        Public ReadOnly Property Node As TreeListNode
        Public ReadOnly Property Column As TreeListColumn
        Public ReadOnly Property Value As Object
    End Class

    Public Class FocusedNodeChangedEventArgs
        Inherits EventArgs
        Public Sub New(oldNode As TreeListNode, node As TreeListNode)
            Me.OldNode = oldNode
            Me.Node = node
        End Sub
        Public ReadOnly Property OldNode As TreeListNode
        Public ReadOnly Property Node As TreeListNode
    End Class

    Public Class CustomDrawNodeIndicatorEventArgs
        Inherits EventArgs
        Public Sub New(node As TreeListNode)
            Me.Node = node
        End Sub
        Public ReadOnly Property Node As TreeListNode
        Public ReadOnly Property ObjectArgs As Object = New IndicatorObjectInfoArgs
        Public Property ImageIndex As Integer = -1
        ''' <summary>
        ''' ImageIndex and Handled are never read in this stub. Only a DisplayText set on ObjectArgs
        ''' is drawn, on top of the grid's own row header. In DevExpress, Handled set to True
        ''' replaces the default indicator painting.
        ''' </summary>
        Public Property Handled As Boolean
    End Class

    ''' <summary>Nodes are not dragged in the stand-in; the event exists for the handlers.</summary>
    Public Class BeforeDropNodeEventArgs
        Inherits EventArgs
        Public Property Node As TreeListNode
        Public Property DestinationNode As TreeListNode
        Public Property Cancel As Boolean
    End Class

    Public Class TreeList
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly Grid As New DataGridView
        Private ReadOnly _fonts As New Dictionary(Of FontStyle, Font)
        Private _dataSource As Object
        Private _bagli As IBindingList
        Private _dugumler As New Dictionary(Of Object, TreeListNode)
        Private _sonId As Integer
        Private _focused As TreeListNode
        Private _initializing As Boolean
        Private _guncelleme As Integer
        ''' <summary>True while the tree itself writes to the DataGridView, so its events are not taken as the user's.</summary>
        Private _syncing As Boolean

        Public Event NodeCellStyle(sender As Object, e As GetCustomNodeCellStyleEventArgs)
        Public Event CustomDrawNodeCell(sender As Object, e As CustomDrawNodeCellEventArgs)
        Public Event CustomDrawNodeIndicator(sender As Object, e As CustomDrawNodeIndicatorEventArgs)
        Public Event CellValueChanged(sender As Object, e As CellValueChangedEventArgs)
        Public Event FocusedNodeChanged(sender As Object, e As FocusedNodeChangedEventArgs)
        Public Event BeforeDropNode(sender As Object, e As BeforeDropNodeEventArgs)
        Public Event EditorKeyDown As KeyEventHandler
        Public Event DataSourceChanged As EventHandler

        Public Sub New()
            Columns = New TreeListColumnCollection(Me)
            Nodes = New TreeListNodes(Me, Nothing)
            Grid.Dock = DockStyle.Fill
            Grid.AllowUserToAddRows = False
            Grid.AllowUserToDeleteRows = False
            Grid.AllowUserToResizeRows = False
            Grid.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            Grid.EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2
            Grid.BackgroundColor = SystemColors.Window
            Controls.Add(Grid)
            AddHandler Grid.CellFormatting, AddressOf HucreBicimi
            AddHandler Grid.CellPainting, AddressOf HucreCizimi
            AddHandler Grid.CellMouseClick, AddressOf HucreTiklandi
            AddHandler Grid.CurrentCellChanged, AddressOf HucreDegisti
            AddHandler Grid.CellValueChanged, AddressOf HucreDuzenlendi
            AddHandler Grid.CellBeginEdit, Sub(s, e)
                                               Dim col = DirectCast(Grid.Columns(e.ColumnIndex).Tag, TreeListColumn)
                                               If Not Duzenlenebilir OrElse Not col.OptionsColumn.AllowEdit OrElse col.OptionsColumn.ReadOnly Then e.Cancel = True
                                           End Sub
            AddHandler Grid.RowPostPaint, AddressOf SatirBasligi
            AddHandler Grid.ColumnWidthChanged, Sub(s, e)
                                                    If Not _syncing AndAlso Grid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None Then DirectCast(e.Column.Tag, TreeListColumn).GenislikAyarla(e.Column.Width)
                                                End Sub
            AddHandler Grid.DataError, Sub(s, e) e.ThrowException = False
            AddHandler Grid.KeyDown, Sub(s, e) OnKeyDown(e)
            AddHandler Grid.EditingControlShowing, Sub(s, e)
                                                       RemoveHandler e.Control.KeyDown, AddressOf EditorTusu
                                                       AddHandler e.Control.KeyDown, AddressOf EditorTusu
                                                   End Sub
            Size = New Size(400, 200)
        End Sub

        Public ReadOnly Property Columns As TreeListColumnCollection
        Public ReadOnly Property Nodes As TreeListNodes
        Public ReadOnly Property RepositoryItems As New RepositoryItemCollection
        Public ReadOnly Property Appearance As New TreeListAppearanceCollection
        Public ReadOnly Property OptionsBehavior As New TreeListOptionsBehavior
        Public ReadOnly Property OptionsCustomization As New TreeListOptionsCustomization
        Public ReadOnly Property OptionsDragAndDrop As New TreeListOptionsDragAndDrop
        Public ReadOnly Property OptionsNavigation As New TreeListOptionsNavigation
        Public ReadOnly Property OptionsSelection As New TreeListOptionsSelection
        Public ReadOnly Property OptionsView As New TreeListOptionsView
        Public Property ColumnPanelRowHeight As Integer = -1
        Public Property IndicatorWidth As Integer = -1
        Public Property ActiveFilterEnabled As Boolean = True
        Public Property BestFitVisibleOnly As Boolean
        Public Property Caption As String = ""
        Public Property CaptionHeight As Integer = -1
        Public Property CustomizationFormBounds As Rectangle
        Public Property ImageIndexFieldName As String = ""
        Public Property NewItemRowText As String = ""
        Public Property PreviewFieldName As String = ""
        Public Property SelectImageList As Object
        Public Property StateImageList As Object
        Public Property KeyFieldName As String = "ID"
        Public Property ParentFieldName As String = "ParentID"
        ''' <summary>Rows whose parent value equals RootValue are root nodes (as are rows whose parent is not found).</summary>
        Public Property RootValue As Object

        ''' <summary>A DataTable, DataView or list; each row becomes a node under the node whose key is the row's parent value.</summary>
        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                If _bagli IsNot Nothing Then RemoveHandler _bagli.ListChanged, AddressOf VeriDegisti
                _dataSource = value
                _bagli = If(value Is Nothing, Nothing, TryCast(ListOf(value), IBindingList))
                If _bagli IsNot Nothing Then AddHandler _bagli.ListChanged, AddressOf VeriDegisti
                _dugumler = New Dictionary(Of Object, TreeListNode)
                _sonId = 0
                Nodes.Temizle()
                SutunlariOlustur()
                Yapilandir()
                OdakDegistir(If(Nodes.Count > 0, Nodes(0), Nothing))
                Goster()
                RaiseEvent DataSourceChanged(Me, EventArgs.Empty)
            End Set
        End Property

        '--- focus

        Public Property FocusedNode As TreeListNode
            Get
                Return _focused
            End Get
            Set(value As TreeListNode)
                OdakDegistir(value)
            End Set
        End Property

        Public Property FocusedColumn As TreeListColumn
            Get
                Dim c = Grid.CurrentCell
                If c IsNot Nothing Then Return TryCast(Grid.Columns(c.ColumnIndex).Tag, TreeListColumn)
                Return GorunenSutunlar().FirstOrDefault()
            End Get
            Set(value As TreeListColumn)
                Dim c = Grid.Columns.Cast(Of DataGridViewColumn)().FirstOrDefault(Function(x) x.Tag Is value)
                If c Is Nothing OrElse Grid.CurrentCell Is Nothing Then Return
                _syncing = True
                Try
                    Grid.CurrentCell = Grid(c.Index, Grid.CurrentCell.RowIndex)
                Catch
                Finally
                    _syncing = False
                End Try
            End Set
        End Property

        Private Sub OdakDegistir(node As TreeListNode)
            If node Is _focused Then Return
            Dim eski = _focused
            _focused = node
            If node IsNot Nothing Then
                Dim ust = node.ParentNode
                Dim acildi = False
                While ust IsNot Nothing
                    If Not ust.AcikDurum Then ust.AcikDurum = True : acildi = True
                    ust = ust.ParentNode
                End While
                If acildi Then Goster()
            End If
            OdagiGoster()
            RaiseEvent FocusedNodeChanged(Me, New FocusedNodeChangedEventArgs(eski, node))
        End Sub

        Public Sub MakeNodeVisible(node As TreeListNode)
            If node Is Nothing Then Return
            Dim ust = node.ParentNode
            While ust IsNot Nothing
                ust.AcikDurum = True
                ust = ust.ParentNode
            End While
            Goster()
        End Sub

        Public Sub MovePrev()
            Dim liste = GorunenDugumler()
            Dim i = liste.IndexOf(_focused)
            If i > 0 Then FocusedNode = liste(i - 1)
        End Sub

        Public Function GetVisibleIndexByNode(node As TreeListNode) As Integer
            Return GorunenDugumler().IndexOf(node)
        End Function

        ''' <summary>The focused node's row (a DataRowView for a DataTable source), Nothing without a focused node.</summary>
        Public Function GetFocusedRow() As Object
            If _focused Is Nothing Then Return Nothing
            If _dataSource IsNot Nothing Then
                For Each item In ListOf(_dataSource)
                    If SatirAnahtari(item) Is _focused.Satir Then Return item
                Next
            End If
            Return _focused.Satir
        End Function

        '--- cell values

        Public Function GetRowCellValue(node As TreeListNode, column As Object) As Object
            Return If(node Is Nothing, Nothing, node.GetValue(column))
        End Function

        Public Sub SetRowCellValue(node As TreeListNode, column As Object, value As Object)
            node?.SetValue(column, value)
        End Sub

        Public Function GetFocusedRowCellValue(column As Object) As Object
            Return GetRowCellValue(_focused, column)
        End Function

        Public Sub SetFocusedRowCellValue(column As Object, value As Object)
            SetRowCellValue(_focused, column, value)
        End Sub

        Friend Shared Function AlanAdi(column As Object) As String
            Return If(TypeOf column Is TreeListColumn, DirectCast(column, TreeListColumn).FieldName, Convert.ToString(column))
        End Function

        ''' <summary>Called by a node after its value was written: shows it and raises CellValueChanged for a column of that field.</summary>
        Friend Sub DegerYazildi(node As TreeListNode, field As String, value As Object)
            If _bagli Is Nothing OrElse Not TypeOf node.Satir Is DataRow Then
                If String.Equals(field, KeyFieldName, StringComparison.OrdinalIgnoreCase) OrElse String.Equals(field, ParentFieldName, StringComparison.OrdinalIgnoreCase) Then
                    YapiDegisti()
                Else
                    SatirYenile(node)
                End If
            End If
            Dim col = Columns.ColumnByFieldName(field)
            If col IsNot Nothing Then RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(node, col, node.GetValue(field)))
        End Sub

        '--- adding and deleting nodes

        ''' <summary>Adds a node: a new row of the DataTable (its parent field set to the parent's key) or, unbound, a node of its own.
        ''' nodeData gives the values of the columns in their order.</summary>
        Public Function AppendNode(nodeData As Object, parentNode As TreeListNode) As TreeListNode
            Dim degerler = TryCast(nodeData, Object())
            Dim table = Tablo()
            If table IsNot Nothing Then
                Dim row = table.NewRow()
                If table.Columns.Contains(ParentFieldName) Then
                    SetField(row, ParentFieldName, If(parentNode Is Nothing, RootValue, parentNode.GetValue(KeyFieldName)))
                End If
                If degerler IsNot Nothing Then
                    For i = 0 To Math.Min(degerler.Length, Columns.Count) - 1
                        If degerler(i) IsNot Nothing AndAlso table.Columns.Contains(Columns(i).FieldName) Then SetField(row, Columns(i).FieldName, degerler(i))
                    Next
                End If
                ' A numeric key left empty gets the next free value, so the new node can take children.
                If table.Columns.Contains(KeyFieldName) AndAlso row.IsNull(KeyFieldName) AndAlso Type.GetTypeCode(table.Columns(KeyFieldName).DataType) >= TypeCode.SByte AndAlso
                    Type.GetTypeCode(table.Columns(KeyFieldName).DataType) <= TypeCode.Decimal Then
                    Dim enBuyuk = table.Rows.Cast(Of DataRow).Where(Function(r) r.RowState <> DataRowState.Deleted AndAlso Not r.IsNull(KeyFieldName)).
                        Select(Function(r) Convert.ToDecimal(r(KeyFieldName))).DefaultIfEmpty(-1D).Max()
                    row(KeyFieldName) = Convert.ChangeType(enBuyuk + 1, table.Columns(KeyFieldName).DataType)
                End If
                table.Rows.Add(row)
                If Not _dugumler.ContainsKey(row) Then Yapilandir()
                Dim node As TreeListNode = Nothing
                _dugumler.TryGetValue(row, node)
                If node IsNot Nothing AndAlso parentNode IsNot Nothing AndAlso node.ParentNode Is Nothing AndAlso Not parentNode.Nodes.Contains(node) Then
                    Nodes.Cikar(node)
                    parentNode.Nodes.Ekle(node)
                    Goster()
                End If
                Return node
            End If
            Dim satir As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
            If degerler IsNot Nothing Then
                For i = 0 To Math.Min(degerler.Length, Columns.Count) - 1
                    satir(Columns(i).FieldName) = degerler(i)
                Next
            End If
            Dim yeni = YeniDugum(_sonId, satir)
            _sonId += 1
            If parentNode Is Nothing Then Nodes.Ekle(yeni) Else parentNode.Nodes.Ekle(yeni)
            Goster()
            Return yeni
        End Function

        Public Function AppendNode(nodeData As Object, parentNodeId As Integer) As TreeListNode
            Return AppendNode(nodeData, If(parentNodeId < 0, Nothing, TumDugumler().FirstOrDefault(Function(n) n.Id = parentNodeId)))
        End Function

        ''' <summary>Deletes the node with its whole subtree (their rows are deleted from the DataTable).</summary>
        Public Sub DeleteNode(node As TreeListNode)
            If node Is Nothing Then Return
            Dim silinecek As New List(Of TreeListNode) From {node}
            silinecek.AddRange(AltDugumler(node))
            If silinecek.Contains(_focused) Then
                ' Focus moves to the next node shown, or else the one before.
                Dim liste = GorunenDugumler()
                Dim i = liste.IndexOf(node)
                Dim sonraki = liste.Skip(i + 1).FirstOrDefault(Function(n) Not silinecek.Contains(n))
                OdakDegistir(If(sonraki, liste.Take(Math.Max(i, 0)).LastOrDefault()))
            End If
            For k = silinecek.Count - 1 To 0 Step -1
                Dim n = silinecek(k)
                Dim row = TryCast(n.Satir, DataRow)
                If row IsNot Nothing AndAlso row.RowState <> DataRowState.Deleted AndAlso row.RowState <> DataRowState.Detached Then row.Delete()
                If n.ParentNode Is Nothing Then Nodes.Cikar(n) Else n.ParentNode.Nodes.Cikar(n)
                _dugumler.Remove(n.Satir)
            Next
            Goster()
        End Sub

        Public Function GetNodeList() As List(Of TreeListNode)
            Return TumDugumler()
        End Function

        ''' <summary>A new node of a row (the Gantt control makes its own kind).</summary>
        Friend Overridable Function YeniDugum(id As Integer, row As Object) As TreeListNode
            Return New TreeListNode(Me, id, row)
        End Function

        '--- display settings and commands without a stand-in view

        Public Sub BeginUpdate()
            _guncelleme += 1
        End Sub

        Public Sub EndUpdate()
            _guncelleme = Math.Max(0, _guncelleme - 1)
            Goster()
        End Sub

        ''' <summary>Rebuilds the nodes from the data source; with no focused node, the first one gets the focus.</summary>
        Public Sub RefreshDataSource()
            YapiDegisti()
            If _focused Is Nothing AndAlso Nodes.Count > 0 Then OdakDegistir(Nodes(0))
        End Sub

        Public Sub BestFitColumns(Optional applyAutoWidth As Boolean = False)
            Grid.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
            For Each c As DataGridViewColumn In Grid.Columns
                DirectCast(c.Tag, TreeListColumn).GenislikAyarla(c.Width)
            Next
        End Sub

        ''' <summary>Writes each column's name, field, visibility, position and width to an XML file, as the grid does.</summary>
        Public Sub SaveLayoutToXml(xmlFile As String)
            ' The file holds only these five column attributes, in an element layout of this
            ' stub's own. It is not the serialized layout DevExpress writes, so neither one can
            ' restore a layout saved by the other.
            Dim layout As New Xml.Linq.XElement("TreeListLayout",
                Columns.Select(Function(c) New Xml.Linq.XElement("Column", New Xml.Linq.XAttribute("Name", If(c.Name, "")), New Xml.Linq.XAttribute("FieldName", c.FieldName),
                                                                  New Xml.Linq.XAttribute("Visible", c.Visible), New Xml.Linq.XAttribute("VisibleIndex", c.VisibleIndex), New Xml.Linq.XAttribute("Width", c.Width))))
            layout.Save(xmlFile)
        End Sub

        ''' <summary>Reads a file written by SaveLayoutToXml back onto the columns (matched by name, else field).</summary>
        Public Sub RestoreLayoutFromXml(xmlFile As String)
            Dim layout = Xml.Linq.XElement.Load(xmlFile)
            BeginUpdate()
            For Each x In layout.Elements("Column")
                Dim name = CStr(x.Attribute("Name"))
                Dim col = If(Columns.FirstOrDefault(Function(c) c.Name <> "" AndAlso c.Name = name), Columns.ColumnByFieldName(CStr(x.Attribute("FieldName"))))
                If col Is Nothing Then Continue For
                col.Width = CInt(x.Attribute("Width"))
                col.VisibleIndex = If(CBool(x.Attribute("Visible")), CInt(x.Attribute("VisibleIndex")), -1)
            Next
            EndUpdate()
        End Sub

        ''' <summary>There is no filter row or find panel here, so there is no filter to clear.</summary>
        Public Sub ClearColumnsFilter()
        End Sub

        Public Sub ClearFindFilter()
        End Sub

        ''' <summary>The column chooser: ticking a column shows or hides it.</summary>
        Public Sub ColumnsCustomization()
            SutunSecimiGoster(Me, Columns)
        End Sub

        ''' <summary>Print preview: a window with the visible columns and every node (in tree order) as display texts.</summary>
        Public Sub ShowPrintPreview()
            Dim cols = GorunenSutunlar()
            OnizlemeGoster(cols.Select(Function(c) c.Caption), TumDugumler().Select(Function(n) cols.Select(Function(c) Gosterim(c, n.GetValue(c.FieldName))).ToArray()))
        End Sub

        ''' <summary>Printing shows the print preview.</summary>
        Public Sub PrintDialog()
            ShowPrintPreview()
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
            Goster()
        End Sub

        '--- nodes from the data

        ''' <summary>All nodes, parents before their children.</summary>
        Friend Function TumDugumler() As List(Of TreeListNode)
            Dim liste As New List(Of TreeListNode)
            For Each n In Nodes
                liste.Add(n)
                liste.AddRange(AltDugumler(n))
            Next
            Return liste
        End Function

        Private Shared Function AltDugumler(node As TreeListNode) As List(Of TreeListNode)
            Dim liste As New List(Of TreeListNode)
            For Each n In node.Nodes
                liste.Add(n)
                liste.AddRange(AltDugumler(n))
            Next
            Return liste
        End Function

        ''' <summary>The nodes whose parents are all open, in display order.</summary>
        Private Function GorunenDugumler() As List(Of TreeListNode)
            Dim liste As New List(Of TreeListNode)
            Dim ekle As Action(Of TreeListNodes) = Sub(nodes)
                                                       For Each n In nodes
                                                           liste.Add(n)
                                                           If n.AcikDurum Then ekle(n.Nodes)
                                                       Next
                                                   End Sub
            ekle(Nodes)
            Return liste
        End Function

        Private Shared Function Anahtar(value As Object) As String
            If value Is Nothing OrElse value Is DBNull.Value Then Return Nothing
            Return Convert.ToString(value, CultureInfo.InvariantCulture).Trim()
        End Function

        Private Shared Function SatirAnahtari(item As Object) As Object
            Return If(TypeOf item Is DataRowView, DirectCast(item, DataRowView).Row, item)
        End Function

        Private Function Tablo() As DataTable
            If TypeOf _dataSource Is DataTable Then Return DirectCast(_dataSource, DataTable)
            If TypeOf _dataSource Is DataView Then Return DirectCast(_dataSource, DataView).Table
            If TypeOf _dataSource Is DataSet AndAlso DirectCast(_dataSource, DataSet).Tables.Count > 0 Then Return DirectCast(_dataSource, DataSet).Tables(0)
            Return Nothing
        End Function

        ''' <summary>With no columns yet, one visible column per field (the key and parent fields only with PopulateServiceColumns).</summary>
        Private Sub SutunlariOlustur()
            If Columns.Count > 0 OrElse _dataSource Is Nothing OrElse Not OptionsBehavior.AutoPopulateColumns Then Return
            Dim i = 0
            For Each p As PropertyDescriptor In ListBindingHelper.GetListItemProperties(ListOf(_dataSource))
                If Not OptionsBehavior.PopulateServiceColumns AndAlso (String.Equals(p.Name, KeyFieldName, StringComparison.OrdinalIgnoreCase) OrElse
                                                                       String.Equals(p.Name, ParentFieldName, StringComparison.OrdinalIgnoreCase)) Then Continue For
                Columns.Ekle(New TreeListColumn With {.Name = "col" & p.Name, .FieldName = p.Name, .Caption = p.Name, .Visible = True, .VisibleIndex = i})
                i += 1
            Next
        End Sub

        ''' <summary>Builds the node tree from the rows; a row keeps its node (and Id) across rebuilds.</summary>
        Private Sub Yapilandir()
            If _dataSource Is Nothing Then Return
            Dim rows = ListOf(_dataSource)
            Dim hepsi As New List(Of TreeListNode)
            Dim yeni As New Dictionary(Of Object, TreeListNode)
            Dim anahtarlar As New Dictionary(Of String, TreeListNode)
            For i = 0 To rows.Count - 1
                Dim satir = SatirAnahtari(rows(i))
                If yeni.ContainsKey(satir) Then Continue For
                Dim node As TreeListNode = Nothing
                If Not _dugumler.TryGetValue(satir, node) Then
                    node = YeniDugum(_sonId, satir)
                    _sonId += 1
                End If
                node.Nodes.Temizle()
                node.ParentNode = Nothing
                yeni.Add(satir, node)
                hepsi.Add(node)
                Dim k = Anahtar(node.GetValue(KeyFieldName))
                If k IsNot Nothing AndAlso Not anahtarlar.ContainsKey(k) Then anahtarlar.Add(k, node)
            Next
            _dugumler = yeni
            Nodes.Temizle()
            Dim kok = Anahtar(RootValue)
            For Each node In hepsi
                Dim ust As TreeListNode = Nothing
                Dim k = Anahtar(node.GetValue(ParentFieldName))
                If k IsNot Nothing AndAlso k <> kok AndAlso anahtarlar.TryGetValue(k, ust) AndAlso ust IsNot node Then ust.Nodes.Ekle(node) Else Nodes.Ekle(node)
            Next
            ' Nodes in a parent cycle are unreachable from the roots: each such node becomes a root.
            Dim ulasilan As New HashSet(Of TreeListNode)(TumDugumler())
            For Each node In hepsi
                If ulasilan.Contains(node) Then Continue For
                node.ParentNode.Nodes.Cikar(node)
                Nodes.Ekle(node)
                ulasilan.UnionWith(TumDugumler())
            Next
            If _focused IsNot Nothing AndAlso Not _dugumler.ContainsValue(_focused) AndAlso TypeOf _focused.Satir IsNot Dictionary(Of String, Object) Then
                OdakDegistir(If(Nodes.Count > 0, Nodes(0), Nothing))
            End If
        End Sub

        Private Sub VeriDegisti(sender As Object, e As ListChangedEventArgs)
            Select Case e.ListChangedType
                Case ListChangedType.PropertyDescriptorAdded, ListChangedType.PropertyDescriptorChanged, ListChangedType.PropertyDescriptorDeleted
                    Return
                Case ListChangedType.ItemChanged
                    Dim alan = e.PropertyDescriptor?.Name
                    If alan IsNot Nothing AndAlso Not String.Equals(alan, KeyFieldName, StringComparison.OrdinalIgnoreCase) AndAlso
                        Not String.Equals(alan, ParentFieldName, StringComparison.OrdinalIgnoreCase) AndAlso e.NewIndex >= 0 AndAlso e.NewIndex < _bagli.Count Then
                        Dim node As TreeListNode = Nothing
                        If _dugumler.TryGetValue(SatirAnahtari(_bagli(e.NewIndex)), node) Then SatirYenile(node) : Return
                    End If
                Case ListChangedType.Reset
                    RefreshDataSource()
                    Return
            End Select
            YapiDegisti()
        End Sub

        Private Sub YapiDegisti()
            Yapilandir()
            Goster()
        End Sub

        '--- the DataGridView

        Private Function GorunenSutunlar() As List(Of TreeListColumn)
            Return Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.VisibleIndex).ToList()
        End Function

        Private ReadOnly Property Duzenlenebilir As Boolean
            Get
                Return OptionsBehavior.Editable AndAlso Not OptionsBehavior.ReadOnly
            End Get
        End Property

        ''' <summary>Shows the tree now, or after the grid's own event when the change came from an edit in the grid.</summary>
        Friend Sub Goster()
            If _guncelleme > 0 OrElse _initializing Then Return
            If Grid.IsCurrentCellInEditMode OrElse _syncing Then
                If IsHandleCreated Then BeginInvoke(New Action(AddressOf SatirlariGoster))
                Return
            End If
            SatirlariGoster()
        End Sub

        ''' <summary>Shows the visible columns and one grid row per node whose parents are all open.</summary>
        Friend Sub SatirlariGoster()
            If _guncelleme > 0 OrElse _initializing Then Return
            _syncing = True
            Try
                Grid.Rows.Clear()
                Grid.Columns.Clear()
                Grid.ReadOnly = Not Duzenlenebilir
                Grid.AutoSizeColumnsMode = If(OptionsView.AutoWidth, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
                If IndicatorWidth > 4 Then Grid.RowHeadersWidth = IndicatorWidth
                For Each col In GorunenSutunlar()
                    ' Every cell is edited in a plain text box in this stub. ColumnEdit only
                    ' changes the text shown, through Gosterim for lookups and checked combos.
                    ' Header clicks never sort, whatever OptionsCustomization.AllowSort or the
                    ' column's AllowSort say. In DevExpress, ColumnEdit is the cell's in-place
                    ' editor, and header clicks sort by default.
                    Dim c As New DataGridViewTextBoxColumn With {.HeaderText = col.Caption, .Tag = col, .Width = Math.Max(col.Width, 5),
                                                                 .SortMode = DataGridViewColumnSortMode.NotSortable}
                    c.ReadOnly = Not Duzenlenebilir OrElse Not col.OptionsColumn.AllowEdit OrElse col.OptionsColumn.ReadOnly
                    ' A format string containing braces, such as "{0:n2}", is dropped here, so
                    ' that column shows its raw values. DevExpress FormatInfo accepts composite
                    ' strings like that as well as plain ones like "n2".
                    If col.Format.FormatString <> "" AndAlso Not col.Format.FormatString.Contains("{") Then c.DefaultCellStyle.Format = col.Format.FormatString
                    Grid.Columns.Add(c)
                Next
                If Grid.Columns.Count = 0 Then Return
                For Each n In GorunenDugumler()
                    Dim i = Grid.Rows.Add(Degerler(n))
                    Grid.Rows(i).Tag = n
                Next
            Finally
                _syncing = False
            End Try
            OdagiGoster()
        End Sub

        Private Function Degerler(n As TreeListNode) As Object()
            Return Grid.Columns.Cast(Of DataGridViewColumn).Select(Function(c) n.GetValue(DirectCast(c.Tag, TreeListColumn).FieldName)).ToArray()
        End Function

        Private Sub SatirYenile(node As TreeListNode)
            If _guncelleme > 0 OrElse _initializing Then Return
            For Each r As DataGridViewRow In Grid.Rows
                If r.Tag IsNot node Then Continue For
                Dim v = Degerler(node)
                _syncing = True
                Try
                    For c = 0 To v.Length - 1
                        If r.Cells(c).IsInEditMode Then Continue For
                        If Not Object.Equals(r.Cells(c).Value, v(c)) Then r.Cells(c).Value = v(c)
                    Next
                Finally
                    _syncing = False
                End Try
                Return
            Next
        End Sub

        Private Sub OdagiGoster()
            _syncing = True
            Try
                For Each r As DataGridViewRow In Grid.Rows
                    If r.Tag Is _focused Then
                        Dim ci = If(Grid.CurrentCell Is Nothing, 0, Grid.CurrentCell.ColumnIndex)
                        If Grid.CurrentCell Is Nothing OrElse Grid.CurrentCell.RowIndex <> r.Index Then Grid.CurrentCell = r.Cells(ci)
                        Return
                    End If
                Next
                If _focused Is Nothing Then Grid.CurrentCell = Nothing
            Catch
            Finally
                _syncing = False
            End Try
        End Sub

        Private Shared Function Gosterim(col As TreeListColumn, value As Object) As Object
            If TypeOf col.ColumnEdit Is RepositoryItemLookUpEdit Then Return DirectCast(col.ColumnEdit, RepositoryItemLookUpEdit).DisplayText(value)
            If TypeOf col.ColumnEdit Is RepositoryItemCheckedComboBoxEdit Then Return DirectCast(col.ColumnEdit, RepositoryItemCheckedComboBoxEdit).DisplayText(value)
            Return value
        End Function

        Private Shared Function Girinti(node As TreeListNode) As Integer
            Return node.Level * 16 + 16
        End Function

        Private Sub HucreBicimi(sender As Object, e As DataGridViewCellFormattingEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim node = DirectCast(Grid.Rows(e.RowIndex).Tag, TreeListNode)
            Dim col = DirectCast(Grid.Columns(e.ColumnIndex).Tag, TreeListColumn)
            Dim v = Gosterim(col, e.Value)
            If v IsNot e.Value Then e.Value = v : e.FormattingApplied = True
            If e.ColumnIndex = 0 Then e.CellStyle.Padding = New Padding(Girinti(node), 0, 0, 0)
            Dim stil As New GetCustomNodeCellStyleEventArgs(node, col)
            RaiseEvent NodeCellStyle(Me, stil)
            Dim cizim As New CustomDrawNodeCellEventArgs(node, col)
            RaiseEvent CustomDrawNodeCell(Me, cizim)
            For Each a In {stil.Appearance, cizim.Appearance}
                If Not a.BackColor.IsEmpty Then e.CellStyle.BackColor = a.BackColor
                If Not a.ForeColor.IsEmpty Then e.CellStyle.ForeColor = a.ForeColor
                If a.FontStyleDelta <> FontStyle.Regular Then
                    If Not _fonts.ContainsKey(a.FontStyleDelta) Then _fonts(a.FontStyleDelta) = New Font(Grid.Font, a.FontStyleDelta)
                    e.CellStyle.Font = _fonts(a.FontStyleDelta)
                End If
            Next
        End Sub

        ''' <summary>Draws the open/close arrow of a node with children before its first cell's text.</summary>
        Private Sub HucreCizimi(sender As Object, e As DataGridViewCellPaintingEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex <> 0 Then Return
            Dim node = DirectCast(Grid.Rows(e.RowIndex).Tag, TreeListNode)
            If node.Nodes.Count = 0 Then Return
            e.Paint(e.ClipBounds, DataGridViewPaintParts.All)
            TextRenderer.DrawText(e.Graphics, If(node.Expanded, "▾", "▸"), Grid.Font,
                                  New Rectangle(e.CellBounds.X + Girinti(node) - 14, e.CellBounds.Y, 14, e.CellBounds.Height), e.CellStyle.ForeColor, TextFormatFlags.VerticalCenter)
            e.Handled = True
        End Sub

        Private Sub HucreTiklandi(sender As Object, e As DataGridViewCellMouseEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex <> 0 Then Return
            Dim node = DirectCast(Grid.Rows(e.RowIndex).Tag, TreeListNode)
            If node.Nodes.Count > 0 AndAlso e.X < Girinti(node) Then node.Expanded = Not node.Expanded
        End Sub

        Private Sub HucreDegisti(sender As Object, e As EventArgs)
            If _syncing OrElse Grid.CurrentCell Is Nothing Then Return
            OdakDegistir(TryCast(Grid.Rows(Grid.CurrentCell.RowIndex).Tag, TreeListNode))
        End Sub

        ''' <summary>A value the user edited in a cell goes to the node's row.</summary>
        Private Sub HucreDuzenlendi(sender As Object, e As DataGridViewCellEventArgs)
            If _syncing OrElse e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim node = TryCast(Grid.Rows(e.RowIndex).Tag, TreeListNode)
            Dim col = TryCast(Grid.Columns(e.ColumnIndex).Tag, TreeListColumn)
            If node Is Nothing OrElse col Is Nothing Then Return
            _syncing = True
            Try
                node.SetValue(col.FieldName, Grid(e.ColumnIndex, e.RowIndex).Value)
            Catch
            Finally
                _syncing = False
            End Try
            SatirYenile(node)
        End Sub

        Private Sub SatirBasligi(sender As Object, e As DataGridViewRowPostPaintEventArgs)
            If Not Grid.RowHeadersVisible Then Return
            Dim node = TryCast(Grid.Rows(e.RowIndex).Tag, TreeListNode)
            If node Is Nothing Then Return
            Dim args As New CustomDrawNodeIndicatorEventArgs(node)
            RaiseEvent CustomDrawNodeIndicator(Me, args)
            Dim info = TryCast(args.ObjectArgs, IndicatorObjectInfoArgs)
            If info IsNot Nothing AndAlso info.DisplayText <> "" Then
                TextRenderer.DrawText(e.Graphics, info.DisplayText, Grid.Font, New Rectangle(e.RowBounds.X + 2, e.RowBounds.Y, Grid.RowHeadersWidth - 4, e.RowBounds.Height),
                                      SystemColors.ControlText, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
            End If
        End Sub

        Private Sub EditorTusu(sender As Object, e As KeyEventArgs)
            RaiseEvent EditorKeyDown(Me, e)
        End Sub

        ''' <summary>Presses a key in the cell editor as the user would: raises EditorKeyDown.</summary>
        Public Sub PerformEditorKeyDown(key As Keys)
            EditorTusu(Me, New KeyEventArgs(key))
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            SatirlariGoster()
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

    ''' <summary>A node: one row of the tree's data source (or, unbound, its own values), with its child nodes.</summary>
    Public Class TreeListNode
        Friend ReadOnly Satir As Object
        Friend AcikDurum As Boolean

        Friend Sub New(tree As TreeList, id As Integer, row As Object)
            TreeList = tree
            Me.Id = id
            Satir = row
            Nodes = New TreeListNodes(tree, Me)
        End Sub

        Public ReadOnly Property TreeList As TreeList
        Public ReadOnly Property Id As Integer
        Public ReadOnly Property Nodes As TreeListNodes
        Public Property ParentNode As TreeListNode
        ''' <summary>
        ''' ImageIndex is stored but never drawn in this stub, and the tree's SelectImageList and
        ''' StateImageList are never read either. In DevExpress, node images come from those lists.
        ''' </summary>
        Public Property ImageIndex As Integer = -1

        Public ReadOnly Property Level As Integer
            Get
                Return If(ParentNode Is Nothing, 0, ParentNode.Level + 1)
            End Get
        End Property

        ''' <summary>The next node under the same parent.</summary>
        Public ReadOnly Property NextNode As TreeListNode
            Get
                Dim kardesler = If(ParentNode Is Nothing, TreeList.Nodes, ParentNode.Nodes)
                Dim i = kardesler.IndexOf(Me)
                Return If(i >= 0 AndAlso i < kardesler.Count - 1, kardesler(i + 1), Nothing)
            End Get
        End Property

        Public Property Expanded As Boolean
            Get
                Return AcikDurum
            End Get
            Set(value As Boolean)
                AcikDurum = value
                TreeList.Goster()
            End Set
        End Property

        Public Sub Expand(Optional recursive As Boolean = False)
            AcikDurum = True
            If recursive Then
                For Each n In Nodes
                    n.Expand(True)
                Next
            End If
            TreeList.Goster()
        End Sub

        ''' <summary>Deletes the node with its subtree, as TreeList.DeleteNode.</summary>
        Public Sub Remove()
            TreeList.DeleteNode(Me)
        End Sub

        ''' <summary>The value of a field (by name or TreeListColumn) of the node's row.</summary>
        Public Function GetValue(column As Object) As Object
            Dim field = TreeList.AlanAdi(column)
            Dim degerler = TryCast(Satir, Dictionary(Of String, Object))
            If degerler IsNot Nothing Then
                Dim v As Object = Nothing
                Return If(degerler.TryGetValue(field, v), v, Nothing)
            End If
            Return FieldOf(Satir, field)
        End Function

        ''' <summary>Writes a field of the node's row (text is converted to the column's type) and raises the tree's CellValueChanged.</summary>
        Public Sub SetValue(column As Object, value As Object)
            Dim field = TreeList.AlanAdi(column)
            Dim degerler = TryCast(Satir, Dictionary(Of String, Object))
            If degerler IsNot Nothing Then
                degerler(field) = value
            ElseIf Not SetField(Satir, field, value) Then
                Return
            End If
            TreeList.DegerYazildi(Me, field, value)
        End Sub

        Default Public Property Item(column As Object) As Object
            Get
                Return GetValue(column)
            End Get
            Set(value As Object)
                SetValue(column, value)
            End Set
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

        Public ReadOnly Property LastNode As TreeListNode
            Get
                Return If(Count = 0, Nothing, Me(Count - 1))
            End Get
        End Property

        ''' <summary>Removes the nodes; a bound tree's rows stay in its data, and the tree shows them again at the data's next change.</summary>
        Public Sub Clear()
            Items.Clear()
            TreeList.Goster()
        End Sub

        Friend Sub Ekle(node As TreeListNode)
            node.ParentNode = ParentNode
            Items.Add(node)
        End Sub

        Friend Sub Cikar(node As TreeListNode)
            Items.Remove(node)
        End Sub

        Friend Sub Temizle()
            Items.Clear()
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraTreeList.Columns

    Public Class TreeListOptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property [ReadOnly] As Boolean
        Public Property AllowFocus As Boolean = True
        Public Property AllowSort As Boolean = True
        Public Property ShowInCustomizationForm As Boolean = True
    End Class

    ''' <summary>A column; changing what it shows redraws its tree.</summary>
    Public Class TreeListColumn
        Inherits Component
        Friend Tree As TreeList
        Private _caption As String = ""
        Private _fieldName As String = ""
        Private _visibleIndex As Integer = -1
        Private _width As Integer = 75

        Public Property Name As String
        Public Property ColumnEdit As RepositoryItem
        Public ReadOnly Property Format As New FormatInfo
        Public ReadOnly Property OptionsColumn As New TreeListOptionsColumn
        Public ReadOnly Property AppearanceCell As New AppearanceObject
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
        Public Property RowFooterSummary As SummaryItemType
        Public Property RowFooterSummaryStrFormat As String = ""
        Public Property SummaryFooter As SummaryItemType
        Public Property SummaryFooterStrFormat As String = ""

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                Degisti()
            End Set
        End Property

        Public Property FieldName As String
            Get
                Return _fieldName
            End Get
            Set(value As String)
                _fieldName = If(value, "")
                Degisti()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return _width
            End Get
            Set(value As Integer)
                _width = value
                Degisti()
            End Set
        End Property

        ''' <summary>Shown when VisibleIndex is 0 or more; making a hidden column visible puts it last.</summary>
        Public Property Visible As Boolean
            Get
                Return _visibleIndex >= 0
            End Get
            Set(value As Boolean)
                If value = Visible Then Return
                _visibleIndex = If(Not value, -1, If(Tree Is Nothing, 0, Tree.Columns.Where(Function(c) c.Visible).Select(Function(c) c.VisibleIndex + 1).DefaultIfEmpty(0).Max()))
                Degisti()
            End Set
        End Property

        Public Property VisibleIndex As Integer
            Get
                Return _visibleIndex
            End Get
            Set(value As Integer)
                _visibleIndex = Math.Max(value, -1)
                Degisti()
            End Set
        End Property

        Friend Sub GenislikAyarla(value As Integer)
            _width = value
        End Sub

        Private Sub Degisti()
            Tree?.Goster()
        End Sub
    End Class

    Public Class TreeListColumnCollection
        Inherits Collection(Of TreeListColumn)
        Private ReadOnly _tree As TreeList

        Friend Sub New(tree As TreeList)
            _tree = tree
        End Sub

        Public Sub AddRange(columns As TreeListColumn())
            For Each c In columns
                c.Tree = _tree
                Items.Add(c)
            Next
            _tree.Goster()
        End Sub

        Friend Sub Ekle(column As TreeListColumn)
            column.Tree = _tree
            Items.Add(column)
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As TreeListColumn)
            item.Tree = _tree
            MyBase.InsertItem(index, item)
            _tree.Goster()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).Tree = Nothing
            MyBase.RemoveItem(index)
            _tree.Goster()
        End Sub

        Public Function ColumnByFieldName(fieldName As String) As TreeListColumn
            Return If(Items.FirstOrDefault(Function(c) c.FieldName = fieldName), Items.FirstOrDefault(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase)))
        End Function

        ''' <summary>The column showing the field (or, failing that, the column of that name).</summary>
        Default Public Overloads ReadOnly Property Item(fieldName As String) As TreeListColumn
            Get
                Return If(ColumnByFieldName(fieldName), Items.FirstOrDefault(Function(c) c.Name = fieldName))
            End Get
        End Property
    End Class

End Namespace
