' Stand-in for DevExpress.XtraGrid (GridControl, BaseView/ColumnView data access, layout save/restore, GridSplitContainer): plain WinForms underneath.
Imports System.Drawing
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid

    Public Class EmbeddedNavigatorOptions
        Public Property Margin As Padding
    End Class

    ''' <summary>Hosts the display of its MainView and owns the data source (a DataTable/DataView, or "" for none).</summary>
    Public Class GridControl
        Inherits Panel
        Implements System.ComponentModel.ISupportInitialize

        Public Const InvalidRowHandle As Integer = -2147483648

        Private _dataSource As Object
        Private _mainView As BaseView
        Private _dataView As DataView

        Public Event EditorKeyDown As KeyEventHandler
        Public Event DataSourceChanged2 As EventHandler

        Public Sub New()
            ViewCollection = New ViewRepositoryCollection()
            RepositoryItems = New DevExpress.XtraEditors.Repository.RepositoryItemCollection()
            EmbeddedNavigator = New EmbeddedNavigatorOptions()
        End Sub

        Public ReadOnly Property ViewCollection As ViewRepositoryCollection
        Public ReadOnly Property RepositoryItems As DevExpress.XtraEditors.Repository.RepositoryItemCollection
        Public ReadOnly Property EmbeddedNavigator As EmbeddedNavigatorOptions
        Public Property MenuManager As Object
        ''' <summary>
        ''' Only stored in this stub. In DevExpress, setting it to True shows a navigator bar under
        ''' the grid.
        ''' </summary>
        Public Property UseEmbeddedNavigator As Boolean
        Public Property ShowOnlyPredefinedDetails As Boolean

        ''' <summary>DataTable, DataView or DataSet; anything else (e.g. "") means no rows.</summary>
        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                If TypeOf value Is DataTable Then
                    _dataView = DirectCast(value, DataTable).DefaultView
                ElseIf TypeOf value Is DataView Then
                    _dataView = DirectCast(value, DataView)
                ElseIf TypeOf value Is DataSet AndAlso DirectCast(value, DataSet).Tables.Count > 0 Then
                    _dataView = DirectCast(value, DataSet).Tables(0).DefaultView
                Else
                    _dataView = Nothing
                End If
                If _mainView IsNot Nothing Then _mainView.OnDataSourceChanged()
            End Set
        End Property

        Public Property DataMember As String = ""

        Friend ReadOnly Property BoundView As DataView
            Get
                Return _dataView
            End Get
        End Property

        Public Property MainView As BaseView
            Get
                Return _mainView
            End Get
            Set(value As BaseView)
                If value Is _mainView Then Return
                If _mainView IsNot Nothing Then _mainView.Detach()
                _mainView = value
                If value IsNot Nothing Then
                    If Not ViewCollection.Contains(value) Then ViewCollection.Add(value)
                    value.Attach(Me)
                End If
            End Set
        End Property

        ''' <summary>
        ''' In this stub this is always the main view. In DevExpress it can also be an expanded
        ''' detail view that has focus.
        ''' </summary>
        Public ReadOnly Property FocusedView As BaseView
            Get
                Return _mainView
            End Get
        End Property

        Public Sub RefreshDataSource()
            If _mainView IsNot Nothing Then _mainView.OnDataSourceChanged()
        End Sub

        ''' <summary>
        ''' BeginInit and EndInit do nothing in this stub. DevExpress GridControl uses this pair to
        ''' defer its initialization until EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        ' Events of the display control are raised as the GridControl's own.
        Friend Sub RaiseClickFromDisplay(e As EventArgs)
            OnClick(e)
        End Sub
        Friend Sub RaiseDoubleClickFromDisplay(e As EventArgs)
            OnDoubleClick(e)
        End Sub
        Friend Sub RaiseKeyDownFromDisplay(e As KeyEventArgs)
            OnKeyDown(e)
        End Sub
        Friend Sub RaiseKeyPressFromDisplay(e As KeyPressEventArgs)
            OnKeyPress(e)
        End Sub
        Friend Sub RaiseMouseUpFromDisplay(e As MouseEventArgs)
            OnMouseUp(e)
        End Sub
        Friend Sub RaiseEditorKeyDown(e As KeyEventArgs)
            RaiseEvent EditorKeyDown(Me, e)
        End Sub
    End Class

    Public Class ViewRepositoryCollection
        Inherits List(Of BaseView)
        Public Overloads Sub AddRange(views As BaseView())
            MyBase.AddRange(views)
        End Sub
    End Class

    ''' <summary>A split container holding one grid (Panel2 hidden).</summary>
    Public Class GridSplitContainer
        Inherits DevExpress.XtraEditors.SplitContainerControl

        Private _grid As GridControl

        Public Sub New()
            ' Panel2 stays collapsed and is never used in this stub. In DevExpress, splitting the
            ' container shows a second synchronized copy of the grid there.
            Panel2Collapsed = True
        End Sub

        Public Property Grid As GridControl
            Get
                Return _grid
            End Get
            Set(value As GridControl)
                _grid = value
                If value IsNot Nothing AndAlso value.Parent Is Nothing Then
                    value.Dock = DockStyle.Fill
                    Panel1.Controls.Add(value)
                End If
            End Set
        End Property
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Base

    Public Class ColumnEventArgs
        Inherits EventArgs
        Public Sub New(column As GridColumn)
            Me.Column = column
        End Sub
        Public ReadOnly Property Column As GridColumn
    End Class
    Public Delegate Sub ColumnEventHandler(sender As Object, e As ColumnEventArgs)

    Public Class FocusedRowChangedEventArgs
        Inherits EventArgs
        Public Sub New(prevFocusedRowHandle As Integer, focusedRowHandle As Integer)
            Me.PrevFocusedRowHandle = prevFocusedRowHandle
            Me.FocusedRowHandle = focusedRowHandle
        End Sub
        Public ReadOnly Property PrevFocusedRowHandle As Integer
        Public ReadOnly Property FocusedRowHandle As Integer
    End Class
    Public Delegate Sub FocusedRowChangedEventHandler(sender As Object, e As FocusedRowChangedEventArgs)

    Public Class FocusedRowObjectChangedEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, row As Object)
            Me.RowHandle = rowHandle
            Me.Row = row
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Row As Object
    End Class
    Public Delegate Sub FocusedRowObjectChangedEventHandler(sender As Object, e As FocusedRowObjectChangedEventArgs)

    Public Class CellValueChangedEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, column As GridColumn, value As Object)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.Value = value
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Value As Object
    End Class
    Public Delegate Sub CellValueChangedEventHandler(sender As Object, e As CellValueChangedEventArgs)

    Public Class OptionsBehavior
        Public Property Editable As Boolean = True
        Public Property [ReadOnly] As Boolean
        Public Property AllowIncrementalSearch As Boolean
    End Class

    ''' <summary>A view of a GridControl.</summary>
    Public MustInherit Class BaseView
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize

        Private _grid As GridControl
        Protected InitCount As Integer

        Public Event Click As EventHandler
        Public Event DoubleClick As EventHandler
        Public Event KeyDown As KeyEventHandler
        Public Event KeyPress As KeyPressEventHandler
        Public Event MouseUp As MouseEventHandler
        Public Event DataSourceChanged As EventHandler

        Public Property Name As String = ""
        Public Property ViewCaption As String = ""
        Public Property DetailHeight As Integer = 350
        Public Property Tag As Object

        Public Property GridControl As GridControl
            Get
                Return _grid
            End Get
            Set(value As GridControl)
                _grid = value
            End Set
        End Property

        Friend Sub Attach(grid As GridControl)
            _grid = grid
            Dim c = DisplayControl()
            If c IsNot Nothing AndAlso c.Parent IsNot grid Then
                c.Dock = DockStyle.Fill
                grid.Controls.Add(c)
            End If
            OnDataSourceChanged()
        End Sub

        Friend Sub Detach()
            Dim c = DisplayControl()
            If c IsNot Nothing AndAlso _grid IsNot Nothing Then _grid.Controls.Remove(c)
        End Sub

        ''' <summary>The WinForms control that shows the view.</summary>
        Friend MustOverride Function DisplayControl() As Control
        Friend MustOverride Sub OnDataSourceChanged()

        Protected ReadOnly Property IsInitializing As Boolean
            Get
                Return InitCount > 0
            End Get
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
            InitCount += 1
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            If InitCount > 0 Then InitCount -= 1
            If InitCount = 0 Then OnEndInit()
        End Sub
        Protected Overridable Sub OnEndInit()
        End Sub

        ''' <summary>Saves each column's FieldName, Visible, VisibleIndex and Width to a small XML file.</summary>
        Public MustOverride Sub SaveLayoutToXml(path As String)
        ''' <summary>Restores what SaveLayoutToXml wrote; a missing file is ignored.</summary>
        Public MustOverride Sub RestoreLayoutFromXml(path As String)

        Friend Sub RaiseClick(e As EventArgs)
            RaiseEvent Click(Me, e)
            If _grid IsNot Nothing Then _grid.RaiseClickFromDisplay(e)
        End Sub
        Friend Sub RaiseDoubleClick(e As EventArgs)
            RaiseEvent DoubleClick(Me, e)
            If _grid IsNot Nothing Then _grid.RaiseDoubleClickFromDisplay(e)
        End Sub
        Friend Sub RaiseKeyDown(e As KeyEventArgs)
            RaiseEvent KeyDown(Me, e)
            If _grid IsNot Nothing AndAlso Not e.Handled Then _grid.RaiseKeyDownFromDisplay(e)
        End Sub
        Friend Sub RaiseKeyPress(e As KeyPressEventArgs)
            RaiseEvent KeyPress(Me, e)
            If _grid IsNot Nothing AndAlso Not e.Handled Then _grid.RaiseKeyPressFromDisplay(e)
        End Sub
        Friend Sub RaiseMouseUp(e As MouseEventArgs)
            RaiseEvent MouseUp(Me, e)
            If _grid IsNot Nothing Then _grid.RaiseMouseUpFromDisplay(e)
        End Sub
        Protected Sub RaiseDataSourceChanged()
            RaiseEvent DataSourceChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>Row/column access shared by GridView and TileView. Row handles are positions in the bound DataView (view order).</summary>
    Public MustInherit Class ColumnView
        Inherits BaseView

        Private _focused As Integer = GridControl.InvalidRowHandle
        Private _boundView As DataView
        Private _lastCount As Integer
        Private ReadOnly _selected As New HashSet(Of DataRow)

        Public Event FocusedRowChanged As FocusedRowChangedEventHandler
        Public Event FocusedRowObjectChanged As FocusedRowObjectChangedEventHandler
        Public Event RowCountChanged As EventHandler
        Public Event CellValueChanged As CellValueChangedEventHandler
        Public Event SelectionChanged As EventHandler
        Public Event ColumnWidthChanged As ColumnEventHandler
        Public Event ColumnPositionChanged As EventHandler

        Public Sub New()
            Columns = New GridColumnCollection(Me)
            OptionsBehavior = New OptionsBehavior()
        End Sub

        Public ReadOnly Property Columns As GridColumnCollection
        Public ReadOnly Property OptionsBehavior As OptionsBehavior

        Friend ReadOnly Property Data As DataView
            Get
                Return _boundView
            End Get
        End Property

        ''' <summary>Number of data rows, in view order.</summary>
        Public ReadOnly Property DataRowCount As Integer
            Get
                If _boundView Is Nothing Then Return 0
                Return _boundView.Count
            End Get
        End Property

        ''' <summary>
        ''' In this stub RowCount always equals DataRowCount. In DevExpress, RowCount also counts
        ''' group rows and other non-data rows that are visible.
        ''' </summary>
        Public ReadOnly Property RowCount As Integer
            Get
                Return DataRowCount
            End Get
        End Property

        ''' <summary>
        ''' Only handles from 0 to DataRowCount - 1 pass in this stub. In DevExpress, negative
        ''' group-row handles are also valid, and IsDataRow is false for them.
        ''' </summary>
        Public Function IsValidRowHandle(rowHandle As Integer) As Boolean
            Return rowHandle >= 0 AndAlso rowHandle < DataRowCount
        End Function

        Public Function IsDataRow(rowHandle As Integer) As Boolean
            Return IsValidRowHandle(rowHandle)
        End Function

        Public Property FocusedRowHandle As Integer
            Get
                Return _focused
            End Get
            Set(value As Integer)
                SetFocusedRow(value, False)
            End Set
        End Property

        Public Property FocusedColumn As GridColumn

        ''' <summary>Moves the focus; raises FocusedRowChanged and FocusedRowObjectChanged when it changes.</summary>
        Friend Sub SetFocusedRow(value As Integer, fromDisplay As Boolean)
            Dim count = DataRowCount
            If value < 0 OrElse count = 0 Then
                value = GridControl.InvalidRowHandle
            ElseIf value >= count Then
                value = count - 1
            End If
            Dim prev = _focused
            _focused = value
            If Not fromDisplay Then ShowFocusedRow()
            If prev <> value Then
                RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(prev, value))
                RaiseEvent FocusedRowObjectChanged(Me, New FocusedRowObjectChangedEventArgs(value, GetRow(value)))
            End If
        End Sub

        ''' <summary>Makes the display show the focused row.</summary>
        Protected MustOverride Sub ShowFocusedRow()
        ''' <summary>Rebuilds the display after a data or column change.</summary>
        Protected MustOverride Sub RefreshDisplay(columnsChanged As Boolean)

        Public Function GetRow(rowHandle As Integer) As Object
            If Not IsValidRowHandle(rowHandle) Then Return Nothing
            Return _boundView(rowHandle)
        End Function

        ''' <summary>The live DataRow behind a row handle.</summary>
        Public Function GetDataRow(rowHandle As Integer) As DataRow
            If Not IsValidRowHandle(rowHandle) Then Return Nothing
            Return _boundView(rowHandle).Row
        End Function

        Public Function GetFocusedDataRow() As DataRow
            Return GetDataRow(_focused)
        End Function

        Public Function GetFocusedRow() As Object
            Return GetRow(_focused)
        End Function

        ''' <summary>Value of a DataTable field (whether or not a column shows it).</summary>
        Public Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            Dim r = GetDataRow(rowHandle)
            If r Is Nothing OrElse fieldName Is Nothing OrElse Not r.Table.Columns.Contains(fieldName) Then Return Nothing
            If r.RowState = DataRowState.Deleted Then Return Nothing
            Return r(fieldName)
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, column As GridColumn) As Object
            If column Is Nothing Then Return Nothing
            Return GetRowCellValue(rowHandle, column.FieldName)
        End Function

        Public Function GetFocusedRowCellValue(fieldName As String) As Object
            Return GetRowCellValue(_focused, fieldName)
        End Function

        Public Function GetFocusedRowCellValue(column As GridColumn) As Object
            Return GetRowCellValue(_focused, column)
        End Function

        ''' <summary>Cell text as the column shows it (display format / lookup editor).</summary>
        Public Function GetRowCellDisplayText(rowHandle As Integer, column As GridColumn) As String
            If column Is Nothing Then Return ""
            Return FormatCell(column, GetRowCellValue(rowHandle, column.FieldName))
        End Function

        Public Function GetRowCellDisplayText(rowHandle As Integer, fieldName As String) As String
            Dim c = Columns.ColumnByFieldName(fieldName)
            If c Is Nothing Then
                Dim v = GetRowCellValue(rowHandle, fieldName)
                Return If(v Is Nothing OrElse TypeOf v Is DBNull, "", Convert.ToString(v))
            End If
            Return GetRowCellDisplayText(rowHandle, c)
        End Function

        Friend Shared Function FormatCell(column As GridColumn, v As Object) As String
            If column.ColumnEdit IsNot Nothing AndAlso Not TypeOf column.ColumnEdit Is DevExpress.XtraEditors.Repository.RepositoryItemTextEdit _
               OrElse TypeOf column.ColumnEdit Is DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit Then
                Return column.ColumnEdit.GetDisplayText(v)
            End If
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return ""
            If TypeOf v Is Byte() Then Return ""
            If column.DisplayFormat.FormatType <> FormatType.None Then Return column.DisplayFormat.Format(v)
            ' A date column without a format shows the short date, as DevExpress does.
            If TypeOf v Is Date Then Return CDate(v).ToString("d")
            Return Convert.ToString(v)
        End Function

        ''' <summary>Writes a DataTable field of the row (Nothing writes DBNull).</summary>
        Public Sub SetRowCellValue(rowHandle As Integer, fieldName As String, value As Object)
            Dim r = GetDataRow(rowHandle)
            If r Is Nothing OrElse Not r.Table.Columns.Contains(fieldName) Then Return
            r(fieldName) = If(value Is Nothing, DBNull.Value, value)
            RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(rowHandle, Columns.ColumnByFieldName(fieldName), value))
        End Sub

        Public Sub SetRowCellValue(rowHandle As Integer, column As GridColumn, value As Object)
            If column IsNot Nothing Then SetRowCellValue(rowHandle, column.FieldName, value)
        End Sub

        Public Sub SetFocusedRowCellValue(fieldName As String, value As Object)
            SetRowCellValue(_focused, fieldName, value)
        End Sub

        ''' <summary>Deletes the DataRow behind the handle.</summary>
        Public Sub DeleteRow(rowHandle As Integer)
            If Not IsValidRowHandle(rowHandle) Then Return
            _boundView(rowHandle).Delete()
        End Sub

        ''' <summary>
        ''' This stub deletes only rows in the selection set, so in single-select mode it deletes
        ''' nothing unless SelectRow or SelectAll was called. In DevExpress, single-select mode
        ''' deletes the focused row.
        ''' </summary>
        Public Sub DeleteSelectedRows()
            For Each r In _selected.ToList()
                If r.RowState <> DataRowState.Deleted AndAlso r.RowState <> DataRowState.Detached Then r.Delete()
            Next
            _selected.Clear()
        End Sub

        Public Sub MoveFirst()
            FocusedRowHandle = 0
        End Sub
        Public Sub MoveLast()
            FocusedRowHandle = DataRowCount - 1
        End Sub
        Public Sub MoveNext()
            FocusedRowHandle = _focused + 1
        End Sub
        Public Sub MovePrev()
            If _focused > 0 Then FocusedRowHandle = _focused - 1
        End Sub

        Public Sub RefreshData()
            RefreshDisplay(False)
        End Sub

        Public Sub ClearColumnsFilter()
            ClearFilter()
        End Sub

        Protected Overridable Sub ClearFilter()
        End Sub

        ''' <summary>Creates visible columns for every DataTable field.</summary>
        Public Sub PopulateColumns()
            If _boundView Is Nothing Then Return
            Columns.Clear()
            For Each dc As DataColumn In _boundView.Table.Columns
                Columns.AddField(dc.ColumnName)
            Next
        End Sub

        ' ---- selection (multi-select) ----
        Friend ReadOnly Property SelectedSet As HashSet(Of DataRow)
            Get
                Return _selected
            End Get
        End Property

        Protected Overridable ReadOnly Property UsesMultiSelect As Boolean
            Get
                Return False
            End Get
        End Property

        Public Function IsRowSelected(rowHandle As Integer) As Boolean
            If Not UsesMultiSelect Then Return rowHandle = _focused AndAlso IsValidRowHandle(rowHandle)
            Dim r = GetDataRow(rowHandle)
            Return r IsNot Nothing AndAlso _selected.Contains(r)
        End Function

        Public ReadOnly Property SelectedRowsCount As Integer
            Get
                Return GetSelectedRows().Length
            End Get
        End Property

        Public Function GetSelectedRows() As Integer()
            Dim list As New List(Of Integer)
            For i = 0 To DataRowCount - 1
                If IsRowSelected(i) Then list.Add(i)
            Next
            Return list.ToArray()
        End Function

        Public Sub SelectRow(rowHandle As Integer)
            Dim r = GetDataRow(rowHandle)
            If r Is Nothing Then Return
            If _selected.Add(r) Then OnSelectionChanged()
        End Sub

        Public Sub UnselectRow(rowHandle As Integer)
            Dim r = GetDataRow(rowHandle)
            If r Is Nothing Then Return
            If _selected.Remove(r) Then OnSelectionChanged()
        End Sub

        Public Sub SelectAll()
            For i = 0 To DataRowCount - 1
                _selected.Add(GetDataRow(i))
            Next
            OnSelectionChanged()
        End Sub

        Public Sub ClearSelection()
            _selected.Clear()
            OnSelectionChanged()
        End Sub

        Protected Overridable Sub OnSelectionChanged()
            RaiseEvent SelectionChanged(Me, EventArgs.Empty)
            RefreshDisplay(False)
        End Sub

        ' ---- data binding ----
        Friend Overrides Sub OnDataSourceChanged()
            If _boundView IsNot Nothing Then RemoveHandler _boundView.ListChanged, AddressOf DataListChanged
            _boundView = If(GridControl Is Nothing, Nothing, GridControl.BoundView)
            If _boundView IsNot Nothing Then AddHandler _boundView.ListChanged, AddressOf DataListChanged
            _selected.Clear()
            If _boundView IsNot Nothing AndAlso Columns.Count = 0 AndAlso Not IsInitializing Then PopulateColumns()
            RefreshDisplay(True)
            Dim count = DataRowCount
            _focused = GridControl.InvalidRowHandle
            SetFocusedRow(If(count > 0, 0, GridControl.InvalidRowHandle), False)
            If count <> _lastCount Then
                _lastCount = count
                RaiseEvent RowCountChanged(Me, EventArgs.Empty)
            End If
            RaiseDataSourceChanged()
        End Sub

        Private Sub DataListChanged(sender As Object, e As System.ComponentModel.ListChangedEventArgs)
            Dim count = DataRowCount
            RefreshDisplay(e.ListChangedType = System.ComponentModel.ListChangedType.PropertyDescriptorAdded OrElse
                           e.ListChangedType = System.ComponentModel.ListChangedType.PropertyDescriptorDeleted)
            If _focused >= count OrElse (_focused < 0 AndAlso count > 0 AndAlso _lastCount = 0) Then
                SetFocusedRow(If(count > 0, count - 1, GridControl.InvalidRowHandle), False)
            End If
            If count <> _lastCount Then
                _lastCount = count
                RaiseEvent RowCountChanged(Me, EventArgs.Empty)
            End If
        End Sub

        ' ---- columns ----
        Friend Sub OnColumnChanged(column As GridColumn)
            If IsInitializing Then Return
            RefreshDisplay(True)
        End Sub

        Protected Overrides Sub OnEndInit()
            If _boundView IsNot Nothing AndAlso Columns.Count = 0 Then PopulateColumns()
            RefreshDisplay(True)
        End Sub

        ''' <summary>Visible columns in display order.</summary>
        Friend Function VisibleColumns() As List(Of GridColumn)
            Return Columns.Where(Function(c) c.Visible).
                Select(Function(c, i) New With {.C = c, .I = i}).
                OrderBy(Function(x) x.C.VisibleIndex).ThenBy(Function(x) x.I).
                Select(Function(x) x.C).ToList()
        End Function

        Protected Sub RaiseColumnWidthChanged(column As GridColumn)
            RaiseEvent ColumnWidthChanged(Me, New ColumnEventArgs(column))
        End Sub

        Protected Sub RaiseColumnPositionChanged()
            RaiseEvent ColumnPositionChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>
        ''' This writes a small format of its own: one Column element per column with five
        ''' attributes. It is not the DevExpress layout format, and the two cannot be exchanged.
        ''' </summary>
        Public Overrides Sub SaveLayoutToXml(path As String)
            Dim doc As New Xml.XmlDocument()
            Dim root = doc.CreateElement("Layout")
            root.SetAttribute("View", Name)
            doc.AppendChild(root)
            For Each c In Columns
                Dim el = doc.CreateElement("Column")
                el.SetAttribute("Name", c.Name)
                el.SetAttribute("FieldName", c.FieldName)
                el.SetAttribute("Visible", If(c.Visible, "true", "false"))
                el.SetAttribute("VisibleIndex", c.VisibleIndex.ToString(Globalization.CultureInfo.InvariantCulture))
                el.SetAttribute("Width", c.Width.ToString(Globalization.CultureInfo.InvariantCulture))
                root.AppendChild(el)
            Next
            Dim dir = IO.Path.GetDirectoryName(IO.Path.GetFullPath(path))
            If Not IO.Directory.Exists(dir) Then IO.Directory.CreateDirectory(dir)
            doc.Save(path)
        End Sub

        ''' <summary>
        ''' This reads only the Column elements written by this stub's SaveLayoutToXml. A file that
        ''' is not well-formed XML is skipped silently. Nothing else about the view is restored.
        ''' </summary>
        Public Overrides Sub RestoreLayoutFromXml(path As String)
            If String.IsNullOrEmpty(path) OrElse Not IO.File.Exists(path) Then Return
            Dim doc As New Xml.XmlDocument()
            Try
                doc.Load(path)
            Catch ex As Xml.XmlException
                Return
            End Try
            BeginInit()
            Try
                For Each el As Xml.XmlElement In doc.GetElementsByTagName("Column")
                    Dim c = Columns.ColumnByFieldName(el.GetAttribute("FieldName"))
                    If c Is Nothing AndAlso el.GetAttribute("Name") <> "" Then c = Columns.ColumnByName(el.GetAttribute("Name"))
                    If c Is Nothing Then Continue For
                    Dim n As Integer
                    If Integer.TryParse(el.GetAttribute("Width"), n) Then c.Width = n
                    If Integer.TryParse(el.GetAttribute("VisibleIndex"), n) Then c.VisibleIndex = n
                    If el.GetAttribute("Visible") = "false" Then c.Visible = False
                Next
            Finally
                EndInit()
            End Try
        End Sub
    End Class

End Namespace
