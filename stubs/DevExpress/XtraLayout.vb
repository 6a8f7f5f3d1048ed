' Stand-in for DevExpress (DevExpress.XtraLayout, DevExpress.XtraTab): a LayoutControl shows the controls its items
' hold at their own bounds, each with its item text as a label; a tabbed group shows the controls of its selected
' page and a strip to switch pages (with the pages' header buttons). XtraTabControl is a TabControl.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.ButtonPanel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars.Docking2010

Namespace DevExpress.XtraLayout

    Public Class LayoutControl
        Inherits Panel
        Implements ISupportInitialize

        ''' <summary>The labels and tab strips the stand-in added.</summary>
        Private ReadOnly _made As New List(Of Control)

        Public Property Root As LayoutControlGroup

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' <summary>
        ''' Labels and tab strips are rebuilt only here and on a tab switch. Items added to Root
        ''' afterwards stay unlabelled until Arrange runs again, whereas the real LayoutControl
        ''' updates its layout as its items change.
        ''' </summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Arrange()
        End Sub

        ''' <summary>Shows or hides the item controls (by selected tab pages) and puts the item labels and tab strips beside them.</summary>
        Friend Sub Arrange()
            For Each c In _made
                c.Dispose()
            Next
            _made.Clear()
            If Root IsNot Nothing Then ArrangeGroup(Root, True)
        End Sub

        Private Sub ArrangeGroup(group As LayoutControlGroup, shown As Boolean)
            group.Owner = Me
            For Each item In group.Items
                If TypeOf item Is TabbedControlGroup Then
                    ArrangeTabs(DirectCast(item, TabbedControlGroup), shown)
                ElseIf TypeOf item Is LayoutControlGroup Then
                    ArrangeGroup(DirectCast(item, LayoutControlGroup), shown)
                ElseIf TypeOf item Is LayoutControlItem Then
                    ArrangeItem(DirectCast(item, LayoutControlItem), shown)
                End If
            Next
        End Sub

        Private Sub ArrangeItem(item As LayoutControlItem, shown As Boolean)
            Dim c = item.Control
            If c Is Nothing Then Return
            c.Visible = shown
            If Not shown OrElse Not item.TextVisible OrElse String.IsNullOrEmpty(item.Text) Then Return
            Dim font = If(item.AppearanceItemCaption.Font, Me.Font)
            Dim width = If(item.TextSize.Width > 0, item.TextSize.Width, TextRenderer.MeasureText(item.Text, font).Width)
            Dim label As New Label With {.Text = item.Text, .Font = font, .AutoEllipsis = True, .TextAlign = ContentAlignment.MiddleLeft}
            label.SetBounds(c.Left - width - 8, c.Top, width + 6, Math.Min(c.Height, 24))
            Controls.Add(label)
            _made.Add(label)
        End Sub

        Private Sub ArrangeTabs(tabs As TabbedControlGroup, shown As Boolean)
            tabs.Owner = Me
            If tabs.SelectedTabPage Is Nothing AndAlso tabs.TabPages.Count > 0 Then tabs.SetSelected(DirectCast(tabs.TabPages(0), LayoutControlGroup))
            For Each page In tabs.TabPages.OfType(Of LayoutControlGroup)()
                ArrangeGroup(page, shown AndAlso page Is tabs.SelectedTabPage)
            Next
            If Not shown Then Return
            Dim all = tabs.TabPages.OfType(Of LayoutControlGroup)().SelectMany(Function(p) ControlsOf(p)).ToList()
            If all.Count = 0 Then Return
            Dim left = all.Min(Function(c) c.Left), top = all.Min(Function(c) c.Top), right = all.Max(Function(c) c.Right)
            Dim strip As New FlowLayoutPanel With {.Bounds = New Rectangle(left, Math.Max(0, top - 28), right - left, 26), .WrapContents = False}
            For Each page In tabs.TabPages.OfType(Of LayoutControlGroup)()
                Dim p = page
                Dim tab As New RadioButton With {.Text = page.Text, .Appearance = Appearance.Button, .AutoSize = True, .Checked = page Is tabs.SelectedTabPage,
                                                 .Name = page.Name, .Tag = page}
                AddHandler tab.Click, Sub() tabs.SelectedTabPage = p
                strip.Controls.Add(tab)
                For Each hb In page.CustomHeaderButtons.OfType(Of DevExpress.XtraEditors.ButtonsPanelControl.GroupBoxButton)().Where(Function(b) b.Visible)
                    Dim pressed = hb
                    Dim btn As New Button With {.Text = hb.Caption, .AutoSize = True, .Enabled = hb.Enabled, .TabStop = False}
                    AddHandler btn.Click, Sub() p.PerformClick(pressed)
                    strip.Controls.Add(btn)
                Next
            Next
            Controls.Add(strip)
            _made.Add(strip)
        End Sub

        Private Shared Function ControlsOf(group As LayoutControlGroup) As IEnumerable(Of Control)
            Dim list As New List(Of Control)
            For Each item In group.Items
                If TypeOf item Is LayoutControlItem AndAlso DirectCast(item, LayoutControlItem).Control IsNot Nothing Then list.Add(DirectCast(item, LayoutControlItem).Control)
                If TypeOf item Is LayoutControlGroup Then list.AddRange(ControlsOf(DirectCast(item, LayoutControlGroup)))
                If TypeOf item Is TabbedControlGroup Then
                    For Each page In DirectCast(item, TabbedControlGroup).TabPages.OfType(Of LayoutControlGroup)()
                        list.AddRange(ControlsOf(page))
                    Next
                End If
            Next
            Return list
        End Function
    End Class

    Public Class LayoutControlItemImageOptions
        Public Property Image As Image
    End Class

    Public Class BaseLayoutItem
        Inherits Component
        Implements ISupportInitialize

        Friend Owner As LayoutControl

        Public Property Name As String = ""
        Public Property Text As String = ""
        Public Property TextVisible As Boolean = True
        Public Property TextSize As Size
        Public Property Location As Point
        Public Property Size As Size
        Public Property Padding As Utils.Padding
        Public Property AllowHotTrack As Boolean = True
        Public Property ShowInCustomizationForm As Boolean = True
        Public ReadOnly Property AppearanceItemCaption As New AppearanceObject
        Public ReadOnly Property ImageOptions As New LayoutControlItemImageOptions

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class LayoutControlItem
        Inherits BaseLayoutItem
        Public Property Control As Control
    End Class

    Public Class EmptySpaceItem
        Inherits BaseLayoutItem
    End Class

    Public Class LayoutGroupItemCollection
        Inherits Collection(Of BaseLayoutItem)

        Public Sub AddRange(items As BaseLayoutItem())
            For Each i In items
                Add(i)
            Next
        End Sub
    End Class

    ''' <summary>A group of items; its CustomHeaderButtons raise CustomButtonClick.</summary>
    Public Class LayoutControlGroup
        Inherits BaseLayoutItem

        Public Event CustomButtonClick(sender As Object, e As BaseButtonEventArgs)

        Public Sub New()
            CustomHeaderButtons = New DevExpress.XtraEditors.ButtonsPanelControl.ButtonCollection(Sub()
                                                                           End Sub)
        End Sub

        Public ReadOnly Property Items As New LayoutGroupItemCollection
        Public ReadOnly Property CustomHeaderButtons As DevExpress.XtraEditors.ButtonsPanelControl.ButtonCollection
        Public ReadOnly Property CaptionImageOptions As New LayoutControlItemImageOptions
        Public Property HeaderButtonsLocation As GroupElementLocation
        Public Property GroupBordersVisible As Boolean = True
        Public Property GroupStyle As GroupStyle
        Public Property EnableIndentsWithoutBorders As DefaultBoolean

        ''' <summary>Presses a header button as the user would.</summary>
        Public Sub PerformClick(button As IBaseButton)
            RaiseEvent CustomButtonClick(Me, New BaseButtonEventArgs(button))
        End Sub
    End Class

    Public Class TabbedGroupsCollection
        Inherits Collection(Of BaseLayoutItem)

        Public Sub AddRange(items As BaseLayoutItem())
            For Each i In items
                Add(i)
            Next
        End Sub
    End Class

    ''' <summary>Pages (groups) of which only the selected one's controls are shown.</summary>
    Public Class TabbedControlGroup
        Inherits BaseLayoutItem
        Private _selected As LayoutControlGroup

        Public ReadOnly Property TabPages As New TabbedGroupsCollection

        Public Property SelectedTabPage As LayoutControlGroup
            Get
                Return _selected
            End Get
            Set(value As LayoutControlGroup)
                ' Unlike the real TabbedControlGroup, switching pages here raises no
                ' SelectedPageChanged or SelectedPageChanging event; it only rearranges the owning
                ' LayoutControl. Before the first Arrange, Owner is still Nothing, so the switch
                ' changes only the stored page.
                If value Is _selected Then Return
                _selected = value
                Owner?.Arrange()
            End Set
        End Property

        Friend Sub SetSelected(page As LayoutControlGroup)
            _selected = page
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraLayout.Utils

    Public Structure Padding
        Public Sub New(left As Integer, right As Integer, top As Integer, bottom As Integer)
            Me.Left = left
            Me.Right = right
            Me.Top = top
            Me.Bottom = bottom
        End Sub
        Public Property Left As Integer
        Public Property Right As Integer
        Public Property Top As Integer
        Public Property Bottom As Integer
    End Structure

End Namespace

Namespace DevExpress.XtraTab

    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize
        Private _showTabHeader As DefaultBoolean = DefaultBoolean.Default

        Public Property BorderStyle As BorderStyles
        Public Property BorderStylePage As BorderStyles
        Public Shadows ReadOnly Property Appearance As New AppearanceObject

        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                SelectedTab = value
            End Set
        End Property

        ''' <summary>False hides the page headers.</summary>
        Public Property ShowTabHeader As DefaultBoolean
            Get
                Return _showTabHeader
            End Get
            Set(value As DefaultBoolean)
                _showTabHeader = value
                ' The real XtraTabControl hides the headers and shows them again when the value
                ' changes back. Here they are only squeezed to one pixel with flat buttons, and
                ' setting True or Default later leaves them squeezed.
                If value = DefaultBoolean.False Then
                    MyBase.Appearance = TabAppearance.FlatButtons
                    SizeMode = TabSizeMode.Fixed
                    ItemSize = New Size(0, 1)
                End If
            End Set
        End Property

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            Dim page = TryCast(e.Control, XtraTabPage)
            If page IsNot Nothing AndAlso Not page.PageVisible Then page.TakeOut(Me)
        End Sub

        ''' <summary>Holds the hidden pages beside the tab control: they stay on its form, without a header.</summary>
        Friend ReadOnly GizliSayfalar As New TabControl With {.Visible = False}

        Protected Overrides Sub OnParentChanged(e As EventArgs)
            MyBase.OnParentChanged(e)
            Parent?.Controls.Add(GizliSayfalar)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class XtraTabPageImageOptions
        Public Property Image As Image
    End Class

    Public Class PageAppearance
        Public ReadOnly Property Header As New AppearanceObject
    End Class

    ''' <summary>A tab page; PageVisible = False moves it to its tab control's hidden pages, True puts it back at its place.</summary>
    Public Class XtraTabPage
        Inherits TabPage
        Private _visible As Boolean = True
        Private _owner As XtraTabControl
        Private _index As Integer

        Public ReadOnly Property ImageOptions As New XtraTabPageImageOptions
        Public ReadOnly Property Appearance As New PageAppearance

        Public Property PageVisible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                ' A hidden page stays in TabPages on the real XtraTabPage. Here it leaves
                ' TabPages, so the count, indexes and selection of the other pages shift. Shown
                ' again, it returns at its old index, capped at the current count.
                If Not value Then
                    TakeOut(TryCast(Parent, XtraTabControl))
                ElseIf _owner IsNot Nothing AndAlso Parent IsNot _owner Then
                    _owner.TabPages.Insert(Math.Min(_index, _owner.TabPages.Count), Me)
                End If
            End Set
        End Property

        Friend Sub TakeOut(owner As XtraTabControl)
            If owner Is Nothing Then Return
            _owner = owner
            _index = owner.TabPages.IndexOf(Me)
            owner.TabPages.Remove(Me)
            owner.GizliSayfalar.TabPages.Add(Me)
        End Sub
    End Class

End Namespace
