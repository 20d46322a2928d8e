' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 2 (grid): columns, bands, sorting and filter info.

Imports DevExpress.Utils

Namespace DevExpress.XtraGrid.Columns

    Partial Public Class GridColumn
        Inherits Component

        Public Property Fixed As FixedStyle
        Public Property GroupIndex As Integer
        Public Property Image As Image
        Public Property ImageAlignment As StringAlignment
        Public Property MaxWidth As Integer
        Public Property MinWidth As Integer
        Public Property ToolTip As String
        Public Property Name As String = ""
        Public Property Caption As String = ""
        Public Property FieldName As String = ""
        Public Property Visible As Boolean
        Public Property VisibleIndex As Integer = -1
        Public Property Width As Integer
        Public Property ColumnEdit As XtraEditors.Repository.RepositoryItem
        Public Property SortOrder As Data.ColumnSortOrder
        Public Property UnboundExpression As String = ""
        Public Property UnboundType As Data.UnboundColumnType
        Public ReadOnly Property AppearanceCell As New AppearanceObject
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property OptionsColumn As New OptionsColumn
        Public ReadOnly Property Summary As New DXCollection(Of GridSummaryItem)
        Public ReadOnly Property SummaryItem As New GridColumnSummaryItem

        ' Part 2: setting a filter info filters the view's rows by its FilterString
        Public Property FilterInfo As ColumnFilterInfo

        Public ReadOnly Property ColumnType As Type
            Get
                ' Part 2: the type of the bound field's values
                Return GetType(Object)
            End Get
        End Property

        Public Function GetCaption() As String
            Return If(Caption <> "", Caption, FieldName)
        End Function
    End Class

    Partial Public Class TileViewColumn
        Inherits GridColumn
    End Class

    ''' <summary>The columns of a view; the string indexer finds a column by its FieldName.</summary>
    Partial Public Class GridColumnCollection
        Inherits DXCollection(Of GridColumn)

        Default Public Overloads ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                For Each column In Me
                    If column.FieldName = fieldName Then Return column
                Next
                Return Nothing
            End Get
        End Property

        Public Function AddField(fieldName As String) As GridColumn
            Dim column As New GridColumn With {.FieldName = fieldName}
            Add(column)
            Return column
        End Function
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
