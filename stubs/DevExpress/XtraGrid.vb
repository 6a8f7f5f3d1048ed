' Stand-in for DevExpress (DevExpress.XtraGrid): GridControl shows the rows of its MainView in a DataGridView;
' GridView is the row-handle model over the data source (focus, selection, cell values, layout file, Excel export).
' Row handles are positions in the view's current row order (0 .. DataRowCount-1); -1 means no row.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports System.Xml.Linq
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid

    ''' <summary>
    ''' Unlike DevExpress, only the MainView is drawn, through a WinForms DataGridView. There are no
    ''' group rows or new-item row, so every valid handle is a data row and RowCount always equals
    ''' DataRowCount.
    ''' </summary>
    Public Class GridControl
        Inherits Control
        Implements ISupportInitialize

        Friend ReadOnly Grid As New DataGridView
        Friend Initializing As Boolean
        Private _mainView As BaseView
        Private _dataSource As Object
        Private _detay As GridControl

        Public Sub New()
            Grid.Dock = DockStyle.Fill
            Grid.AllowUserToAddRows = False
            Grid.AllowUserToDeleteRows = False
            Grid.AllowUserToOrderColumns = False
            Grid.AutoGenerateColumns = False
            Grid.BackgroundColor = SystemColors.Window
            Grid.VirtualMode = True
            Controls.Add(Grid)
            AddHandler Grid.DoubleClick, Sub() PerformDoubleClick()
            AddHandler Grid.Click, Sub(s, e) OnClick(e)
            AddHandler Grid.KeyDown, Sub(s, e)
                                         OnKeyDown(e)
                                         View?.RaiseKeyDown(e)
                                     End Sub
            AddHandler Grid.DataError, Sub(s, e) e.ThrowException = False
            AddHandler Grid.MouseDown, Sub() View?.SetMouseDown(True)
            AddHandler Grid.MouseUp, Sub() View?.SetMouseDown(False)
            AddHandler Grid.CurrentCellChanged, Sub() View?.OnGridCurrentCellChanged()
            AddHandler Grid.CurrentCellDirtyStateChanged, Sub() View?.OnGridDirty()
            AddHandler Grid.CellValueChanged, Sub(s, e) View?.OnGridCellValueChanged(e)
            AddHandler Grid.CellClick, Sub(s, e) View?.OnGridCellClick(e)
            AddHandler Grid.CellBeginEdit, Sub(s, e) View?.OnGridCellBeginEdit(e)
            AddHandler Grid.CellMouseClick, Sub(s, e) View?.OnGridCellMouseClick(e)
            AddHandler Grid.CellFormatting, Sub(s, e) View?.OnGridCellFormatting(e)
            AddHandler Grid.CellValueNeeded, Sub(s, e) View?.OnGridCellValueNeeded(e)
            AddHandler Grid.CellPainting, Sub(s, e) View?.OnGridCellPainting(e)
            AddHandler Grid.RowPostPaint, Sub(s, e) View?.OnGridRowPostPaint(e)
            AddHandler Grid.ColumnWidthChanged, Sub(s, e) View?.OnGridColumnWidthChanged(e)
            AddHandler Grid.SelectionChanged, Sub() View?.OnGridSelectionChanged()
            AddHandler Grid.DataBindingComplete, Sub() View?.ShowState()
            Size = New Size(400, 200)
        End Sub

        Private ReadOnly Property View As GridView
            Get
                Return TryCast(_mainView, GridView)
            End Get
        End Property

        Public ReadOnly Property RepositoryItems As New RepositoryItemCollection
        Public ReadOnly Property ViewCollection As New ViewRepositoryCollection
        Public ReadOnly Property LevelTree As New GridLevelNode
        Public Property MenuManager As Object

        Public Property MainView As BaseView
            Get
                Return _mainView
            End Get
            Set(value As BaseView)
                _mainView = value
                If value IsNot Nothing Then
                    value.GridControl = Me
                    If _dataSource Is Nothing Then value.Build() Else value.DataChanged()
                End If
            End Set
        End Property

        ''' <summary>A DataTable, DataView, DataSet (first table) or list; the main view shows its rows.</summary>
        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                If value Is _dataSource Then Return
                _dataSource = value
                _mainView?.DataChanged()
            End Set
        End Property

        ''' <summary>Double-clicks the grid as the user would (after focusing a row): raises DoubleClick here and on the main view.</summary>
        Public Sub PerformDoubleClick()
            OnDoubleClick(EventArgs.Empty)
            _mainView?.RaiseDoubleClick()
        End Sub

        ''' <summary>Presses a key on the grid as the user would: raises KeyDown here and on the main view.</summary>
        Public Sub PerformKeyDown(key As Keys)
            Dim e As New KeyEventArgs(key)
            OnKeyDown(e)
            View?.RaiseKeyDown(e)
        End Sub

        ''' <summary>Print preview: a window with the main view's visible columns and rows as display texts.</summary>
        Public Sub ShowPrintPreview()
            Dim cols = View.VisibleColumns.ToList()
            OnizlemeGoster(cols.Select(Function(c) c.HeaderText), Enumerable.Range(0, View.DataRowCount).Select(Function(r) cols.Select(Function(c) CObj(View.GetRowCellDisplayText(r, c))).ToArray()))
        End Sub

        ''' <summary>The first detail level shows the focused master row's child rows (by its RelationName) in a grid below.</summary>
        Friend Sub DetayGoster()
            Dim level = LevelTree.Nodes.FirstOrDefault(Function(n) n.LevelTemplate IsNot Nothing)
            If level Is Nothing Then Return
            If _detay Is Nothing Then
                ' The detail grid is docked under the master and shows only the focused row's
                ' children. DevExpress instead opens a detail inside each expanded master row.
                _detay = New GridControl With {.Dock = DockStyle.Bottom, .Height = Math.Max(Height \ 3, 100)}
                Controls.Add(_detay)
                _detay.MainView = level.LevelTemplate
            End If
            Dim row = TryCast(View.GetRow(View.FocusedRowHandle), DataRowView)
            _detay.DataSource = If(row IsNot Nothing AndAlso row.Row.Table.ChildRelations.Contains(level.RelationName), row.CreateChildView(level.RelationName), Nothing)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            Initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Initializing = False
            _mainView?.Build()
        End Sub
    End Class

    Public Class ViewRepositoryCollection
        Inherits Collection(Of BaseView)

        Public Sub AddRange(views As BaseView())
            For Each v In views
                Add(v)
            Next
        End Sub
    End Class

    ''' <summary>A detail level: the view that shows a master row's child rows of the relation.</summary>
    Public Class GridLevelNode
        Public Property LevelTemplate As BaseView
        Public Property RelationName As String
        Public ReadOnly Property Nodes As New GridLevelNodeCollection
    End Class

    Public Class GridLevelNodeCollection
        Inherits Collection(Of GridLevelNode)

        Public Sub AddRange(nodes As GridLevelNode())
            For Each n In nodes
                Add(n)
            Next
        End Sub
    End Class

    Public Class GridSummaryItem
        Public Property SummaryType As DevExpress.Data.SummaryItemType
        Public Property FieldName As String
        Public Property DisplayFormat As String
    End Class

    Public Class GridColumnSummaryItem
        Inherits GridSummaryItem

        Public Sub New(summaryType As DevExpress.Data.SummaryItemType, fieldName As String, displayFormat As String)
            Me.SummaryType = summaryType
            Me.FieldName = fieldName
            Me.DisplayFormat = displayFormat
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Columns

    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property [ReadOnly] As Boolean
        Public Property AllowFocus As Boolean = True
        Public Property ShowInCustomizationForm As Boolean = True
    End Class

    ''' <summary>A column: the FieldName it shows, Caption, Visible/VisibleIndex, Width and the in-cell editor (ColumnEdit).</summary>
    Public Class GridColumn
        Friend View As GridView
        Private _caption As String = ""
        Private _fieldName As String = ""
        Private _width As Integer = 75
        Private _visible As Boolean
        Private _order As Double
        Private _columnEdit As RepositoryItem

        Public Property Name As String = ""
        Public ReadOnly Property OptionsColumn As New OptionsColumn
        Public ReadOnly Property Summary As New GridColumnSummaryItemCollection
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property GroupFormat As New FormatInfo
        Public ReadOnly Property AppearanceCell As New AppearanceObject
        Public ReadOnly Property AppearanceHeader As New AppearanceObject

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                Changed()
            End Set
        End Property

        Public Property FieldName As String
            Get
                Return _fieldName
            End Get
            Set(value As String)
                _fieldName = If(value, "")
                Changed()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return _width
            End Get
            Set(value As Integer)
                _width = value
                Changed()
            End Set
        End Property

        Public Property ColumnEdit As RepositoryItem
            Get
                Return _columnEdit
            End Get
            Set(value As RepositoryItem)
                _columnEdit = value
                Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                If value = _visible Then Return
                _visible = value
                If value Then _order = Integer.MaxValue
                Changed()
            End Set
        End Property

        ''' <summary>Position among the visible columns, -1 when hidden. Setting n moves the column to position n.</summary>
        Public Property VisibleIndex As Integer
            Get
                If Not _visible Then Return -1
                Return If(View Is Nothing, CInt(_order), View.VisibleColumns.IndexOf(Me))
            End Get
            Set(value As Integer)
                If value < 0 Then
                    _visible = False
                Else
                    View?.NumberVisibleColumns(Me)
                    _visible = True
                    _order = value - 0.5
                End If
                Changed()
            End Set
        End Property

        Friend ReadOnly Property Order As Double
            Get
                Return _order
            End Get
        End Property

        Friend Sub SetOrder(value As Double)
            _order = value
        End Sub

        Friend Sub SetWidthFromGrid(value As Integer)
            _width = value
        End Sub

        Friend ReadOnly Property HeaderText As String
            Get
                Return If(_caption.Trim() = "", _fieldName, _caption)
            End Get
        End Property

        ''' <summary>A text editor with a button drawn in the cell (a pure ButtonEdit, not a list editor).</summary>
        Friend ReadOnly Property HasCellButton As Boolean
            Get
                Return _columnEdit IsNot Nothing AndAlso _columnEdit.GetType() Is GetType(RepositoryItemButtonEdit) AndAlso
                    DirectCast(_columnEdit, RepositoryItemButtonEdit).TextEditStyle <> TextEditStyles.HideTextEditor
            End Get
        End Property

        Private Sub Changed()
            View?.ColumnChanged()
        End Sub
    End Class

    Public Class GridColumnCollection
        Inherits Collection(Of GridColumn)
        Private ReadOnly _view As GridView

        Friend Sub New(view As GridView)
            _view = view
        End Sub

        ''' <summary>The column showing the field (or, failing that, the column of that name).</summary>
        Default Public Overloads ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                Return If(ColumnByFieldName(fieldName), Me.FirstOrDefault(Function(c) c.Name = fieldName))
            End Get
        End Property

        Public Function ColumnByFieldName(fieldName As String) As GridColumn
            Return If(Me.FirstOrDefault(Function(c) c.FieldName = fieldName), Me.FirstOrDefault(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase)))
        End Function

        Public Sub AddRange(columns As GridColumn())
            For Each c In columns
                Add(c)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As GridColumn)
            item.View = _view
            MyBase.InsertItem(index, item)
            _view.ColumnChanged()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).View = Nothing
            MyBase.RemoveItem(index)
            _view.ColumnChanged()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _view.ColumnChanged()
        End Sub
    End Class

    Public Class GridColumnReadOnlyCollection
        Inherits ReadOnlyCollection(Of GridColumn)

        Friend Sub New(columns As IList(Of GridColumn))
            MyBase.New(columns)
        End Sub
    End Class

    Public Class GridColumnSummaryItemCollection
        Inherits Collection(Of GridSummaryItem)

        Public Sub AddRange(items As GridSummaryItem())
            For Each i In items
                Add(i)
            Next
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Base

    ''' <summary>A view of a GridControl; only the control's MainView is shown.</summary>
    Public Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Friend Initializing As Boolean

        Public Property Name As String
        Public Property GridControl As GridControl

        Public Event DoubleClick As EventHandler
        Public Event KeyDown As KeyEventHandler
        Public Event DataSourceChanged As EventHandler

        Friend Sub RaiseDoubleClick()
            RaiseEvent DoubleClick(Me, EventArgs.Empty)
        End Sub

        Friend Sub RaiseKeyDown(e As KeyEventArgs)
            RaiseEvent KeyDown(Me, e)
        End Sub

        Protected Sub RaiseDataSourceChanged()
            RaiseEvent DataSourceChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>The DataGridView that shows this view, when it is its control's main view.</summary>
        Friend ReadOnly Property Grid As DataGridView
            Get
                Return If(GridControl IsNot Nothing AndAlso GridControl.MainView Is Me, GridControl.Grid, Nothing)
            End Get
        End Property

        Friend Overridable Sub DataChanged()
        End Sub

        Friend Overridable Sub Build()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            Initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Initializing = False
            Build()
        End Sub
    End Class

    Public Class CellValueChangedEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, column As GridColumn, value As Object)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.Value = value
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Value As Object
    End Class

    Public Class CustomColumnDisplayTextEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, column As GridColumn, value As Object, displayText As String)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.Value = value
            Me.DisplayText = displayText
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Value As Object
        Public Property DisplayText As String
    End Class

    Public Class FocusedRowChangedEventArgs
        Inherits EventArgs
        Public Sub New(prevFocusedRowHandle As Integer, focusedRowHandle As Integer)
            Me.PrevFocusedRowHandle = prevFocusedRowHandle
            Me.FocusedRowHandle = focusedRowHandle
        End Sub
        Public ReadOnly Property PrevFocusedRowHandle As Integer
        Public ReadOnly Property FocusedRowHandle As Integer
    End Class

    Public Class FocusedRowObjectChangedEventArgs
        Inherits EventArgs
        Public Sub New(focusedRowHandle As Integer, row As Object)
            Me.FocusedRowHandle = focusedRowHandle
            Me.Row = row
        End Sub
        Public ReadOnly Property FocusedRowHandle As Integer
        Public ReadOnly Property Row As Object
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid

    Public Enum GridMultiSelectMode
        RowSelect
        CellSelect
        CheckBoxRowSelect
    End Enum

    Public Enum DrawFocusRectStyle
        None
        CellFocus
        RowFocus
        RowFullFocus
    End Enum

    ''' <summary>
    ''' GridView reads only ShowIndicator, ShowColumnHeaders and ColumnAutoWidth from these options.
    ''' It draws no group panel, footer summaries, auto-filter row, preview or view caption, unlike
    ''' DevExpress.
    ''' </summary>
    Public Class GridOptionsView
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowIndicator As Boolean = True
        Public Property ShowFooter As Boolean
        Public Property ShowAutoFilterRow As Boolean
        Public Property ColumnAutoWidth As Boolean = True
        Public Property ShowColumnHeaders As Boolean = True
        Public Property ShowVerticalLines As DefaultBoolean
        Public Property ShowHorizontalLines As DefaultBoolean
        Public Property ShowPreview As Boolean
        Public Property ShowViewCaption As Boolean
        Public Property EnableAppearanceOddRow As Boolean
        Public Property ColumnHeaderAutoHeight As DefaultBoolean = DefaultBoolean.Default
        Public Property EnableAppearanceEvenRow As Boolean
        Public Property RowAutoHeight As Boolean
    End Class

    Public Class GridOptionsBehavior
        Public Property Editable As Boolean = True
        Public Property [ReadOnly] As Boolean
    End Class

    Public Class GridOptionsCustomization
        Public Property AllowFilter As Boolean = True
        Public Property AllowGroup As Boolean = True
        Public Property AllowSort As Boolean = True
    End Class

    Public Class GridOptionsSelection
        Public Property MultiSelect As Boolean
        Public Property MultiSelectMode As GridMultiSelectMode
        ''' <summary>With CheckBoxRowSelect: the Boolean field that holds each row's check.</summary>
        Public Property CheckBoxSelectorField As String = ""
        Public Property CheckBoxSelectorColumnWidth As Integer
        Public Property EnableAppearanceFocusedCell As Boolean = True
    End Class

    Public Class GridOptionsEditForm
        Public Property PopupEditFormWidth As Integer
    End Class

    Public Class GridOptionsFilter
        Public Property AllowFilterEditor As Boolean = True
    End Class

    Public Class GridOptionsMenu
        Public Property EnableColumnMenu As Boolean = True
    End Class

    Public Class GridOptionsNavigation
        Public Property EnterMoveNextColumn As Boolean
    End Class

    Public Class GridViewAppearances
        Public ReadOnly Property HeaderPanel As New AppearanceObject
        Public ReadOnly Property FocusedRow As New AppearanceObject
        Public ReadOnly Property SelectedRow As New AppearanceObject
        Public ReadOnly Property EvenRow As New AppearanceObject
        Public ReadOnly Property OddRow As New AppearanceObject
        Public ReadOnly Property Row As New AppearanceObject
        Public ReadOnly Property Preview As New AppearanceObject
        Public ReadOnly Property RowSeparator As New AppearanceObject
        Public ReadOnly Property ViewCaption As New AppearanceObject
    End Class

    Public Class RowStyleEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer)
            Me.RowHandle = rowHandle
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Appearance As New AppearanceObject
    End Class

    Public Class RowCellStyleEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, column As GridColumn)
            Me.RowHandle = rowHandle
            Me.Column = column
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Appearance As New AppearanceObject
    End Class

    Public Class RowIndicatorCustomDrawEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer)
            Me.RowHandle = rowHandle
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Info As New DevExpress.Utils.Drawing.IndicatorObjectInfoArgs
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property Handled As Boolean
    End Class

    ''' <summary>
    ''' The grid view: rows of the control's DataSource by handle, with focus, selection (also the check-box
    ''' selector, optionally stored in CheckBoxSelectorField), cell read/write, layout file and export.
    ''' </summary>
    Public Class GridView
        Inherits BaseView

        Private Const Selector As String = "__selector"
        Private _list As IList = New List(Of Object)
        Private _focused As Integer = -1
        Private ReadOnly _selected As New HashSet(Of Object)
        ''' <summary>True while the view itself writes to the DataGridView, so its events are not taken as the user's.</summary>
        Private _syncing As Boolean
        Private _mouseDown As Boolean
        Private _focusedColumn As GridColumn

        Public Sub New()
            Columns = New GridColumnCollection(Me)
        End Sub

        Public ReadOnly Property Columns As GridColumnCollection
        Public ReadOnly Property OptionsView As New GridOptionsView
        Public ReadOnly Property OptionsBehavior As New GridOptionsBehavior
        Public ReadOnly Property OptionsSelection As New GridOptionsSelection
        Public ReadOnly Property OptionsEditForm As New GridOptionsEditForm
        Public ReadOnly Property OptionsFilter As New GridOptionsFilter
        Public ReadOnly Property OptionsMenu As New GridOptionsMenu
        Public ReadOnly Property OptionsNavigation As New GridOptionsNavigation
        Public ReadOnly Property OptionsCustomization As New GridOptionsCustomization
        Public ReadOnly Property Appearance As New GridViewAppearances
        Public Property BorderStyle As BorderStyles
        Public Property CustomizationFormBounds As Rectangle
        Public Property PreviewFieldName As String = ""
        Public Property ViewCaption As String = ""
        Public Property ViewCaptionHeight As Integer = -1
        Public Property ColumnPanelRowHeight As Integer = -1
        Public Property RowHeight As Integer = -1
        Public Property IndicatorWidth As Integer = -1
        Public Property FocusRectStyle As DrawFocusRectStyle
        Public Property LevelIndent As Integer
        Public Property PreviewIndent As Integer

        Public Event CellValueChanged(sender As Object, e As CellValueChangedEventArgs)
        Public Event FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs)
        Public Event FocusedRowObjectChanged(sender As Object, e As FocusedRowObjectChangedEventArgs)
        Public Event SelectionChanged(sender As Object, e As DevExpress.Data.SelectionChangedEventArgs)
        Public Event RowStyle(sender As Object, e As RowStyleEventArgs)
        Public Event CustomDrawRowIndicator(sender As Object, e As RowIndicatorCustomDrawEventArgs)
        Public Event RowCellStyle(sender As Object, e As RowCellStyleEventArgs)
        Public Event CustomColumnDisplayText(sender As Object, e As CustomColumnDisplayTextEventArgs)
        Public Event ShowingEditor(sender As Object, e As CancelEventArgs)

        '--- rows and cells

        Public ReadOnly Property DataRowCount As Integer
            Get
                Return _list.Count
            End Get
        End Property

        Public ReadOnly Property RowCount As Integer
            Get
                Return _list.Count
            End Get
        End Property

        Public Function IsDataRow(rowHandle As Integer) As Boolean
            Return rowHandle >= 0 AndAlso rowHandle < _list.Count
        End Function

        Public Function GetRow(rowHandle As Integer) As Object
            Return If(IsDataRow(rowHandle), _list(rowHandle), Nothing)
        End Function

        Public Function GetDataRow(rowHandle As Integer) As DataRow
            Return TryCast(GetRow(rowHandle), DataRowView)?.Row
        End Function

        Public Function GetFocusedDataRow() As DataRow
            Return GetDataRow(FocusedRowHandle)
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            If Not IsDataRow(rowHandle) OrElse String.IsNullOrEmpty(fieldName) Then Return Nothing
            Return FieldOf(_list(rowHandle), fieldName)
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, column As GridColumn) As Object
            Return If(column Is Nothing, Nothing, GetRowCellValue(rowHandle, column.FieldName))
        End Function

        ''' <summary>The text the cell shows: lookup display text, display format, then CustomColumnDisplayText.</summary>
        Public Function GetRowCellDisplayText(rowHandle As Integer, fieldName As String) As String
            Return GetRowCellDisplayText(rowHandle, If(Columns.ColumnByFieldName(fieldName), New GridColumn With {.FieldName = fieldName}))
        End Function

        Public Function GetRowCellDisplayText(rowHandle As Integer, column As GridColumn) As String
            If column Is Nothing Then Return ""
            Return CellText(rowHandle, column, GetRowCellValue(rowHandle, column))
        End Function

        Private Function CellText(rowHandle As Integer, column As GridColumn, value As Object) As String
            Dim lookup = TryCast(column.ColumnEdit, RepositoryItemLookUpEdit)
            Dim text = If(lookup IsNot Nothing, lookup.DisplayText(value), column.DisplayFormat.Format(value))
            Dim e As New CustomColumnDisplayTextEventArgs(rowHandle, column, value, text)
            RaiseEvent CustomColumnDisplayText(Me, e)
            Return If(e.DisplayText, "")
        End Function

        Public Function GetFocusedRowCellValue(fieldName As String) As Object
            Return GetRowCellValue(FocusedRowHandle, fieldName)
        End Function

        Public Function GetFocusedRowCellValue(column As GridColumn) As Object
            Return GetRowCellValue(FocusedRowHandle, column)
        End Function

        ''' <summary>Writes the value into the row's data and raises CellValueChanged.</summary>
        Public Sub SetRowCellValue(rowHandle As Integer, fieldName As String, value As Object)
            SetRowCellValue(rowHandle, If(Columns.ColumnByFieldName(fieldName), New GridColumn With {.FieldName = fieldName}), value)
        End Sub

        Public Sub SetRowCellValue(rowHandle As Integer, column As GridColumn, value As Object)
            If column Is Nothing OrElse Not IsDataRow(rowHandle) Then Return
            If Not SetField(_list(rowHandle), column.FieldName, value) Then Return
            RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(rowHandle, column, value))
        End Sub

        Public Sub SetFocusedRowCellValue(fieldName As String, value As Object)
            SetRowCellValue(FocusedRowHandle, fieldName, value)
        End Sub

        ''' <summary>Appends an empty row to the data and focuses it.</summary>
        Public Sub AddNewRow()
            CloseEditor()
            Dim list = TryCast(_list, IBindingList)
            If list Is Nothing OrElse Not list.AllowNew Then Return
            Dim item = list.AddNew()
            TryCast(item, IEditableObject)?.EndEdit()
            Dim key = KeyOf(item)
            For h = _list.Count - 1 To 0 Step -1
                If KeyOf(_list(h)) Is key Then
                    FocusedRowHandle = h
                    Exit For
                End If
            Next
        End Sub

        ''' <summary>Deletes the row from the data (a DataRow is marked deleted).</summary>
        Public Sub DeleteRow(rowHandle As Integer)
            If Not IsDataRow(rowHandle) Then Return
            CloseEditor()
            Dim prev = _focused
            Dim view = TryCast(_list(rowHandle), DataRowView)
            If view IsNot Nothing Then
                view.Delete()
            ElseIf Not _list.IsFixedSize Then
                _list.RemoveAt(rowHandle)
            End If
            If _focused >= _list.Count Then _focused = _list.Count - 1
            ShowState()
            If rowHandle = prev OrElse prev <> _focused Then RaiseFocusChanged(prev)
        End Sub

        '--- focus

        Public Property FocusedRowHandle As Integer
            Get
                If _focused >= _list.Count Then _focused = _list.Count - 1
                Return _focused
            End Get
            Set(value As Integer)
                CloseEditor()
                If value >= _list.Count Then Return
                ' Any negative handle becomes -1, which means no focused row here. In DevExpress,
                ' negative handles name group rows or the new-item row, and "no row" is
                ' GridControl.InvalidRowHandle.
                If value < 0 Then value = -1
                If value = _focused Then Return
                Dim prev = _focused
                _focused = value
                ShowState()
                RaiseFocusChanged(prev)
            End Set
        End Property

        ''' <summary>The column of the current cell.</summary>
        Public Property FocusedColumn As GridColumn
            Get
                Dim c = Grid?.CurrentCell
                If c IsNot Nothing AndAlso TypeOf Grid.Columns(c.ColumnIndex).Tag Is GridColumn Then Return DirectCast(Grid.Columns(c.ColumnIndex).Tag, GridColumn)
                Return _focusedColumn
            End Get
            Set(value As GridColumn)
                _focusedColumn = value
                Dim g = Grid
                If g Is Nothing OrElse value Is Nothing OrElse _focused < 0 OrElse _focused >= g.Rows.Count Then Return
                Dim c = g.Columns.Cast(Of DataGridViewColumn)().FirstOrDefault(Function(x) x.Tag Is value)
                If c Is Nothing Then Return
                _syncing = True
                Try
                    g.CurrentCell = g(c.Index, _focused)
                Catch
                Finally
                    _syncing = False
                End Try
            End Set
        End Property

        Public Function Focus() As Boolean
            Return GridControl IsNot Nothing AndAlso GridControl.Grid.Focus()
        End Function

        Private Sub RaiseFocusChanged(prev As Integer)
            If GridControl?.MainView Is Me Then GridControl.DetayGoster()
            RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(prev, _focused))
            RaiseEvent FocusedRowObjectChanged(Me, New FocusedRowObjectChangedEventArgs(_focused, GetRow(_focused)))
        End Sub

        '--- selection

        Private ReadOnly Property CheckMode As Boolean
            Get
                Return OptionsSelection.MultiSelect AndAlso OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect
            End Get
        End Property

        Private ReadOnly Property CheckField As String
            Get
                Return If(CheckMode, If(OptionsSelection.CheckBoxSelectorField, ""), "")
            End Get
        End Property

        Private Shared Function KeyOf(item As Object) As Object
            Return If(TypeOf item Is DataRowView, DirectCast(item, DataRowView).Row, item)
        End Function

        ''' <summary>Selected: the focused row without MultiSelect; with it, the rows selected or checked.</summary>
        Public Function IsRowSelected(rowHandle As Integer) As Boolean
            If Not IsDataRow(rowHandle) Then Return False
            If Not OptionsSelection.MultiSelect Then Return rowHandle = FocusedRowHandle
            If CheckField <> "" Then
                Dim v = GetRowCellValue(rowHandle, CheckField)
                Return v IsNot Nothing AndAlso v IsNot DBNull.Value AndAlso (v.ToString() = "True" OrElse v.ToString() = "1")
            End If
            Return _selected.Contains(KeyOf(_list(rowHandle)))
        End Function

        Public Function GetSelectedRows() As Integer()
            Return Enumerable.Range(0, _list.Count).Where(AddressOf IsRowSelected).ToArray()
        End Function

        Public ReadOnly Property SelectedRowsCount As Integer
            Get
                Return GetSelectedRows().Length
            End Get
        End Property

        Public Sub SelectRow(rowHandle As Integer)
            If SetSelected(rowHandle, True) Then RaiseSelectionChanged(CollectionChangeAction.Add, rowHandle)
        End Sub

        Public Sub UnselectRow(rowHandle As Integer)
            If SetSelected(rowHandle, False) Then RaiseSelectionChanged(CollectionChangeAction.Remove, rowHandle)
        End Sub

        Public Sub SelectAll()
            For h = 0 To _list.Count - 1
                SetSelected(h, True)
            Next
            RaiseSelectionChanged(CollectionChangeAction.Refresh, -1)
        End Sub

        Public Sub ClearSelection()
            For h = 0 To _list.Count - 1
                SetSelected(h, False)
            Next
            RaiseSelectionChanged(CollectionChangeAction.Refresh, -1)
        End Sub

        Private Function SetSelected(rowHandle As Integer, selected As Boolean) As Boolean
            If Not OptionsSelection.MultiSelect OrElse Not IsDataRow(rowHandle) OrElse IsRowSelected(rowHandle) = selected Then Return False
            If CheckField <> "" Then
                SetField(_list(rowHandle), CheckField, selected)
            ElseIf selected Then
                _selected.Add(KeyOf(_list(rowHandle)))
            Else
                _selected.Remove(KeyOf(_list(rowHandle)))
            End If
            ShowSelection()
            Return True
        End Function

        Private Sub RaiseSelectionChanged(action As CollectionChangeAction, rowHandle As Integer)
            RaiseEvent SelectionChanged(Me, New DevExpress.Data.SelectionChangedEventArgs(action, rowHandle))
        End Sub

        '--- editing and filters

        ''' <summary>Ends the cell edit in progress and writes it to the row.</summary>
        Public Sub CloseEditor()
            Dim g = Grid
            If g Is Nothing Then Return
            Try
                If g.IsCurrentCellInEditMode Then g.EndEdit()
                If g.DataSource IsNot Nothing AndAlso g.BindingContext IsNot Nothing Then g.BindingContext(g.DataSource).EndCurrentEdit()
            Catch
            End Try
        End Sub

        ''' <summary>Opens the editor of the focused cell.</summary>
        Public Sub ShowEditor()
            Dim g = Grid
            If g IsNot Nothing AndAlso g.CurrentCell IsNot Nothing AndAlso Not g.CurrentCell.ReadOnly Then g.BeginEdit(True)
        End Sub

        Public Function PostEditor() As Boolean
            Dim g = Grid
            If g IsNot Nothing AndAlso g.IsCurrentCellInEditMode Then Return g.CommitEdit(DataGridViewDataErrorContexts.Commit)
            Return True
        End Function

        ''' <summary>
        ''' This always returns True here. DevExpress returns False when the row fails validation.
        ''' </summary>
        Public Function UpdateCurrentRow() As Boolean
            CloseEditor()
            Return True
        End Function

        ''' <summary>The column chooser: ticking a column shows or hides it.</summary>
        Public Sub ShowCustomization()
            SutunSecimiGoster(GridControl, Columns)
        End Sub

        Public Sub ClearColumnsFilter()
            Dim view = TryCast(_list, DataView)
            If view IsNot Nothing AndAlso view.RowFilter <> "" Then view.RowFilter = ""
        End Sub

        ''' <summary>
        ''' This clears the DataView's RowFilter exactly like ClearColumnsFilter. In DevExpress, it
        ''' clears only the find panel's search text and leaves column filters in place.
        ''' </summary>
        Public Sub ClearFindFilter()
            ClearColumnsFilter()
        End Sub

        Public Sub BestFitColumns()
            Dim g = Grid
            If g Is Nothing Then Return
            g.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
            For Each c As DataGridViewColumn In g.Columns
                TryCast(c.Tag, GridColumn)?.SetWidthFromGrid(c.Width)
            Next
        End Sub

        '--- columns

        ''' <summary>The visible columns in their display order.</summary>
        Public ReadOnly Property VisibleColumns As GridColumnReadOnlyCollection
            Get
                Return New GridColumnReadOnlyCollection(Columns.Where(Function(c) c.Visible).Select(Function(c, i) New With {c, i}).
                    OrderBy(Function(x) x.c.Order).ThenBy(Function(x) x.i).Select(Function(x) x.c).ToList())
            End Get
        End Property

        ''' <summary>Numbers the other visible columns 0, 1, 2 ... before the moved one is put at its new place.</summary>
        Friend Sub NumberVisibleColumns(moved As GridColumn)
            Dim i = 0
            For Each c In VisibleColumns()
                If c Is moved Then Continue For
                c.SetOrder(i)
                i += 1
            Next
        End Sub

        Friend Sub ColumnChanged()
            If Not Initializing Then Build()
        End Sub

        Private Function HasField(fieldName As String) As Boolean
            Return FieldType(fieldName) IsNot Nothing
        End Function

        ''' <summary>The type of a field of the rows, Nothing when there is no such field.</summary>
        Private Function FieldType(fieldName As String) As Type
            If String.IsNullOrEmpty(fieldName) Then Return Nothing
            Dim view = TryCast(_list, DataView)
            If view IsNot Nothing Then Return If(view.Table.Columns.Contains(fieldName), view.Table.Columns(fieldName).DataType, Nothing)
            Return ListBindingHelper.GetListItemProperties(_list).Find(fieldName, True)?.PropertyType
        End Function

        Private Function CanEdit(column As GridColumn) As Boolean
            Return OptionsBehavior.Editable AndAlso Not OptionsBehavior.ReadOnly AndAlso column.OptionsColumn.AllowEdit AndAlso Not column.OptionsColumn.ReadOnly AndAlso
                (column.ColumnEdit Is Nothing OrElse Not column.ColumnEdit.ReadOnly) AndAlso HasField(column.FieldName)
        End Function

        '--- the data source and the DataGridView

        Friend Overrides Sub DataChanged()
            Dim source = GridControl?.DataSource
            If TypeOf source Is DataTable Then
                _list = New DataView(DirectCast(source, DataTable))
            ElseIf source Is Nothing Then
                _list = New List(Of Object)
            Else
                _list = ListOf(source)
            End If
            _selected.Clear()
            If Columns.Count = 0 Then
                For Each p As PropertyDescriptor In ListBindingHelper.GetListItemProperties(_list)
                    Columns.Add(New GridColumn With {.FieldName = p.Name, .Caption = p.Name, .Visible = True})
                Next
            End If
            Build()
            Dim prev = _focused
            _focused = If(_list.Count > 0, 0, -1)
            ShowState()
            RaiseDataSourceChanged()
            If prev <> _focused OrElse _focused >= 0 Then RaiseFocusChanged(prev)
        End Sub

        ''' <summary>Rebuilds the DataGridView's columns from the visible GridColumns and binds it to the rows.</summary>
        Friend Overrides Sub Build()
            Dim g = Grid
            If g Is Nothing OrElse Initializing OrElse GridControl.Initializing Then Return
            _syncing = True
            Try
                g.DataSource = Nothing
                g.Columns.Clear()
                g.RowHeadersVisible = OptionsView.ShowIndicator
                g.ColumnHeadersVisible = OptionsView.ShowColumnHeaders
                If IndicatorWidth > 4 Then g.RowHeadersWidth = IndicatorWidth
                g.SelectionMode = DataGridViewSelectionMode.FullRowSelect
                g.MultiSelect = OptionsSelection.MultiSelect AndAlso Not CheckMode
                g.AutoSizeColumnsMode = If(OptionsView.ColumnAutoWidth, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
                If ColumnPanelRowHeight > 4 Then
                    g.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
                    g.ColumnHeadersHeight = ColumnPanelRowHeight
                End If
                If RowHeight > 4 Then g.RowTemplate.Height = RowHeight
                If CheckMode Then
                    g.Columns.Add(New DataGridViewCheckBoxColumn With {.Name = Selector, .HeaderText = "", .ReadOnly = True, .AutoSizeMode = DataGridViewAutoSizeColumnMode.None,
                                  .Width = If(OptionsSelection.CheckBoxSelectorColumnWidth > 0, OptionsSelection.CheckBoxSelectorColumnWidth, 30),
                                  .SortMode = DataGridViewColumnSortMode.NotSortable})
                End If
                For Each col In VisibleColumns()
                    g.Columns.Add(CreateGridColumn(col))
                Next
                g.DataSource = If(_list.Count = 0 AndAlso TypeOf _list Is List(Of Object), Nothing, _list)
            Finally
                _syncing = False
            End Try
            ShowState()
        End Sub

        Private Function CreateGridColumn(col As GridColumn) As DataGridViewColumn
            Dim c As DataGridViewColumn
            Dim button = TryCast(col.ColumnEdit, RepositoryItemButtonEdit)
            Dim type = FieldType(col.FieldName)
            If TypeOf col.ColumnEdit Is RepositoryItemCheckEdit OrElse (col.ColumnEdit Is Nothing AndAlso type Is GetType(Boolean)) Then
                c = New DataGridViewCheckBoxColumn
            ElseIf button IsNot Nothing AndAlso button.TextEditStyle = TextEditStyles.HideTextEditor Then
                Dim first = button.Buttons.FirstOrDefault()
                c = New DataGridViewButtonColumn With {.UseColumnTextForButtonValue = True,
                    .Text = If(first IsNot Nothing AndAlso first.Kind = ButtonPredefines.Delete, "X", If(first?.Caption <> "", first?.Caption, "..."))}
            Else
                c = New DataGridViewTextBoxColumn
            End If
            c.Tag = col
            c.Name = "col" & Columns.IndexOf(col)
            c.HeaderText = col.HeaderText
            If type IsNot Nothing Then c.DataPropertyName = col.FieldName
            If type Is GetType(Date) Then c.DefaultCellStyle.Format = "d"
            c.Width = Math.Max(col.Width, 5)
            c.FillWeight = Math.Max(col.Width, 1)
            c.ReadOnly = Not CanEdit(col)
            If col.DisplayFormat.FormatString <> "" AndAlso Not col.DisplayFormat.FormatString.Contains("{") Then c.DefaultCellStyle.Format = col.DisplayFormat.FormatString
            Return c
        End Function

        ''' <summary>Shows the view's focused row and selection in the DataGridView.</summary>
        Friend Sub ShowState()
            Dim g = Grid
            If g Is Nothing Then Return
            _syncing = True
            Try
                If _focused >= 0 AndAlso _focused < g.Rows.Count Then
                    If g.CurrentCell Is Nothing OrElse g.CurrentCell.RowIndex <> _focused Then
                        Dim ci = If(g.CurrentCell?.ColumnIndex, g.Columns.Cast(Of DataGridViewColumn)().FirstOrDefault(Function(c) c.Visible)?.Index)
                        If ci.HasValue Then g.CurrentCell = g(ci.Value, _focused)
                    End If
                ElseIf _focused < 0 AndAlso g.CurrentCell IsNot Nothing Then
                    g.CurrentCell = Nothing
                    g.ClearSelection()
                End If
            Catch
            Finally
                _syncing = False
            End Try
            ShowSelection()
        End Sub

        Private Sub ShowSelection()
            Dim g = Grid
            If g Is Nothing Then Return
            If Not OptionsSelection.MultiSelect Then Return
            _syncing = True
            Try
                For Each r As DataGridViewRow In g.Rows
                    If CheckMode Then
                        g.InvalidateRow(r.Index)
                    Else
                        r.Selected = IsRowSelected(r.Index)
                    End If
                Next
            Finally
                _syncing = False
            End Try
        End Sub

        Friend Sub SetMouseDown(down As Boolean)
            _mouseDown = down
        End Sub

        Private ReadOnly Property UserActs As Boolean
            Get
                Return Not _syncing AndAlso (_mouseDown OrElse Grid.ContainsFocus)
            End Get
        End Property

        Friend Sub OnGridCurrentCellChanged()
            If Not UserActs Then Return
            Dim r = If(Grid.CurrentCell Is Nothing, -1, Grid.CurrentCell.RowIndex)
            If r = _focused Then Return
            Dim prev = _focused
            _focused = r
            RaiseFocusChanged(prev)
        End Sub

        Friend Sub OnGridSelectionChanged()
            If Not UserActs OrElse Not OptionsSelection.MultiSelect OrElse CheckMode Then Return
            _selected.Clear()
            For Each r As DataGridViewRow In Grid.SelectedRows
                If IsDataRow(r.Index) Then _selected.Add(KeyOf(_list(r.Index)))
            Next
            RaiseSelectionChanged(CollectionChangeAction.Refresh, -1)
        End Sub

        Friend Sub OnGridDirty()
            If Grid.IsCurrentCellDirty AndAlso TypeOf Grid.CurrentCell Is DataGridViewCheckBoxCell Then Grid.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End Sub

        Friend Sub OnGridCellBeginEdit(e As DataGridViewCellCancelEventArgs)
            Dim col = TryCast(Grid.Columns(e.ColumnIndex).Tag, GridColumn)
            If col IsNot Nothing AndAlso Not CanEdit(col) Then e.Cancel = True : Return
            Dim args As New CancelEventArgs
            RaiseEvent ShowingEditor(Me, args)
            If args.Cancel Then e.Cancel = True
        End Sub

        Friend Sub OnGridCellValueChanged(e As DataGridViewCellEventArgs)
            If Not UserActs OrElse e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim col = TryCast(Grid.Columns(e.ColumnIndex).Tag, GridColumn)
            If col IsNot Nothing Then RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(e.RowIndex, col, GetRowCellValue(e.RowIndex, col)))
        End Sub

        Friend Sub OnGridCellClick(e As DataGridViewCellEventArgs)
            If e.ColumnIndex < 0 Then Return
            Dim c = Grid.Columns(e.ColumnIndex)
            If e.RowIndex < 0 Then
                If c.Name = Selector Then
                    If SelectedRowsCount = DataRowCount Then ClearSelection() Else SelectAll()
                End If
                Return
            End If
            FocusedRowHandle = e.RowIndex
            Dim col = TryCast(c.Tag, GridColumn)
            If c.Name = Selector Then
                If IsRowSelected(e.RowIndex) Then UnselectRow(e.RowIndex) Else SelectRow(e.RowIndex)
            ElseIf TypeOf c Is DataGridViewButtonColumn Then
                Dim button = DirectCast(col.ColumnEdit, RepositoryItemButtonEdit)
                button.PerformClick(button.Buttons.FirstOrDefault(Function(b) b.Visible))
            ElseIf Not c.ReadOnly AndAlso Not col.HasCellButton Then
                Grid.BeginEdit(True)
            End If
        End Sub

        ''' <summary>A click on the button drawn at the right of a ButtonEdit cell presses that button.</summary>
        Friend Sub OnGridCellMouseClick(e As DataGridViewCellMouseEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim col = TryCast(Grid.Columns(e.ColumnIndex).Tag, GridColumn)
            If col Is Nothing OrElse Not col.HasCellButton Then Return
            If e.X < Grid.Columns(e.ColumnIndex).Width - 20 Then
                If Not Grid.Columns(e.ColumnIndex).ReadOnly Then Grid.BeginEdit(True)
                Return
            End If
            Dim button = DirectCast(col.ColumnEdit, RepositoryItemButtonEdit)
            button.PerformClick(button.Buttons.FirstOrDefault(Function(b) b.Visible))
        End Sub

        Friend Sub OnGridCellPainting(e As DataGridViewCellPaintingEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim col = TryCast(Grid.Columns(e.ColumnIndex).Tag, GridColumn)
            If col Is Nothing OrElse Not col.HasCellButton Then Return
            e.Paint(e.ClipBounds, DataGridViewPaintParts.All)
            Dim r As New Rectangle(e.CellBounds.Right - 20, e.CellBounds.Y + 2, 18, e.CellBounds.Height - 5)
            ' This always draws a single "..." button whatever the item's Buttons hold, and clicks
            ' go only to the first visible button. DevExpress draws each button of the editor.
            ButtonRenderer.DrawButton(e.Graphics, r, "...", Grid.Font, False, VisualStyles.PushButtonState.Normal)
            e.Handled = True
        End Sub

        ''' <summary>The check-box selector column is unbound: its cells show IsRowSelected.</summary>
        Friend Sub OnGridCellValueNeeded(e As DataGridViewCellValueEventArgs)
            If e.ColumnIndex >= 0 AndAlso Grid.Columns(e.ColumnIndex).Name = Selector Then e.Value = IsRowSelected(e.RowIndex)
        End Sub

        Friend Sub OnGridCellFormatting(e As DataGridViewCellFormattingEventArgs)
            If e.RowIndex < 0 OrElse e.RowIndex >= _list.Count OrElse e.ColumnIndex < 0 Then Return
            Dim col = TryCast(Grid.Columns(e.ColumnIndex).Tag, GridColumn)
            If col IsNot Nothing AndAlso Not TypeOf Grid.Columns(e.ColumnIndex) Is DataGridViewCheckBoxColumn AndAlso Not TypeOf Grid.Columns(e.ColumnIndex) Is DataGridViewButtonColumn Then
                Dim lookup = TryCast(col.ColumnEdit, RepositoryItemLookUpEdit)
                Dim text = If(lookup IsNot Nothing, lookup.DisplayText(e.Value), Nothing)
                Dim args As New CustomColumnDisplayTextEventArgs(e.RowIndex, col, e.Value, If(text, If(TypeOf e.Value Is IFormattable AndAlso e.CellStyle.Format <> "", DirectCast(e.Value, IFormattable).ToString(e.CellStyle.Format, Nothing), If(e.Value Is Nothing OrElse e.Value Is DBNull.Value, "", e.Value.ToString()))))
                RaiseEvent CustomColumnDisplayText(Me, args)
                If lookup IsNot Nothing OrElse CustomColumnDisplayTextEvent IsNot Nothing Then
                    e.Value = args.DisplayText
                    e.FormattingApplied = True
                End If
            End If
            ' RowStyle is raised once per formatted cell, not once per row as in DevExpress. A
            ' handler therefore runs for every cell of a row, and only the BackColor and ForeColor
            ' it sets are applied.
            Dim style As New RowStyleEventArgs(e.RowIndex)
            RaiseEvent RowStyle(Me, style)
            If Not style.Appearance.BackColor.IsEmpty Then e.CellStyle.BackColor = style.Appearance.BackColor
            If Not style.Appearance.ForeColor.IsEmpty Then e.CellStyle.ForeColor = style.Appearance.ForeColor
            If col Is Nothing Then Return
            Dim cell As New RowCellStyleEventArgs(e.RowIndex, col)
            RaiseEvent RowCellStyle(Me, cell)
            If Not cell.Appearance.BackColor.IsEmpty Then e.CellStyle.BackColor = cell.Appearance.BackColor
            If Not cell.Appearance.ForeColor.IsEmpty Then e.CellStyle.ForeColor = cell.Appearance.ForeColor
        End Sub

        Friend Sub OnGridRowPostPaint(e As DataGridViewRowPostPaintEventArgs)
            If Not Grid.RowHeadersVisible Then Return
            ' Handled and Appearance of the args are ignored here. The default row header is
            ' always painted first and only Info.DisplayText is drawn over it, whereas in
            ' DevExpress Handled suppresses the default drawing.
            Dim args As New RowIndicatorCustomDrawEventArgs(e.RowIndex)
            RaiseEvent CustomDrawRowIndicator(Me, args)
            If args.Info.DisplayText <> "" Then
                TextRenderer.DrawText(e.Graphics, args.Info.DisplayText, Grid.Font, New Rectangle(e.RowBounds.X + 2, e.RowBounds.Y, Grid.RowHeadersWidth - 4, e.RowBounds.Height),
                                      SystemColors.ControlText, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
            End If
        End Sub

        Friend Sub OnGridColumnWidthChanged(e As DataGridViewColumnEventArgs)
            If Not _syncing AndAlso Grid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None Then TryCast(e.Column.Tag, GridColumn)?.SetWidthFromGrid(e.Column.Width)
        End Sub

        '--- layout file and export

        ''' <summary>Writes each column's name, field, visibility, position and width to an XML file.</summary>
        Public Sub SaveLayoutToXml(xmlFile As String)
            Dim layout As New XElement("GridLayout",
                Columns.Select(Function(c) New XElement("Column", New XAttribute("Name", c.Name), New XAttribute("FieldName", c.FieldName),
                                                         New XAttribute("Visible", c.Visible), New XAttribute("VisibleIndex", c.VisibleIndex), New XAttribute("Width", c.Width))))
            layout.Save(xmlFile)
        End Sub

        ''' <summary>Reads a file written by SaveLayoutToXml back onto the columns (matched by name, else field).</summary>
        Public Sub RestoreLayoutFromXml(xmlFile As String)
            Dim layout = XElement.Load(xmlFile)
            Dim wasInitializing = Initializing
            Initializing = True
            Try
                For Each x In layout.Elements("Column")
                    Dim name = CStr(x.Attribute("Name"))
                    Dim col = If(Columns.FirstOrDefault(Function(c) c.Name <> "" AndAlso c.Name = name), Columns.ColumnByFieldName(CStr(x.Attribute("FieldName"))))
                    If col Is Nothing Then Continue For
                    col.Width = CInt(x.Attribute("Width"))
                    col.Visible = CBool(x.Attribute("Visible"))
                    If col.Visible Then col.SetOrder(CInt(x.Attribute("VisibleIndex")))
                Next
            Finally
                Initializing = wasInitializing
            End Try
            Build()
        End Sub

        ''' <summary>Writes the visible columns (captions, then one line per row, lookups as their display text) to an xlsx file.</summary>
        Public Sub ExportToXlsx(filePath As String)
            CloseEditor()
            Dim cols = VisibleColumns()
            Using book As New ClosedXML.Excel.XLWorkbook()
                Dim sheet = book.Worksheets.Add("Sheet1")
                For c = 0 To cols.Count - 1
                    sheet.Cell(1, c + 1).Value = cols(c).HeaderText
                    Dim lookup = TryCast(cols(c).ColumnEdit, RepositoryItemLookUpEdit)
                    For r = 0 To _list.Count - 1
                        Dim v = GetRowCellValue(r, cols(c))
                        If lookup IsNot Nothing Then v = lookup.DisplayText(v)
                        sheet.Cell(r + 2, c + 1).Value = If(v Is Nothing OrElse v Is DBNull.Value, "", v)
                    Next
                Next
                book.SaveAs(filePath)
            End Using
        End Sub
    End Class

End Namespace
