' Stand-in for DevExpress.XtraTab (XtraTabControl, XtraTabPage): a TabControl whose pages can be hidden (PageVisible) or disabled (PageEnabled).
Imports System.Drawing
Imports DevExpress.Utils

Namespace DevExpress.XtraTab

    Public Enum TabHeaderLocation
        Top
        Bottom
        Left
        Right
    End Enum

    Public Enum TabPageImagePosition
        None
        Near
        Far
        Center
    End Enum

    Public Class TabPageChangedEventArgs
        Inherits EventArgs
        Public Sub New(prevPage As XtraTabPage, page As XtraTabPage)
            Me.PrevPage = prevPage
            Me.Page = page
        End Sub
        Public ReadOnly Property PrevPage As XtraTabPage
        Public ReadOnly Property Page As XtraTabPage
    End Class
    Public Delegate Sub TabPageChangedEventHandler(sender As Object, e As TabPageChangedEventArgs)

    Public Class PageAppearance
        Public ReadOnly Property Header As New AppearanceObject()
        Public ReadOnly Property HeaderActive As New AppearanceObject()
        Public ReadOnly Property PageClient As New AppearanceObject()
    End Class

    Public Class TabPageImageOptions
        Private ReadOnly _page As XtraTabPage
        Private _image As Image
        Friend Sub New(page As XtraTabPage)
            _page = page
        End Sub
        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                _page.ImageChanged()
            End Set
        End Property
    End Class

    Public Class XtraTabPage
        Inherits TabPage

        Private _visible As Boolean = True
        Private _enabled As Boolean = True
        Friend Owner As XtraTabControl

        Public Sub New()
            ImageOptions = New TabPageImageOptions(Me)
            Appearance = New PageAppearance()
            UseVisualStyleBackColor = True
        End Sub

        Public ReadOnly Property ImageOptions As TabPageImageOptions
        Public ReadOnly Property Appearance As PageAppearance
        Public Property TabPageWidth As Integer

        ''' <summary>False removes the page header (the page is kept and comes back in its place).</summary>
        Public Property PageVisible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                If _visible = value Then Return
                _visible = value
                If Owner IsNot Nothing Then Owner.SyncPages()
            End Set
        End Property

        Public Property PageEnabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                Enabled = value
            End Set
        End Property

        Friend Sub ImageChanged()
            If Owner IsNot Nothing Then Owner.SyncImages()
        End Sub
    End Class

    Public Class XtraTabPageCollection
        Implements IEnumerable(Of XtraTabPage)

        Private ReadOnly _owner As XtraTabControl
        Private ReadOnly _list As New List(Of XtraTabPage)

        Friend Sub New(owner As XtraTabControl)
            _owner = owner
        End Sub

        Public Sub Add(page As XtraTabPage)
            page.Owner = _owner
            _list.Add(page)
            _owner.SyncPages()
        End Sub

        Public Function Add(text As String) As XtraTabPage
            Dim p As New XtraTabPage() With {.Text = text}
            Add(p)
            Return p
        End Function

        Public Sub AddRange(pages As XtraTabPage())
            For Each p In pages
                p.Owner = _owner
                _list.Add(p)
            Next
            _owner.SyncPages()
        End Sub

        Public Sub Remove(page As XtraTabPage)
            _list.Remove(page)
            page.Owner = Nothing
            _owner.SyncPages()
        End Sub

        Public Function Contains(page As XtraTabPage) As Boolean
            Return _list.Contains(page)
        End Function

        Public Function IndexOf(page As XtraTabPage) As Integer
            Return _list.IndexOf(page)
        End Function

        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As XtraTabPage
            Get
                Return _list(index)
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator(Of XtraTabPage) Implements IEnumerable(Of XtraTabPage).GetEnumerator
            Return _list.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.GetEnumerator()
        End Function
    End Class

    ''' <summary>Tab control: SelectedTabPage, hidden/disabled pages, SelectedPageChanged.</summary>
    Public Class XtraTabControl
        Inherits TabControl
        Implements System.ComponentModel.ISupportInitialize

        Private ReadOnly _pages As XtraTabPageCollection
        Private _syncing As Boolean
        Private _prev As XtraTabPage
        Private _showHeader As DefaultBoolean = DefaultBoolean.Default
        Private _headerLocation As TabHeaderLocation
        Private ReadOnly _images As New ImageList()

        Public Event SelectedPageChanged As TabPageChangedEventHandler
        ''' <summary>
        ''' SelectedPageChanging is never raised in this stub and is a plain EventHandler, unlike
        ''' DevExpress, which raises it before the selected page changes and passes arguments that
        ''' can cancel the switch.
        ''' </summary>
        Public Event SelectedPageChanging As EventHandler

        Public Sub New()
            _pages = New XtraTabPageCollection(Me)
            AppearancePage = New PageAppearance()
        End Sub

        Public Shadows ReadOnly Property TabPages As XtraTabPageCollection
            Get
                Return _pages
            End Get
        End Property

        Public ReadOnly Property AppearancePage As PageAppearance
        ''' <summary>
        ''' BorderStyle, BorderStylePage, PageImagePosition, PaintStyleName and TabPageWidth are
        ''' only stored in this stub and change nothing on screen, unlike DevExpress, where they
        ''' affect how the control is painted.
        ''' </summary>
        Public Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles
        Public Property BorderStylePage As DevExpress.XtraEditors.Controls.BorderStyles
        Public Property PageImagePosition As TabPageImagePosition
        Public Property PaintStyleName As String = ""
        Public Property TabPageWidth As Integer

        Public Property HeaderLocation As TabHeaderLocation
            Get
                Return _headerLocation
            End Get
            Set(value As TabHeaderLocation)
                _headerLocation = value
                Select Case value
                    Case TabHeaderLocation.Bottom : Alignment = TabAlignment.Bottom
                    Case TabHeaderLocation.Left : Alignment = TabAlignment.Left
                    Case TabHeaderLocation.Right : Alignment = TabAlignment.Right
                    Case Else : Alignment = TabAlignment.Top
                End Select
            End Set
        End Property

        ''' <summary>False hides the page headers (pages are switched from code).</summary>
        Public Property ShowTabHeader As DefaultBoolean
            Get
                Return _showHeader
            End Get
            Set(value As DefaultBoolean)
                _showHeader = value
                If value = DefaultBoolean.False Then
                    Appearance = TabAppearance.FlatButtons
                    ItemSize = New Size(0, 1)
                    SizeMode = TabSizeMode.Fixed
                Else
                    Appearance = TabAppearance.Normal
                    SizeMode = TabSizeMode.Normal
                End If
            End Set
        End Property

        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                If value Is Nothing OrElse Not value.PageVisible Then Return
                If MyBase.TabPages.Contains(value) Then SelectedTab = value
                ' Before the handle exists the TabControl raises no SelectedIndexChanged; DevExpress does.
                If Not _syncing Then RaiseChanged()
            End Set
        End Property

        Public Property SelectedTabPageIndex As Integer
            Get
                Return If(SelectedTabPage Is Nothing, -1, _pages.IndexOf(SelectedTabPage))
            End Get
            Set(value As Integer)
                If value >= 0 AndAlso value < _pages.Count Then SelectedTabPage = _pages(value)
            End Set
        End Property

        ''' <summary>Puts the visible pages, in collection order, into the TabControl.</summary>
        Friend Sub SyncPages()
            Dim current = SelectedTabPage
            _syncing = True
            Try
                Dim wanted = _pages.Where(Function(p) p.PageVisible).ToList()
                Dim same = MyBase.TabPages.Count = wanted.Count
                If same Then
                    For i = 0 To wanted.Count - 1
                        If MyBase.TabPages(i) IsNot wanted(i) Then same = False
                    Next
                End If
                If Not same Then
                    SuspendLayout()
                    For i = MyBase.TabPages.Count - 1 To 0 Step -1
                        MyBase.TabPages.RemoveAt(i)
                    Next
                    For Each p In wanted
                        MyBase.TabPages.Add(p)
                    Next
                    ResumeLayout()
                End If
                SyncImages()
                If current IsNot Nothing AndAlso current.PageVisible AndAlso MyBase.TabPages.Contains(current) Then SelectedTab = current
            Finally
                _syncing = False
            End Try
            If SelectedTabPage IsNot _prev Then RaiseChanged()
        End Sub

        Friend Sub SyncImages()
            Dim any = _pages.Any(Function(p) p.ImageOptions.Image IsNot Nothing)
            If Not any Then Return
            _images.Images.Clear()
            _images.ImageSize = New Size(16, 16)
            ImageList = _images
            For Each p In _pages
                If p.ImageOptions.Image IsNot Nothing Then
                    _images.Images.Add(p.ImageOptions.Image)
                    p.ImageIndex = _images.Images.Count - 1
                End If
            Next
        End Sub

        Protected Overrides Sub OnSelecting(e As TabControlCancelEventArgs)
            Dim p = TryCast(e.TabPage, XtraTabPage)
            If p IsNot Nothing AndAlso Not p.PageEnabled AndAlso Not _syncing Then e.Cancel = True
            MyBase.OnSelecting(e)
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If Not _syncing Then RaiseChanged()
        End Sub

        Private Sub RaiseChanged()
            Dim cur = SelectedTabPage
            If cur Is _prev Then Return
            Dim old = _prev
            _prev = cur
            RaiseEvent SelectedPageChanged(Me, New TabPageChangedEventArgs(old, cur))
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            SyncPages()
        End Sub
    End Class

End Namespace
