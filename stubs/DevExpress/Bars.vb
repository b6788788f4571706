' Stand-in for DevExpress.XtraBars (BarManager, bars, bar items with shortcuts, popup menus): ToolStrips and a key message filter underneath.
Imports System.Drawing
Imports DevExpress.Utils

Namespace DevExpress.XtraBars

    Public Enum BarCanDockStyle
        All = 31
        Floating = 1
        Left = 2
        Top = 4
        Right = 8
        Bottom = 16
        Standalone = 32
    End Enum

    Public Enum BarDockStyle
        None
        Left
        Top
        Right
        Bottom
        Standalone
    End Enum

    Public Enum BarItemContentAlignment
        [Default]
        Near
        Center
        Far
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

    <Flags>
    Public Enum BarLinkUserDefines
        None = 0
        Caption = 1
        Glyph = 2
        PaintStyle = 4
        Width = 8
        KeyTip = 16
    End Enum

    Public Enum BarItemVisibility
        Always
        Never
        OnlyInCustomizing
        OnlyInRuntime
    End Enum

    Public Class BarShortcut
        Public Sub New()
        End Sub
        Public Sub New(key As Keys)
            Me.Key = key
        End Sub
        Public Sub New(shortcut As KeyShortcut)
            If shortcut IsNot Nothing Then Key = shortcut.Key
        End Sub
        Public ReadOnly Property Key As Keys
        Public ReadOnly Property IsExist As Boolean
            Get
                Return Key <> Keys.None
            End Get
        End Property
    End Class

    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public Sub New(item As BarItem, link As Object)
            Me.Item = item
            Me.Link = link
        End Sub
        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property Link As Object
    End Class
    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)

    Public Class BarItemImageOptions
        Public Property Image As Image
        Public Property LargeImage As Image
    End Class

    ''' <summary>A command of a bar/menu; ItemClick fires on click or on its ItemShortcut.</summary>
    Public Class BarItem
        Inherits System.ComponentModel.Component

        Private _caption As String = ""
        Private _enabled As Boolean = True
        Friend ToolItems As New List(Of ToolStripItem)

        Public Event ItemClick As ItemClickEventHandler

        Public Sub New()
            ImageOptions = New BarItemImageOptions()
            ItemShortcut = New BarShortcut()
        End Sub

        Public Property Name As String = ""
        Public Property Id As Integer
        Public Property Manager As BarManager
        Public ReadOnly Property ImageOptions As BarItemImageOptions
        Public Property ItemShortcut As BarShortcut
        ''' <summary>
        ''' Only stored: it is never copied to the tool item's tooltip in this stub, unlike
        ''' DevExpress, which shows Hint as the item's hint.
        ''' </summary>
        Public Property Hint As String
        Public Property Tag As Object
        ''' <summary>
        ''' Only stored: CreateToolItem still builds a visible tool item for an item set to Never in
        ''' this stub, whereas DevExpress hides such an item.
        ''' </summary>
        Public Property Visibility As BarItemVisibility
        Public Property Alignment As BarItemLinkAlignment
        Public Property PaintStyle As BarItemPaintStyle
        Public Property ContentHorizontalAlignment As BarItemContentAlignment

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                For Each t In ToolItems
                    t.Text = _caption
                Next
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                For Each t In ToolItems
                    t.Enabled = value
                Next
            End Set
        End Property

        ''' <summary>Raises ItemClick (sender = the item).</summary>
        Public Sub PerformClick()
            If Not _enabled Then Return
            RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me, Nothing))
        End Sub

        Friend Overridable Function CreateToolItem(inMenu As Boolean) As ToolStripItem
            Dim b As ToolStripItem = If(inMenu, CType(New ToolStripMenuItem(), ToolStripItem), New ToolStripButton())
            b.Text = _caption
            b.Image = If(ImageOptions.Image, ImageOptions.LargeImage)
            b.Enabled = _enabled
            If Not inMenu Then b.DisplayStyle = If(b.Image Is Nothing OrElse PaintStyle = BarItemPaintStyle.Caption, ToolStripItemDisplayStyle.Text, ToolStripItemDisplayStyle.ImageAndText)
            If Alignment = BarItemLinkAlignment.Right Then b.Alignment = ToolStripItemAlignment.Right
            AddHandler b.Click, Sub() PerformClick()
            ToolItems.Add(b)
            Return b
        End Function
    End Class

    Public Class BarButtonItem
        Inherits BarItem
        ''' <summary>
        ''' Stored and ignored, so check and drop-down button styles act as plain buttons in this
        ''' stub, unlike DevExpress, where a check style toggles the button's pressed state.
        ''' </summary>
        Public Property ButtonStyle As Integer
    End Class

    Public Class BarLargeButtonItem
        Inherits BarButtonItem
    End Class

    Public Class BarStaticItem
        Inherits BarItem
    End Class

    ''' <summary>Sub-menu holding other items.</summary>
    Public Class BarSubItem
        Inherits BarItem

        Public Sub New()
            LinksPersistInfo = New LinksInfo()
        End Sub
        Public ReadOnly Property LinksPersistInfo As LinksInfo

        Friend Overrides Function CreateToolItem(inMenu As Boolean) As ToolStripItem
            Dim d As ToolStripDropDownItem = If(inMenu, CType(New ToolStripMenuItem(), ToolStripDropDownItem), New ToolStripDropDownButton())
            d.Text = Caption
            d.Image = If(ImageOptions.Image, ImageOptions.LargeImage)
            If Alignment = BarItemLinkAlignment.Right Then d.Alignment = ToolStripItemAlignment.Right
            For Each l In LinksPersistInfo
                If l.Item IsNot Nothing Then
                    If l.BeginGroup AndAlso d.DropDownItems.Count > 0 Then d.DropDownItems.Add(New ToolStripSeparator())
                    d.DropDownItems.Add(l.Item.CreateToolItem(True))
                End If
            Next
            ToolItems.Add(d)
            Return d
        End Function
    End Class

    ''' <summary>An editor in a bar (e.g. a date picker); EditValue is the editor's value.</summary>
    Public Class BarEditItem
        Inherits BarItem

        Private _value As Object
        Private _editor As Control
        Public Event EditValueChanged As EventHandler

        Public Property Edit As DevExpress.XtraEditors.Repository.RepositoryItem
        Public Property EditWidth As Integer = 100
        Public Property EditHeight As Integer

        Public Property EditValue As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                _value = value
                Dim de = TryCast(_editor, DevExpress.XtraEditors.TextEdit)
                If de IsNot Nothing AndAlso Not Object.Equals(de.EditValue, value) Then de.EditValue = value
                RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Friend Overrides Function CreateToolItem(inMenu As Boolean) As ToolStripItem
            Dim ed As DevExpress.XtraEditors.TextEdit
            If TypeOf Edit Is DevExpress.XtraEditors.Repository.RepositoryItemDateEdit Then
                Dim d As New DevExpress.XtraEditors.DateEdit()
                d.Properties.Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo))
                ed = d
            Else
                ed = New DevExpress.XtraEditors.TextEdit()
            End If
            ed.Width = If(EditWidth > 0, EditWidth, 100)
            ed.EditValue = _value
            AddHandler ed.EditValueChanged, Sub()
                                                 _value = ed.EditValue
                                                 RaiseEvent EditValueChanged(Me, EventArgs.Empty)
                                             End Sub
            _editor = ed
            ' On a bar the caption stands left of the editor (PaintStyle Caption), as DevExpress draws it.
            Dim box As New Panel With {.Height = ed.Height, .Width = ed.Width}
            ed.Dock = DockStyle.Fill
            box.Controls.Add(ed)
            Dim lbl As String = Caption
            If Not String.IsNullOrEmpty(lbl) AndAlso Not inMenu Then
                Dim l As New Label With {.Text = lbl, .AutoSize = True, .Dock = DockStyle.Left, .TextAlign = ContentAlignment.MiddleLeft}
                box.Controls.Add(l)
                box.Width += l.PreferredWidth
            End If
            Dim host As New EditHost(box)
            host.AutoSize = False
            host.Size = box.Size
            ToolItems.Add(host)
            Return host
        End Function

        ''' <summary>Keeps the size it is given (Mono's ToolStrip otherwise sizes a hosted control to its preferred size).</summary>
        Private Class EditHost
            Inherits ToolStripControlHost
            Public Sub New(c As Control)
                MyBase.New(c)
            End Sub
            Public Overrides Function GetPreferredSize(constrainingSize As Size) As Size
                Return Size
            End Function
        End Class
    End Class

    ''' <summary>One link of a bar/menu to an item.</summary>
    Public Class LinkPersistInfo
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
        Public Sub New(item As BarItem, beginGroup As Boolean)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub
        ''' <summary>
        ''' The userDefine flags are ignored in every overload here, and the link's own Caption and
        ''' PaintStyle are kept but never used when tool items are built; DevExpress shows a
        ''' user-defined link caption in place of the item's.
        ''' </summary>
        Public Sub New(userDefine As BarLinkUserDefines, item As BarItem, paintStyle As BarItemPaintStyle)
            Me.Item = item
            Me.PaintStyle = paintStyle
        End Sub
        Public Sub New(userDefine As BarLinkUserDefines, item As BarItem, caption As String, beginGroup As Boolean, mostRecentlyUsed As Boolean, visible As Boolean, width As Integer)
            Me.Item = item
            Me.Caption = caption
            Me.BeginGroup = beginGroup
            Me.Visible = visible
            Me.Width = width
        End Sub
        Public Sub New(userDefine As BarLinkUserDefines, item As BarItem, caption As String, beginGroup As Boolean, mostRecentlyUsed As Boolean, visible As Boolean, width As Integer, glyph As Object, paintStyle As BarItemPaintStyle)
            Me.New(userDefine, item, caption, beginGroup, mostRecentlyUsed, visible, width)
            Me.PaintStyle = paintStyle
        End Sub
        Public ReadOnly Property Item As BarItem
        Public Property BeginGroup As Boolean
        Public Property Caption As String
        Public Property Visible As Boolean = True
        Public Property Width As Integer
        Public Property PaintStyle As BarItemPaintStyle
    End Class

    Public Class LinksInfo
        Inherits List(Of LinkPersistInfo)
        Public Overloads Sub AddRange(links As LinkPersistInfo())
            MyBase.AddRange(links)
        End Sub
    End Class

    Public Class BarOptions
        ''' <summary>
        ''' None of these options change the ToolStrip that ShowBar builds in this stub, unlike
        ''' DevExpress, where for instance MultiLine wraps a bar's links onto further rows.
        ''' </summary>
        Public Property AllowQuickCustomization As Boolean = True
        Public Property DrawBorder As Boolean = True
        Public Property DrawDragBorder As Boolean = True
        Public Property UseWholeRow As Boolean
        Public Property MultiLine As Boolean
    End Class

    ''' <summary>A toolbar (shown as a ToolStrip when Visible).</summary>
    Public Class Bar
        Inherits System.ComponentModel.Component

        Public Sub New()
            LinksPersistInfo = New LinksInfo()
            OptionsBar = New BarOptions()
        End Sub

        Public Property BarName As String = ""
        Public Property Text As String = ""
        Public Property CanDockStyle As BarCanDockStyle = BarCanDockStyle.All
        ''' <summary>
        ''' DockCol, DockRow, Offset and FloatLocation are only stored; this stub never positions a
        ''' bar by them, unlike DevExpress, which lays bars out by row, column and offset.
        ''' </summary>
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public Property DockStyle As BarDockStyle = BarDockStyle.Top
        Public Property FloatLocation As Point
        Public Property Offset As Integer
        Public Property Visible As Boolean = True
        Public Property StandaloneBarDockControl As StandaloneBarDockControl
        Public ReadOnly Property LinksPersistInfo As LinksInfo
        Public ReadOnly Property OptionsBar As BarOptions
        Friend Strip As ToolStrip
    End Class

    Public Class BarCollection
        Inherits List(Of Bar)
        Public Overloads Sub AddRange(bars As Bar())
            MyBase.AddRange(bars)
        End Sub
    End Class

    Public Class BarItemCollection
        Inherits List(Of BarItem)
        Public Overloads Sub AddRange(items As BarItem())
            MyBase.AddRange(items)
        End Sub
    End Class

    Public Class BarDockControlCollection
        Inherits List(Of BarDockControl)
    End Class

    ''' <summary>Docking strip of the form where bars are shown.</summary>
    Public Class BarDockControl
        Inherits Panel
        Public Property Manager As BarManager
    End Class

    Public Class StandaloneBarDockControl
        Inherits BarDockControl
    End Class

    ''' <summary>Owns bars and items; shows visible bars as ToolStrips and fires item shortcuts on its Form, even for hidden bars.</summary>
    Public Class BarManager
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize, IMessageFilter

        Private _form As Control
        Private _filterOn As Boolean
        Private _built As Boolean

        Public Sub New()
            Bars = New BarCollection()
            Items = New BarItemCollection()
            RepositoryItems = New DevExpress.XtraEditors.Repository.RepositoryItemCollection()
            DockControls = New BarDockControlCollection()
        End Sub

        Public Sub New(container As System.ComponentModel.IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property Bars As BarCollection
        Public ReadOnly Property Items As BarItemCollection
        Public ReadOnly Property RepositoryItems As DevExpress.XtraEditors.Repository.RepositoryItemCollection
        Public ReadOnly Property DockControls As BarDockControlCollection
        Public Property MaxItemId As Integer
        Public Property StatusBar As Bar
        Public Property MainMenu As Bar
        ''' <summary>
        ''' Only stored: this stub offers no customization dialog and no toolbar popup menu, which
        ''' DevExpress provides when these are True.
        ''' </summary>
        Public Property AllowCustomization As Boolean = True
        Public Property AllowQuickCustomization As Boolean = True
        Public Property AllowShowToolbarsPopup As Boolean = True

        Public Property Form As Control
            Get
                Return _form
            End Get
            Set(value As Control)
                _form = value
                If value IsNot Nothing AndAlso Not _filterOn Then
                    Application.AddMessageFilter(Me)
                    _filterOn = True
                    AddHandler value.Disposed, Sub() StopFilter()
                    ' Fallback for keys that bypass message filters (e.g. dispatched by DoEvents).
                    Dim f = TryCast(value, Form)
                    If f IsNot Nothing Then
                        f.KeyPreview = True
                        AddHandler f.KeyDown, AddressOf FormKeyDown
                    End If
                End If
            End Set
        End Property

        Private Sub FormKeyDown(sender As Object, e As KeyEventArgs)
            If Not e.Handled AndAlso ProcessShortcut(e.KeyData) Then
                e.Handled = True
                e.SuppressKeyPress = True
            End If
        End Sub

        Private Sub StopFilter()
            If _filterOn Then
                Application.RemoveMessageFilter(Me)
                _filterOn = False
            End If
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            StopFilter()
            MyBase.Dispose(disposing)
        End Sub

        ''' <summary>Right-click on the control shows the popup menu.</summary>
        Public Sub SetPopupContextMenu(control As Control, menu As PopupMenu)
            If control Is Nothing Then Return
            AddHandler control.MouseUp, Sub(s, e)
                                            If e.Button = MouseButtons.Right AndAlso menu IsNot Nothing Then menu.ShowPopup(control.PointToScreen(e.Location))
                                        End Sub
        End Sub

        ''' <summary>Fires ItemClick of the enabled item whose ItemShortcut equals the key; True if one did.</summary>
        Public Function ProcessShortcut(keyData As Keys) As Boolean
            For Each it In Items
                If it.Enabled AndAlso it.ItemShortcut IsNot Nothing AndAlso it.ItemShortcut.IsExist AndAlso it.ItemShortcut.Key = keyData Then
                    it.PerformClick()
                    Return True
                End If
            Next
            Return False
        End Function

        Private Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
            Const WM_KEYDOWN As Integer = &H100
            Const WM_SYSKEYDOWN As Integer = &H104
            If m.Msg <> WM_KEYDOWN AndAlso m.Msg <> WM_SYSKEYDOWN Then Return False
            If _form Is Nothing OrElse _form.IsDisposed OrElse Not _form.Visible Then Return False
            Dim target = Control.FromChildHandle(m.HWnd)
            If target Is Nothing Then Return False
            Dim f = target.FindForm()
            If f Is Nothing AndAlso TypeOf target Is Form Then f = DirectCast(target, Form)
            If f IsNot _form Then Return False
            Dim key = CType(CInt(m.WParam.ToInt64() And &HFFFF), Keys) Or Control.ModifierKeys
            Return ProcessShortcut(key)
        End Function

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        ''' <summary>
        ''' Bars become ToolStrips only on the first EndInit, so bars added later and later changes
        ''' to Bar.Visible or to links have no effect in this stub, whereas DevExpress shows and
        ''' hides bars at runtime.
        ''' </summary>
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            If _built Then Return
            _built = True
            For Each b In Bars
                ShowBar(b)
            Next
        End Sub

        Private Sub ShowBar(b As Bar)
            If Not b.Visible Then Return
            Dim host As BarDockControl = Nothing
            If b.DockStyle = BarDockStyle.Standalone Then
                host = b.StandaloneBarDockControl
            Else
                ' A bar docked None, which DevExpress shows floating, falls through to the Top
                ' dock control in this stub.
                Dim want = If(b.DockStyle = BarDockStyle.Bottom, DockStyle.Bottom, If(b.DockStyle = BarDockStyle.Left, DockStyle.Left, If(b.DockStyle = BarDockStyle.Right, DockStyle.Right, DockStyle.Top)))
                host = DockControls.FirstOrDefault(Function(d) d.Dock = want AndAlso Not TypeOf d Is StandaloneBarDockControl)
            End If
            If host Is Nothing Then Return
            Dim strip As New ToolStrip()
            strip.GripStyle = ToolStripGripStyle.Hidden
            strip.Dock = DockStyle.Fill
            If b.DockStyle = BarDockStyle.Left OrElse b.DockStyle = BarDockStyle.Right Then strip.LayoutStyle = ToolStripLayoutStyle.VerticalStackWithOverflow
            For Each l In b.LinksPersistInfo
                If l.Item Is Nothing OrElse Not l.Visible Then Continue For
                If l.BeginGroup AndAlso strip.Items.Count > 0 Then strip.Items.Add(New ToolStripSeparator())
                ' A link's own width (BarLinkUserDefines.Width) is its editor's width.
                If l.Width > 0 AndAlso TypeOf l.Item Is BarEditItem Then DirectCast(l.Item, BarEditItem).EditWidth = l.Width
                strip.Items.Add(l.Item.CreateToolItem(False))
            Next
            b.Strip = strip
            host.Controls.Add(strip)
            If b.DockStyle = BarDockStyle.Left OrElse b.DockStyle = BarDockStyle.Right Then
                host.Width = Math.Max(host.Width, strip.PreferredSize.Width)
            Else
                host.Height = Math.Max(host.Height, strip.PreferredSize.Height)
            End If
        End Sub
    End Class

    ''' <summary>Context menu built from its links.</summary>
    Public Class PopupMenu
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize

        Public Sub New()
            LinksPersistInfo = New LinksInfo()
        End Sub
        Public Sub New(container As System.ComponentModel.IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property Name As String = ""
        Public Property Manager As BarManager
        Public ReadOnly Property LinksPersistInfo As LinksInfo

        Public Sub ShowPopup(p As Point)
            Dim menu As New ContextMenuStrip()
            For Each l In LinksPersistInfo
                If l.Item Is Nothing OrElse Not l.Visible Then Continue For
                If l.BeginGroup AndAlso menu.Items.Count > 0 Then menu.Items.Add(New ToolStripSeparator())
                menu.Items.Add(l.Item.CreateToolItem(True))
            Next
            If menu.Items.Count > 0 Then menu.Show(p)
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraBars.Ribbon

    Public Enum RadialMenuItemAutoSize
        [Default]
        None
        Spring
    End Enum

    ''' <summary>Radial menu: shown as an ordinary context menu.</summary>
    Public Class RadialMenu
        Inherits DevExpress.XtraBars.PopupMenu

        Public Sub New()
        End Sub
        Public Sub New(container As System.ComponentModel.IContainer)
            MyBase.New(container)
        End Sub

        Public Property AutoExpand As Boolean
        Public Property Glyph As Image
        Public Property ItemAutoSize As RadialMenuItemAutoSize
    End Class

End Namespace

Namespace DevExpress.XtraBars.Docking2010

    Public Class ButtonEventArgs
        Inherits EventArgs
        Public Sub New(button As Object)
            Me.Button = button
        End Sub
        Public ReadOnly Property Button As Object
    End Class

End Namespace
