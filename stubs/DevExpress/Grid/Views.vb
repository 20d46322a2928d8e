' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 2 (grid): the grid views (row data, focus, editing, filtering) and their option objects.

Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid.Views.Base

    Partial Public Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Private fGridControl As GridControl

        Public Property Name As String = ""
        Public Property BorderStyle As XtraEditors.Controls.BorderStyles

        Public Property GridControl As GridControl
            Get
                Return fGridControl
            End Get
            Set(value As GridControl)
                fGridControl = value
                If value IsNot Nothing AndAlso value.MainView Is Me Then value.ShowView()
            End Set
        End Property

        Public Event DoubleClick As EventHandler
        Public Event MouseDown As MouseEventHandler

        Friend Sub RaiseDoubleClick(e As EventArgs)
            RaiseEvent DoubleClick(Me, e)
        End Sub

        Friend Sub RaiseMouseDown(e As MouseEventArgs)
            RaiseEvent MouseDown(Me, e)
        End Sub

        ' Shows the view's rows again after changes made in code.
        Public Sub EndUpdate()
            LayoutChanged()
        End Sub

        ''' <summary>The control that shows the view inside its grid (made once).</summary>
        Friend Overridable Function ViewControl() As Control
            Return Nothing
        End Function

        ''' <summary>Repaints the rows (values or focus changed).</summary>
        Friend Overridable Sub RefreshView()
        End Sub

        ''' <summary>Columns or options that shape the view changed.</summary>
        Friend Overridable Sub LayoutChanged()
            RefreshView()
        End Sub

        ' True once the designer's setup is done (EndInit); while it runs (from BeginInit) the view is not laid out.
        Friend Property Initialized As Boolean
        Friend Property Initializing As Boolean

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            Initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Initializing = False
            Initialized = True
            TryCast(Me, ColumnView)?.PopulateColumns()
            LayoutChanged()
        End Sub
    End Class

    Partial Public Class ColumnView
        Inherits BaseView

        Public Sub New()
            Columns = New GridColumnCollection(Me)
            SortInfo = New GridColumnSortInfoCollection(Me)
        End Sub

        Public ReadOnly Property Columns As GridColumnCollection
        Public ReadOnly Property SortInfo As GridColumnSortInfoCollection

        ' The filter in DevExpress criteria syntax (e.g. [Field] = 'x'), the columns' filters included; the rows shown are
        ' those it accepts. Setting it replaces every column filter.
        Public Property ActiveFilterString As String
            Get
                Return GetFilterString()
            End Get
            Set(value As String)
                SetFilterString(value)
            End Set
        End Property

        ' The handle (index among the data rows shown) of the focused row; setting it moves the focus (posting the row
        ' left) and raises FocusedRowChanged.
        Public Property FocusedRowHandle As Integer
            Get
                List()
                Return fFocused
            End Get
            Set(value As Integer)
                MoveFocus(value)
            End Set
        End Property

        ' The number of data rows shown (filtered; the new item row not counted).
        Public ReadOnly Property DataRowCount As Integer
            Get
                List()
                Return fRows.Count
            End Get
        End Property

        ' The number of rows shown: data rows and group rows.
        Public ReadOnly Property RowCount As Integer
            Get
                List()
                Return fRows.Count + fGroups.Count
            End Get
        End Property

        Public Event FocusedRowChanged As FocusedRowChangedEventHandler
        Public Event RowCountChanged As EventHandler
        Public Event RowUpdated As RowObjectEventHandler
        Public Event RowDeleted As Data.RowDeletedEventHandler
        Public Event BeforeLeaveRow As RowAllowEventHandler
        Public Event CellValueChanged As CellValueChangedEventHandler
        Public Event CustomUnboundColumnData As CustomColumnDataEventHandler

        Friend Overridable Sub RaiseFocusedRowChanged(oldHandle As Integer, newHandle As Integer)
            RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(oldHandle, newHandle))
        End Sub

        Private Function AllowLeaveRow(handle As Integer) As Boolean
            If handle = GridControl.InvalidRowHandle OrElse (GetRow(handle) Is Nothing AndAlso handle <> GridControl.NewItemRowHandle) Then Return True
            Dim e As New RowAllowEventArgs(handle, True)
            RaiseEvent BeforeLeaveRow(Me, e)
            Return e.Allow
        End Function

        Private Function RaiseUnboundData(column As GridColumn, item As Object, value As Object, isGet As Boolean) As Object
            Dim e As New CustomColumnDataEventArgs(column, If(fList Is Nothing, -1, fList.IndexOf(item)), item, value, isGet)
            RaiseEvent CustomUnboundColumnData(Me, e)
            Return e.Value
        End Function

        Public Function GetDataRow(rowHandle As Integer) As System.Data.DataRow
            Dim item = GetRow(rowHandle)
            If TypeOf item Is DataRowView Then Return CType(item, DataRowView).Row
            Return TryCast(item, System.Data.DataRow)
        End Function

        Public Function GetFocusedDataRow() As System.Data.DataRow
            Return GetDataRow(FocusedRowHandle)
        End Function

        Public Function GetFocusedRowCellValue(column As GridColumn) As Object
            Return GetRowCellValue(FocusedRowHandle, column)
        End Function

        Public Function GetFocusedRowCellValue(fieldName As String) As Object
            Return GetRowCellValue(FocusedRowHandle, fieldName)
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, column As GridColumn) As Object
            If column Is Nothing Then Return Nothing
            Return GetRowCellValue(rowHandle, column.FieldName)
        End Function

        ' The value of the field in the row (a group row gives its group's value; Nothing outside the rows).
        Public Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            Dim group = GetGroupRow(rowHandle)
            If group IsNot Nothing Then Return If(String.Equals(group.Column.FieldName, fieldName, StringComparison.OrdinalIgnoreCase), group.Value, Nothing)
            Return GetValue(GetRow(rowHandle), fieldName)
        End Function

        ' The cell's value as the column shows it (DisplayFormat, lookup display member).
        Public Function GetRowCellDisplayText(rowHandle As Integer, column As GridColumn) As String
            If column Is Nothing Then Return ""
            If GetRow(rowHandle) Is Nothing AndAlso GetGroupRow(rowHandle) Is Nothing Then Return ""
            Return FormatCell(column, GetRowCellValue(rowHandle, column))
        End Function

        ' Writes the value into the row's field and raises CellValueChanged (the new item row takes values once a row is
        ' being added: AddNewRow, or the user's editing).
        Public Sub SetRowCellValue(rowHandle As Integer, column As GridColumn, value As Object)
            If column IsNot Nothing Then SetRowCellValue(rowHandle, column.FieldName, value)
        End Sub

        Public Sub SetRowCellValue(rowHandle As Integer, fieldName As String, value As Object)
            List()
            Dim item = GetRow(rowHandle)
            If item Is Nothing Then Return
            Dim column = Columns(fieldName)
            SetValue(item, If(column, New GridColumn With {.FieldName = fieldName}), value)
            If rowHandle = fFocused Then fModified = True
            RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(rowHandle, column, value))
            RefreshView()
        End Sub

        ' Adds a new row to the data source and focuses it (handle GridControl.NewItemRowHandle until it is posted).
        Public Sub AddNewRow()
            List()
            If Not AllowLeaveRow(fFocused) Then Return
            CloseEditor()
            PostRow()
            Dim old = fFocused
            StartNewRow()
            If fNewItem Is Nothing Then Return
            SetFocused(GridControl.NewItemRowHandle)
            fSelection.Clear()
            RefreshView()
            RaiseFocusedRowChanged(old, fFocused)
        End Sub

        ' Posts the focused row: a new row joins the rows; an edited row raises RowUpdated.
        Public Sub UpdateCurrentRow()
            List()
            CloseEditor()
            PostRow()
        End Sub

        ' Deletes the row from the data source and raises RowDeleted (the new item row drops the row being added).
        Public Sub DeleteRow(rowHandle As Integer)
            List()
            If rowHandle = GridControl.NewItemRowHandle Then
                CancelNewRow()
                Return
            End If
            Dim item = GetRow(rowHandle)
            If item IsNot Nothing Then RemoveRow(item, rowHandle)
        End Sub

        ' Deletes the selected rows (the focused row when no other is selected) from the data source.
        Public Sub DeleteSelectedRows()
            List()
            If fList Is Nothing Then Return
            Dim items As New List(Of Object)
            For h = 0 To fRows.Count - 1
                If fSelection.Contains(RowKey(fList(fRows(h)))) Then items.Add(fList(fRows(h)))
            Next
            If items.Count = 0 Then
                If fFocused = GridControl.NewItemRowHandle Then CancelNewRow()
                If GetRow(fFocused) IsNot Nothing Then items.Add(GetRow(fFocused))
            End If
            For Each item In items
                RemoveRow(item, IndexOfKey(RowKey(item)))
            Next
        End Sub

        Public Sub MoveLast()
            FocusedRowHandle = DataRowCount - 1
        End Sub

        Public Sub ClearColumnsFilter()
            fFilter.Clear()
            Rebuild()
        End Sub

        Public Sub ClearSorting()
            For Each column In Columns.Where(Function(c) c.SortOrder <> Data.ColumnSortOrder.None)
                column.SortOrder = Data.ColumnSortOrder.None
            Next
        End Sub

        Public Sub ClearGrouping()
            For Each column In Columns.Where(Function(c) c.GroupIndex >= 0)
                column.GroupIndex = -1
            Next
        End Sub

        ' Writes the open cell editor's value into its cell.
        Public Overridable Sub PostEditor()
        End Sub

        ' Posts the open cell editor's value and closes it.
        Public Overridable Sub CloseEditor()
        End Sub

        ' Lets the user edit ActiveFilterString (in a modal form), starting from the column's filter.
        Public Sub ShowFilterEditor(column As GridColumn)
            Using form As New FilterEditorForm(Me, column)
                form.ShowDialog(If(GridControl?.FindForm(), Nothing))
            End Using
        End Sub

        Friend Sub SortChanged()
            Rebuild()
            LayoutChanged()
        End Sub

        Private Sub CancelNewRow()
            If fNewItem Is Nothing Then Return
            fModified = False
            PostRow()
        End Sub

        ' The rows selected (the focused row when no other was).
        Friend Function IsRowSelected(rowHandle As Integer) As Boolean
            Dim item = GetRow(rowHandle)
            Return item IsNot Nothing AndAlso fSelection.Contains(RowKey(item))
        End Function

        Friend Sub SelectRows(rowHandles As IEnumerable(Of Integer))
            fSelection.Clear()
            For Each h In rowHandles
                Dim item = GetRow(h)
                If item IsNot Nothing Then fSelection.Add(RowKey(item))
            Next
            RefreshView()
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid

    Partial Public Class GridView
        Inherits Base.ColumnView

        Private fFocusedColumn As GridColumn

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

        ' The focused column (the first visible one until another is focused); setting it closes the open cell editor
        ' (posting its value) and raises FocusedColumnChanged.
        Public Property FocusedColumn As GridColumn
            Get
                Return If(fFocusedColumn, ShownColumns().FirstOrDefault())
            End Get
            Set(value As GridColumn)
                If value Is FocusedColumn Then Return
                CloseEditor()
                Dim old = FocusedColumn
                fFocusedColumn = value
                RefreshView()
                RaiseEvent FocusedColumnChanged(Me, New Base.FocusedColumnChangedEventArgs(old, value))
            End Set
        End Property

        Public ReadOnly Property VisibleColumns As List(Of GridColumn)
            Get
                Return ShownColumns()
            End Get
        End Property

        Public Event CustomDrawCell As Base.RowCellCustomDrawEventHandler
        Public Event CustomDrawEmptyForeground As Base.CustomDrawEventHandler
        Public Event FocusedColumnChanged As Base.FocusedColumnChangedEventHandler
        Public Event RowCellClick As RowCellClickEventHandler
        Public Event RowClick As RowClickEventHandler
        Public Event ShowingPopupEditForm As ShowingPopupEditFormEventHandler

        Protected Overrides Function AutoPopulate() As Boolean
            Return OptionsBehavior.AutoPopulateColumns
        End Function

        Friend Overrides Function GroupedColumns() As List(Of GridColumn)
            Return Columns.Where(Function(c) c.GroupIndex >= 0).OrderBy(Function(c) c.GroupIndex).ToList()
        End Function

        ' The visible columns in the order shown: left-fixed ones first, right-fixed ones last; grouped columns are
        ' shown only with ShowGroupedColumns.
        Friend Overrides Function ShownColumns() As List(Of GridColumn)
            Return MyBase.ShownColumns().Where(Function(c) c.GroupIndex < 0 OrElse OptionsView.ShowGroupedColumns).
                OrderBy(Function(c) If(c.Fixed = FixedStyle.Left, 0, If(c.Fixed = FixedStyle.Right, 2, 1))).ToList()
        End Function

        Friend Sub RaiseCustomDrawCell(e As Base.RowCellCustomDrawEventArgs)
            RaiseEvent CustomDrawCell(Me, e)
        End Sub

        Friend Sub RaiseCustomDrawEmptyForeground(e As Base.CustomDrawEventArgs)
            RaiseEvent CustomDrawEmptyForeground(Me, e)
        End Sub

        Friend Sub RaiseRowClick(rowHandle As Integer, column As GridColumn, e As MouseEventArgs)
            RaiseEvent RowCellClick(Me, New RowCellClickEventArgs(rowHandle, column, e))
            RaiseEvent RowClick(Me, New RowClickEventArgs(rowHandle, e))
        End Sub

        ' What of the view lies under the point (client coordinates of the grid control).
        Public Function CalcHitInfo(point As Point) As ViewInfo.GridHitInfo
            Return HitTest(point)
        End Function

        Public Function GetFocusedRowCellDisplayText(column As GridColumn) As String
            Return GetRowCellDisplayText(FocusedRowHandle, column)
        End Function

        Public Sub SetFocusedRowCellValue(column As GridColumn, value As Object)
            SetRowCellValue(FocusedRowHandle, column, value)
        End Sub

        Public Sub SetFocusedRowCellValue(fieldName As String, value As Object)
            SetRowCellValue(FocusedRowHandle, fieldName, value)
        End Sub

        ' Selects every row (DeleteSelectedRows then deletes them all).
        Public Sub SelectAll()
            SelectRows(Enumerable.Range(0, DataRowCount))
        End Sub

        ' Opens the focused cell's editor (its column's ColumnEdit) when the grid is on screen.
        Public Sub ShowEditor()
            OpenEditor()
        End Sub

        ' Edits the focused row (or the row being added) in a modal form of the visible columns; raises
        ' ShowingPopupEditForm first. Update posts the row, Cancel drops a new row.
        Public Sub ShowEditForm()
            Using form As New EditForm(Me)
                RaiseEvent ShowingPopupEditForm(Me, New ShowingPopupEditFormEventArgs(form))
                form.ShowDialog(If(GridControl?.FindForm(), Nothing))
            End Using
        End Sub

        ' Sizes each visible column to its content.
        Public Sub BestFitColumns(Optional fast As Boolean = False)
            FitColumns()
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

        ' The visible columns of the visible bands, band by band (a band's rows of columns side by side).
        Friend Overrides Function ShownColumns() As List(Of Columns.GridColumn)
            Dim visible = MyBase.ShownColumns()
            If Bands.Count = 0 Then Return visible
            Dim ordered As New List(Of Columns.GridColumn)
            AddBandColumns(Bands, ordered)
            Return ordered.Where(Function(c) visible.Contains(c)).ToList()
        End Function

        Private Shared Sub AddBandColumns(bands As IEnumerable(Of GridBand), ordered As List(Of Columns.GridColumn))
            For Each band In bands.Where(Function(b) b.Visible AndAlso b.VisibleIndex >= 0).OrderBy(Function(b) b.VisibleIndex)
                ordered.AddRange(band.Columns)
                AddBandColumns(band.Children, ordered)
            Next
        End Sub
    End Class

    Partial Public Class AdvBandedGridView
        Inherits BandedGridView

        Public Property RowSeparatorHeight As Integer
    End Class

End Namespace
