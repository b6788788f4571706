' Stand-in for DevExpress.XtraGrid.Views.Tile (TileView, tile template elements): rows drawn as tiles on a scrolling panel.
Imports System.Drawing
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.TableLayout
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Views.Tile

    Public Enum BackgroundColorMode
        [Default]
        UseBackColor
        FromItemAppearance
    End Enum

    Public Enum TileViewLayoutMode
        [Default]
        List
        Kanban
    End Enum

    Public Class TileViewAppearances
        Public ReadOnly Property ItemNormal As New AppearanceObject()
        Public ReadOnly Property ItemFocused As New AppearanceObject()
        Public ReadOnly Property ItemPressed As New AppearanceObject()
        ''' <summary>
        ''' ItemPressed, ItemHovered and ViewCaption are never drawn in this stub, and ItemFocused
        ''' gives only a back colour; DevExpress uses these appearances for pressed and hovered
        ''' tiles, the view caption and the focused tile's text.
        ''' </summary>
        Public ReadOnly Property ItemHovered As New AppearanceObject()
        Public ReadOnly Property ViewCaption As New AppearanceObject()
    End Class

    Public Class TileViewOptionsTiles
        Public Property GroupTextPadding As Padding
        Public Property IndentBetweenGroups As Integer
        Public Property IndentBetweenItems As Integer = 8
        Public Property ItemPadding As Padding = New Padding(4)
        Public Property ItemSize As Size = New Size(248, 120)
        Public Property LayoutMode As TileViewLayoutMode
        Public Property Orientation As Orientation = Orientation.Horizontal
        Public Property Padding As Padding = New Padding(8)
        Public Property RowCount As Integer
        Public Property ColumnCount As Integer
        Public Property ScrollMode As TileControlScrollMode
    End Class

    Public Class TileViewOptionsView
        ''' <summary>
        ''' BackgroundColorMode and ShowViewCaption are stored but never read here, so no caption is
        ''' shown and tile backgrounds come only from the ItemNormal and ItemFocused back colours,
        ''' unlike DevExpress, where both settings change how the view is drawn.
        ''' </summary>
        Public Property BackgroundColorMode As BackgroundColorMode
        Public Property ShowViewCaption As Boolean
    End Class

    Public Class TileViewContextButtonOptions
        Public Property BottomPanelPadding As Padding
        Public Property CenterPanelPadding As Padding
        Public Property FarPanelPadding As Padding
        Public Property NearPanelPadding As Padding
    End Class

    Public Class TileViewElementAppearances
        Public ReadOnly Property Normal As New AppearanceObject()
        Public ReadOnly Property Hovered As New AppearanceObject()
        Public ReadOnly Property Selected As New AppearanceObject()
    End Class

    Public Class TileItemElementImageOptions
        Public Property Image As Image
        ''' <summary>
        ''' ImageAlignment, ImageBorder, ImageScaleMode and ImageSize are ignored in this stub:
        ''' DrawImageFit always scales an image to fit its whole cell and centres it, whereas
        ''' DevExpress honours these settings.
        ''' </summary>
        Public Property ImageAlignment As TileItemContentAlignment
        Public Property ImageBorder As TileItemElementImageBorderMode
        Public Property ImageScaleMode As TileItemImageScaleMode
        Public Property ImageSize As Size
    End Class

    ''' <summary>One element of the tile template: shows Column's value (or Text) in a cell of the tile.</summary>
    Public Class TileViewItemElement
        Public Sub New()
            Appearance = New TileViewElementAppearances()
            ImageOptions = New TileItemElementImageOptions()
        End Sub
        Public ReadOnly Property Appearance As TileViewElementAppearances
        Public ReadOnly Property ImageOptions As TileItemElementImageOptions
        Public Property Column As GridColumn
        Public Property ColumnIndex As Integer
        Public Property RowIndex As Integer
        ''' <summary>
        ''' StretchHorizontal, StretchVertical, Width and Height have no effect in this stub; an
        ''' element's area comes only from RowIndex, ColumnIndex and TileSpans, while DevExpress
        ''' sizes elements by these properties.
        ''' </summary>
        Public Property StretchHorizontal As Boolean
        Public Property StretchVertical As Boolean
        Public Property Text As String = ""
        Public Property TextAlignment As TileItemContentAlignment
        Public Property TextLocation As Point
        Public Property Width As Integer
        Public Property Height As Integer
    End Class

    ''' <summary>Rows shown as tiles; a tile click focuses the row then raises Click.</summary>
    Public Class TileView
        Inherits ColumnView

        Private ReadOnly _display As TileDisplay

        Public Sub New()
            Appearance = New TileViewAppearances()
            OptionsTiles = New TileViewOptionsTiles()
            OptionsView = New TileViewOptionsView()
            ContextButtonOptions = New TileViewContextButtonOptions()
            TileTemplate = New List(Of TileViewItemElement)
            TileColumns = New List(Of TableColumnDefinition)
            TileRows = New List(Of TableRowDefinition)
            TileSpans = New List(Of TableSpan)
            _display = New TileDisplay(Me)
        End Sub

        Public ReadOnly Property Appearance As TileViewAppearances
        Public ReadOnly Property OptionsTiles As TileViewOptionsTiles
        Public ReadOnly Property OptionsView As TileViewOptionsView
        Public ReadOnly Property ContextButtonOptions As TileViewContextButtonOptions
        Public ReadOnly Property TileTemplate As List(Of TileViewItemElement)
        Public ReadOnly Property TileColumns As List(Of TableColumnDefinition)
        Public ReadOnly Property TileRows As List(Of TableRowDefinition)
        Public ReadOnly Property TileSpans As List(Of TableSpan)
        Public Property ColumnSet As Object

        Friend Overrides Function DisplayControl() As Control
            Return _display
        End Function

        Protected Overrides Sub RefreshDisplay(columnsChanged As Boolean)
            _display.UpdateLayout()
        End Sub

        Protected Overrides Sub ShowFocusedRow()
            _display.UpdateLayout()
            _display.ScrollToRow(FocusedRowHandle)
        End Sub

        Friend Sub TileClicked(rowHandle As Integer, e As EventArgs)
            If rowHandle >= 0 Then SetFocusedRow(rowHandle, True)
            _display.Invalidate()
            RaiseClick(e)
        End Sub

        Public Event PopupMenuShowing As DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventHandler

        Friend Sub RaisePopupMenu(p As Point, rowHandle As Integer)
            RaiseEvent PopupMenuShowing(Me, New DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs(If(rowHandle >= 0, DevExpress.XtraGrid.Views.Grid.GridMenuType.Row, DevExpress.XtraGrid.Views.Grid.GridMenuType.User), p, rowHandle))
        End Sub

        Friend Sub TileDoubleClicked(e As EventArgs)
            RaiseDoubleClick(e)
        End Sub

        Friend Function ValueText(rowHandle As Integer, el As TileViewItemElement) As String
            If el.Column Is Nothing Then Return el.Text
            Return FormatCell(el.Column, GetRowCellValue(rowHandle, el.Column.FieldName))
        End Function

        Friend Function ValueImage(rowHandle As Integer, el As TileViewItemElement) As Image
            If el.Column Is Nothing Then Return el.ImageOptions.Image
            Dim v = GetRowCellValue(rowHandle, el.Column.FieldName)
            If TypeOf v Is Byte() OrElse TypeOf v Is Image Then Return EditorHelper.ToImage(v)
            Return Nothing
        End Function
    End Class

    ''' <summary>Scrolling panel that draws the tiles.</summary>
    Friend Class TileDisplay
        Inherits Panel

        Private ReadOnly _view As TileView
        Private ReadOnly _images As New Dictionary(Of Integer, Image)

        Public Sub New(view As TileView)
            _view = view
            AutoScroll = True
            DoubleBuffered = True
            BackColor = SystemColors.Window
            SetStyle(ControlStyles.Selectable Or ControlStyles.ResizeRedraw, True)
            TabStop = True
        End Sub

        Private ReadOnly Property Horizontal As Boolean
            Get
                ' Kanban is laid out here like Default, as one flow of tiles with no grouping,
                ' unlike DevExpress, where Kanban mode puts each group of rows in its own column.
                Return _view.OptionsTiles.Orientation = Orientation.Horizontal AndAlso _view.OptionsTiles.LayoutMode <> TileViewLayoutMode.List
            End Get
        End Property

        Private Function ItemSize() As Size
            Dim s = _view.OptionsTiles.ItemSize
            If s.Width <= 0 Then s.Width = 248
            If s.Height <= 0 Then s.Height = 120
            If _view.OptionsTiles.LayoutMode = TileViewLayoutMode.List Then
                s.Width = Math.Max(40, ClientSize.Width - _view.OptionsTiles.Padding.Horizontal - SystemInformation.VerticalScrollBarWidth)
            End If
            Return s
        End Function

        ''' <summary>Number of tiles per line (row when vertical, column when horizontal).</summary>
        Private Function PerLine() As Integer
            Dim s = ItemSize()
            Dim gap = _view.OptionsTiles.IndentBetweenItems
            Dim pad = _view.OptionsTiles.Padding
            If Horizontal Then
                If _view.OptionsTiles.RowCount > 0 Then Return _view.OptionsTiles.RowCount
                Return Math.Max(1, (ClientSize.Height - pad.Vertical + gap) \ (s.Height + gap))
            End If
            If _view.OptionsTiles.LayoutMode = TileViewLayoutMode.List Then Return 1
            If _view.OptionsTiles.ColumnCount > 0 Then Return _view.OptionsTiles.ColumnCount
            Return Math.Max(1, (ClientSize.Width - pad.Horizontal + gap) \ (s.Width + gap))
        End Function

        ''' <summary>Tile rectangle in content coordinates (without scrolling).</summary>
        Private Function TileRect(i As Integer) As Rectangle
            Dim s = ItemSize()
            Dim gap = _view.OptionsTiles.IndentBetweenItems
            Dim pad = _view.OptionsTiles.Padding
            Dim n = PerLine()
            Dim line = i \ n
            Dim pos = i Mod n
            If Horizontal Then
                Return New Rectangle(pad.Left + line * (s.Width + gap), pad.Top + pos * (s.Height + gap), s.Width, s.Height)
            End If
            Return New Rectangle(pad.Left + pos * (s.Width + gap), pad.Top + line * (s.Height + gap), s.Width, s.Height)
        End Function

        Friend Sub UpdateLayout()
            _images.Clear()
            Dim count = _view.DataRowCount
            If count = 0 Then
                AutoScrollMinSize = Size.Empty
            Else
                Dim last = TileRect(count - 1)
                Dim pad = _view.OptionsTiles.Padding
                AutoScrollMinSize = If(Horizontal, New Size(last.Right + pad.Right, 0), New Size(0, last.Bottom + pad.Bottom))
            End If
            Invalidate()
        End Sub

        Friend Sub ScrollToRow(i As Integer)
            If i < 0 OrElse i >= _view.DataRowCount Then Return
            Dim r = TileRect(i)
            Dim x = -AutoScrollPosition.X
            Dim y = -AutoScrollPosition.Y
            If Horizontal Then
                If r.Left < x Then x = r.Left
                If r.Right > x + ClientSize.Width Then x = r.Right - ClientSize.Width
            Else
                If r.Top < y Then y = r.Top
                If r.Bottom > y + ClientSize.Height Then y = r.Bottom - ClientSize.Height
            End If
            AutoScrollPosition = New Point(Math.Max(0, x), Math.Max(0, y))
            Invalidate()
        End Sub

        Private Function HitRow(p As Point) As Integer
            Dim pt = New Point(p.X - AutoScrollPosition.X, p.Y - AutoScrollPosition.Y)
            For i = 0 To _view.DataRowCount - 1
                If TileRect(i).Contains(pt) Then Return i
            Next
            Return -1
        End Function

        Protected Overrides Sub OnResize(eventargs As EventArgs)
            MyBase.OnResize(eventargs)
            UpdateLayout()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            Dim count = _view.DataRowCount
            For i = 0 To count - 1
                Dim r = TileRect(i)
                r.Offset(AutoScrollPosition)
                If Not r.IntersectsWith(e.ClipRectangle) Then Continue For
                DrawTile(g, i, r)
            Next
        End Sub

        Private Sub DrawTile(g As Graphics, i As Integer, r As Rectangle)
            Dim focused = (i = _view.FocusedRowHandle)
            Dim normal = _view.Appearance.ItemNormal
            Dim back = If(normal.BackColor <> Color.Empty, normal.BackColor, Color.FromArgb(235, 240, 248))
            If focused Then back = If(_view.Appearance.ItemFocused.BackColor <> Color.Empty, _view.Appearance.ItemFocused.BackColor, Color.FromArgb(200, 220, 245))
            Dim fore = If(normal.ForeColor <> Color.Empty, normal.ForeColor, SystemColors.ControlText)
            Using b As New SolidBrush(back)
                g.FillRectangle(b, r)
            End Using
            Using p As New Pen(If(focused, SystemColors.Highlight, Color.Silver), If(focused, 2, 1))
                g.DrawRectangle(p, r.X, r.Y, r.Width - 1, r.Height - 1)
            End Using
            Dim inner = New Rectangle(r.X + _view.OptionsTiles.ItemPadding.Left, r.Y + _view.OptionsTiles.ItemPadding.Top,
                                      r.Width - _view.OptionsTiles.ItemPadding.Horizontal, r.Height - _view.OptionsTiles.ItemPadding.Vertical)
            Dim template = _view.TileTemplate
            If template.Count = 0 Then
                ' no template: the visible columns, one per line
                Dim y = inner.Y
                For Each c In _view.VisibleColumns()
                    Dim t = DevExpress.XtraGrid.Views.Base.ColumnView.FormatCell(c, _view.GetRowCellValue(i, c.FieldName))
                    TextRenderer.DrawText(g, t, Font, New Rectangle(inner.X, y, inner.Width, Font.Height + 2), fore, TextFormatFlags.EndEllipsis)
                    y += Font.Height + 2
                Next
                Return
            End If
            For Each el In template
                Dim cell = CellRect(inner, el)
                Dim img = _view.ValueImage(i, el)
                If img IsNot Nothing Then
                    DrawImageFit(g, img, cell)
                    Continue For
                End If
                Dim text = _view.ValueText(i, el)
                If String.IsNullOrEmpty(text) Then Continue For
                Dim f = If(el.Appearance.Normal.Font, If(normal.Font, Font))
                Dim fc = If(el.Appearance.Normal.ForeColor <> Color.Empty, el.Appearance.Normal.ForeColor, fore)
                If el.TextLocation <> Point.Empty Then cell.Offset(el.TextLocation)
                TextRenderer.DrawText(g, text, f, cell, fc, AlignFlags(el.TextAlignment) Or TextFormatFlags.WordBreak Or TextFormatFlags.EndEllipsis)
            Next
        End Sub

        Private Shared Sub DrawImageFit(g As Graphics, img As Image, cell As Rectangle)
            If img.Width <= 0 OrElse img.Height <= 0 OrElse cell.Width <= 0 OrElse cell.Height <= 0 Then Return
            Dim scale = Math.Min(cell.Width / img.Width, cell.Height / img.Height)
            Dim w = CInt(img.Width * scale)
            Dim h = CInt(img.Height * scale)
            g.DrawImage(img, cell.X + (cell.Width - w) \ 2, cell.Y + (cell.Height - h) \ 2, w, h)
        End Sub

        ''' <summary>Cell of the tile for an element (TileColumns/TileRows lengths are proportional).</summary>
        Private Function CellRect(inner As Rectangle, el As TileViewItemElement) As Rectangle
            Dim cols = _view.TileColumns
            Dim rows = _view.TileRows
            Dim x = inner.X, w = inner.Width, y = inner.Y, h = inner.Height
            Dim colSpan = 1, rowSpan = 1
            For Each s In _view.TileSpans
                If s.ColumnIndex = el.ColumnIndex AndAlso s.RowIndex = el.RowIndex Then
                    colSpan = Math.Max(1, s.ColumnSpan)
                    rowSpan = Math.Max(1, s.RowSpan)
                End If
            Next
            If cols.Count > 0 Then
                ' Every row and column length counts here as a proportional share of the tile,
                ' whatever its length type; in DevExpress a table row or column can also be sized
                ' in fixed pixels.
                Dim total = cols.Sum(Function(c) Math.Max(0.0001, c.Length.Value))
                Dim start = 0.0
                For k = 0 To Math.Min(el.ColumnIndex, cols.Count) - 1
                    start += Math.Max(0.0001, cols(k).Length.Value)
                Next
                Dim span = 0.0
                For k = el.ColumnIndex To Math.Min(el.ColumnIndex + colSpan, cols.Count) - 1
                    span += Math.Max(0.0001, cols(k).Length.Value)
                Next
                x = inner.X + CInt(inner.Width * start / total)
                w = CInt(inner.Width * span / total)
            End If
            If rows.Count > 0 Then
                Dim total = rows.Sum(Function(c) Math.Max(0.0001, c.Length.Value))
                Dim start = 0.0
                For k = 0 To Math.Min(el.RowIndex, rows.Count) - 1
                    start += Math.Max(0.0001, rows(k).Length.Value)
                Next
                Dim span = 0.0
                For k = el.RowIndex To Math.Min(el.RowIndex + rowSpan, rows.Count) - 1
                    span += Math.Max(0.0001, rows(k).Length.Value)
                Next
                y = inner.Y + CInt(inner.Height * start / total)
                h = CInt(inner.Height * span / total)
            End If
            Return New Rectangle(x, y, Math.Max(1, w), Math.Max(1, h))
        End Function

        Private Shared Function AlignFlags(a As TileItemContentAlignment) As TextFormatFlags
            Select Case a
                Case TileItemContentAlignment.TopLeft : Return TextFormatFlags.Top Or TextFormatFlags.Left
                Case TileItemContentAlignment.TopCenter : Return TextFormatFlags.Top Or TextFormatFlags.HorizontalCenter
                Case TileItemContentAlignment.TopRight : Return TextFormatFlags.Top Or TextFormatFlags.Right
                Case TileItemContentAlignment.MiddleLeft : Return TextFormatFlags.VerticalCenter Or TextFormatFlags.Left
                Case TileItemContentAlignment.MiddleCenter : Return TextFormatFlags.VerticalCenter Or TextFormatFlags.HorizontalCenter
                Case TileItemContentAlignment.MiddleRight : Return TextFormatFlags.VerticalCenter Or TextFormatFlags.Right
                Case TileItemContentAlignment.BottomLeft : Return TextFormatFlags.Bottom Or TextFormatFlags.Left
                Case TileItemContentAlignment.BottomCenter : Return TextFormatFlags.Bottom Or TextFormatFlags.HorizontalCenter
                Case TileItemContentAlignment.BottomRight : Return TextFormatFlags.Bottom Or TextFormatFlags.Right
            End Select
            Return TextFormatFlags.Top Or TextFormatFlags.Left
        End Function

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            Focus()
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            _view.TileClicked(HitRow(e.Location), e)
        End Sub

        Protected Overrides Sub OnMouseDoubleClick(e As MouseEventArgs)
            MyBase.OnMouseDoubleClick(e)
            _view.TileDoubleClicked(e)
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            _view.RaiseMouseUp(e)
            If e.Button = MouseButtons.Right Then _view.RaisePopupMenu(e.Location, HitRow(e.Location))
        End Sub

        Protected Overrides Function IsInputKey(keyData As Keys) As Boolean
            Select Case keyData
                Case Keys.Up, Keys.Down, Keys.Left, Keys.Right
                    Return True
            End Select
            Return MyBase.IsInputKey(keyData)
        End Function

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            _view.RaiseKeyDown(e)
            If e.Handled Then Return
            Dim n = PerLine()
            Dim h = _view.FocusedRowHandle
            Dim stepLine = If(Horizontal, n, 1)
            Dim stepItem = If(Horizontal, 1, n)
            Select Case e.KeyCode
                Case Keys.Right : h += stepLine
                Case Keys.Left : h -= stepLine
                Case Keys.Down : h += stepItem
                Case Keys.Up : h -= stepItem
                Case Else : Return
            End Select
            If h >= 0 AndAlso h < _view.DataRowCount Then _view.FocusedRowHandle = h
            e.Handled = True
        End Sub

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            _view.RaiseKeyPress(e)
            MyBase.OnKeyPress(e)
        End Sub
    End Class

End Namespace
