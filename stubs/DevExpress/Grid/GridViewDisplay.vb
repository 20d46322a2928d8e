' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 2 (grid): how a GridView shows on screen: a DataGridView in virtual mode over the view's rows (group rows, the
' new item row, custom drawing, format rules), a footer with the summaries, in-place cell editors (the column's
' repository item's editor), the popup edit form and the filter editor.

Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Views.Grid

    Partial Public Class GridView
        Private fPanel As GridViewPanel

        Friend Overrides Function ViewControl() As Control
            If fPanel Is Nothing Then fPanel = New GridViewPanel(Me)
            Return fPanel
        End Function

        Friend Overrides Sub RefreshView()
            If Not Initializing Then fPanel?.RefreshRows()
        End Sub

        Friend Overrides Sub LayoutChanged()
            If Not Initializing Then fPanel?.RebuildColumns()
        End Sub

        Public Overrides Sub PostEditor()
            fPanel?.PostEditor()
        End Sub

        Public Overrides Sub CloseEditor()
            fPanel?.CloseEditor(True)
        End Sub

        ' Closes the open cell editor without posting its value.
        Public Sub HideEditor()
            fPanel?.CloseEditor(False)
        End Sub

        Friend Sub OpenEditor()
            fPanel?.OpenEditor()
        End Sub

        ' The open cell editor (Nothing when none is open).
        Public ReadOnly Property ActiveEditor As XtraEditors.BaseEdit
            Get
                Return If(fPanel Is Nothing, Nothing, TryCast(fPanel.Editor, XtraEditors.BaseEdit))
            End Get
        End Property

        Friend Sub FitColumns()
            fPanel?.FitColumns()
        End Sub

        Friend Function HitTest(point As Point) As ViewInfo.GridHitInfo
            If fPanel Is Nothing Then Return New ViewInfo.GridHitInfo()
            Return fPanel.HitTest(point)
        End Function

        ''' <summary>Whether the user may edit the column's cells.</summary>
        Friend Function CanEdit(column As GridColumn) As Boolean
            Return column IsNot Nothing AndAlso OptionsBehavior.Editable AndAlso column.OptionsColumn.AllowEdit AndAlso
                Not column.OptionsColumn.ReadOnly AndAlso Not (IsUnbound(column) AndAlso column.UnboundExpression <> "")
        End Function

        ''' <summary>The cell's colour from the column's appearance and the format rules that apply to the row.</summary>
        Friend Function CellForeColor(rowHandle As Integer, column As GridColumn) As Color
            For Each rule In FormatRules
                If rule.ColumnApplyTo Is column AndAlso rule.Applies(Me, rowHandle) Then Return rule.ForeColor()
            Next
            Return column.AppearanceCell.ForeColor
        End Function
    End Class

    ''' <summary>The control a GridView shows in its grid: the rows and, below them, the footer.</summary>
    Friend Class GridViewPanel
        Inherits Panel

        Private ReadOnly fView As GridView
        Private ReadOnly fTable As New RowsTable()
        Private ReadOnly fFooter As New Panel With {.Dock = DockStyle.Bottom, .Height = 22}
        Private fShown As New List(Of GridColumn)
        Private fRows As New List(Of Integer)      ' row handles per table row (the new item row and group rows included)
        Private fUpdating As Boolean
        Private fEditor As Control
        Private fEditorHandle As Integer
        Private fEditorColumn As GridColumn
        Private fEditorValue As Object

        Public ReadOnly Property Editor As Control
            Get
                Return fEditor
            End Get
        End Property

        Public Sub New(view As GridView)
            fView = view
            fTable.Dock = DockStyle.Fill
            fTable.VirtualMode = True
            fTable.ReadOnly = True
            fTable.AllowUserToAddRows = False
            fTable.AllowUserToDeleteRows = False
            fTable.AllowUserToResizeRows = False
            fTable.AutoGenerateColumns = False
            fTable.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            fTable.BackgroundColor = SystemColors.Window
            fTable.View = view
            Controls.Add(fTable)
            Controls.Add(fFooter)
            AddHandler fTable.CellValueNeeded, AddressOf OnCellValueNeeded
            AddHandler fTable.CellFormatting, AddressOf OnCellFormatting
            AddHandler fTable.CellPainting, AddressOf OnCellPainting
            AddHandler fTable.CurrentCellChanged, AddressOf OnCurrentCellChanged
            AddHandler fTable.SelectionChanged, AddressOf OnSelectionChanged
            AddHandler fTable.CellMouseDown, AddressOf OnCellMouseDown
            AddHandler fTable.CellMouseClick, AddressOf OnCellMouseClick
            AddHandler fTable.DoubleClick, Sub(s, e) fView.RaiseDoubleClick(e)
            AddHandler fTable.MouseDown, Sub(s, e) fView.RaiseMouseDown(e)
            AddHandler fTable.KeyDown, AddressOf OnTableKeyDown
            AddHandler fTable.Scroll, Sub() CloseEditor(True)
            AddHandler fTable.ColumnWidthChanged, Sub() fFooter.Invalidate()
            AddHandler fFooter.Paint, AddressOf OnFooterPaint
            RebuildColumns()
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            fView.PopulateColumns()
        End Sub

        Protected Overrides Sub OnVisibleChanged(e As EventArgs)
            MyBase.OnVisibleChanged(e)
            If Visible Then RefreshRows()
        End Sub

        ''' <summary>The table's columns again (visible columns, captions, widths, fixed columns).</summary>
        Public Sub RebuildColumns()
            If IsDisposed Then Return
            CloseEditor(False)
            fUpdating = True
            Try
                fShown = fView.ShownColumns()
                fTable.RowCount = 0
                fTable.Columns.Clear()
                For Each column In fShown
                    Dim cell As DataGridViewColumn
                    ' A check box also for a Boolean field that has no editor of its own.
                    If TypeOf column.ColumnEdit Is XtraEditors.Repository.RepositoryItemCheckEdit OrElse (column.ColumnEdit Is Nothing AndAlso column.ColumnType Is GetType(Boolean)) Then
                        cell = New DataGridViewCheckBoxColumn()
                    ElseIf TypeOf column.ColumnEdit Is XtraEditors.Repository.RepositoryItemPictureEdit Then
                        cell = New DataGridViewImageColumn() With {.ImageLayout = DataGridViewImageCellLayout.Zoom}
                        cell.DefaultCellStyle.NullValue = Nothing
                    Else
                        cell = New DataGridViewTextBoxColumn()
                    End If
                    cell.HeaderText = column.GetCaption()
                    ' Header clicks never sort here, whereas a DevExpress GridView sorts by a
                    ' header click unless sorting is turned off in its options.
                    cell.SortMode = DataGridViewColumnSortMode.NotSortable
                    If column.Width > 0 Then
                        cell.Width = column.Width
                        cell.FillWeight = column.Width
                    End If
                    fTable.Columns.Add(cell)
                Next
                For Each column In fShown.Where(Function(c) c.Fixed = FixedStyle.Left)
                    fTable.Columns(fShown.IndexOf(column)).Frozen = True
                Next
            Finally
                fUpdating = False
            End Try
            RefreshRows()
        End Sub

        ''' <summary>Shows the view's rows and options again and puts the current cell on the focused row and column.</summary>
        Public Sub RefreshRows()
            If fUpdating OrElse IsDisposed Then Return
            fUpdating = True
            Try
                Dim options = fView.OptionsView
                fTable.ColumnHeadersVisible = options.ShowColumnHeaders
                fTable.RowHeadersVisible = options.ShowIndicator
                fTable.MultiSelect = fView.OptionsSelection.MultiSelect
                fTable.AutoSizeColumnsMode = If(options.ColumnAutoWidth, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
                If fView.RowHeight > 0 Then fTable.RowTemplate.Height = fView.RowHeight
                fFooter.Visible = options.ShowFooter
                Dim rows As New List(Of Integer)(fView.DisplayRows)
                Dim pending = fView.GetRow(GridControl.NewItemRowHandle) IsNot Nothing
                If options.NewItemRowPosition = NewItemRowPosition.Top Then
                    rows.Insert(0, GridControl.NewItemRowHandle)
                ElseIf options.NewItemRowPosition = NewItemRowPosition.Bottom OrElse pending Then
                    rows.Add(GridControl.NewItemRowHandle)
                End If
                fRows = rows
                If fTable.Columns.Count > 0 AndAlso fTable.RowCount <> rows.Count Then
                    ' Mono's table keeps a current cell in a row that is gone; it is moved off first
                    If fTable.IsHandleCreated Then fTable.CurrentCell = Nothing
                    fTable.RowCount = rows.Count
                End If
                Dim row = rows.IndexOf(fView.FocusedRowHandle)
                Dim col = Math.Max(0, fShown.IndexOf(fView.FocusedColumn))
                If row < 0 AndAlso fTable.IsHandleCreated AndAlso fTable.CurrentCell IsNot Nothing Then fTable.CurrentCell = Nothing
                If row >= 0 AndAlso col < fTable.Columns.Count AndAlso fTable.IsHandleCreated AndAlso
                   (fTable.CurrentCell Is Nothing OrElse fTable.CurrentCell.RowIndex <> row OrElse fTable.CurrentCell.ColumnIndex <> col) Then
                    Try
                        fTable.CurrentCell = fTable(col, row)
                    Catch ex As InvalidOperationException
                    End Try
                End If
                If fTable.MultiSelect Then
                    For i = 0 To Math.Min(rows.Count, fTable.Rows.Count) - 1
                        Dim selected = fView.IsRowSelected(rows(i))
                        If fTable.Rows(i).Selected <> selected Then fTable.Rows(i).Selected = selected
                    Next
                End If
            Finally
                fUpdating = False
            End Try
            fTable.Invalidate()
            fFooter.Invalidate()
        End Sub

        Private Function HandleAt(row As Integer) As Integer
            Return If(row >= 0 AndAlso row < fRows.Count, fRows(row), GridControl.InvalidRowHandle)
        End Function

        Private Function ColumnAt(index As Integer) As GridColumn
            Return If(index >= 0 AndAlso index < fShown.Count, fShown(index), Nothing)
        End Function

        ' ---- cells ----

        Private Sub OnCellValueNeeded(sender As Object, e As DataGridViewCellValueEventArgs)
            Dim handle = HandleAt(e.RowIndex), column = ColumnAt(e.ColumnIndex)
            If column Is Nothing Then Return
            Dim group = fView.GetGroupRow(handle)
            If group IsNot Nothing Then
                ' DevExpress paints a group row as one band across all columns; here its text goes
                ' only into the first column's cell, and the other cells stay blank.
                If e.ColumnIndex = 0 Then e.Value = group.Column.GetCaption() & ": " & fView.FormatCell(group.Column, group.Value) & " (" & group.Count & ")"
                Return
            End If
            If handle = GridControl.NewItemRowHandle AndAlso fView.GetRow(handle) Is Nothing Then
                If e.ColumnIndex = 0 AndAlso TypeOf fTable.Columns(0) Is DataGridViewTextBoxColumn Then e.Value = "Click here to add a new row"
                Return
            End If
            Select Case True
                Case TypeOf fTable.Columns(e.ColumnIndex) Is DataGridViewCheckBoxColumn
                    Dim value = fView.GetRowCellValue(handle, column)
                    e.Value = TypeOf value Is Boolean AndAlso CBool(value)
                Case TypeOf fTable.Columns(e.ColumnIndex) Is DataGridViewImageColumn
                    e.Value = ToImage(fView.GetRowCellValue(handle, column))
                Case Else
                    e.Value = fView.GetRowCellDisplayText(handle, column)
                    ' An editor with AllowHtmlDraw shows the text's HTML as a label does.
                    Dim edit = TryCast(column.ColumnEdit, XtraEditors.Repository.RepositoryItemTextEdit)
                    If edit IsNot Nothing AndAlso edit.AllowHtmlDraw = Utils.DefaultBoolean.True Then e.Value = XtraEditors.LabelControl.PlainText(CStr(e.Value))
            End Select
        End Sub

        Friend Shared Function ToImage(value As Object) As Image
            If TypeOf value Is Image Then Return CType(value, Image)
            If TypeOf value Is Byte() AndAlso CType(value, Byte()).Length > 0 Then
                Try
                    Return Image.FromStream(New IO.MemoryStream(CType(value, Byte())))
                Catch ex As ArgumentException
                End Try
            End If
            Return Nothing
        End Function

        Private Sub OnCellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs)
            Dim handle = HandleAt(e.RowIndex), column = ColumnAt(e.ColumnIndex)
            If column Is Nothing Then Return
            If fView.GetGroupRow(handle) IsNot Nothing Then
                e.CellStyle.BackColor = SystemColors.Control
                e.CellStyle.Font = New Font(fTable.Font, FontStyle.Bold)
                Return
            End If
            If handle = GridControl.NewItemRowHandle AndAlso fView.GetRow(handle) Is Nothing Then
                e.CellStyle.ForeColor = SystemColors.GrayText
                Return
            End If
            Dim appearance = column.AppearanceCell
            Dim fore = fView.CellForeColor(handle, column)
            If Not fore.IsEmpty Then e.CellStyle.ForeColor = fore
            If appearance.Font IsNot Nothing Then e.CellStyle.Font = appearance.Font
            Select Case appearance.TextOptions.HAlignment
                Case Utils.HorzAlignment.Center : e.CellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                Case Utils.HorzAlignment.Far : e.CellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End Select
        End Sub

        ''' <summary>CustomDrawCell: the program may paint the cell itself (Handled), change its text or give it an image.</summary>
        Private Sub OnCellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs)
            Dim handle = HandleAt(e.RowIndex), column = ColumnAt(e.ColumnIndex)
            If column Is Nothing OrElse fView.GetRow(handle) Is Nothing Then Return
            Dim text = CStr(If(TypeOf e.FormattedValue Is String, e.FormattedValue, ""))
            Dim appearance As New Utils.AppearanceObject With {.BackColor = e.CellStyle.BackColor, .ForeColor = e.CellStyle.ForeColor, .Font = e.CellStyle.Font}
            Dim info As New ViewInfo.GridCellInfo With {.ViewInfo = New XtraEditors.ViewInfo.TextEditViewInfo()}
            Dim args As New RowCellCustomDrawEventArgs(New Utils.Drawing.GraphicsCache(e.Graphics), e.CellBounds, appearance, handle, column,
                                                       fView.GetRowCellValue(handle, column), text, info)
            fView.RaiseCustomDrawCell(args)
            If args.Handled Then
                e.Handled = True
                Return
            End If
            Dim image = CType(info.ViewInfo, XtraEditors.ViewInfo.TextEditViewInfo).ContextImage
            If args.DisplayText = text AndAlso image Is Nothing Then Return
            ' The back is filled here: Mono's PaintBackground leaves out the selected row's colour.
            Dim selected = (e.State And DataGridViewElementStates.Selected) <> 0
            Using back As New SolidBrush(If(selected, e.CellStyle.SelectionBackColor, e.CellStyle.BackColor))
                e.Graphics.FillRectangle(back, e.CellBounds)
            End Using
            e.Paint(e.ClipBounds, DataGridViewPaintParts.Border)
            Dim bounds = e.CellBounds
            If image IsNot Nothing Then
                e.Graphics.DrawImage(image, bounds.X + 2, bounds.Y + (bounds.Height - 16) \ 2, 16, 16)
                bounds = New Rectangle(bounds.X + 20, bounds.Y, bounds.Width - 20, bounds.Height)
            End If
            TextRenderer.DrawText(e.Graphics, args.DisplayText, e.CellStyle.Font, bounds,
                                  If(selected, e.CellStyle.SelectionForeColor, e.CellStyle.ForeColor), TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.EndEllipsis)
            e.Handled = True
        End Sub

        Private Sub OnFooterPaint(sender As Object, e As PaintEventArgs)
            For i = 0 To fShown.Count - 1
                Dim column = fShown(i)
                ' Only the column's first summary item is drawn; DevExpress can show several
                ' footer summary items under one column.
                If column.Summary.Count = 0 OrElse column.Summary(0).SummaryType = Data.SummaryItemType.None Then Continue For
                Dim bounds = fTable.GetColumnDisplayRectangle(i, False)
                If bounds.Width = 0 Then Continue For
                Dim item = column.Summary(0)
                Dim text As String
                Try
                    text = String.Format(If(item.DisplayFormat = "", "{0}", item.DisplayFormat), item.SummaryValue)
                Catch ex As FormatException
                    text = CriteriaNode.ToText(item.SummaryValue)
                End Try
                TextRenderer.DrawText(e.Graphics, text, fTable.Font, New Rectangle(bounds.X, 0, bounds.Width, fFooter.Height), SystemColors.ControlText,
                                      TextFormatFlags.VerticalCenter Or TextFormatFlags.Right Or TextFormatFlags.EndEllipsis)
            Next
        End Sub

        ' ---- the user ----

        Private Sub OnCurrentCellChanged(sender As Object, e As EventArgs)
            ' the table moves its current cell by itself when rows come or go; only the user's moves (with the table
            ' focused) move the view's focus
            If fUpdating OrElse fTable.CurrentCell Is Nothing OrElse Not fTable.ContainsFocus Then Return
            Dim handle = HandleAt(fTable.CurrentCell.RowIndex), column = ColumnAt(fTable.CurrentCell.ColumnIndex)
            If fView.GetGroupRow(handle) IsNot Nothing Then Return
            fView.FocusedRowHandle = handle
            If column IsNot Nothing Then fView.FocusedColumn = column
        End Sub

        Private Sub OnSelectionChanged(sender As Object, e As EventArgs)
            If fUpdating OrElse Not fTable.MultiSelect Then Return
            fView.SelectRows(fTable.SelectedRows.Cast(Of DataGridViewRow)().Select(Function(r) HandleAt(r.Index)).Where(Function(h) h >= 0).ToList())
        End Sub

        ''' <summary>A press on a cell focuses its row and column.</summary>
        Private Sub OnCellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs)
            Dim handle = HandleAt(e.RowIndex), column = ColumnAt(e.ColumnIndex)
            If e.RowIndex < 0 OrElse fView.GetGroupRow(handle) IsNot Nothing Then Return
            fView.FocusedRowHandle = handle
            If column IsNot Nothing AndAlso fView.FocusedRowHandle = handle Then fView.FocusedColumn = column
        End Sub

        Private Sub OnCellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs)
            If e.RowIndex < 0 Then Return
            Dim handle = HandleAt(e.RowIndex), column = ColumnAt(e.ColumnIndex)
            If fView.GetGroupRow(handle) IsNot Nothing Then Return
            Dim bounds = fTable.GetCellDisplayRectangle(Math.Max(0, e.ColumnIndex), e.RowIndex, False)
            fView.RaiseRowClick(handle, column, New MouseEventArgs(e.Button, e.Clicks, bounds.X + e.X, bounds.Y + e.Y, e.Delta))
            If e.Button <> MouseButtons.Left OrElse column Is Nothing OrElse fView.OptionsBehavior.EditingMode <> GridEditingMode.Inplace Then Return
            If TypeOf fTable.Columns(e.ColumnIndex) Is DataGridViewCheckBoxColumn Then
                If fView.CanEdit(column) Then
                    Dim value = fView.GetRowCellValue(handle, column)
                    fView.SetRowCellValue(handle, column, Not (TypeOf value Is Boolean AndAlso CBool(value)))
                End If
            Else
                OpenEditor()
            End If
        End Sub

        Private Sub OnTableKeyDown(sender As Object, e As KeyEventArgs)
            If e.KeyCode = Keys.F2 OrElse e.KeyCode = Keys.Enter Then
                OpenEditor()
                e.Handled = True
            End If
        End Sub

        Public Function HitTest(point As Point) As ViewInfo.GridHitInfo
            Dim info As New ViewInfo.GridHitInfo()
            Dim hit = fTable.HitTest(point.X - fTable.Left, point.Y - fTable.Top)
            If hit.RowIndex >= 0 AndAlso fView.GetRow(HandleAt(hit.RowIndex)) IsNot Nothing Then
                info.InRow = True
                info.InRowCell = hit.Type = DataGridViewHitTestType.Cell
                info.Column = ColumnAt(hit.ColumnIndex)
            End If
            Return info
        End Function

        Public Sub FitColumns()
            If fTable.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None AndAlso fTable.Columns.Count > 0 Then
                fTable.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.DisplayedCells)
            End If
        End Sub

        ' ---- the cell editor ----

        ''' <summary>Opens the focused cell's editor over the cell (when the grid is on screen and the cell editable).</summary>
        Public Sub OpenEditor()
            Dim column = fView.FocusedColumn
            If column Is Nothing OrElse Not fView.CanEdit(column) OrElse Not fTable.IsHandleCreated OrElse Not fTable.Visible Then Return
            If fView.OptionsBehavior.EditingMode <> GridEditingMode.Inplace Then Return
            Dim handle = fView.FocusedRowHandle
            Dim row = fRows.IndexOf(handle), col = fShown.IndexOf(column)
            If row < 0 OrElse col < 0 OrElse TypeOf fTable.Columns(col) Is DataGridViewCheckBoxColumn Then Return
            If fEditor IsNot Nothing AndAlso fEditorHandle = handle AndAlso fEditorColumn Is column Then Return
            CloseEditor(True)
            Dim bounds = fTable.GetCellDisplayRectangle(col, row, False)
            If bounds.Width = 0 Then Return
            fEditorHandle = handle
            fEditorColumn = column
            fEditorValue = fView.GetRowCellValue(handle, column)
            fEditor = CellEditor.Create(column, fEditorValue)
            fEditor.Bounds = bounds
            fTable.Controls.Add(fEditor)
            AddHandler fEditor.Leave, AddressOf OnEditorLeave
            AddHandler fEditor.KeyDown, AddressOf OnEditorKeyDown
            If CellEditor.PostsAtOnce(fEditor) Then AddHandler CType(fEditor, XtraEditors.BaseEdit).EditValueChanged, AddressOf OnEditorValueChanged
            fEditor.Focus()
        End Sub

        Private Sub OnEditorValueChanged(sender As Object, e As EventArgs)
            PostEditor()
        End Sub

        Private Sub OnEditorLeave(sender As Object, e As EventArgs)
            If sender Is fEditor Then CloseEditor(True)
        End Sub

        Private Sub OnEditorKeyDown(sender As Object, e As KeyEventArgs)
            If e.KeyCode = Keys.Enter Then
                CloseEditor(True)
                fTable.Focus()
            ElseIf e.KeyCode = Keys.Escape Then
                CloseEditor(False)
                fTable.Focus()
            End If
        End Sub

        ''' <summary>Writes the editor's value into its cell when the user changed it.</summary>
        Public Sub PostEditor()
            If fEditor Is Nothing Then Return
            Dim value = CellEditor.Value(fEditor)
            If CriteriaNode.CompareValues(value, fEditorValue) = 0 OrElse (CellEditor.IsEmpty(value) AndAlso CellEditor.IsEmpty(fEditorValue)) Then Return
            fEditorValue = value
            ' the user's first value in the new item row starts the row being added
            If fEditorHandle = GridControl.NewItemRowHandle AndAlso fView.GetRow(fEditorHandle) Is Nothing Then fView.StartNewRow()
            Try
                fView.SetRowCellValue(fEditorHandle, fEditorColumn, value)
            Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is ArgumentException OrElse TypeOf ex Is OverflowException
                ' a text the field can't take leaves the cell as it was
            End Try
        End Sub

        Public Sub CloseEditor(post As Boolean)
            Dim editor = fEditor
            If editor Is Nothing Then Return
            If post Then PostEditor()
            fEditor = Nothing
            RemoveHandler editor.Leave, AddressOf OnEditorLeave
            fTable.Controls.Remove(editor)
            editor.Dispose()
        End Sub
    End Class

    ''' <summary>The rows table; paints CustomDrawEmptyForeground when the view has no rows.</summary>
    Friend Class RowsTable
        Inherits DataGridView

        Public View As GridView

        Public Sub New()
            DoubleBuffered = True
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If View IsNot Nothing AndAlso View.DataRowCount = 0 Then View.RaiseCustomDrawEmptyForeground(New CustomDrawEventArgs(e.Graphics, ClientRectangle))
        End Sub
    End Class

    ''' <summary>The editor of a cell: its column's repository item's editor, or a text box.</summary>
    Friend Class CellEditor
        Public Shared Function Create(column As GridColumn, value As Object) As Control
            If column.ColumnEdit IsNot Nothing Then
                Dim editor = column.ColumnEdit.CreateEditor()
                ' the cell's value is put in quietly: the item's EditValueChanged is for the user's changes
                editor.LoadValue(If(TypeOf value Is DBNull, Nothing, value))
                Return editor
            End If
            Return New TextBox With {.Text = CriteriaNode.ToText(value), .BorderStyle = BorderStyle.FixedSingle}
        End Function

        ''' <summary>Editors whose value is picked, not typed (lookups, check boxes): their value goes into the cell at once.</summary>
        Public Shared Function PostsAtOnce(editor As Control) As Boolean
            Return TypeOf editor Is XtraEditors.LookUpEditBase OrElse TypeOf editor Is XtraEditors.CheckEdit
        End Function

        Public Shared Function Value(editor As Control) As Object
            If TypeOf editor Is XtraEditors.BaseEdit Then Return CType(editor, XtraEditors.BaseEdit).EditValue
            Return editor.Text
        End Function

        Public Shared Function IsEmpty(value As Object) As Boolean
            Return value Is Nothing OrElse TypeOf value Is DBNull OrElse (TypeOf value Is String AndAlso CStr(value) = "")
        End Function
    End Class

    ''' <summary>The popup edit form of ShowEditForm: one editor per visible column, Update and Cancel.</summary>
    Friend Class EditForm
        Inherits Form

        Private ReadOnly fView As GridView
        Private ReadOnly fHandle As Integer
        Private ReadOnly fEditors As New Dictionary(Of GridColumn, Control)

        Public Sub New(view As GridView)
            fView = view
            fHandle = view.FocusedRowHandle
            Text = "Edit"
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterParent
            ShowInTaskbar = False
            Width = If(view.OptionsEditForm.PopupEditFormWidth > 0, view.OptionsEditForm.PopupEditFormWidth, 400)
            Dim perRow = Math.Max(1, view.OptionsEditForm.EditFormColumnCount)
            Dim table As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = perRow * 2, .AutoScroll = True, .Padding = New Padding(6)}
            For i = 0 To perRow - 1
                table.ColumnStyles.Add(New ColumnStyle(SizeType.AutoSize))
                table.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100.0F / perRow))
            Next
            For Each column In view.ShownColumns()
                Dim editor = CellEditor.Create(column, view.GetRowCellValue(fHandle, column))
                editor.Dock = DockStyle.Fill
                editor.Enabled = view.CanEdit(column)
                fEditors(column) = editor
                table.Controls.Add(New Label With {.Text = column.GetCaption(), .AutoSize = True, .Anchor = AnchorStyles.Left})
                table.Controls.Add(editor)
            Next
            Dim buttons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .FlowDirection = FlowDirection.RightToLeft, .Height = 36}
            Dim cancel As New Button With {.Text = "Cancel", .DialogResult = DialogResult.Cancel}
            Dim update As New Button With {.Text = "Update", .DialogResult = DialogResult.OK}
            buttons.Controls.AddRange({cancel, update})
            Controls.Add(table)
            Controls.Add(buttons)
            AcceptButton = update
            CancelButton = cancel
            Height = Math.Min(600, 90 + 30 * CInt(Math.Ceiling(fEditors.Count / perRow)))
        End Sub

        Protected Overrides Sub OnFormClosed(e As FormClosedEventArgs)
            MyBase.OnFormClosed(e)
            If DialogResult = DialogResult.OK Then
                If fHandle = GridControl.NewItemRowHandle AndAlso fView.GetRow(fHandle) Is Nothing Then fView.StartNewRow()
                For Each pair In fEditors
                    Dim value = CellEditor.Value(pair.Value)
                    If CriteriaNode.CompareValues(value, fView.GetRowCellValue(fHandle, pair.Key)) = 0 Then Continue For
                    If CellEditor.IsEmpty(value) AndAlso CellEditor.IsEmpty(fView.GetRowCellValue(fHandle, pair.Key)) Then Continue For
                    Try
                        fView.SetRowCellValue(fHandle, pair.Key, value)
                    Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is ArgumentException OrElse TypeOf ex Is OverflowException
                        ' a text the field can't take leaves the field as it was
                    End Try
                Next
                fView.UpdateCurrentRow()
            ElseIf fHandle = GridControl.NewItemRowHandle Then
                fView.DeleteRow(fHandle)
            End If
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Base

    ''' <summary>The form of ShowFilterEditor: the view's filter as criteria text.</summary>
    Friend Class FilterEditorForm
        Inherits Form

        Private ReadOnly fView As ColumnView
        Private ReadOnly fText As New TextBox With {.Dock = DockStyle.Fill, .Multiline = True}

        ''' <summary>
        ''' The DevExpress filter editor builds criteria as a tree of conditions; this form only
        ''' lets the user edit the criteria string as raw text.
        ''' </summary>
        Public Sub New(view As ColumnView, column As Columns.GridColumn)
            fView = view
            Text = "Filter Editor"
            StartPosition = FormStartPosition.CenterParent
            ShowInTaskbar = False
            Size = New Size(420, 200)
            fText.Text = view.ActiveFilterString
            If fText.Text = "" AndAlso column IsNot Nothing Then fText.Text = "[" & column.FieldName & "] = "
            Dim buttons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .FlowDirection = FlowDirection.RightToLeft, .Height = 36}
            Dim cancel As New Button With {.Text = "Cancel", .DialogResult = DialogResult.Cancel}
            Dim ok As New Button With {.Text = "OK"}
            AddHandler ok.Click, AddressOf OnOk
            buttons.Controls.AddRange({cancel, ok})
            Controls.Add(fText)
            Controls.Add(buttons)
            CancelButton = cancel
        End Sub

        Private Sub OnOk(sender As Object, e As EventArgs)
            Try
                fView.ActiveFilterString = fText.Text
                DialogResult = DialogResult.OK
            Catch ex As FormatException
                MessageBox.Show(Me, ex.Message, Text)
            End Try
        End Sub
    End Class

End Namespace
