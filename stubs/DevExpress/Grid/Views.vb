' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 2 (grid): the grid views (row data, focus, editing, filtering, output) and their option objects.

Imports DevExpress.Utils

Namespace DevExpress.XtraGrid.Views.Base

    Partial Public Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Public Property Name As String = ""
        Public Property GridControl As GridControl
        Public Property BorderStyle As XtraEditors.Controls.BorderStyles

        Public Event DoubleClick As EventHandler
        Public Event MouseDown As MouseEventHandler

        Public Sub EndUpdate()
            ' Part 2: show the view's rows again after changes made in code
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Partial Public Class ColumnView
        Inherits BaseView

        Public ReadOnly Property Columns As New XtraGrid.Columns.GridColumnCollection
        Public ReadOnly Property SortInfo As New DXCollection(Of XtraGrid.Columns.GridColumnSortInfo)

        ' Part 2: ActiveFilterString (DevExpress criteria syntax, e.g. [Field] = 'x') filters the rows the view shows
        Public Property ActiveFilterString As String = ""

        ' Part 2: the handle (index among the shown rows) of the focused row; setting it moves the focus and raises FocusedRowChanged
        Public Property FocusedRowHandle As Integer

        Public ReadOnly Property DataRowCount As Integer
            Get
                ' Part 2: the number of data rows the view shows
                Return 0
            End Get
        End Property

        Public ReadOnly Property RowCount As Integer
            Get
                ' Part 2: the number of rows the view shows, the new item row included
                Return 0
            End Get
        End Property

        Public Event FocusedRowChanged As FocusedRowChangedEventHandler
        Public Event RowCountChanged As EventHandler
        Public Event RowUpdated As RowObjectEventHandler

        Public Function GetDataRow(rowHandle As Integer) As System.Data.DataRow
            ' Part 2: the DataRow behind the row (Nothing when the row is not a DataRow)
            Return Nothing
        End Function

        Public Function GetFocusedRowCellValue(column As XtraGrid.Columns.GridColumn) As Object
            Return GetRowCellValue(FocusedRowHandle, column)
        End Function

        Public Function GetFocusedRowCellValue(fieldName As String) As Object
            Return GetRowCellValue(FocusedRowHandle, fieldName)
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, column As XtraGrid.Columns.GridColumn) As Object
            Return GetRowCellValue(rowHandle, column.FieldName)
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            ' Part 2: the value of the field in the row (Nothing for a handle outside the rows)
            Return Nothing
        End Function

        Public Function GetRowCellDisplayText(rowHandle As Integer, column As XtraGrid.Columns.GridColumn) As String
            ' Part 2: the cell's value as the column shows it (DisplayFormat, lookup display member)
            Return ""
        End Function

        Public Sub DeleteSelectedRows()
            ' Part 2: delete the selected rows (the focused row when nothing else is selected) from the data source
        End Sub

        Public Sub ShowFilterEditor(column As XtraGrid.Columns.GridColumn)
            ' Part 2: let the user edit ActiveFilterString, starting from the column
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid

    Partial Public Class GridView
        Inherits Base.ColumnView

        Public Property FixedLineWidth As Integer
        Public Property FocusRectStyle As DrawFocusRectStyle
        Public Property GroupCount As Integer
        Public Property GroupFormat As String
        Public Property PreviewFieldName As String
        Public Property RowHeight As Integer
        Public Property ViewCaptionHeight As Integer
        Public ReadOnly Property Appearance As New GridViewAppearances
        Public ReadOnly Property FormatRules As New DXCollection(Of GridFormatRule)
        Public ReadOnly Property OptionsBehavior As New GridOptionsBehavior
        Public ReadOnly Property OptionsDetail As New GridOptionsDetail
        Public ReadOnly Property OptionsEditForm As New GridOptionsEditForm
        Public ReadOnly Property OptionsFind As New GridOptionsFind
        Public ReadOnly Property OptionsNavigation As New GridOptionsNavigation
        Public ReadOnly Property OptionsSelection As New GridOptionsSelection
        Public ReadOnly Property OptionsView As New GridOptionsView

        ' Part 2: the focused column; setting it moves the focus and raises FocusedColumnChanged
        Public Property FocusedColumn As XtraGrid.Columns.GridColumn

        Public ReadOnly Property VisibleColumns As List(Of XtraGrid.Columns.GridColumn)
            Get
                Return Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.VisibleIndex).ToList()
            End Get
        End Property

        Public Event BeforeLeaveRow As Base.RowAllowEventHandler
        Public Event CustomDrawCell As Base.RowCellCustomDrawEventHandler
        Public Event CustomDrawEmptyForeground As Base.CustomDrawEventHandler
        Public Event FocusedColumnChanged As Base.FocusedColumnChangedEventHandler
        Public Event RowCellClick As RowCellClickEventHandler
        Public Event RowClick As RowClickEventHandler
        Public Event RowDeleted As Data.RowDeletedEventHandler
        Public Event ShowingPopupEditForm As ShowingPopupEditFormEventHandler

        Public Function CalcHitInfo(point As Point) As ViewInfo.GridHitInfo
            ' Part 2: what of the view lies under the point (client coordinates of the grid control)
            Return New ViewInfo.GridHitInfo()
        End Function

        Public Function GetFocusedRowCellDisplayText(column As XtraGrid.Columns.GridColumn) As String
            Return GetRowCellDisplayText(FocusedRowHandle, column)
        End Function

        Public Sub SetFocusedRowCellValue(column As XtraGrid.Columns.GridColumn, value As Object)
            SetRowCellValue(FocusedRowHandle, column, value)
        End Sub

        Public Sub SetFocusedRowCellValue(fieldName As String, value As Object)
            SetRowCellValue(FocusedRowHandle, Columns(fieldName), value)
        End Sub

        Public Sub SetRowCellValue(rowHandle As Integer, column As XtraGrid.Columns.GridColumn, value As Object)
            ' Part 2: write the value into the row's field
        End Sub

        Public Sub AddNewRow()
            ' Part 2: add a new row to the data source and focus it
        End Sub

        Public Sub DeleteRow(rowHandle As Integer)
            ' Part 2: delete the row from the data source and raise RowDeleted
        End Sub

        Public Sub UpdateCurrentRow()
            ' Part 2: end the edit of the focused row, post it to the data source and raise RowUpdated
        End Sub

        Public Sub SelectAll()
            ' Part 2: select every row
        End Sub

        Public Sub ShowEditor()
            ' Part 2: open the focused cell's editor (its column's ColumnEdit)
        End Sub

        Public Sub ShowEditForm()
            ' Part 2: edit the focused row in a form of its columns (raises ShowingPopupEditForm)
        End Sub

        Public Sub BestFitColumns(Optional fast As Boolean = False)
            ' Part 2: size each visible column to its content
        End Sub

        Public Sub Print()
            ' Part 2: print the rows the view shows
        End Sub

        Public Sub ShowPrintPreview()
            ' Part 2: preview the printout of the rows the view shows
        End Sub

        Public Sub ShowRibbonPrintPreview()
            ShowPrintPreview()
        End Sub

        Public Sub ExportToCsv(filePath As String)
            ' Part 2: write the rows the view shows to the file as CSV
        End Sub

        Public Sub ExportToHtml(filePath As String)
            ' Part 2: write the rows the view shows to the file as an HTML table
        End Sub

        Public Sub ExportToPdf(filePath As String)
            ' Part 2: write the rows the view shows to the file as PDF
        End Sub

        Public Sub ExportToText(filePath As String)
            ' Part 2: write the rows the view shows to the file as tab-separated text
        End Sub
    End Class

    Partial Public Class GridViewAppearances
        Public ReadOnly Property Empty As New AppearanceObject
        Public ReadOnly Property FocusedRow As New AppearanceObject
        Public ReadOnly Property FooterPanel As New AppearanceObject
        Public ReadOnly Property HeaderPanel As New AppearanceObject
        Public ReadOnly Property Row As New AppearanceObject
        Public ReadOnly Property RowSeparator As New AppearanceObject
        Public ReadOnly Property SelectedRow As New AppearanceObject
    End Class

    Partial Public Class GridOptionsBehavior
        Public Property AllowAddRows As DefaultBoolean
        Public Property AllowFixedGroups As DefaultBoolean
        Public Property AllowPixelScrolling As DefaultBoolean
        Public Property AutoExpandAllGroups As Boolean
        Public Property AutoPopulateColumns As Boolean = True
        Public Property Editable As Boolean = True
        Public Property EditingMode As GridEditingMode
    End Class

    Partial Public Class GridOptionsDetail
        Public Property AutoZoomDetail As Boolean
        Public Property EnableMasterViewMode As Boolean = True
    End Class

    Partial Public Class GridOptionsEditForm
        Public Property EditFormColumnCount As Integer = 3
        Public Property PopupEditFormWidth As Integer
    End Class

    Partial Public Class GridOptionsFind
        Public Property AllowFindPanel As Boolean = True
        Public Property AlwaysVisible As Boolean
        Public Property FindDelay As Integer
        Public Property FindMode As XtraEditors.FindMode
        Public Property ShowClearButton As Boolean = True
        Public Property ShowCloseButton As Boolean = True
        Public Property ShowFindButton As Boolean = True
    End Class

    Partial Public Class GridOptionsNavigation
        Public Property AutoFocusNewRow As Boolean
    End Class

    Partial Public Class GridOptionsSelection
        Public Property EnableAppearanceFocusedCell As Boolean = True
        Public Property EnableAppearanceFocusedRow As Boolean = True
        Public Property MultiSelect As Boolean
    End Class

    Partial Public Class GridOptionsView
        Public Property AnimationType As Base.GridAnimationType
        Public Property ColumnAutoWidth As Boolean = True
        Public Property ColumnHeaderAutoHeight As DefaultBoolean
        Public Property NewItemRowPosition As NewItemRowPosition
        Public Property RowAutoHeight As Boolean
        Public Property ShowBands As Boolean = True
        Public Property ShowColumnHeaders As Boolean = True
        Public Property ShowDetailButtons As Boolean = True
        Public Property ShowFilterPanelMode As Base.ShowFilterPanelMode
        Public Property ShowFooter As Boolean
        Public Property ShowGroupedColumns As Boolean
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowHorizontalLines As DefaultBoolean
        Public Property ShowIndicator As Boolean = True
        Public Property ShowPreview As Boolean
        Public Property ShowVerticalLines As DefaultBoolean
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.BandedGrid

    Partial Public Class BandedGridView
        Inherits Grid.GridView

        Public ReadOnly Property Bands As New DXCollection(Of GridBand)
    End Class

    Partial Public Class AdvBandedGridView
        Inherits BandedGridView

        Public Property RowSeparatorHeight As Integer
    End Class

End Namespace
