' Stand-in for DevExpress (DevExpress.XtraBars.Ribbon, DevExpress.XtraBars.Docking): a RibbonForm is a Form; a
' RibbonControl is a panel on top showing its pages' group links in one tool strip (clicks and ItemShortcut raise
' ItemClick); dock panels are panels docked to the form side, a tabbed one switching its child panels by a tab strip.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports DevExpress.Utils

Namespace DevExpress.XtraBars.Ribbon

    Public Enum RibbonControlColorScheme
        [Default]
        Blue
    End Enum

    Public Enum RibbonControlStyle
        [Default]
        Office2019
        MacOffice
    End Enum

    <Flags>
    Public Enum RibbonItemStyles
        [Default] = 0
        Large = 1
        SmallWithText = 2
        SmallWithoutText = 4
        All = 7
    End Enum

    Public Enum SearchItemPosition
        [Default]
        Caption
        None
    End Enum

    Public Enum ShowPageHeadersMode
        [Default]
        Show
        Hide
    End Enum

    ''' <summary>
    ''' Ribbon and StatusBar are plain properties here. Setting them does not place the controls on
    ''' the form or merge the ribbon into the caption as DevExpress does, so both must be added to
    ''' Controls as ordinary panels.
    ''' </summary>
    Public Class RibbonForm
        Inherits DevExpress.XtraEditors.XtraForm
        Public Property Ribbon As RibbonControl
        Public Property StatusBar As RibbonStatusBar
    End Class

    Public Class RibbonOptionsTouch
        Public Property ShowTouchUISelectorInSearchMenu As Boolean
    End Class

    Public Class RibbonQuickAccessToolbar
        Public Property ShowCustomizeItem As Boolean = True
    End Class

    Public Class RibbonPageGroup
        Inherits Component
        Public Property Name As String = ""
        Public Property Text As String = ""
        Public Property AllowTextClipping As Boolean = True
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
    End Class

    Public Class RibbonPageGroupCollection
        Inherits Collection(Of RibbonPageGroup)

        Public Sub AddRange(groups As RibbonPageGroup())
            For Each g In groups
                Add(g)
            Next
        End Sub
    End Class

    Public Class RibbonPage
        Inherits Component
        Public Property Name As String = ""
        Public Property Text As String = ""
        Public ReadOnly Property Groups As New RibbonPageGroupCollection
    End Class

    Public Class RibbonPageCollection
        Inherits Collection(Of RibbonPage)

        Public Sub AddRange(pages As RibbonPage())
            For Each p In pages
                Add(p)
            Next
        End Sub
    End Class

    ''' <summary>Shows (at EndInit) the links of all pages in one tool strip, groups split by separators; runs the items' shortcuts on the form.</summary>
    Public Class RibbonControl
        Inherits Panel
        Implements ISupportInitialize

        Private _strip As ToolStrip
        Private _hooked As Form

        Public Sub New()
            Dock = DockStyle.Top
            Height = 32
        End Sub

        Public ReadOnly Property Items As New BarItems
        Public ReadOnly Property Pages As New RibbonPageCollection
        Public ReadOnly Property ExpandCollapseItem As New BarButtonItem With {.Name = "ExpandCollapseItem", .Visibility = BarItemVisibility.Never}
        Public ReadOnly Property SearchEditItem As New BarEditItem With {.Name = "SearchEditItem", .Visibility = BarItemVisibility.Never}
        Public ReadOnly Property OptionsTouch As New RibbonOptionsTouch
        Public ReadOnly Property Toolbar As New RibbonQuickAccessToolbar
        Public Property StatusBar As RibbonStatusBar
        Public Property MaxItemId As Integer
        Public Property ColorScheme As RibbonControlColorScheme
        Public Property RibbonStyle As RibbonControlStyle
        Public Property SearchItemPosition As SearchItemPosition
        Public Property ShowPageHeadersMode As ShowPageHeadersMode
        Public Property AllowMdiChildButtons As Boolean = True
        Public Property AllowMinimizeRibbon As Boolean = True
        Public Property ShowApplicationButton As DefaultBoolean
        Public Property ShowDisplayOptionsMenuButton As DefaultBoolean
        Public Property ShowExpandCollapseButton As DefaultBoolean
        Public Property ShowMoreCommandsButton As DefaultBoolean
        Public Property ShowPageHeadersInFormCaption As DefaultBoolean
        Public Property ShowToolbarCustomizeItem As Boolean = True

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' <summary>
        ''' This builds the strip only on the first call and reads Pages at that moment, so links,
        ''' groups or pages added afterwards never appear. All pages' links are also shown in one
        ''' row, whereas the DevExpress ribbon shows page tabs with one page's groups at a time and
        ''' follows later changes to its links.
        ''' </summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If _strip IsNot Nothing Then Return
            _strip = New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden, .Dock = DockStyle.Fill, .ImageScalingSize = New Size(24, 24)}
            For Each page In Pages
                For Each group In page.Groups
                    Dim first = True
                    For Each info In group.ItemLinks
                        Dim link As New LinkPersistInfo(info.Item, info.BeginGroup OrElse (first AndAlso _strip.Items.Count > 0))
                        BarItem.AddTo(_strip.Items, link)
                        first = False
                    Next
                Next
            Next
            Controls.Add(_strip)
            Height = Math.Max(_strip.PreferredSize.Height, 32)
        End Sub

        Protected Overrides Sub OnParentChanged(e As EventArgs)
            MyBase.OnParentChanged(e)
            Dim frm = FindForm()
            If frm Is Nothing OrElse frm Is _hooked Then Return
            _hooked = frm
            frm.KeyPreview = True
            AddHandler frm.KeyDown, Sub(s, k) BarItem.RunShortcut(Items, k)
        End Sub
    End Class

    Public Class RibbonStatusBar
        Inherits Panel

        Public Sub New()
            Dock = DockStyle.Bottom
            Height = 24
        End Sub

        Public Property Ribbon As RibbonControl
    End Class

End Namespace

Namespace DevExpress.XtraBars.Docking

    Public Enum DockingStyle
        Float
        Top
        Bottom
        Left
        Right
        Fill
    End Enum

    Public Enum TabsPosition
        Bottom
        Top
        Left
        Right
    End Enum

    Public Class DockingOptions
        Public Property ShowCloseButton As Boolean = True
        Public Property ShowMaximizeButton As Boolean = True
    End Class

    Public Class DockPanelImageOptions
        Public Property Image As Image
    End Class

    Public Class ReadOnlyPanelCollection
        Inherits Collection(Of DockPanel)

        Public Sub AddRange(panels As DockPanel())
            For Each p In panels
                Add(p)
            Next
        End Sub
    End Class

    Public Class TopZIndexControlsCollection
        Inherits Collection(Of String)

        Public Sub AddRange(names As String())
            For Each n In names
                Add(n)
            Next
        End Sub
    End Class

    ''' <summary>
    ''' This manager docks nothing: Form, RootPanels and EndInit have no effect, and each DockPanel
    ''' places itself through its own Dock property. In DevExpress the manager arranges its root
    ''' panels on the form.
    ''' </summary>
    Public Class DockManager
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property Form As Control
        Public Property MenuManager As Object
        Public Property Style As Docking2010.Views.DockingViewStyle
        Public ReadOnly Property DockingOptions As New DockingOptions
        Public ReadOnly Property RootPanels As New ReadOnlyPanelCollection
        Public ReadOnly Property TopZIndexControls As New TopZIndexControlsCollection

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>The client area of a dock panel.</summary>
    Public Class ControlContainer
        Inherits Panel

        Public Sub New()
            Dock = DockStyle.Fill
        End Sub
    End Class

    ''' <summary>A panel docked to a side of its parent, captioned by Text; a Tabbed one shows one child panel at a time.</summary>
    Public Class DockPanel
        Inherits Panel

        Private _dock As DockingStyle
        Private _active As DockPanel
        Private _tabs As FlowLayoutPanel

        Public Property ID As Guid
        Public Property DockVertical As DefaultBoolean
        Public Property FloatVertical As Boolean
        Public Property OriginalSize As Size
        Public Property SavedDock As DockingStyle
        Public Property SavedIndex As Integer
        Public Property Tabbed As Boolean
        Public Property TabsPosition As TabsPosition
        Public ReadOnly Property ImageOptions As New DockPanelImageOptions

        Public Shadows Property Dock As DockingStyle
            Get
                Return _dock
            End Get
            Set(value As DockingStyle)
                ' Float has no window in this stub. It maps to DockStyle.None and leaves the panel
                ' where it is in its parent, while DevExpress shows a floating panel in its own
                ' window.
                _dock = value
                MyBase.Dock = If(value = DockingStyle.Left, DockStyle.Left, If(value = DockingStyle.Right, DockStyle.Right, If(value = DockingStyle.Top, DockStyle.Top,
                              If(value = DockingStyle.Bottom, DockStyle.Bottom, If(value = DockingStyle.Fill, DockStyle.Fill, DockStyle.None)))))
            End Set
        End Property

        Public Property ActiveChild As DockPanel
            Get
                Return _active
            End Get
            Set(value As DockPanel)
                _active = value
                ShowTabs()
            End Set
        End Property

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If TypeOf e.Control Is DockPanel Then ShowTabs()
        End Sub

        Private Sub ShowTabs()
            Dim children = Controls.OfType(Of DockPanel)().ToList()
            If Not Tabbed OrElse children.Count = 0 Then Return
            If _active Is Nothing OrElse Not children.Contains(_active) Then _active = children(0)
            If _tabs Is Nothing Then
                _tabs = New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 26, .WrapContents = False}
                Controls.Add(_tabs)
            End If
            _tabs.Controls.Clear()
            For Each child In children
                Dim c = child
                Dim tab As New RadioButton With {.Text = c.Text, .Appearance = Appearance.Button, .AutoSize = True, .Checked = c Is _active, .Name = c.Name}
                AddHandler tab.Click, Sub() ActiveChild = c
                _tabs.Controls.Add(tab)
                c.Visible = c Is _active
            Next
            _tabs.SendToBack()
            _active.BringToFront()
        End Sub
    End Class

End Namespace
