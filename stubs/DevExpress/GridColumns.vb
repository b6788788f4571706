' Stand-in for DevExpress.XtraGrid.Columns and summaries (GridColumn, TileViewColumn, GridColumnSummaryItem): plain .NET underneath.
Imports System.Drawing
Imports DevExpress.Utils

Namespace DevExpress.XtraGrid

    Public Class GridSummaryItem
        Public Sub New()
        End Sub
        Public Sub New(summaryType As DevExpress.Data.SummaryItemType, fieldName As String, displayFormat As String)
            Me.SummaryType = summaryType
            Me.FieldName = fieldName
            Me.DisplayFormat = displayFormat
        End Sub
        Public Property SummaryType As DevExpress.Data.SummaryItemType
        Public Property FieldName As String
        Public Property DisplayFormat As String
        Public Property Tag As Object
    End Class

    Public Class GridColumnSummaryItem
        Inherits GridSummaryItem
        Public Sub New()
        End Sub
        Public Sub New(summaryType As DevExpress.Data.SummaryItemType, fieldName As String, displayFormat As String)
            MyBase.New(summaryType, fieldName, displayFormat)
        End Sub
    End Class

    Public Class GridColumnSummaryItemCollection
        Inherits List(Of GridSummaryItem)
        Public Overloads Sub AddRange(items As GridSummaryItem())
            MyBase.AddRange(items)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Columns

    Public Class OptionsColumn
        Public Property AllowFocus As Boolean = True
        Public Property AllowEdit As Boolean = True
        Public Property [ReadOnly] As Boolean
        Public Property FixedWidth As Boolean
        Public Property AllowSort As DefaultBoolean
        Public Property AllowMove As Boolean = True
        Public Property AllowSize As Boolean = True
    End Class

    ''' <summary>A column of a grid/tile view: which DataTable field it shows, its caption, position and width.</summary>
    Public Class GridColumn
        Inherits System.ComponentModel.Component

        Private _fieldName As String = ""
        Private _caption As String
        Private _visibleIndex As Integer = -1
        Private _width As Integer = 75
        Private _edit As DevExpress.XtraEditors.Repository.RepositoryItem
        Friend View As DevExpress.XtraGrid.Views.Base.ColumnView

        Public Sub New()
            DisplayFormat = New FormatInfo()
            AppearanceCell = New AppearanceObject()
            AppearanceHeader = New AppearanceObject()
            OptionsColumn = New OptionsColumn()
            Summary = New DevExpress.XtraGrid.GridColumnSummaryItemCollection()
        End Sub

        Public Property Name As String = ""
        Public ReadOnly Property DisplayFormat As FormatInfo
        Public ReadOnly Property AppearanceCell As AppearanceObject
        Public ReadOnly Property AppearanceHeader As AppearanceObject
        Public ReadOnly Property OptionsColumn As OptionsColumn
        Public ReadOnly Property Summary As DevExpress.XtraGrid.GridColumnSummaryItemCollection
        Public Property MinWidth As Integer = 20
        Public Property Tag As Object
        ''' <summary>
        ''' UnboundType is a plain Integer here, while DevExpress types it as the UnboundColumnType
        ''' enum, so any value is stored as a bare number.
        ''' </summary>
        Public Property UnboundType As Integer

        Public Property FieldName As String
            Get
                Return _fieldName
            End Get
            Set(value As String)
                _fieldName = If(value, "")
                Changed()
            End Set
        End Property

        ''' <summary>
        ''' An unset caption reads back as the field name here, while in DevExpress Caption stays
        ''' empty and only the header text is derived from the field name.
        ''' </summary>
        Public Property Caption As String
            Get
                If _caption Is Nothing Then Return _fieldName
                Return _caption
            End Get
            Set(value As String)
                _caption = value
                Changed()
            End Set
        End Property

        Public Property ColumnEdit As DevExpress.XtraEditors.Repository.RepositoryItem
            Get
                Return _edit
            End Get
            Set(value As DevExpress.XtraEditors.Repository.RepositoryItem)
                _edit = value
                Changed()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return _width
            End Get
            Set(value As Integer)
                _width = Math.Max(1, value)
                Changed()
            End Set
        End Property

        ''' <summary>Display position among the visible columns; -1 = hidden.</summary>
        Public Property VisibleIndex As Integer
            Get
                Return _visibleIndex
            End Get
            Set(value As Integer)
                _visibleIndex = Math.Max(-1, value)
                Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visibleIndex >= 0
            End Get
            Set(value As Boolean)
                If value = (_visibleIndex >= 0) Then Return
                If value Then
                    Dim n = 0
                    If View IsNot Nothing Then n = View.Columns.Where(Function(c) c IsNot Me AndAlso c.Visible).Count()
                    _visibleIndex = n
                Else
                    _visibleIndex = -1
                End If
                Changed()
            End Set
        End Property

        Public ReadOnly Property AbsoluteIndex As Integer
            Get
                If View Is Nothing Then Return -1
                Return View.Columns.IndexOf(Me)
            End Get
        End Property

        ''' <summary>Sets position/width without notifying the view (used when the user moved/resized the column).</summary>
        Friend Sub SetFromDisplay(visibleIndex As Integer, width As Integer)
            _visibleIndex = visibleIndex
            _width = width
        End Sub

        Private Sub Changed()
            If View IsNot Nothing Then View.OnColumnChanged(Me)
        End Sub

        Public Overrides Function ToString() As String
            Return Caption
        End Function
    End Class

    Public Class TileViewColumn
        Inherits GridColumn
    End Class

    Public Class GridColumnCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridColumn)

        Private ReadOnly _view As DevExpress.XtraGrid.Views.Base.ColumnView

        Friend Sub New(view As DevExpress.XtraGrid.Views.Base.ColumnView)
            _view = view
        End Sub

        Public Sub AddRange(columns As GridColumn())
            For Each c In columns
                Add(c)
            Next
        End Sub

        ''' <summary>Adds a visible column bound to a field.</summary>
        Public Overloads Function AddField(fieldName As String) As GridColumn
            ' This AddField also shows the column, placing it after the visible columns.
            ' DevExpress's AddField leaves a new column hidden until Visible or VisibleIndex is
            ' set, and AddVisible is the call that shows it.
            Dim c As New GridColumn() With {.FieldName = fieldName, .Name = "col" & fieldName}
            Add(c)
            c.Visible = True
            Return c
        End Function

        Public Function ColumnByFieldName(fieldName As String) As GridColumn
            For Each c In Me
                If String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase) Then Return c
            Next
            Return Nothing
        End Function

        Public Function ColumnByName(name As String) As GridColumn
            For Each c In Me
                If String.Equals(c.Name, name, StringComparison.OrdinalIgnoreCase) Then Return c
            Next
            Return Nothing
        End Function

        Default Public Overloads ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                Return ColumnByFieldName(fieldName)
            End Get
        End Property

        Protected Overrides Sub InsertItem(index As Integer, item As GridColumn)
            item.View = _view
            MyBase.InsertItem(index, item)
            _view.OnColumnChanged(item)
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).View = Nothing
            MyBase.RemoveItem(index)
            _view.OnColumnChanged(Nothing)
        End Sub
        Protected Overrides Sub ClearItems()
            For Each c In Me
                c.View = Nothing
            Next
            MyBase.ClearItems()
            _view.OnColumnChanged(Nothing)
        End Sub
    End Class

End Namespace
