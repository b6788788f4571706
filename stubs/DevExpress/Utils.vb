' Stand-in for DevExpress.Utils, DevExpress.LookAndFeel, DevExpress.Data and DevExpress.Drawing (value types, appearance, enums): plain .NET underneath.
Imports System.Drawing

Namespace DevExpress.Utils

    ''' <summary>What the stand-in works around where it runs under Mono.</summary>
    Friend Module Calisma
        Friend ReadOnly OnMono As Boolean = Type.GetType("Mono.Runtime") IsNot Nothing
    End Module

    Public Enum DefaultBoolean
        [True] = 0
        [False] = 1
        [Default] = 2
    End Enum

    Public Enum FormatType
        None
        Numeric
        DateTime
        Custom
    End Enum

    Public Enum GroupStyle
        [Default]
        Light
        Card
        Title
        Inherited
    End Enum

    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum

    Public Enum VertAlignment
        [Default]
        Top
        Center
        Bottom
    End Enum

    Public Enum ToolTipAnchor
        [Default]
        [Object]
        Cursor
    End Enum

    Public Enum Trimming
        [Default]
        None
        Character
        Word
        EllipsisCharacter
        EllipsisWord
        EllipsisPath
    End Enum

    Public Enum WordWrap
        [Default]
        Wrap
        NoWrap
    End Enum

    ''' <summary>Which appearance values were set explicitly.</summary>
    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
        Public Property UseBorderColor As Boolean
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseTextOptions As Boolean
        Public Property UseImage As Boolean
    End Class

    Public Class TextOptions
        Private ReadOnly _owner As AppearanceObject
        Private _h As HorzAlignment
        Public Sub New(owner As AppearanceObject)
            _owner = owner
        End Sub
        Public Property HAlignment As HorzAlignment
            Get
                Return _h
            End Get
            Set(value As HorzAlignment)
                ' Only HAlignment notifies the owner in this stub; VAlignment, WordWrap and
                ' Trimming change silently, whereas in DevExpress a change to any text option
                ' raises the owning appearance's Changed event.
                _h = value
                _owner.RaiseChanged()
            End Set
        End Property
        Public Property VAlignment As VertAlignment
        Public Property WordWrap As WordWrap
        Public Property Trimming As Trimming
    End Class

    ''' <summary>Colours and font of a DevExpress element. Raises Changed so the owning control can apply them.</summary>
    Public Class AppearanceObject
        Private _back As Color = Color.Empty
        Private _back2 As Color = Color.Empty
        Private _border As Color = Color.Empty
        Private _fore As Color = Color.Empty
        Private _font As Font
        Public Event Changed As EventHandler

        Public Sub New()
            Options = New AppearanceOptions()
            TextOptions = New TextOptions(Me)
        End Sub

        Public ReadOnly Property Options As AppearanceOptions
        Public ReadOnly Property TextOptions As TextOptions

        Public Property BackColor As Color
            Get
                Return _back
            End Get
            Set(value As Color)
                ' Setting BackColor, ForeColor or Font here leaves the matching Options.Use flag
                ' false, whereas DevExpress turns that flag on when the value is assigned.
                _back = value
                RaiseChanged()
            End Set
        End Property
        Public Property BackColor2 As Color
            Get
                Return _back2
            End Get
            Set(value As Color)
                ' BackColor2 and BorderColor do not raise Changed in this stub, unlike DevExpress,
                ' where any appearance change raises it.
                _back2 = value
            End Set
        End Property
        Public Property BorderColor As Color
            Get
                Return _border
            End Get
            Set(value As Color)
                _border = value
            End Set
        End Property
        Public Property ForeColor As Color
            Get
                Return _fore
            End Get
            Set(value As Color)
                _fore = value
                RaiseChanged()
            End Set
        End Property
        Public Property Font As Font
            Get
                Return _font
            End Get
            Set(value As Font)
                _font = value
                RaiseChanged()
            End Set
        End Property

        Friend Sub RaiseChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Copies the explicitly set colours/font onto a WinForms control.</summary>
        Friend Sub ApplyTo(c As System.Windows.Forms.Control)
            If c Is Nothing Then Return
            If _back <> Color.Empty AndAlso _back.A = 255 Then c.BackColor = _back
            If _fore <> Color.Empty Then c.ForeColor = _fore
            If _font IsNot Nothing Then c.Font = _font
        End Sub

        Friend ReadOnly Property HasTextAlignment As Boolean
            Get
                Return TextOptions.HAlignment <> HorzAlignment.Default
            End Get
        End Property
    End Class

    Public Class SerializableAppearanceObject
        Inherits AppearanceObject
    End Class

    Public Class FormatInfo
        Public Property FormatType As FormatType
        Public Property FormatString As String = ""

        ''' <summary>Formats a value with FormatString ("n2" or "{0:n2}").</summary>
        Public Function Format(value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            Dim fs = If(FormatString, "")
            If fs = "" OrElse FormatType = FormatType.None Then Return Convert.ToString(value)
            Try
                If fs.Contains("{0") Then Return String.Format(fs, value)
                If TypeOf value Is IFormattable Then Return DirectCast(value, IFormattable).ToString(fs, Globalization.CultureInfo.CurrentCulture)
            Catch ex As FormatException
            End Try
            Return Convert.ToString(value)
        End Function
    End Class

    Public Class KeyShortcut
        Public Sub New()
            Key = System.Windows.Forms.Keys.None
        End Sub
        Public Sub New(key As System.Windows.Forms.Keys)
            Me.Key = key
        End Sub
        Public ReadOnly Property Key As System.Windows.Forms.Keys
        Public ReadOnly Property IsExist As Boolean
            Get
                Return Key <> System.Windows.Forms.Keys.None
            End Get
        End Property
    End Class

    Public Structure PointFloat
        Public Sub New(x As Single, y As Single)
            Me.X = x
            Me.Y = y
        End Sub
        Public Property X As Single
        Public Property Y As Single
    End Structure

    ''' <summary>ImageOptions of buttons, bar items, layout items.</summary>
    Public Class ImageCollectionImageOptions
        Private _image As Image
        Public Event Changed As EventHandler
        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property LargeImage As Image
        Public Property ImageToTextAlignment As DevExpress.XtraEditors.ImageAlignToText
        Public Property Location As DevExpress.XtraEditors.ImageAlignToText
    End Class

End Namespace

Namespace DevExpress.LookAndFeel

    Public Class UserLookAndFeel
        Public Property TouchUIMode As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        ''' <summary>
        ''' SkinName is only stored here and no skin is applied, unlike DevExpress, where assigning
        ''' it switches the look and feel.
        ''' </summary>
        Public Property SkinName As String = ""
        Public Property UseDefaultLookAndFeel As Boolean = True
    End Class

    ''' <summary>Skin colours, as plain System.Drawing colours.</summary>
    Public NotInheritable Class DXSkinColors
        Private Sub New()
        End Sub

        Public NotInheritable Class FillColors
            Private Sub New()
            End Sub
            ''' <summary>
            ''' These colours are fixed in this stub, whereas DevExpress takes them from the active
            ''' skin.
            ''' </summary>
            Public Shared ReadOnly Property Danger As Color = Color.FromArgb(214, 69, 65)
            Public Shared ReadOnly Property Primary As Color = Color.FromArgb(49, 123, 212)
            Public Shared ReadOnly Property Question As Color = Color.FromArgb(133, 84, 179)
            Public Shared ReadOnly Property Success As Color = Color.FromArgb(64, 160, 78)
            Public Shared ReadOnly Property Warning As Color = Color.FromArgb(232, 153, 35)
        End Class

        Public NotInheritable Class ForeColors
            Private Sub New()
            End Sub
            Public Shared ReadOnly Property ControlText As Color = SystemColors.ControlText
            Public Shared ReadOnly Property Critical As Color = Color.FromArgb(200, 40, 40)
            Public Shared ReadOnly Property DisabledText As Color = SystemColors.GrayText
            Public Shared ReadOnly Property Information As Color = Color.FromArgb(40, 110, 190)
            Public Shared ReadOnly Property Question As Color = Color.FromArgb(120, 70, 170)
            Public Shared ReadOnly Property Warning As Color = Color.FromArgb(205, 125, 20)
            Public Shared ReadOnly Property WindowText As Color = SystemColors.WindowText
        End Class
    End Class

End Namespace

Namespace DevExpress.Data

    Public Enum ColumnSortOrder
        None
        Ascending
        Descending
    End Enum

    Public Enum SummaryItemType
        Sum
        Min
        Max
        Count
        Average
        Custom
        None
    End Enum

End Namespace

Namespace DevExpress.Data.Mask
    ''' <summary>Marker type: MaskSettings.Set("MaskManagerType", GetType(NumericMaskManager)) selects a numeric mask.</summary>
    Public Class NumericMaskManager
    End Class
End Namespace

Namespace DevExpress.Drawing

    <Flags>
    Public Enum DXFontStyle
        Regular = 0
        Bold = 1
        Italic = 2
        Underline = 4
        Strikeout = 8
    End Enum

    Public Class DXFont
        Public Sub New(name As String, size As Single)
            Me.New(name, size, DXFontStyle.Regular)
        End Sub
        Public Sub New(name As String, size As Single, style As DXFontStyle)
            Me.Name = name
            Me.Size = size
            Me.Style = style
        End Sub
        Public ReadOnly Property Name As String
        Public ReadOnly Property Size As Single
        Public ReadOnly Property Style As DXFontStyle

        ''' <summary>The System.Drawing font (size in points).</summary>
        Public Function ToFont() As Font
            Try
                Return New Font(Name, Size, CType(CInt(Style), FontStyle), GraphicsUnit.Point)
            Catch ex As ArgumentException
                Return New Font(FontFamily.GenericSansSerif, Size, CType(CInt(Style), FontStyle), GraphicsUnit.Point)
            End Try
        End Function
    End Class

    Public Class DXMargins
        Public Sub New()
        End Sub
        Public Sub New(left As Single, right As Single, top As Single, bottom As Single)
            Me.Left = left
            Me.Right = right
            Me.Top = top
            Me.Bottom = bottom
        End Sub
        Public Property Left As Single
        Public Property Right As Single
        Public Property Top As Single
        Public Property Bottom As Single
    End Class

End Namespace

Namespace DevExpress.Drawing.Printing
    Public Enum DXPaperKind
        Custom = 0
        Letter = 1
        A4 = 9
        A5 = 11
        A6 = 70
    End Enum
End Namespace
