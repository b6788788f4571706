' Stand-in for DevExpress.XtraLayout (LayoutControl and its items/groups): a Panel that keeps its controls at their designer positions and draws item captions.
Imports System.Drawing
Imports DevExpress.Utils

Namespace DevExpress.XtraLayout.Utils

    Public Enum LayoutVisibility
        Always
        Never
        OnlyInCustomization
        OnlyInRuntime
    End Enum

    ''' <summary>Layout padding; the 4-value constructor takes (left, right, top, bottom).</summary>
    Public Structure Padding
        Public Sub New(all As Integer)
            Left = all : Right = all : Top = all : Bottom = all
        End Sub
        Public Sub New(left As Integer, right As Integer, top As Integer, bottom As Integer)
            Me.Left = left : Me.Right = right : Me.Top = top : Me.Bottom = bottom
        End Sub
        Public Property Left As Integer
        Public Property Right As Integer
        Public Property Top As Integer
        Public Property Bottom As Integer
        Public Property All As Integer
            Get
                Return If(Left = Right AndAlso Right = Top AndAlso Top = Bottom, Left, -1)
            End Get
            Set(value As Integer)
                Left = value : Right = value : Top = value : Bottom = value
            End Set
        End Property
    End Structure

End Namespace

Namespace DevExpress.XtraLayout

    Public Enum SizeConstraintsType
        [Default]
        SupportHorzAlignment
        Custom
    End Enum

    Public Enum TextAlignModeItem
        UseParentOptions
        AutoSize
        CustomSize
        UseParentCustomSize
    End Enum

    Public Enum TextLocation
        [Default]
        Top
        Left
        Bottom
        Right
    End Enum

    Public Class LayoutItemImageOptions
        Public Property Image As Image
    End Class

    Public Class OptionsPrintItem
        Public ReadOnly Property AppearanceItem As New AppearanceObject()
    End Class

    ''' <summary>Base of all layout items: position inside its group, caption, visibility.</summary>
    Public Class BaseLayoutItem
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize

        Private _text As String
        Private _visibility As DevExpress.XtraLayout.Utils.LayoutVisibility
        Private _enabled As Boolean = True
        Friend ParentGroup As BaseLayoutItem

        Public Sub New()
            AppearanceItemCaption = New AppearanceObject()
            OptionsPrint = New OptionsPrintItem()
            ImageOptions = New LayoutItemImageOptions()
            AddHandler AppearanceItemCaption.Changed, Sub() Changed()
        End Sub

        Public Property Name As String = ""
        Public Property Location As Point
        Public Property Size As Size
        Public Property TextSize As Size
        Public Property TextVisible As Boolean = True
        Public Property Padding As DevExpress.XtraLayout.Utils.Padding = New DevExpress.XtraLayout.Utils.Padding(2)
        Public Property Spacing As DevExpress.XtraLayout.Utils.Padding
        Public Property AllowHotTrack As Boolean = True
        Public Property CustomizationFormText As String = ""
        ''' <summary>
        ''' MinSize, MaxSize and SizeConstraintsType are only stored. No layout code in this stub
        ''' reads them. DevExpress uses them to constrain item sizes when it arranges the layout.
        ''' </summary>
        Public Property MinSize As Size
        Public Property MaxSize As Size
        Public Property SizeConstraintsType As SizeConstraintsType
        Public Property TextAlignMode As TextAlignModeItem
        Public Property TextToControlDistance As Integer = 5
        Public Property TextLocation As TextLocation
        Public Property ShowInCustomizationForm As Boolean = True
        Public ReadOnly Property AppearanceItemCaption As AppearanceObject
        Public ReadOnly Property OptionsPrint As OptionsPrintItem
        ''' <summary>
        ''' ImageOptions.Image and a group's CaptionImageOptions are kept but never drawn by
        ''' OnPaint. DevExpress renders such an image next to the caption.
        ''' </summary>
        Public ReadOnly Property ImageOptions As LayoutItemImageOptions

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value
                Changed()
            End Set
        End Property

        Public Property Visibility As DevExpress.XtraLayout.Utils.LayoutVisibility
            Get
                Return _visibility
            End Get
            Set(value As DevExpress.XtraLayout.Utils.LayoutVisibility)
                _visibility = value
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

        Public ReadOnly Property Parent As LayoutControlGroup
            Get
                Return TryCast(ParentGroup, LayoutControlGroup)
            End Get
        End Property

        Friend Overridable ReadOnly Property OwnerControl As LayoutControl
            Get
                Return If(ParentGroup Is Nothing, Nothing, ParentGroup.OwnerControl)
            End Get
        End Property

        Public ReadOnly Property IsHidden As Boolean
            Get
                ' Only LayoutVisibility.Never counts as hidden here, so an item set to
                ' OnlyInCustomization still shows its control and caption at runtime. DevExpress
                ' hides such items outside customization mode.
                Return _visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End Get
        End Property

        Protected Sub Changed()
            Dim o = OwnerControl
            If o IsNot Nothing Then o.RequestLayout()
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        ''' <summary>Child items (groups and tabbed groups override).</summary>
        Friend Overridable Function Children() As IEnumerable(Of BaseLayoutItem)
            Return New BaseLayoutItem() {}
        End Function
    End Class

    Public Class LayoutControlItem
        Inherits BaseLayoutItem

        Private _control As Control

        Public Property Control As Control
            Get
                Return _control
            End Get
            Set(value As Control)
                _control = value
                Changed()
            End Set
        End Property
    End Class

    Public Class EmptySpaceItem
        Inherits BaseLayoutItem
        Public Sub New()
            TextVisible = False
        End Sub
    End Class

    Public Class SimpleSeparator
        Inherits BaseLayoutItem
        Public Sub New()
            TextVisible = False
        End Sub
    End Class

    ''' <summary>A caption-only item (e.g. the clock on the POS screen).</summary>
    Public Class SimpleLabelItem
        Inherits BaseLayoutItem
    End Class

    Public Class LayoutGroupItemCollection
        Implements IEnumerable(Of BaseLayoutItem)

        Private ReadOnly _owner As BaseLayoutItem
        Private ReadOnly _list As New List(Of BaseLayoutItem)

        Friend Sub New(owner As BaseLayoutItem)
            _owner = owner
        End Sub

        Public Sub Add(item As BaseLayoutItem)
            item.ParentGroup = _owner
            _list.Add(item)
        End Sub

        Public Sub AddRange(items As BaseLayoutItem())
            For Each i In items
                Add(i)
            Next
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As BaseLayoutItem
            Get
                Return _list(index)
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator(Of BaseLayoutItem) Implements IEnumerable(Of BaseLayoutItem).GetEnumerator
            Return _list.GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.GetEnumerator()
        End Function
    End Class

    Public Class LayoutControlGroup
        Inherits BaseLayoutItem

        Friend RootOf As LayoutControl

        Public Sub New()
            Items = New LayoutGroupItemCollection(Me)
            CaptionImageOptions = New LayoutItemImageOptions()
        End Sub

        Public ReadOnly Property Items As LayoutGroupItemCollection
        Public ReadOnly Property CaptionImageOptions As LayoutItemImageOptions
        Public Property GroupBordersVisible As Boolean = True
        Public Property EnableIndentsWithoutBorders As DefaultBoolean
        Public Property GroupStyle As GroupStyle

        Friend Overrides ReadOnly Property OwnerControl As LayoutControl
            Get
                If RootOf IsNot Nothing Then Return RootOf
                Return MyBase.OwnerControl
            End Get
        End Property

        Friend Overrides Function Children() As IEnumerable(Of BaseLayoutItem)
            Return Items
        End Function
    End Class

    ''' <summary>Groups shown as tabs: only the selected page's controls are visible.</summary>
    Public Class TabbedControlGroup
        Inherits BaseLayoutItem

        Private _selected As LayoutControlGroup

        Public Event SelectedPageChanged As EventHandler

        Public Sub New()
            TabPages = New LayoutGroupItemCollection(Me)
        End Sub

        Public ReadOnly Property TabPages As LayoutGroupItemCollection
        Public Property HeaderAutoFill As DefaultBoolean

        Public Property SelectedTabPage As LayoutControlGroup
            Get
                If _selected Is Nothing Then _selected = TabPages.OfType(Of LayoutControlGroup)().FirstOrDefault(Function(p) Not p.IsHidden)
                Return _selected
            End Get
            Set(value As LayoutControlGroup)
                If value Is _selected Then Return
                _selected = value
                Changed()
                RaiseEvent SelectedPageChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property SelectedTabPageIndex As Integer
            Get
                Return TabPages.ToList().IndexOf(SelectedTabPage)
            End Get
            Set(value As Integer)
                If value >= 0 AndAlso value < TabPages.Count Then SelectedTabPage = TryCast(TabPages(value), LayoutControlGroup)
            End Set
        End Property

        Friend Overrides Function Children() As IEnumerable(Of BaseLayoutItem)
            Return TabPages
        End Function
    End Class

    Public Class LayoutControlOptionsView
        Public Property RightToLeftMirroringApplied As Boolean
        Public Property UseDefaultDragAndDropRendering As Boolean
    End Class

    Public Class OptionsCustomizationForm
        Public Property DesignTimeCustomizationFormPositionAndSize As Rectangle
    End Class

    ''' <summary>Panel keeping its controls at their designer positions; applies item visibility/enabled state, draws captions and tab headers.</summary>
    Public Class LayoutControl
        Inherits Panel
        Implements System.ComponentModel.ISupportInitialize

        Private _root As LayoutControlGroup
        Private _initCount As Integer
        Private ReadOnly _hidden As New HashSet(Of Control)
        Private ReadOnly _disabled As New HashSet(Of Control)
        Private ReadOnly _tabHeaders As New Dictionary(Of TabbedControlGroup, FlowLayoutPanel)
        Private ReadOnly _origins As New Dictionary(Of BaseLayoutItem, Point)

        Public Sub New()
            OptionsView = New LayoutControlOptionsView()
            OptionsCustomizationForm = New OptionsCustomizationForm()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint, True)
        End Sub

        ''' <summary>
        ''' The OptionsView flags are stored but never read by this stub's layout or painting.
        ''' DevExpress applies them to how the control is arranged and drawn.
        ''' </summary>
        Public ReadOnly Property OptionsView As LayoutControlOptionsView
        Public ReadOnly Property OptionsCustomizationForm As OptionsCustomizationForm

        Public Property Root As LayoutControlGroup
            Get
                Return _root
            End Get
            Set(value As LayoutControlGroup)
                If _root IsNot Nothing Then _root.RootOf = Nothing
                _root = value
                If value IsNot Nothing Then value.RootOf = Me
                RequestLayout()
            End Set
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
            _initCount += 1
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            If _initCount > 0 Then _initCount -= 1
            RequestLayout()
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            ApplyLayout()
        End Sub

        Friend Sub RequestLayout()
            If _initCount > 0 OrElse _root Is Nothing Then Return
            ApplyLayout()
        End Sub

        Private Function AllItems() As List(Of BaseLayoutItem)
            Dim list As New List(Of BaseLayoutItem)
            If _root IsNot Nothing Then Collect(_root, list)
            Return list
        End Function

        Private Shared Sub Collect(item As BaseLayoutItem, list As List(Of BaseLayoutItem))
            list.Add(item)
            For Each c In item.Children()
                Collect(c, list)
            Next
        End Sub

        ''' <summary>True when the item (or a group above it, or a non-selected tab page) is hidden.</summary>
        Private Shared Function IsItemHidden(item As BaseLayoutItem) As Boolean
            Dim cur = item
            While cur IsNot Nothing
                If cur.IsHidden Then Return True
                Dim tg = TryCast(cur.ParentGroup, TabbedControlGroup)
                If tg IsNot Nothing AndAlso tg.SelectedTabPage IsNot cur Then Return True
                cur = cur.ParentGroup
            End While
            Return False
        End Function

        Private Shared Function IsItemEnabled(item As BaseLayoutItem) As Boolean
            Dim cur = item
            While cur IsNot Nothing
                If Not cur.Enabled Then Return False
                cur = cur.ParentGroup
            End While
            Return True
        End Function

        ''' <summary>Position of a group's content origin in this control, found from a child control placed by the designer.</summary>
        Private Function Origin(group As BaseLayoutItem) As Point
            If group Is Nothing OrElse group Is _root Then Return Point.Empty
            Dim p As Point
            If _origins.TryGetValue(group, p) Then Return p
            p = Point.Empty
            Dim found = False
            For Each it In group.Children()
                Dim ci = TryCast(it, LayoutControlItem)
                If ci IsNot Nothing AndAlso ci.Control IsNot Nothing AndAlso Placed(ci.Control) AndAlso Not ci.TextVisible Then
                    p = New Point(ci.Control.Left - ci.Location.X - ci.Padding.Left, ci.Control.Top - ci.Location.Y - ci.Padding.Top)
                    found = True
                    Exit For
                End If
            Next
            If Not found Then
                Dim parent = Origin(group.ParentGroup)
                p = New Point(parent.X + group.Location.X, parent.Y + group.Location.Y)
                Dim g = TryCast(group, LayoutControlGroup)
                If g IsNot Nothing AndAlso g.GroupBordersVisible AndAlso Not TypeOf g.ParentGroup Is TabbedControlGroup Then p.Offset(5, If(g.TextVisible, 26, 5))
                If TypeOf group.ParentGroup Is TabbedControlGroup Then p = New Point(Origin(group.ParentGroup.ParentGroup).X + group.ParentGroup.Location.X + 5, Origin(group.ParentGroup.ParentGroup).Y + group.ParentGroup.Location.Y + 30)
            End If
            _origins(group) = p
            Return p
        End Function

        Private Shared Function Placed(c As Control) As Boolean
            Return c.Location <> Point.Empty AndAlso c.Left >= 0 AndAlso c.Top >= 0
        End Function

        ''' <summary>Rectangle of an item in this control.</summary>
        Private Function ItemBounds(item As BaseLayoutItem) As Rectangle
            Dim o = Origin(item.ParentGroup)
            Return New Rectangle(o.X + item.Location.X, o.Y + item.Location.Y, item.Size.Width, item.Size.Height)
        End Function

        Private Sub ApplyLayout()
            If _root Is Nothing Then Return
            _origins.Clear()
            Dim items = AllItems()
            Dim controlItems = items.OfType(Of LayoutControlItem)().Where(Function(i) i.Control IsNot Nothing).ToList()
            ' Controls the designer left unplaced (at the origin, or off the control) go in their item's cell.
            If controlItems.Count > 0 Then
                For Each ci In controlItems.Where(Function(i) Not Placed(i.Control)).ToList()
                    Dim r = ItemBounds(ci)
                    Dim textW = If(ci.TextVisible AndAlso Not String.IsNullOrEmpty(ci.Text), Math.Max(ci.TextSize.Width, TextRenderer.MeasureText(ci.Text, Font).Width) + ci.TextToControlDistance, 0)
                    ci.Control.Bounds = New Rectangle(r.X + ci.Padding.Left + textW, r.Y + ci.Padding.Top, Math.Max(10, r.Width - ci.Padding.Left - ci.Padding.Right - textW), Math.Max(10, r.Height - ci.Padding.Top - ci.Padding.Bottom))
                Next
            End If
            For Each ci In controlItems
                Dim c = ci.Control
                If IsItemHidden(ci) Then
                    If c.Visible OrElse Not _hidden.Contains(c) Then
                        c.Visible = False
                        _hidden.Add(c)
                    End If
                ElseIf _hidden.Remove(c) Then
                    c.Visible = True
                End If
                If Not IsItemEnabled(ci) Then
                    If c.Enabled Then
                        c.Enabled = False
                        _disabled.Add(c)
                    End If
                ElseIf _disabled.Remove(c) Then
                    c.Enabled = True
                End If
            Next
            ' OptionsFocus.EnableAutoTabOrder: focus goes by the layout, top-left first, then across and down.
            Dim sira = 0
            For Each ctl In controlItems.Select(Function(x) x.Control).OrderBy(Function(x) x.Top).ThenBy(Function(x) x.Left)
                ctl.TabIndex = sira
                sira += 1
            Next
            UpdateTabHeaders(items)
            Invalidate()
        End Sub

        Private Sub UpdateTabHeaders(items As List(Of BaseLayoutItem))
            For Each tg In items.OfType(Of TabbedControlGroup)()
                Dim header As FlowLayoutPanel = Nothing
                If Not _tabHeaders.TryGetValue(tg, header) Then
                    header = New FlowLayoutPanel()
                    header.WrapContents = False
                    header.Height = 26
                    _tabHeaders(tg) = header
                    Controls.Add(header)
                End If
                Dim o = Origin(tg.ParentGroup)
                header.Bounds = New Rectangle(o.X + tg.Location.X, o.Y + tg.Location.Y, Math.Max(50, tg.Size.Width), 26)
                header.Visible = Not IsItemHidden(tg)
                header.Controls.Clear()
                For Each page In tg.TabPages.OfType(Of LayoutControlGroup)()
                    If page.IsHidden Then Continue For
                    Dim b As New RadioButton()
                    b.Appearance = Appearance.Button
                    b.AutoSize = True
                    b.Text = If(String.IsNullOrEmpty(page.Text), page.Name, page.Text)
                    b.Checked = page Is tg.SelectedTabPage
                    b.Margin = New System.Windows.Forms.Padding(0, 0, 2, 0)
                    b.TabStop = False
                    Dim target = page
                    AddHandler b.Click, Sub() tg.SelectedTabPage = target
                    header.Controls.Add(b)
                Next
                header.BringToFront()
            Next
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If _root Is Nothing Then Return
            Dim g = e.Graphics
            For Each item In AllItems()
                If String.IsNullOrEmpty(item.Text) OrElse IsItemHidden(item) Then Continue For
                Dim app = item.AppearanceItemCaption
                Dim f = If(app.Font, Font)
                Dim fore = If(app.ForeColor <> Color.Empty, app.ForeColor, ForeColor)
                If Not IsItemEnabled(item) Then fore = SystemColors.GrayText
                Dim rect As Rectangle
                Dim flags = TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis
                Dim ci = TryCast(item, LayoutControlItem)
                If ci IsNot Nothing Then
                    If Not ci.TextVisible OrElse ci.Control Is Nothing OrElse Not ci.Control.Visible Then Continue For
                    Dim c = ci.Control
                    Dim w = If(ci.TextSize.Width > 0, ci.TextSize.Width, TextRenderer.MeasureText(ci.Text, f).Width)
                    ' Only TextLocation.Top gets its own placement. Default, Left, Bottom and
                    ' Right all draw the caption to the left of the control. In DevExpress, Bottom
                    ' and Right put the caption below or to the right of the control.
                    If ci.TextLocation = TextLocation.Top Then
                        Dim h = If(ci.TextSize.Height > 0, ci.TextSize.Height, f.Height)
                        rect = New Rectangle(c.Left, c.Top - h - 2, Math.Max(w, c.Width), h)
                    Else
                        rect = New Rectangle(c.Left - w - ci.TextToControlDistance, c.Top, w, c.Height)
                    End If
                ElseIf TypeOf item Is SimpleLabelItem Then
                    Dim r = ItemBounds(item)
                    rect = New Rectangle(r.X + item.Padding.Left, r.Y + item.Padding.Top, r.Width - item.Padding.Left - item.Padding.Right, r.Height - item.Padding.Top - item.Padding.Bottom)
                ElseIf TypeOf item Is LayoutControlGroup AndAlso item IsNot _root AndAlso DirectCast(item, LayoutControlGroup).GroupBordersVisible AndAlso item.TextVisible AndAlso Not TypeOf item.ParentGroup Is TabbedControlGroup Then
                    Dim r = ItemBounds(item)
                    Using p As New Pen(Color.Silver)
                        g.DrawRectangle(p, r.X, r.Y, r.Width - 1, r.Height - 1)
                    End Using
                    rect = New Rectangle(r.X + 6, r.Y + 2, r.Width - 12, 22)
                Else
                    Continue For
                End If
                If app.HasTextAlignment Then
                    If app.TextOptions.HAlignment = HorzAlignment.Far Then flags = flags Or TextFormatFlags.Right
                    If app.TextOptions.HAlignment = HorzAlignment.Center Then flags = flags Or TextFormatFlags.HorizontalCenter
                End If
                If app.BackColor <> Color.Empty Then
                    Using b As New SolidBrush(app.BackColor)
                        g.FillRectangle(b, rect)
                    End Using
                End If
                TextRenderer.DrawText(g, item.Text, f, rect, fore, flags)
            Next
        End Sub
    End Class

End Namespace
