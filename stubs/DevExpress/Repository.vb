' Stand-in for DevExpress (DevExpress.XtraEditors.Repository, .Controls, .Mask): the editor settings
' objects ("Properties" of an editor, or a grid column's in-cell editor) and their small helper types.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Mask

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>Editor settings. An editor owns one (its Properties) and re-reads it when a setting changes.</summary>
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize

        Friend Owner As BaseEdit
        Private _readOnly As Boolean

        Public Property Name As String
        Public Property AutoHeight As Boolean = True
        Public Property AllowFocused As Boolean = True
        Public Property BorderStyle As BorderStyles
        ''' <summary>
        ''' Plain property: setting it does not call Changed, so an attached editor is not told,
        ''' whereas DevExpress refreshes the editor when NullText changes.
        ''' </summary>
        Public Property NullText As String = ""
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceFocused As New AppearanceObject
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property EditFormat As New FormatInfo

        Public Property [ReadOnly] As Boolean
            Get
                Return _readOnly
            End Get
            Set(value As Boolean)
                _readOnly = value
                Changed()
            End Set
        End Property

        ''' <summary>Tells the owning editor to show the new settings.</summary>
        Friend Sub Changed()
            If Owner IsNot Nothing Then Owner.ApplyProperties()
        End Sub

        ''' <summary>
        ''' Does nothing, so each setting changed before EndInit still calls Changed at once;
        ''' DevExpress holds such updates until EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Changed()
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Private _maxLength As Integer
        Private _passwordChar As Char
        Private _casing As CharacterCasing

        Public ReadOnly Property Mask As New MaskProperties
        Public ReadOnly Property MaskSettings As New MaskSettings
        Public Property UseMaskAsDisplayFormat As Boolean
        Public Property NullValuePrompt As String = ""
        Public Property BeepOnError As Boolean

        Public Property MaxLength As Integer
            Get
                Return _maxLength
            End Get
            Set(value As Integer)
                _maxLength = value
                Changed()
            End Set
        End Property

        Public Property PasswordChar As Char
            Get
                Return _passwordChar
            End Get
            Set(value As Char)
                _passwordChar = value
                Changed()
            End Set
        End Property

        Public Property CharacterCasing As CharacterCasing
            Get
                Return _casing
            End Get
            Set(value As CharacterCasing)
                _casing = value
                Changed()
            End Set
        End Property
    End Class

    ''' <summary>Settings of a text editor with buttons; raises ButtonClick for the editor (or grid cell) that shows it.</summary>
    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit
        Private _style As TextEditStyles

        Public Event ButtonClick As ButtonPressedEventHandler

        Public Sub New()
            Buttons = New EditorButtonCollection(Me)
        End Sub

        Public ReadOnly Property Buttons As EditorButtonCollection
        Public Property AllowNullInput As DefaultBoolean
        Public Property ValidateOnEnterKey As Boolean

        Public Property TextEditStyle As TextEditStyles
            Get
                Return _style
            End Get
            Set(value As TextEditStyles)
                _style = value
                Changed()
            End Set
        End Property

        ''' <summary>Presses the button as a user would (a grid cell's button, or an editor's).</summary>
        Public Sub PerformClick(button As EditorButton)
            RaiseButtonClick(If(CObj(Owner), Me), New ButtonPressedEventArgs(button))
        End Sub

        Friend Sub RaiseButtonClick(sender As Object, e As ButtonPressedEventArgs)
            RaiseEvent ButtonClick(sender, e)
        End Sub
    End Class

    ''' <summary>Lookup settings: rows of DataSource shown by DisplayMember, valued by ValueMember.</summary>
    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemButtonEdit
        Private _dataSource As Object
        Private _valueMember As String = ""
        Private _displayMember As String = ""

        Public ReadOnly Property Columns As New LookUpColumnInfoCollection
        Public Property AcceptEditorTextAsNewValue As DefaultBoolean
        Public Property PopupSizeable As Boolean = True
        Public Property SuppressMouseEventOnOuterMouseClick As Boolean

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                Changed()
            End Set
        End Property

        Public Property ValueMember As String
            Get
                Return _valueMember
            End Get
            Set(value As String)
                _valueMember = If(value, "")
                Changed()
            End Set
        End Property

        Public Property DisplayMember As String
            Get
                Return _displayMember
            End Get
            Set(value As String)
                _displayMember = If(value, "")
                Changed()
            End Set
        End Property

        Friend Function Rows() As IList
            Return ListOf(_dataSource)
        End Function

        Friend Function ValueAt(row As Object) As Object
            Return FieldOf(row, _valueMember)
        End Function

        Friend Function DisplayAt(row As Object) As String
            Dim v = FieldOf(row, If(_displayMember = "", _valueMember, _displayMember))
            Return If(v Is Nothing OrElse v Is DBNull.Value, "", v.ToString())
        End Function

        ''' <summary>Position of the row whose value equals the given one (numbers and text compare by text), or -1.</summary>
        Friend Function IndexOfValue(value As Object) As Integer
            If value Is Nothing OrElse value Is DBNull.Value Then Return -1
            Dim rows = Me.Rows()
            For i = 0 To rows.Count - 1
                If SameValue(ValueAt(rows(i)), value) Then Return i
            Next
            Return -1
        End Function

        Friend Function DisplayText(value As Object) As String
            Dim i = IndexOfValue(value)
            Return If(i < 0, If(value Is Nothing OrElse value Is DBNull.Value, "", value.ToString()), DisplayAt(Rows()(i)))
        End Function

    End Class

    ''' <summary>Reading and writing rows of a data source (DataTable, DataView, list) by field name.</summary>
    Friend Module DataAccess

        Friend Function SameValue(a As Object, b As Object) As Boolean
            If a Is Nothing OrElse b Is Nothing OrElse a Is DBNull.Value OrElse b Is DBNull.Value Then Return False
            Return a.Equals(b) OrElse a.ToString().Trim() = b.ToString().Trim()
        End Function

        ''' <summary>The rows a data source gives (DataTable, DataView, list).</summary>
        Friend Function ListOf(source As Object) As IList
            If TypeOf source Is String Then Return New List(Of Object)
            If TypeOf source Is DataTable Then Return DirectCast(source, DataTable).DefaultView
            If TypeOf source Is DataSet AndAlso DirectCast(source, DataSet).Tables.Count > 0 Then Return DirectCast(source, DataSet).Tables(0).DefaultView
            If TypeOf source Is IListSource Then Return DirectCast(source, IListSource).GetList()
            If TypeOf source Is IList Then Return DirectCast(source, IList)
            If TypeOf source Is IEnumerable Then Return DirectCast(source, IEnumerable).Cast(Of Object)().ToList()
            Return New List(Of Object)
        End Function

        ''' <summary>A field of a row object: a DataRow/DataRowView column or a property; the row itself for an empty name.</summary>
        Friend Function FieldOf(row As Object, field As String) As Object
            If row Is Nothing Then Return Nothing
            If field = "" Then Return row
            If TypeOf row Is DataRowView Then row = DirectCast(row, DataRowView).Row
            If TypeOf row Is DataRow Then
                Dim r = DirectCast(row, DataRow)
                If Not r.Table.Columns.Contains(field) OrElse r.RowState = DataRowState.Deleted Then Return Nothing
                Return r(field)
            End If
            Dim p = TypeDescriptor.GetProperties(row).Find(field, True)
            Return If(p Is Nothing, Nothing, p.GetValue(row))
        End Function

        ''' <summary>Writes a field of a row object; text is converted to the column's type, empty text or Nothing to DBNull.</summary>
        Friend Function SetField(row As Object, field As String, value As Object) As Boolean
            If row Is Nothing OrElse String.IsNullOrEmpty(field) Then Return False
            If TypeOf row Is DataRowView Then row = DirectCast(row, DataRowView).Row
            If TypeOf row Is DataRow Then
                Dim r = DirectCast(row, DataRow)
                If Not r.Table.Columns.Contains(field) Then Return False
                Dim type = r.Table.Columns(field).DataType
                If value Is Nothing OrElse value Is DBNull.Value OrElse (TypeOf value Is String AndAlso CStr(value) = "" AndAlso type IsNot GetType(String)) Then
                    r(field) = DBNull.Value
                ElseIf type Is GetType(Object) OrElse type.IsInstanceOfType(value) Then
                    r(field) = value
                Else
                    r(field) = System.Convert.ChangeType(value, type)
                End If
                Return True
            End If
            Dim p = TypeDescriptor.GetProperties(row).Find(field, True)
            If p Is Nothing OrElse p.IsReadOnly Then Return False
            p.SetValue(row, value)
            Return True
        End Function
    End Module

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemButtonEdit

        Public Sub New()
            Items = New ComboBoxItemCollection(Me)
        End Sub

        Public ReadOnly Property Items As ComboBoxItemCollection
        Public Property Sorted As Boolean
        Public Property DropDownRows As Integer = 7
        Public Property PopupSizeable As Boolean
    End Class

    ''' <summary>
    ''' No settings of its own beyond the button editor's, unlike DevExpress's calculator editor,
    ''' which adds some such as Precision.
    ''' </summary>
    Public Class RepositoryItemCalcEdit
        Inherits RepositoryItemButtonEdit
    End Class

    ''' <summary>
    ''' No time settings of its own, unlike DevExpress's time editor; the time-span class below adds
    ''' none either.
    ''' </summary>
    Public Class RepositoryItemTimeEdit
        Inherits RepositoryItemButtonEdit
    End Class

    Public Class RepositoryItemTimeSpanEdit
        Inherits RepositoryItemTimeEdit
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemButtonEdit
        Public ReadOnly Property CalendarTimeProperties As New RepositoryItemTimeEdit
        Public Property CalendarTimeEditing As DefaultBoolean
    End Class

    Public Class RepositoryItemSpinEdit
        Inherits RepositoryItemButtonEdit
        Private _min As Decimal
        Private _max As Decimal

        Public Property EditValueChangedFiringMode As EditValueChangedFiringMode
        Public Property Increment As Decimal = 1D

        Public Property MinValue As Decimal
            Get
                Return _min
            End Get
            Set(value As Decimal)
                _min = value
                Changed()
            End Set
        End Property

        Public Property MaxValue As Decimal
            Get
                Return _max
            End Get
            Set(value As Decimal)
                _max = value
                Changed()
            End Set
        End Property
    End Class

    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit
    End Class

    ''' <summary>A label that shows its value as text (HTML tags are not rendered).</summary>
    Public Class RepositoryItemHypertextLabel
        Inherits RepositoryItem
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
        Private _caption As String = ""
        Public Property NullStyle As StyleIndeterminate
        Public Property GlyphAlignment As HorzAlignment
        Public Property ContentAlignment As HorzAlignment

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                Changed()
            End Set
        End Property
    End Class

    ''' <summary>Checked items of Items, stored as their values joined by SeparatorChar.</summary>
    Public Class RepositoryItemCheckedComboBoxEdit
        Inherits RepositoryItemButtonEdit
        Public ReadOnly Property Items As New CheckedListBoxItemCollection
        Public Property IncrementalSearch As Boolean
        Public Property ItemAutoHeight As Boolean
        Public Property SelectAllItemCaption As String = ""
        Public Property SeparatorChar As Char = ","c
        Public Property UseAdvancedMode As DefaultBoolean
        ''' <summary>With a DataSource, the items are its rows (ValueMember, DisplayMember) instead of Items.</summary>
        Public Property DataSource As Object
        Public Property ValueMember As String = ""
        Public Property DisplayMember As String = ""

        ''' <summary>The descriptions of the stored values, in their order.</summary>
        Friend Function DisplayText(value As Object) As String
            If value Is Nothing OrElse value Is DBNull.Value Then Return ""
            Return String.Join(SeparatorChar & " ", value.ToString().Split(SeparatorChar).Where(Function(v) v.Trim() <> "").
                Select(Function(v) If(Secenekler().FirstOrDefault(Function(i) SameValue(i.Value, v))?.Description, v.Trim())))
        End Function

        Friend Function Secenekler() As List(Of CheckedListBoxItem)
            If DataSource Is Nothing Then Return Items.ToList()
            Return ListOf(DataSource).Cast(Of Object)().Select(Function(r) New CheckedListBoxItem With {.Value = FieldOf(r, ValueMember),
                .Description = Convert.ToString(FieldOf(r, If(DisplayMember = "", ValueMember, DisplayMember)))}).ToList()
        End Function
    End Class

    Public Class RepositoryItemRadioGroup
        Inherits RepositoryItem

        Public Sub New()
            Items = New RadioGroupItemCollection(Me)
        End Sub

        Public ReadOnly Property Items As RadioGroupItemCollection
    End Class

    Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem
        Public Property SizeMode As PictureSizeMode
        Public Property ShowCameraMenuItem As CameraMenuItemVisibility
        Public Property ShowMenu As Boolean = True
    End Class

    Public Class RepositoryItemCollection
        Inherits Collection(Of RepositoryItem)

        Public Sub AddRange(items As RepositoryItem())
            For Each i In items
                Add(i)
            Next
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Controls

    Public Delegate Sub ButtonPressedEventHandler(sender As Object, e As ButtonPressedEventArgs)

    Public Class ButtonPressedEventArgs
        Inherits EventArgs
        Public Sub New(button As EditorButton)
            Me.Button = button
        End Sub
        Public ReadOnly Property Button As EditorButton
    End Class

    Public Enum ButtonPredefines
        Glyph
        Close
        Right
        Left
        Up
        Down
        Ellipsis
        Delete
        OK
        Plus
        Minus
        Redo
        Undo
        Combo
        SpinUp
        SpinDown
        SpinRight
        SpinLeft
        DropDown
        Search
        Clear
        Separator
        Zoom
    End Enum

    Public Enum EditValueChangedFiringMode
        [Default]
        Buffered
    End Enum

    Public Enum BorderStyles
        [Default]
        NoBorder
        Simple
        Flat
        HotFlat
        UltraFlat
        Style3D
        Office2003
    End Enum

    Public Enum TextEditStyles
        Standard
        DisableTextEditor
        HideTextEditor
    End Enum

    Public Enum StyleIndeterminate
        Grayed
        Unchecked
        Inactive
    End Enum

    Public Enum PictureSizeMode
        Clip
        Stretch
        Zoom
        Squeeze
        StretchHorizontal
        StretchVertical
    End Enum

    Public Enum CameraMenuItemVisibility
        Auto
        Always
        Never
    End Enum

    Public Class EditorButtonImageOptions
        Public Property Image As Image
    End Class

    ''' <summary>A button of a button editor. Index is its place in the editor's Buttons.</summary>
    Public Class EditorButton
        Private _visible As Boolean = True
        Private _kind As ButtonPredefines = ButtonPredefines.Ellipsis
        Friend Owner As EditorButtonCollection

        Public Sub New()
        End Sub

        Public Sub New(kind As ButtonPredefines)
            _kind = kind
        End Sub

        Public Sub New(kind As ButtonPredefines, caption As String, width As Integer, enabled As Boolean, visible As Boolean, isLeft As Boolean,
                       imageOptions As EditorButtonImageOptions, shortcut As KeyShortcut, appearance As AppearanceObject, appearanceHovered As AppearanceObject,
                       appearancePressed As AppearanceObject, appearanceDisabled As AppearanceObject, toolTip As String, tag As Object, superTip As Object,
                       toolTipAnchor As ToolTipAnchor)
            ' width, isLeft, shortcut, the four appearances, toolTip, superTip and toolTipAnchor
            ' are dropped, and a Nothing imageOptions keeps the default; DevExpress's EditorButton
            ' keeps them as Width, IsLeft, Shortcut and so on.
            _kind = kind
            Me.Caption = caption
            Me.Enabled = enabled
            _visible = visible
            Me.Tag = tag
            If imageOptions IsNot Nothing Then Me.ImageOptions = imageOptions
        End Sub

        Public Property Caption As String = ""
        Public Property Enabled As Boolean = True
        Public Property Tag As Object
        Public Property ImageOptions As New EditorButtonImageOptions

        Public Property Kind As ButtonPredefines
            Get
                Return _kind
            End Get
            Set(value As ButtonPredefines)
                _kind = value
                Owner?.Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                Owner?.Changed()
            End Set
        End Property

        Public ReadOnly Property Index As Integer
            Get
                Return If(Owner Is Nothing, -1, Owner.IndexOf(Me))
            End Get
        End Property
    End Class

    Public Class EditorButtonCollection
        Inherits Collection(Of EditorButton)
        Private ReadOnly _item As Repository.RepositoryItem

        Friend Sub New(item As Repository.RepositoryItem)
            _item = item
        End Sub

        Public Sub AddRange(buttons As EditorButton())
            For Each b In buttons
                Add(b)
            Next
        End Sub

        Friend Sub Changed()
            _item.Changed()
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As EditorButton)
            item.Owner = Me
            MyBase.InsertItem(index, item)
            Changed()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            Changed()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Changed()
        End Sub
    End Class

    Public Class LookUpColumnInfo
        Public Sub New()
        End Sub

        Public Sub New(fieldName As String, caption As String, width As Integer, formatType As FormatType, formatString As String, visible As Boolean,
                       alignment As HorzAlignment)
            ' width, formatType, formatString and alignment are dropped; DevExpress's
            ' LookUpColumnInfo keeps them as Width, FormatType, FormatString and Alignment.
            Me.New(fieldName, caption)
            Me.Visible = visible
        End Sub

        Public Sub New(fieldName As String, caption As String)
            Me.FieldName = fieldName
            Me.Caption = caption
        End Sub

        Public Sub New(fieldName As String, caption As String, width As Integer, formatType As FormatType, formatString As String, visible As Boolean,
                       alignment As HorzAlignment, sortOrder As DevExpress.Data.ColumnSortOrder, allowSort As DefaultBoolean)
            ' Also drops sortOrder and allowSort, which DevExpress keeps as SortOrder and
            ' AllowSort.
            Me.New(fieldName, caption)
            Me.Visible = visible
        End Sub

        Public Property FieldName As String
        Public Property Caption As String
        Public Property Visible As Boolean = True
    End Class

    Public Class LookUpColumnInfoCollection
        Inherits Collection(Of LookUpColumnInfo)

        Public Sub AddRange(columns As LookUpColumnInfo())
            For Each c In columns
                Add(c)
            Next
        End Sub
    End Class

    ''' <summary>
    ''' Only Value and Description: no CheckState or Enabled as on DevExpress's CheckedListBoxItem.
    ''' </summary>
    Public Class CheckedListBoxItem
        Public Property Value As Object
        Public Property Description As String
    End Class

    Public Class CheckedListBoxItemCollection
        Inherits Collection(Of CheckedListBoxItem)

        Public Overloads Sub Add(value As Object, description As String)
            Add(New CheckedListBoxItem With {.Value = value, .Description = description})
        End Sub

        Public Overloads Sub Add(value As Object)
            If TypeOf value Is CheckedListBoxItem Then Add(DirectCast(value, CheckedListBoxItem)) Else Add(value, Convert.ToString(value))
        End Sub
    End Class

    Public Class RadioGroupItem
        Public Sub New(value As Object, description As String)
            Me.Value = value
            Me.Description = description
        End Sub
        Public Property Value As Object
        Public Property Description As String
    End Class

    ''' <summary>A list that tells its editor when it changes.</summary>
    Public Class NotifyingCollection(Of T)
        Inherits Collection(Of T)
        Private ReadOnly _item As Repository.RepositoryItem

        Friend Sub New(item As Repository.RepositoryItem)
            _item = item
        End Sub

        Public Sub AddRange(values As T())
            For Each v In values
                Items.Add(v)
            Next
            _item.Changed()
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            _item.Changed()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            _item.Changed()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _item.Changed()
        End Sub
    End Class

    Public Class ComboBoxItemCollection
        Inherits NotifyingCollection(Of Object)
        Friend Sub New(item As Repository.RepositoryItem)
            MyBase.New(item)
        End Sub
    End Class

    Public Class RadioGroupItemCollection
        Inherits NotifyingCollection(Of RadioGroupItem)
        Friend Sub New(item As Repository.RepositoryItem)
            MyBase.New(item)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Mask

    Public Enum MaskType
        None
        DateTime
        DateTimeAdvancingCaret
        Numeric
        RegEx
        Regular
        Simple
        Custom
    End Enum

    Public Class MaskProperties
        Public Property EditMask As String = ""
        Public Property MaskType As MaskType
        Public Property BeepOnError As Boolean
        Public Property UseMaskAsDisplayFormat As Boolean
    End Class

    ''' <summary>Mask settings by name ("mask", "MaskManagerType" ...); kept, not enforced.</summary>
    Public Class MaskSettings
        Private ReadOnly _values As New Dictionary(Of String, Object)

        Public Sub [Set](name As String, value As Object)
            _values(name) = value
        End Sub
    End Class

End Namespace
