' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 2 (grid): event arguments and handlers of the views, and hit information.

Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing

Namespace DevExpress.XtraGrid.Views.Base

    Partial Public Class CustomDrawEventArgs
        Inherits EventArgs

        Public Sub New(graphics As Graphics, bounds As Rectangle)
            Me.Graphics = graphics
            Me.Bounds = bounds
        End Sub

        Public ReadOnly Property Graphics As Graphics
        Public ReadOnly Property Bounds As Rectangle
        Public Property Handled As Boolean
    End Class

    Public Delegate Sub CustomDrawEventHandler(sender As Object, e As CustomDrawEventArgs)

    Partial Public Class RowCellCustomDrawEventArgs
        Inherits CustomDrawEventArgs

        Public Sub New(cache As GraphicsCache, bounds As Rectangle, appearance As AppearanceObject, rowHandle As Integer,
                       column As XtraGrid.Columns.GridColumn, cellValue As Object, displayText As String, cell As Object)
            MyBase.New(cache.Graphics, bounds)
            Me.Cache = cache
            Me.Appearance = appearance
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.CellValue = cellValue
            Me.DisplayText = displayText
            Me.Cell = cell
        End Sub

        Public ReadOnly Property Cache As GraphicsCache
        Public ReadOnly Property Appearance As AppearanceObject
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As XtraGrid.Columns.GridColumn
        Public ReadOnly Property CellValue As Object
        Public Property DisplayText As String
        Public ReadOnly Property Cell As Object
    End Class

    Public Delegate Sub RowCellCustomDrawEventHandler(sender As Object, e As RowCellCustomDrawEventArgs)

    Partial Public Class FocusedRowChangedEventArgs
        Inherits EventArgs

        Public Sub New(prevFocusedRowHandle As Integer, focusedRowHandle As Integer)
            Me.PrevFocusedRowHandle = prevFocusedRowHandle
            Me.FocusedRowHandle = focusedRowHandle
        End Sub

        Public ReadOnly Property PrevFocusedRowHandle As Integer
        Public ReadOnly Property FocusedRowHandle As Integer
    End Class

    Public Delegate Sub FocusedRowChangedEventHandler(sender As Object, e As FocusedRowChangedEventArgs)

    Partial Public Class FocusedColumnChangedEventArgs
        Inherits EventArgs

        Public Sub New(prevFocusedColumn As XtraGrid.Columns.GridColumn, focusedColumn As XtraGrid.Columns.GridColumn)
            Me.PrevFocusedColumn = prevFocusedColumn
            Me.FocusedColumn = focusedColumn
        End Sub

        Public ReadOnly Property PrevFocusedColumn As XtraGrid.Columns.GridColumn
        Public ReadOnly Property FocusedColumn As XtraGrid.Columns.GridColumn
    End Class

    Public Delegate Sub FocusedColumnChangedEventHandler(sender As Object, e As FocusedColumnChangedEventArgs)

    Partial Public Class RowAllowEventArgs
        Inherits EventArgs

        Public Sub New(rowHandle As Integer, allow As Boolean)
            Me.RowHandle = rowHandle
            Me.Allow = allow
        End Sub

        Public ReadOnly Property RowHandle As Integer
        Public Property Allow As Boolean
    End Class

    Public Delegate Sub RowAllowEventHandler(sender As Object, e As RowAllowEventArgs)

    Partial Public Class RowObjectEventArgs
        Inherits EventArgs

        Public Sub New(rowHandle As Integer, row As Object)
            Me.RowHandle = rowHandle
            Me.Row = row
        End Sub

        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Row As Object
    End Class

    Public Delegate Sub RowObjectEventHandler(sender As Object, e As RowObjectEventArgs)

    Partial Public Class CellValueChangedEventArgs
        Inherits EventArgs

        Public Sub New(rowHandle As Integer, column As XtraGrid.Columns.GridColumn, value As Object)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.Value = value
        End Sub

        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As XtraGrid.Columns.GridColumn
        Public ReadOnly Property Value As Object
    End Class

    Public Delegate Sub CellValueChangedEventHandler(sender As Object, e As CellValueChangedEventArgs)

    ''' <summary>An unbound column's value is read (IsGetData: set Value) or written (IsSetData: store Value).</summary>
    Partial Public Class CustomColumnDataEventArgs
        Inherits EventArgs

        Public Sub New(column As XtraGrid.Columns.GridColumn, listSourceRowIndex As Integer, row As Object, value As Object, isGetData As Boolean)
            Me.Column = column
            Me.ListSourceRowIndex = listSourceRowIndex
            Me.Row = row
            Me.Value = value
            Me.IsGetData = isGetData
        End Sub

        Public ReadOnly Property Column As XtraGrid.Columns.GridColumn
        Public ReadOnly Property ListSourceRowIndex As Integer
        Public ReadOnly Property Row As Object
        Public Property Value As Object
        Public ReadOnly Property IsGetData As Boolean

        Public ReadOnly Property IsSetData As Boolean
            Get
                Return Not IsGetData
            End Get
        End Property
    End Class

    Public Delegate Sub CustomColumnDataEventHandler(sender As Object, e As CustomColumnDataEventArgs)

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid

    Partial Public Class RowCellClickEventArgs
        Inherits MouseEventArgs

        Public Sub New(rowHandle As Integer, column As XtraGrid.Columns.GridColumn, e As MouseEventArgs)
            MyBase.New(e.Button, e.Clicks, e.X, e.Y, e.Delta)
            Me.RowHandle = rowHandle
            Me.Column = column
        End Sub

        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As XtraGrid.Columns.GridColumn
    End Class

    Public Delegate Sub RowCellClickEventHandler(sender As Object, e As RowCellClickEventArgs)

    Partial Public Class RowClickEventArgs
        Inherits MouseEventArgs

        Public Sub New(rowHandle As Integer, e As MouseEventArgs)
            MyBase.New(e.Button, e.Clicks, e.X, e.Y, e.Delta)
            Me.RowHandle = rowHandle
        End Sub

        Public ReadOnly Property RowHandle As Integer
    End Class

    Public Delegate Sub RowClickEventHandler(sender As Object, e As RowClickEventArgs)

    Partial Public Class ShowingPopupEditFormEventArgs
        Inherits EventArgs

        Public Sub New(editForm As Form)
            Me.EditForm = editForm
        End Sub

        Public ReadOnly Property EditForm As Form
    End Class

    Public Delegate Sub ShowingPopupEditFormEventHandler(sender As Object, e As ShowingPopupEditFormEventArgs)

End Namespace

Namespace DevExpress.XtraGrid.Views.Tile

    Partial Public Class TileViewItemClickEventArgs
        Inherits EventArgs

        Public Sub New(item As TileViewItem)
            Me.Item = item
        End Sub

        Public ReadOnly Property Item As TileViewItem
    End Class

    Public Delegate Sub TileViewItemClickEventHandler(sender As Object, e As TileViewItemClickEventArgs)

    Partial Public Class TileViewItemCustomizeEventArgs
        Inherits EventArgs

        Public Sub New(rowHandle As Integer, item As TileViewItem)
            Me.RowHandle = rowHandle
            Me.Item = item
        End Sub

        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Item As TileViewItem
    End Class

    Public Delegate Sub TileViewItemCustomizeEventHandler(sender As Object, e As TileViewItemCustomizeEventArgs)

End Namespace

Namespace DevExpress.Data

    Partial Public Class RowDeletedEventArgs
        Inherits EventArgs

        Public Sub New(rowHandle As Integer, row As Object)
            Me.RowHandle = rowHandle
            Me.Row = row
        End Sub

        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Row As Object
    End Class

    Public Delegate Sub RowDeletedEventHandler(sender As Object, e As RowDeletedEventArgs)

    Partial Public Class UnboundSourceValueNeededEventArgs
        Inherits EventArgs
    End Class

    Partial Public Class UnboundSourceValuePushedEventArgs
        Inherits EventArgs
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid.ViewInfo

    Partial Public Class GridHitInfo
        ''' <summary>
        ''' These three are plain settable properties that the caller fills in, whereas in
        ''' DevExpress the GridHitInfo members are read-only values computed from the hit point.
        ''' </summary>
        Public Property Column As XtraGrid.Columns.GridColumn
        Public Property InRow As Boolean
        Public Property InRowCell As Boolean
    End Class

    Partial Public Class GridCellInfo
        ' The painting info of a cell's editor (a TextEditViewInfo for text cells)
        Public Property ViewInfo As Object
    End Class

End Namespace
