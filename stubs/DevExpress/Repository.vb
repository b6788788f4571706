' Stand-in for DevExpress.XtraEditors.Repository and XtraEditors.Controls (editor "Properties" objects, editor buttons, masks): plain .NET underneath.
Imports System.Drawing
Imports DevExpress.Utils

Namespace DevExpress.XtraEditors.Controls

    Public Enum ButtonPredefines
        Glyph = 0
        Close = 1
        Clear = 2
        Right = 3
        Left = 4
        Up = 5
        Down = 6
        OK = 7
        Plus = 8
        Search = 9
        Minus = 10
        Redo = 11
        Undo = 12
        Delete = 13
        Ellipsis = 14
        Combo = 15
        SpinUp = 16
        SpinDown = 17
        SpinLeft = 18
        SpinRight = 19
        Calculator = 20
        DropDown = -5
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

    Public Enum CameraMenuItemVisibility
        Auto
        Always
        Never
    End Enum

    Public Enum EditValueChangedFiringMode
        [Default]
        Buffered
    End Enum

    Public Enum PictureSizeMode
        Clip
        Stretch
        Zoom
        StretchHorizontal
        StretchVertical
        Squeeze
    End Enum

    Public Enum TextEditStyles
        Standard
        DisableTextEditor
        HideTextEditor
    End Enum

    Public Class EditorButtonImageOptions
        Public Property Image As Image
        Public Property ImageToTextAlignment As DevExpress.XtraEditors.ImageAlignToText
    End Class

    ''' <summary>A button of a ButtonEdit (or of an in-grid button editor).</summary>
    Public Class EditorButton
        Private _kind As ButtonPredefines = ButtonPredefines.Ellipsis
        Private _visible As Boolean = True
        Private _enabled As Boolean = True
        Private _caption As String = ""
        Friend Collection As EditorButtonCollection

        Public Sub New()
            ImageOptions = New EditorButtonImageOptions()
            Shortcut = New KeyShortcut()
        End Sub
        Public Sub New(kind As ButtonPredefines)
            Me.New()
            _kind = kind
        End Sub
        Public Sub New(kind As ButtonPredefines, caption As String, width As Integer, enabled As Boolean, visible As Boolean, isLeft As Boolean,
                       imageOptions As EditorButtonImageOptions, shortcut As KeyShortcut,
                       appearance As AppearanceObject, appearanceHovered As AppearanceObject, appearancePressed As AppearanceObject, appearanceDisabled As AppearanceObject,
                       toolTip As String, tag As Object, superTip As Object, toolTipAnchor As ToolTipAnchor)
            _kind = kind
            _caption = If(caption, "")
            Me.Width = width
            _enabled = enabled
            _visible = visible
            Me.IsLeft = isLeft
            Me.ImageOptions = If(imageOptions, New EditorButtonImageOptions())
            Me.Shortcut = If(shortcut, New KeyShortcut())
            Me.ToolTip = toolTip
            Me.Tag = tag
        End Sub

        Public Property Kind As ButtonPredefines
            Get
                Return _kind
            End Get
            Set(value As ButtonPredefines)
                _kind = value
                Changed()
            End Set
        End Property
        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                Changed()
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                Changed()
            End Set
        End Property
        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                Changed()
            End Set
        End Property
        Public Property Width As Integer = -1
        Public Property IsLeft As Boolean
        Public Property ImageOptions As EditorButtonImageOptions
        Public Property Shortcut As KeyShortcut
        Public Property ToolTip As String
        Public Property Tag As Object

        ''' <summary>Position of the button in its collection.</summary>
        Public ReadOnly Property Index As Integer
            Get
                If Collection Is Nothing Then Return -1
                Return Collection.IndexOf(Me)
            End Get
        End Property

        ''' <summary>Text shown on the stand-in button.</summary>
        Friend Function DisplayText() As String
            If _caption <> "" Then Return _caption
            Select Case _kind
                Case ButtonPredefines.Ellipsis : Return "..."
                Case ButtonPredefines.Combo, ButtonPredefines.DropDown, ButtonPredefines.Down, ButtonPredefines.SpinDown : Return "v"
                Case ButtonPredefines.Up, ButtonPredefines.SpinUp : Return "^"
                Case ButtonPredefines.Delete, ButtonPredefines.Close, ButtonPredefines.Clear : Return "x"
                Case ButtonPredefines.Plus : Return "+"
                Case ButtonPredefines.Minus : Return "-"
                Case ButtonPredefines.OK : Return "OK"
                Case ButtonPredefines.Search : Return "?"
                Case ButtonPredefines.Calculator : Return "="
                Case ButtonPredefines.Left, ButtonPredefines.SpinLeft : Return "<"
                Case ButtonPredefines.Right, ButtonPredefines.SpinRight : Return ">"
                Case Else : Return If(ImageOptions.Image Is Nothing, "...", "")
            End Select
        End Function

        Private Sub Changed()
            If Collection IsNot Nothing Then Collection.RaiseChanged()
        End Sub
    End Class

    Public Class EditorButtonCollection
        Inherits System.Collections.ObjectModel.Collection(Of EditorButton)
        Public Event CollectionChanged As EventHandler

        Public Sub AddRange(buttons As EditorButton())
            For Each b In buttons
                Add(b)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As EditorButton)
            item.Collection = Me
            MyBase.InsertItem(index, item)
            RaiseChanged()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).Collection = Nothing
            MyBase.RemoveItem(index)
            RaiseChanged()
        End Sub
        Protected Overrides Sub ClearItems()
            For Each b In Me
                b.Collection = Nothing
            Next
            MyBase.ClearItems()
            RaiseChanged()
        End Sub
        Friend Sub RaiseChanged()
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class ButtonPressedEventArgs
        Inherits EventArgs
        Public Sub New(button As EditorButton)
            Me.Button = button
        End Sub
        Public ReadOnly Property Button As EditorButton
    End Class

    Public Delegate Sub ButtonPressedEventHandler(sender As Object, e As ButtonPressedEventArgs)

    Public Class LookUpColumnInfo
        Public Sub New()
        End Sub
        Public Sub New(fieldName As String, caption As String)
            Me.FieldName = fieldName
            Me.Caption = caption
        End Sub
        Public Sub New(fieldName As String, caption As String, width As Integer, formatType As FormatType, formatString As String, visible As Boolean,
                       alignment As HorzAlignment, sortOrder As DevExpress.Data.ColumnSortOrder, allowSort As DefaultBoolean)
            Me.New(fieldName, caption)
            Me.Width = width
            Me.FormatType = formatType
            Me.FormatString = formatString
            Me.Visible = visible
            Me.Alignment = alignment
            Me.SortOrder = sortOrder
            Me.AllowSort = allowSort
        End Sub
        Public Property FieldName As String
        Public Property Caption As String
        Public Property Width As Integer = 20
        Public Property FormatType As FormatType
        Public Property FormatString As String
        Public Property Visible As Boolean = True
        Public Property Alignment As HorzAlignment
        Public Property SortOrder As DevExpress.Data.ColumnSortOrder
        Public Property AllowSort As DefaultBoolean
    End Class

    Public Class LookUpColumnInfoCollection
        Inherits List(Of LookUpColumnInfo)
        Public Overloads Sub AddRange(columns As LookUpColumnInfo())
            MyBase.AddRange(columns)
        End Sub
    End Class

    ''' <summary>Items of a ComboBoxEdit; kept in step with the ComboBox underneath.</summary>
    Public Class ComboBoxItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of Object)
        Public Event CollectionChanged As EventHandler
        Public Sub AddRange(items As Object())
            For Each i In items
                Add(i)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As Object)
            MyBase.InsertItem(index, item)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub SetItem(index As Integer, item As Object)
            MyBase.SetItem(index, item)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class PictureEditCaption
        Public Sub New()
            Appearance = New AppearanceObject()
        End Sub
        Public ReadOnly Property Appearance As AppearanceObject
        Public Property Text As String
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
        TimeSpan
    End Enum

    Public Class MaskProperties
        Private ReadOnly _owner As DevExpress.XtraEditors.Repository.RepositoryItem
        Private _type As MaskType
        Private _mask As String = ""
        Friend Sub New(owner As DevExpress.XtraEditors.Repository.RepositoryItem)
            _owner = owner
        End Sub
        Public Property MaskType As MaskType
            Get
                Return _type
            End Get
            Set(value As MaskType)
                _type = value
                _owner.RaiseChanged()
            End Set
        End Property
        Public Property EditMask As String
            Get
                Return _mask
            End Get
            Set(value As String)
                _mask = If(value, "")
                _owner.RaiseChanged()
            End Set
        End Property
        Public Property UseMaskAsDisplayFormat As Boolean
        Public Property AutoComplete As Boolean
        Public Property IgnoreMaskBlank As Boolean = True
        Public Property ShowPlaceHolders As Boolean = True
        Public Property SaveLiteral As Boolean = True
    End Class

    ''' <summary>Newer mask API: Set("MaskManagerType", GetType(NumericMaskManager)), Set("mask", "n2").</summary>
    Public Class MaskSettings
        Private ReadOnly _owner As DevExpress.XtraEditors.Repository.RepositoryItem
        Private ReadOnly _values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Friend Sub New(owner As DevExpress.XtraEditors.Repository.RepositoryItem)
            _owner = owner
        End Sub
        Public Sub [Set](name As String, value As Object)
            _values(name) = value
            _owner.RaiseChanged()
        End Sub
        Public Function [Get](name As String) As Object
            Dim v As Object = Nothing
            _values.TryGetValue(name, v)
            Return v
        End Function
        Public Property MaskExpression As String
            Get
                Return TryCast([Get]("mask"), String)
            End Get
            Set(value As String)
                [Set]("mask", value)
            End Set
        End Property
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Repository

    Friend Interface IRepositoryOwner
        Sub OnPropertiesChanged()
    End Interface

    ''' <summary>Base of the editor "Properties" objects; also used as in-grid editor (ColumnEdit).</summary>
    Public Class RepositoryItem
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize

        Private _initCount As Integer
        Private _readOnly As Boolean
        Friend Owner As IRepositoryOwner

        Public Sub New()
            Appearance = New AppearanceObject()
            AppearanceFocused = New AppearanceObject()
            AppearanceReadOnly = New AppearanceObject()
            AppearanceDisabled = New AppearanceObject()
            DisplayFormat = New FormatInfo()
            EditFormat = New FormatInfo()
            AddHandler Appearance.Changed, Sub() RaiseChanged()
        End Sub

        Public Property Name As String = ""
        Public ReadOnly Property Appearance As AppearanceObject
        Public ReadOnly Property AppearanceFocused As AppearanceObject
        Public ReadOnly Property AppearanceReadOnly As AppearanceObject
        Public ReadOnly Property AppearanceDisabled As AppearanceObject
        Public ReadOnly Property DisplayFormat As FormatInfo
        Public ReadOnly Property EditFormat As FormatInfo
        Public Property AutoHeight As Boolean = True
        Public Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles
        Public Property AllowFocused As Boolean = True
        Public Property NullText As String = ""
        Public Property EditValueChangedFiringMode As DevExpress.XtraEditors.Controls.EditValueChangedFiringMode
        Public Property Tag As Object
        Public Property [ReadOnly] As Boolean
            Get
                Return _readOnly
            End Get
            Set(value As Boolean)
                _readOnly = value
                RaiseChanged()
            End Set
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
            _initCount += 1
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            If _initCount > 0 Then _initCount -= 1
            RaiseChanged()
        End Sub

        Friend Sub RaiseChanged()
            If _initCount = 0 AndAlso Owner IsNot Nothing Then Owner.OnPropertiesChanged()
        End Sub

        ''' <summary>Text shown for a value (grid cells).</summary>
        Public Overridable Function GetDisplayText(value As Object) As String
            Return DisplayFormat.Format(value)
        End Function
    End Class

    Public Class RepositoryItemCollection
        Inherits List(Of RepositoryItem)
        Public Overloads Sub AddRange(items As RepositoryItem())
            MyBase.AddRange(items)
        End Sub
    End Class

    Public Enum ValueKind
        Text
        Numeric
        DateTime
    End Enum

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Private _maxLength As Integer
        Private _password As Char = ChrW(0)

        Public Sub New()
            Mask = New DevExpress.XtraEditors.Mask.MaskProperties(Me)
            MaskSettings = New DevExpress.XtraEditors.Mask.MaskSettings(Me)
        End Sub
        Public ReadOnly Property Mask As DevExpress.XtraEditors.Mask.MaskProperties
        Public ReadOnly Property MaskSettings As DevExpress.XtraEditors.Mask.MaskSettings
        Public Property NullValuePrompt As String = ""
        Public Property NullValuePromptShowForEmptyValue As Boolean
        Public Property HideSelection As Boolean = True
        Public Property CharacterCasing As System.Windows.Forms.CharacterCasing
        Public Property MaxLength As Integer
            Get
                Return _maxLength
            End Get
            Set(value As Integer)
                _maxLength = value
                RaiseChanged()
            End Set
        End Property
        Public Property PasswordChar As Char
            Get
                Return _password
            End Get
            Set(value As Char)
                _password = value
                RaiseChanged()
            End Set
        End Property

        ''' <summary>What kind of value the editor holds, from Mask / MaskSettings.</summary>
        Friend Overridable Function GetValueKind() As ValueKind
            Dim mgr = TryCast(MaskSettings.Get("MaskManagerType"), Type)
            If mgr Is GetType(DevExpress.Data.Mask.NumericMaskManager) Then Return ValueKind.Numeric
            Select Case Mask.MaskType
                Case DevExpress.XtraEditors.Mask.MaskType.Numeric : Return ValueKind.Numeric
                Case DevExpress.XtraEditors.Mask.MaskType.DateTime, DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret : Return ValueKind.DateTime
            End Select
            Return ValueKind.Text
        End Function

        ''' <summary>Format string used for the text of a numeric / date value.</summary>
        Friend Function GetValueFormat() As String
            Dim m = TryCast(MaskSettings.Get("mask"), String)
            If String.IsNullOrEmpty(m) Then m = Mask.EditMask
            If String.IsNullOrEmpty(m) AndAlso DisplayFormat.FormatType <> FormatType.None Then m = DisplayFormat.FormatString
            If m IsNot Nothing AndAlso m.StartsWith("{0:") AndAlso m.EndsWith("}") Then m = m.Substring(3, m.Length - 4)
            Return If(m, "")
        End Function
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit
        Private _style As DevExpress.XtraEditors.Controls.TextEditStyles
        Public Event ButtonClick As DevExpress.XtraEditors.Controls.ButtonPressedEventHandler
        Public Event ButtonPressed As DevExpress.XtraEditors.Controls.ButtonPressedEventHandler

        Public Sub New()
            Buttons = New DevExpress.XtraEditors.Controls.EditorButtonCollection()
            AddHandler Buttons.CollectionChanged, Sub() RaiseChanged()
        End Sub
        Public ReadOnly Property Buttons As DevExpress.XtraEditors.Controls.EditorButtonCollection
        Public Property TextEditStyle As DevExpress.XtraEditors.Controls.TextEditStyles
            Get
                Return _style
            End Get
            Set(value As DevExpress.XtraEditors.Controls.TextEditStyles)
                _style = value
                RaiseChanged()
            End Set
        End Property

        ''' <summary>Raises ButtonPressed and ButtonClick for a button (sender is the editor or the repository item).</summary>
        Friend Sub RaiseButtonClick(sender As Object, button As DevExpress.XtraEditors.Controls.EditorButton)
            Dim e As New DevExpress.XtraEditors.Controls.ButtonPressedEventArgs(button)
            RaiseEvent ButtonPressed(sender, e)
            RaiseEvent ButtonClick(sender, e)
        End Sub
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemButtonEdit
        Public Sub New()
            Items = New DevExpress.XtraEditors.Controls.ComboBoxItemCollection()
        End Sub
        Public ReadOnly Property Items As DevExpress.XtraEditors.Controls.ComboBoxItemCollection
        Public Property Sorted As Boolean
        Public Property DropDownRows As Integer = 7
    End Class

    Public Class RepositoryItemTimeEdit
        Inherits RepositoryItemButtonEdit
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemButtonEdit
        Public Sub New()
            CalendarTimeProperties = New RepositoryItemTimeEdit()
        End Sub
        Public ReadOnly Property CalendarTimeProperties As RepositoryItemTimeEdit
        Public Property MinValue As Date = Date.MinValue
        Public Property MaxValue As Date = Date.MaxValue

        Friend Overrides Function GetValueKind() As ValueKind
            Return ValueKind.DateTime
        End Function

        Public Overrides Function GetDisplayText(value As Object) As String
            If TypeOf value Is Date Then
                Dim f = GetValueFormat()
                Return DirectCast(value, Date).ToString(If(f = "", "d", f))
            End If
            Return MyBase.GetDisplayText(value)
        End Function
    End Class

    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemButtonEdit
        Private _ds As Object
        Private _value As String = ""
        Private _display As String = ""

        Public Sub New()
            Columns = New DevExpress.XtraEditors.Controls.LookUpColumnInfoCollection()
        End Sub
        Public ReadOnly Property Columns As DevExpress.XtraEditors.Controls.LookUpColumnInfoCollection
        Public Property ShowHeader As Boolean = True
        Public Property ShowFooter As Boolean = True
        Public Property DropDownRows As Integer = 7
        Public Property DataSource As Object
            Get
                Return _ds
            End Get
            Set(value As Object)
                _ds = value
                RaiseChanged()
            End Set
        End Property
        Public Property ValueMember As String
            Get
                Return _value
            End Get
            Set(value As String)
                _value = If(value, "")
                RaiseChanged()
            End Set
        End Property
        Public Property DisplayMember As String
            Get
                Return _display
            End Get
            Set(value As String)
                _display = If(value, "")
                RaiseChanged()
            End Set
        End Property

        ''' <summary>(value, text) pairs from DataSource / ValueMember / DisplayMember.</summary>
        Friend Function GetPairs() As List(Of KeyValuePair(Of Object, String))
            Dim list As New List(Of KeyValuePair(Of Object, String))
            Dim view As DataView = Nothing
            If TypeOf _ds Is DataTable Then view = DirectCast(_ds, DataTable).DefaultView
            If TypeOf _ds Is DataView Then view = DirectCast(_ds, DataView)
            If view IsNot Nothing Then
                Dim t = view.Table
                For Each rv As DataRowView In view
                    Dim v As Object = If(_value <> "" AndAlso t.Columns.Contains(_value), rv(_value), rv(0))
                    Dim d As Object = If(_display <> "" AndAlso t.Columns.Contains(_display), rv(_display), v)
                    list.Add(New KeyValuePair(Of Object, String)(v, Convert.ToString(d)))
                Next
            ElseIf TypeOf _ds Is IEnumerable AndAlso Not TypeOf _ds Is String Then
                For Each o In DirectCast(_ds, IEnumerable)
                    Dim v = ReadMember(o, _value)
                    list.Add(New KeyValuePair(Of Object, String)(v, Convert.ToString(ReadMember(o, _display))))
                Next
            End If
            Return list
        End Function

        Private Shared Function ReadMember(o As Object, member As String) As Object
            If o Is Nothing OrElse member = "" Then Return o
            Dim p = o.GetType().GetProperty(member)
            Return If(p Is Nothing, o, p.GetValue(o, Nothing))
        End Function

        Friend Shared Function SameValue(a As Object, b As Object) As Boolean
            If a Is Nothing OrElse TypeOf a Is DBNull Then Return b Is Nothing OrElse TypeOf b Is DBNull
            If b Is Nothing OrElse TypeOf b Is DBNull Then Return False
            If a.Equals(b) Then Return True
            Return String.Equals(Convert.ToString(a, Globalization.CultureInfo.InvariantCulture).Trim(),
                                 Convert.ToString(b, Globalization.CultureInfo.InvariantCulture).Trim(), StringComparison.Ordinal)
        End Function

        Public Overrides Function GetDisplayText(value As Object) As String
            For Each p In GetPairs()
                If SameValue(p.Key, value) Then Return p.Value
            Next
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return NullText
            Return Convert.ToString(value)
        End Function
    End Class

    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit
        Public Property ScrollBars As System.Windows.Forms.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Public Property WordWrap As Boolean = True
    End Class

    Public Class RepositoryItemSpinEdit
        Inherits RepositoryItemButtonEdit
        Public Property MaxValue As Decimal
        Public Property MinValue As Decimal
        Public Property Increment As Decimal = 1D
        Public Property IsFloatValue As Boolean = True

        Friend Overrides Function GetValueKind() As ValueKind
            Return ValueKind.Numeric
        End Function
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
        Private _caption As String = ""
        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                RaiseChanged()
            End Set
        End Property
        Public Property GlyphAlignment As HorzAlignment
    End Class

    Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem
        Private _size As DevExpress.XtraEditors.Controls.PictureSizeMode
        Public Sub New()
            Caption = New DevExpress.XtraEditors.Controls.PictureEditCaption()
        End Sub
        Public ReadOnly Property Caption As DevExpress.XtraEditors.Controls.PictureEditCaption
        Public Property SizeMode As DevExpress.XtraEditors.Controls.PictureSizeMode
            Get
                Return _size
            End Get
            Set(value As DevExpress.XtraEditors.Controls.PictureSizeMode)
                _size = value
                RaiseChanged()
            End Set
        End Property
        Public Property PictureAlignment As ContentAlignment = ContentAlignment.MiddleCenter
        Public Property ShowCameraMenuItem As DevExpress.XtraEditors.Controls.CameraMenuItemVisibility
        Public Property ShowMenu As Boolean = True
        Public Property ShowZoomSubMenu As DefaultBoolean
        Public Property AllowZoom As DefaultBoolean

        Public Overrides Function GetDisplayText(value As Object) As String
            Return ""
        End Function
    End Class

    Public Class RepositoryItemProgressBar
        Inherits RepositoryItem
        Private _max As Integer = 100
        Private _min As Integer
        Public Property Maximum As Integer
            Get
                Return _max
            End Get
            Set(value As Integer)
                ' As DevExpress: a Maximum below Minimum is taken as Minimum (and a Minimum above Maximum as Maximum).
                _max = Math.Max(value, _min)
                RaiseChanged()
            End Set
        End Property
        Public Property Minimum As Integer
            Get
                Return _min
            End Get
            Set(value As Integer)
                _min = Math.Min(value, _max)
                RaiseChanged()
            End Set
        End Property
        Public Property ShowTitle As Boolean
        Public Property [Step] As Integer = 10
        Public Property PercentView As Boolean = True
    End Class

    Public Class RepositoryItemMarqueeProgressBar
        Inherits RepositoryItem
        Public Property ShowTitle As Boolean
        Public Property MarqueeAnimationSpeed As Integer = 100
    End Class

    Public Class RepositoryItemHypertextLabel
        Inherits RepositoryItem
    End Class

End Namespace
