' Stand-in for DevExpress.XtraEditors (XtraForm, TextEdit, ButtonEdit, DateEdit, SpinEdit, MemoEdit, CheckEdit, ComboBoxEdit, LookUpEdit, PictureEdit, buttons, labels, panels): plain WinForms controls underneath.
Imports System.Drawing
Imports System.Globalization
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    ''' <summary>
    ''' Mimics the DevExpress editor types over ordinary WinForms controls: each editor subclasses a
    ''' TextBox, CheckBox, ComboBox, PictureBox, ProgressBar, Label, Button or panel, and adds
    ''' members such as EditValue, EditValueChanged and a Properties object. Most editors hand
    ''' themselves to their repository item as Owner. Their IRepositoryOwner.OnPropertiesChanged
    ''' implementations copy read-only state, appearance, buttons or list items onto the underlying
    ''' control. In TextEdit, SetEditValue writes the formatted value into Text while the _updating
    ''' flag is set, and typed text flows back through ParseText; ButtonEdit, DateEdit, SpinEdit and
    ''' MemoEdit build on that path. Skins and several look settings are only stored.
    ''' </summary>
    Public Enum FormBorderEffect
        [Default]
        None
        Shadow
        Glow
    End Enum

    Public Enum ImageAlignToText
        None = 0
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

    Public Enum LabelAutoSizeMode
        [Default]
        None
        Horizontal
        Vertical
    End Enum

    Public Enum TileControlScrollMode
        [Default]
        None
        ScrollBar
        ScrollButtons
        Touch
    End Enum

    Public Enum TileItemContentAlignment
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
        Manual
    End Enum

    Public Enum TileItemElementImageBorderMode
        [Default]
        None
        SingleBorder
        NoBackground
    End Enum

    Public Enum TileItemImageScaleMode
        [Default]
        NoScale
        Squeeze
        Stretch
        ZoomInside
        ZoomOutside
        StretchHorizontal
        StretchVertical
    End Enum

    ''' <summary>What every editor offers (DevExpress base class of editors): EditValue and EditValueChanged.
    ''' An interface here, because the stand-in editors derive from different WinForms controls.</summary>
    Public Interface BaseEdit
        Property EditValue As Object
        Event EditValueChanged As EventHandler
    End Interface

    Public Class FormIconOptions
        Private ReadOnly _form As Form
        Private _icon As Icon
        Friend Sub New(f As Form)
            _form = f
        End Sub
        Public Property Icon As Icon
            Get
                Return _icon
            End Get
            Set(value As Icon)
                _icon = value
                If value IsNot Nothing Then _form.Icon = value
            End Set
        End Property
        Public Property Image As Image
        Public Property ShowIcon As Boolean = True
    End Class

    ''' <summary>DevExpress form: a plain Form with a few extra settings.</summary>
    Public Class XtraForm
        Inherits Form

        Private _bgStore As Image

        Public Sub New()
            LookAndFeel = New DevExpress.LookAndFeel.UserLookAndFeel()
            IconOptions = New FormIconOptions(Me)
            Appearance = New AppearanceObject()
            AddHandler Appearance.Changed, Sub() Appearance.ApplyTo(Me)
        End Sub

        Public ReadOnly Property LookAndFeel As DevExpress.LookAndFeel.UserLookAndFeel
        Public ReadOnly Property IconOptions As FormIconOptions
        Public ReadOnly Property Appearance As AppearanceObject
        ''' <summary>
        ''' Only stored in this stub; nothing here reads it. DevExpress XtraForm draws the chosen
        ''' shadow or glow around the form.
        ''' </summary>
        Public Property FormBorderEffect As FormBorderEffect
        Public Property ShowMdiChildCaptionInParentTitle As Boolean
        Public Property BackgroundImageStore As Image
            Get
                Return _bgStore
            End Get
            Set(value As Image)
                _bgStore = value
                BackgroundImage = value
            End Set
        End Property
        Public Property BackgroundImageLayoutStore As ImageLayout
            Get
                Return BackgroundImageLayout
            End Get
            Set(value As ImageLayout)
                BackgroundImageLayout = value
            End Set
        End Property
    End Class

    Friend Module EditorHelper
        ''' <summary>Moves the focus to the next control of the form (EnterMoveNextControl).</summary>
        Friend Sub MoveNext(c As Control)
            Dim f As Control = c.FindForm()
            If f Is Nothing Then f = c.Parent
            If f IsNot Nothing Then f.SelectNextControl(c, True, True, True, True)
        End Sub

        Friend Function ToHAlign(h As HorzAlignment, fallback As HorizontalAlignment) As HorizontalAlignment
            Select Case h
                Case HorzAlignment.Near : Return HorizontalAlignment.Left
                Case HorzAlignment.Center : Return HorizontalAlignment.Center
                Case HorzAlignment.Far : Return HorizontalAlignment.Right
            End Select
            Return fallback
        End Function

        Friend Function ToContentAlign(h As HorzAlignment, v As VertAlignment) As ContentAlignment
            Dim col = If(h = HorzAlignment.Center, 1, If(h = HorzAlignment.Far, 2, 0))
            Dim row = If(v = VertAlignment.Top, 0, If(v = VertAlignment.Bottom, 2, 1))
            Dim all = {ContentAlignment.TopLeft, ContentAlignment.TopCenter, ContentAlignment.TopRight,
                       ContentAlignment.MiddleLeft, ContentAlignment.MiddleCenter, ContentAlignment.MiddleRight,
                       ContentAlignment.BottomLeft, ContentAlignment.BottomCenter, ContentAlignment.BottomRight}
            Return all(row * 3 + col)
        End Function

        Friend Function ToSizeMode(m As PictureSizeMode) As PictureBoxSizeMode
            Select Case m
                Case PictureSizeMode.Clip : Return PictureBoxSizeMode.Normal
                Case PictureSizeMode.Stretch : Return PictureBoxSizeMode.StretchImage
                Case Else : Return PictureBoxSizeMode.Zoom
            End Select
        End Function

        ''' <summary>Image from an Image or from bytes (DB picture columns).</summary>
        Friend Function ToImage(v As Object) As Image
            If TypeOf v Is Image Then Return DirectCast(v, Image)
            If TypeOf v Is Byte() Then
                Dim b = DirectCast(v, Byte())
                If b.Length = 0 Then Return Nothing
                Try
                    Return Image.FromStream(New IO.MemoryStream(b))
                Catch ex As ArgumentException
                    Return Nothing
                End Try
            End If
            Return Nothing
        End Function
    End Module

    ''' <summary>Text editor: a TextBox whose EditValue follows its Text (numbers/dates for masked editors).</summary>
    Public Class TextEdit
        Inherits TextBox
        Implements BaseEdit
        Implements IRepositoryOwner

        Private ReadOnly _props As RepositoryItemTextEdit
        Private _value As Object
        Private _updating As Boolean
        Private _userAutoSize As Boolean = True

        Public Event EditValueChanged As EventHandler Implements BaseEdit.EditValueChanged

        Public Sub New()
            _props = CreateProperties()
            _props.Owner = Me
        End Sub

        Protected Overridable Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemTextEdit()
        End Function

        Public ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return _props
            End Get
        End Property

        Public Property EnterMoveNextControl As Boolean
        Public Property MenuManager As Object
        Public Property StyleController As Object

        Public Property EditValue As Object Implements BaseEdit.EditValue
            Get
                Return _value
            End Get
            Set(value As Object)
                SetEditValue(Coerce(value), True)
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                If _updating OrElse _props.GetValueKind() = ValueKind.Text Then
                    MyBase.Text = value
                Else
                    SetEditValue(ParseText(value), True)
                End If
            End Set
        End Property

        Protected Overridable Sub OnEditValueChanged(e As EventArgs)
            RaiseEvent EditValueChanged(Me, e)
        End Sub

        Friend Sub SetEditValue(v As Object, updateText As Boolean)
            Dim changed = Not Object.Equals(_value, v)
            _value = v
            If updateText Then
                _updating = True
                Try
                    MyBase.Text = FormatValue(v)
                Finally
                    _updating = False
                End Try
            End If
            If changed Then OnEditValueChanged(EventArgs.Empty)
        End Sub

        ''' <summary>Converts an assigned value to the editor's value type.</summary>
        Protected Function Coerce(v As Object) As Object
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return v
            Select Case _props.GetValueKind()
                Case ValueKind.Numeric
                    If TypeOf v Is String Then Return ParseText(DirectCast(v, String))
                    If TypeOf v Is IConvertible AndAlso Not TypeOf v Is Date AndAlso Not TypeOf v Is Boolean Then
                        Try
                            Return Convert.ToDecimal(v)
                        Catch ex As Exception
                            Return v
                        End Try
                    End If
                Case ValueKind.DateTime
                    If TypeOf v Is String Then Return ParseText(DirectCast(v, String))
            End Select
            Return v
        End Function

        ''' <summary>Value for a typed text.</summary>
        Protected Overridable Function ParseText(s As String) As Object
            Select Case _props.GetValueKind()
                Case ValueKind.Numeric
                    Return ParseNumber(s)
                Case ValueKind.DateTime
                    Dim d As Date
                    If Date.TryParse(If(s, ""), CultureInfo.CurrentCulture, DateTimeStyles.None, d) Then Return d
                    Return Nothing
            End Select
            Return s
        End Function

        Friend Shared Function ParseNumber(s As String) As Decimal
            Dim nf = CultureInfo.CurrentCulture.NumberFormat
            Dim sb As New System.Text.StringBuilder()
            For Each ch In If(s, "")
                If Char.IsDigit(ch) OrElse ch = "-"c OrElse nf.NumberDecimalSeparator.Contains(ch) OrElse nf.NumberGroupSeparator.Contains(ch) Then sb.Append(ch)
            Next
            Dim d As Decimal
            If Decimal.TryParse(sb.ToString(), NumberStyles.Number, CultureInfo.CurrentCulture, d) Then Return d
            Return 0D
        End Function

        ''' <summary>Text shown for a value.</summary>
        Protected Overridable Function FormatValue(v As Object) As String
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return ""
            Dim kind = _props.GetValueKind()
            Dim fmt = _props.GetValueFormat()
            Try
                If kind = ValueKind.Numeric AndAlso TypeOf v Is Decimal Then
                    Return DirectCast(v, Decimal).ToString(If(fmt = "", "G", fmt), CultureInfo.CurrentCulture).Trim()
                End If
                If TypeOf v Is Date Then
                    Return DirectCast(v, Date).ToString(If(fmt = "", "d", fmt), CultureInfo.CurrentCulture)
                End If
                If _props.DisplayFormat.FormatType <> FormatType.None AndAlso TypeOf v Is IFormattable Then
                    Return _props.DisplayFormat.Format(v).Trim()
                End If
            Catch ex As FormatException
            End Try
            Return Convert.ToString(v, CultureInfo.CurrentCulture)
        End Function

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            If Not _updating Then
                Dim v = ParseText(MyBase.Text)
                Dim changed = Not Object.Equals(_value, v)
                _value = v
                If changed Then OnEditValueChanged(EventArgs.Empty)
            End If
            MyBase.OnTextChanged(e)
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            If _props.GetValueKind() <> ValueKind.Text Then
                _updating = True
                Try
                    MyBase.Text = FormatValue(_value)
                Finally
                    _updating = False
                End Try
            End If
            MyBase.OnLeave(e)
        End Sub

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            If _props.GetValueKind() = ValueKind.Numeric AndAlso Not Char.IsControl(e.KeyChar) Then
                Dim sep = CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
                If (e.KeyChar = "."c OrElse e.KeyChar = ","c) AndAlso Not sep.Contains(e.KeyChar) AndAlso Not [ReadOnly] Then
                    e.Handled = True
                    SelectedText = sep
                ElseIf Not (Char.IsDigit(e.KeyChar) OrElse e.KeyChar = "-"c OrElse sep.Contains(e.KeyChar)) Then
                    e.Handled = True
                End If
            End If
            MyBase.OnKeyPress(e)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If Not e.Handled AndAlso e.KeyCode = Keys.Enter AndAlso EnterMoveNextControl AndAlso Not Multiline Then
                e.Handled = True
                e.SuppressKeyPress = True
                MoveNext(Me)
            End If
        End Sub

        Private Sub OnPropertiesChangedImpl() Implements IRepositoryOwner.OnPropertiesChanged
            OnPropertiesChanged()
        End Sub

        ''' <summary>Applies Properties (read-only, length, appearance, mask) to the TextBox.</summary>
        Protected Overridable Sub OnPropertiesChanged()
            If [ReadOnly] <> _props.ReadOnly Then [ReadOnly] = _props.ReadOnly
            If _props.MaxLength > 0 Then MaxLength = _props.MaxLength
            If _props.PasswordChar <> ChrW(0) Then PasswordChar = _props.PasswordChar
            HideSelection = _props.HideSelection
            _props.Appearance.ApplyTo(Me)
            TextAlign = ToHAlign(_props.Appearance.TextOptions.HAlignment, TextAlign)
            If Not _props.AutoHeight AndAlso Not Multiline Then MyBase.AutoSize = False
            If _value IsNot Nothing Then
                Dim v = Coerce(_value)
                _value = v
                If Not Focused Then
                    _updating = True
                    Try
                        MyBase.Text = FormatValue(v)
                    Finally
                        _updating = False
                    End Try
                End If
            End If
        End Sub
    End Class

    ''' <summary>TextEdit with buttons on its right side raising ButtonClick.</summary>
    Public Class ButtonEdit
        Inherits TextEdit

        Private ReadOnly _buttonHost As New List(Of Button)
        Public Event ButtonClick As ButtonPressedEventHandler
        Public Event ButtonPressed As ButtonPressedEventHandler

        Protected Overrides Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemButtonEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemButtonEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemButtonEdit)
            End Get
        End Property

        Protected Overrides Sub OnPropertiesChanged()
            MyBase.OnPropertiesChanged()
            If Properties.TextEditStyle = TextEditStyles.DisableTextEditor Then [ReadOnly] = True
            BuildButtons()
        End Sub

        Private Sub BuildButtons()
            For Each b In _buttonHost
                Controls.Remove(b)
                b.Dispose()
            Next
            _buttonHost.Clear()
            For Each eb In Properties.Buttons
                If Not eb.Visible Then Continue For
                Dim b As New Button()
                b.TabStop = False
                b.Text = eb.DisplayText()
                b.Image = eb.ImageOptions.Image
                b.Enabled = eb.Enabled
                b.Cursor = Cursors.Default
                b.FlatStyle = FlatStyle.Flat
                b.FlatAppearance.BorderSize = 0
                b.BackColor = SystemColors.Control
                b.Padding = Padding.Empty
                b.Font = New Font(FontFamily.GenericSansSerif, 7.0!)
                b.Width = If(eb.Width > 0, eb.Width, 22)
                b.Dock = If(eb.IsLeft, DockStyle.Left, DockStyle.Right)
                b.Tag = eb
                AddHandler b.Click, AddressOf ChildButtonClick
                _buttonHost.Add(b)
                Controls.Add(b)
            Next
        End Sub

        Private Sub ChildButtonClick(sender As Object, e As EventArgs)
            Dim eb = TryCast(DirectCast(sender, Button).Tag, EditorButton)
            If eb IsNot Nothing Then PerformButtonClick(eb)
        End Sub

        ''' <summary>What pressing a button does; DateEdit opens its calendar instead.</summary>
        Protected Overridable Sub PerformButtonClick(eb As EditorButton)
            Dim e As New ButtonPressedEventArgs(eb)
            RaiseEvent ButtonPressed(Me, e)
            RaiseEvent ButtonClick(Me, e)
            Properties.RaiseButtonClick(Me, eb)
        End Sub

        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
            For Each eb In Properties.Buttons
                If eb.Visible AndAlso eb.Enabled AndAlso eb.Shortcut IsNot Nothing AndAlso eb.Shortcut.IsExist AndAlso eb.Shortcut.Key = keyData Then
                    PerformButtonClick(eb)
                    Return True
                End If
            Next
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function
    End Class

    ''' <summary>Date editor: EditValue is a Date or Nothing; the button opens a calendar.</summary>
    Public Class DateEdit
        Inherits ButtonEdit

        Private _drop As ToolStripDropDown

        Protected Overrides Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemDateEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemDateEdit)
            End Get
        End Property

        Public Property DateTime As Date
            Get
                Return If(TypeOf EditValue Is Date, DirectCast(EditValue, Date), Date.MinValue)
            End Get
            Set(value As Date)
                EditValue = value
            End Set
        End Property

        Protected Overrides Sub PerformButtonClick(eb As EditorButton)
            If eb.Kind = ButtonPredefines.Combo OrElse eb.Kind = ButtonPredefines.DropDown Then
                ShowCalendar()
            Else
                MyBase.PerformButtonClick(eb)
            End If
        End Sub

        Public Sub ShowPopup()
            ShowCalendar()
        End Sub

        Private Sub ShowCalendar()
            If [ReadOnly] Then Return
            Dim cal As New MonthCalendar()
            cal.MaxSelectionCount = 1
            If TypeOf EditValue Is Date Then cal.SetDate(DirectCast(EditValue, Date))
            _drop = New ToolStripDropDown()
            Dim host As New ToolStripControlHost(cal)
            host.Margin = Padding.Empty
            host.Padding = Padding.Empty
            _drop.Padding = Padding.Empty
            _drop.Items.Add(host)
            AddHandler cal.DateSelected, Sub(s, a)
                                             EditValue = a.Start.Date
                                             _drop.Close()
                                         End Sub
            _drop.Show(Me, New Point(0, Height))
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If e.KeyCode = Keys.Down AndAlso e.Alt Then
                ShowCalendar()
                e.Handled = True
                Return
            End If
            MyBase.OnKeyDown(e)
        End Sub
    End Class

    ''' <summary>Numeric editor (Decimal EditValue); Up/Down keys step the value.</summary>
    Public Class SpinEdit
        Inherits ButtonEdit

        Protected Overrides Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemSpinEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemSpinEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemSpinEdit)
            End Get
        End Property

        Public Property Value As Decimal
            Get
                Return If(EditValue Is Nothing OrElse TypeOf EditValue Is DBNull, 0D, Convert.ToDecimal(EditValue))
            End Get
            Set(v As Decimal)
                EditValue = Clamp(v)
            End Set
        End Property

        ''' <summary>A typed value is kept within MinValue-MaxValue as well.</summary>
        Protected Overrides Function ParseText(s As String) As Object
            Return Clamp(CDec(MyBase.ParseText(s)))
        End Function

        Private Function Clamp(v As Decimal) As Decimal
            Dim p = Properties
            If p.MaxValue <> 0D OrElse p.MinValue <> 0D Then
                If v > p.MaxValue Then v = p.MaxValue
                If v < p.MinValue Then v = p.MinValue
            End If
            Return v
        End Function

        Protected Overrides Sub PerformButtonClick(eb As EditorButton)
            Select Case eb.Kind
                Case ButtonPredefines.SpinUp, ButtonPredefines.Up, ButtonPredefines.Plus
                    Value = Value + Properties.Increment
                Case ButtonPredefines.SpinDown, ButtonPredefines.Down, ButtonPredefines.Minus
                    Value = Value - Properties.Increment
                Case Else
                    MyBase.PerformButtonClick(eb)
            End Select
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If Not [ReadOnly] AndAlso (e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Down) Then
                Value = Value + If(e.KeyCode = Keys.Up, Properties.Increment, -Properties.Increment)
                e.Handled = True
                Return
            End If
            MyBase.OnKeyDown(e)
        End Sub
    End Class

    ''' <summary>Multi-line text editor.</summary>
    Public Class MemoEdit
        Inherits TextEdit

        Public Sub New()
            Multiline = True
            ScrollBars = ScrollBars.Vertical
            AcceptsReturn = True
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemMemoEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemMemoEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemMemoEdit)
            End Get
        End Property
    End Class

    ''' <summary>Check box; EditValue is Checked.</summary>
    Public Class CheckEdit
        Inherits CheckBox
        Implements BaseEdit
        Implements IRepositoryOwner

        Private ReadOnly _props As New RepositoryItemCheckEdit()
        Public Event EditValueChanged As EventHandler Implements BaseEdit.EditValueChanged

        Public Sub New()
            _props.Owner = Me
        End Sub

        Public ReadOnly Property Properties As RepositoryItemCheckEdit
            Get
                Return _props
            End Get
        End Property
        Public Property MenuManager As Object
        Public Property StyleController As Object
        Public Property EnterMoveNextControl As Boolean

        ''' <summary>
        ''' In this stub EditValue is always the Boolean Checked, and any other non-null value goes
        ''' through Convert.ToBoolean. DevExpress CheckEdit instead maps EditValue through
        ''' Properties.ValueChecked and ValueUnchecked, so it can hold non-Boolean values.
        ''' </summary>
        Public Property EditValue As Object Implements BaseEdit.EditValue
            Get
                Return Checked
            End Get
            Set(value As Object)
                Checked = value IsNot Nothing AndAlso Not TypeOf value Is DBNull AndAlso Convert.ToBoolean(value)
            End Set
        End Property

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            MyBase.OnCheckedChanged(e)
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
        End Sub

        Private Sub OnPropertiesChanged() Implements IRepositoryOwner.OnPropertiesChanged
            If _props.Caption <> "" Then Text = _props.Caption
            _props.Appearance.ApplyTo(Me)
            AutoCheck = Not _props.ReadOnly
        End Sub
    End Class

    ''' <summary>Drop-down list of items (Properties.Items).</summary>
    Public Class ComboBoxEdit
        Inherits ComboBox
        Implements BaseEdit
        Implements IRepositoryOwner

        Private ReadOnly _props As New RepositoryItemComboBox()
        Public Event EditValueChanged As EventHandler Implements BaseEdit.EditValueChanged

        Public Sub New()
            _props.Owner = Me
            AddHandler _props.Items.CollectionChanged, AddressOf SyncItems
        End Sub

        Public ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return _props
            End Get
        End Property
        Public Property EnterMoveNextControl As Boolean
        Public Property MenuManager As Object
        Public Property StyleController As Object

        Public Property EditValue As Object Implements BaseEdit.EditValue
            Get
                If SelectedIndex >= 0 Then Return SelectedItem
                If Text = "" Then Return Nothing
                Return Text
            End Get
            Set(value As Object)
                If value Is Nothing OrElse TypeOf value Is DBNull Then
                    SelectedIndex = -1
                    If DropDownStyle <> ComboBoxStyle.DropDownList Then Text = ""
                ElseIf Items.Contains(value) Then
                    SelectedItem = value
                ElseIf DropDownStyle <> ComboBoxStyle.DropDownList Then
                    Text = Convert.ToString(value)
                End If
            End Set
        End Property

        Private Sub SyncItems(sender As Object, e As EventArgs)
            Dim current = SelectedItem
            BeginUpdate()
            Items.Clear()
            For Each o In _props.Items
                Items.Add(o)
            Next
            EndUpdate()
            If current IsNot Nothing AndAlso Items.Contains(current) Then SelectedItem = current
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If Not e.Handled AndAlso e.KeyCode = Keys.Enter AndAlso EnterMoveNextControl AndAlso Not DroppedDown Then
                e.Handled = True
                e.SuppressKeyPress = True
                MoveNext(Me)
            End If
        End Sub

        Private Sub OnPropertiesChanged() Implements IRepositoryOwner.OnPropertiesChanged
            Dim style = If(_props.TextEditStyle = TextEditStyles.Standard, ComboBoxStyle.DropDown, ComboBoxStyle.DropDownList)
            If DropDownStyle <> style Then DropDownStyle = style
            _props.Appearance.ApplyTo(Me)
        End Sub
    End Class

    ''' <summary>Pick-list bound to Properties.DataSource: EditValue is the ValueMember value, the text is the DisplayMember.</summary>
    Public Class LookUpEdit
        Inherits ComboBox
        Implements BaseEdit
        Implements IRepositoryOwner

        Private ReadOnly _props As New RepositoryItemLookUpEdit()
        Private _value As Object
        Private _loading As Boolean
        Public Event EditValueChanged As EventHandler Implements BaseEdit.EditValueChanged

        Private Class Item
            Public Value As Object
            Public Display As String
            Public Overrides Function ToString() As String
                Return Display
            End Function
        End Class

        Public Sub New()
            _props.Owner = Me
            DropDownStyle = ComboBoxStyle.DropDownList
        End Sub

        Public ReadOnly Property Properties As RepositoryItemLookUpEdit
            Get
                Return _props
            End Get
        End Property
        Public Property EnterMoveNextControl As Boolean
        Public Property MenuManager As Object
        Public Property StyleController As Object

        Public Property EditValue As Object Implements BaseEdit.EditValue
            Get
                Return _value
            End Get
            Set(value As Object)
                Dim changed = Not RepositoryItemLookUpEdit.SameValue(_value, value)
                _value = value
                SelectMatching()
                If changed Then RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Private Sub SelectMatching()
            _loading = True
            Try
                Dim idx = -1
                For i = 0 To Items.Count - 1
                    If RepositoryItemLookUpEdit.SameValue(DirectCast(Items(i), Item).Value, _value) Then
                        idx = i
                        Exit For
                    End If
                Next
                SelectedIndex = idx
            Finally
                _loading = False
            End Try
        End Sub

        Private Sub OnPropertiesChanged() Implements IRepositoryOwner.OnPropertiesChanged
            _loading = True
            Try
                BeginUpdate()
                Items.Clear()
                For Each p In _props.GetPairs()
                    Items.Add(New Item With {.Value = p.Key, .Display = p.Value})
                Next
                EndUpdate()
            Finally
                _loading = False
            End Try
            SelectMatching()
            _props.Appearance.ApplyTo(Me)
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If _loading Then Return
            Dim it = TryCast(SelectedItem, Item)
            Dim v As Object = If(it Is Nothing, Nothing, it.Value)
            If Not RepositoryItemLookUpEdit.SameValue(_value, v) Then
                _value = v
                RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End If
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If Not e.Handled AndAlso e.KeyCode = Keys.Enter AndAlso EnterMoveNextControl AndAlso Not DroppedDown Then
                e.Handled = True
                e.SuppressKeyPress = True
                MoveNext(Me)
            End If
        End Sub
    End Class

    ''' <summary>Picture box; EditValue accepts an Image or bytes.</summary>
    Public Class PictureEdit
        Inherits PictureBox
        Implements BaseEdit
        Implements IRepositoryOwner

        Private ReadOnly _props As New RepositoryItemPictureEdit()
        Private _value As Object
        Public Event EditValueChanged As EventHandler Implements BaseEdit.EditValueChanged

        Public Sub New()
            _props.Owner = Me
            SizeMode = PictureBoxSizeMode.Zoom
        End Sub

        Public ReadOnly Property Properties As RepositoryItemPictureEdit
            Get
                Return _props
            End Get
        End Property
        Public Property MenuManager As Object
        Public Property StyleController As Object

        Public Property EditValue As Object Implements BaseEdit.EditValue
            Get
                Return If(_value, Image)
            End Get
            Set(value As Object)
                _value = value
                Image = ToImage(value)
                RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Private Sub OnPropertiesChanged() Implements IRepositoryOwner.OnPropertiesChanged
            SizeMode = ToSizeMode(_props.SizeMode)
            If _props.Appearance.BackColor <> Color.Empty AndAlso _props.Appearance.BackColor.A = 255 Then BackColor = _props.Appearance.BackColor
        End Sub
    End Class

    ''' <summary>Label with DevExpress appearance settings.</summary>
    Public Class LabelControl
        Inherits Label

        Private _mode As LabelAutoSizeMode

        Public Sub New()
            Appearance = New AppearanceObject()
            ImageOptions = New ImageCollectionImageOptions()
            AddHandler Appearance.Changed, Sub()
                                               Appearance.ApplyTo(Me)
                                               If Appearance.HasTextAlignment Then TextAlign = ToContentAlign(Appearance.TextOptions.HAlignment, Appearance.TextOptions.VAlignment)
                                           End Sub
            AddHandler ImageOptions.Changed, Sub() Image = ImageOptions.Image
            AutoSize = True
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
        Public ReadOnly Property ImageOptions As ImageCollectionImageOptions
        Public Property ImageAlignToText As ImageAlignToText
        Public Property StyleController As Object
        Public Property LineVisible As Boolean
        ''' <summary>
        ''' In this stub only Default and Horizontal turn on WinForms AutoSize, so Vertical behaves
        ''' like None and the label keeps its height. DevExpress LabelControl with Vertical wraps
        ''' the text and grows the label's height to fit.
        ''' </summary>
        Public Property AutoSizeMode As LabelAutoSizeMode
            Get
                Return _mode
            End Get
            Set(value As LabelAutoSizeMode)
                _mode = value
                AutoSize = (value = LabelAutoSizeMode.Default OrElse value = LabelAutoSizeMode.Horizontal)
            End Set
        End Property
    End Class

    ''' <summary>Push button with DevExpress appearance/image settings.</summary>
    Public Class SimpleButton
        Inherits Button

        Public Sub New()
            Appearance = New AppearanceObject()
            ImageOptions = New ImageCollectionImageOptions()
            AddHandler Appearance.Changed, Sub()
                                               Appearance.ApplyTo(Me)
                                               If Appearance.BackColor <> Color.Empty Then UseVisualStyleBackColor = False
                                           End Sub
            AddHandler ImageOptions.Changed, Sub()
                                                 Image = ImageOptions.Image
                                                 ApplyImageAlign()
                                             End Sub
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
        Public ReadOnly Property ImageOptions As ImageCollectionImageOptions
        Public Property StyleController As Object
        ''' <summary>
        ''' Only stored in this stub; the button still takes focus. DevExpress SimpleButton with
        ''' AllowFocus set to False does not receive focus when clicked.
        ''' </summary>
        Public Property AllowFocus As Boolean = True
        Public Property PaintStyle As Integer

        Private Sub ApplyImageAlign()
            Select Case ImageOptions.ImageToTextAlignment
                Case ImageAlignToText.TopCenter, ImageAlignToText.TopLeft, ImageAlignToText.TopRight
                    TextImageRelation = TextImageRelation.ImageAboveText
                Case ImageAlignToText.BottomCenter, ImageAlignToText.BottomLeft, ImageAlignToText.BottomRight
                    TextImageRelation = TextImageRelation.TextAboveImage
                Case ImageAlignToText.RightCenter, ImageAlignToText.RightTop, ImageAlignToText.RightBottom
                    TextImageRelation = TextImageRelation.TextBeforeImage
                Case Else
                    TextImageRelation = TextImageRelation.ImageBeforeText
            End Select
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            ApplyImageAlign()
        End Sub
    End Class

    ''' <summary>Captioned group box.</summary>
    Public Class GroupControl
        Inherits GroupBox
        Implements System.ComponentModel.ISupportInitialize

        Public Sub New()
            Appearance = New AppearanceObject()
            AppearanceCaption = New AppearanceObject()
            CaptionImageOptions = New ImageCollectionImageOptions()
            AddHandler Appearance.Changed, Sub() Appearance.ApplyTo(Me)
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
        Public ReadOnly Property AppearanceCaption As AppearanceObject
        Public ReadOnly Property CaptionImageOptions As ImageCollectionImageOptions
        Public Property GroupStyle As GroupStyle
        Public Property BorderStyle As BorderStyles
        Public Property AllowBorderColorBlending As Boolean
        ''' <summary>
        ''' Only stored in this stub, so the GroupBox keeps drawing its Text. DevExpress
        ''' GroupControl hides its caption bar when ShowCaption is False.
        ''' </summary>
        Public Property ShowCaption As Boolean = True

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Plain panel.</summary>
    Public Class PanelControl
        Inherits Panel
        Implements System.ComponentModel.ISupportInitialize

        Private _border As BorderStyles

        Public Sub New()
            Appearance = New AppearanceObject()
            AddHandler Appearance.Changed, Sub() Appearance.ApplyTo(Me)
            MyBase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
        Public Property ContentImageAlignment As ContentAlignment
        Public Shadows Property BorderStyle As BorderStyles
            Get
                Return _border
            End Get
            Set(value As BorderStyles)
                _border = value
                MyBase.BorderStyle = If(value = BorderStyles.NoBorder, System.Windows.Forms.BorderStyle.None, System.Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A thin horizontal line.</summary>
    Public Class SeparatorControl
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.SupportsTransparentBackColor, True)
            TabStop = False
        End Sub

        Public Property LineColor As Color = Color.Silver
        Public Property LineOrientation As Orientation = Orientation.Horizontal

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Using p As New Pen(LineColor)
                Dim r = ClientRectangle
                r = New Rectangle(r.X + Padding.Left, r.Y + Padding.Top, r.Width - Padding.Horizontal, r.Height - Padding.Vertical)
                If LineOrientation = Orientation.Horizontal Then
                    e.Graphics.DrawLine(p, r.Left, r.Top + r.Height \ 2, r.Right, r.Top + r.Height \ 2)
                Else
                    e.Graphics.DrawLine(p, r.Left + r.Width \ 2, r.Top, r.Left + r.Width \ 2, r.Bottom)
                End If
            End Using
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Progress bar; EditValue is the position.</summary>
    Public Class ProgressBarControl
        Inherits ProgressBar
        Implements BaseEdit
        Implements IRepositoryOwner

        Private ReadOnly _props As New RepositoryItemProgressBar()
        Private _value As Object
        Public Event EditValueChanged As EventHandler Implements BaseEdit.EditValueChanged

        Public Sub New()
            _props.Owner = Me
        End Sub

        Public ReadOnly Property Properties As RepositoryItemProgressBar
            Get
                Return _props
            End Get
        End Property

        Public Property EditValue As Object Implements BaseEdit.EditValue
            Get
                Return _value
            End Get
            Set(value As Object)
                _value = value
                Dim n = 0
                If value IsNot Nothing AndAlso Not TypeOf value Is DBNull Then
                    Try
                        n = Convert.ToInt32(value)
                    Catch ex As Exception
                        n = 0
                    End Try
                End If
                Me.Value = Math.Max(Minimum, Math.Min(Maximum, n))
                RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Position As Integer
            Get
                Return Value
            End Get
            Set(v As Integer)
                EditValue = v
            End Set
        End Property

        Private Sub OnPropertiesChanged() Implements IRepositoryOwner.OnPropertiesChanged
            If Value > _props.Maximum Then Value = Math.Max(0, _props.Maximum)
            Minimum = Math.Min(_props.Minimum, _props.Maximum)
            Maximum = _props.Maximum
        End Sub
    End Class

    ''' <summary>Endless (marquee) progress bar.</summary>
    Public Class MarqueeProgressBarControl
        Inherits ProgressBar

        Public Sub New()
            Style = ProgressBarStyle.Marquee
        End Sub

        Public ReadOnly Property Properties As New RepositoryItemMarqueeProgressBar()
        Public Property EditValue As Object
    End Class

    ''' <summary>A panel of a SplitContainerControl.</summary>
    Public Class SplitGroupPanel
        Inherits Panel
        Implements System.ComponentModel.ISupportInitialize

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Two panels with a movable splitter.</summary>
    Public Class SplitContainerControl
        Inherits SplitContainer
        Implements System.ComponentModel.ISupportInitialize

        Private ReadOnly _p1 As New SplitGroupPanel()
        Private ReadOnly _p2 As New SplitGroupPanel()
        Private _pos As Integer = -1

        Public Sub New()
            _p1.Dock = DockStyle.Fill
            _p2.Dock = DockStyle.Fill
            MyBase.Panel1.Controls.Add(_p1)
            MyBase.Panel2.Controls.Add(_p2)
        End Sub

        Public Shadows ReadOnly Property Panel1 As SplitGroupPanel
            Get
                Return _p1
            End Get
        End Property
        Public Shadows ReadOnly Property Panel2 As SplitGroupPanel
            Get
                Return _p2
            End Get
        End Property

        ''' <summary>True: panels side by side.</summary>
        Public Property Horizontal As Boolean
            Get
                Return Orientation = Orientation.Vertical
            End Get
            Set(value As Boolean)
                Orientation = If(value, Orientation.Vertical, Orientation.Horizontal)
            End Set
        End Property

        Public Property SplitterPosition As Integer
            Get
                Return SplitterDistance
            End Get
            Set(value As Integer)
                _pos = value
                ApplyPosition()
            End Set
        End Property

        Private Sub ApplyPosition()
            If _pos < 0 Then Return
            Try
                SplitterDistance = _pos
            Catch ex As Exception
                ' too small yet; retried on resize
            End Try
        End Sub

        Protected Overrides Sub OnSizeChanged(e As EventArgs)
            MyBase.OnSizeChanged(e)
            If _pos >= 0 AndAlso SplitterDistance <> _pos Then ApplyPosition()
        End Sub

        Private Sub DxBeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Private Sub DxEndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            ApplyPosition()
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors.TableLayout

    Public Enum TableDefinitionLengthType
        [Default]
        Pixel
        Star
    End Enum

    Public Class TableDefinitionLength
        Public Property Value As Double = 1.0R
        Public Property Type As TableDefinitionLengthType
    End Class

    Public Class TableColumnDefinition
        Public ReadOnly Property Length As New TableDefinitionLength()
    End Class

    Public Class TableRowDefinition
        Public ReadOnly Property Length As New TableDefinitionLength()
    End Class

    Public Class TableSpan
        Public Property ColumnIndex As Integer
        Public Property RowIndex As Integer
        Public Property ColumnSpan As Integer = 1
        Public Property RowSpan As Integer = 1
    End Class

End Namespace
