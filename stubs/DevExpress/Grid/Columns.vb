' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 2 (grid): columns, bands, sorting and filter info.

Imports DevExpress.Utils

Namespace DevExpress.XtraGrid.Columns

    Partial Public Class GridColumn
        Inherits Component

        Private fCaption As String = ""
        Private fFixed As FixedStyle
        Private fGroupIndex As Integer = -1
        Private fSortOrder As Data.ColumnSortOrder
        Private fVisibleIndex As Integer = -1
        Private fWidth As Integer
        Private Shared fSortCounter As Integer

        ' The view whose Columns hold the column (set by the collection).
        Friend Property View As Views.Base.ColumnView
        ' The order in which columns were sorted (the column sorted first sorts first).
        Friend Property SortIndex As Integer

        Public Property Image As Image
        Public Property ImageAlignment As StringAlignment
        Public Property MaxWidth As Integer
        Public Property MinWidth As Integer
        Public Property ToolTip As String
        Public Property Name As String = ""
        Public Property FieldName As String = ""
        Public Property ColumnEdit As XtraEditors.Repository.RepositoryItem
        Public Property UnboundExpression As String = ""
        Public Property UnboundType As Data.UnboundColumnType
        Public ReadOnly Property AppearanceCell As New AppearanceObject
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property OptionsColumn As New OptionsColumn
        Public ReadOnly Property Summary As New GridSummaryItemCollection(Me)

        Public Property Caption As String
            Get
                Return fCaption
            End Get
            Set(value As String)
                fCaption = value
                View?.LayoutChanged()
            End Set
        End Property

        ' Fixed columns stay in view at the grid's left or right edge.
        Public Property Fixed As FixedStyle
            Get
                Return fFixed
            End Get
            Set(value As FixedStyle)
                fFixed = value
                View?.LayoutChanged()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return fWidth
            End Get
            Set(value As Integer)
                ' Width is stored as given, without applying MinWidth or MaxWidth. DevExpress
                ' keeps a column's width within those limits.
                fWidth = value
                View?.LayoutChanged()
            End Set
        End Property

        ' Visible and VisibleIndex are one setting: a hidden column has VisibleIndex -1, a column made visible goes last.
        Public Property Visible As Boolean
            Get
                Return fVisibleIndex >= 0
            End Get
            Set(value As Boolean)
                If value = Visible Then Return
                If Not value Then
                    VisibleIndex = -1
                ElseIf View Is Nothing Then
                    VisibleIndex = 0
                Else
                    VisibleIndex = View.Columns.Max(Function(c) c.VisibleIndex) + 1
                End If
            End Set
        End Property

        Public Property VisibleIndex As Integer
            Get
                Return fVisibleIndex
            End Get
            Set(value As Integer)
                ' The value is stored as given, with anything below -1 turned into -1, and the
                ' other columns keep their indices, so two columns can share an index and gaps can
                ' remain. DevExpress instead moves the column to that position among the visible
                ' columns and renumbers the rest.
                fVisibleIndex = Math.Max(-1, value)
                View?.LayoutChanged()
            End Set
        End Property

        ' The rows are grouped by the columns with a GroupIndex (0 = outermost), then sorted by SortOrder.
        Public Property GroupIndex As Integer
            Get
                Return fGroupIndex
            End Get
            Set(value As Integer)
                fGroupIndex = Math.Max(-1, value)
                If fGroupIndex >= 0 AndAlso fSortOrder = Data.ColumnSortOrder.None Then fSortOrder = Data.ColumnSortOrder.Ascending
                View?.SortChanged()
            End Set
        End Property

        Public Property SortOrder As Data.ColumnSortOrder
            Get
                Return fSortOrder
            End Get
            Set(value As Data.ColumnSortOrder)
                fSortOrder = value
                fSortCounter += 1
                SortIndex = fSortCounter
                View?.SortChanged()
            End Set
        End Property

        ' The column's part of the view's filter (ActiveFilterString).
        Public Property FilterInfo As ColumnFilterInfo
            Get
                Return If(View Is Nothing, New ColumnFilterInfo(""), View.GetColumnFilter(Me))
            End Get
            Set(value As ColumnFilterInfo)
                View?.SetColumnFilter(Me, value)
            End Set
        End Property

        ' The footer summary: the first item of Summary (added when there is none).
        Public ReadOnly Property SummaryItem As GridColumnSummaryItem
            Get
                If Summary.Count = 0 Then Summary.Add(New GridColumnSummaryItem With {.FieldName = FieldName})
                Return TryCast(Summary(0), GridColumnSummaryItem)
            End Get
        End Property

        ' The type of the bound field's values.
        Public ReadOnly Property ColumnType As Type
            Get
                Return If(View Is Nothing, GetType(Object), View.GetFieldType(Me))
            End Get
        End Property

        Public Function GetCaption() As String
            Return If(Caption <> "", Caption, FieldName)
        End Function
    End Class

    Partial Public Class TileViewColumn
        Inherits GridColumn
    End Class

    ''' <summary>A column's summary items; each knows its column.</summary>
    Partial Public Class GridSummaryItemCollection
        Inherits DXCollection(Of GridSummaryItem)

        Private ReadOnly fColumn As GridColumn

        Friend Sub New(column As GridColumn)
            fColumn = column
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As GridSummaryItem)
            item.Column = fColumn
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    ''' <summary>The columns of a view; the string indexer finds a column by its FieldName.</summary>
    Partial Public Class GridColumnCollection
        Inherits DXCollection(Of GridColumn)

        Private ReadOnly fView As Views.Base.ColumnView

        Friend Sub New(view As Views.Base.ColumnView)
            fView = view
        End Sub

        Default Public Overloads ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                For Each column In Me
                    If String.Equals(column.FieldName, fieldName, StringComparison.OrdinalIgnoreCase) Then Return column
                Next
                Return Nothing
            End Get
        End Property

        Public Function AddField(fieldName As String) As GridColumn
            Dim column As New GridColumn With {.FieldName = fieldName, .Caption = fieldName}
            Add(column)
            Return column
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As GridColumn)
            item.View = fView
            MyBase.InsertItem(index, item)
            fView.LayoutChanged()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).View = Nothing
            MyBase.RemoveItem(index)
            fView.LayoutChanged()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each column In Me
                column.View = Nothing
            Next
            MyBase.ClearItems()
            fView.LayoutChanged()
        End Sub
    End Class

    Partial Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property AllowGroup As DefaultBoolean
        Public Property AllowSize As Boolean = True
        Public Property FixedWidth As Boolean
        Public Property [ReadOnly] As Boolean
    End Class

    Partial Public Class GridColumnSortInfo
        Public Sub New(column As GridColumn, sortOrder As Data.ColumnSortOrder)
            Me.Column = column
            Me.SortOrder = sortOrder
        End Sub

        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property SortOrder As Data.ColumnSortOrder
    End Class

    ''' <summary>A view's SortInfo: adding an entry sorts its column; the first GroupCount entries group by theirs.</summary>
    Partial Public Class GridColumnSortInfoCollection
        Inherits DXCollection(Of GridColumnSortInfo)

        Private ReadOnly fView As Views.Base.ColumnView

        Friend Sub New(view As Views.Base.ColumnView)
            fView = view
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As GridColumnSortInfo)
            MyBase.InsertItem(index, item)
            item.Column.SortOrder = item.SortOrder
            Dim grid = TryCast(fView, Views.Grid.GridView)
            If grid IsNot Nothing AndAlso index < grid.GroupCount Then item.Column.GroupIndex = index
        End Sub
    End Class

    Partial Public Class ColumnFilterInfo
        Public Sub New(filterString As String)
            Me.FilterString = filterString
        End Sub

        Public ReadOnly Property FilterString As String
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.BandedGrid

    Partial Public Class BandedGridColumn
        Inherits Columns.GridColumn

        Public Property AutoFillDown As Boolean
        Public Property RowIndex As Integer
    End Class

    Partial Public Class GridBand
        Inherits Component

        Public Property VisibleIndex As Integer
        Public Property Width As Integer
        Public Property Name As String = ""
        Public Property Caption As String = ""
        Public Property Visible As Boolean = True
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
        Public ReadOnly Property Children As New DXCollection(Of GridBand)
        Public ReadOnly Property Columns As New DXCollection(Of BandedGridColumn)
        Public ReadOnly Property OptionsBand As New OptionsBand
    End Class

    Partial Public Class OptionsBand
        Public Property AllowSize As Boolean = True
        Public Property FixedWidth As Boolean
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid.BehaviorSource

    Partial Public Class StubGlyphBehaviorSourceForGridColumn
    End Class

End Namespace
