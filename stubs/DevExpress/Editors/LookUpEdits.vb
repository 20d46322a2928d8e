' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 1 (editors): lookup and combo box editors.

Namespace DevExpress.XtraEditors

    ''' <summary>A lookup: EditValue is the ValueMember of a row of Properties.DataSource, shown by its DisplayMember.
    ''' Its drop-down lists the rows (the popup fields as columns) under a search box; a click or Enter picks a row.</summary>
    Partial Public Class LookUpEditBase
        Inherits PopupBaseEdit

        Private search As String = ""
        Private refreshing As Boolean

        Public Shadows ReadOnly Property Properties As Repository.RepositoryItemLookUpEditBase
            Get
                Return CType(MyBase.Properties, Repository.RepositoryItemLookUpEditBase)
            End Get
        End Property

        Protected Overrides Function CreateRepositoryItem() As Repository.RepositoryItem
            Return New Repository.RepositoryItemLookUpEditBase()
        End Function

        ' A text sets the value of the row that shows it (the text itself when no row does).
        Protected Overrides Function ParseText(text As String) As Object
            If text = "" Then Return Nothing
            For Each row In Properties.Rows()
                If Properties.DisplayOf(row) = text Then Return Properties.ValueOf(row)
            Next
            Return text
        End Function

        ' When the rows change (e.g. refilled), the shown text follows once they are in.
        Protected Overrides Function CreateInner() As Control
            Dim box = MyBase.CreateInner()
            Dim rows = TryCast(Properties.DataSource, IBindingList)
            If rows IsNot Nothing Then AddHandler rows.ListChanged, AddressOf RowsChanged
            Return box
        End Function

        Private Sub RowsChanged(sender As Object, e As ListChangedEventArgs)
            If refreshing OrElse Not IsHandleCreated Then Return
            refreshing = True
            BeginInvoke(New MethodInvoker(Sub()
                                              refreshing = False
                                              ShowValue()
                                          End Sub))
        End Sub

        ' Typing opens the drop-down searching for the text.
        Protected Overrides Sub OnUserText(text As String)
            If text = Me.Text Then Return
            search = text
            ShowPopup()
            ShowValue()
        End Sub

        ''' <summary>
        ''' For every lookup kind, the popup here is a plain panel with a search box above a
        ''' DataGridView; DevExpress draws its own popup, and a grid or search lookup shows its
        ''' Properties.View in it.
        ''' </summary>
        Protected Overrides Function CreatePopupContent() As Control
            Dim fields = Properties.PopupFields()
            Dim panel As New Panel With {.Size = New Size(Math.Max(Width, 120 * Math.Min(fields.Count, 4)), 220)}
            Dim finder As New TextBox With {.Dock = DockStyle.Top, .Text = search}
            Dim list As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False,
                .RowHeadersVisible = False, .MultiSelect = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect,
                .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill, .ColumnHeadersVisible = fields.Count > 1}
            search = ""
            For Each field In fields
                list.Columns.Add(field.Key, field.Value)
            Next
            Dim fill = Sub()
                           list.Rows.Clear()
                           For Each row In Properties.Rows()
                               Dim values = fields.Select(Function(f) Properties.GetFieldText(row, f.Key)).ToArray()
                               If finder.Text <> "" AndAlso Not values.Any(Function(v) v.IndexOf(finder.Text, StringComparison.CurrentCultureIgnoreCase) >= 0) Then Continue For
                               Dim index = list.Rows.Add(values)
                               list.Rows(index).Tag = row
                               If SameValue(Properties.ValueOf(row), EditValue) Then list.CurrentCell = list.Rows(index).Cells(0)
                           Next
                       End Sub
            fill()
            panel.Height = Math.Min(300, finder.Height + If(list.ColumnHeadersVisible, list.ColumnHeadersHeight, 0) + list.RowTemplate.Height * Math.Max(list.Rows.Count, 3) + 4)
            AddHandler finder.TextChanged, Sub() fill()
            AddHandler finder.KeyDown, Sub(s, e)
                                           If e.KeyCode = Keys.Down OrElse e.KeyCode = Keys.Up Then
                                               Dim index = If(list.CurrentRow Is Nothing, -1, list.CurrentRow.Index) + If(e.KeyCode = Keys.Down, 1, -1)
                                               If index >= 0 AndAlso index < list.Rows.Count Then list.CurrentCell = list.Rows(index).Cells(0)
                                               e.Handled = True
                                           End If
                                       End Sub
            Dim pick = Sub(row As DataGridViewRow, key As KeyEventArgs)
                           If row Is Nothing Then Return
                           ClosePopup()
                           EditValue = Properties.ValueOf(row.Tag)
                           If key IsNot Nothing Then OnKeyDown(key) Else OnRowClicked()
                       End Sub
            AddHandler list.CellClick, Sub(s, e) If e.RowIndex >= 0 Then pick(list.Rows(e.RowIndex), Nothing)
            Dim enter = Sub(s As Object, e As KeyEventArgs)
                            If e.KeyCode <> Keys.Enter Then Return
                            e.Handled = True
                            pick(If(list.CurrentRow, If(list.Rows.Count > 0, list.Rows(0), Nothing)), New KeyEventArgs(Keys.Enter))
                        End Sub
            AddHandler finder.KeyDown, enter
            AddHandler list.KeyDown, enter
            panel.Controls.Add(list)
            panel.Controls.Add(finder)
            AddHandler panel.VisibleChanged, Sub()
                                                 finder.Focus()
                                                 finder.SelectionStart = finder.TextLength
                                             End Sub
            Return panel
        End Function

        ' After a row is picked with the mouse (a grid lookup raises its view's RowClick).
        Protected Overridable Sub OnRowClicked()
        End Sub
    End Class

    Partial Public Class LookUpEdit
        Inherits LookUpEditBase

        Public Shadows ReadOnly Property Properties As Repository.RepositoryItemLookUpEdit
            Get
                Return CType(MyBase.Properties, Repository.RepositoryItemLookUpEdit)
            End Get
        End Property

        ' The index of the value's row in Properties.DataSource; setting it picks that row (an index past the rows
        ' picks the last one, -1 none).
        Public Property ItemIndex As Integer
            Get
                Dim rows = Properties.Rows()
                For i = 0 To rows.Count - 1
                    If SameValue(Properties.ValueOf(rows(i)), EditValue) Then Return i
                Next
                Return -1
            End Get
            Set(value As Integer)
                Dim rows = Properties.Rows()
                value = Math.Min(value, rows.Count - 1)
                EditValue = If(value < 0, Nothing, Properties.ValueOf(rows(value)))
            End Set
        End Property

        Protected Overrides Function CreateRepositoryItem() As Repository.RepositoryItem
            Return New Repository.RepositoryItemLookUpEdit()
        End Function
    End Class

    ''' <summary>A lookup whose rows are those of Properties.View (a grid view of part 2): the view's focused row
    ''' follows the value.</summary>
    Partial Public Class GridLookUpEdit
        Inherits LookUpEditBase

        Public Shadows ReadOnly Property Properties As Repository.RepositoryItemGridLookUpEdit
            Get
                Return CType(MyBase.Properties, Repository.RepositoryItemGridLookUpEdit)
            End Get
        End Property

        Protected Overrides Function CreateRepositoryItem() As Repository.RepositoryItem
            Return New Repository.RepositoryItemGridLookUpEdit()
        End Function

        Protected Overrides Sub OnEditValueChanged(e As EventArgs)
            Properties.FocusViewRow(EditValue)
            MyBase.OnEditValueChanged(e)
        End Sub

        Protected Overrides Sub OnRowClicked()
            Properties.RaiseViewRowClick()
        End Sub
    End Class

    Partial Public Class SearchLookUpEdit
        Inherits LookUpEditBase

        Public Shadows ReadOnly Property Properties As Repository.RepositoryItemSearchLookUpEdit
            Get
                Return CType(MyBase.Properties, Repository.RepositoryItemSearchLookUpEdit)
            End Get
        End Property

        Protected Overrides Function CreateRepositoryItem() As Repository.RepositoryItem
            Return New Repository.RepositoryItemSearchLookUpEdit()
        End Function

        Protected Overrides Sub OnEditValueChanged(e As EventArgs)
            Properties.FocusViewRow(EditValue)
            MyBase.OnEditValueChanged(e)
        End Sub

        Protected Overrides Sub OnRowClicked()
            Properties.RaiseViewRowClick()
        End Sub
    End Class

    ''' <summary>A combo box of Properties.Items: EditValue is the picked item (an image combo item's Value), or the typed
    ''' text when the text editor is Standard.</summary>
    Partial Public Class ComboBoxEdit
        Inherits PopupBaseEdit

        Private lastIndex As Integer = -1

        Public Shadows ReadOnly Property Properties As Repository.RepositoryItemComboBox
            Get
                Return CType(MyBase.Properties, Repository.RepositoryItemComboBox)
            End Get
        End Property

        Public Property SelectedIndex As Integer
            Get
                Return Properties.IndexOfValue(EditValue)
            End Get
            Set(value As Integer)
                EditValue = If(value >= 0 AndAlso value < Properties.Items.Count, Properties.ItemValue(Properties.Items(value)), Nothing)
            End Set
        End Property

        ''' <summary>
        ''' Here SelectedItem is simply EditValue, so for an image combo box it returns the item's
        ''' Value; DevExpress returns the selected ImageComboBoxItem.
        ''' </summary>
        Public Property SelectedItem As Object
            Get
                Return EditValue
            End Get
            Set(value As Object)
                EditValue = value
            End Set
        End Property

        Public Event SelectedIndexChanged As EventHandler

        Protected Overrides Function CreateRepositoryItem() As Repository.RepositoryItem
            Return New Repository.RepositoryItemComboBox()
        End Function

        Protected Overrides Sub OnEditValueChanged(e As EventArgs)
            MyBase.OnEditValueChanged(e)
            If SelectedIndex <> lastIndex Then
                lastIndex = SelectedIndex
                RaiseEvent SelectedIndexChanged(Me, e)
            End If
        End Sub

        Protected Overrides Function ParseText(text As String) As Object
            For Each item In Properties.Items
                If Properties.ItemText(item) = text Then Return Properties.ItemValue(item)
            Next
            Return If(text = "", Nothing, text)
        End Function

        Protected Overrides Function ShowsButton(button As Controls.EditorButton) As Boolean
            Return button.Kind <> XtraEditors.Controls.ButtonPredefines.Combo AndAlso button.Kind <> XtraEditors.Controls.ButtonPredefines.Down
        End Function

        Protected Overrides Function CreateInner() As Control
            Dim box As New ComboBox With {.DropDownStyle = If(Properties.TextEditStyle = XtraEditors.Controls.TextEditStyles.Standard, ComboBoxStyle.DropDown, ComboBoxStyle.DropDownList)}
            AddHandler Properties.Items.Changed, Sub() FillItems(box)
            AddHandler box.SelectedIndexChanged, Sub() If Not Showing AndAlso box.SelectedIndex >= 0 Then EditValue = Properties.ItemValue(Properties.Items(box.SelectedIndex))
            AddHandler box.TextChanged, Sub() If Not Showing AndAlso box.DropDownStyle = ComboBoxStyle.DropDown AndAlso box.SelectedIndex < 0 Then OnUserText(box.Text)
            Return box
        End Function

        Private Sub FillItems(box As ComboBox)
            Dim was = Showing
            Showing = True
            box.Items.Clear()
            box.Items.AddRange(Properties.Items.Select(Function(item) CObj(Properties.ItemText(item))).ToArray())
            Showing = was
            If Not was Then ShowValue()
        End Sub

        Protected Overrides Sub UpdateInner()
            Dim box = CType(Inner, ComboBox)
            If box.Items.Count <> Properties.Items.Count Then FillItems(box)
            box.SelectedIndex = If(SelectedIndex < box.Items.Count, SelectedIndex, -1)
            If box.SelectedIndex < 0 AndAlso box.DropDownStyle = ComboBoxStyle.DropDown Then box.Text = Text
        End Sub
    End Class

    Partial Public Class ImageComboBoxEdit
        Inherits ComboBoxEdit

        Public Shadows ReadOnly Property Properties As Repository.RepositoryItemImageComboBox
            Get
                Return CType(MyBase.Properties, Repository.RepositoryItemImageComboBox)
            End Get
        End Property

        Protected Overrides Function CreateRepositoryItem() As Repository.RepositoryItem
            Return New Repository.RepositoryItemImageComboBox()
        End Function
    End Class

End Namespace
