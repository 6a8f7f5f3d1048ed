' Stand-in for DevExpress (DevExpress.XtraBars, .Docking2010): a BarManager shows each Bar as a ToolStrip in its
' dock control; a bar item raises ItemClick when clicked, by PerformClick() or by its ItemShortcut pressed on the form.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports DevExpress.XtraEditors.ButtonPanel

Namespace DevExpress.XtraBars

    Public Enum BarDockStyle
        None
        Left
        Top
        Right
        Bottom
        Standalone
    End Enum

    <Flags>
    Public Enum BarCanDockStyle
        None = 0
        Floating = 1
        Left = 2
        Top = 4
        Right = 8
        Bottom = 16
        Standalone = 32
        All = 63
    End Enum

    Public Enum BarItemVisibility
        Always
        Never
        OnlyInCustomizing
        OnlyInRuntime
    End Enum

    Public Enum BarItemLinkAlignment
        [Default]
        Left
        Right
    End Enum

    Public Enum BarItemPaintStyle
        Standard
        Caption
        CaptionInMenu
        CaptionGlyph
    End Enum

    Public Enum BarItemCaptionAlignment
        [Default]
        Left
        Top
        Right
        Bottom
    End Enum

    <Flags>
    Public Enum BarLinkUserDefines
        None = 0
        Caption = 1
        Glyph = 2
        PaintStyle = 4
        Width = 8
    End Enum

    Public Class BarShortcut
        Public Sub New(key As Keys)
            Me.Key = key
        End Sub
        Public ReadOnly Property Key As Keys
    End Class

    ''' <summary>
    ''' This stub's arguments carry only the item; DevExpress's ItemClickEventArgs also gives the
    ''' Link that was clicked.
    ''' </summary>
    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As BarItem
    End Class

    Public Class BarItemImageOptions
        Public Property Image As Image
        Public Property LargeImage As Image
    End Class

    ''' <summary>A bar command. Each place it is shown is a ToolStripItem named like the item, with the item as Tag.</summary>
    Public Class BarItem
        Inherits Component

        Friend Manager As BarManager
        Private ReadOnly _links As New List(Of ToolStripItem)
        ''' <summary>The separators drawn before this item's links (its group starts there); hidden with the item.</summary>
        Friend ReadOnly Separators As New List(Of ToolStripSeparator)
        Private _caption As String = ""
        Private _enabled As Boolean = True
        Private _visibility As BarItemVisibility

        Public Property Name As String = ""
        Public Property Id As Integer
        Public Property Tag As Object
        Public Property ItemShortcut As BarShortcut
        Public Property Alignment As BarItemLinkAlignment
        Public Property CaptionAlignment As BarItemCaptionAlignment
        Public Property Description As String = ""
        Public Property PaintStyle As BarItemPaintStyle
        Public Property RibbonStyle As Ribbon.RibbonItemStyles = Ribbon.RibbonItemStyles.All
        Public Property SuperTip As DevExpress.Utils.SuperToolTip
        ''' <summary>
        ''' Only Image is used, and it is copied onto a link once, when AddLink creates the link, so
        ''' a later change does not reach links already built and LargeImage is never shown;
        ''' DevExpress redraws links when the item's images change.
        ''' </summary>
        Public ReadOnly Property ImageOptions As New BarItemImageOptions

        Public Event ItemClick(sender As Object, e As ItemClickEventArgs)

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                ShowState()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                ShowState()
            End Set
        End Property

        Public Property Visibility As BarItemVisibility
            Get
                Return _visibility
            End Get
            Set(value As BarItemVisibility)
                _visibility = value
                ShowState()
            End Set
        End Property

        ''' <summary>Clicks the item as the user would: raises ItemClick unless the item is disabled.</summary>
        Public Sub PerformClick()
            If _enabled Then RaiseEvent ItemClick(If(CObj(Manager), Me), New ItemClickEventArgs(Me))
        End Sub

        ''' <summary>Clicks the enabled, shown item whose ItemShortcut is the key pressed.</summary>
        Friend Shared Sub RunShortcut(items As IEnumerable(Of BarItem), e As KeyEventArgs)
            For Each item In items
                If item.ItemShortcut Is Nothing OrElse item.ItemShortcut.Key = Keys.None OrElse item.ItemShortcut.Key <> e.KeyData Then Continue For
                If Not item.Enabled OrElse Not item.Shown Then Continue For
                e.Handled = True
                e.SuppressKeyPress = True
                item.PerformClick()
                Return
            Next
        End Sub

        Friend ReadOnly Property Shown As Boolean
            Get
                Return _visibility <> BarItemVisibility.Never AndAlso _visibility <> BarItemVisibility.OnlyInCustomizing
            End Get
        End Property

        Friend Overridable Function CreateLink() As ToolStripItem
            Dim link As New ToolStripButton
            AddHandler link.Click, Sub() PerformClick()
            Return link
        End Function

        ''' <summary>Puts a link to the item at the end of a bar or menu, after a separator when it begins a group.</summary>
        Friend Shared Sub AddTo(items As ToolStripItemCollection, info As LinkPersistInfo)
            If info.Item Is Nothing Then Return
            If info.BeginGroup AndAlso items.Count > 0 Then
                Dim separator As New ToolStripSeparator
                info.Item.Separators.Add(separator)
                items.Add(separator)
            End If
            items.Add(info.Item.AddLink())
        End Sub

        ''' <summary>A new ToolStripItem showing this item.</summary>
        Friend Function AddLink() As ToolStripItem
            Dim link = CreateLink()
            link.Name = Name
            link.Tag = Me
            link.Image = ImageOptions.Image
            If Alignment = BarItemLinkAlignment.Right Then link.Alignment = ToolStripItemAlignment.Right
            _links.Add(link)
            ShowState()
            Return link
        End Function

        Private Sub ShowState()
            For Each link In _links
                link.Text = _caption
                link.Enabled = _enabled
                link.Visible = Shown
            Next
            For Each separator In Separators
                separator.Visible = Shown
            Next
        End Sub
    End Class

    Public Class BarButtonItem
        Inherits BarItem
    End Class

    Public Class BarLargeButtonItem
        Inherits BarButtonItem
    End Class

    Public Class BarItemAppearances
        Public ReadOnly Property Normal As New DevExpress.Utils.AppearanceObject
    End Class

    ''' <summary>A caption on a bar; it raises ItemClick like a button.</summary>
    Public Class BarStaticItem
        Inherits BarItem
        Public ReadOnly Property ItemAppearance As New BarItemAppearances
        Public ReadOnly Property ItemInMenuAppearance As New BarItemAppearances
    End Class

    ''' <summary>An editor on a bar; shown as its caption (the repository item is kept, not drawn).</summary>
    Public Class BarEditItem
        Inherits BarItem
        ''' <summary>
        ''' DevExpress builds a working editor from this repository item inside the bar, EditWidth
        ''' pixels wide; in this stub neither Edit nor EditWidth is read.
        ''' </summary>
        Public Property Edit As DevExpress.XtraEditors.Repository.RepositoryItem
        Public Property EditWidth As Integer
    End Class

    ''' <summary>The links of a ribbon page group.</summary>
    Public Class BarItemLinkCollection
        Inherits Collection(Of LinkPersistInfo)

        Public Overloads Sub Add(item As BarItem)
            Add(New LinkPersistInfo(item))
        End Sub

        Public Overloads Sub Add(item As BarItem, beginGroup As Boolean)
            Add(New LinkPersistInfo(item, beginGroup))
        End Sub
    End Class

    ''' <summary>A drop-down of other items.</summary>
    Public Class BarSubItem
        Inherits BarItem

        Public ReadOnly Property LinksPersistInfo As New LinksInfo
        Public Property AllowDrawArrow As DevExpress.Utils.DefaultBoolean

        Friend Overrides Function CreateLink() As ToolStripItem
            Dim link As New ToolStripDropDownButton
            For Each info In LinksPersistInfo
                AddTo(link.DropDownItems, info)
            Next
            Return link
        End Function
    End Class

    ''' <summary>One link of a bar or sub-menu to an item.</summary>
    Public Class LinkPersistInfo
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub

        Public Sub New(item As BarItem, beginGroup As Boolean)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub

        ''' <summary>
        ''' userDefines and paintStyle are ignored in this stub, so the link always takes the item's
        ''' own caption and paint style.
        ''' </summary>
        Public Sub New(userDefines As BarLinkUserDefines, item As BarItem, paintStyle As BarItemPaintStyle)
            Me.Item = item
        End Sub

        ''' <summary>
        ''' Only item and beginGroup are kept in this stub; DevExpress gives the link its own
        ''' caption, visibility, width and paint style from these arguments where userDefines names
        ''' them.
        ''' </summary>
        Public Sub New(userDefines As BarLinkUserDefines, item As BarItem, caption As String, beginGroup As Boolean, mostRecentlyUsed As Boolean,
                       visible As Boolean, width As Integer, shortcut As Object, paintStyle As BarItemPaintStyle)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub

        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property BeginGroup As Boolean
    End Class

    Public Class LinksInfo
        Inherits Collection(Of LinkPersistInfo)

        Public Sub AddRange(links As LinkPersistInfo())
            For Each l In links
                Add(l)
            Next
        End Sub
    End Class

    Public Class OptionsBar
        Public Property AllowQuickCustomization As Boolean = True
        Public Property DrawDragBorder As Boolean = True
        Public Property DrawBorder As Boolean = True
        Public Property UseWholeRow As Boolean
        Public Property MultiLine As Boolean
        Public Property MinHeight As Integer
        Public Property DrawSizeGrip As Boolean
        Public Property RotateWhenVertical As Boolean = True
    End Class

    Public Class Bar
        Friend Strip As ToolStrip

        Public Property BarName As String = ""
        Public Property Text As String = ""
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public Property DockStyle As BarDockStyle
        Public Property CanDockStyle As BarCanDockStyle = BarCanDockStyle.All
        Public Property FloatLocation As Point
        Public Property FloatSize As Size
        Public Property StandaloneBarDockControl As StandaloneBarDockControl
        Public ReadOnly Property LinksPersistInfo As New LinksInfo
        Public ReadOnly Property OptionsBar As New OptionsBar
    End Class

    Public Class Bars
        Inherits Collection(Of Bar)

        Public Sub AddRange(bars As Bar())
            For Each b In bars
                Add(b)
            Next
        End Sub
    End Class

    Public Class BarItems
        Inherits Collection(Of BarItem)
        Private ReadOnly _manager As BarManager

        Friend Sub New(manager As BarManager)
            _manager = manager
        End Sub

        Friend Sub New()
        End Sub

        Public Sub AddRange(items As BarItem())
            For Each i In items
                Add(i)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As BarItem)
            item.Manager = _manager
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    Public Class BarDockControls
        Inherits Collection(Of BarDockControl)
    End Class

    ''' <summary>The place a docked bar is shown in.</summary>
    Public Class BarDockControl
        Inherits Panel
        Public Property Manager As BarManager
    End Class

    Public Class StandaloneBarDockControl
        Inherits BarDockControl
    End Class

    ''' <summary>
    ''' Shows its Bars (at EndInit) in their dock controls and runs the items' shortcuts: it sets KeyPreview on
    ''' the form and clicks the enabled, shown item whose ItemShortcut matches the key pressed.
    ''' </summary>
    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize

        Private _hooked As Form
        Private _waiting As Boolean

        Public Sub New()
            Items = New BarItems(Me)
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            container.Add(Me)
        End Sub

        Public ReadOnly Property Bars As New Bars
        Public ReadOnly Property DockControls As New BarDockControls
        Public ReadOnly Property Items As BarItems
        Public Property Form As Control
        Public Property MaxItemId As Integer
        Public Property MainMenu As Bar
        Public Property AllowCustomization As Boolean = True
        Public Property DockManager As Docking.DockManager
        Public ReadOnly Property RepositoryItems As New DevExpress.XtraEditors.Repository.RepositoryItemCollection

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            For Each bar In Bars
                If bar.Strip Is Nothing Then ShowBar(bar)
            Next
            HookForm()
        End Sub

        Private Sub ShowBar(bar As Bar)
            Dim host As Control
            If bar.DockStyle = BarDockStyle.Standalone Then
                host = bar.StandaloneBarDockControl
            Else
                ' In this stub every style other than Bottom, Left and Right, None included, goes
                ' to the Top dock control, and DockRow, DockCol and FloatLocation are not read, so
                ' bars sit in the order of Bars; DevExpress floats a bar docked None and places
                ' docked bars by DockRow and DockCol.
                Dim dock = If(bar.DockStyle = BarDockStyle.Bottom, DockStyle.Bottom, If(bar.DockStyle = BarDockStyle.Left, DockStyle.Left,
                              If(bar.DockStyle = BarDockStyle.Right, DockStyle.Right, DockStyle.Top)))
                host = DockControls.FirstOrDefault(Function(d) Not TypeOf d Is StandaloneBarDockControl AndAlso d.Dock = dock)
            End If
            If host Is Nothing Then Return
            bar.Strip = New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden, .Dock = DockStyle.Top, .Name = bar.BarName, .CanOverflow = True}
            For Each info In bar.LinksPersistInfo
                BarItem.AddTo(bar.Strip.Items, info)
            Next
            host.Controls.Add(bar.Strip)
            Dim height = host.Controls.OfType(Of ToolStrip)().Sum(Function(s) s.PreferredSize.Height)
            If host.Dock <> DockStyle.Left AndAlso host.Dock <> DockStyle.Right AndAlso host.Height < height Then host.Height = height
        End Sub

        Private Sub HookForm()
            Dim frm = TryCast(Form, Form)
            If frm Is Nothing AndAlso Form IsNot Nothing Then frm = Form.FindForm()
            If frm Is Nothing Then frm = DockControls.Select(Function(d) d.FindForm()).FirstOrDefault(Function(f) f IsNot Nothing)
            If frm Is Nothing Then
                If Form IsNot Nothing AndAlso Not _waiting Then AddHandler Form.ParentChanged, Sub() HookForm()
                _waiting = True
                Return
            End If
            If frm Is _hooked Then Return
            _hooked = frm
            frm.KeyPreview = True
            AddHandler frm.KeyDown, AddressOf FormKeyDown
        End Sub

        Private Sub FormKeyDown(sender As Object, e As KeyEventArgs)
            BarItem.RunShortcut(Items, e)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraBars.Docking2010

    Public Enum ButtonStyle
        PushButton
        CheckButton
    End Enum

    Public Class BaseButtonEventArgs
        Inherits EventArgs
        Public Sub New(button As IBaseButton)
            Me.Button = button
        End Sub
        Public ReadOnly Property Button As IBaseButton
    End Class

End Namespace

Namespace DevExpress.XtraBars.Docking2010.Views

    Public Enum DockingViewStyle
        [Default]
        Classic
        Light
    End Enum

End Namespace
