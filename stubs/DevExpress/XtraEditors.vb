' Stand-in for DevExpress (DevExpress.XtraEditors): forms, editors, labels, buttons, group and panel
' containers and XtraMessageBox, built on the nearest System.Windows.Forms controls.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.ButtonPanel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars.Docking2010

Namespace DevExpress.XtraEditors

    Public Class XtraForm
        Inherits Form
        ''' <summary>
        ''' Setting IconOptions.Icon or Image does not change the form's Icon in this stub, whereas
        ''' DevExpress shows that icon on the form.
        ''' </summary>
        Public ReadOnly Property IconOptions As New FormIconOptions
    End Class

    Public Class FormIconOptions
        Public Property Image As Image
        Public Property Icon As Icon
    End Class

    ''' <summary>
    ''' An editor: a box around one inner WinForms control, with EditValue (raising EditValueChanged),
    ''' Text/TextChanged and Properties (its settings object, re-read when a setting changes).
    ''' </summary>
    Public Class BaseEdit
        Inherits Control

        Protected ReadOnly Inner As Control
        Friend ReadOnly Props As RepositoryItem
        ''' <summary>True while the editor writes its own inner control, so the write is not taken as user input.</summary>
        Protected Showing As Boolean
        Private _value As Object

        Public Event EditValueChanged As EventHandler

        Public Sub New()
            Props = CreateProperties()
            Props.Owner = Me
            Inner = CreateInner()
            Inner.Dock = DockStyle.Fill
            Controls.Add(Inner)
            TabStop = False
            AddHandler Inner.TextChanged, AddressOf InnerTextChanged
            AddHandler Inner.KeyDown, AddressOf InnerKeyDown
            AddHandler Inner.KeyPress, Sub(s, e) OnKeyPress(e)
            AddHandler Inner.Click, Sub(s, e) OnClick(e)
            AddHandler Inner.DoubleClick, Sub(s, e) OnDoubleClick(e)
            Size = New Size(100, 20)
        End Sub

        Protected Overridable Function CreateProperties() As RepositoryItem
            Return New RepositoryItem
        End Function

        Protected Overridable Function CreateInner() As Control
            Return New TextBox
        End Function

        Public ReadOnly Property Properties As RepositoryItem
            Get
                Return Props
            End Get
        End Property

        Public Property EnterMoveNextControl As Boolean
        Public Property StyleController As Object
        Public Property MenuManager As Object
        Public Property ToolTip As String = ""

        Public Property [ReadOnly] As Boolean
            Get
                Return Props.ReadOnly
            End Get
            Set(value As Boolean)
                Props.ReadOnly = value
            End Set
        End Property

        Public Property EditValue As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                SetValue(value, True)
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return If(Inner Is Nothing, "", Inner.Text)
            End Get
            Set(value As String)
                If Inner IsNot Nothing Then Inner.Text = value
            End Set
        End Property

        ''' <summary>Stores the value, shows it (unless it came from the inner control) and raises EditValueChanged when it changed.</summary>
        Protected Sub SetValue(value As Object, show As Boolean)
            Dim changed = Not Object.Equals(_value, value)
            _value = value
            If show Then
                Showing = True
                Try
                    ShowValue()
                Finally
                    Showing = False
                End Try
            End If
            If changed Then RaiseEvent EditValueChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overridable Sub ShowValue()
            Inner.Text = FormatValue(_value)
        End Sub

        Protected Overridable Function FormatValue(value As Object) As String
            If value Is Nothing OrElse value Is DBNull.Value Then Return ""
            Return Props.DisplayFormat.Format(value)
        End Function

        Protected Overridable Function ParseText(text As String) As Object
            Return text
        End Function

        ''' <summary>The user typed, or code set Text: the value follows the text.</summary>
        Protected Overridable Sub OnInnerEdited()
            SetValue(ParseText(Inner.Text), False)
        End Sub

        Private Sub InnerTextChanged(sender As Object, e As EventArgs)
            If Not Showing Then OnInnerEdited()
            OnTextChanged(e)
        End Sub

        Private Sub InnerKeyDown(sender As Object, e As KeyEventArgs)
            OnKeyDown(e)
            If Not e.Handled AndAlso EnterMoveNextControl AndAlso e.KeyCode = Keys.Enter Then
                e.Handled = True
                e.SuppressKeyPress = True
                FindForm()?.SelectNextControl(Inner, True, True, True, True)
            End If
        End Sub

        ''' <summary>Presses a key in the editor as the user would: raises KeyDown.</summary>
        Public Sub PerformKeyDown(key As Keys)
            InnerKeyDown(Inner, New KeyEventArgs(key))
        End Sub

        ''' <summary>Double-clicks the editor as the user would: raises DoubleClick.</summary>
        Public Sub PerformDoubleClick()
            OnDoubleClick(EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            If Inner.CanFocus Then Inner.Focus()
        End Sub

        ''' <summary>Colours set on the editor colour its inner control.</summary>
        Public Overrides Property BackColor As Color
            Get
                Return MyBase.BackColor
            End Get
            Set(value As Color)
                MyBase.BackColor = value
                Inner.BackColor = value
            End Set
        End Property

        Public Overrides Property ForeColor As Color
            Get
                Return MyBase.ForeColor
            End Get
            Set(value As Color)
                MyBase.ForeColor = value
                Inner.ForeColor = value
            End Set
        End Property

        ''' <summary>Shows the current Properties on the inner control.</summary>
        Friend Overridable Sub ApplyProperties()
        End Sub
    End Class

    Public Class TextEdit
        Inherits BaseEdit

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemTextEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return DirectCast(Props, RepositoryItemTextEdit)
            End Get
        End Property

        Public Sub SelectAll()
            TryCast(Inner, TextBox)?.SelectAll()
        End Sub

        Friend Overrides Sub ApplyProperties()
            Dim box = TryCast(Inner, TextBox)
            If box Is Nothing Then Return
            box.ReadOnly = Properties.ReadOnly OrElse (TypeOf Props Is RepositoryItemButtonEdit AndAlso DirectCast(Props, RepositoryItemButtonEdit).TextEditStyle <> TextEditStyles.Standard)
            ' DevExpress treats MaxLength 0 as no limit; this stub turns 0 into the TextBox limit
            ' of 32767 characters.
            box.MaxLength = If(Properties.MaxLength > 0, Properties.MaxLength, 32767)
            box.PasswordChar = Properties.PasswordChar
            box.CharacterCasing = Properties.CharacterCasing
        End Sub
    End Class

    ''' <summary>A text editor with the buttons of Properties.Buttons; a press raises ButtonClick with e.Button (Index, Kind, Tag, Caption).</summary>
    Public Class ButtonEdit
        Inherits TextEdit
        Private ReadOnly _buttonPanel As New Panel With {.Dock = DockStyle.Right, .Width = 0}

        Public Sub New()
            Controls.Add(_buttonPanel)
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemButtonEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemButtonEdit
            Get
                Return DirectCast(Props, RepositoryItemButtonEdit)
            End Get
        End Property

        Public Custom Event ButtonClick As ButtonPressedEventHandler
            AddHandler(value As ButtonPressedEventHandler)
                AddHandler Properties.ButtonClick, value
            End AddHandler
            RemoveHandler(value As ButtonPressedEventHandler)
                RemoveHandler Properties.ButtonClick, value
            End RemoveHandler
            RaiseEvent(sender As Object, e As ButtonPressedEventArgs)
                Properties.RaiseButtonClick(sender, e)
            End RaiseEvent
        End Event

        ''' <summary>Presses a button as the user would: the drop-down button of a list editor opens its list, any other raises ButtonClick.</summary>
        Public Sub PerformClick(button As EditorButton)
            If button Is Nothing OrElse Not Enabled Then Return
            If button.Kind = ButtonPredefines.Combo AndAlso OpenPopup() Then Return
            Properties.RaiseButtonClick(Me, New ButtonPressedEventArgs(button))
        End Sub

        Protected Overridable Function OpenPopup() As Boolean
            Return False
        End Function

        ''' <summary>Whether a button is drawn beside the text (list editors draw their own drop-down arrow).</summary>
        Protected Overridable Function ShowsButton(button As EditorButton) As Boolean
            Return True
        End Function

        Friend Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            If _buttonPanel Is Nothing Then Return
            For Each old As Control In _buttonPanel.Controls.Cast(Of Control)().ToList()
                old.Dispose()
            Next
            For Each b In Properties.Buttons
                If Not b.Visible OrElse Not ShowsButton(b) Then Continue For
                Dim pressed = b
                Dim btn As New Button With {.Text = Symbol(b), .Width = 22, .Dock = DockStyle.Right, .TabStop = False, .Enabled = b.Enabled,
                                            .Name = "btn" & b.Index, .Tag = b, .FlatStyle = FlatStyle.System}
                AddHandler btn.Click, Sub() PerformClick(pressed)
                _buttonPanel.Controls.Add(btn)
            Next
            _buttonPanel.Width = 22 * _buttonPanel.Controls.Count
            Inner.Visible = Properties.TextEditStyle <> TextEditStyles.HideTextEditor
        End Sub

        Private Shared Function Symbol(b As EditorButton) As String
            Select Case b.Kind
                Case ButtonPredefines.Delete, ButtonPredefines.Close : Return "X"
                Case ButtonPredefines.Plus : Return "+"
                Case ButtonPredefines.Minus : Return "-"
                Case ButtonPredefines.Combo, ButtonPredefines.DropDown, ButtonPredefines.Down : Return "v"
                Case ButtonPredefines.OK : Return "OK"
                Case ButtonPredefines.Glyph : Return If(b.Caption <> "", b.Caption, "...")
                Case Else : Return "..."
            End Select
        End Function
    End Class

    ''' <summary>A lookup: a drop-down list of Properties.DataSource rows by DisplayMember; EditValue is the row's ValueMember.</summary>
    Public Class LookUpEdit
        Inherits ButtonEdit
        Private _opening As Boolean

        ''' <summary>Raised before the list opens; the handler may fill Properties.DataSource or cancel.</summary>
        Public Event QueryPopUp(sender As Object, e As CancelEventArgs)

        Public Sub New()
            AddHandler Combo.SelectedIndexChanged, AddressOf Picked
            AddHandler Combo.DropDown, Sub()
                                           If _opening OrElse Not QueryPopUpCancelled() Then Return
                                           BeginInvoke(Sub() Combo.DroppedDown = False)
                                       End Sub
        End Sub

        Private Function QueryPopUpCancelled() As Boolean
            Dim e As New CancelEventArgs
            RaiseEvent QueryPopUp(Me, e)
            Return e.Cancel
        End Function

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemLookUpEdit
        End Function

        Protected Overrides Function CreateInner() As Control
            Return New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemLookUpEdit
            Get
                Return DirectCast(Props, RepositoryItemLookUpEdit)
            End Get
        End Property

        Private ReadOnly Property Combo As ComboBox
            Get
                Return DirectCast(Inner, ComboBox)
            End Get
        End Property

        Public Overrides Property Text As String
            Get
                Return If(Combo.SelectedIndex < 0, "", Combo.Text)
            End Get
            Set(value As String)
                Dim i = Combo.Items.IndexOf(If(value, ""))
                EditValue = If(i < 0, Nothing, Properties.ValueAt(Properties.Rows()(i)))
            End Set
        End Property

        Private Sub Picked(sender As Object, e As EventArgs)
            If Showing Then Return
            Dim rows = Properties.Rows()
            Dim i = Combo.SelectedIndex
            SetValue(If(i >= 0 AndAlso i < rows.Count, Properties.ValueAt(rows(i)), Nothing), False)
        End Sub

        Protected Overrides Sub OnInnerEdited()
        End Sub

        Protected Overrides Sub ShowValue()
            Dim i = Properties.IndexOfValue(EditValue)
            Combo.SelectedIndex = If(i < Combo.Items.Count, i, -1)
        End Sub

        Friend Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            If Combo Is Nothing Then Return
            Showing = True
            Try
                Combo.Items.Clear()
                For Each row In Properties.Rows()
                    Combo.Items.Add(Properties.DisplayAt(row))
                Next
                ShowValue()
            Finally
                Showing = False
            End Try
            Combo.Enabled = Not Properties.ReadOnly
        End Sub

        Protected Overrides Function ShowsButton(button As EditorButton) As Boolean
            Return button.Kind <> ButtonPredefines.Combo
        End Function

        Protected Overrides Function OpenPopup() As Boolean
            If QueryPopUpCancelled() Then Return True
            _opening = True
            Try
                Combo.DroppedDown = True
            Finally
                _opening = False
            End Try
            Return True
        End Function
    End Class

    ''' <summary>A combo box over Properties.Items; EditValue is the chosen item (or typed text when the text editor is on).</summary>
    Public Class ComboBoxEdit
        Inherits ButtonEdit
        Private _lastIndex As Integer = -1

        Public Event SelectedIndexChanged As EventHandler

        Public Sub New()
            AddHandler Combo.SelectedIndexChanged, AddressOf Picked
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemComboBox
        End Function

        Protected Overrides Function CreateInner() As Control
            Return New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDown}
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return DirectCast(Props, RepositoryItemComboBox)
            End Get
        End Property

        Private ReadOnly Property Combo As ComboBox
            Get
                Return DirectCast(Inner, ComboBox)
            End Get
        End Property

        Public Overrides Property Text As String
            Get
                Return FormatValue(EditValue)
            End Get
            Set(value As String)
                EditValue = value
            End Set
        End Property

        Public Property SelectedIndex As Integer
            Get
                Return IndexOfValue(EditValue)
            End Get
            Set(value As Integer)
                EditValue = If(value >= 0 AndAlso value < Properties.Items.Count, Properties.Items(value), Nothing)
            End Set
        End Property

        Public Property SelectedItem As Object
            Get
                Dim i = SelectedIndex
                Return If(i < 0, Nothing, Properties.Items(i))
            End Get
            Set(value As Object)
                EditValue = value
            End Set
        End Property

        Private Function IndexOfValue(value As Object) As Integer
            For i = 0 To Properties.Items.Count - 1
                If SameValue(Properties.Items(i), value) Then Return i
            Next
            Return -1
        End Function

        Private Sub Picked(sender As Object, e As EventArgs)
            If Not Showing AndAlso Combo.SelectedIndex >= 0 Then SetValue(Properties.Items(Combo.SelectedIndex), False)
            RaiseIndexChanged()
        End Sub

        Private Sub RaiseIndexChanged()
            Dim i = SelectedIndex
            If i = _lastIndex Then Return
            _lastIndex = i
            RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnInnerEdited()
            If Combo.DropDownStyle = ComboBoxStyle.DropDown AndAlso Combo.SelectedIndex < 0 Then SetValue(Combo.Text, False)
        End Sub

        Protected Overrides Sub ShowValue()
            Dim i = IndexOfValue(EditValue)
            Combo.SelectedIndex = If(i < Combo.Items.Count, i, -1)
            If i < 0 AndAlso Combo.DropDownStyle = ComboBoxStyle.DropDown Then Combo.Text = FormatValue(EditValue)
            RaiseIndexChanged()
        End Sub

        Friend Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            If Combo Is Nothing Then Return
            Showing = True
            Try
                Combo.DropDownStyle = If(Properties.TextEditStyle = TextEditStyles.Standard, ComboBoxStyle.DropDown, ComboBoxStyle.DropDownList)
                Combo.Items.Clear()
                For Each item In Properties.Items
                    Combo.Items.Add(If(item, ""))
                Next
                ShowValue()
            Finally
                Showing = False
            End Try
            Combo.Enabled = Not Properties.ReadOnly
        End Sub

        Protected Overrides Function ShowsButton(button As EditorButton) As Boolean
            Return button.Kind <> ButtonPredefines.Combo
        End Function

        Protected Overrides Function OpenPopup() As Boolean
            Combo.DroppedDown = True
            Return True
        End Function
    End Class

    ''' <summary>A number editor: typed text becomes a Decimal EditValue (Nothing when empty).</summary>
    Public Class CalcEdit
        Inherits ButtonEdit

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemCalcEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemCalcEdit
            Get
                Return DirectCast(Props, RepositoryItemCalcEdit)
            End Get
        End Property

        Protected Overrides Function ParseText(text As String) As Object
            Dim d As Decimal
            If Decimal.TryParse(text, Globalization.NumberStyles.Number, Globalization.CultureInfo.CurrentCulture, d) Then Return d
            Return Nothing
        End Function

        Protected Overrides Function FormatValue(value As Object) As String
            If TypeOf value Is IFormattable AndAlso Properties.DisplayFormat.FormatString = "" AndAlso Properties.Mask.EditMask <> "" Then
                Try
                    Return DirectCast(value, IFormattable).ToString(Properties.Mask.EditMask, Nothing)
                Catch
                End Try
            End If
            Return MyBase.FormatValue(value)
        End Function

        Protected Overrides Function ShowsButton(button As EditorButton) As Boolean
            ' Hiding the drop-down button means this stub never opens a calculator; DevExpress's
            ' CalcEdit opens a calculator pop-up from that button.
            Return button.Kind <> ButtonPredefines.Combo
        End Function
    End Class

    ''' <summary>A number editor with up/down buttons: EditValue is a Decimal kept within MinValue..MaxValue (when set).</summary>
    Public Class SpinEdit
        Inherits BaseEdit

        Public Sub New()
            EditValue = 0D
            AddHandler Spin.ValueChanged, Sub() If Not Showing Then SetValue(Spin.Value, False)
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemSpinEdit
        End Function

        Protected Overrides Function CreateInner() As Control
            Return New NumericUpDown With {.Minimum = Decimal.MinValue, .Maximum = Decimal.MaxValue, .DecimalPlaces = 0}
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemSpinEdit
            Get
                Return DirectCast(Props, RepositoryItemSpinEdit)
            End Get
        End Property

        Private ReadOnly Property Spin As NumericUpDown
            Get
                Return DirectCast(Inner, NumericUpDown)
            End Get
        End Property

        Public Property Value As Decimal
            Get
                Return If(EditValue Is Nothing OrElse EditValue Is DBNull.Value, 0D, CDec(EditValue))
            End Get
            Set(value As Decimal)
                EditValue = value
            End Set
        End Property

        Protected Overrides Sub OnInnerEdited()
        End Sub

        Protected Overrides Sub ShowValue()
            Dim d As Decimal
            If EditValue IsNot Nothing AndAlso EditValue IsNot DBNull.Value AndAlso Decimal.TryParse(EditValue.ToString(), d) Then
                Spin.Value = Math.Min(Spin.Maximum, Math.Max(Spin.Minimum, d))
            End If
        End Sub

        Friend Overrides Sub ApplyProperties()
            If Spin Is Nothing Then Return
            Showing = True
            Try
                Spin.Minimum = If(Properties.MinValue < Properties.MaxValue, Properties.MinValue, Decimal.MinValue)
                Spin.Maximum = If(Properties.MinValue < Properties.MaxValue, Properties.MaxValue, Decimal.MaxValue)
                Spin.ReadOnly = Properties.ReadOnly
                Spin.Increment = Properties.Increment
                ' "n2" / "f5" (mask or display format) give the decimal places shown.
                Dim bicim = If(Properties.Mask.EditMask <> "", Properties.Mask.EditMask, Properties.DisplayFormat.FormatString)
                Dim basamak As Integer
                If bicim.Length > 1 AndAlso "nNfF".Contains(bicim(0)) AndAlso Integer.TryParse(bicim.Substring(1), basamak) Then Spin.DecimalPlaces = Math.Min(basamak, 10)
                Spin.ThousandsSeparator = bicim.StartsWith("n", StringComparison.OrdinalIgnoreCase)
                ShowValue()
            Finally
                Showing = False
            End Try
        End Sub
    End Class

    ''' <summary>A multi-line text editor.</summary>
    Public Class MemoEdit
        Inherits TextEdit

        Public Sub New()
            Dim box = DirectCast(Inner, TextBox)
            box.Multiline = True
            box.ScrollBars = ScrollBars.Vertical
            box.AcceptsReturn = True
            Size = New Size(100, 96)
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemMemoEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemMemoEdit
            Get
                Return DirectCast(Props, RepositoryItemMemoEdit)
            End Get
        End Property
    End Class

    ''' <summary>A thin line between controls.</summary>
    Public Class SeparatorControl
        Inherits Control
        Implements ISupportInitialize

        Public Property LineOrientation As Orientation = Orientation.Horizontal

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If LineOrientation = Orientation.Horizontal Then
                e.Graphics.DrawLine(SystemPens.ControlDark, Padding.Left, Height \ 2, Width - Padding.Right, Height \ 2)
            Else
                e.Graphics.DrawLine(SystemPens.ControlDark, Width \ 2, Padding.Top, Width \ 2, Height - Padding.Bottom)
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Enum SplitCollapsePanel
        None
        Panel1
        Panel2
    End Enum

    Public Enum SplitFixedPanel
        None
        Panel1
        Panel2
    End Enum

    Public Enum LabelAutoSizeMode
        [Default]
        None
        Horizontal
        Vertical
    End Enum

    Public Enum ImageAlignToText
        None
        LeftTop
        LeftCenter
        LeftBottom
        RightTop
        RightCenter
        RightBottom
        TopLeft
        TopCenter
        TopRight
        BottomLeft
        BottomCenter
        BottomRight
    End Enum

    Public Enum ImageLocation
        [Default]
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

    ''' <summary>A date editor: typed text becomes a Date EditValue; the drop-down button opens a calendar.</summary>
    Public Class DateEdit
        Inherits ButtonEdit

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemDateEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return DirectCast(Props, RepositoryItemDateEdit)
            End Get
        End Property

        Protected Overrides Function ParseText(text As String) As Object
            Dim d As Date
            If Date.TryParse(text, d) Then Return d
            Return Nothing
        End Function

        Protected Overrides Function FormatValue(value As Object) As String
            If TypeOf value Is Date Then Return CDate(value).ToString(If(Properties.DisplayFormat.FormatString <> "", Properties.DisplayFormat.FormatString, "d"))
            Return MyBase.FormatValue(value)
        End Function

        Protected Overrides Function OpenPopup() As Boolean
            Dim calendar As New MonthCalendar With {.MaxSelectionCount = 1}
            If TypeOf EditValue Is Date Then calendar.SetDate(CDate(EditValue))
            Dim drop As New ToolStripDropDown
            drop.Items.Add(New ToolStripControlHost(calendar))
            AddHandler calendar.DateSelected, Sub(s, e)
                                                   EditValue = e.Start.Date
                                                   drop.Close()
                                               End Sub
            drop.Show(Me, New Point(0, Height))
            Return True
        End Function
    End Class

    ''' <summary>Radio buttons for Properties.Items; EditValue is the chosen item's Value.</summary>
    Public Class RadioGroup
        Inherits BaseEdit
        Private _index As Integer = -1

        Public Event SelectedIndexChanged As EventHandler

        Public Sub New()
            AddHandler Inner.Resize, Sub() ArrangeButtons()
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemRadioGroup
        End Function

        Protected Overrides Function CreateInner() As Control
            Return New Panel
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemRadioGroup
            Get
                Return DirectCast(Props, RepositoryItemRadioGroup)
            End Get
        End Property

        Public Property SelectedIndex As Integer
            Get
                Return _index
            End Get
            Set(value As Integer)
                EditValue = If(value >= 0 AndAlso value < Properties.Items.Count, Properties.Items(value).Value, Nothing)
            End Set
        End Property

        Protected Overrides Sub OnInnerEdited()
        End Sub

        Protected Overrides Sub ShowValue()
            Dim i = -1
            For k = 0 To Properties.Items.Count - 1
                If Object.Equals(Properties.Items(k).Value, EditValue) OrElse SameValue(Properties.Items(k).Value, EditValue) Then i = k : Exit For
            Next
            For Each rb As RadioButton In Inner.Controls
                rb.Checked = CInt(rb.Tag) = i
            Next
            If i <> _index Then
                _index = i
                RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            End If
        End Sub

        Friend Overrides Sub ApplyProperties()
            If Inner Is Nothing Then Return
            Showing = True
            Try
                Inner.Controls.Clear()
                For k = 0 To Properties.Items.Count - 1
                    Dim rb As New RadioButton With {.Text = Properties.Items(k).Description, .Tag = k, .AutoCheck = False, .Enabled = Not Properties.ReadOnly}
                    AddHandler rb.Click, Sub(s, e) SelectedIndex = CInt(DirectCast(s, RadioButton).Tag)
                    Inner.Controls.Add(rb)
                Next
                ArrangeButtons()
                ShowValue()
            Finally
                Showing = False
            End Try
        End Sub

        Private Sub ArrangeButtons()
            Dim n = Inner.Controls.Count
            If n = 0 Then Return
            Dim w = Math.Max(1, Inner.ClientSize.Width \ n)
            For Each rb As RadioButton In Inner.Controls
                rb.SetBounds(CInt(rb.Tag) * w + 2, 0, w - 2, Inner.ClientSize.Height)
            Next
        End Sub
    End Class

    ''' <summary>Shows an Image (or image bytes) given as EditValue.</summary>
    Public Class PictureEdit
        Inherits BaseEdit

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemPictureEdit
        End Function

        Protected Overrides Function CreateInner() As Control
            Return New PictureBox With {.SizeMode = PictureBoxSizeMode.Zoom}
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemPictureEdit
            Get
                Return DirectCast(Props, RepositoryItemPictureEdit)
            End Get
        End Property

        Protected Overrides Sub OnInnerEdited()
        End Sub

        Protected Overrides Sub ShowValue()
            Dim box = DirectCast(Inner, PictureBox)
            If TypeOf EditValue Is Image Then
                box.Image = DirectCast(EditValue, Image)
            ElseIf TypeOf EditValue Is Byte() Then
                box.Image = Image.FromStream(New IO.MemoryStream(DirectCast(EditValue, Byte())))
            Else
                box.Image = Nothing
            End If
        End Sub
    End Class

    ''' <summary>A check box with Properties.Caption; EditValue is the Boolean of Checked.</summary>
    Public Class CheckEdit
        Inherits BaseEdit
        Private _shown As Boolean

        Public Event CheckedChanged As EventHandler

        Public Sub New()
            EditValue = False
            AddHandler DirectCast(Inner, CheckBox).CheckedChanged, Sub() If Not Showing Then Checked = DirectCast(Inner, CheckBox).Checked
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemCheckEdit
        End Function

        Protected Overrides Function CreateInner() As Control
            Return New CheckBox
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemCheckEdit
            Get
                Return DirectCast(Props, RepositoryItemCheckEdit)
            End Get
        End Property

        Public Property Checked As Boolean
            Get
                Return Equals(EditValue, True)
            End Get
            Set(value As Boolean)
                EditValue = value
            End Set
        End Property

        Protected Overrides Sub OnInnerEdited()
        End Sub

        Protected Overrides Sub ShowValue()
            DirectCast(Inner, CheckBox).Checked = Checked
            If Checked = _shown Then Return
            _shown = Checked
            RaiseEvent CheckedChanged(Me, EventArgs.Empty)
        End Sub

        Friend Overrides Sub ApplyProperties()
            Showing = True
            Try
                Inner.Text = Properties.Caption
                Inner.Enabled = Not Properties.ReadOnly
            Finally
                Showing = False
            End Try
        End Sub
    End Class

    ''' <summary>Two panels with a splitter between them: side by side, or Panel1 above Panel2 when Horizontal is False.</summary>
    Public Class SplitContainerControl
        Inherits Control
        Implements ISupportInitialize
        Private ReadOnly _splitter As New Splitter
        Private _horizontal As Boolean = True

        Public Sub New()
            Controls.Add(Panel2)
            Controls.Add(_splitter)
            Controls.Add(Panel1)
            Panel2.Dock = DockStyle.Fill
            Yerlesim()
        End Sub

        Public ReadOnly Property Panel1 As New SplitGroupPanel
        Public ReadOnly Property Panel2 As New SplitGroupPanel
        Public Property CollapsePanel As SplitCollapsePanel
        ''' <summary>
        ''' In this stub both properties are only stored: Panel1 keeps its size on resize whatever
        ''' FixedPanel says, and no collapse button is shown; DevExpress keeps the size of the panel
        ''' FixedPanel names and can collapse the panel CollapsePanel names.
        ''' </summary>
        Public Property FixedPanel As SplitFixedPanel = SplitFixedPanel.Panel1

        Public Property Horizontal As Boolean
            Get
                Return _horizontal
            End Get
            Set(value As Boolean)
                _horizontal = value
                Yerlesim()
            End Set
        End Property

        Public Property SplitterPosition As Integer
            Get
                Return If(_horizontal, Panel1.Width, Panel1.Height)
            End Get
            Set(value As Integer)
                If _horizontal Then Panel1.Width = value Else Panel1.Height = value
            End Set
        End Property

        Private Sub Yerlesim()
            Dim konum = SplitterPosition
            Panel1.Dock = If(_horizontal, DockStyle.Left, DockStyle.Top)
            _splitter.Dock = Panel1.Dock
            SplitterPosition = konum
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class SplitGroupPanel
        Inherits Panel
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class LabelControlImageOptions
        Public Property Image As Image
    End Class

    Public Class LabelControl
        Inherits Label
        Private _autoSizeMode As LabelAutoSizeMode

        Public Sub New()
            AutoSize = True
        End Sub

        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property ImageOptions As New LabelControlImageOptions
        ''' <summary>
        ''' This stub keeps the flag but always shows Text as plain text, tags included; DevExpress
        ''' draws HTML formatting tags in the label when this is True.
        ''' </summary>
        Public Property AllowHtmlString As Boolean
        Public Property ImageAlignToText As ImageAlignToText

        ''' <summary>None and Vertical keep the label's width (the text wraps); the others size it to the text.</summary>
        Public Shadows Property AutoSizeMode As LabelAutoSizeMode
            Get
                Return _autoSizeMode
            End Get
            Set(value As LabelAutoSizeMode)
                _autoSizeMode = value
                AutoSize = value = LabelAutoSizeMode.Default OrElse value = LabelAutoSizeMode.Horizontal
            End Set
        End Property
    End Class

    Public Class SimpleButtonImageOptions
        Public Property Image As Image
        Public Property ImageToTextAlignment As ImageAlignToText
        Public Property Location As ImageLocation
    End Class

    Public Class SimpleButton
        Inherits Button
        Public ReadOnly Property ImageOptions As New SimpleButtonImageOptions
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property ToolTip As String = ""

        Public Property AllowFocus As Boolean
            Get
                Return GetStyle(ControlStyles.Selectable)
            End Get
            Set(value As Boolean)
                SetStyle(ControlStyles.Selectable, value)
                TabStop = value
            End Set
        End Property

        ''' <summary>Clicks the button as the mouse does, also one that takes no focus (AllowFocus = False).</summary>
        Public Shadows Sub PerformClick()
            If Visible AndAlso Enabled Then OnClick(EventArgs.Empty)
        End Sub
    End Class

    Public Class ListBoxControl
        Inherits ListBox
        Implements ISupportInitialize

        Public Property IncrementalSearch As Boolean

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class GroupCaptionImageOptions
        Public Property Image As Image
    End Class

    ''' <summary>A panel with a caption bar (Text) and the CustomHeaderButtons; pressing one raises CustomButtonClick.</summary>
    Public Class GroupControl
        Inherits Panel
        Implements ISupportInitialize
        Private _showCaption As Boolean = True
        Private ReadOnly _headerButtons As New List(Of Button)

        Public Event CustomButtonClick(sender As Object, e As BaseButtonEventArgs)

        Public Sub New()
            CustomHeaderButtons = New ButtonsPanelControl.ButtonCollection(AddressOf ShowHeaderButtons)
            ResizeRedraw = True
        End Sub

        Public ReadOnly Property CustomHeaderButtons As ButtonsPanelControl.ButtonCollection
        Public Property CustomHeaderButtonsLocation As GroupElementLocation
        Public Property GroupStyle As GroupStyle
        Public Property AllowTouchScroll As Boolean

        Public Property ShowCaption As Boolean
            Get
                Return _showCaption
            End Get
            Set(value As Boolean)
                _showCaption = value
                PerformLayout()
                Invalidate()
            End Set
        End Property

        Private ReadOnly Property CaptionHeight As Integer
            Get
                Return If(_showCaption, 24, 0)
            End Get
        End Property
        Public ReadOnly Property CaptionImageOptions As New GroupCaptionImageOptions

        ''' <summary>Presses a header button as the user would.</summary>
        Public Sub PerformClick(button As IBaseButton)
            RaiseEvent CustomButtonClick(Me, New BaseButtonEventArgs(button))
        End Sub

        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                Dim r = MyBase.DisplayRectangle
                Return New Rectangle(r.X, r.Y + CaptionHeight, r.Width, Math.Max(0, r.Height - CaptionHeight))
            End Get
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If _showCaption Then
                e.Graphics.FillRectangle(SystemBrushes.ControlDark, 0, 0, Width, CaptionHeight)
                TextRenderer.DrawText(e.Graphics, Text, Font, New Point(6, 4), SystemColors.ControlLightLight)
            End If
            e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, Width - 1, Height - 1)
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
            PlaceHeaderButtons()
        End Sub

        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            PlaceHeaderButtons()
        End Sub

        Private Sub ShowHeaderButtons()
            For Each b In _headerButtons
                b.Dispose()
            Next
            _headerButtons.Clear()
            For Each hb In CustomHeaderButtons
                Dim gb = TryCast(hb, ButtonsPanelControl.GroupBoxButton)
                If gb IsNot Nothing AndAlso Not gb.Visible Then Continue For
                Dim pressed = hb
                Dim btn As New Button With {.Text = If(gb Is Nothing, "...", gb.Caption), .TabStop = False, .Enabled = gb Is Nothing OrElse gb.Enabled,
                                            .Width = TextRenderer.MeasureText(If(gb?.Caption, "..."), Font).Width + 16}
                AddHandler btn.Click, Sub() PerformClick(pressed)
                _headerButtons.Add(btn)
                Controls.Add(btn)
            Next
            PlaceHeaderButtons()
        End Sub

        Private Sub PlaceHeaderButtons()
            If _headerButtons Is Nothing Then Return
            Dim x = TextRenderer.MeasureText(If(Text, ""), Font).Width + 14
            For Each b In _headerButtons
                b.SetBounds(x, 1, b.Width, CaptionHeight - 2)
                x += b.Width + 2
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize
        Private _borderStyle As BorderStyles

        Public Sub New()
            MyBase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        End Sub

        Public ReadOnly Property Appearance As New AppearanceObject

        Public Shadows Property BorderStyle As BorderStyles
            Get
                Return _borderStyle
            End Get
            Set(value As BorderStyles)
                _borderStyle = value
                MyBase.BorderStyle = If(value = BorderStyles.NoBorder, System.Windows.Forms.BorderStyle.None, System.Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Shows a modal XtraMessageBoxForm and returns the button pressed.</summary>
    Public NotInheritable Class XtraMessageBox
        Private Sub New()
        End Sub

        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
            Return Show(Nothing, text, caption, buttons, icon, MessageBoxDefaultButton.Button1)
        End Function

        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon, defaultButton As MessageBoxDefaultButton) As DialogResult
            Return Show(Nothing, text, caption, buttons, icon, defaultButton)
        End Function

        Public Shared Function Show(owner As IWin32Window, text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
            Return Show(owner, text, caption, buttons, icon, MessageBoxDefaultButton.Button1)
        End Function

        Public Shared Function Show(owner As IWin32Window, text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon, defaultButton As MessageBoxDefaultButton) As DialogResult
            ' The box is disposed only once ShowDialog has returned: Mono's message loop has then let go of it. When an
            ' exception ends the loop early, Mono keeps the box as its loop's form (a later drop-down takes its Handle as
            ' owner), so it is left undisposed then; disposing it in a Using broke every drop-down after it.
            Dim box As New XtraMessageBoxForm(text, caption, buttons, defaultButton)
            Dim result = box.ShowDialog(owner)
            box.Dispose()
            Return result
        End Function
    End Class

    ''' <summary>
    ''' The message box window: the text and one button per answer, each with its DialogResult.
    ''' A test finds it in Application.OpenForms and answers with PerformClick(DialogResult).
    ''' </summary>
    Public Class XtraMessageBoxForm
        Inherits XtraForm
        Private ReadOnly _answers As New List(Of Button)

        Public Sub New(text As String, caption As String, buttons As MessageBoxButtons, defaultButton As MessageBoxDefaultButton)
            Me.Text = caption
            Message = text
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterScreen
            MinimizeBox = False
            MaximizeBox = False
            ShowInTaskbar = False
            Dim label As New Label With {.Text = text, .AutoSize = True, .MaximumSize = New Size(460, 0), .Location = New Point(14, 14)}
            Controls.Add(label)
            Dim results As DialogResult()
            Select Case buttons
                Case MessageBoxButtons.OKCancel : results = {DialogResult.OK, DialogResult.Cancel}
                Case MessageBoxButtons.YesNo : results = {DialogResult.Yes, DialogResult.No}
                Case MessageBoxButtons.YesNoCancel : results = {DialogResult.Yes, DialogResult.No, DialogResult.Cancel}
                Case MessageBoxButtons.RetryCancel : results = {DialogResult.Retry, DialogResult.Cancel}
                Case MessageBoxButtons.AbortRetryIgnore : results = {DialogResult.Abort, DialogResult.Retry, DialogResult.Ignore}
                Case Else : results = {DialogResult.OK}
            End Select
            Dim size = label.GetPreferredSize(New Size(460, 0))
            ClientSize = New Size(Math.Max(size.Width + 28, results.Length * 90 + 20), size.Height + 70)
            Dim x = ClientSize.Width - results.Length * 90 - 6
            For Each r In results
                Dim b As New Button With {.Text = AnswerText(r), .DialogResult = r, .Name = r.ToString(), .Size = New Size(84, 26),
                                          .Location = New Point(x, ClientSize.Height - 36), .Anchor = AnchorStyles.Bottom Or AnchorStyles.Right}
                _answers.Add(b)
                Controls.Add(b)
                x += 90
            Next
            Dim d = Math.Min(CInt(defaultButton) \ 256, _answers.Count - 1)
            AcceptButton = _answers(d)
            ActiveControl = _answers(d)
            CancelButton = If(_answers.FirstOrDefault(Function(b) b.DialogResult = DialogResult.Cancel), If(_answers.Count = 1, _answers(0), Nothing))
        End Sub

        ''' <summary>The message text shown.</summary>
        Public ReadOnly Property Message As String

        ''' <summary>Presses the button that answers with the given result.</summary>
        Public Sub PerformClick(result As DialogResult)
            _answers.First(Function(b) b.DialogResult = result).PerformClick()
        End Sub

        Private Shared Function AnswerText(r As DialogResult) As String
            ' The captions are fixed strings in this stub; DevExpress takes XtraMessageBox button
            ' captions from its localizer, so they follow the chosen localization.
            Select Case r
                Case DialogResult.OK : Return "Tamam"
                Case DialogResult.Cancel : Return "İptal"
                Case DialogResult.Yes : Return "Evet"
                Case DialogResult.No : Return "Hayır"
                Case DialogResult.Retry : Return "Yeniden Dene"
                Case DialogResult.Abort : Return "Durdur"
                Case Else : Return "Yoksay"
            End Select
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraEditors.ButtonPanel

    ''' <summary>A header button of a group.</summary>
    Public Interface IBaseButton
    End Interface

End Namespace

Namespace DevExpress.XtraEditors.ButtonsPanelControl

    Public Class ButtonImageOptions
        Public Property Image As Image
    End Class

    Public Class GroupBoxButton
        Implements IBaseButton

        ''' <summary>
        ''' Only caption, enabled, visible and tag are kept in this stub; the image, style, tool
        ''' tip, width, checked state and group index that DevExpress applies to the header button
        ''' are ignored.
        ''' </summary>
        Public Sub New(caption As String, useCaption As Boolean, imageOptions As ButtonImageOptions, style As ButtonStyle, toolTip As String, width As Integer,
                       enabled As Boolean, superTip As Object, visible As Boolean, checked As Boolean, useImage As Boolean, tag As Object, groupIndex As Integer)
            Me.Caption = caption
            Me.Enabled = enabled
            Me.Visible = visible
            Me.Tag = tag
        End Sub

        Public Property Caption As String
        Public Property Enabled As Boolean
        Public Property Visible As Boolean
        Public Property Tag As Object
    End Class

    ''' <summary>Header buttons; the owner redraws them when the list changes.</summary>
    Public Class ButtonCollection
        Inherits Collection(Of IBaseButton)
        Private ReadOnly _changed As Action

        Friend Sub New(changed As Action)
            _changed = changed
        End Sub

        Public Sub AddRange(buttons As IBaseButton())
            For Each b In buttons
                Items.Add(b)
            Next
            _changed()
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As IBaseButton)
            MyBase.InsertItem(index, item)
            _changed()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _changed()
        End Sub
    End Class

End Namespace
