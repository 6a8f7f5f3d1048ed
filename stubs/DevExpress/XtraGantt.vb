' Stand-in for DevExpress (DevExpress.XtraGantt): no scheduling. A GanttControl is the TreeList of its tasks with a
' chart beside it: for each shown row a bar from the start to the finish field (and the baseline fields), drawn
' after CustomTaskDisplayText and CustomDrawTask; hovering a bar raises TaskToolTipShowing.
Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraGantt.Chart.Item.Task
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraGantt

    ''' <summary>
    ''' Unlike DevExpress's GanttControl, the chart here is a plain panel that repaints one bar per
    ''' shown row. It draws no dependency lines, no progress and no milestone or summary shapes, so
    ''' every task with both dates is the same rectangle. Bars cannot be dragged or resized whatever
    ''' OptionsBehavior or OptionsCustomization say.
    ''' </summary>
    Public Class GanttChartMappings
        Public Property TextFieldName As String = ""
        Public Property StartDateFieldName As String = ""
        Public Property FinishDateFieldName As String = ""
        Public Property BaselineStartDateFieldName As String = ""
        Public Property BaselineFinishDateFieldName As String = ""
        ''' <summary>
        ''' This is stored only. The chart here draws no dependency lines from it, unlike
        ''' DevExpress.
        ''' </summary>
        Public Property PredecessorsFieldName As String = ""
    End Class

    ''' <summary>The tree's key and parent fields.</summary>
    Public Class GanttTreeListMappings
        Private ReadOnly _owner As TreeList

        Friend Sub New(owner As TreeList)
            _owner = owner
        End Sub

        Public Property KeyFieldName As String
            Get
                Return _owner.KeyFieldName
            End Get
            Set(value As String)
                _owner.KeyFieldName = value
            End Set
        End Property

        Public Property ParentFieldName As String
            Get
                Return _owner.ParentFieldName
            End Get
            Set(value As String)
                _owner.ParentFieldName = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The chart painting here never reads these. Each task is drawn with its own
    ''' CustomDrawTaskEventArgs.Appearance, falling back to fixed colors, so setting Appearance.Task
    ''' here does not color the bars, unlike DevExpress.
    ''' </summary>
    Public Class GanttControlAppearanceCollection
        Public ReadOnly Property HeaderPanel As New AppearanceObject
        Public ReadOnly Property Milestone As New AppearanceObject
        Public ReadOnly Property Row As New AppearanceObject
        Public ReadOnly Property SummaryTask As New AppearanceObject
        Public ReadOnly Property Task As New AppearanceObject
    End Class

    Public Class GanttControlOptionsBehavior
        Public Property [ReadOnly] As Boolean
    End Class

    Public Class GanttControlOptionsCustomization
        Public Property AllowModifyTasks As DefaultBoolean
    End Class

    Public Class GanttControlOptionsView
        Inherits TreeListOptionsView
        Public Property ShowBaselines As Boolean = True
        Public Property ShowHorzLines As Boolean = True
    End Class

    ''' <summary>A task: a node of the gantt control's tree.</summary>
    Public Class GanttControlNode
        Inherits TreeListNode

        Friend Sub New(tree As TreeList, id As Integer, row As Object)
            MyBase.New(tree, id, row)
        End Sub
    End Class

    Public Class CustomTaskDisplayTextEventArgs
        Inherits EventArgs
        Friend Sub New(node As GanttControlNode)
            Me.Node = node
        End Sub
        Public ReadOnly Property Node As GanttControlNode
        Public Property LeftText As String = ""
        Public Property InsideText As String = ""
        Public Property RightText As String = ""
    End Class

    Public Class GanttTaskToolTipShowingEventArgs
        Inherits EventArgs
        Friend Sub New(node As GanttControlNode, text As String)
            Me.Node = node
            Me.Text = text
        End Sub
        Public ReadOnly Property Node As GanttControlNode
        Public Property Text As String
    End Class

    ''' <summary>One task being drawn; the Draw methods draw the default parts, Handled skips the default drawing.</summary>
    Public Class CustomDrawTaskEventArgs
        Inherits EventArgs
        Private ReadOnly _texts As CustomTaskDisplayTextEventArgs

        Friend Sub New(node As GanttControlNode, cache As GraphicsCache, info As GanttChartTaskInfo, texts As CustomTaskDisplayTextEventArgs, duration As TimeSpan?)
            Me.Node = node
            Me.Cache = cache
            Me.Info = info
            Me.Duration = duration
            _texts = texts
        End Sub

        Public ReadOnly Property Node As GanttControlNode
        Public ReadOnly Property Cache As GraphicsCache
        Public ReadOnly Property Info As GanttChartTaskInfo
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property Duration As TimeSpan?
        ''' <summary>
        ''' This is never set here, so it is always 0. DevExpress fills it from the task's progress
        ''' field, and this stub's ChartMappings has no such field.
        ''' </summary>
        Public ReadOnly Property Progress As Double
        Public Property Handled As Boolean

        ''' <summary>
        ''' The progress argument is ignored and the whole bar is filled with one color. DevExpress
        ''' also draws the completed part.
        ''' </summary>
        Public Sub DrawShape(bounds As RectangleF, progress As Double)
            Cache.FillRectangle(If(Appearance.BackColor.IsEmpty, Color.SteelBlue, Appearance.BackColor), bounds)
            Cache.DrawRectangle(bounds.X, bounds.Y, bounds.Width, bounds.Height, If(Appearance.BorderColor.IsEmpty, Color.Navy, Appearance.BorderColor), 1)
        End Sub

        Public Sub DrawBaseline(bounds As RectangleF)
            Cache.FillRectangle(If(Appearance.BaselineColor.IsEmpty, Color.Gray, Appearance.BaselineColor), bounds)
        End Sub

        Public Sub DrawLeftText()
            DrawText(_texts.LeftText, Info.ShapeBounds.Left, True)
        End Sub

        Public Sub DrawInsideText()
            If _texts.InsideText = "" Then Return
            Using b As New SolidBrush(If(Appearance.ForeColor.IsEmpty, Color.White, Appearance.ForeColor))
                Cache.Graphics.DrawString(_texts.InsideText, SystemFonts.DefaultFont, b, Info.ShapeBounds)
            End Using
        End Sub

        Public Sub DrawRightText()
            DrawText(_texts.RightText, Info.ShapeBounds.Right, False)
        End Sub

        ''' <summary>
        ''' Both link-point methods have empty bodies here, while DevExpress draws the task's
        ''' connector points.
        ''' </summary>
        Public Sub DrawLeftLinkPoint()
        End Sub

        Public Sub DrawRightLinkPoint()
        End Sub

        Private Sub DrawText(text As String, x As Single, leftOf As Boolean)
            If String.IsNullOrEmpty(text) Then Return
            Dim f = SystemFonts.DefaultFont
            Dim w = Cache.Graphics.MeasureString(text, f).Width
            Dim y = Info.RowBounds.Top + (Info.RowBounds.Height - f.Height) / 2.0F
            Cache.Graphics.DrawString(text, f, SystemBrushes.ControlText, If(leftOf, x - w - 4, x + 4), y)
        End Sub

        Friend Sub DrawDefault(showBaseline As Boolean)
            If showBaseline AndAlso Info.BaselineStartDate.HasValue AndAlso Info.BaselineFinishDate.HasValue Then DrawBaseline(Info.BaselineBounds)
            If Duration.HasValue Then DrawShape(Info.ShapeBounds, Progress)
            DrawLeftText()
            DrawInsideText()
            DrawRightText()
        End Sub
    End Class

    ''' <summary>
    ''' The task tree (the TreeList) with the chart on its right, the splitter at SplitterPosition. The chart draws
    ''' the rows the tree shows, from the first date (or SetTimelineVisibleRange) to the last.
    ''' </summary>
    Public Class GanttControl
        Inherits TreeList

        Private ReadOnly _chart As New GanttChart
        Private ReadOnly _tip As New ToolTip
        Private _tipNode As TreeListNode
        Private _from, _to As Date?
        Private _splitter As Integer

        Public Event CustomDrawTask(sender As Object, e As CustomDrawTaskEventArgs)
        Public Event CustomTaskDisplayText(sender As Object, e As CustomTaskDisplayTextEventArgs)
        Public Event TaskToolTipShowing(sender As Object, e As GanttTaskToolTipShowingEventArgs)

        Public Sub New()
            TreeListMappings = New GanttTreeListMappings(Me)
            _chart.Dock = DockStyle.Right
            _chart.BackColor = SystemColors.Window
            Controls.Add(New Splitter With {.Dock = DockStyle.Right})
            Controls.Add(_chart)
            AddHandler _chart.Paint, AddressOf ChartPaint
            AddHandler _chart.MouseMove, AddressOf ChartMouseMove
            Dim grid = Controls.OfType(Of DataGridView)().FirstOrDefault()
            If grid IsNot Nothing Then
                AddHandler grid.Scroll, Sub() _chart.Invalidate()
                AddHandler grid.RowsAdded, Sub() _chart.Invalidate()
                AddHandler grid.RowsRemoved, Sub() _chart.Invalidate()
            End If
        End Sub

        Public ReadOnly Property ChartMappings As New GanttChartMappings
        Public ReadOnly Property TreeListMappings As GanttTreeListMappings
        ''' <summary>
        ''' This shadows TreeList.OptionsView, so these settings stay separate from the tree's own
        ''' options. ChartPaint copies only AutoWidth to the base options, so the other TreeList
        ''' view settings made here do not reach the tree, unlike DevExpress, where there is a
        ''' single options object.
        ''' </summary>
        Public Shadows ReadOnly Property OptionsView As New GanttControlOptionsView
        Public Shadows ReadOnly Property OptionsBehavior As New GanttControlOptionsBehavior
        Public Shadows ReadOnly Property OptionsCustomization As New GanttControlOptionsCustomization
        Public Shadows ReadOnly Property Appearance As New GanttControlAppearanceCollection
        Public Property MenuManager As Object
        Public Property RowHeight As Integer

        ''' <summary>The width of the tree part; the chart takes the rest.</summary>
        Public Property SplitterPosition As Integer
            Get
                Return _splitter
            End Get
            Set(value As Integer)
                _splitter = value
                PlaceChart()
            End Set
        End Property

        Public Sub SetTimelineVisibleRange(start As Date, finish As Date)
            _from = start
            _to = finish
            _chart.Invalidate()
        End Sub

        ''' <summary>The data source row of a node (its Id is the row's index).</summary>
        Public Function GetDataRecordByNode(node As TreeListNode) As Object
            If node Is Nothing OrElse DataSource Is Nothing Then Return Nothing
            Dim rows = ListOf(DataSource)
            Return If(node.Id >= 0 AndAlso node.Id < rows.Count, rows(node.Id), Nothing)
        End Function

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            PlaceChart()
        End Sub

        Private Sub PlaceChart()
            If _chart Is Nothing Then Return
            Dim w = If(_splitter > 0, ClientSize.Width - _splitter - 4, ClientSize.Width \ 2)
            _chart.Width = Math.Max(w, 100)
            _chart.Invalidate()
        End Sub

        ''' <summary>The tree's nodes are tasks.</summary>
        Friend Overrides Function YeniDugum(id As Integer, row As Object) As TreeListNode
            Return New GanttControlNode(Me, id, row)
        End Function

        Private Shared Function AsDate(value As Object) As Date?
            If TypeOf value Is Date Then Return DirectCast(value, Date)
            Dim d As Date
            If value IsNot Nothing AndAlso value IsNot DBNull.Value AndAlso Date.TryParse(value.ToString(), d) Then Return d
            Return Nothing
        End Function

        ''' <summary>The tree's shown rows: each node with its bounds in the chart.</summary>
        Private Function ShownRows() As List(Of KeyValuePair(Of TreeListNode, Rectangle))
            Dim list As New List(Of KeyValuePair(Of TreeListNode, Rectangle))
            Dim grid = Controls.OfType(Of DataGridView)().FirstOrDefault()
            If grid IsNot Nothing Then
                For i = 0 To grid.Rows.Count - 1
                    Dim node = TryCast(grid.Rows(i).Tag, TreeListNode)
                    Dim r = grid.GetRowDisplayRectangle(i, False)
                    If node IsNot Nothing AndAlso r.Height > 0 Then list.Add(New KeyValuePair(Of TreeListNode, Rectangle)(node, New Rectangle(0, grid.Top + r.Top, _chart.Width, r.Height)))
                Next
            End If
            If list.Count > 0 Then Return list
            Dim h = If(RowHeight > 0, RowHeight, 22)
            Dim ekle As Action(Of TreeListNodes) = Sub(nodes)
                                                       For Each n In nodes
                                                           list.Add(New KeyValuePair(Of TreeListNode, Rectangle)(n, New Rectangle(0, 24 + list.Count * h, _chart.Width, h)))
                                                           If n.Expanded Then ekle(n.Nodes)
                                                       Next
                                                   End Sub
            ekle(Nodes)
            Return list
        End Function

        Private Function Range() As (Start As Date, Finish As Date)
            If _from.HasValue AndAlso _to.HasValue AndAlso _to.Value > _from.Value Then Return (_from.Value, _to.Value)
            Dim dates = TumDugumler().SelectMany(Function(n) {AsDate(n.GetValue(ChartMappings.StartDateFieldName)), AsDate(n.GetValue(ChartMappings.FinishDateFieldName))}).
                Where(Function(d) d.HasValue).Select(Function(d) d.Value).ToList()
            If dates.Count = 0 Then Return (Date.Today, Date.Today.AddDays(7))
            Dim a = dates.Min(), b = dates.Max()
            Return (a, If(b > a, b, a.AddDays(1)))
        End Function

        Private Function BarBounds(row As Rectangle, start As Date?, finish As Date?, range As (Start As Date, Finish As Date), top As Single, height As Single) As RectangleF
            If Not start.HasValue OrElse Not finish.HasValue Then Return RectangleF.Empty
            Dim scale = (_chart.Width - 20) / (range.Finish - range.Start).TotalMinutes
            Dim x1 = CSng(10 + (start.Value - range.Start).TotalMinutes * scale), x2 = CSng(10 + (finish.Value - range.Start).TotalMinutes * scale)
            Return New RectangleF(x1, top, Math.Max(x2 - x1, 1), height)
        End Function

        Private Sub ChartPaint(sender As Object, e As PaintEventArgs)
            MyBase.OptionsView.AutoWidth = OptionsView.AutoWidth
            Dim rg = Range()
            Dim cache As New GraphicsCache(e.Graphics)
            e.Graphics.DrawString(rg.Start.ToString("dd.MM.yyyy HH:mm") & "  —  " & rg.Finish.ToString("dd.MM.yyyy HH:mm"), SystemFonts.DefaultFont, SystemBrushes.GrayText, 4, 4)
            For Each row In ShownRows()
                Dim node = DirectCast(row.Key, GanttControlNode)
                Dim r = row.Value
                If OptionsView.ShowHorzLines Then e.Graphics.DrawLine(SystemPens.ControlLight, 0, r.Bottom - 1, _chart.Width, r.Bottom - 1)
                Dim start = AsDate(node.GetValue(ChartMappings.StartDateFieldName)), finish = AsDate(node.GetValue(ChartMappings.FinishDateFieldName))
                Dim bStart = AsDate(node.GetValue(ChartMappings.BaselineStartDateFieldName)), bFinish = AsDate(node.GetValue(ChartMappings.BaselineFinishDateFieldName))
                Dim info As New GanttChartTaskInfo With {.RowBounds = r, .BaselineStartDate = bStart, .BaselineFinishDate = bFinish,
                    .ShapeBounds = BarBounds(r, start, finish, rg, r.Top + 4, r.Height - 10), .BaselineBounds = BarBounds(r, bStart, bFinish, rg, r.Bottom - 5, 3)}
                If bStart.HasValue AndAlso bFinish.HasValue Then info.BaselineDuration = bFinish.Value - bStart.Value
                Dim texts As New CustomTaskDisplayTextEventArgs(node) With {.RightText = Convert.ToString(node.GetValue(ChartMappings.TextFieldName))}
                RaiseEvent CustomTaskDisplayText(Me, texts)
                Dim args As New CustomDrawTaskEventArgs(node, cache, info, texts, If(start.HasValue AndAlso finish.HasValue, finish.Value - start.Value, New TimeSpan?))
                RaiseEvent CustomDrawTask(Me, args)
                If Not args.Handled Then args.DrawDefault(OptionsView.ShowBaselines)
            Next
        End Sub

        Private Sub ChartMouseMove(sender As Object, e As MouseEventArgs)
            Dim rg = Range()
            Dim over As TreeListNode = Nothing
            For Each row In ShownRows()
                If Not row.Value.Contains(e.Location) Then Continue For
                Dim shape = BarBounds(row.Value, AsDate(row.Key.GetValue(ChartMappings.StartDateFieldName)), AsDate(row.Key.GetValue(ChartMappings.FinishDateFieldName)), rg, row.Value.Top, row.Value.Height)
                If shape.Contains(e.Location) Then over = row.Key
            Next
            If over Is _tipNode Then Return
            _tipNode = over
            If over Is Nothing Then
                _tip.SetToolTip(_chart, Nothing)
                Return
            End If
            Dim node = DirectCast(over, GanttControlNode)
            Dim args As New GanttTaskToolTipShowingEventArgs(node, Convert.ToString(node.GetValue(ChartMappings.TextFieldName)))
            RaiseEvent TaskToolTipShowing(Me, args)
            _tip.SetToolTip(_chart, args.Text)
        End Sub

        Private Class GanttChart
            Inherits Panel
            Public Sub New()
                DoubleBuffered = True
                ResizeRedraw = True
            End Sub
        End Class
    End Class

End Namespace

Namespace DevExpress.XtraGantt.Chart.Item.Task

    Public Class GanttChartTaskInfo
        Public Property RowBounds As Rectangle
        Public Property ShapeBounds As RectangleF
        Public Property BaselineBounds As RectangleF
        Public Property BaselineStartDate As Date?
        Public Property BaselineFinishDate As Date?
        Public Property BaselineDuration As TimeSpan?
    End Class

End Namespace
