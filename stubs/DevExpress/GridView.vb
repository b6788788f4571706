' Stand-in for DevExpress.XtraGrid.Views.Grid (GridView and its options/events): a DataGridView bound to the grid's DataView.
Imports System.Drawing
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Views.Grid

    Public Enum DrawFocusRectStyle
        [Default]
        None
        CellFocus
        RowFocus
        RowFullFocus
    End Enum

    Public Enum GridMultiSelectMode
        RowSelect
        CellSelect
        CheckBoxRowSelect
    End Enum

    Public Class GridViewAppearances
        Public ReadOnly Property HeaderPanel As New AppearanceObject()
        Public ReadOnly Property Row As New AppearanceObject()
        Public ReadOnly Property ViewCaption As New AppearanceObject()
        Public ReadOnly Property FocusedRow As New AppearanceObject()
        Public ReadOnly Property SelectedRow As New AppearanceObject()
        Public ReadOnly Property FooterPanel As New AppearanceObject()
        Public ReadOnly Property EvenRow As New AppearanceObject()
        Public ReadOnly Property OddRow As New AppearanceObject()
    End Class

    Public Class GridOptionsCustomization
        Public Property AllowFilter As Boolean = True
        Public Property AllowGroup As Boolean = True
        Public Property AllowSort As Boolean = True
        Public Property AllowColumnMoving As Boolean = True
        Public Property AllowColumnResizing As Boolean = True
    End Class

    Public Class GridOptionsEditForm
        Public Property PopupEditFormWidth As Integer
    End Class

    Public Class GridOptionsSelection
        Public Property CheckBoxSelectorColumnWidth As Integer
        Public Property EnableAppearanceFocusedCell As Boolean = True
        Public Property MultiSelect As Boolean
        Public Property MultiSelectMode As GridMultiSelectMode
    End Class

    Public Class GridOptionsView
        Public Property ColumnAutoWidth As Boolean = True
        Public Property ColumnHeaderAutoHeight As DefaultBoolean
        Public Property RowAutoHeight As Boolean
        Public Property ShowAutoFilterRow As Boolean
        Public Property ShowFooter As Boolean
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowHorizontalLines As DefaultBoolean
        Public Property ShowIndicator As Boolean = True
        Public Property ShowVerticalLines As DefaultBoolean
        Public Property ShowViewCaption As Boolean
        Public Property EnableAppearanceEvenRow As Boolean
        Public Property EnableAppearanceOddRow As Boolean
    End Class

    Public Class RowCellStyleEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, column As GridColumn, cellValue As Object, appearance As AppearanceObject)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.CellValue = cellValue
            Me.Appearance = appearance
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property CellValue As Object
        Public ReadOnly Property Appearance As AppearanceObject
    End Class
    Public Delegate Sub RowCellStyleEventHandler(sender As Object, e As RowCellStyleEventArgs)

    Public Enum GridMenuType
        User
        Summary
        Column
        Group
        Row
    End Enum

    Public Class PopupMenuShowingEventArgs
        Inherits EventArgs
        Public Sub New(menuType As GridMenuType, hitPoint As Point, rowHandle As Integer)
            Me.MenuType = menuType
            Me.Point = hitPoint
            Me.HitRowHandle = rowHandle
        End Sub
        Public ReadOnly Property MenuType As GridMenuType
        Public ReadOnly Property Point As Point
        Public ReadOnly Property HitRowHandle As Integer
        Public Property Allow As Boolean = True
    End Class
    Public Delegate Sub PopupMenuShowingEventHandler(sender As Object, e As PopupMenuShowingEventArgs)

    ''' <summary>Table view of the grid's rows (a DataGridView underneath).</summary>
    Public Class GridView
        Inherits ColumnView

        Private ReadOnly _display As GridViewDisplay
        Private ReadOnly _caption As New Label()
        Private ReadOnly _footer As New Label()
        Private ReadOnly _panel As New Panel()
        Private _building As Boolean
        Private _positionMoved As Boolean

        Public Event RowCellStyle As RowCellStyleEventHandler
        Public Event PopupMenuShowing As PopupMenuShowingEventHandler

        ''' <summary>Sizes each column to its header and values.</summary>
        Public Sub BestFitColumns()
            _display.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
        End Sub

        Public Sub New()
            Appearance = New GridViewAppearances()
            OptionsCustomization = New GridOptionsCustomization()
            OptionsEditForm = New GridOptionsEditForm()
            OptionsSelection = New GridOptionsSelection()
            OptionsView = New GridOptionsView()
            _display = New GridViewDisplay(Me)
            _display.Dock = DockStyle.Fill
            _caption.Dock = DockStyle.Top
            _caption.Visible = False
            _caption.TextAlign = ContentAlignment.MiddleCenter
            _caption.Height = 22
            _footer.Dock = DockStyle.Bottom
            _footer.Visible = False
            _footer.TextAlign = ContentAlignment.MiddleRight
            _footer.Height = 22
            _footer.BorderStyle = BorderStyle.FixedSingle
            _panel.Controls.Add(_display)
            _panel.Controls.Add(_caption)
            _panel.Controls.Add(_footer)
        End Sub

        Public ReadOnly Property Appearance As GridViewAppearances
        Public ReadOnly Property OptionsCustomization As GridOptionsCustomization
        Public ReadOnly Property OptionsEditForm As GridOptionsEditForm
        Public ReadOnly Property OptionsSelection As GridOptionsSelection
        Public ReadOnly Property OptionsView As GridOptionsView
        Public Property AutoFillColumn As GridColumn
        Public Property ColumnPanelRowHeight As Integer = -1
        Public Property CustomizationFormBounds As Rectangle
        Public Property FocusRectStyle As DrawFocusRectStyle
        Public Property IndicatorWidth As Integer = -1
        Public Property LevelIndent As Integer
        Public Property PreviewIndent As Integer
        Public Property RowHeight As Integer = -1

        Friend Overrides Function DisplayControl() As Control
            Return _panel
        End Function

        Protected Overrides ReadOnly Property UsesMultiSelect As Boolean
            Get
                Return OptionsSelection.MultiSelect
            End Get
        End Property

        Private ReadOnly Property CheckBoxMode As Boolean
            Get
                Return OptionsSelection.MultiSelect AndAlso OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect
            End Get
        End Property

        Protected Overrides Sub ClearFilter()
            _display.ClearFilter()
        End Sub

        Protected Overrides Sub RefreshDisplay(columnsChanged As Boolean)
            If IsInitializing Then Return
            If columnsChanged OrElse _display.DataSource IsNot Data Then
                Rebuild()
            Else
                _display.Invalidate()
            End If
            UpdateFooter()
        End Sub

        ''' <summary>Recreates the DataGridView columns from Columns and binds the data.</summary>
        Private Sub Rebuild()
            _building = True
            Try
                Dim g = _display
                g.AutoGenerateColumns = False
                g.DataSource = Nothing
                g.Columns.Clear()
                g.ReadOnly = Not OptionsBehavior.Editable OrElse OptionsBehavior.ReadOnly
                g.RowHeadersVisible = OptionsView.ShowIndicator
                g.MultiSelect = OptionsSelection.MultiSelect AndAlso Not CheckBoxMode
                g.AllowUserToOrderColumns = OptionsCustomization.AllowColumnMoving
                If RowHeight > 0 Then g.RowTemplate.Height = RowHeight
                If ColumnPanelRowHeight > 0 Then g.ColumnHeadersHeight = Math.Max(4, ColumnPanelRowHeight)
                If Appearance.Row.Font IsNot Nothing Then g.DefaultCellStyle.Font = Appearance.Row.Font
                If Appearance.Row.ForeColor <> Color.Empty Then g.DefaultCellStyle.ForeColor = Appearance.Row.ForeColor
                If Appearance.HeaderPanel.Font IsNot Nothing Then g.ColumnHeadersDefaultCellStyle.Font = Appearance.HeaderPanel.Font
                g.AutoSizeColumnsMode = If(OptionsView.ColumnAutoWidth, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
                _caption.Visible = OptionsView.ShowViewCaption
                _caption.Text = ViewCaption
                If Appearance.ViewCaption.Font IsNot Nothing Then _caption.Font = Appearance.ViewCaption.Font
                _display.SetFilterVisible(OptionsView.ShowAutoFilterRow)

                If CheckBoxMode Then
                    Dim sel As New DataGridViewCheckBoxColumn()
                    sel.Name = "__sel"
                    sel.HeaderText = ""
                    sel.Width = If(OptionsSelection.CheckBoxSelectorColumnWidth > 0, OptionsSelection.CheckBoxSelectorColumnWidth, 30)
                    sel.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                    sel.ReadOnly = True
                    sel.SortMode = DataGridViewColumnSortMode.NotSortable
                    g.Columns.Add(sel)
                End If

                Dim table = If(Data Is Nothing, Nothing, Data.Table)
                For Each c In VisibleColumns()
                    Dim dc As DataColumn = If(table IsNot Nothing AndAlso c.FieldName <> "" AndAlso table.Columns.Contains(c.FieldName), table.Columns(c.FieldName), Nothing)
                    Dim col As DataGridViewColumn
                    Dim btn = TryCast(c.ColumnEdit, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit)
                    If btn IsNot Nothing AndAlso btn.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor Then
                        Dim bc As New DataGridViewButtonColumn()
                        ' In DevExpress a RepositoryItemButtonEdit with HideTextEditor shows all
                        ' of its buttons in the cell. This stub shows one button cell captioned
                        ' after Buttons(0), and ButtonCellClicked raises ButtonClick for that
                        ' first button only. A button edit whose text editor is not hidden gets a
                        ' plain text column with no buttons.
                        bc.Text = If(btn.Buttons.Count > 0, btn.Buttons(0).DisplayText(), "...")
                        bc.UseColumnTextForButtonValue = True
                        col = bc
                    ElseIf dc IsNot Nothing AndAlso dc.DataType Is GetType(Boolean) Then
                        col = New DataGridViewCheckBoxColumn()
                    ElseIf TypeOf c.ColumnEdit Is DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit OrElse (dc IsNot Nothing AndAlso dc.DataType Is GetType(Byte())) Then
                        Dim ic As New DataGridViewImageColumn()
                        ic.ImageLayout = DataGridViewImageCellLayout.Zoom
                        col = ic
                    Else
                        col = New DataGridViewTextBoxColumn()
                    End If
                    If dc IsNot Nothing AndAlso Not TypeOf col Is DataGridViewButtonColumn Then col.DataPropertyName = dc.ColumnName
                    col.Name = If(c.Name <> "", c.Name, "col" & c.FieldName)
                    col.HeaderText = c.Caption
                    col.Tag = c
                    col.MinimumWidth = Math.Max(2, Math.Min(c.MinWidth, c.Width))
                    col.Width = c.Width
                    col.FillWeight = Math.Max(1, c.Width)
                    col.SortMode = If(OptionsCustomization.AllowSort AndAlso dc IsNot Nothing, DataGridViewColumnSortMode.Automatic, DataGridViewColumnSortMode.NotSortable)
                    col.ReadOnly = Not c.OptionsColumn.AllowEdit OrElse c.OptionsColumn.ReadOnly
                    Dim fmt = c.DisplayFormat.FormatString
                    If c.DisplayFormat.FormatType <> FormatType.None AndAlso Not String.IsNullOrEmpty(fmt) Then
                        If fmt.StartsWith("{0:") AndAlso fmt.EndsWith("}") Then fmt = fmt.Substring(3, fmt.Length - 4)
                        ' A composite format such as "{0:n2} kg" is applied by DevExpress as
                        ' written. Here only the part inside a single "{0:...}" is kept. Any
                        ' format that still contains a brace after that is dropped, so the column
                        ' falls back to the DataGridView's default formatting.
                        If Not fmt.Contains("{") Then col.DefaultCellStyle.Format = fmt
                    ElseIf dc IsNot Nothing AndAlso dc.DataType Is GetType(Date) Then
                        col.DefaultCellStyle.Format = "d"
                    End If
                    Dim numeric = dc IsNot Nothing AndAlso (dc.DataType Is GetType(Decimal) OrElse dc.DataType Is GetType(Double) OrElse dc.DataType Is GetType(Single) OrElse dc.DataType Is GetType(Integer) OrElse dc.DataType Is GetType(Long) OrElse dc.DataType Is GetType(Short))
                    If c.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far OrElse (numeric AndAlso c.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Default) Then
                        col.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    ElseIf c.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center Then
                        col.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    End If
                    If c.AppearanceCell.BackColor <> Color.Empty AndAlso c.AppearanceCell.BackColor.A = 255 Then col.DefaultCellStyle.BackColor = c.AppearanceCell.BackColor
                    If c.AppearanceCell.ForeColor <> Color.Empty Then col.DefaultCellStyle.ForeColor = c.AppearanceCell.ForeColor
                    If c.AppearanceCell.Font IsNot Nothing Then col.DefaultCellStyle.Font = c.AppearanceCell.Font
                    If c.OptionsColumn.FixedWidth Then col.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                    g.Columns.Add(col)
                Next
                g.DataSource = Data
                ShowFocusedRow()
            Finally
                _building = False
            End Try
        End Sub

        Private Sub UpdateFooter()
            If Not OptionsView.ShowFooter OrElse Data Is Nothing Then
                _footer.Visible = False
                Return
            End If
            Dim parts As New List(Of String)
            For Each c In VisibleColumns()
                For Each s In c.Summary
                    Dim field = If(String.IsNullOrEmpty(s.FieldName), c.FieldName, s.FieldName)
                    Dim value As Object = Nothing
                    ' DevExpress also computes Min, Max and Average summaries. This footer
                    ' produces values only for Count and Sum and skips every other summary type.
                    ' Count is DataRowCount whatever the field, and Sum adds only values that
                    ' IsNumeric accepts, as Decimal.
                    Select Case s.SummaryType
                        Case DevExpress.Data.SummaryItemType.Count
                            value = DataRowCount
                        Case DevExpress.Data.SummaryItemType.Sum
                            Dim total = 0D
                            For i = 0 To DataRowCount - 1
                                Dim v = GetRowCellValue(i, field)
                                If v IsNot Nothing AndAlso Not TypeOf v Is DBNull AndAlso IsNumeric(v) Then total += Convert.ToDecimal(v)
                            Next
                            value = total
                        Case Else
                            Continue For
                    End Select
                    Dim fmt = If(String.IsNullOrEmpty(s.DisplayFormat), "{0}", s.DisplayFormat)
                    Try
                        parts.Add(c.Caption & ": " & String.Format(fmt, value))
                    Catch ex As FormatException
                        parts.Add(c.Caption & ": " & Convert.ToString(value))
                    End Try
                Next
            Next
            ' DevExpress draws each footer summary in a cell under its own column. Here all
            ' summaries are joined into one right-aligned label under the grid, each prefixed with
            ' its column caption.
            _footer.Text = String.Join("   ", parts)
            _footer.Visible = parts.Count > 0
        End Sub

        Protected Overrides Sub ShowFocusedRow()
            _display.ShowRow(FocusedRowHandle)
        End Sub

        Friend Sub RefreshFocusFromDisplay(g As DataGridView)
            ShowFocusedRow()
        End Sub

        ' ---- callbacks from the DataGridView ----
        Friend Sub DisplayCurrentRowChanged(rowIndex As Integer)
            If _building Then Return
            SetFocusedRow(rowIndex, True)
        End Sub

        ''' <summary>Stores the new width; ColumnWidthChanged is raised only for a width the user dragged.</summary>
        Friend Sub DisplayColumnWidthChanged(col As DataGridViewColumn, byUser As Boolean)
            If _building Then Return
            Dim c = TryCast(col.Tag, GridColumn)
            If c Is Nothing Then Return
            c.SetFromDisplay(c.VisibleIndex, col.Width)
            If byUser Then RaiseColumnWidthChanged(c)
        End Sub

        Friend Sub DisplayColumnMoved()
            If _building Then Return
            Dim ordered = _display.Columns.Cast(Of DataGridViewColumn)().Where(Function(x) TypeOf x.Tag Is GridColumn).OrderBy(Function(x) x.DisplayIndex).ToList()
            For i = 0 To ordered.Count - 1
                Dim c = DirectCast(ordered(i).Tag, GridColumn)
                c.SetFromDisplay(i, c.Width)
            Next
            _positionMoved = True
        End Sub

        Friend Sub DisplayMouseUp()
            If _positionMoved Then
                _positionMoved = False
                RaiseColumnPositionChanged()
            End If
        End Sub

        Friend Function IsSelectedRowIndex(rowIndex As Integer) As Boolean
            Return IsRowSelected(rowIndex)
        End Function

        Friend Sub ToggleSelection(rowIndex As Integer)
            If IsRowSelected(rowIndex) Then UnselectRow(rowIndex) Else SelectRow(rowIndex)
        End Sub

        Friend Sub SelectAllToggle()
            If SelectedRowsCount = DataRowCount Then ClearSelection() Else SelectAll()
        End Sub

        Friend Sub CellStyle(rowIndex As Integer, col As DataGridViewColumn, e As DataGridViewCellFormattingEventArgs)
            Dim c = TryCast(col.Tag, GridColumn)
            If c Is Nothing Then Return
            Dim v = GetRowCellValue(rowIndex, c.FieldName)
            If c.ColumnEdit IsNot Nothing AndAlso Not TypeOf col Is DataGridViewButtonColumn AndAlso Not TypeOf col Is DataGridViewImageColumn AndAlso
               (TypeOf c.ColumnEdit Is DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit) Then
                ' DevExpress shows each repository editor's display text in the cell. This stub
                ' converts only RepositoryItemLookUpEdit values. Other editors show the bound
                ' value as the DataGridView formats it.
                e.Value = c.ColumnEdit.GetDisplayText(v)
                e.FormattingApplied = True
            End If
            If TypeOf col Is DataGridViewImageColumn AndAlso TypeOf e.Value Is Byte() Then
                e.Value = DevExpress.XtraEditors.EditorHelper.ToImage(e.Value)
                e.FormattingApplied = True
            End If
            Dim app As New AppearanceObject()
            RaiseEvent RowCellStyle(Me, New RowCellStyleEventArgs(rowIndex, c, v, app))
            ' A RowCellStyle handler may change any part of e.Appearance in DevExpress. Only
            ' BackColor, ForeColor and Font are copied back to the cell here, so alignment or
            ' other appearance settings made in the handler have no effect.
            If app.BackColor <> Color.Empty Then e.CellStyle.BackColor = app.BackColor
            If app.ForeColor <> Color.Empty Then e.CellStyle.ForeColor = app.ForeColor
            If app.Font IsNot Nothing Then e.CellStyle.Font = app.Font
        End Sub

        Friend Sub ButtonCellClicked(rowIndex As Integer, col As DataGridViewColumn)
            Dim c = TryCast(col.Tag, GridColumn)
            Dim btn = If(c Is Nothing, Nothing, TryCast(c.ColumnEdit, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit))
            If btn Is Nothing OrElse btn.Buttons.Count = 0 Then Return
            SetFocusedRow(rowIndex, True)
            btn.RaiseButtonClick(btn, btn.Buttons(0))
        End Sub

        Friend Sub RaisePopupMenu(p As Point, rowIndex As Integer)
            ' DevExpress reports a header right-click with GridMenuType.Column, among other menu
            ' types. Here any hit without a row, headers included, gives GridMenuType.User. Allow
            ' is not read after the event, and no menu is shown by this code either way.
            RaiseEvent PopupMenuShowing(Me, New PopupMenuShowingEventArgs(If(rowIndex >= 0, GridMenuType.Row, GridMenuType.User), p, rowIndex))
        End Sub
    End Class

    ''' <summary>The DataGridView that shows a GridView, with an optional one-line filter box (auto filter row).</summary>
    Friend Class GridViewDisplay
        Inherits DataGridView

        Private ReadOnly _view As GridView
        Private ReadOnly _filter As New TextBox()
        Private _filterText As String = ""
        Private _mouseDown As Boolean
        ' Column header dragged by the user (Mono's DataGridView does not reorder columns itself).
        Private _dragColumn As DataGridViewColumn

        Public Sub New(view As GridView)
            _view = view
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            AllowUserToResizeRows = False
            SelectionMode = DataGridViewSelectionMode.FullRowSelect
            BackgroundColor = SystemColors.Window
            BorderStyle = BorderStyle.None
            EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2
            _filter.Visible = False
            _filter.Dock = DockStyle.Top
            AddHandler _filter.TextChanged, AddressOf FilterChanged
        End Sub

        ''' <summary>
        ''' The DevExpress auto filter row gives each column its own filter cell. This stub uses one
        ''' text box docked above the grid. Its text is matched as a substring against every visible
        ''' column bound to a non-binary field, and the matches are ORed together.
        ''' </summary>
        Friend Sub SetFilterVisible(visible As Boolean)
            If visible AndAlso _filter.Parent Is Nothing AndAlso Parent IsNot Nothing Then
                Parent.Controls.Add(_filter)
                _filter.BringToFront()
                BringToFront()
            End If
            _filter.Visible = visible
        End Sub

        Friend Sub ClearFilter()
            _filter.Text = ""
            ApplyFilter("")
        End Sub

        Private Sub FilterChanged(sender As Object, e As EventArgs)
            ApplyFilter(_filter.Text.Trim())
        End Sub

        ''' <summary>Filters the DataView on all visible text/number columns containing the typed text.</summary>
        Private Sub ApplyFilter(text As String)
            Dim dv = TryCast(DataSource, DataView)
            If dv Is Nothing Then Return
            Dim old = dv.RowFilter
            Dim mine = If(_filterText = "", "", BuildFilter(dv, _filterText))
            Dim baseFilter = old
            If mine <> "" AndAlso old.EndsWith(mine) Then baseFilter = old.Substring(0, old.Length - mine.Length).TrimEnd()
            If baseFilter.EndsWith(" AND") Then baseFilter = baseFilter.Substring(0, baseFilter.Length - 4)
            _filterText = text
            Dim f = If(text = "", "", BuildFilter(dv, text))
            Try
                dv.RowFilter = If(f = "", baseFilter, If(baseFilter = "", f, baseFilter & " AND " & f))
            Catch ex As Exception
            End Try
        End Sub

        Private Function BuildFilter(dv As DataView, text As String) As String
            Dim esc = text.Replace("'", "''").Replace("[", "[[]").Replace("%", "[%]").Replace("*", "[*]")
            Dim parts As New List(Of String)
            For Each c In _view.VisibleColumns()
                If c.FieldName <> "" AndAlso dv.Table.Columns.Contains(c.FieldName) AndAlso dv.Table.Columns(c.FieldName).DataType IsNot GetType(Byte()) Then
                    parts.Add("CONVERT([" & c.FieldName.Replace("]", "\]") & "], 'System.String') LIKE '%" & esc & "%'")
                End If
            Next
            If parts.Count = 0 Then Return ""
            Return "(" & String.Join(" OR ", parts) & ")"
        End Function

        Friend Sub ShowRow(handle As Integer)
            If handle < 0 OrElse handle >= Rows.Count OrElse Columns.Count = 0 Then Return
            Try
                Dim col = Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).FirstOrDefault()
                If col Is Nothing Then Return
                If CurrentCell Is Nothing OrElse CurrentCell.RowIndex <> handle Then CurrentCell = Rows(handle).Cells(col.Index)
            Catch ex As Exception
            End Try
        End Sub

        Protected Overrides Sub OnCurrentCellChanged(e As EventArgs)
            MyBase.OnCurrentCellChanged(e)
            If CurrentCell IsNot Nothing Then _view.DisplayCurrentRowChanged(CurrentCell.RowIndex)
        End Sub

        Protected Overrides Sub OnDataBindingComplete(e As DataGridViewBindingCompleteEventArgs)
            MyBase.OnDataBindingComplete(e)
            _view.RefreshFocusFromDisplay(Me)
        End Sub

        Protected Overrides Sub OnColumnWidthChanged(e As DataGridViewColumnEventArgs)
            MyBase.OnColumnWidthChanged(e)
            _view.DisplayColumnWidthChanged(e.Column, _mouseDown)
        End Sub

        Protected Overrides Sub OnColumnDisplayIndexChanged(e As DataGridViewColumnEventArgs)
            MyBase.OnColumnDisplayIndexChanged(e)
            _view.DisplayColumnMoved()
        End Sub

        Protected Overrides Sub OnCellFormatting(e As DataGridViewCellFormattingEventArgs)
            MyBase.OnCellFormatting(e)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim col = Columns(e.ColumnIndex)
            If col.Name = "__sel" Then
                e.Value = _view.IsSelectedRowIndex(e.RowIndex)
                e.FormattingApplied = True
                ' Mono paints a check box cell from its Value, not from the formatted value.
                If Not Equals(Rows(e.RowIndex).Cells(e.ColumnIndex).Value, e.Value) Then Rows(e.RowIndex).Cells(e.ColumnIndex).Value = e.Value
                Return
            End If
            _view.CellStyle(e.RowIndex, col, e)
        End Sub

        Protected Overrides Sub OnCellContentClick(e As DataGridViewCellEventArgs)
            MyBase.OnCellContentClick(e)
            If e.ColumnIndex < 0 Then Return
            Dim col = Columns(e.ColumnIndex)
            If e.RowIndex < 0 Then
                If col.Name = "__sel" Then _view.SelectAllToggle()
                Return
            End If
            If col.Name = "__sel" Then
                _view.ToggleSelection(e.RowIndex)
            ElseIf TypeOf col Is DataGridViewButtonColumn Then
                _view.ButtonCellClicked(e.RowIndex, col)
            End If
        End Sub

        Protected Overrides Sub OnColumnHeaderMouseClick(e As DataGridViewCellMouseEventArgs)
            If e.ColumnIndex >= 0 AndAlso Columns(e.ColumnIndex).Name = "__sel" Then
                _view.SelectAllToggle()
                Return
            End If
            MyBase.OnColumnHeaderMouseClick(e)
        End Sub

        Protected Overrides Sub OnDataError(displayErrorDialogIfNoHandler As Boolean, e As DataGridViewDataErrorEventArgs)
            e.ThrowException = False
        End Sub

        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            _view.RaiseClick(e)
        End Sub

        Protected Overrides Sub OnDoubleClick(e As EventArgs)
            MyBase.OnDoubleClick(e)
            _view.RaiseDoubleClick(e)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            _view.RaiseKeyDown(e)
            If Not e.Handled Then MyBase.OnKeyDown(e)
        End Sub

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            _view.RaiseKeyPress(e)
            If Not e.Handled Then MyBase.OnKeyPress(e)
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            _mouseDown = True
            Dim hit = HitTest(e.X, e.Y)
            ' A press near a header's edge resizes the column instead.
            Dim r = If(hit.ColumnIndex >= 0, GetColumnDisplayRectangle(hit.ColumnIndex, False), Rectangle.Empty)
            Dim inside = hit.Type = DataGridViewHitTestType.ColumnHeader AndAlso e.X > r.Left + 4 AndAlso e.X < r.Right - 4
            _dragColumn = If(DevExpress.Utils.Calisma.OnMono AndAlso e.Button = MouseButtons.Left AndAlso AllowUserToOrderColumns AndAlso inside, Columns(hit.ColumnIndex), Nothing)
            MyBase.OnMouseDown(e)
        End Sub

        ' Mono raises the click before MouseUp: a header dropped on another one does not also sort.
        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            If DropColumn(HitTest(e.X, e.Y)) Then Return
            MyBase.OnMouseClick(e)
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            DropColumn(HitTest(e.X, e.Y))
            MyBase.OnMouseUp(e)
            _mouseDown = False
            _view.DisplayMouseUp()
            If e.Button = MouseButtons.Right Then
                Dim hit = HitTest(e.X, e.Y)
                _view.RaisePopupMenu(e.Location, hit.RowIndex)
            End If
            _view.RaiseMouseUp(e)
        End Sub

        ''' <summary>A header dragged onto another header takes that header's place; the columns between shift by one.</summary>
        Private Function DropColumn(hit As HitTestInfo) As Boolean
            Dim col = _dragColumn
            _dragColumn = Nothing
            If col Is Nothing OrElse hit.Type <> DataGridViewHitTestType.ColumnHeader OrElse hit.ColumnIndex < 0 OrElse hit.ColumnIndex = col.Index Then Return False
            Dim order = Columns.Cast(Of DataGridViewColumn)().OrderBy(Function(c) c.DisplayIndex).ToList()
            Dim target = order.IndexOf(Columns(hit.ColumnIndex))
            order.Remove(col)
            order.Insert(target, col)
            ' Mono renumbers all display indexes after each change, breaking ties by column index, so each
            ' column in turn is sent past the last one: they end up in the new order.
            For i = 0 To order.Count - 1
                order(i).DisplayIndex = order.Count + i
            Next
            Invalidate()
            Return True
        End Function

        ' Enter/Escape are reported as KeyDown (Enter does not move to the next row, as in DevExpress).
        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
            If (keyData = Keys.Enter OrElse keyData = Keys.Escape) AndAlso Not IsCurrentCellInEditMode Then
                Dim e As New KeyEventArgs(keyData)
                _view.RaiseKeyDown(e)
                If e.Handled OrElse keyData = Keys.Enter Then Return True
            End If
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function

        Protected Overrides Sub OnEditingControlShowing(e As DataGridViewEditingControlShowingEventArgs)
            MyBase.OnEditingControlShowing(e)
            RemoveHandler e.Control.KeyDown, AddressOf EditorKeyDown
            AddHandler e.Control.KeyDown, AddressOf EditorKeyDown
        End Sub

        Private Sub EditorKeyDown(sender As Object, e As KeyEventArgs)
            If _view.GridControl IsNot Nothing Then _view.GridControl.RaiseEditorKeyDown(e)
        End Sub
    End Class

End Namespace
