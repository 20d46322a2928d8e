' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 2 (grid): the rows of a view, read from its grid's data source (never from painted cells): binding, filter,
' sort, groups, focus (kept in step with the BindingSource's position), the new item row, edits and summaries.

Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid.Views.Base

    Partial Public Class ColumnView

        ''' <summary>A group row: the value its rows share in a grouped column.</summary>
        Friend Class GroupRow
            Public Level As Integer
            Public Column As GridColumn
            Public Value As Object
            Public Count As Integer
        End Class

        Private fList As IList                          ' the rows of the grid's DataSource and DataMember
        Private fProps As PropertyDescriptorCollection  ' their fields
        Private fCurrency As CurrencyManager            ' a BindingSource's position follows the focused row
        Private fTables As DataTableCollection          ' the tables of a data set behind the source (a SqlDataSource fills them)
        Private fRows As New List(Of Integer)           ' list indices of the data rows shown; the row handle is the index here
        Private fDisplay As New List(Of Integer)        ' what is shown in order: data row handles, group rows as -1 - index
        Private fGroups As New List(Of GroupRow)
        Private fNewItem As Object                      ' the row AddNewRow or the new item row started, until posted
        Private fAdding As Boolean
        Private fBinding As Boolean
        Private fFocused As Integer = GridControl.InvalidRowHandle
        Private fFocusedKey As Object                   ' the focused row, found again after the list changed
        Private fModified As Boolean                    ' the focused row was edited since it was last posted
        Private fSyncing As Boolean
        Private fRowCount As Integer
        Private fSelection As New HashSet(Of Object)
        Private fUnbound As New Dictionary(Of Object, Dictionary(Of String, Object))
        Private fFilter As New List(Of KeyValuePair(Of String, CriteriaNode))  ' column filters by field name; "" = the rest
        Private fExpressions As New Dictionary(Of String, CriteriaNode)

        ' ---- binding ----

        ''' <summary>Reads the grid's data source again (the grid's DataSource, DataMember or MainView changed).</summary>
        Friend Sub Bind()
            If fBinding Then Return
            fBinding = True
            Try
                BindList()
            Finally
                fBinding = False
            End Try
            If Initialized Then PopulateColumns()
            Rebuild()
            ' The columns again, as the fields' types (a Boolean's check box) are known now.
            LayoutChanged()
        End Sub

        Private Sub BindList()
            Dim bl = TryCast(fList, IBindingList)
            If bl IsNot Nothing Then RemoveHandler bl.ListChanged, AddressOf OnListChanged
            If fCurrency IsNot Nothing Then RemoveHandler fCurrency.PositionChanged, AddressOf OnPositionChanged
            If fTables IsNot Nothing Then RemoveHandler fTables.CollectionChanged, AddressOf OnTablesChanged
            fList = Nothing : fProps = Nothing : fCurrency = Nothing : fTables = Nothing : fNewItem = Nothing
            Dim grid = GridControl
            If grid IsNot Nothing AndAlso grid.MainView Is Me AndAlso grid.DataSource IsNot Nothing Then
                Dim source = grid.DataSource
                Dim bs = TryCast(source, BindingSource)
                Try
                    If bs IsNot Nothing AndAlso grid.DataMember = "" Then
                        fList = bs
                        fCurrency = bs.CurrencyManager
                    Else
                        fList = TryCast(ListBindingHelper.GetList(source, grid.DataMember), IList)
                    End If
                Catch ex As ArgumentException
                    ' the data member is not there yet (a SqlDataSource before its Fill)
                End Try
                If fList IsNot Nothing Then fProps = ListBindingHelper.GetListItemProperties(fList)
                fTables = FindTables(source)
            End If
            bl = TryCast(fList, IBindingList)
            If bl IsNot Nothing Then AddHandler bl.ListChanged, AddressOf OnListChanged
            If fCurrency IsNot Nothing Then AddHandler fCurrency.PositionChanged, AddressOf OnPositionChanged
            If fTables IsNot Nothing Then AddHandler fTables.CollectionChanged, AddressOf OnTablesChanged
        End Sub

        ''' <summary>A view without columns gets one per field of its data (once the designer's setup is done).</summary>
        Friend Sub PopulateColumns()
            If fList Is Nothing OrElse Columns.Count > 0 OrElse Not AutoPopulate() Then Return
            For Each pd As PropertyDescriptor In fProps
                If GetType(IList).IsAssignableFrom(pd.PropertyType) Then Continue For
                Columns.AddField(pd.Name).Visible = True
            Next
        End Sub

        Protected Overridable Function AutoPopulate() As Boolean
            Return False
        End Function

        Private Shared Function FindTables(source As Object) As DataTableCollection
            Dim bs = TryCast(source, BindingSource)
            If bs IsNot Nothing Then Return FindTables(bs.DataSource)
            If TypeOf source Is DataSet Then Return CType(source, DataSet).Tables
            Dim ls = TryCast(source, IListSource)
            If ls IsNot Nothing AndAlso Not TypeOf source Is DataTable Then
                Dim list = ls.GetList()
                If TypeOf list Is DataViewManager Then Return CType(list, DataViewManager).DataSet.Tables
                If TypeOf list Is DataSet Then Return CType(list, DataSet).Tables
            End If
            Return Nothing
        End Function

        Private Sub OnTablesChanged(sender As Object, e As CollectionChangeEventArgs)
            Bind()
        End Sub

        ''' <summary>The list, bound again when the source could not give it before (a SqlDataSource filled later).</summary>
        Private Function List() As IList
            If fList Is Nothing AndAlso Not fBinding AndAlso GridControl IsNot Nothing AndAlso GridControl.MainView Is Me AndAlso GridControl.DataSource IsNot Nothing Then
                ' a source that could not give its rows before (a SqlDataSource whose query was not there) is asked again
                fBinding = True
                Try
                    BindList()
                Finally
                    fBinding = False
                End Try
                If fList IsNot Nothing Then Rebuild()
            End If
            Return fList
        End Function

        Private Sub OnListChanged(sender As Object, e As ListChangedEventArgs)
            If fAdding Then Return
            If e.ListChangedType = ListChangedType.PropertyDescriptorChanged OrElse
               e.ListChangedType = ListChangedType.PropertyDescriptorAdded OrElse
               e.ListChangedType = ListChangedType.PropertyDescriptorDeleted Then fProps = ListBindingHelper.GetListItemProperties(fList)
            If e.ListChangedType = ListChangedType.ItemChanged AndAlso fFilter.Count = 0 AndAlso SortColumns().Count = 0 Then
                RefreshView()
            Else
                Rebuild()
            End If
        End Sub

        Private Sub OnPositionChanged(sender As Object, e As EventArgs)
            If fSyncing OrElse fAdding Then Return
            Dim position = fCurrency.Position
            If position < 0 OrElse position >= fList.Count Then Return
            If fList(position) Is fNewItem Then Return
            Dim handle = fRows.IndexOf(position)
            If handle >= 0 AndAlso handle <> fFocused Then FocusedRowHandle = handle
        End Sub

        ' ---- rows ----

        ''' <summary>Builds the shown rows again from the list (filter, sort, groups), keeps the focus on its row and raises
        ''' RowCountChanged / FocusedRowChanged when they changed.</summary>
        Friend Sub Rebuild()
            Dim focusedKey = fFocusedKey
            Dim oldFocused = fFocused
            If fNewItem IsNot Nothing AndAlso (fList Is Nothing OrElse Not fList.Contains(fNewItem) OrElse
                                               (TypeOf fNewItem Is DataRowView AndAlso Not CType(fNewItem, DataRowView).IsNew)) Then
                ' posted or cancelled by someone else (e.g. the BindingSource's EndEdit)
                fNewItem = Nothing
            End If
            fRows.Clear() : fDisplay.Clear() : fGroups.Clear()
            If fList IsNot Nothing Then
                Dim filter = ActiveCriteria()
                For i = 0 To fList.Count - 1
                    Dim item = fList(i)
                    If item Is fNewItem Then Continue For
                    If filter IsNot Nothing Then
                        Dim row = item
                        If Not filter.IsTrue(Function(f) GetValue(row, f)) Then Continue For
                    End If
                    fRows.Add(i)
                Next
                Dim keys = SortColumns()
                If keys.Count > 0 Then
                    Dim values = fRows.ToDictionary(Function(i) i, Function(i) keys.Select(Function(k) GetValue(fList(i), k.FieldName)).ToArray())
                    fRows = fRows.OrderBy(Function(i) i, Comparer(Of Integer).Create(
                        Function(a, b)
                            For k = 0 To keys.Count - 1
                                Dim c = CompareForSort(values(a)(k), values(b)(k))
                                If c <> 0 Then Return If(keys(k).SortOrder = Data.ColumnSortOrder.Descending, -c, c)
                            Next
                            Return 0
                        End Function)).ToList()
                End If
                BuildDisplay()
            End If
            ' the focus stays on its row; else on the same handle within the rows; the first row when rows come
            Dim focused = fFocused
            If focused = GridControl.NewItemRowHandle Then
                ' stays on the new item row
            ElseIf focusedKey IsNot Nothing AndAlso IndexOfKey(focusedKey) >= 0 Then
                focused = IndexOfKey(focusedKey)
            ElseIf fRows.Count = 0 Then
                focused = GridControl.InvalidRowHandle
            ElseIf focused < 0 AndAlso Not (focused > GridControl.NewItemRowHandle AndAlso -1 - focused < fGroups.Count) Then
                focused = 0
            ElseIf focused >= fRows.Count Then
                focused = fRows.Count - 1
            End If
            SetFocused(focused)
            Dim count = fRows.Count + fGroups.Count
            Dim countChanged = count <> fRowCount
            fRowCount = count
            RefreshView()
            If focused <> oldFocused Then
                fModified = False
                SyncCurrency()
                RaiseFocusedRowChanged(oldFocused, focused)
            End If
            If countChanged Then RaiseEvent RowCountChanged(Me, EventArgs.Empty)
        End Sub

        Private Function IndexOfKey(key As Object) As Integer
            For h = 0 To fRows.Count - 1
                If RowKey(fList(fRows(h))) Is key Then Return h
            Next
            Return -1
        End Function

        ''' <summary>What identifies a row across rebuilds (a DataView may hand out new DataRowViews).</summary>
        Private Shared Function RowKey(item As Object) As Object
            Return If(TypeOf item Is DataRowView, CType(item, DataRowView).Row, item)
        End Function

        Private Shared Function CompareForSort(a As Object, b As Object) As Integer
            Dim aNull = a Is Nothing OrElse TypeOf a Is DBNull, bNull = b Is Nothing OrElse TypeOf b Is DBNull
            If aNull OrElse bNull Then Return If(aNull, 0, 1) - If(bNull, 0, 1)
            Return CriteriaNode.CompareValues(a, b).Value
        End Function

        ''' <summary>The columns the rows are ordered by: grouped columns (GroupIndex), then sorted ones.</summary>
        Friend Overridable Function SortColumns() As List(Of GridColumn)
            Dim grouped = GroupedColumns()
            Return grouped.Concat(Columns.Where(Function(c) c.SortOrder <> Data.ColumnSortOrder.None AndAlso Not grouped.Contains(c)).
                                  OrderBy(Function(c) c.SortIndex)).ToList()
        End Function

        Friend Overridable Function GroupedColumns() As List(Of GridColumn)
            Return New List(Of GridColumn)
        End Function

        Private Sub BuildDisplay()
            Dim grouped = GroupedColumns()
            Dim last As Object() = Nothing
            Dim open(grouped.Count - 1) As GroupRow
            For h = 0 To fRows.Count - 1
                Dim item = fList(fRows(h))
                Dim keys = grouped.Select(Function(c) GetValue(item, c.FieldName)).ToArray()
                For level = 0 To grouped.Count - 1
                    If last Is Nothing OrElse CompareForSort(last(level), keys(level)) <> 0 Then
                        For deeper = level To grouped.Count - 1
                            open(deeper) = New GroupRow With {.Level = deeper, .Column = grouped(deeper), .Value = keys(deeper)}
                            fGroups.Add(open(deeper))
                            fDisplay.Add(-fGroups.Count)
                        Next
                        Exit For
                    End If
                Next
                For Each g In open
                    g.Count += 1
                Next
                fDisplay.Add(h)
                last = keys
            Next
        End Sub

        ''' <summary>What the view shows in order: data row handles and group rows (negative handles).</summary>
        Friend ReadOnly Property DisplayRows As List(Of Integer)
            Get
                List()
                Return fDisplay
            End Get
        End Property

        Friend Function GetGroupRow(handle As Integer) As GroupRow
            Dim index = -1 - handle
            Return If(handle < 0 AndAlso index >= 0 AndAlso index < fGroups.Count, fGroups(index), Nothing)
        End Function

        ''' <summary>The data object behind the row handle (the pending new row for the new item row handle).</summary>
        Friend Function GetRow(rowHandle As Integer) As Object
            Dim rows = List()
            If rowHandle = GridControl.NewItemRowHandle Then Return fNewItem
            If rows Is Nothing OrElse rowHandle < 0 OrElse rowHandle >= fRows.Count Then Return Nothing
            Return rows(fRows(rowHandle))
        End Function

        ' ---- values ----

        Friend Function IsUnbound(column As GridColumn) As Boolean
            Return column IsNot Nothing AndAlso (column.UnboundType <> Data.UnboundColumnType.Bound OrElse column.UnboundExpression <> "")
        End Function

        ''' <summary>A field's value in a row: an unbound column's (its expression, or what was stored), else the bound field's.</summary>
        Friend Function GetValue(item As Object, fieldName As String) As Object
            If item Is Nothing Then Return Nothing
            Dim column = Columns(fieldName)
            If IsUnbound(column) Then
                If column.UnboundExpression <> "" Then
                    Dim expression As CriteriaNode = Nothing
                    If Not fExpressions.TryGetValue(column.UnboundExpression, expression) Then
                        expression = CriteriaNode.Parse(column.UnboundExpression)
                        fExpressions(column.UnboundExpression) = expression
                    End If
                    Return expression.Eval(Function(f) If(f = fieldName, Nothing, GetValue(item, f)))
                End If
                Dim stored As Dictionary(Of String, Object) = Nothing
                Dim value As Object = Nothing
                If fUnbound.TryGetValue(RowKey(item), stored) Then stored.TryGetValue(fieldName, value)
                Return RaiseUnboundData(column, item, value, True)
            End If
            Dim pd = If(fProps Is Nothing, Nothing, fProps.Find(fieldName, True))
            Return If(pd Is Nothing, Nothing, pd.GetValue(item))
        End Function

        Private Sub SetValue(item As Object, column As GridColumn, value As Object)
            If IsUnbound(column) Then
                Dim stored As Dictionary(Of String, Object) = Nothing
                If Not fUnbound.TryGetValue(RowKey(item), stored) Then
                    stored = New Dictionary(Of String, Object)
                    fUnbound(RowKey(item)) = stored
                End If
                stored(column.FieldName) = value
                RaiseUnboundData(column, item, value, False)
                Return
            End If
            Dim pd = If(fProps Is Nothing, Nothing, fProps.Find(column.FieldName, True))
            If pd Is Nothing Then Return
            Dim target = Nullable.GetUnderlyingType(pd.PropertyType)
            If target Is Nothing Then target = pd.PropertyType
            If value Is Nothing OrElse (TypeOf value Is String AndAlso CStr(value) = "" AndAlso target IsNot GetType(String)) Then
                value = If(TypeOf item Is DataRowView, DBNull.Value, Nothing)
            ElseIf Not TypeOf value Is DBNull AndAlso Not target.IsInstanceOfType(value) AndAlso TypeOf value Is IConvertible Then
                value = Convert.ChangeType(value, target, Globalization.CultureInfo.CurrentCulture)
            End If
            pd.SetValue(item, value)
        End Sub

        ''' <summary>The type of the field's values.</summary>
        Friend Function GetFieldType(column As GridColumn) As Type
            If IsUnbound(column) Then Return If(column.UnboundType = Data.UnboundColumnType.String, GetType(String), GetType(Object))
            List()
            Dim pd = If(fProps Is Nothing, Nothing, fProps.Find(column.FieldName, True))
            If pd Is Nothing Then Return GetType(Object)
            Return If(Nullable.GetUnderlyingType(pd.PropertyType), pd.PropertyType)
        End Function

        ''' <summary>The cell's value as the column shows it: the editor's NullText for no value, a lookup's display text,
        ''' DisplayFormat, the editor's text, or the plain value.</summary>
        Friend Function FormatCell(column As GridColumn, value As Object) As String
            Dim edit = column.ColumnEdit
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return If(edit Is Nothing, "", edit.NullText)
            If TypeOf edit Is XtraEditors.Repository.RepositoryItemLookUpEditBase Then Return edit.GetDisplayText(value)
            Dim format = column.DisplayFormat.FormatString
            Try
                If format <> "" AndAlso column.DisplayFormat.FormatType <> Utils.FormatType.None Then
                    If format.Contains("{0") Then Return String.Format(format, value)
                    If TypeOf value Is IFormattable Then Return CType(value, IFormattable).ToString(format, Nothing)
                End If
            Catch ex As FormatException
            End Try
            If edit IsNot Nothing Then Return edit.GetDisplayText(value)
            If TypeOf value Is Date Then Return CDate(value).ToString("d")
            If TypeOf value Is Byte() OrElse TypeOf value Is Image Then Return ""
            Return value.ToString()
        End Function

        ' ---- filter ----

        ''' <summary>The whole filter: the column filters and the rest, joined by And.</summary>
        Private Function ActiveCriteria() As CriteriaNode
            If fFilter.Count = 0 Then Return Nothing
            If fFilter.Count = 1 Then Return fFilter(0).Value
            Dim all As New CriteriaNode With {.Op = "and"}
            all.Args.AddRange(fFilter.Select(Function(p) p.Value))
            Return all
        End Function

        Private Function GetFilterString() As String
            Return String.Join(" And ", fFilter.Select(Function(p) If(fFilter.Count > 1 AndAlso p.Value.Op = "or", "(" & p.Value.Text & ")", p.Value.Text)))
        End Function

        ''' <summary>Sets the whole filter; the parts of an And that read one field become that field's column filter.</summary>
        Private Sub SetFilterString(value As String)
            Dim node = CriteriaNode.Parse(value)
            fFilter.Clear()
            If node IsNot Nothing Then
                Dim parts = If(node.Op = "and", Flatten(node), New List(Of CriteriaNode) From {node})
                For Each part In parts
                    Dim fields = part.Fields()
                    fFilter.Add(New KeyValuePair(Of String, CriteriaNode)(If(fields.Count = 1, fields(0), ""), part))
                Next
            End If
            Rebuild()
        End Sub

        Private Shared Function Flatten(node As CriteriaNode) As List(Of CriteriaNode)
            Dim result As New List(Of CriteriaNode)
            For Each a In node.Args
                If a.Op = "and" Then result.AddRange(Flatten(a)) Else result.Add(a)
            Next
            Return result
        End Function

        Friend Function GetColumnFilter(column As GridColumn) As ColumnFilterInfo
            Dim part = fFilter.FirstOrDefault(Function(p) String.Equals(p.Key, column.FieldName, StringComparison.OrdinalIgnoreCase))
            Return New ColumnFilterInfo(If(part.Value Is Nothing, "", part.Value.Text))
        End Function

        Friend Sub SetColumnFilter(column As GridColumn, info As ColumnFilterInfo)
            Dim node = CriteriaNode.Parse(If(info Is Nothing, "", info.FilterString))
            fFilter.RemoveAll(Function(p) String.Equals(p.Key, column.FieldName, StringComparison.OrdinalIgnoreCase))
            If node IsNot Nothing Then fFilter.Add(New KeyValuePair(Of String, CriteriaNode)(column.FieldName, node))
            Rebuild()
        End Sub

        ' ---- focus ----

        Private Sub SyncCurrency()
            If fCurrency Is Nothing OrElse fFocused < 0 OrElse fFocused >= fRows.Count Then Return
            fSyncing = True
            Try
                If fCurrency.Position <> fRows(fFocused) Then fCurrency.Position = fRows(fFocused)
            Finally
                fSyncing = False
            End Try
        End Sub

        Private Sub SetFocused(handle As Integer)
            fFocused = handle
            fFocusedKey = If(handle >= 0 AndAlso handle < fRows.Count, RowKey(fList(fRows(handle))), Nothing)
        End Sub

        Private Function ValidHandle(handle As Integer) As Integer
            If handle = GridControl.NewItemRowHandle OrElse GetGroupRow(handle) IsNot Nothing Then Return handle
            If fRows.Count = 0 Then Return GridControl.InvalidRowHandle
            Return Math.Max(0, Math.Min(handle, fRows.Count - 1))
        End Function

        ''' <summary>Moves the focus: asks BeforeLeaveRow, posts the row left (a new row is added to the data, or dropped
        ''' when nothing was entered), raises FocusedRowChanged.</summary>
        Private Sub MoveFocus(handle As Integer)
            List()
            handle = ValidHandle(handle)
            If handle = fFocused Then Return
            If Not AllowLeaveRow(fFocused) Then Return
            CloseEditor()
            Dim old = fFocused
            PostRow()
            If old = GridControl.NewItemRowHandle AndAlso fFocused <> old Then old = fFocused
            SetFocused(ValidHandle(handle))
            fModified = False
            fSelection.Clear()
            Dim item = GetRow(fFocused)
            If item IsNot Nothing Then fSelection.Add(RowKey(item))
            SyncCurrency()
            RefreshView()
            If fFocused <> old Then RaiseFocusedRowChanged(old, fFocused)
        End Sub

        ''' <summary>Posts the focused row's edits: a new row is added to the data (dropped when nothing was entered);
        ''' an edited row raises RowUpdated.</summary>
        Private Sub PostRow()
            Dim item = GetRow(fFocused)
            If fFocused = GridControl.NewItemRowHandle AndAlso fNewItem IsNot Nothing Then
                Dim index = fList.IndexOf(fNewItem)
                Dim pending = fNewItem
                fNewItem = Nothing
                If fModified Then
                    If TypeOf fList Is ICancelAddNew Then CType(fList, ICancelAddNew).EndNew(index)
                    If TypeOf pending Is IEditableObject Then CType(pending, IEditableObject).EndEdit()
                    Dim handle = IndexOfKey(RowKey(pending))
                    If handle < 0 Then
                        Rebuild()
                        handle = IndexOfKey(RowKey(pending))
                    End If
                    Dim old = fFocused
                    SetFocused(If(handle >= 0, handle, GridControl.InvalidRowHandle))
                    fModified = False
                    SyncCurrency()
                    RefreshView()
                    RaiseFocusedRowChanged(old, fFocused)
                    RaiseEvent RowUpdated(Me, New RowObjectEventArgs(fFocused, pending))
                Else
                    If TypeOf fList Is ICancelAddNew Then CType(fList, ICancelAddNew).CancelNew(index)
                    If TypeOf pending Is IEditableObject Then CType(pending, IEditableObject).CancelEdit()
                    Rebuild()
                End If
            ElseIf fModified AndAlso item IsNot Nothing Then
                fModified = False
                If TypeOf item Is IEditableObject Then CType(item, IEditableObject).EndEdit()
                RaiseEvent RowUpdated(Me, New RowObjectEventArgs(fFocused, item))
            End If
        End Sub

        ''' <summary>Adds a new row to the data source (it stays out of the rows until posted) and focuses it.</summary>
        Friend Sub StartNewRow()
            Dim bl = TryCast(List(), IBindingList)
            If bl Is Nothing OrElse Not bl.AllowNew Then Return
            fAdding = True
            Try
                fNewItem = bl.AddNew()
            Finally
                fAdding = False
            End Try
            fModified = False
            Rebuild()
            ' The new row becomes current as in WinForms (Mono's BindingSource.AddNew leaves the Position on the old
            ' row, so its EndEdit would not post the new one); moved after Rebuild, whose focus sync would drop it.
            If fNewItem IsNot Nothing AndAlso fCurrency IsNot Nothing Then fCurrency.Position = fList.IndexOf(fNewItem)
        End Sub

        Private Sub RemoveRow(item As Object, handle As Integer)
            Dim index = fList.IndexOf(item)
            ' The rows of a SqlDataSource (bound directly or through a BindingSource) are read-only: deleting one
            ' leaves it (and the focus) where it is.
            Dim source = GridControl?.DataSource
            If TypeOf source Is BindingSource Then source = CType(source, BindingSource).DataSource
            If index < 0 OrElse TypeOf source Is DataAccess.Sql.SqlDataSource Then Return
            fList.RemoveAt(index)
            fSelection.Remove(RowKey(item))
            RaiseEvent RowDeleted(Me, New Data.RowDeletedEventArgs(handle, item))
        End Sub

        ''' <summary>The summary (SummaryType over FieldName) of the data rows shown: Sum as Decimal, Count as Integer.</summary>
        Friend Function ComputeSummary(item As GridSummaryItem) As Object
            List()
            Dim field = If(item.FieldName <> "", item.FieldName, If(item.Column Is Nothing, "", item.Column.FieldName))
            Select Case item.SummaryType
                Case Data.SummaryItemType.Count
                    Return fRows.Count
                Case Data.SummaryItemType.Sum
                    ' Added up as Decimal so that 112.1 + 56 is 168.1, and given back in the column's own type
                    ' where that is floating point (the program puts the sums into Double fields), with no rows too.
                    Dim column = Columns(field)
                    Dim total As Decimal = 0D, floating = column IsNot Nothing AndAlso {GetType(Double), GetType(Single)}.Contains(GetFieldType(column))
                    For Each i In fRows
                        Dim v = GetValue(fList(i), field)
                        If v IsNot Nothing AndAlso Not TypeOf v Is DBNull Then
                            total += Convert.ToDecimal(v)
                            floating = TypeOf v Is Double OrElse TypeOf v Is Single
                        End If
                    Next
                    Return If(floating, CObj(CDbl(total)), total)
            End Select
            Return Nothing
        End Function

        ' Output (Print, print previews, ExportToPdf/Xls/Xlsx/Csv/Html/Text: part 4) reads what the view shows through
        ' this: the first array holds the visible columns' captions, then one array per shown data row (after filter,
        ' sort and grouping) with those columns' display texts.
        Friend Function GetShownText() As List(Of String())
            Dim shown = ShownColumns()
            Dim result As New List(Of String()) From {shown.Select(Function(c) c.GetCaption()).ToArray()}
            For h = 0 To DataRowCount - 1
                Dim handle = h
                result.Add(shown.Select(Function(c) GetRowCellDisplayText(handle, c)).ToArray())
            Next
            Return result
        End Function

        ''' <summary>The columns shown, in order.</summary>
        Friend Overridable Function ShownColumns() As List(Of GridColumn)
            Return Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.VisibleIndex).ToList()
        End Function

    End Class

End Namespace
